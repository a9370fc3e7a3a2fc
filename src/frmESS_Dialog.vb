' The layout that the user list's dialogs share: a grid above a row of buttons, on the gradient
' background of the screens beside them.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports ESS.Bussines

Public Class frmESS_Dialog
    Inherits Form
    Protected clsDM As New DanhMuc_Bussines
    Friend grcDanhSach As New GridControl
    Friend grvDanhSach As New GridView
    Protected pnlLenh As New FlowLayoutPanel With {.Dock = DockStyle.Bottom, .Height = 36, .FlowDirection = FlowDirection.RightToLeft, .BackColor = Color.Transparent}
    Protected WithEvents cmdClose As New SimpleButton With {.Text = "Thoát", .Name = "cmdClose"}

    Public Sub New()
        Size = New Size(640, 460)
        StartPosition = FormStartPosition.CenterParent
        grcDanhSach.Dock = DockStyle.Fill
        grcDanhSach.MainView = grvDanhSach
        grvDanhSach.OptionsView.ShowViewCaption = True
        pnlLenh.Controls.Add(cmdClose)
        Controls.Add(grcDanhSach)
        Controls.Add(pnlLenh)
    End Sub

    Protected Sub AddColumn(FieldName As String, Caption As String, Optional AllowEdit As Boolean = False)
        Dim col As New GridColumn With {.FieldName = FieldName, .Caption = Caption, .Visible = True, .VisibleIndex = grvDanhSach.Columns.Count, .Width = 150}
        col.OptionsColumn.AllowEdit = AllowEdit
        grvDanhSach.Columns.Add(col)
    End Sub

    Protected Function AddButton(Text As String, Name As String) As SimpleButton
        Dim cmd As New SimpleButton With {.Text = Text, .Name = Name, .Width = 100}
        pnlLenh.Controls.Add(cmd)
        Return cmd
    End Function

    Private Sub frmESS_Dialog_Paint(sender As Object, e As PaintEventArgs) Handles Me.Paint
        Dim br As Brush = New Drawing2D.LinearGradientBrush(New Rectangle(0, 0, Width, Height), gBgColor1, gBgColor2, 90)
        e.Graphics.FillRectangle(br, 0, 0, Width, Height)
        br.Dispose()
    End Sub

    Private Sub cmdClose_Click(sender As Object, e As EventArgs) Handles cmdClose.Click
        Close()
    End Sub
End Class

''' <summary>Ticks the rows of a catalogue that a user has in a link table, and saves the ticked set.</summary>
Public Class frmESS_GanChon
    Inherits frmESS_Dialog
    Private ReadOnly mUserID As Integer
    Private ReadOnly mBang As String
    Private ReadOnly mCot As String
    Private ReadOnly mSQL As String
    Private WithEvents cmdSave As SimpleButton = AddButton("Lưu", "cmdSave")

    ''' <summary>sSQL lists the catalogue's rows with their ID column Cot and a Chon column for UserID (@p0);
    ''' Bang is the link table of UserID and Cot.</summary>
    Public Sub New(UserID As Integer, sSQL As String, Bang As String, Cot As String)
        mUserID = UserID
        mBang = Bang
        mCot = Cot
        mSQL = sSQL
        AddColumn("Chon", "Chọn", True)
    End Sub

    Private Sub frmESS_GanChon_Load(sender As Object, e As EventArgs) Handles Me.Load
        grcDanhSach.DataSource = clsDM.LoadDanhMuc(mSQL, mUserID).DefaultView
    End Sub

    Private Sub cmdSave_Click(sender As Object, e As EventArgs) Handles cmdSave.Click
        clsDM.Execute("DELETE FROM " & mBang & " WHERE UserID=@p0", mUserID)
        For Each r As DataRowView In CType(grcDanhSach.DataSource, DataView)
            If r("Chon") Then clsDM.Execute("INSERT INTO " & mBang & " (UserID, " & mCot & ") VALUES (@p0, @p1)", mUserID, r(mCot))
        Next
        Thongbao("Cập nhật thành công !", MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
    End Sub
End Class
