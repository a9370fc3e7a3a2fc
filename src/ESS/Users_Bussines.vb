' The users of the system (SYS_NguoiDung), with their roles (SYS_NguoiDungVaiTro) and classes
' (SYS_NguoiDungLop). Holds the user objects that it was made with.
Imports ESS.Objects
Imports ESSConnect

Namespace Global.ESS.Bussines
    Public Class Users_Bussines
        ''' <summary>
        ''' Only the constructors fill this list, and Item and Remove index straight into it, so an
        ''' index past the loaded users throws ArgumentOutOfRangeException.
        ''' </summary>
        Private ReadOnly mUsers As New List(Of ESSUsers)

        ''' <summary>Loads the user with that ID.</summary>
        Public Sub New(UserID As Integer)
            ' Adds one user for each matching row; when none matches, the list stays empty and
            ' Item(0) throws.
            For Each r As DataRow In Connect.SelectTable("SELECT * FROM SYS_NguoiDung WHERE UserID=@p0", UserID).Rows
                ' FullName and UserGroup go through ToString, so a NULL becomes an empty string;
                ' the ID and Active columns are converted directly, so a NULL in any of them
                ' throws on the conversion.
                mUsers.Add(New ESSUsers With {.UserID = r("UserID"), .UserName = r("UserName"), .FullName = r("FullName").ToString, .UserGroup = r("UserGroup").ToString,
                           .ID_khoa = r("ID_khoa"), .ID_Bomon = r("ID_Bomon"), .ID_phong = r("ID_phong"), .Active = r("Active")})
            Next
        End Sub

        ''' <summary>
        ''' Builds a user without reading the database; the faculty, department and room given here
        ''' are what frmESS_Users copies into a new user's row.
        ''' </summary>
        Public Sub New(UserID As Integer, ID_khoa As Integer, ID_Bomon As Integer, ID_phong As Integer, Active As Boolean)
            mUsers.Add(New ESSUsers With {.UserID = UserID, .ID_khoa = ID_khoa, .ID_Bomon = ID_Bomon, .ID_phong = ID_phong, .Active = Active})
        End Sub

        Default Public ReadOnly Property Item(index As Integer) As ESSUsers
            Get
                Return mUsers(index)
            End Get
        End Property

        Public Sub Remove(index As Integer)
            mUsers.RemoveAt(index)
        End Sub

        Public Function HienThi_ESSUsers() As DataTable
            ' Phong_Ban takes the room's name, else the faculty's, else the subject group's, else
            ' an empty string; all three joins are LEFT, so a user whose IDs match nothing still
            ' appears with an empty Phong_Ban.
            Return Connect.SelectTable("SELECT nd.UserID, nd.UserName, nd.FullName, nd.UserGroup AS GroupName, nd.Active, " &
                "ISNULL(p.Phong, ISNULL(k.Ten_khoa, ISNULL(bm.Bo_mon,''))) AS Phong_Ban FROM SYS_NguoiDung nd " &
                "LEFT JOIN SYS_Phong p ON nd.ID_phong=p.ID_phong LEFT JOIN STU_Khoa k ON nd.ID_khoa=k.ID_khoa " &
                "LEFT JOIN PLAN_BoMon bm ON nd.ID_Bomon=bm.ID_bm ORDER BY nd.UserName")
        End Function

        Public Function KiemTra_UserLop(UserID As Integer) As Boolean
            Return Connect.SelectTable("SELECT ID_lop FROM SYS_NguoiDungLop WHERE UserID=@p0", UserID).Rows.Count > 0
        End Function

        Public Function KiemTra_UserVaiTro(UserID As Integer) As Boolean
            Return Connect.SelectTable("SELECT ID_vai_tro FROM SYS_NguoiDungVaiTro WHERE UserID=@p0", UserID).Rows.Count > 0
        End Function

        ''' <summary>
        ''' Deletes only the SYS_NguoiDung row, not the class and role rows that the two checks
        ''' above count.
        ''' </summary>
        Public Sub Xoa_ESSUsers(UserID As Integer)
            Connect.Execute("DELETE FROM SYS_NguoiDung WHERE UserID=@p0", UserID)
        End Sub
    End Class
End Namespace
