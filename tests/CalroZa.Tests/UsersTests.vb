' The user list and its dialogs.
Imports CalroZa
Imports ESS.Bussines
Imports OfficeOpenXml

<TestFixture>
Public Class UsersTests
    <SetUp>
    Public Sub SetUp()
        ' Runs before every test, so each test starts from the same seeded rows that the counts
        ' and names asserted below depend on.
        ResetDatabase()
    End Sub

    <Test>
    Public Sub UsersList_ShowsTheUsers_AndDeletesOnlyThoseWithoutClassesOrRoles()
        Dim f = Open(New frmESS_UsersList)
        Assert.AreEqual({"admin", "gv01", "gv02"}, Rows(f.grcDanhSach).Cast(Of DataRowView).Select(Function(r) r("UserName").ToString).ToArray())
        Assert.AreEqual("Phòng Đào tạo", Rows(f.grcDanhSach)(0)("Phong_Ban"))
        ' Row 0 is admin. The first delete attempt is expected to be refused because admin has
        ' class assignments.
        FocusRow(f.grcDanhSach, 0)
        Run(f, "cmdDelete_Click")
        Assert.AreEqual("User này đã được gán lớp rồi không xóa được", Messages.Last())
        ' Clearing every class assignment lets the second attempt reach the role check, which
        ' shows the class check runs before the role check.
        Connect_Execute("DELETE FROM SYS_NguoiDungLop")
        Run(f, "cmdDelete_Click")
        Assert.AreEqual("User này đã được gán vai trò rồi không xóa được", Messages.Last())
        ' Row 2 is gv02. With the class rows cleared, its delete is expected to succeed, leaving
        ' two grid rows and no gv02 row in the table.
        FocusRow(f.grcDanhSach, 2)
        Run(f, "cmdDelete_Click")
        Assert.AreEqual(2, f.grvDanhSach.RowCount)
        Assert.AreEqual(0, Scalar("SELECT COUNT(*) FROM SYS_NguoiDung WHERE UserName='gv02'"))
        ' A filter of 1=0 hides every row, so the assign buttons are exercised with no user in the
        ' grid and must not throw.
        Rows(f.grcDanhSach).RowFilter = "1=0"
        Assert.DoesNotThrow(Sub() Run(f, "cmdGan_quyen_Click"))
        Assert.DoesNotThrow(Sub() Run(f, "cmdGan_lop_Click"))
    End Sub

    <Test>
    Public Sub GanVaiTro_AndGanLop_SaveTheTickedSets()
        ' Ticks role 2 for user 2 and saves. The dialog is then reopened to check that role 2 is
        ' the only ticked role read back.
        Dim f = Open(New frmESS_UsersGanVaiTro(New Users_Bussines(2), 0))
        Rows(f.grcDanhSach).Cast(Of DataRowView).First(Function(r) r("ID_vai_tro") = 2)("Chon") = True
        Run(f, "cmdSave_Click")
        Assert.AreEqual(2, Scalar("SELECT ID_vai_tro FROM SYS_NguoiDungVaiTro WHERE UserID=2"))
        f = Open(New frmESS_UsersGanVaiTro(New Users_Bussines(2), 0))
        Assert.AreEqual({2}, Rows(f.grcDanhSach).Cast(Of DataRowView).Where(Function(r) r("Chon")).Select(Function(r) CInt(r("ID_vai_tro"))).ToArray())
        ' For user 1, unticking class 1 and ticking class 3 must leave admin's loaded class access
        ' as exactly 2 and 3.
        Dim g = Open(New frmESS_VaiTroGanLop(New Users_Bussines(1), 0))
        Rows(g.grcDanhSach).Cast(Of DataRowView).First(Function(r) r("ID_lop") = 1)("Chon") = False
        Rows(g.grcDanhSach).Cast(Of DataRowView).First(Function(r) r("ID_lop") = 3)("Chon") = True
        Run(g, "cmdSave_Click")
        Assert.AreEqual(New List(Of Integer) From {2, 3}, Load_gobjUser("admin").LopAccess.OrderBy(Function(x) x).ToList())
    End Sub

    <Test>
    Public Sub CoVanHocTap_AddsAndRemovesStudents_AndTheListShowsThem()
        Dim f As New frmESS_UsersCoVanHocTap
        ' The private mUserName field is set through reflection before HienThi_ESSdata runs, so
        ' the grid is expected to load gv02's students.
        f.GetType().GetField("mUserName", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).SetValue(f, "gv02")
        Run(f, "HienThi_ESSdata")
        Open(f)
        Field(Of TextBox)(f, "txtMa_sv").Text = "SV004"
        Run(f, "cmdAdd_Click")
        ' SV404 is expected to be rejected with a message naming the code, leaving only SV003 and
        ' SV004 listed.
        Field(Of TextBox)(f, "txtMa_sv").Text = "SV404"
        Run(f, "cmdAdd_Click")
        StringAssert.Contains("SV404", Messages.Last())
        Assert.AreEqual({"SV003", "SV004"}, Rows(f.grcDanhSach).Cast(Of DataRowView).Select(Function(r) r("Ma_sv").ToString).ToArray())
        ' Deleting the first row removes SV003, so the combined list then shows gv02 with SV004
        ' alone.
        FocusRow(f.grcDanhSach, 0)
        Run(f, "cmdDelete_Click")
        Assert.AreEqual({"SV004"}, Rows(f.grcDanhSach).Cast(Of DataRowView).Select(Function(r) r("Ma_sv").ToString).ToArray())
        Dim l = Open(New frmESS_UsersCoVanHocTap_List)
        Assert.AreEqual({"gv01 SV001", "gv01 SV002", "gv02 SV004"}, Rows(l.grcDanhSach).Cast(Of DataRowView).Select(Function(r) r("UserName") & " " & r("Ma_sv")).ToArray())
    End Sub

    <Test>
    Public Sub Export_WritesTheGridsColumnsAndRows()
        Dim f = Open(New frmESS_UsersList)
        Dim file As String = IO.Path.Combine(IO.Path.GetTempPath(), "calroza-test.xlsx")
        ' Exports the user grid. The sheet is expected to hold a header row plus three user rows,
        ' so its last used row is 4.
        Call New ESSUtility.ExportCommon().ExportToFile(f.grvDanhSach, file, Nothing, 1, 1, "Arial", 10)
        Using pkg As New ExcelPackage(New IO.FileInfo(file))
            Dim ws As ExcelWorksheet = pkg.Workbook.Worksheets(1)
            Assert.AreEqual("Tên đăng nhập", ws.Cells(1, 1).Value)
            Assert.AreEqual("gv02", ws.Cells(4, 1).Value)
            Assert.AreEqual(4, ws.Dimension.End.Row)
        End Using
    End Sub

    ''' <summary>
    ''' Runs raw SQL on the shared connection to change data in the middle of a test.
    ''' </summary>
    Private Sub Connect_Execute(sql As String)
        ESSConnect.Connect.Execute(sql)
    End Sub
End Class
