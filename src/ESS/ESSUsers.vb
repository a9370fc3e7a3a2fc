' A user of the system, as the start loads it into gobjUser and Users_Bussines holds it.
Namespace Global.ESS.Objects
    Public Class ESSUsers
        Public Property UserID As Integer
        Public Property UserName As String = ""
        Public Property FullName As String = ""
        Public Property UserGroup As String = ""
        Public Property ID_khoa As Integer
        Public Property ID_Bomon As Integer
        Public Property ID_phong As Integer
        Public Property Active As Boolean
        ''' <summary>The IDs of the classes that the user is given (SYS_NguoiDungLop).</summary>
        Public Property LopAccess As New List(Of Integer)
    End Class
End Namespace
