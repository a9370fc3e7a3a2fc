<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmKhoa_MonNhapDiem
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.grcMonHoc = New DevExpress.XtraGrid.GridControl()
        Me.grvMonHoc = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colKy_hieu = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTen_mon = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colBo_mon = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.lueKhoiKienThuc = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.SpinEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit()
        Me.SpinEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit()
        Me.lueID_mon_main = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.grcMonHoc_DaChon = New DevExpress.XtraGrid.GridControl()
        Me.grvMonHoc_DaChon = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemLookUpEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.RepositoryItemSpinEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit()
        Me.RepositoryItemSpinEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit()
        Me.RepositoryItemLookUpEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.cmbID_khoa = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmdAdd = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdDel = New DevExpress.XtraEditors.SimpleButton()
        Me.chkAll_Chon = New System.Windows.Forms.CheckBox()
        Me.optCheckAll = New System.Windows.Forms.CheckBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lblSoMon = New System.Windows.Forms.Label()
        CType(Me.grcMonHoc, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grvMonHoc, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lueKhoiKienThuc, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SpinEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SpinEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lueID_mon_main, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grcMonHoc_DaChon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grvMonHoc_DaChon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemSpinEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemSpinEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grcMonHoc
        '
        Me.grcMonHoc.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grcMonHoc.Location = New System.Drawing.Point(2, 34)
        Me.grcMonHoc.MainView = Me.grvMonHoc
        Me.grcMonHoc.Name = "grcMonHoc"
        Me.grcMonHoc.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.lueKhoiKienThuc, Me.SpinEdit1, Me.SpinEdit2, Me.lueID_mon_main})
        Me.grcMonHoc.Size = New System.Drawing.Size(780, 232)
        Me.grcMonHoc.TabIndex = 1
        Me.grcMonHoc.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grvMonHoc})
        '
        'grvMonHoc
        '
        Me.grvMonHoc.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn4, Me.colKy_hieu, Me.colTen_mon, Me.colBo_mon})
        Me.grvMonHoc.GridControl = Me.grcMonHoc
        Me.grvMonHoc.GroupPanelText = "Hãy chọn và kéo cột bạn muốn nhóm vào đây"
        Me.grvMonHoc.Name = "grvMonHoc"
        Me.grvMonHoc.OptionsMenu.EnableColumnMenu = False
        Me.grvMonHoc.OptionsMenu.EnableFooterMenu = False
        Me.grvMonHoc.OptionsMenu.EnableGroupPanelMenu = False
        Me.grvMonHoc.OptionsView.ColumnAutoWidth = False
        Me.grvMonHoc.OptionsView.ShowAutoFilterRow = True
        Me.grvMonHoc.OptionsView.ShowGroupPanel = False
        '
        'GridColumn4
        '
        Me.GridColumn4.Caption = "Chọn"
        Me.GridColumn4.FieldName = "Chon"
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.UnboundType = DevExpress.Data.UnboundColumnType.[Boolean]
        Me.GridColumn4.Visible = True
        Me.GridColumn4.VisibleIndex = 0
        Me.GridColumn4.Width = 43
        '
        'colKy_hieu
        '
        Me.colKy_hieu.Caption = "Mã học phần"
        Me.colKy_hieu.FieldName = "Ky_hieu"
        Me.colKy_hieu.Name = "colKy_hieu"
        Me.colKy_hieu.OptionsColumn.AllowEdit = False
        Me.colKy_hieu.Visible = True
        Me.colKy_hieu.VisibleIndex = 1
        Me.colKy_hieu.Width = 114
        '
        'colTen_mon
        '
        Me.colTen_mon.Caption = "Tên học phần"
        Me.colTen_mon.FieldName = "Ten_mon"
        Me.colTen_mon.Name = "colTen_mon"
        Me.colTen_mon.OptionsColumn.AllowEdit = False
        Me.colTen_mon.Visible = True
        Me.colTen_mon.VisibleIndex = 2
        Me.colTen_mon.Width = 380
        '
        'colBo_mon
        '
        Me.colBo_mon.Caption = "Bộ môn"
        Me.colBo_mon.FieldName = "Bo_mon"
        Me.colBo_mon.Name = "colBo_mon"
        Me.colBo_mon.Visible = True
        Me.colBo_mon.VisibleIndex = 3
        Me.colBo_mon.Width = 278
        '
        'lueKhoiKienThuc
        '
        Me.lueKhoiKienThuc.AutoHeight = False
        Me.lueKhoiKienThuc.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.lueKhoiKienThuc.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Ten_kien_thuc", 100, "Kiến thức")})
        Me.lueKhoiKienThuc.DisplayMember = "Ten_kien_thuc"
        Me.lueKhoiKienThuc.DropDownRows = 5
        Me.lueKhoiKienThuc.Name = "lueKhoiKienThuc"
        Me.lueKhoiKienThuc.ValueMember = "ID_kien_thuc"
        '
        'SpinEdit1
        '
        Me.SpinEdit1.AutoHeight = False
        Me.SpinEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.SpinEdit1.Name = "SpinEdit1"
        '
        'SpinEdit2
        '
        Me.SpinEdit2.AutoHeight = False
        Me.SpinEdit2.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.SpinEdit2.Name = "SpinEdit2"
        '
        'lueID_mon_main
        '
        Me.lueID_mon_main.AutoHeight = False
        Me.lueID_mon_main.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.lueID_mon_main.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Ten_mon_m", "Thuộc nhóm học phần")})
        Me.lueID_mon_main.DisplayMember = "ID_mon"
        Me.lueID_mon_main.Name = "lueID_mon_main"
        Me.lueID_mon_main.ValueMember = "Ten_mon_m"
        '
        'grcMonHoc_DaChon
        '
        Me.grcMonHoc_DaChon.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grcMonHoc_DaChon.Location = New System.Drawing.Point(2, 300)
        Me.grcMonHoc_DaChon.MainView = Me.grvMonHoc_DaChon
        Me.grcMonHoc_DaChon.Name = "grcMonHoc_DaChon"
        Me.grcMonHoc_DaChon.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemLookUpEdit1, Me.RepositoryItemSpinEdit1, Me.RepositoryItemSpinEdit2, Me.RepositoryItemLookUpEdit2})
        Me.grcMonHoc_DaChon.Size = New System.Drawing.Size(780, 264)
        Me.grcMonHoc_DaChon.TabIndex = 2
        Me.grcMonHoc_DaChon.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grvMonHoc_DaChon})
        '
        'grvMonHoc_DaChon
        '
        Me.grvMonHoc_DaChon.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn5, Me.GridColumn1, Me.GridColumn2, Me.GridColumn3})
        Me.grvMonHoc_DaChon.GridControl = Me.grcMonHoc_DaChon
        Me.grvMonHoc_DaChon.GroupPanelText = "Hãy chọn và kéo cột bạn muốn nhóm vào đây"
        Me.grvMonHoc_DaChon.Name = "grvMonHoc_DaChon"
        Me.grvMonHoc_DaChon.OptionsMenu.EnableColumnMenu = False
        Me.grvMonHoc_DaChon.OptionsMenu.EnableFooterMenu = False
        Me.grvMonHoc_DaChon.OptionsMenu.EnableGroupPanelMenu = False
        Me.grvMonHoc_DaChon.OptionsView.ColumnAutoWidth = False
        Me.grvMonHoc_DaChon.OptionsView.ShowAutoFilterRow = True
        Me.grvMonHoc_DaChon.OptionsView.ShowGroupPanel = False
        '
        'GridColumn5
        '
        Me.GridColumn5.Caption = "Chọn"
        Me.GridColumn5.FieldName = "Chon"
        Me.GridColumn5.Name = "GridColumn5"
        Me.GridColumn5.UnboundType = DevExpress.Data.UnboundColumnType.[Boolean]
        Me.GridColumn5.Visible = True
        Me.GridColumn5.VisibleIndex = 0
        Me.GridColumn5.Width = 48
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "Mã học phần"
        Me.GridColumn1.FieldName = "Ky_hieu"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.OptionsColumn.AllowEdit = False
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 1
        Me.GridColumn1.Width = 114
        '
        'GridColumn2
        '
        Me.GridColumn2.Caption = "Tên học phần"
        Me.GridColumn2.FieldName = "Ten_mon"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.OptionsColumn.AllowEdit = False
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 2
        Me.GridColumn2.Width = 347
        '
        'GridColumn3
        '
        Me.GridColumn3.Caption = "Bộ môn"
        Me.GridColumn3.FieldName = "Bo_mon"
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 3
        Me.GridColumn3.Width = 278
        '
        'RepositoryItemLookUpEdit1
        '
        Me.RepositoryItemLookUpEdit1.AutoHeight = False
        Me.RepositoryItemLookUpEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.RepositoryItemLookUpEdit1.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Ten_kien_thuc", 100, "Kiến thức")})
        Me.RepositoryItemLookUpEdit1.DisplayMember = "Ten_kien_thuc"
        Me.RepositoryItemLookUpEdit1.DropDownRows = 5
        Me.RepositoryItemLookUpEdit1.Name = "RepositoryItemLookUpEdit1"
        Me.RepositoryItemLookUpEdit1.ValueMember = "ID_kien_thuc"
        '
        'RepositoryItemSpinEdit1
        '
        Me.RepositoryItemSpinEdit1.AutoHeight = False
        Me.RepositoryItemSpinEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.RepositoryItemSpinEdit1.Name = "RepositoryItemSpinEdit1"
        '
        'RepositoryItemSpinEdit2
        '
        Me.RepositoryItemSpinEdit2.AutoHeight = False
        Me.RepositoryItemSpinEdit2.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.RepositoryItemSpinEdit2.Name = "RepositoryItemSpinEdit2"
        '
        'RepositoryItemLookUpEdit2
        '
        Me.RepositoryItemLookUpEdit2.AutoHeight = False
        Me.RepositoryItemLookUpEdit2.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.RepositoryItemLookUpEdit2.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Ten_mon_m", "Thuộc nhóm học phần")})
        Me.RepositoryItemLookUpEdit2.DisplayMember = "ID_mon"
        Me.RepositoryItemLookUpEdit2.Name = "RepositoryItemLookUpEdit2"
        Me.RepositoryItemLookUpEdit2.ValueMember = "Ten_mon_m"
        '
        'cmbID_khoa
        '
        Me.cmbID_khoa.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbID_khoa.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbID_khoa.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbID_khoa.Location = New System.Drawing.Point(260, 4)
        Me.cmbID_khoa.Name = "cmbID_khoa"
        Me.cmbID_khoa.Size = New System.Drawing.Size(462, 24)
        Me.cmbID_khoa.TabIndex = 8
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(192, 5)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(70, 23)
        Me.Label1.TabIndex = 9
        Me.Label1.Text = "Tên khoa:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmdAdd
        '
        Me.cmdAdd.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdAdd.Appearance.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAdd.Appearance.Options.UseFont = True
        Me.cmdAdd.Image = Global.CalroZa.My.Resources.Resources.Add
        Me.cmdAdd.ImageIndex = 18
        Me.cmdAdd.Location = New System.Drawing.Point(633, 270)
        Me.cmdAdd.Name = "cmdAdd"
        Me.cmdAdd.Size = New System.Drawing.Size(69, 30)
        Me.cmdAdd.TabIndex = 165
        Me.cmdAdd.Text = "Thêm"
        '
        'cmdDel
        '
        Me.cmdDel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdDel.Appearance.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDel.Appearance.Options.UseFont = True
        Me.cmdDel.Image = Global.CalroZa.My.Resources.Resources.Delete
        Me.cmdDel.ImageIndex = 18
        Me.cmdDel.Location = New System.Drawing.Point(710, 270)
        Me.cmdDel.Name = "cmdDel"
        Me.cmdDel.Size = New System.Drawing.Size(69, 30)
        Me.cmdDel.TabIndex = 166
        Me.cmdDel.Text = "Xóa"
        '
        'chkAll_Chon
        '
        Me.chkAll_Chon.AutoSize = True
        Me.chkAll_Chon.BackColor = System.Drawing.Color.Transparent
        Me.chkAll_Chon.Location = New System.Drawing.Point(12, 277)
        Me.chkAll_Chon.Name = "chkAll_Chon"
        Me.chkAll_Chon.Size = New System.Drawing.Size(81, 17)
        Me.chkAll_Chon.TabIndex = 167
        Me.chkAll_Chon.Text = "Chọn tất cả"
        Me.chkAll_Chon.UseVisualStyleBackColor = False
        '
        'optCheckAll
        '
        Me.optCheckAll.AutoSize = True
        Me.optCheckAll.BackColor = System.Drawing.Color.Transparent
        Me.optCheckAll.Location = New System.Drawing.Point(38, 8)
        Me.optCheckAll.Name = "optCheckAll"
        Me.optCheckAll.Size = New System.Drawing.Size(81, 17)
        Me.optCheckAll.TabIndex = 168
        Me.optCheckAll.Text = "Chọn tất cả"
        Me.optCheckAll.UseVisualStyleBackColor = False
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(327, 274)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(70, 23)
        Me.Label2.TabIndex = 169
        Me.Label2.Text = "Số môn:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblSoMon
        '
        Me.lblSoMon.BackColor = System.Drawing.Color.Transparent
        Me.lblSoMon.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSoMon.Location = New System.Drawing.Point(397, 274)
        Me.lblSoMon.Name = "lblSoMon"
        Me.lblSoMon.Size = New System.Drawing.Size(70, 23)
        Me.lblSoMon.TabIndex = 170
        Me.lblSoMon.Text = "0"
        Me.lblSoMon.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmKhoa_MonNhapDiem
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(784, 562)
        Me.Controls.Add(Me.lblSoMon)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.optCheckAll)
        Me.Controls.Add(Me.chkAll_Chon)
        Me.Controls.Add(Me.cmdDel)
        Me.Controls.Add(Me.cmdAdd)
        Me.Controls.Add(Me.cmbID_khoa)
        Me.Controls.Add(Me.grcMonHoc_DaChon)
        Me.Controls.Add(Me.grcMonHoc)
        Me.Controls.Add(Me.Label1)
        Me.Name = "frmKhoa_MonNhapDiem"
        Me.Text = "frmKhoa_MonNhapDiem"
        CType(Me.grcMonHoc, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grvMonHoc, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lueKhoiKienThuc, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SpinEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SpinEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lueID_mon_main, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grcMonHoc_DaChon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grvMonHoc_DaChon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemSpinEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemSpinEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents grcMonHoc As DevExpress.XtraGrid.GridControl
    Friend WithEvents grvMonHoc As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colKy_hieu As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTen_mon As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colBo_mon As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents lueKhoiKienThuc As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents SpinEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit
    Friend WithEvents SpinEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit
    Friend WithEvents lueID_mon_main As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents grcMonHoc_DaChon As DevExpress.XtraGrid.GridControl
    Friend WithEvents grvMonHoc_DaChon As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemLookUpEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents RepositoryItemSpinEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit
    Friend WithEvents RepositoryItemSpinEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit
    Friend WithEvents RepositoryItemLookUpEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents cmbID_khoa As System.Windows.Forms.ComboBox
    Private WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GridColumn4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents cmdAdd As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdDel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents chkAll_Chon As System.Windows.Forms.CheckBox
    Friend WithEvents optCheckAll As System.Windows.Forms.CheckBox
    Private WithEvents Label2 As System.Windows.Forms.Label
    Private WithEvents lblSoMon As System.Windows.Forms.Label
End Class
