' The objects that the student accounts screen fills.
Namespace Global.TELVILIO.Objects
    ''' <summary>A student's account in a class: password, Active flag and e-mail.</summary>
    Public Class TELVILIODanhSachSinhVien
        Public Property ID_sv As Integer
        Public Property ID_lop As Integer
        Public Property Mat_khau As String = ""
        Public Property Active As Boolean
        Public Property Email As String = ""
    End Class

    ''' <summary>The account that is sent to the single sign-on service.</summary>
    Public Class IdentityAccount
        Public Property Id As String
        Public Property Email As String
        Public Property NormalizedEmail As String
        Public Property UserName As String
        Public Property PasswordHash As String
        Public Property Name As String
    End Class

    ''' <summary>The single sign-on service's answer.</summary>
    Public Class ResponseAPI
        Public Property Success As Boolean
        Public Property Message As String
    End Class
End Namespace
