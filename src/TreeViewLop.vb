' Builds a programme, intake, major and class tree from the class table the current user may
' access, and on each selection works out which classes and departments the chosen node covers.
' HienThi_TELVILIOTreeView loads the table into mdtLop and calls TreeView_Lop, which tags every
' node with '#'-joined identifiers whose part count marks its level. trvLop_AfterSelect splits
' that tag, scans the same table for matching rows, stores identifiers, names and comma-separated
' ID lists in fields, then raises TreeNodeSelected_. Handlers read the results through the
' read-only properties, and the title properties format the selected node's path.
Imports TELVILIO.Bussines
Public Class TreeViewLop
    ''' <summary>
    ''' Class table shared by the tree builder and the selection handler; the dtLop property exposes
    ''' it and lets callers replace it.
    ''' </summary>
    Dim mdtLop As DataTable
    Dim mID_he As Integer = 0
    Dim mTen_he As String = ""
    Dim mTen_lop As String = ""
    Dim mKhoa_hoc As Integer = 0
    Dim mID_chuyen_nganh As Integer = 0
    Dim mNien_khoa As String = ""
    ''' <summary>
    ''' Comma-separated class IDs for the current selection; "0" before any selection and again
    ''' after a programme node is chosen.
    ''' </summary>
    Dim mID_lop_list As String = "0"
    Dim mID_dt_list As String = "0"
    ''' <summary>
    ''' Last highlighted node; starts as a detached node so the first selection can reset its colour
    ''' without a null check.
    ''' </summary>
    Dim mNode As TreeNode = New TreeNode

    ''' <summary>
    ''' Collects class and department IDs from a subtree by walking down to level-3 nodes, whose
    ''' tags hold ID_lop and ID_dt in parts 3 and 4. Both strings end with a trailing comma. When
    ''' Parent is itself a class, ID_lops is overwritten rather than appended to.
    ''' </summary>
    Public Sub Get_ID_lops(ByVal Parent As TreeNode, ByRef ID_lops As String, ByRef ID_dts As String)
        Dim XauTag() As String
        If Parent.Level = 3 Then
            XauTag = Split(Parent.Tag.ToString(), "#")
            ID_lops = XauTag(3) & ","
            ID_dts &= XauTag(4) & ","
        End If
        For Each Node As TreeNode In Parent.Nodes
            'Tim CK khoa hoc 
            If Node.Level = 3 Then
                XauTag = Split(Node.Tag.ToString(), "#")
                ID_lops &= XauTag(3) & ","
                ' Adds the department only when it is not already one of the items of ID_dts.
                If ("," & ID_dts).IndexOf("," & XauTag(4) & ",") < 0 Then
                    ID_dts &= XauTag(4) & ","
                End If
            Else
                ' Levels 0 to 2 recurse, so a programme node gathers every class beneath all its
                ' intakes and majors.
                Get_ID_lops(Node, ID_lops, ID_dts)
            End If
        Next
    End Sub
    Private Sub trvLop_AfterSelect(sender As Object, e As TreeViewEventArgs) Handles trvLop.AfterSelect
        If (e.Node Is Nothing) Then Exit Sub
        ' The number of '#' parts gives the node's level: 1 for a programme, 2 for an intake, 3
        ' for a major, 5 for a class.
        Dim XauTag() As String = Split(e.Node.Tag, "#")
        ' Restores the previous node's colour before highlighting the new one; the highlight that
        ' remains is the semi-transparent blue set two lines below.
        mNode.BackColor = trvLop.BackColor
        mNode = e.Node
        mNode.BackColor = Color.DeepSkyBlue
        e.Node.BackColor = Color.FromArgb(100, 0, 102, 204)
        ' Programme node: only mID_he is set and the lists go back to "0", while the intake, names
        ' and class name keep their earlier values.
        If (XauTag.Length <= 1) Then
            If (XauTag.Length >= 1) Then mID_he = XauTag(0)
            mID_chuyen_nganh = 0
            mID_lop_list = "0"
            mID_dt_list = "0"
        ElseIf (XauTag.Length <= 2) Then
            'Lay lop trong hệ và khoá học
            mID_he = XauTag(0)
            mKhoa_hoc = XauTag(1)
            mID_lop_list = ""
            mID_dt_list = ""
            ' Scans the whole table; Nien_khoa and Ten_he end up taken from the last matching row.
            For Idx As Integer = 0 To dtLop.Rows.Count - 1
                If (dtLop.Rows(Idx)("ID_he").ToString() = mID_he And dtLop.Rows(Idx)("Khoa_hoc").ToString() = mKhoa_hoc) Then
                    mNien_khoa = dtLop.Rows(Idx)("Nien_khoa").ToString()
                    mTen_he = dtLop.Rows(Idx)("Ten_he").ToString()
                    mID_lop_list &= dtLop.Rows(Idx)("ID_lop").ToString() & ","
                    ' Deduplicates departments by searching for ",id," in ",list". Example: rows
                    ' with ID_lop 5 and 7, both with ID_dt 2, give "5,7" and "2" once the trailing
                    ' commas are trimmed.
                    If (InStr("," & mID_dt_list, "," & dtLop.Rows(Idx)("ID_dt").ToString() & ",") <= 0) Then
                        mID_dt_list &= dtLop.Rows(Idx)("ID_dt").ToString() & ","
                    End If
                End If
            Next Idx
            ' If no row matched, both lists stay empty strings rather than "0".
            If (mID_lop_list <> "") Then
                mID_lop_list = Mid(mID_lop_list, 1, Len(mID_lop_list) - 1)
            End If
            If (mID_dt_list <> "") Then
                mID_dt_list = Mid(mID_dt_list, 1, Len(mID_dt_list) - 1)
            End If
        ElseIf (XauTag.Length <= 3) Then
            ' Major node: the same scan, additionally filtered by ID_chuyen_nganh.
            mID_he = XauTag(0)
            mKhoa_hoc = XauTag(1)
            mID_chuyen_nganh = XauTag(2)
            mID_lop_list = ""
            mID_dt_list = ""
            'Lay lop trong chuyen nganh
            For Idx As Integer = 0 To dtLop.Rows.Count - 1
                If (dtLop.Rows(Idx)("ID_he").ToString() = mID_he And dtLop.Rows(Idx)("Khoa_hoc").ToString() = mKhoa_hoc And dtLop.Rows(Idx)("ID_chuyen_nganh").ToString() = mID_chuyen_nganh) Then
                    mNien_khoa = dtLop.Rows(Idx)("Nien_khoa").ToString()
                    mTen_he = dtLop.Rows(Idx)("Ten_he").ToString()
                    mID_lop_list &= dtLop.Rows(Idx)("ID_lop").ToString() & ","
                    If (InStr("," & mID_dt_list, "," & dtLop.Rows(Idx)("ID_dt").ToString() & ",") <= 0) Then
                        mID_dt_list &= dtLop.Rows(Idx)("ID_dt").ToString() & ","
                    End If
                End If
            Next Idx
            If (mID_lop_list <> "") Then
                mID_lop_list = Mid(mID_lop_list, 1, Len(mID_lop_list) - 1)
            End If
            If (mID_dt_list <> "") Then
                mID_dt_list = Mid(mID_dt_list, 1, Len(mID_dt_list) - 1)
            End If
        Else
            ' Class node: the two IDs come straight from the tag; the lookup by ID_lop fills the
            ' names and the remaining identifiers, and mTen_lop is set nowhere else.
            mID_lop_list = XauTag(3)
            mID_dt_list = XauTag(4)
            For Idx As Integer = 0 To dtLop.Rows.Count - 1
                If (dtLop.Rows(Idx)("ID_lop").ToString() = XauTag(3)) Then
                    mNien_khoa = dtLop.Rows(Idx)("Nien_khoa").ToString()
                    mID_he = dtLop.Rows(Idx)("ID_he").ToString()
                    mTen_he = dtLop.Rows(Idx)("Ten_he").ToString()
                    mKhoa_hoc = dtLop.Rows(Idx)("Khoa_hoc").ToString()
                    mID_chuyen_nganh = dtLop.Rows(Idx)("ID_chuyen_nganh").ToString()
                    mTen_lop = dtLop.Rows(Idx)("Ten_lop").ToString()
                End If
            Next Idx
        End If
        ' Raised last so handlers read fully updated properties.
        RaiseEvent TreeNodeSelected_()
    End Sub

    ''' <summary>
    ''' Loads the classes for the IDs in gobjUser.LopAccess and rebuilds the tree; it must run
    ''' before any selection because AfterSelect searches the table it loads.
    ''' </summary>
    Public Sub HienThi_TELVILIOTreeView()
        'Hien thi list HS
        'Lay DS lop ma GV dang day or chu nhiem
        If (Not trvLop Is Nothing) Then
            'Hien thi treeview
            Dim Lop_list As String = "0"
            ' Builds "0" followed by each ID, e.g. access to 12 and 15 gives "0,12,15", so the
            ' list is never empty.
            For k As Integer = 0 To gobjUser.LopAccess.Count - 1
                Lop_list &= "," & gobjUser.LopAccess(k).ToString()
            Next

            Dim objLopBus As New Lop_Bussines(Lop_list, -1, -1, -1)
            mdtLop = objLopBus.Danh_sach_lop_dang_hoc()
            TreeView_Lop(trvLop, mdtLop, False)
        End If

    End Sub
    ''' <summary>
    ''' Groups rows in a single pass: a new programme, intake or major node starts whenever that key
    ''' differs from the previous row's, so rows must arrive ordered by ID_he, Khoa_hoc and
    ''' ID_chuyen_nganh or a group appears more than once. The parameters shadow the field and
    ''' property of the same names.
    ''' </summary>
    Private Sub TreeView_Lop(trvLop As TreeView, dtLop As DataTable, Optional SelectAll As Boolean = False)
        trvLop.Nodes.Clear()
        Dim ID_he As Integer = 0
        Dim Khoa_hoc As Integer = 0
        Dim Chuyen_nganh As Integer = 0
        Dim Idx_he As Integer = -1
        Dim Idx_khoa As Integer = -1
        Dim Idx_nganh As Integer = -1
        Dim Idx_lop As Integer = -1
        Dim IsSelectNode As Boolean = False
        Dim iNode As TreeNode = Nothing
        For Each Row As DataRow In dtLop.Rows
            'Insert he node
            If Not (ID_he = Row("ID_he")) Then
                Idx_he += 1
                trvLop.Nodes.Add("Hệ: " & Row("Ten_he"))
                trvLop.Nodes(Idx_he).Tag = Row("ID_he")
                trvLop.Nodes(Idx_he).ImageIndex = 0
                trvLop.Nodes(Idx_he).SelectedImageIndex = 1
                trvLop.Nodes(Idx_he).Expand()
                ' Resetting the child trackers forces a fresh intake node under each new
                ' programme, even when the intake value equals the previous row's.
                Idx_khoa = -1
                Khoa_hoc = 0
            End If
            'Insert Khoa hoc nodes
            If Not (Khoa_hoc = Row("Khoa_hoc")) Then
                Idx_khoa += 1
                trvLop.Nodes(Idx_he).Nodes.Add("Khoá: " & Row("Khoa_hoc"))
                trvLop.Nodes(Idx_he).Nodes(Idx_khoa).Tag = Row("ID_he") & "#" & Row("Khoa_hoc")
                trvLop.Nodes(Idx_he).Nodes(Idx_khoa).ImageIndex = 4
                trvLop.Nodes(Idx_he).Nodes(Idx_khoa).SelectedImageIndex = 5
                Idx_nganh = -1
                Chuyen_nganh = 0
            End If
            'Insert Nganh node
            If Not (Chuyen_nganh = Row("ID_chuyen_nganh")) Then
                Idx_nganh += 1
                trvLop.Nodes(Idx_he).Nodes(Idx_khoa).Nodes.Add("C.Ngành: " & Row("Chuyen_nganh"))
                trvLop.Nodes(Idx_he).Nodes(Idx_khoa).Nodes(Idx_nganh).Tag = Row("ID_he") & "#" & Row("Khoa_hoc") & "#" & Row("ID_chuyen_nganh")
                trvLop.Nodes(Idx_he).Nodes(Idx_khoa).Nodes(Idx_nganh).ImageIndex = 6
                trvLop.Nodes(Idx_he).Nodes(Idx_khoa).Nodes(Idx_nganh).SelectedImageIndex = 7
                ' Class index restarts at 0 under each new major and advances after every class
                ' row.
                Idx_lop = 0
            End If
            trvLop.Nodes(Idx_he).Nodes(Idx_khoa).Nodes(Idx_nganh).Nodes.Add(Row("Ten_lop"))
            ' Five-part tag ID_he#Khoa_hoc#ID_chuyen_nganh#ID_lop#ID_dt, e.g. "3#12#7#41#2";
            ' Get_ID_lops and AfterSelect read parts 3 and 4.
            trvLop.Nodes(Idx_he).Nodes(Idx_khoa).Nodes(Idx_nganh).Nodes(Idx_lop).Tag = Row("ID_he") & "#" & Row("Khoa_hoc") & "#" & Row("ID_chuyen_nganh") & "#" & Row("ID_lop") & "#" & Row("ID_dt")
            trvLop.Nodes(Idx_he).Nodes(Idx_khoa).Nodes(Idx_nganh).Nodes(Idx_lop).ImageIndex = 8
            trvLop.Nodes(Idx_he).Nodes(Idx_khoa).Nodes(Idx_nganh).Nodes(Idx_lop).SelectedImageIndex = 8
            Idx_lop += 1
            ID_he = Row("ID_he")
            Khoa_hoc = Row("khoa_hoc")
            Chuyen_nganh = Row("ID_chuyen_nganh")
        Next

    End Sub
    ''' <summary>
    ''' Setting this replaces the table the selection handler scans but does not rebuild the tree.
    ''' </summary>
    Public Property dtLop() As DataTable
        Get
            Return mdtLop
        End Get
        Set(ByVal value As DataTable)
            mdtLop = value
        End Set
    End Property
    Public ReadOnly Property ID_he() As Integer
        Get
            Return mID_he
        End Get
    End Property
    Public ReadOnly Property Khoa_hoc() As Integer
        Get
            Return mKhoa_hoc
        End Get
    End Property
    Public ReadOnly Property ID_chuyen_nganh() As Integer
        Get
            Return mID_chuyen_nganh
        End Get
    End Property
    Public ReadOnly Property Nien_khoa() As String
        Get
            Return mNien_khoa
        End Get
    End Property
    Public ReadOnly Property Ten_he() As String
        Get
            Return mTen_he
        End Get
    End Property
    Public ReadOnly Property Ten_lop() As String
        Get
            Return mTen_lop
        End Get
    End Property

    Public ReadOnly Property ID_lop_list() As String
        Get
            Return mID_lop_list
        End Get
    End Property
    Public ReadOnly Property ID_dt_list() As String
        Get
            Return mID_dt_list
        End Get
    End Property
    ''' <summary>
    ''' Builds a heading from the selected node's path, split on the TreeView backslash separator,
    ''' so a node must be selected. A class gives " Lớp: name"; higher levels join their path, e.g.
    ''' "Hệ: A\Khoá: 12" becomes "Hệ: A, Khoá: 12".
    ''' </summary>
    Public ReadOnly Property Tieu_de() As String
        Get
            Dim XauList As String() = Split(trvLop.SelectedNode.FullPath, "\")
            Dim Ketqua As String = ""
            If (XauList.Length > 3) Then
                'Lay lop 
                Ketqua &= " Lớp: " & XauList(3)
            Else
                For i As Integer = 0 To XauList.Length - 1
                    Ketqua &= XauList(i) & ", "
                Next i
                If (Ketqua <> "") Then
                    Ketqua = Mid(Ketqua, 1, Len(Ketqua) - 2)
                End If
            End If
            Return Ketqua
        End Get
    End Property
    ''' <summary>
    ''' Keeps path parts from the major onward: a major node gives "C.Ngành: name", an intake or
    ''' programme node gives an empty string, and a class gives "Lớp: name".
    ''' </summary>
    Public ReadOnly Property Tieu_de_KhoaHoc() As String
        Get
            Dim XauList As String() = Split(trvLop.SelectedNode.FullPath, "\")
            Dim Ketqua As String = ""
            If (XauList.Length > 3) Then
                'Lay lop 
                Ketqua &= "Lớp: " & XauList(3)
            ElseIf (XauList.Length > 1) Then
                For i As Integer = 2 To XauList.Length - 1
                    Ketqua &= XauList(i) & ", "
                Next i
                If (Ketqua <> "") Then
                    Ketqua = Mid(Ketqua, 1, Len(Ketqua) - 2)
                End If
            End If
            Return Ketqua
        End Get
    End Property
    ''' <summary>
    ''' Non-empty only for a class node: the class name followed by its major node's text.
    ''' </summary>
    Public ReadOnly Property Tieu_de_Lop() As String
        Get
            Dim XauList As String() = Split(trvLop.SelectedNode.FullPath, "\")
            Dim Ketqua As String = ""
            If (XauList.Length > 3) Then
                'Lay lop 
                Ketqua &= " Lớp: " & XauList(3) & " " & XauList(2)
            End If
            Return Ketqua
        End Get
    End Property
    ''' <summary>
    ''' Raised after each selection once all fields are updated; it carries no arguments, so
    ''' listeners read the properties.
    ''' </summary>
    Public Event TreeNodeSelected_()

End Class
