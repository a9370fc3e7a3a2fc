' Stands in for DevExpress (not served here): a small working replacement built on Windows Forms,
' with only the types and members that the program's files use.
Imports System.ComponentModel
Imports System.Data
Imports System.Drawing
Imports System.Windows.Forms

Namespace DevExpress.Data
    Public Enum UnboundColumnType
        Bound
        [Boolean]
    End Enum
    Public Class SelectionChangedEventArgs
        Inherits EventArgs
    End Class
    Public Delegate Sub SelectionChangedEventHandler(sender As Object, e As SelectionChangedEventArgs)
End Namespace

Namespace DevExpress.Utils
    Public Enum FormatType
        None
        Numeric
        DateTime
    End Enum
    Public Class FormatInfo
        Public Property FormatType As FormatType
        Public Property FormatString As String = ""
    End Class
    Public Class AppearanceOptions
        Public Property UseFont As Boolean
    End Class
    Public Class AppearanceObject
        Public Property Font As Font
        Public ReadOnly Property Options As New AppearanceOptions
    End Class
    Public Class ImageCollectionStreamer
    End Class
    ''' <summary>The images of an ImageCollection; naming an image that the streamer did not bring adds a blank one.</summary>
    Public Class ImageCollectionImages
        Private ReadOnly mList As ImageList
        Public Sub New(list As ImageList)
            mList = list
        End Sub
        Public Sub SetKeyName(index As Integer, name As String)
            While mList.Images.Count <= index
                mList.Images.Add(New Bitmap(16, 16))
            End While
            mList.Images.SetKeyName(index, name)
        End Sub
    End Class
    ''' <summary>Holds images by index, as an ImageList does.</summary>
    Public Class ImageCollection
        Inherits Component
        Implements ISupportInitialize
        Private ReadOnly mList As New ImageList
        Public Sub New()
        End Sub
        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub
        ''' <summary>
        ''' The stream is only kept and no images are read from it, unlike DevExpress, whose
        ''' ImageCollection loads its images from ImageStream; so SetKeyName pads the list with
        ''' blank 16x16 images.
        ''' </summary>
        Public Property ImageStream As ImageCollectionStreamer
        Public Property TransparentColor As Color
        Public ReadOnly Property Images As New ImageCollectionImages(mList)
        Public ReadOnly Property List As ImageList
            Get
                Return mList
            End Get
        End Property
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraEditors.Controls
    Public Enum ButtonPredefines
        Combo
        Delete
    End Enum
    Public Class EditorButton
        Public Sub New()
        End Sub
        ''' <summary>
        ''' The kind is ignored and nothing is made, unlike DevExpress, where the button takes that
        ''' predefined kind.
        ''' </summary>
        Public Sub New(kind As ButtonPredefines)
        End Sub
    End Class
    Public Class LookUpColumnInfo
        ''' <summary>
        ''' Both constructors drop their arguments, so no lookup column keeps its field, width or
        ''' caption, unlike DevExpress.
        ''' </summary>
        Public Sub New(fieldName As String, caption As String)
        End Sub
        Public Sub New(fieldName As String, width As Integer, caption As String)
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraEditors.Repository
    Public Class RepositoryItem
        Inherits Component
        Implements ISupportInitialize
        Public Property Name As String
        Public Property AutoHeight As Boolean
        Public ReadOnly Property Buttons As New List(Of Controls.EditorButton)
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
    Public Class RepositoryItemSpinEdit
        Inherits RepositoryItem
    End Class
    Public Class RepositoryItemLookUpEdit
        Inherits RepositoryItem
        Public ReadOnly Property Columns As New List(Of Controls.LookUpColumnInfo)
        Public Property DisplayMember As String
        Public Property ValueMember As String
        Public Property DropDownRows As Integer
    End Class
End Namespace

Namespace DevExpress.XtraEditors
    Public Class ImageOptions
        Private ReadOnly mButton As SimpleButton
        Public Sub New(button As SimpleButton)
            mButton = button
        End Sub
        Public Property ImageList As Object
            Get
                Return mButton.ImageList
            End Get
            Set(value As Object)
                mButton.ImageList = value
            End Set
        End Property
        Public Property ImageIndex As Integer
            Get
                Return mButton.ImageIndex
            End Get
            Set(value As Integer)
                mButton.ImageIndex = value
            End Set
        End Property
    End Class
    ''' <summary>A Button whose ImageList may be an ImageList or an ImageCollection.</summary>
    Public Class SimpleButton
        Inherits Button
        ''' <summary>
        ''' ToolTip and Appearance are only stored; the button shows no tip and keeps its own font,
        ''' unlike a DevExpress SimpleButton.
        ''' </summary>
        Public Property ToolTip As String
        Public ReadOnly Property Appearance As New Utils.AppearanceObject
        Public ReadOnly Property ImageOptions As ImageOptions
            Get
                Return New ImageOptions(Me)
            End Get
        End Property
        Public Shadows Property ImageList As Object
            Get
                Return MyBase.ImageList
            End Get
            Set(value As Object)
                If TypeOf value Is Utils.ImageCollection Then value = CType(value, Utils.ImageCollection).List
                MyBase.ImageList = value
            End Set
        End Property
    End Class
    Public Class SplitContainerControl
        Inherits SplitContainer
        Public Property Horizontal As Boolean
            Get
                Return Orientation = Orientation.Vertical
            End Get
            Set(value As Boolean)
                Orientation = If(value, Orientation.Vertical, Orientation.Horizontal)
            End Set
        End Property
        Public Property SplitterPosition As Integer
            Get
                Return SplitterDistance
            End Get
            Set(value As Integer)
                Try
                    SplitterDistance = value
                Catch ex As Exception
                End Try
            End Set
        End Property
    End Class
End Namespace

Namespace DevExpress.XtraGrid
    ''' <summary>Shows its MainView's rows in a real DataGridView.</summary>
    Public Class GridControl
        Inherits UserControl
        Implements ISupportInitialize
        Friend ReadOnly Grid As New DataGridView
        Private mMainView As Views.Base.BaseView
        Public ReadOnly Property ViewCollection As New List(Of Views.Base.BaseView)
        Public ReadOnly Property RepositoryItems As New List(Of XtraEditors.Repository.RepositoryItem)
        Friend ReadOnly CaptionLabel As New Label With {.Dock = DockStyle.Top, .Visible = False, .TextAlign = ContentAlignment.MiddleCenter}
        Public Sub New()
            Grid.Dock = DockStyle.Fill
            Grid.AutoGenerateColumns = False
            Grid.AllowUserToAddRows = False
            Grid.AllowUserToDeleteRows = False
            Grid.SelectionMode = DataGridViewSelectionMode.FullRowSelect
            Grid.RowHeadersWidth = 24
            Controls.Add(Grid)
            Controls.Add(CaptionLabel)
            AddHandler Grid.Leave, AddressOf Grid_Leave
        End Sub
        Public Property MainView As Views.Base.BaseView
            Get
                Return mMainView
            End Get
            Set(value As Views.Base.BaseView)
                mMainView = value
                If value IsNot Nothing Then value.GridControl = Me
            End Set
        End Property
        Public Property DataSource As Object
            Get
                Return If(mMainView Is Nothing, Nothing, mMainView.DataSource)
            End Get
            Set(value As Object)
                mMainView.DataSource = value
            End Set
        End Property
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            If mMainView IsNot Nothing Then mMainView.Bind()
        End Sub
        ''' <summary>Posts the current row's edits to the source when the focus leaves the grid, as a grid view does.</summary>
        Private Sub Grid_Leave(sender As Object, e As EventArgs)
            If Grid.DataSource IsNot Nothing Then Grid.BindingContext(Grid.DataSource).EndCurrentEdit()
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraGrid.Columns
    Public Class OptionsColumn
        Public Property AllowEdit As Boolean = True
        Public Property [ReadOnly] As Boolean
    End Class
    Public Class GridColumn
        Inherits Component
        Public Property Name As String = ""
        Public Property Caption As String = ""
        Public Property FieldName As String = ""
        Public Property Visible As Boolean
        Public Property VisibleIndex As Integer = -1
        Public Property Width As Integer = 75
        Public Property MinWidth As Integer
        Public Property ToolTip As String
        Public Property UnboundType As DevExpress.Data.UnboundColumnType
        Public Property ColumnEdit As XtraEditors.Repository.RepositoryItem
        Public ReadOnly Property OptionsColumn As New OptionsColumn
        Public ReadOnly Property DisplayFormat As New Utils.FormatInfo
        Public ReadOnly Property AppearanceCell As New Utils.AppearanceObject
        Public ReadOnly Property AppearanceHeader As New Utils.AppearanceObject
    End Class
    Public Class GridColumnCollection
        Inherits List(Of GridColumn)
    End Class
End Namespace

Namespace DevExpress.XtraGrid.Views.Grid
    Public Enum DetailMode
        [Default]
        Classic
        Embedded
    End Enum
    ''' <summary>
    ''' Bind reads only ShowViewCaption; a group panel, auto-filter row or column auto width never
    ''' appears, unlike a DevExpress grid view, which shows them when they are set.
    ''' </summary>
    Public Class GridOptionsView
        Public Property ShowGroupPanel As Boolean
        Public Property ShowAutoFilterRow As Boolean
        Public Property ShowViewCaption As Boolean
        Public Property ColumnAutoWidth As Boolean
    End Class
    Public Class GridOptionsSelection
        Public Property MultiSelect As Boolean
    End Class
    Public Class GridOptionsDetail
        Public Property DetailMode As DetailMode
    End Class
    Public Class GridOptionsMenu
        Public Property EnableGroupPanelMenu As Boolean
        Public Property EnableFooterMenu As Boolean
        Public Property EnableColumnMenu As Boolean
    End Class
    Public Class GridView
        Inherits Base.BaseView
        Public Sub New()
        End Sub
        Public Sub New(grid As GridControl)
            GridControl = grid
        End Sub
        Public ReadOnly Property Columns As New Columns.GridColumnCollection
        Public ReadOnly Property OptionsView As New GridOptionsView
        Public ReadOnly Property OptionsSelection As New GridOptionsSelection
        Public ReadOnly Property OptionsDetail As New GridOptionsDetail
        Public ReadOnly Property OptionsMenu As New GridOptionsMenu
        Public Property GroupPanelText As String
        Public ReadOnly Property Appearance As New Utils.AppearanceObject

        ''' <summary>Builds the grid's columns from the visible GridColumns, matched to the source by FieldName.</summary>
        Friend Overrides Sub Bind()
            If GridControl Is Nothing Then Exit Sub
            Dim g As DataGridView = GridControl.Grid
            GridControl.CaptionLabel.Visible = OptionsView.ShowViewCaption
            GridControl.CaptionLabel.Text = ViewCaption
            g.Columns.Clear()
            Dim table As DataTable = Nothing
            Dim view As DataView = TryCast(DataSource, DataView)
            If view IsNot Nothing Then table = view.Table Else table = TryCast(DataSource, DataTable)
            For Each col As Columns.GridColumn In Columns.Where(Function(c) c.Visible).OrderBy(Function(c) c.VisibleIndex)
                Dim field As String = col.FieldName
                Dim isBool As Boolean = col.UnboundType = DevExpress.Data.UnboundColumnType.Boolean
                If table IsNot Nothing AndAlso table.Columns.Contains(field) Then
                    field = table.Columns(field).ColumnName
                    isBool = isBool OrElse table.Columns(field).DataType Is GetType(Boolean)
                End If
                Dim c As DataGridViewColumn
                ' ColumnEdit and the cell and header appearance are not used, so a lookup or spin
                ' column shows as a plain text box, unlike DevExpress, which edits and draws it
                ' through the repository item.
                If isBool Then c = New DataGridViewCheckBoxColumn Else c = New DataGridViewTextBoxColumn
                c.Name = col.Name
                c.DataPropertyName = field
                c.HeaderText = col.Caption
                c.Width = Math.Max(col.Width, 20)
                c.ReadOnly = Not col.OptionsColumn.AllowEdit OrElse col.OptionsColumn.ReadOnly
                If col.DisplayFormat.FormatString <> "" Then c.DefaultCellStyle.Format = col.DisplayFormat.FormatString
                g.Columns.Add(c)
            Next
            g.MultiSelect = OptionsSelection.MultiSelect
            g.DataSource = DataSource
            ' Binding begins an edit on the current row; a grid view begins one only when the user edits a cell.
            If DataSource IsNot Nothing Then g.BindingContext(DataSource).EndCurrentEdit()
            ' Mono's DataGridView leaves the current row unpainted when its data changes in code.
            mTable = table
        End Sub
        Private WithEvents mTable As DataTable
        Private Sub mTable_ColumnChanged(sender As Object, e As DataColumnChangeEventArgs) Handles mTable.ColumnChanged
            If GridControl IsNot Nothing Then GridControl.Grid.Invalidate()
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraGrid.Views.Base
    Public Class ColumnView
    End Class
    Public MustInherit Class BaseView
        Inherits Component
        Implements ISupportInitialize
        Private mGrid As GridControl
        Private mDataSource As Object
        Private mCaption As String = ""
        Public Property Name As String
        Public Event SelectionChanged As DevExpress.Data.SelectionChangedEventHandler
        Friend MustOverride Sub Bind()
        Public Property GridControl As GridControl
            Get
                Return mGrid
            End Get
            Set(value As GridControl)
                If mGrid IsNot Nothing Then RemoveHandler mGrid.Grid.SelectionChanged, AddressOf OnGridSelection
                mGrid = value
                If mGrid IsNot Nothing Then AddHandler mGrid.Grid.SelectionChanged, AddressOf OnGridSelection
            End Set
        End Property
        Private Sub OnGridSelection(sender As Object, e As EventArgs)
            RaiseEvent SelectionChanged(Me, New DevExpress.Data.SelectionChangedEventArgs)
        End Sub
        Public Property DataSource As Object
            Get
                Return mDataSource
            End Get
            Set(value As Object)
                mDataSource = value
                Bind()
            End Set
        End Property
        Public Property ViewCaption As String
            Get
                Return mCaption
            End Get
            Set(value As String)
                mCaption = value
                If mGrid IsNot Nothing Then mGrid.CaptionLabel.Text = value
            End Set
        End Property
        Public ReadOnly Property RowCount As Integer
            Get
                Dim list As IList = TryCast(mDataSource, IList)
                If list Is Nothing AndAlso TypeOf mDataSource Is DataTable Then list = CType(mDataSource, DataTable).DefaultView
                Return If(list Is Nothing, 0, list.Count)
            End Get
        End Property
        ''' <summary>The data row of the grid's current row, or Nothing.</summary>
        Public Function GetFocusedDataRow() As DataRow
            If mGrid Is Nothing OrElse mGrid.Grid.CurrentRow Is Nothing Then Return Nothing
            Dim rv As DataRowView = TryCast(mGrid.Grid.CurrentRow.DataBoundItem, DataRowView)
            Return If(rv Is Nothing, Nothing, rv.Row)
        End Function
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            Bind()
        End Sub
    End Class
End Namespace
