<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmESS_Users_CoVan
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmESS_Users_CoVan))
        Me.ImgMain = New DevExpress.Utils.ImageCollection(Me.components)
        Me.cmdClose = New DevExpress.XtraEditors.SimpleButton()
        Me.grcDanhSach = New DevExpress.XtraGrid.GridControl()
        Me.grvDanhSach = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.UserName1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPhongBan = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Active1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCo_van = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colUserID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.grcDanhSachLop = New DevExpress.XtraGrid.GridControl()
        Me.grvDanhSachLop = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colTen_lop = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colChuyen_nganh = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colKhoa_hoc = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTen_he = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.chkView_CoVan = New System.Windows.Forms.CheckBox()
        Me.cmdGanCVHT = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdViewCoVanLop = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.ImgMain, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grcDanhSach, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grvDanhSach, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grcDanhSachLop, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grvDanhSachLop, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ImgMain
        '
        Me.ImgMain.ImageStream = CType(resources.GetObject("ImgMain.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.ImgMain.Images.SetKeyName(0, "Add.png")
        Me.ImgMain.Images.SetKeyName(1, "Back.png")
        Me.ImgMain.Images.SetKeyName(2, "Bar Chart.png")
        Me.ImgMain.Images.SetKeyName(3, "Comment.png")
        Me.ImgMain.Images.SetKeyName(4, "Delete.png")
        Me.ImgMain.Images.SetKeyName(5, "Email.png")
        Me.ImgMain.Images.SetKeyName(6, "excel.ico")
        Me.ImgMain.Images.SetKeyName(7, "Exit.png")
        Me.ImgMain.Images.SetKeyName(8, "Info.png")
        Me.ImgMain.Images.SetKeyName(9, "Line Chart.png")
        Me.ImgMain.Images.SetKeyName(10, "Load.png")
        Me.ImgMain.Images.SetKeyName(11, "Loading.png")
        Me.ImgMain.Images.SetKeyName(12, "Modify.png")
        Me.ImgMain.Images.SetKeyName(13, "Next.png")
        Me.ImgMain.Images.SetKeyName(14, "Picture.png")
        Me.ImgMain.Images.SetKeyName(15, "Pie Chart.png")
        Me.ImgMain.Images.SetKeyName(16, "Print.png")
        Me.ImgMain.Images.SetKeyName(17, "Profile.png")
        Me.ImgMain.Images.SetKeyName(18, "Save.png")
        Me.ImgMain.Images.SetKeyName(19, "Search.png")
        Me.ImgMain.Images.SetKeyName(20, "Warning.png")
        Me.ImgMain.Images.SetKeyName(21, "word.ico")
        Me.ImgMain.Images.SetKeyName(22, "1665.ico")
        Me.ImgMain.Images.SetKeyName(23, "1669.ico")
        '
        'cmdClose
        '
        Me.cmdClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdClose.Appearance.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdClose.Appearance.Options.UseFont = True
        Me.cmdClose.ImageIndex = 7
        Me.cmdClose.ImageList = Me.ImgMain
        Me.cmdClose.Location = New System.Drawing.Point(1279, 638)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(91, 30)
        Me.cmdClose.TabIndex = 215
        Me.cmdClose.Text = "Thoát"
        '
        'grcDanhSach
        '
        Me.grcDanhSach.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.grcDanhSach.Location = New System.Drawing.Point(0, 42)
        Me.grcDanhSach.MainView = Me.grvDanhSach
        Me.grcDanhSach.Name = "grcDanhSach"
        Me.grcDanhSach.Size = New System.Drawing.Size(844, 593)
        Me.grcDanhSach.TabIndex = 219
        Me.grcDanhSach.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grvDanhSach})
        '
        'grvDanhSach
        '
        Me.grvDanhSach.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.UserName1, Me.GridColumn1, Me.colPhongBan, Me.Active1, Me.colCo_van, Me.colUserID})
        Me.grvDanhSach.GridControl = Me.grcDanhSach
        Me.grvDanhSach.Name = "grvDanhSach"
        Me.grvDanhSach.OptionsDetail.DetailMode = DevExpress.XtraGrid.Views.Grid.DetailMode.Embedded
        Me.grvDanhSach.OptionsSelection.MultiSelect = True
        Me.grvDanhSach.OptionsView.ShowAutoFilterRow = True
        Me.grvDanhSach.OptionsView.ShowGroupPanel = False
        Me.grvDanhSach.OptionsView.ShowViewCaption = True
        Me.grvDanhSach.ViewCaption = "DANH SÁCH NGƯỜI DÙNG HỆ THỐNG"
        '
        'UserName1
        '
        Me.UserName1.Caption = "Tên đăng nhập"
        Me.UserName1.FieldName = "UserName"
        Me.UserName1.Name = "UserName1"
        Me.UserName1.Visible = True
        Me.UserName1.VisibleIndex = 0
        Me.UserName1.Width = 126
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "Họ tên"
        Me.GridColumn1.FieldName = "FullName"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.OptionsColumn.AllowEdit = False
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 1
        Me.GridColumn1.Width = 224
        '
        'colPhongBan
        '
        Me.colPhongBan.Caption = "Tên phòng"
        Me.colPhongBan.FieldName = "Phong_Ban"
        Me.colPhongBan.Name = "colPhongBan"
        Me.colPhongBan.OptionsColumn.AllowEdit = False
        Me.colPhongBan.Visible = True
        Me.colPhongBan.VisibleIndex = 2
        Me.colPhongBan.Width = 297
        '
        'Active1
        '
        Me.Active1.Caption = "Trạng thái"
        Me.Active1.FieldName = "Active"
        Me.Active1.Name = "Active1"
        Me.Active1.OptionsColumn.AllowEdit = False
        Me.Active1.Visible = True
        Me.Active1.VisibleIndex = 3
        Me.Active1.Width = 91
        '
        'colCo_van
        '
        Me.colCo_van.Caption = "Cố vấn"
        Me.colCo_van.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colCo_van.FieldName = "Co_Van"
        Me.colCo_van.Name = "colCo_van"
        Me.colCo_van.Visible = True
        Me.colCo_van.VisibleIndex = 4
        Me.colCo_van.Width = 86
        '
        'colUserID
        '
        Me.colUserID.Caption = "UserID"
        Me.colUserID.Name = "colUserID"
        Me.colUserID.Width = 36
        '
        'grcDanhSachLop
        '
        Me.grcDanhSachLop.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grcDanhSachLop.Location = New System.Drawing.Point(850, 4)
        Me.grcDanhSachLop.MainView = Me.grvDanhSachLop
        Me.grcDanhSachLop.Name = "grcDanhSachLop"
        Me.grcDanhSachLop.Size = New System.Drawing.Size(520, 630)
        Me.grcDanhSachLop.TabIndex = 221
        Me.grcDanhSachLop.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grvDanhSachLop})
        '
        'grvDanhSachLop
        '
        Me.grvDanhSachLop.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colTen_lop, Me.colChuyen_nganh, Me.colKhoa_hoc, Me.colTen_he})
        Me.grvDanhSachLop.GridControl = Me.grcDanhSachLop
        Me.grvDanhSachLop.Name = "grvDanhSachLop"
        Me.grvDanhSachLop.OptionsDetail.DetailMode = DevExpress.XtraGrid.Views.Grid.DetailMode.Embedded
        Me.grvDanhSachLop.OptionsSelection.MultiSelect = True
        Me.grvDanhSachLop.OptionsView.ShowAutoFilterRow = True
        Me.grvDanhSachLop.OptionsView.ShowGroupPanel = False
        Me.grvDanhSachLop.OptionsView.ShowViewCaption = True
        Me.grvDanhSachLop.ViewCaption = "DANH SÁCH LỚP CỐ VẤN ĐƯỢC PHÂN"
        '
        'colTen_lop
        '
        Me.colTen_lop.Caption = "Tên lớp"
        Me.colTen_lop.FieldName = "Ten_lop"
        Me.colTen_lop.Name = "colTen_lop"
        Me.colTen_lop.Visible = True
        Me.colTen_lop.VisibleIndex = 0
        Me.colTen_lop.Width = 110
        '
        'colChuyen_nganh
        '
        Me.colChuyen_nganh.Caption = "Chuyên ngành"
        Me.colChuyen_nganh.FieldName = "Chuyen_nganh"
        Me.colChuyen_nganh.Name = "colChuyen_nganh"
        Me.colChuyen_nganh.OptionsColumn.AllowEdit = False
        Me.colChuyen_nganh.Visible = True
        Me.colChuyen_nganh.VisibleIndex = 1
        Me.colChuyen_nganh.Width = 177
        '
        'colKhoa_hoc
        '
        Me.colKhoa_hoc.Caption = "Khóa học"
        Me.colKhoa_hoc.FieldName = "Khoa_hoc"
        Me.colKhoa_hoc.Name = "colKhoa_hoc"
        Me.colKhoa_hoc.OptionsColumn.AllowEdit = False
        Me.colKhoa_hoc.Visible = True
        Me.colKhoa_hoc.VisibleIndex = 2
        Me.colKhoa_hoc.Width = 142
        '
        'colTen_he
        '
        Me.colTen_he.Caption = "Hệ đào tạo"
        Me.colTen_he.FieldName = "Ten_he"
        Me.colTen_he.Name = "colTen_he"
        Me.colTen_he.Visible = True
        Me.colTen_he.VisibleIndex = 3
        '
        'chkView_CoVan
        '
        Me.chkView_CoVan.AutoSize = True
        Me.chkView_CoVan.Location = New System.Drawing.Point(27, 12)
        Me.chkView_CoVan.Name = "chkView_CoVan"
        Me.chkView_CoVan.Size = New System.Drawing.Size(362, 23)
        Me.chkView_CoVan.TabIndex = 222
        Me.chkView_CoVan.Text = "Chỉ hiển thị danh sách Cố vấn đã được phân"
        Me.chkView_CoVan.UseVisualStyleBackColor = True
        '
        'cmdGanCVHT
        '
        Me.cmdGanCVHT.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdGanCVHT.Appearance.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdGanCVHT.Appearance.Options.UseFont = True
        Me.cmdGanCVHT.ImageIndex = 8
        Me.cmdGanCVHT.ImageList = Me.ImgMain
        Me.cmdGanCVHT.Location = New System.Drawing.Point(1081, 638)
        Me.cmdGanCVHT.Name = "cmdGanCVHT"
        Me.cmdGanCVHT.Size = New System.Drawing.Size(192, 30)
        Me.cmdGanCVHT.TabIndex = 223
        Me.cmdGanCVHT.Text = "Gán Cố vấn học tập"
        '
        'cmdViewCoVanLop
        '
        Me.cmdViewCoVanLop.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdViewCoVanLop.Appearance.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdViewCoVanLop.Appearance.Options.UseFont = True
        Me.cmdViewCoVanLop.ImageIndex = 19
        Me.cmdViewCoVanLop.ImageList = Me.ImgMain
        Me.cmdViewCoVanLop.Location = New System.Drawing.Point(821, 640)
        Me.cmdViewCoVanLop.Name = "cmdViewCoVanLop"
        Me.cmdViewCoVanLop.Size = New System.Drawing.Size(254, 30)
        Me.cmdViewCoVanLop.TabIndex = 224
        Me.cmdViewCoVanLop.Text = "Tra cứu thông tin Lớp - Cố vấn"
        '
        'frmESS_Users_CoVan
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.ClientSize = New System.Drawing.Size(1373, 672)
        Me.Controls.Add(Me.cmdViewCoVanLop)
        Me.Controls.Add(Me.cmdGanCVHT)
        Me.Controls.Add(Me.chkView_CoVan)
        Me.Controls.Add(Me.grcDanhSachLop)
        Me.Controls.Add(Me.grcDanhSach)
        Me.Controls.Add(Me.cmdClose)
        Me.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.KeyPreview = True
        Me.Name = "frmESS_Users_CoVan"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "DANH SÁCH CỐ VẤN HỌC TẬP, LỚP CỐ VẤN"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.ImgMain, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grcDanhSach, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grvDanhSach, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grcDanhSachLop, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grvDanhSachLop, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ImgMain As DevExpress.Utils.ImageCollection
    Friend WithEvents cmdClose As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents grcDanhSach As DevExpress.XtraGrid.GridControl
    Friend WithEvents grvDanhSach As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents UserName1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPhongBan As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Active1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents grcDanhSachLop As DevExpress.XtraGrid.GridControl
    Friend WithEvents grvDanhSachLop As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colTen_lop As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colChuyen_nganh As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colKhoa_hoc As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colUserID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTen_he As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCo_van As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents chkView_CoVan As System.Windows.Forms.CheckBox
    Friend WithEvents cmdGanCVHT As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdViewCoVanLop As DevExpress.XtraEditors.SimpleButton
End Class
