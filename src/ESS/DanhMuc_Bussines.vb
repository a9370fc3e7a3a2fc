' Catalogue reads and statements that the screens build themselves.
Imports ESSConnect

Namespace Global.ESS.Bussines
    Public Class DanhMuc_Bussines
        Public Function LoadDanhMuc(sql As String, ParamArray values() As Object) As DataTable
            Return Connect.SelectTable(sql, values)
        End Function
        Public Function DanhMuc_Load(sql As String, ParamArray values() As Object) As DataTable
            Return Connect.SelectTable(sql, values)
        End Function
        Public Function Execute(sql As String, ParamArray values() As Object) As Integer
            Return Connect.Execute(sql, values)
        End Function
    End Class
End Namespace
