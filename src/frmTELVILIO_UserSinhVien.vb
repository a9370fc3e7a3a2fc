' Loads the students of the classes picked in the tree into a grid, sets new passwords on chosen
' rows from the student code and/or the birth-date field, and writes rows back through the
' business object. Selecting a tree node, or toggling chkLoadAll once loaded, rebuilds objDanhSach
' and the grid's table. The Create, Save and Reset buttons all read that grid view, so a class
' must be loaded first; otherwise the error is shown through Thongbao. Save sends only rows edited
' since the last load, and both Save and Reset reload the list afterwards.
Imports TELVILIO.Bussines
Imports DevExpress.XtraGrid.Views.Base
Public Class frmTELVILIO_UserSinhVien
    ''' <summary>
    ''' Set True only after the tree is filled in Load, so tree selection and chkLoadAll events
    ''' during that setup do nothing.
    ''' </summary>
    Dim Loader As Boolean = False
    Dim dsID_lop As String = ""
    ''' <summary>
    ''' Loaded student table; its DefaultView is the grid's data source that every button handler
    ''' reads back.
    ''' </summary>
    Dim mdt As DataTable

    ''' <summary>
    ''' Built anew on each class selection and reused by Save and Reset to write rows.
    ''' </summary>
    Dim objDanhSach As DanhSachSinhVien_Bussines
    Private Sub frmTELVILIO_UserSinhVien_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        trvLop.HienThi_TELVILIOTreeView()
        Loader = True
    End Sub

    Private Sub frmTELVILIO_UserSinhVien_Paint(sender As Object, e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
        ' Vertical gradient (angle 90) over the form's full size from gBgColor1 to gBgColor2.
        Dim br As Brush = New Drawing2D.LinearGradientBrush(New Rectangle(0, 0, Width, Height), gBgColor1, gBgColor2, 90)
        e.Graphics.FillRectangle(br, 0, 0, Width, Height)
        br.Dispose()
    End Sub

    Private Sub trvLop_Select() Handles trvLop.TreeNodeSelected_
        Try
            If Loader = True Then
                ' An empty list means no class is chosen, and the grid keeps whatever it showed
                ' before.
                If trvLop.ID_lop_list <> "" Then
                    dsID_lop = trvLop.ID_lop_list
                    objDanhSach = New DanhSachSinhVien_Bussines(dsID_lop, False)
                    ' chkLoadAll picks which of the two queries fills the table.
                    If chkLoadAll.Checked = True Then
                        mdt = objDanhSach.Danh_sach_sinh_vien_TruyCap_All()
                    Else
                        mdt = objDanhSach.Danh_sach_sinh_vien_TruyCap()
                    End If
                    ' Marks every loaded row Unchanged, so cmdSave_Click later sees as Modified
                    ' only rows edited after this load.
                    mdt.AcceptChanges()

                    grcDanhSach.DataSource = mdt.DefaultView

                    grvDanhSach.ViewCaption = "TỔNG SỐ SINH VIÊN: " & grvDanhSach.RowCount
                End If
            End If
        Catch ex As Exception
            Thongbao(ex.Message, MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
            Exit Sub
        End Try
    End Sub

    Private Sub chkAll_CheckedChanged(sender As Object, e As EventArgs) Handles chkAll.CheckedChanged
        ' Nothing before any class is loaded, in which case the loop is skipped.
        Dim dv As DataView = grvDanhSach.DataSource
        If Not dv Is Nothing Then
            For i As Integer = 0 To dv.Count - 1
                ' Rows whose value this changes become Modified and are then sent by
                ' cmdSave_Click.
                dv(i)("Active") = chkAll.Checked
            Next
        End If
    End Sub

    Private Sub cmdClose_Click(sender As Object, e As EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    Private Sub cmdCreate_Click(sender As Object, e As EventArgs) Handles cmdCreate.Click
        Try
            Dim dv As DataView = grvDanhSach.DataSource

            For i As Integer = 0 To dv.Count - 1
                ' Only rows with Active set get a new password; the others keep Mat_khau_moi as
                ' loaded.
                If dv(i)("Active") Then
                    ' The four checkbox tests are exclusive, so one branch runs: both checked
                    ' joins the fields, e.g. Ma_sv "SV01" and Mat_khau_NgaySinh "X9" give
                    ' "SV01X9"; one checked uses that field alone; neither gives an empty string.
                    If chkMa_sv.Checked = True And chkNgay_sinh.Checked = True Then
                        dv(i)("Mat_khau_moi") = dv(i)("Ma_sv").ToString & dv(i)("Mat_khau_NgaySinh").ToString
                    End If
                    If chkMa_sv.Checked = True And chkNgay_sinh.Checked = False Then
                        dv(i)("Mat_khau_moi") = dv(i)("Ma_sv").ToString
                    End If
                    If chkMa_sv.Checked = False And chkNgay_sinh.Checked = True Then
                        dv(i)("Mat_khau_moi") = dv(i)("Mat_khau_NgaySinh").ToString
                    End If
                    If chkMa_sv.Checked = False And chkNgay_sinh.Checked = False Then
                        dv(i)("Mat_khau_moi") = ""
                    End If

                End If

            Next
            ' Passwords change only in the table here; nothing is stored until cmdSave_Click.
            grvDanhSach.ViewCaption = "TỔNG SỐ SINH VIÊN: " & grvDanhSach.RowCount
        Catch ex As Exception
            Thongbao(ex.Message, MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
            Exit Sub
        End Try
    End Sub

    Private Sub cmdSave_Click(sender As Object, e As EventArgs) Handles cmdSave.Click
        Try
            Dim dv As DataView = grvDanhSach.DataSource
            ' Puts the library file in place before the loop; it never throws, since all its
            ' errors are caught inside it.
            CheckLibraryJson()

            For i As Integer = 0 To dv.Count - 1
                ' Modified means changed since the AcceptChanges in trvLop_Select, whether by
                ' chkAll, cmdCreate_Click or grid edits.
                If dv(i).Row.RowState = DataRowState.Modified Then
                    Dim obj As New TELVILIO.Objects.TELVILIODanhSachSinhVien
                    obj.ID_sv = dv(i)("ID_SV")
                    obj.ID_lop = dv(i)("ID_lop")
                    obj.Mat_khau = dv(i)("Mat_khau_moi")
                    obj.Active = dv(i)("Active")
                    ' One update per changed row; an exception ends the loop, leaving earlier rows
                    ' already written.
                    objDanhSach.CapNhat_TELVILIODanhSachSinhVien_QuyenTruyCap(obj)
                End If
            Next
            Thongbao("Cập nhật thành công mật khẩu và trạng thái kích hoạt mật khẩu sinh viên !", MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
            ' Reload shows stored values and resets the row states.
            trvLop_Select()
        Catch ex As Exception
            Thongbao(ex.Message, MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
            Exit Sub
        End Try
    End Sub

    Private Sub chkLoadAll_CheckedChanged(sender As Object, e As EventArgs) Handles chkLoadAll.CheckedChanged
        If Loader = True Then
            trvLop_Select()
        End If
    End Sub
    ''' <summary>
    ''' Builds an account from the arguments, serializes it to JSON, and sends it with PUT to the
    ''' change-password URL or POST to the create-user URL, returning the deserialized reply.
    ''' Returns Nothing when useSSO is False or when an error is caught and shown.
    ''' </summary>
    Private Function CreateUser_ChangePass_SSO(Ma_sv As String, Email As String, ID_sv As String, Ho_ten As String, Mat_khau As String, isChangePASS As Boolean) As TELVILIO.Objects.ResponseAPI
        '' kiểm tra có checkbox tạo user_SSO
        Try
            If useSSO = True Then
                Dim objID As New TELVILIO.Objects.IdentityAccount
                objID.Id = ID_sv
                objID.Email = Email
                ' NormalizedEmail is Email upper-cased, so Email must not be Nothing.
                objID.NormalizedEmail = Email.ToUpper
                objID.UserName = Ma_sv
                objID.PasswordHash = Mat_khau
                objID.Name = Ho_ten
                Dim body As String = Newtonsoft.Json.JsonConvert.SerializeObject(objID)
                Dim url As String
                Dim st As String
                If isChangePASS = True Then ' đổi pass
                    url = gUrlSSO_ChangerPass
                    st = Send_API(url, body, "application/json;charset=UTF-8", "PUT")
                    Return Newtonsoft.Json.JsonConvert.DeserializeObject(Of TELVILIO.Objects.ResponseAPI)(st)
                Else ' tạo mới
                    url = gUrlSSO_CreateUser
                    st = Send_API(url, body, "application/json;charset=UTF-8", "POST")
                    Return Newtonsoft.Json.JsonConvert.DeserializeObject(Of TELVILIO.Objects.ResponseAPI)(st)
                End If
            End If
        Catch ex As Exception
            Thongbao(ex.Message, MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
            Exit Function
        End Try
        Return Nothing
    End Function
    ''' <summary>
    ''' Checks for the library beside the entry assembly and, if absent, downloads it from
    ''' UrlFTP_Json with the configured FTP credentials before writing it there.
    ''' </summary>
    Private Sub CheckLibraryJson()
        '' cần check thư viện Newtonsoft.Json
        Try
            Dim JSONPath = IO.Path.GetDirectoryName(System.Reflection.Assembly.GetEntryAssembly().Location) & "\" & "Newtonsoft.Json.dll"
            If Not IO.File.Exists(JSONPath) Then '' chưa có tải từ ftp về
                Dim wc As New System.Net.WebClient()
                wc.Credentials = New System.Net.NetworkCredential(System.Configuration.ConfigurationManager.AppSettings("UserFTP_Json"), System.Configuration.ConfigurationManager.AppSettings("PassFTP_Json"))

                Dim uriString As String = System.Configuration.ConfigurationManager.AppSettings("UrlFTP_Json")

                ' BitConverter.ToString gives upper-case hex pairs joined by dashes; with dashes
                ' removed this is the form compared to SHA256_Json, so the setting must be
                ' upper-case hex to match.
                Dim bytes() As Byte = wc.DownloadData(uriString)
                ' Only the library whose SHA-256 the SHA256_Json setting gives is saved.
                If BitConverter.ToString(System.Security.Cryptography.SHA256.Create().ComputeHash(bytes)).Replace("-", "") <> System.Configuration.ConfigurationManager.AppSettings("SHA256_Json") Then Exit Sub
                Try
                    ' Try to save file to specified path
                    Using fstr As IO.FileStream = IO.File.Create(JSONPath)
                        fstr.Write(bytes, 0, bytes.Length)
                    End Using
                Catch ex As Exception
                    ' The write error is shown before any partial file is removed.
                    MessageBox.Show(ex.Message)
                    ' A partly written library is not left to be taken for the whole one.
                    IO.File.Delete(JSONPath)
                    Exit Sub
                End Try
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub cmdReset_Click(sender As Object, e As EventArgs) Handles cmdReset.Click
        Try
            Dim dv As DataView = grvDanhSach.DataSource

            Dim Dem As Integer = 0
            For i As Integer = 0 To dv.Count - 1
                ' Reset acts on rows with Chon set, not Active, and sets the password to the
                ' student code, e.g. Ma_sv "SV01" gives "SV01".
                If dv(i)("Chon") Then
                    Dim obj As New TELVILIO.Objects.TELVILIODanhSachSinhVien
                    obj.ID_sv = dv(i)("ID_SV")
                    obj.ID_lop = dv(i)("ID_lop")
                    obj.Mat_khau = dv(i)("Ma_sv").ToString
                    obj.Active = dv(i)("Active")
                    ' For BELTAREX the EmailTruong column is sent; other values of gMa_truong use
                    ' Email.
                    If gMa_truong = eMa_truong.BELTAREX Then
                        obj.Email = dv(i)("EmailTruong").ToString
                    Else
                        obj.Email = dv(i)("Email").ToString
                    End If
                    objDanhSach.CapNhat_TELVILIODanhSachSinhVien_QuyenTruyCap(obj)
                    ' Counts rows sent, for the message below; an exception skips the message and
                    ' the reload.
                    Dem = Dem + 1
                End If
            Next
            Thongbao("Reset mật khẩu cho " & Dem & " sinh viên thành công !", MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
            trvLop_Select()

        Catch ex As Exception
            Thongbao(ex.Message, MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
            Exit Sub
        End Try
    End Sub

End Class
