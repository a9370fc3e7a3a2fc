' Exports what a grid view shows to an Excel file, through EPPlus.
Imports DevExpress.XtraGrid.Views.Grid
Imports OfficeOpenXml

Namespace Global.ESSUtility
    Public Class ExportCommon
        ''' <summary>Asks for the file's name, then writes the view to it.</summary>
        Public Sub ExportFromDevGridViewToExcel(view As GridView, Tieu_de As String, Dong As Integer, Cot As Integer, Font_name As String, Font_size As Single)
            Using dlg As New SaveFileDialog With {.Filter = "Excel (*.xlsx)|*.xlsx", .FileName = "DanhSach.xlsx"}
                If dlg.ShowDialog() = DialogResult.OK Then ExportToFile(view, dlg.FileName, Tieu_de, Dong, Cot, Font_name, Font_size)
            End Using
        End Sub

        ''' <summary>Writes the title where one is given, then the visible columns' captions and the
        ''' view's rows, from row Dong and column Cot.</summary>
        Public Sub ExportToFile(view As GridView, File_name As String, Tieu_de As String, Dong As Integer, Cot As Integer, Font_name As String, Font_size As Single)
            Dim cols As List(Of DevExpress.XtraGrid.Columns.GridColumn) = view.Columns.Where(Function(c) c.Visible).OrderBy(Function(c) c.VisibleIndex).ToList()
            Dim dv As DataView = If(TypeOf view.DataSource Is DataTable, CType(view.DataSource, DataTable).DefaultView, view.DataSource)
            Using pkg As New ExcelPackage()
                Dim ws As ExcelWorksheet = pkg.Workbook.Worksheets.Add("Sheet1")
                Dim r As Integer = Dong
                If Not String.IsNullOrEmpty(Tieu_de) Then
                    ws.Cells(r, Cot).Value = Tieu_de
                    r += 1
                End If
                For j As Integer = 0 To cols.Count - 1
                    ws.Cells(r, Cot + j).Value = cols(j).Caption
                    For i As Integer = 0 To dv.Count - 1
                        If dv.Table.Columns.Contains(cols(j).FieldName) AndAlso Not IsDBNull(dv(i)(cols(j).FieldName)) Then ws.Cells(r + 1 + i, Cot + j).Value = dv(i)(cols(j).FieldName)
                    Next
                Next
                With ws.Cells(Dong, Cot, r + dv.Count, Cot + Math.Max(cols.Count - 1, 0)).Style.Font
                    .Name = Font_name
                    .Size = Font_size
                End With
                pkg.SaveAs(New IO.FileInfo(File_name))
            End Using
        End Sub
    End Class
End Namespace
