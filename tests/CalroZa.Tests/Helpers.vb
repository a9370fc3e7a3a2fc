' Starts the data afresh, opens the program's screens as its main form does, and works their
' controls, grids and message boxes.
Imports System.Reflection

Public Module Helpers
    Public ReadOnly Root As String = IO.Path.GetFullPath(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", "..", ".."))
    ''' <summary>The texts of the message boxes that were shown, each answered with OK.</summary>
    Public Messages As New List(Of String)
    Private WithEvents mTimer As Timer

    Public Sub ResetDatabase()
        Dim p As Process = Process.Start(New ProcessStartInfo("bash", IO.Path.Combine(Root, "stubs", "SqlServer", "start-db.sh")) With {.UseShellExecute = False})
        p.WaitForExit()
        If CalroZa.mdlGlobal.gobjUser Is Nothing OrElse CalroZa.mdlGlobal.gobjUser.UserName = "" Then CalroZa.mdlGlobal.gobjUser = CalroZa.mdlGlobal.Load_gobjUser("admin")
        Messages.Clear()
        If mTimer Is Nothing Then mTimer = New Timer With {.Interval = 200, .Enabled = True}
    End Sub

    Private Sub mTimer_Tick(sender As Object, e As EventArgs) Handles mTimer.Tick
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If f.GetType().Name.Contains("MessageBox") Then
                Messages.Add(f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f).ToString)
                f.DialogResult = DialogResult.OK
            End If
        Next
    End Sub

    ''' <summary>Opens the screen, as the main form's button does.</summary>
    Public Function Open(Of T As Form)(frm As T) As T
        frm.Show()
        Application.DoEvents()
        Return frm
    End Function

    Public Function Field(Of T)(obj As Object, name As String) As T
        Return CType(obj.GetType().GetField(name, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).GetValue(obj), T)
    End Function

    ''' <summary>Runs a handler of the screen, as its control's event would.</summary>
    Public Sub Run(obj As Object, name As String, ParamArray args() As Object)
        Dim t As Type = obj.GetType()
        While t.GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance) Is Nothing
            t = t.BaseType
        End While
        Dim m As MethodInfo = t.GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance)
        m.Invoke(obj, If(m.GetParameters().Length = 0, Nothing, If(args.Length = 0, {Nothing, EventArgs.Empty}, args)))
        Application.DoEvents()
    End Sub

    ''' <summary>Moves the grid's focus to row i, which raises its view's SelectionChanged.</summary>
    Public Sub FocusRow(grc As DevExpress.XtraGrid.GridControl, i As Integer)
        Dim g As DataGridView = Field(Of DataGridView)(grc, "Grid")
        g.CurrentCell = g.Rows(i).Cells(0)
        g.Rows(i).Selected = True
        Application.DoEvents()
    End Sub

    ''' <summary>Ticks the check box in the named column of row i as a click does under Mono: the row stays in edit.</summary>
    Public Sub Tick(grc As DevExpress.XtraGrid.GridControl, i As Integer, column As String)
        Dim g As DataGridView = Field(Of DataGridView)(grc, "Grid")
        g.Select()
        g.CurrentCell = g.Rows(i).Cells(column)
        Dim row As DataRowView = CType(g.CurrentRow.DataBoundItem, DataRowView)
        row.BeginEdit()
        row(g.CurrentCell.OwningColumn.DataPropertyName) = True
        Application.DoEvents()
    End Sub

    Public Function Rows(grc As DevExpress.XtraGrid.GridControl) As DataView
        Return CType(If(TypeOf grc.DataSource Is DataTable, CType(grc.DataSource, DataTable).DefaultView, grc.DataSource), DataView)
    End Function

    Public Function Scalar(sql As String, ParamArray values() As Object) As Object
        Return ESSConnect.Connect.SelectTable(sql, values).Rows(0)(0)
    End Function
End Module
