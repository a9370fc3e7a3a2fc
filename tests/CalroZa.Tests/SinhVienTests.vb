' The student accounts screen: class tree, student list, passwords.
Imports CalroZa

<TestFixture>
Public Class SinhVienTests
    <SetUp>
    Public Sub SetUp()
        ResetDatabase()
    End Sub

    ''' <summary>
    ''' Each index after the first picks a child of the previous node. For example, Node(f, 0, 0) is
    ''' the first child of the only root.
    ''' </summary>
    Private Function Node(f As frmTELVILIO_UserSinhVien, ParamArray path() As Integer) As TreeNode
        Dim n As TreeNode = f.trvLop.trvLop.Nodes(path(0))
        For Each i As Integer In path.Skip(1)
            n = n.Nodes(i)
        Next
        Return n
    End Function

    <Test>
    Public Sub Tree_GroupsTheUsersClasses_AndANodeListsItsStudents()
        Dim f = Open(New frmTELVILIO_UserSinhVien)
        Assert.AreEqual(1, f.trvLop.trvLop.Nodes.Count)
        Assert.AreEqual("Khoá: 15", Node(f, 0, 0).Text)
        Assert.AreEqual({"C.Ngành: Công nghệ phần mềm", "C.Ngành: Tài chính ngân hàng"}, Node(f, 0, 0).Nodes.Cast(Of TreeNode).Select(Function(n) n.Text).ToArray())
        ' Selecting the fourth-level node lists two students, and ticking chkLoadAll raises the
        ' count for the same node to three.
        f.trvLop.trvLop.SelectedNode = Node(f, 0, 0, 0, 0)
        Assert.AreEqual("TỔNG SỐ SINH VIÊN: 2", f.grvDanhSach.ViewCaption)
        f.chkLoadAll.Checked = True
        Assert.AreEqual("TỔNG SỐ SINH VIÊN: 3", f.grvDanhSach.ViewCaption)
        ' At the course node, all four student rows are listed.
        f.trvLop.trvLop.SelectedNode = Node(f, 0, 0)
        Assert.AreEqual(4, f.grvDanhSach.RowCount)
    End Sub

    <Test>
    Public Sub Tree_ListsEachDepartmentOfANode_AShorterIDAfterALongerOneToo()
        ' These updates put classes in departments 12 and 2 under the same course and major.
        ' ID_dt_list must name both at each level, with 12 listed before 2.
        ESSConnect.Connect.Execute("UPDATE STU_Lop SET ID_dt=12 WHERE ID_lop=1")
        ESSConnect.Connect.Execute("UPDATE STU_Lop SET ID_chuyen_nganh=1 WHERE ID_lop=2")
        Dim f = Open(New frmTELVILIO_UserSinhVien)
        f.trvLop.trvLop.SelectedNode = Node(f, 0, 0)
        Assert.AreEqual("12,2", f.trvLop.ID_dt_list)
        f.trvLop.trvLop.SelectedNode = Node(f, 0, 0, 0)
        Assert.AreEqual("12,2", f.trvLop.ID_dt_list)
        Dim lops As String = "", dts As String = ""
        ' Get_ID_lops fills the ByRef strings; the department list keeps a trailing comma.
        f.trvLop.Get_ID_lops(Node(f, 0, 0), lops, dts)
        Assert.AreEqual("12,2,", dts)
    End Sub

    <Test>
    Public Sub Passwords_AreMadeSavedAndReset()
        ' Student 1 is made inactive first, so the check after saving shows that Save sets Active
        ' back to true.
        ESSConnect.Connect.Execute("UPDATE STU_DanhSach SET Active=false WHERE ID_sv=1")
        Dim f = Open(New frmTELVILIO_UserSinhVien)
        f.trvLop.trvLop.SelectedNode = Node(f, 0, 0, 0, 0)
        ' With chkMa_sv and chkNgay_sinh ticked, each new password is the student code followed by
        ' eight more digits. Unticking chkNgay_sinh later leaves only the code.
        f.chkAll.Checked = True
        f.chkMa_sv.Checked = True
        f.chkNgay_sinh.Checked = True
        Run(f, "cmdCreate_Click")
        Assert.AreEqual({"SV00112052003", "SV00201092003"}, Rows(f.grcDanhSach).Cast(Of DataRowView).Select(Function(r) r("Mat_khau_moi").ToString).ToArray())
        ' With no click in the grid, Lưu saves the first row too.
        Run(f, "cmdSave_Click")
        Assert.AreEqual({"SV00112052003", "SV00201092003"}, {1, 2}.Select(Function(id) Scalar("SELECT Mat_khau FROM STU_DanhSach WHERE ID_sv=@p0", id)).ToArray())
        Assert.AreEqual(True, Scalar("SELECT Active FROM STU_DanhSach WHERE ID_sv=1"))
        f.chkNgay_sinh.Checked = False
        Run(f, "cmdCreate_Click")
        Assert.AreEqual({"SV001", "SV002"}, Rows(f.grcDanhSach).Cast(Of DataRowView).Select(Function(r) r("Mat_khau_moi").ToString).ToArray())
        f.trvLop.trvLop.SelectedNode = Node(f, 0, 0)
        ' Tick leaves each row in edit, and selecting cmdReset moves focus off the grid before the
        ' reset runs. Only rows 0 and 2 (IDs 1 and 3) get their codes back, ID 2 keeps its saved
        ' password, and the email is left as it was.
        Tick(f.grcDanhSach, 0, "GridColumn2")
        Tick(f.grcDanhSach, 2, "GridColumn2")
        f.cmdReset.Select()
        Run(f, "cmdReset_Click")
        Assert.AreEqual("Reset mật khẩu cho 2 sinh viên thành công !", Messages.Last())
        Assert.AreEqual({"SV001", "SV00201092003", "SV003"}, {1, 2, 3}.Select(Function(id) Scalar("SELECT Mat_khau FROM STU_DanhSach WHERE ID_sv=@p0", id)).ToArray())
        Assert.AreEqual("cuong@mail.test", Scalar("SELECT Email FROM STU_DanhSach WHERE ID_sv=1"))
    End Sub
End Class
