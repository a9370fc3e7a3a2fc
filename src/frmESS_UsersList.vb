' Lists users in a DevExpress grid and opens dialogs for the focused row to add, edit, assign
' roles or classes, assign advisors, delete, or export the list to Excel. The grid is bound to the
' DefaultView of the table that HienThi_ESSdata loads. The shared user field is set in two ways:
' HienThi_ESSdata builds it from the logged-in gobjUser, and the row handlers rebuild it from the
' focused row's UserID. Add, edit and delete reload the grid afterwards, so user ends up holding
' the logged-in user's object again.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports ESS.Bussines
Imports ESSUtility

Public Class frmESS_UsersList
    ''' <summary>
    ''' Shared by every handler; which user it describes depends on whether HienThi_ESSdata or a row
    ''' handler set it last.
    ''' </summary>
    Dim user As Users_Bussines
    Private Sub frmESS_UsersList_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SetQuyenTruyCap(Nothing, cmdAdd, cmdEdit, cmdDelete)
        SetQuyenTruyCap(Nothing, cmdGan_vai_tro, Nothing, Nothing)
        SetQuyenTruyCap(Nothing, cmdGan_lop, Nothing, Nothing)
        HienThi_ESSdata()
        ' Runs after the access calls above, so Add, Edit and Delete start disabled whatever those
        ' calls set.
        cmdAdd.Enabled = False
        cmdEdit.Enabled = False
        cmdDelete.Enabled = False
    End Sub
    Private Sub frmESS_UsersList_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        'Đổi màu nền
        Dim br As System.Drawing.Brush
        ' An angle of 90 makes the gradient run vertically from gBgColor1 to gBgColor2 across the
        ' whole form.
        br = New System.Drawing.Drawing2D.LinearGradientBrush(New System.Drawing.Rectangle(0, 0, Me.Width, Me.Height), gBgColor1, gBgColor2, 90)
        e.Graphics.FillRectangle(br, 0, 0, Me.Width, Me.Height)
        br.Dispose()
    End Sub
    Private Sub cmdAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAdd.Click
        Try
            Dim frm As New frmESS_Users(user)
            ' Them here and Sua in cmdEdit_Click tell apart the two ways frmESS_Users is opened;
            ' user here is whatever HienThi_ESSdata last built.
            frm.Tag = LoaiSuKien.Them
            frm.ShowDialog()
            frm.Dispose()
            Call HienThi_ESSdata()
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    Private Sub cmdEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdEdit.Click
        Try
            Dim dv As DataView
            ' The cast works because HienThi_ESSdata binds the grid to a DataView; an empty list
            ' returns without opening the dialog.
            dv = grvDanhSach.DataSource
            If dv.Count = 0 Then Exit Sub
            'Cập nhật một bản ghi
            user = New Users_Bussines(grvDanhSach.GetFocusedDataRow("UserID"))
            Dim frm As New frmESS_Users(user, 0)
            frm.Tag = LoaiSuKien.Sua
            frm.ShowDialog()
            frm.Dispose()
            Call HienThi_ESSdata()

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Private Sub cmdGan_quyen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGan_vai_tro.Click
        ' The grid is not reloaded after this dialog or the class dialog closes; with no focused
        ' row neither opens.
        If grvDanhSach.GetFocusedDataRow Is Nothing Then Exit Sub
        user = New Users_Bussines(grvDanhSach.GetFocusedDataRow("UserID"))
        Dim frm As New frmESS_UsersGanVaiTro(user, 0)
        frm.ShowDialog()
        frm.Dispose()
    End Sub

    Private Sub cmdGan_lop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGan_lop.Click
        If grvDanhSach.GetFocusedDataRow Is Nothing Then Exit Sub
        user = New Users_Bussines(grvDanhSach.GetFocusedDataRow("UserID"))
        Dim frm As New frmESS_VaiTroGanLop(user, 0)
        frm.ShowDialog()
        frm.Dispose()
    End Sub
    Private Sub cmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        Try
            Dim dv As DataView
            dv = grvDanhSach.DataSource
            If dv.Count = 0 Then
                Thongbao("Không có User nào để xóa ", MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
                Exit Sub
            End If
            user = New Users_Bussines(grvDanhSach.GetFocusedDataRow("UserID"))
            Dim UserID As Integer = grvDanhSach.GetFocusedDataRow("UserID")
            ' Both blocking checks run only after the user confirms. A class assignment is checked
            ' before a role assignment, and either one stops the delete with its own message.
            If Thongbao("Bãn có chắc chắn muốn xóa người dùng " + grvDanhSach.GetFocusedDataRow("UserName") + " không ?", MsgBoxStyle.OkCancel, "Thông báo", ContentAlignment.MiddleCenter) = MsgBoxResult.Ok Then
                If user.KiemTra_UserLop(UserID) = True Then
                    Thongbao("User này đã được gán lớp rồi không xóa được", MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
                    Exit Sub
                End If
                If user.KiemTra_UserVaiTro(UserID) = True Then
                    Thongbao("User này đã được gán vai trò rồi không xóa được", MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
                    Exit Sub
                End If
                ' The reload that follows also replaces user with the logged-in user's object.
                user.Xoa_ESSUsers(UserID)
                user.Remove(0)
                Call HienThi_ESSdata()
            End If
        Catch ex As Exception
            ' Errors here are shown in a message box, while the add, edit and advisor handlers
            ' rethrow them.
            Thongbao(ex.Message, MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
            Exit Sub
        End Try
    End Sub
    Private Sub cmdCoVan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCo_van.Click
        Try
            Dim dv As DataView
            dv = grvDanhSach.DataSource
            If dv.Count <= 0 Then
                Exit Sub
            Else
                Dim frm As New frmESS_UsersCoVanHocTap
                ' Passes the focused row's login name and full name to the advisor dialog.
                frm.ShowDialog(grvDanhSach.GetFocusedDataRow("UserName"), grvDanhSach.GetFocusedDataRow("FullName"))
                frm.Dispose()
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    Private Sub HienThi_ESSdata()
        ' Built from gobjUser's UserID, ID_khoa, ID_Bomon and ID_phong; the DefaultView of the
        ' returned table becomes the grid source that other handlers cast back to DataView.
        user = New Users_Bussines(gobjUser.UserID, gobjUser.ID_khoa, gobjUser.ID_Bomon, gobjUser.ID_phong, False)
        grcDanhSach.DataSource = user.HienThi_ESSUsers().DefaultView
    End Sub

    Private Sub cmdExport_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles cmdExport.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            If grvDanhSach.DataSource Is Nothing Then
                Thongbao("Chưa có dữ liệu !", MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
            Dim objEc As New ESSUtility.ExportCommon()
            objEc.ExportFromDevGridViewToExcel(grvDanhSach, Nothing, 1, 1, "Arial", 10)
        Catch ex As Exception
            Thongbao(ex.Message, MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
        End Try
        ' Resets the cursor whether the export succeeded or failed; the early exit resets it on
        ' its own.
        Me.Cursor = Cursors.Default
    End Sub
    Private Sub cmdDSSV_CoVan_Click(sender As Object, e As EventArgs) Handles cmdDSSV_CoVan.Click
        ' Opens the per-advisor student list without passing the focused row.
        Dim frm As New frmESS_UsersCoVanHocTap_List
        frm.ShowDialog()
        frm.Dispose()
    End Sub
End Class
