<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmESS_TraCuuDiem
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
        Me.txtMa_sv = New System.Windows.Forms.TextBox()
        Me.btnTim_kiem = New DevExpress.XtraEditors.SimpleButton()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtThong_tin = New System.Windows.Forms.TextBox()
        Me.SplitContainerControl1 = New DevExpress.XtraEditors.SplitContainerControl()
        Me.grcDiemPhanMon = New DevExpress.XtraGrid.GridControl()
        Me.grvDiemPhanMon = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn6 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn7 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.grcDiemPhanThi = New DevExpress.XtraGrid.GridControl()
        Me.grvDiemPhanThi = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn14 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn8 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn9 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn10 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn11 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn12 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn13 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.SimpleButton2 = New DevExpress.XtraEditors.SimpleButton()
        Me.grcDiem = New DevExpress.XtraGrid.GridControl()
        Me.grvDiem = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colID_diem = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colID_diem_thi = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colKy_hieu = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTen_mon = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSo_hoc_trinh = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colChuong_trinh_dao_tao = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colHoc_ky = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colNam_hoc = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colLan_hoc1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colLan_thi1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTBCMH = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDiem_so1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDiem_chu1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colGhi_chu = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCong_thuc = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.SplitContainerControl3 = New DevExpress.XtraEditors.SplitContainerControl()
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerControl1.SuspendLayout()
        CType(Me.grcDiemPhanMon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grvDiemPhanMon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grcDiemPhanThi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grvDiemPhanThi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grcDiem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grvDiem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainerControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerControl3.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtMa_sv
        '
        Me.txtMa_sv.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txtMa_sv.ForeColor = System.Drawing.Color.DarkGreen
        Me.txtMa_sv.Location = New System.Drawing.Point(120, 36)
        Me.txtMa_sv.Name = "txtMa_sv"
        Me.txtMa_sv.Size = New System.Drawing.Size(238, 25)
        Me.txtMa_sv.TabIndex = 0
        Me.txtMa_sv.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'btnTim_kiem
        '
        Me.btnTim_kiem.Image = My.Resources.Resources.Search
        Me.btnTim_kiem.Location = New System.Drawing.Point(358, 36)
        Me.btnTim_kiem.Name = "btnTim_kiem"
        Me.btnTim_kiem.Size = New System.Drawing.Size(25, 25)
        Me.btnTim_kiem.TabIndex = 2
        Me.btnTim_kiem.ToolTip = "Nhập mã sinh viên cần tìm"
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackColor = System.Drawing.SystemColors.ControlDark
        Me.Panel1.Location = New System.Drawing.Point(14, 29)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1193, 1)
        Me.Panel1.TabIndex = 3
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.Label5.Location = New System.Drawing.Point(11, 9)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(66, 17)
        Me.Label5.TabIndex = 1
        Me.Label5.Text = "Tìm kiếm:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.Label2.Location = New System.Drawing.Point(11, 40)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(86, 17)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Mã sinh viên:"
        '
        'txtThong_tin
        '
        Me.txtThong_tin.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtThong_tin.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txtThong_tin.ForeColor = System.Drawing.Color.DarkGreen
        Me.txtThong_tin.Location = New System.Drawing.Point(405, 36)
        Me.txtThong_tin.Name = "txtThong_tin"
        Me.txtThong_tin.Size = New System.Drawing.Size(801, 25)
        Me.txtThong_tin.TabIndex = 0
        Me.txtThong_tin.Text = "NGUYỄN VĂN AN"
        Me.txtThong_tin.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'SplitContainerControl1
        '
        Me.SplitContainerControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainerControl1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainerControl1.Name = "SplitContainerControl1"
        '
        'SplitContainerControl1.Panel1
        '
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.grcDiemPhanMon)
        Me.SplitContainerControl1.Panel1.Text = "Panel1"
        '
        'SplitContainerControl1.Panel2
        '
        Me.SplitContainerControl1.Panel2.Controls.Add(Me.grcDiemPhanThi)
        Me.SplitContainerControl1.Panel2.Text = "Panel2"
        Me.SplitContainerControl1.Size = New System.Drawing.Size(1192, 175)
        Me.SplitContainerControl1.SplitterPosition = 593
        Me.SplitContainerControl1.TabIndex = 7
        Me.SplitContainerControl1.Text = "SplitContainerControl1"
        '
        'grcDiemPhanMon
        '
        Me.grcDiemPhanMon.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grcDiemPhanMon.Location = New System.Drawing.Point(0, 0)
        Me.grcDiemPhanMon.MainView = Me.grvDiemPhanMon
        Me.grcDiemPhanMon.Name = "grcDiemPhanMon"
        Me.grcDiemPhanMon.Size = New System.Drawing.Size(593, 175)
        Me.grcDiemPhanMon.TabIndex = 7
        Me.grcDiemPhanMon.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grvDiemPhanMon})
        '
        'grvDiemPhanMon
        '
        Me.grvDiemPhanMon.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn1, Me.GridColumn2, Me.GridColumn3, Me.GridColumn4, Me.GridColumn5, Me.GridColumn6, Me.GridColumn7})
        Me.grvDiemPhanMon.GridControl = Me.grcDiemPhanMon
        Me.grvDiemPhanMon.Name = "grvDiemPhanMon"
        Me.grvDiemPhanMon.OptionsDetail.DetailMode = DevExpress.XtraGrid.Views.Grid.DetailMode.Classic
        Me.grvDiemPhanMon.OptionsSelection.MultiSelect = True
        Me.grvDiemPhanMon.OptionsView.ShowAutoFilterRow = True
        Me.grvDiemPhanMon.OptionsView.ShowGroupPanel = False
        Me.grvDiemPhanMon.OptionsView.ShowViewCaption = True
        Me.grvDiemPhanMon.ViewCaption = "DANH SÁCH ĐIỂM THÀNH PHẦN"
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "Ký hiệu"
        Me.GridColumn1.FieldName = "Ky_hieu"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 0
        '
        'GridColumn2
        '
        Me.GridColumn2.Caption = "Tên thành phần"
        Me.GridColumn2.FieldName = "Ten_thanh_phan"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 1
        '
        'GridColumn3
        '
        Me.GridColumn3.Caption = "Điểm"
        Me.GridColumn3.FieldName = "Diem"
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 2
        '
        'GridColumn4
        '
        Me.GridColumn4.Caption = "CreateUserName"
        Me.GridColumn4.FieldName = "CreateUserName"
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.Visible = True
        Me.GridColumn4.VisibleIndex = 3
        '
        'GridColumn5
        '
        Me.GridColumn5.Caption = "CreateDate"
        Me.GridColumn5.DisplayFormat.FormatString = "dd/MM/yyyy HH:mm:ss"
        Me.GridColumn5.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.GridColumn5.FieldName = "CreateDate"
        Me.GridColumn5.Name = "GridColumn5"
        Me.GridColumn5.Visible = True
        Me.GridColumn5.VisibleIndex = 4
        '
        'GridColumn6
        '
        Me.GridColumn6.Caption = "ModifyUserName"
        Me.GridColumn6.FieldName = "ModifyUserName"
        Me.GridColumn6.Name = "GridColumn6"
        Me.GridColumn6.Visible = True
        Me.GridColumn6.VisibleIndex = 5
        '
        'GridColumn7
        '
        Me.GridColumn7.Caption = "ModifyDate"
        Me.GridColumn7.DisplayFormat.FormatString = "dd/MM/yyyy HH:mm:ss"
        Me.GridColumn7.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.GridColumn7.FieldName = "ModifyDate"
        Me.GridColumn7.Name = "GridColumn7"
        Me.GridColumn7.Visible = True
        Me.GridColumn7.VisibleIndex = 6
        '
        'grcDiemPhanThi
        '
        Me.grcDiemPhanThi.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grcDiemPhanThi.Location = New System.Drawing.Point(0, 0)
        Me.grcDiemPhanThi.MainView = Me.grvDiemPhanThi
        Me.grcDiemPhanThi.Name = "grcDiemPhanThi"
        Me.grcDiemPhanThi.Size = New System.Drawing.Size(594, 175)
        Me.grcDiemPhanThi.TabIndex = 6
        Me.grcDiemPhanThi.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grvDiemPhanThi})
        '
        'grvDiemPhanThi
        '
        Me.grvDiemPhanThi.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn14, Me.GridColumn8, Me.GridColumn9, Me.GridColumn10, Me.GridColumn11, Me.GridColumn12, Me.GridColumn13})
        Me.grvDiemPhanThi.GridControl = Me.grcDiemPhanThi
        Me.grvDiemPhanThi.Name = "grvDiemPhanThi"
        Me.grvDiemPhanThi.OptionsDetail.DetailMode = DevExpress.XtraGrid.Views.Grid.DetailMode.Classic
        Me.grvDiemPhanThi.OptionsSelection.MultiSelect = True
        Me.grvDiemPhanThi.OptionsView.ShowAutoFilterRow = True
        Me.grvDiemPhanThi.OptionsView.ShowGroupPanel = False
        Me.grvDiemPhanThi.OptionsView.ShowViewCaption = True
        Me.grvDiemPhanThi.ViewCaption = "DANH SÁCH THÀNH PHẦN THI"
        '
        'GridColumn14
        '
        Me.GridColumn14.Caption = "Ký hiệu"
        Me.GridColumn14.FieldName = "Ky_hieu"
        Me.GridColumn14.Name = "GridColumn14"
        Me.GridColumn14.Visible = True
        Me.GridColumn14.VisibleIndex = 0
        '
        'GridColumn8
        '
        Me.GridColumn8.Caption = "Tên thành phần"
        Me.GridColumn8.FieldName = "Ten_thanh_phan"
        Me.GridColumn8.Name = "GridColumn8"
        Me.GridColumn8.Visible = True
        Me.GridColumn8.VisibleIndex = 1
        '
        'GridColumn9
        '
        Me.GridColumn9.Caption = "Điểm"
        Me.GridColumn9.FieldName = "Diem"
        Me.GridColumn9.Name = "GridColumn9"
        Me.GridColumn9.Visible = True
        Me.GridColumn9.VisibleIndex = 2
        '
        'GridColumn10
        '
        Me.GridColumn10.Caption = "CreateUserName"
        Me.GridColumn10.FieldName = "CreateUserName"
        Me.GridColumn10.Name = "GridColumn10"
        Me.GridColumn10.Visible = True
        Me.GridColumn10.VisibleIndex = 3
        '
        'GridColumn11
        '
        Me.GridColumn11.Caption = "CreateDate"
        Me.GridColumn11.DisplayFormat.FormatString = "dd/MM/yyyy HH:mm:ss"
        Me.GridColumn11.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.GridColumn11.FieldName = "CreateDate"
        Me.GridColumn11.Name = "GridColumn11"
        Me.GridColumn11.Visible = True
        Me.GridColumn11.VisibleIndex = 4
        '
        'GridColumn12
        '
        Me.GridColumn12.Caption = "ModifyUserName"
        Me.GridColumn12.FieldName = "ModifyUserName"
        Me.GridColumn12.Name = "GridColumn12"
        Me.GridColumn12.Visible = True
        Me.GridColumn12.VisibleIndex = 5
        '
        'GridColumn13
        '
        Me.GridColumn13.Caption = "ModifyDate"
        Me.GridColumn13.DisplayFormat.FormatString = "dd/MM/yyyy HH:mm:ss"
        Me.GridColumn13.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.GridColumn13.FieldName = "ModifyDate"
        Me.GridColumn13.Name = "GridColumn13"
        Me.GridColumn13.Visible = True
        Me.GridColumn13.VisibleIndex = 6
        '
        'SimpleButton2
        '
        Me.SimpleButton2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SimpleButton2.Image = My.Resources.Resources.delete_16x16
        Me.SimpleButton2.Location = New System.Drawing.Point(1140, 681)
        Me.SimpleButton2.Name = "SimpleButton2"
        Me.SimpleButton2.Size = New System.Drawing.Size(66, 28)
        Me.SimpleButton2.TabIndex = 8
        Me.SimpleButton2.Text = "Thoát"
        '
        'grcDiem
        '
        Me.grcDiem.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grcDiem.Location = New System.Drawing.Point(0, 0)
        Me.grcDiem.MainView = Me.grvDiem
        Me.grcDiem.Name = "grcDiem"
        Me.grcDiem.Size = New System.Drawing.Size(1192, 428)
        Me.grcDiem.TabIndex = 6
        Me.grcDiem.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grvDiem})
        '
        'grvDiem
        '
        Me.grvDiem.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colID_diem, Me.colID_diem_thi, Me.colKy_hieu, Me.colTen_mon, Me.colSo_hoc_trinh, Me.colChuong_trinh_dao_tao, Me.colHoc_ky, Me.colNam_hoc, Me.colLan_hoc1, Me.colLan_thi1, Me.colTBCMH, Me.colDiem_so1, Me.colDiem_chu1, Me.colGhi_chu, Me.colCong_thuc})
        Me.grvDiem.GridControl = Me.grcDiem
        Me.grvDiem.Name = "grvDiem"
        Me.grvDiem.OptionsDetail.DetailMode = DevExpress.XtraGrid.Views.Grid.DetailMode.Classic
        Me.grvDiem.OptionsSelection.MultiSelect = True
        Me.grvDiem.OptionsView.ShowAutoFilterRow = True
        Me.grvDiem.OptionsView.ShowGroupPanel = False
        Me.grvDiem.OptionsView.ShowViewCaption = True
        Me.grvDiem.ViewCaption = "DANH SÁCH ĐIỂM"
        '
        'colID_diem
        '
        Me.colID_diem.Caption = "ID_diem"
        Me.colID_diem.FieldName = "ID_diem"
        Me.colID_diem.Name = "colID_diem"
        Me.colID_diem.Visible = True
        Me.colID_diem.VisibleIndex = 0
        '
        'colID_diem_thi
        '
        Me.colID_diem_thi.Caption = "ID_diem_thi"
        Me.colID_diem_thi.FieldName = "ID_diem_thi"
        Me.colID_diem_thi.Name = "colID_diem_thi"
        Me.colID_diem_thi.Visible = True
        Me.colID_diem_thi.VisibleIndex = 1
        '
        'colKy_hieu
        '
        Me.colKy_hieu.Caption = "Ký hiệu"
        Me.colKy_hieu.FieldName = "Ky_hieu"
        Me.colKy_hieu.Name = "colKy_hieu"
        Me.colKy_hieu.Visible = True
        Me.colKy_hieu.VisibleIndex = 2
        '
        'colTen_mon
        '
        Me.colTen_mon.Caption = "Tên môn"
        Me.colTen_mon.FieldName = "Ten_mon"
        Me.colTen_mon.Name = "colTen_mon"
        Me.colTen_mon.Visible = True
        Me.colTen_mon.VisibleIndex = 3
        '
        'colSo_hoc_trinh
        '
        Me.colSo_hoc_trinh.Caption = "Số TC/HT"
        Me.colSo_hoc_trinh.FieldName = "So_hoc_trinh"
        Me.colSo_hoc_trinh.Name = "colSo_hoc_trinh"
        Me.colSo_hoc_trinh.Visible = True
        Me.colSo_hoc_trinh.VisibleIndex = 4
        '
        'colChuong_trinh_dao_tao
        '
        Me.colChuong_trinh_dao_tao.Caption = "Chương trình đào tạo"
        Me.colChuong_trinh_dao_tao.FieldName = "Chuong_trinh_dao_tao"
        Me.colChuong_trinh_dao_tao.Name = "colChuong_trinh_dao_tao"
        Me.colChuong_trinh_dao_tao.Visible = True
        Me.colChuong_trinh_dao_tao.VisibleIndex = 5
        '
        'colHoc_ky
        '
        Me.colHoc_ky.Caption = "Học kỳ"
        Me.colHoc_ky.FieldName = "Hoc_ky_thi"
        Me.colHoc_ky.Name = "colHoc_ky"
        Me.colHoc_ky.Visible = True
        Me.colHoc_ky.VisibleIndex = 7
        '
        'colNam_hoc
        '
        Me.colNam_hoc.Caption = "Năm học"
        Me.colNam_hoc.FieldName = "Nam_hoc_thi"
        Me.colNam_hoc.Name = "colNam_hoc"
        Me.colNam_hoc.Visible = True
        Me.colNam_hoc.VisibleIndex = 8
        '
        'colLan_hoc1
        '
        Me.colLan_hoc1.Caption = "Lần học"
        Me.colLan_hoc1.FieldName = "Lan_hoc"
        Me.colLan_hoc1.Name = "colLan_hoc1"
        Me.colLan_hoc1.Visible = True
        Me.colLan_hoc1.VisibleIndex = 9
        '
        'colLan_thi1
        '
        Me.colLan_thi1.Caption = "Lần thi"
        Me.colLan_thi1.FieldName = "Lan_thi"
        Me.colLan_thi1.Name = "colLan_thi1"
        Me.colLan_thi1.Visible = True
        Me.colLan_thi1.VisibleIndex = 10
        '
        'colTBCMH
        '
        Me.colTBCMH.Caption = "Hệ 10"
        Me.colTBCMH.FieldName = "TBCMH"
        Me.colTBCMH.Name = "colTBCMH"
        Me.colTBCMH.Visible = True
        Me.colTBCMH.VisibleIndex = 11
        '
        'colDiem_so1
        '
        Me.colDiem_so1.Caption = "Hệ 4"
        Me.colDiem_so1.FieldName = "Diem_so"
        Me.colDiem_so1.Name = "colDiem_so1"
        Me.colDiem_so1.Visible = True
        Me.colDiem_so1.VisibleIndex = 12
        '
        'colDiem_chu1
        '
        Me.colDiem_chu1.Caption = "Điểm chữ"
        Me.colDiem_chu1.FieldName = "Diem_chu"
        Me.colDiem_chu1.Name = "colDiem_chu1"
        Me.colDiem_chu1.Visible = True
        Me.colDiem_chu1.VisibleIndex = 13
        '
        'colGhi_chu
        '
        Me.colGhi_chu.Caption = "Ghi chú"
        Me.colGhi_chu.FieldName = "Ghi_chu"
        Me.colGhi_chu.Name = "colGhi_chu"
        Me.colGhi_chu.Visible = True
        Me.colGhi_chu.VisibleIndex = 14
        '
        'colCong_thuc
        '
        Me.colCong_thuc.Caption = "Công thức"
        Me.colCong_thuc.FieldName = "Cong_thuc"
        Me.colCong_thuc.Name = "colCong_thuc"
        Me.colCong_thuc.Visible = True
        Me.colCong_thuc.VisibleIndex = 6
        '
        'SplitContainerControl3
        '
        Me.SplitContainerControl3.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SplitContainerControl3.Horizontal = False
        Me.SplitContainerControl3.Location = New System.Drawing.Point(14, 67)
        Me.SplitContainerControl3.Name = "SplitContainerControl3"
        '
        'SplitContainerControl3.Panel1
        '
        Me.SplitContainerControl3.Panel1.Controls.Add(Me.grcDiem)
        Me.SplitContainerControl3.Panel1.Text = "Panel1"
        '
        'SplitContainerControl3.Panel2
        '
        Me.SplitContainerControl3.Panel2.Controls.Add(Me.SplitContainerControl1)
        Me.SplitContainerControl3.Panel2.Text = "Panel2"
        Me.SplitContainerControl3.Size = New System.Drawing.Size(1192, 608)
        Me.SplitContainerControl3.SplitterPosition = 428
        Me.SplitContainerControl3.TabIndex = 10
        Me.SplitContainerControl3.Text = "SplitContainerControl3"
        '
        'frmESS_TraCuuDiem
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1218, 716)
        Me.Controls.Add(Me.SplitContainerControl3)
        Me.Controls.Add(Me.SimpleButton2)
        Me.Controls.Add(Me.btnTim_kiem)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtThong_tin)
        Me.Controls.Add(Me.txtMa_sv)
        Me.Controls.Add(Me.Label5)
        Me.Name = "frmESS_TraCuuDiem"
        Me.Text = "Tra cuu diem"
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl1.ResumeLayout(False)
        CType(Me.grcDiemPhanMon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grvDiemPhanMon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grcDiemPhanThi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grvDiemPhanThi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grcDiem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grvDiem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitContainerControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl3.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtMa_sv As System.Windows.Forms.TextBox
    Friend WithEvents btnTim_kiem As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtThong_tin As System.Windows.Forms.TextBox
    Friend WithEvents SplitContainerControl1 As DevExpress.XtraEditors.SplitContainerControl
    Friend WithEvents grcDiemPhanThi As DevExpress.XtraGrid.GridControl
    Friend WithEvents grvDiemPhanThi As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents SimpleButton2 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents grcDiemPhanMon As DevExpress.XtraGrid.GridControl
    Friend WithEvents grvDiemPhanMon As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents grcDiem As DevExpress.XtraGrid.GridControl
    Friend WithEvents grvDiem As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents SplitContainerControl3 As DevExpress.XtraEditors.SplitContainerControl
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents colID_diem As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colID_diem_thi As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colKy_hieu As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTen_mon As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSo_hoc_trinh As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colChuong_trinh_dao_tao As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colHoc_ky As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colNam_hoc As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colLan_hoc1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colLan_thi1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTBCMH As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDiem_so1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDiem_chu1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colGhi_chu As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCong_thuc As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn6 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn7 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn8 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn9 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn10 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn11 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn12 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn13 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn14 As DevExpress.XtraGrid.Columns.GridColumn
End Class
