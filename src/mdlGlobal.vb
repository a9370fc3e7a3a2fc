' The global module that every screen uses, and the program's start: gobjUser is the user whose
' login name the LoginName setting gives, loaded from the database before the main form opens.
Imports System.Configuration
Imports ESS.Objects

Module mdlGlobal
    Public gBgColor1 As Color = Color.AliceBlue
    Public gBgColor2 As Color = Color.LightSteelBlue
    Public gobjUser As ESSUsers
    Public gMa_truong As eMa_truong = [Enum].Parse(GetType(eMa_truong), ConfigurationManager.AppSettings("Ma_truong"))
    Public useSSO As Boolean = CBool(ConfigurationManager.AppSettings("useSSO"))
    Public gUrlSSO_CreateUser As String = ConfigurationManager.AppSettings("UrlSSO_CreateUser")
    Public gUrlSSO_ChangerPass As String = ConfigurationManager.AppSettings("UrlSSO_ChangerPass")

    Public Sub Main()
        Application.EnableVisualStyles()
        gobjUser = Load_gobjUser(ConfigurationManager.AppSettings("LoginName"))
        Application.Run(New frmMain)
    End Sub

    ''' <summary>The user with that login name, with the IDs of the classes that he is given.</summary>
    Public Function Load_gobjUser(UserName As String) As ESSUsers
        Dim dt As DataTable = ESSConnect.Connect.SelectTable("SELECT UserID, ID_khoa, ID_Bomon, ID_phong, Active FROM SYS_NguoiDung WHERE UserName=@p0", UserName)
        If dt.Rows.Count = 0 Then Throw New ApplicationException("No user " & UserName)
        Dim obj As New ESSUsers With {.UserID = dt.Rows(0)("UserID"), .ID_khoa = dt.Rows(0)("ID_khoa"), .ID_Bomon = dt.Rows(0)("ID_Bomon"), .ID_phong = dt.Rows(0)("ID_phong"), .Active = dt.Rows(0)("Active")}
        For Each r As DataRow In ESSConnect.Connect.SelectTable("SELECT ID_lop FROM SYS_NguoiDungLop WHERE UserID=@p0", obj.UserID).Rows
            obj.LopAccess.Add(r("ID_lop"))
        Next
        Return obj
    End Function

    Public Function Thongbao(Noi_dung As String, Kieu As MsgBoxStyle, Tieu_de As String, Can_le As ContentAlignment) As MsgBoxResult
        Return MsgBox(Noi_dung, Kieu, Tieu_de)
    End Function

    ''' <summary>Enables the buttons given when the logged-in user's account is active.</summary>
    Public Sub SetQuyenTruyCap(ParamArray Buttons() As Control)
        For Each b As Control In Buttons
            If b IsNot Nothing Then b.Enabled = gobjUser.Active
        Next
    End Sub

    Public Sub FillCombo(cmb As ComboBox, dt As DataTable)
        cmb.DataSource = dt
        cmb.ValueMember = dt.Columns(0).ColumnName
        cmb.DisplayMember = dt.Columns(1).ColumnName
    End Sub

    ''' <summary>The Delete key clears the combo box that has the focus.</summary>
    Public Sub HandleCombo_Delkey(frm As Form)
        If TypeOf frm.ActiveControl Is ComboBox Then CType(frm.ActiveControl, ComboBox).SelectedIndex = -1
    End Sub

    ''' <summary>The rows that the grid shows, with its filter.</summary>
    Public Function GetFilteredDataView(grc As DevExpress.XtraGrid.GridControl) As DataView
        If TypeOf grc.DataSource Is DataTable Then Return CType(grc.DataSource, DataTable).DefaultView
        Return grc.DataSource
    End Function

    Public Function Send_API(url As String, body As String, contentType As String, method As String) As String
        Dim req As Net.HttpWebRequest = Net.WebRequest.Create(url)
        req.Method = method
        req.ContentType = contentType
        Dim data() As Byte = Text.Encoding.UTF8.GetBytes(body)
        Using s As IO.Stream = req.GetRequestStream()
            s.Write(data, 0, data.Length)
        End Using
        Using res As Net.WebResponse = req.GetResponse(), rd As New IO.StreamReader(res.GetResponseStream())
            Return rd.ReadToEnd()
        End Using
    End Function
End Module
