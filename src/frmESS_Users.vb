' Adds (Tag LoaiSuKien.Them) or edits (Tag LoaiSuKien.Sua) a user's row of SYS_NguoiDung. A new
' user takes the faculty, department and room of the user object that it is opened with.
Imports DevExpress.XtraEditors
Imports ESS.Bussines
Imports ESS.Objects

Public Class frmESS_Users
    Inherits Form
    ''' <summary>
    ''' Taken from the Users_Bussines at construction; for Sua it fills the fields and gives the
    ''' UserID to update, for Them it gives only faculty, department and room.
    ''' </summary>
    Private ReadOnly mUser As ESSUsers
    Private clsDM As New DanhMuc_Bussines
    Private txtUserName As New TextBox With {.Name = "txtUserName"}
    Private txtFullName As New TextBox With {.Name = "txtFullName"}
    Private txtUserGroup As New TextBox With {.Name = "txtUserGroup"}
    Private chkActive As New CheckBox With {.Name = "chkActive", .Text = "Active", .BackColor = Color.Transparent}
    Private WithEvents cmdSave As New SimpleButton With {.Name = "cmdSave", .Text = "Lưu"}
    Private WithEvents cmdClose As New SimpleButton With {.Name = "cmdClose", .Text = "Thoát"}

    ''' <summary>
    ''' Opens the form on the first user that the Users_Bussines holds.
    ''' </summary>
    Public Sub New(user As Users_Bussines)
        Me.New(user, 0)
    End Sub

    Public Sub New(user As Users_Bussines, index As Integer)
        ' Indexing the Users_Bussines throws when index is past the users it holds.
        mUser = user(index)
        Size = New Size(360, 220)
        StartPosition = FormStartPosition.CenterParent
        Dim tbl As New TableLayoutPanel With {.Dock = DockStyle.Fill, .ColumnCount = 2, .BackColor = Color.Transparent}
        ' The two-column table fills row by row, so each label sits beside its field; the empty
        ' Label pairs with chkActive, which leaves cmdSave and cmdClose side by side on the last
        ' row.
        For Each c As Control In {New Label With {.Text = "Tên đăng nhập"}, txtUserName, New Label With {.Text = "Họ tên"}, txtFullName,
                                  New Label With {.Text = "Nhóm"}, txtUserGroup, chkActive, New Label, cmdSave, cmdClose}
            c.Width = 160
            tbl.Controls.Add(c)
        Next
        Controls.Add(tbl)
    End Sub

    Private Sub frmESS_Users_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' The caller sets Tag to LoaiSuKien.Them or LoaiSuKien.Sua before showing the form, and
        ' the fields are filled from mUser only for Sua.
        Text = If(Tag = LoaiSuKien.Them, "Thêm người dùng", "Sửa người dùng")
        If Tag = LoaiSuKien.Sua Then
            txtUserName.Text = mUser.UserName
            txtFullName.Text = mUser.FullName
            txtUserGroup.Text = mUser.UserGroup
            chkActive.Checked = mUser.Active
        End If
    End Sub

    ''' <summary>
    ''' Paints the same vertical gradient from gBgColor1 to gBgColor2 over the whole form as
    ''' frmESS_Dialog, disposing the brush after each paint.
    ''' </summary>
    Private Sub frmESS_Users_Paint(sender As Object, e As PaintEventArgs) Handles Me.Paint
        Dim br As Brush = New Drawing2D.LinearGradientBrush(New Rectangle(0, 0, Width, Height), gBgColor1, gBgColor2, 90)
        e.Graphics.FillRectangle(br, 0, 0, Width, Height)
        br.Dispose()
    End Sub

    Private Sub cmdSave_Click(sender As Object, e As EventArgs) Handles cmdSave.Click
        ' Only the login name is required; it is stored trimmed, while the full name and group are
        ' stored as typed.
        If txtUserName.Text.Trim = "" Then
            Thongbao("Bạn hãy nhập tên đăng nhập", MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
            Exit Sub
        End If
        If Tag = LoaiSuKien.Them Then
            ' Values bind to @p0 through @p6 in this order; the new row's faculty, department and
            ' room come from mUser, and no UserID is supplied.
            clsDM.Execute("INSERT INTO SYS_NguoiDung (UserName, FullName, UserGroup, Active, ID_khoa, ID_Bomon, ID_phong) VALUES (@p0, @p1, @p2, @p3, @p4, @p5, @p6)",
                          txtUserName.Text.Trim, txtFullName.Text, txtUserGroup.Text, chkActive.Checked, mUser.ID_khoa, mUser.ID_Bomon, mUser.ID_phong)
        Else
            ' Changes only the name, full name, group and Active flag; faculty, department and
            ' room keep their stored values.
            clsDM.Execute("UPDATE SYS_NguoiDung SET UserName=@p0, FullName=@p1, UserGroup=@p2, Active=@p3 WHERE UserID=@p4",
                          txtUserName.Text.Trim, txtFullName.Text, txtUserGroup.Text, chkActive.Checked, mUser.UserID)
        End If
        ' Reached after either statement; a statement that throws stops the handler before the
        ' form closes.
        Close()
    End Sub

    Private Sub cmdClose_Click(sender As Object, e As EventArgs) Handles cmdClose.Click
        Close()
    End Sub
End Class
