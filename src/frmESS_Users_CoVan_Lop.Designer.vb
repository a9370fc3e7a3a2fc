<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmESS_Users_CoVan_Lop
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmESS_Users_CoVan_Lop))
        Me.ImgMain = New DevExpress.Utils.ImageCollection(Me.components)
        Me.cmdClose = New DevExpress.XtraEditors.SimpleButton()
        Me.grcDanhSachLop = New DevExpress.XtraGrid.GridControl()
        Me.grvDanhSachLop = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colTen_lop = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colChuyen_nganh = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colKhoa_hoc = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTen_he = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.cmdGanCVHT = New DevExpress.XtraEditors.SimpleButton()
        Me.colUserName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colFullName = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.ImgMain, System.ComponentModel.ISupportInitialize).BeginInit()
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
        'grcDanhSachLop
        '
        Me.grcDanhSachLop.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grcDanhSachLop.Location = New System.Drawing.Point(12, 4)
        Me.grcDanhSachLop.MainView = Me.grvDanhSachLop
        Me.grcDanhSachLop.Name = "grcDanhSachLop"
        Me.grcDanhSachLop.Size = New System.Drawing.Size(1358, 630)
        Me.grcDanhSachLop.TabIndex = 221
        Me.grcDanhSachLop.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grvDanhSachLop})
        '
        'grvDanhSachLop
        '
        Me.grvDanhSachLop.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colTen_he, Me.colKhoa_hoc, Me.colChuyen_nganh, Me.colTen_lop, Me.colUserName, Me.colFullName})
        Me.grvDanhSachLop.GridControl = Me.grcDanhSachLop
        Me.grvDanhSachLop.Name = "grvDanhSachLop"
        Me.grvDanhSachLop.OptionsDetail.DetailMode = DevExpress.XtraGrid.Views.Grid.DetailMode.[Default]
        Me.grvDanhSachLop.OptionsSelection.MultiSelect = True
        Me.grvDanhSachLop.OptionsView.ShowAutoFilterRow = True
        Me.grvDanhSachLop.OptionsView.ShowGroupPanel = False
        Me.grvDanhSachLop.OptionsView.ShowViewCaption = True
        Me.grvDanhSachLop.ViewCaption = "DANH SÁCH LỚP - CỐ VẤN ĐƯỢC PHÂN"
        '
        'colTen_lop
        '
        Me.colTen_lop.Caption = "Tên lớp"
        Me.colTen_lop.FieldName = "Ten_lop"
        Me.colTen_lop.Name = "colTen_lop"
        Me.colTen_lop.Visible = True
        Me.colTen_lop.VisibleIndex = 3
        Me.colTen_lop.Width = 238
        '
        'colChuyen_nganh
        '
        Me.colChuyen_nganh.Caption = "Chuyên ngành"
        Me.colChuyen_nganh.FieldName = "Chuyen_nganh"
        Me.colChuyen_nganh.Name = "colChuyen_nganh"
        Me.colChuyen_nganh.OptionsColumn.AllowEdit = False
        Me.colChuyen_nganh.Visible = True
        Me.colChuyen_nganh.VisibleIndex = 2
        Me.colChuyen_nganh.Width = 423
        '
        'colKhoa_hoc
        '
        Me.colKhoa_hoc.Caption = "Khóa học"
        Me.colKhoa_hoc.FieldName = "Khoa_hoc"
        Me.colKhoa_hoc.Name = "colKhoa_hoc"
        Me.colKhoa_hoc.OptionsColumn.AllowEdit = False
        Me.colKhoa_hoc.Visible = True
        Me.colKhoa_hoc.VisibleIndex = 1
        Me.colKhoa_hoc.Width = 89
        '
        'colTen_he
        '
        Me.colTen_he.Caption = "Hệ đào tạo"
        Me.colTen_he.FieldName = "Ten_he"
        Me.colTen_he.Name = "colTen_he"
        Me.colTen_he.Visible = True
        Me.colTen_he.VisibleIndex = 0
        Me.colTen_he.Width = 224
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
        Me.cmdGanCVHT.Visible = False
        '
        'colUserName
        '
        Me.colUserName.Caption = "Tên đăng nhập"
        Me.colUserName.FieldName = "UserName"
        Me.colUserName.Name = "colUserName"
        Me.colUserName.Visible = True
        Me.colUserName.VisibleIndex = 4
        Me.colUserName.Width = 132
        '
        'colFullName
        '
        Me.colFullName.Caption = "Họ tên Cố vấn"
        Me.colFullName.FieldName = "FullName"
        Me.colFullName.Name = "colFullName"
        Me.colFullName.Visible = True
        Me.colFullName.VisibleIndex = 5
        Me.colFullName.Width = 232
        '
        'frmESS_Users_CoVan_Lop
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.ClientSize = New System.Drawing.Size(1373, 672)
        Me.Controls.Add(Me.cmdGanCVHT)
        Me.Controls.Add(Me.grcDanhSachLop)
        Me.Controls.Add(Me.cmdClose)
        Me.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.KeyPreview = True
        Me.Name = "frmESS_Users_CoVan_Lop"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "DANH SÁCH CỐ VẤN HỌC TẬP, LỚP CỐ VẤN"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.ImgMain, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grcDanhSachLop, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grvDanhSachLop, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ImgMain As DevExpress.Utils.ImageCollection
    Friend WithEvents cmdClose As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents grcDanhSachLop As DevExpress.XtraGrid.GridControl
    Friend WithEvents grvDanhSachLop As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colTen_lop As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colChuyen_nganh As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colKhoa_hoc As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTen_he As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents cmdGanCVHT As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents colUserName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colFullName As DevExpress.XtraGrid.Columns.GridColumn
End Class
