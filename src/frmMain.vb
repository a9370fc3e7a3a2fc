' The main form: a button for each screen that no other screen opens.
Public Class frmMain
    Inherits Form
    Public Sub New()
        Text = "CalroZa"
        Size = New Size(320, 300)
        Dim pnl As New FlowLayoutPanel With {.Dock = DockStyle.Fill, .FlowDirection = FlowDirection.TopDown}
        For Each t As Type In {GetType(frmESS_UsersList), GetType(frmESS_Users_CoVan), GetType(frmESS_CoVan_LopDuyet), GetType(frmESS_Users_GiaoVien),
                               GetType(frmKhoa_MonNhapDiem), GetType(frmESS_TraCuuDiem), GetType(frmTELVILIO_UserSinhVien)}
            Dim b As New Button With {.Text = t.Name, .Width = 280, .Name = t.Name}
            ' Each For Each pass has its own t, so each button opens its own screen type, a new
            ' instance per click, which needs a public parameterless constructor.
            AddHandler b.Click, Sub() CType(Activator.CreateInstance(t), Form).Show()
            pnl.Controls.Add(b)
        Next
        Controls.Add(pnl)
    End Sub
End Class
