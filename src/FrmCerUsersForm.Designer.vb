Partial Class FrmCerUsersForm
    Inherits DevComponents.DotNetBar.OfficeForm

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim EnhancedFocusIndicatorRenderer4 As FarPoint.Win.Spread.EnhancedFocusIndicatorRenderer = New FarPoint.Win.Spread.EnhancedFocusIndicatorRenderer()
        Dim EnhancedScrollBarRenderer5 As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer()
        Dim EnhancedRowHeaderRenderer18 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer()
        Dim EnhancedScrollBarRenderer16 As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer()
        Dim EnhancedRowHeaderRenderer17 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer()
        Dim TextCellType17 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType18 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType19 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType20 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType21 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType22 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim EnhancedRowHeaderRenderer19 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer()
        Dim EnhancedScrollBarRenderer17 As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer()
        Dim CheckBoxCellType6 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim EnhancedRowHeaderRenderer20 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer()
        Dim EnhancedScrollBarRenderer18 As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer()
        Dim EnhancedRowHeaderRenderer21 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer()
        Dim EnhancedScrollBarRenderer19 As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer()
        Dim CheckBoxCellType7 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType8 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType9 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType10 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType11 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim EnhancedRowHeaderRenderer22 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmCerUsersForm))
        Me.cmdExit = New DevComponents.DotNetBar.ButtonX()
        Me.cmdCancel = New DevComponents.DotNetBar.ButtonX()
        Me.cmdDelete = New DevComponents.DotNetBar.ButtonX()
        Me.cmdSave = New DevComponents.DotNetBar.ButtonX()
        Me.mnuSub = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.선택이동 = New System.Windows.Forms.ToolStripMenuItem()
        Me.모두이동 = New System.Windows.Forms.ToolStripMenuItem()
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx()
        Me.btnChkAdd = New DevComponents.DotNetBar.ButtonX()
        Me.tabUser = New DevComponents.DotNetBar.TabControl()
        Me.TabControlPanel2 = New DevComponents.DotNetBar.TabControlPanel()
        Me.sprRUser = New FarPoint.Win.Spread.FpSpread()
        Me.sprRUser_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.tabItem1 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel1 = New DevComponents.DotNetBar.TabControlPanel()
        Me.sprSUser = New FarPoint.Win.Spread.FpSpread()
        Me.sprSUser_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.sprSUser_Sheet2 = New FarPoint.Win.Spread.SheetView()
        Me.tabItem2 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel3 = New DevComponents.DotNetBar.TabControlPanel()
        Me.sprForms = New FarPoint.Win.Spread.FpSpread()
        Me.sprForms_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.tabItem3 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.Splitter1 = New System.Windows.Forms.Splitter()
        Me.tabList = New DevComponents.DotNetBar.TabControl()
        Me.TabControlPanel5 = New DevComponents.DotNetBar.TabControlPanel()
        Me.sprUserList = New FarPoint.Win.Spread.FpSpread()
        Me.sprUserList_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.TabItem5 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel4 = New DevComponents.DotNetBar.TabControlPanel()
        Me.txtUsName = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtUsID = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.TabItem4 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.Splitter2 = New System.Windows.Forms.Splitter()
        Me.sprList = New FarPoint.Win.Spread.FpSpread()
        Me.sprList_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.ctmsAdd = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmAdd = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSub.SuspendLayout()
        Me.PanelEx1.SuspendLayout()
        CType(Me.tabUser, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabUser.SuspendLayout()
        Me.TabControlPanel2.SuspendLayout()
        CType(Me.sprRUser, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprRUser_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControlPanel1.SuspendLayout()
        CType(Me.sprSUser, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprSUser_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprSUser_Sheet2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControlPanel3.SuspendLayout()
        CType(Me.sprForms, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprForms_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabList.SuspendLayout()
        Me.TabControlPanel5.SuspendLayout()
        CType(Me.sprUserList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprUserList_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControlPanel4.SuspendLayout()
        CType(Me.sprList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprList_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ctmsAdd.SuspendLayout()
        Me.SuspendLayout()
        'cmdExit
        Me.cmdExit.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdExit.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdExit.Location = New System.Drawing.Point(703, 3)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.cmdExit.Size = New System.Drawing.Size(69, 29)
        Me.cmdExit.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmdExit.Symbol = "" & Global.Microsoft.VisualBasic.ChrW(61457)
        Me.cmdExit.SymbolColor = System.Drawing.Color.Red
        Me.cmdExit.SymbolSize = 15.0!
        Me.cmdExit.TabIndex = 379
        Me.cmdExit.Text = "종료"
        'cmdCancel
        Me.cmdCancel.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdCancel.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdCancel.Location = New System.Drawing.Point(633, 3)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.cmdCancel.Size = New System.Drawing.Size(69, 29)
        Me.cmdCancel.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.cmdCancel.Symbol = "" & Global.Microsoft.VisualBasic.ChrW(61473)
        Me.cmdCancel.SymbolSize = 15.0!
        Me.cmdCancel.TabIndex = 380
        Me.cmdCancel.Text = "취소"
        'cmdDelete
        Me.cmdDelete.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdDelete.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdDelete.Location = New System.Drawing.Point(563, 3)
        Me.cmdDelete.Name = "cmdDelete"
        Me.cmdDelete.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.cmdDelete.Size = New System.Drawing.Size(69, 29)
        Me.cmdDelete.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.cmdDelete.Symbol = "" & Global.Microsoft.VisualBasic.ChrW(61460)
        Me.cmdDelete.SymbolSize = 15.0!
        Me.cmdDelete.TabIndex = 381
        Me.cmdDelete.Text = "삭제"
        'cmdSave
        Me.cmdSave.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdSave.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdSave.Location = New System.Drawing.Point(493, 3)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.cmdSave.Size = New System.Drawing.Size(69, 29)
        Me.cmdSave.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.cmdSave.Symbol = "" & Global.Microsoft.VisualBasic.ChrW(61639)
        Me.cmdSave.SymbolSize = 15.0!
        Me.cmdSave.TabIndex = 378
        Me.cmdSave.Text = "저장"
        'mnuSub
        Me.mnuSub.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.선택이동, Me.모두이동})
        Me.mnuSub.Name = "mnuSub"
        Me.mnuSub.Size = New System.Drawing.Size(123, 48)
        '선택이동
        Me.선택이동.Name = "선택이동"
        Me.선택이동.Size = New System.Drawing.Size(122, 22)
        Me.선택이동.Text = "선택이동"
        '모두이동
        Me.모두이동.Name = "모두이동"
        Me.모두이동.Size = New System.Drawing.Size(122, 22)
        Me.모두이동.Text = "모두이동"
        'PanelEx1
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.OfficeMobile2014
        Me.PanelEx1.Controls.Add(Me.btnChkAdd)
        Me.PanelEx1.Controls.Add(Me.cmdSave)
        Me.PanelEx1.Controls.Add(Me.cmdDelete)
        Me.PanelEx1.Controls.Add(Me.cmdCancel)
        Me.PanelEx1.Controls.Add(Me.cmdExit)
        Me.PanelEx1.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx1.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(777, 35)
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx1.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 382
        'btnChkAdd
        Me.btnChkAdd.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnChkAdd.ColorTable = DevComponents.DotNetBar.eButtonColor.Blue
        Me.btnChkAdd.Location = New System.Drawing.Point(272, 3)
        Me.btnChkAdd.Name = "btnChkAdd"
        Me.btnChkAdd.Size = New System.Drawing.Size(49, 29)
        Me.btnChkAdd.Style = DevComponents.DotNetBar.eDotNetBarStyle.OfficeMobile2014
        Me.btnChkAdd.Symbol = "" & Global.Microsoft.VisualBasic.ChrW(61537)
        Me.btnChkAdd.TabIndex = 382
        Me.btnChkAdd.Visible = False
        'tabUser
        Me.tabUser.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.tabUser.CanReorderTabs = True
        Me.tabUser.Controls.Add(Me.TabControlPanel2)
        Me.tabUser.Controls.Add(Me.TabControlPanel1)
        Me.tabUser.Controls.Add(Me.TabControlPanel3)
        Me.tabUser.Dock = System.Windows.Forms.DockStyle.Left
        Me.tabUser.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.tabUser.Location = New System.Drawing.Point(0, 35)
        Me.tabUser.Name = "tabUser"
        Me.tabUser.SelectedTabFont = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.tabUser.SelectedTabIndex = 0
        Me.tabUser.Size = New System.Drawing.Size(321, 625)
        Me.tabUser.Style = DevComponents.DotNetBar.eTabStripStyle.Office2007
        Me.tabUser.TabIndex = 386
        Me.tabUser.TabLayoutType = DevComponents.DotNetBar.eTabLayoutType.FixedWithNavigationBox
        Me.tabUser.Tabs.Add(Me.tabItem1)
        Me.tabUser.Tabs.Add(Me.tabItem2)
        Me.tabUser.Tabs.Add(Me.tabItem3)
        Me.tabUser.Text = "TabControl1"
        'TabControlPanel2
        Me.TabControlPanel2.Controls.Add(Me.sprRUser)
        Me.TabControlPanel2.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel2.Location = New System.Drawing.Point(0, 25)
        Me.TabControlPanel2.Name = "TabControlPanel2"
        Me.TabControlPanel2.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel2.Size = New System.Drawing.Size(321, 600)
        Me.TabControlPanel2.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TabControlPanel2.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel2.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(134, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.TabControlPanel2.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel2.Style.GradientAngle = 90
        Me.TabControlPanel2.TabIndex = 16
        Me.TabControlPanel2.TabItem = Me.tabItem1
        'sprRUser
        Me.sprRUser.AccessibleDescription = ""
        Me.sprRUser.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprRUser.FocusRenderer = EnhancedFocusIndicatorRenderer4
        Me.sprRUser.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprRUser.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprRUser.HorizontalScrollBar.Name = ""
        Me.sprRUser.HorizontalScrollBar.Renderer = EnhancedScrollBarRenderer5
        Me.sprRUser.Location = New System.Drawing.Point(1, 1)
        Me.sprRUser.Name = "sprRUser"
        Me.sprRUser.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprRUser_Sheet1})
        Me.sprRUser.Size = New System.Drawing.Size(319, 598)
        Me.sprRUser.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2007
        Me.sprRUser.TabIndex = 387
        'sprRUser_Sheet1
        Me.sprRUser_Sheet1.Reset()
        Me.sprRUser_Sheet1.SheetName = "Sheet1"
        Me.sprRUser_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprRUser_Sheet1.ColumnCount = 5
        Me.sprRUser_Sheet1.RowCount = 0
        Me.sprRUser_Sheet1.ActiveColumnIndex = -1
        Me.sprRUser_Sheet1.ActiveRowIndex = -1
        Me.sprRUser_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.sprRUser_Sheet1.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprRUser_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprRUser_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprRUser_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprRUser_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprRUser_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterEnhanced"
        Me.sprRUser_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprRUser_Sheet1.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprRUser_Sheet1.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprRUser_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprRUser_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprRUser_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprRUser_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprRUser_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprRUser_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprRUser_Sheet1.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprRUser_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "아이디"
        Me.sprRUser_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "사용자명"
        Me.sprRUser_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "부서"
        Me.sprRUser_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "세부부서"
        Me.sprRUser_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "중지일자"
        Me.sprRUser_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprRUser_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprRUser_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprRUser_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprRUser_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprRUser_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderEnhanced"
        Me.sprRUser_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprRUser_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprRUser_Sheet1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprRUser_Sheet1.Columns.Get(0).Font = New System.Drawing.Font("돋움", 10.0!)
        Me.sprRUser_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprRUser_Sheet1.Columns.Get(0).Label = "아이디"
        Me.sprRUser_Sheet1.Columns.Get(0).Tag = "아이디"
        Me.sprRUser_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprRUser_Sheet1.Columns.Get(0).Width = 70.0!
        Me.sprRUser_Sheet1.Columns.Get(1).Font = New System.Drawing.Font("돋움", 10.0!)
        Me.sprRUser_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprRUser_Sheet1.Columns.Get(1).Label = "사용자명"
        Me.sprRUser_Sheet1.Columns.Get(1).Tag = "사용자명"
        Me.sprRUser_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprRUser_Sheet1.Columns.Get(1).Width = 80.0!
        Me.sprRUser_Sheet1.Columns.Get(2).Font = New System.Drawing.Font("돋움", 10.0!)
        Me.sprRUser_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprRUser_Sheet1.Columns.Get(2).Label = "부서"
        Me.sprRUser_Sheet1.Columns.Get(2).Tag = "부서"
        Me.sprRUser_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprRUser_Sheet1.Columns.Get(2).Width = 70.0!
        Me.sprRUser_Sheet1.Columns.Get(3).Font = New System.Drawing.Font("돋움", 10.0!)
        Me.sprRUser_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprRUser_Sheet1.Columns.Get(3).Label = "세부부서"
        Me.sprRUser_Sheet1.Columns.Get(3).Tag = "세부부서"
        Me.sprRUser_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprRUser_Sheet1.Columns.Get(3).Width = 85.0!
        Me.sprRUser_Sheet1.Columns.Get(4).Font = New System.Drawing.Font("돋움", 10.0!)
        Me.sprRUser_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprRUser_Sheet1.Columns.Get(4).Label = "중지일자"
        Me.sprRUser_Sheet1.Columns.Get(4).Tag = "중지일자"
        Me.sprRUser_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprRUser_Sheet1.Columns.Get(4).Width = 80.0!
        Me.sprRUser_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprRUser_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprRUser_Sheet1.DefaultStyle.Locked = False
        Me.sprRUser_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprRUser_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprRUser_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprRUser_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprRUser_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprRUser_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarEnhanced"
        Me.sprRUser_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprRUser_Sheet1.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprRUser_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.sprRUser_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.sprRUser_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprRUser_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprRUser_Sheet1.FilterBarHeaderStyle.Parent = "RowHeaderEnhanced"
        EnhancedRowHeaderRenderer18.BackColor = System.Drawing.SystemColors.Control
        EnhancedRowHeaderRenderer18.BackColor2 = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer18.DarkColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer18.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        EnhancedRowHeaderRenderer18.ForeColor = System.Drawing.SystemColors.ControlText
        EnhancedRowHeaderRenderer18.HorizontalAlignment = FarPoint.Win.HorizontalAlignment.Left
        EnhancedRowHeaderRenderer18.LightColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer18.Name = "EnhancedRowHeaderRenderer25"
        EnhancedRowHeaderRenderer18.TextRotationAngle = 0.0R
        EnhancedRowHeaderRenderer18.VerticalAlignment = FarPoint.Win.VerticalAlignment.Top
        Me.sprRUser_Sheet1.FilterBarHeaderStyle.Renderer = EnhancedRowHeaderRenderer18
        Me.sprRUser_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprRUser_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprRUser_Sheet1.GrayAreaBackColor = System.Drawing.Color.White
        Me.sprRUser_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.ExtendedSelect
        Me.sprRUser_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprRUser_Sheet1.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprRUser_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprRUser_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprRUser_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprRUser_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprRUser_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderEnhanced"
        Me.sprRUser_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprRUser_Sheet1.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprRUser_Sheet1.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprRUser_Sheet1.SelectionPolicy = FarPoint.Win.Spread.Model.SelectionPolicy.MultiRange
        Me.sprRUser_Sheet1.SelectionUnit = FarPoint.Win.Spread.Model.SelectionUnit.Row
        Me.sprRUser_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprRUser_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprRUser_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprRUser_Sheet1.SheetCornerStyle.Locked = False
        Me.sprRUser_Sheet1.SheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprRUser_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprRUser_Sheet1.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprRUser_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        'tabItem1
        Me.tabItem1.AttachedControl = Me.TabControlPanel2
        Me.tabItem1.Name = "tabItem1"
        Me.tabItem1.Text = "등록사용자"
        'TabControlPanel1
        Me.TabControlPanel1.Controls.Add(Me.sprSUser)
        Me.TabControlPanel1.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel1.Location = New System.Drawing.Point(0, 25)
        Me.TabControlPanel1.Name = "TabControlPanel1"
        Me.TabControlPanel1.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel1.Size = New System.Drawing.Size(321, 600)
        Me.TabControlPanel1.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TabControlPanel1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel1.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(134, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.TabControlPanel1.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel1.Style.GradientAngle = 90
        Me.TabControlPanel1.TabIndex = 5
        Me.TabControlPanel1.TabItem = Me.tabItem2
        'sprSUser
        Me.sprSUser.AccessibleDescription = "sprSUser, 사용자별, Row 0, Column 0, "
        Me.sprSUser.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprSUser.FocusRenderer = EnhancedFocusIndicatorRenderer4
        Me.sprSUser.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprSUser.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprSUser.HorizontalScrollBar.Name = ""
        Me.sprSUser.HorizontalScrollBar.Renderer = EnhancedScrollBarRenderer16
        Me.sprSUser.Location = New System.Drawing.Point(1, 1)
        Me.sprSUser.Name = "sprSUser"
        Me.sprSUser.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprSUser_Sheet1, Me.sprSUser_Sheet2})
        Me.sprSUser.Size = New System.Drawing.Size(319, 598)
        Me.sprSUser.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2007
        Me.sprSUser.TabIndex = 0
        Me.sprSUser.TabStripInsertTab = False
        Me.sprSUser.TabStripRatio = 0.819655521783181R
        'sprSUser_Sheet1
        Me.sprSUser_Sheet1.Reset()
        Me.sprSUser_Sheet1.SheetName = "사용자별"
        Me.sprSUser_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprSUser_Sheet1.ColumnCount = 5
        Me.sprSUser_Sheet1.RowCount = 1
        Me.sprSUser_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.sprSUser_Sheet1.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprSUser_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSUser_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSUser_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSUser_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprSUser_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterEnhanced"
        Me.sprSUser_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSUser_Sheet1.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprSUser_Sheet1.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprSUser_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSUser_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSUser_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSUser_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprSUser_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprSUser_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSUser_Sheet1.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprSUser_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "아이디"
        Me.sprSUser_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "사용자명"
        Me.sprSUser_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "부서"
        Me.sprSUser_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "세부부서"
        Me.sprSUser_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "중지일자"
        Me.sprSUser_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprSUser_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSUser_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSUser_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSUser_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprSUser_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderEnhanced"
        Me.sprSUser_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSUser_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprSUser_Sheet1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprSUser_Sheet1.Columns.Get(0).Font = New System.Drawing.Font("돋움", 10.0!)
        Me.sprSUser_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprSUser_Sheet1.Columns.Get(0).Label = "아이디"
        Me.sprSUser_Sheet1.Columns.Get(0).Tag = "아이디"
        Me.sprSUser_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSUser_Sheet1.Columns.Get(0).Width = 70.0!
        Me.sprSUser_Sheet1.Columns.Get(1).Font = New System.Drawing.Font("돋움", 10.0!)
        Me.sprSUser_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprSUser_Sheet1.Columns.Get(1).Label = "사용자명"
        Me.sprSUser_Sheet1.Columns.Get(1).Tag = "사용자명"
        Me.sprSUser_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSUser_Sheet1.Columns.Get(1).Width = 80.0!
        Me.sprSUser_Sheet1.Columns.Get(2).Font = New System.Drawing.Font("돋움", 10.0!)
        Me.sprSUser_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprSUser_Sheet1.Columns.Get(2).Label = "부서"
        Me.sprSUser_Sheet1.Columns.Get(2).Tag = "부서"
        Me.sprSUser_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSUser_Sheet1.Columns.Get(2).Width = 70.0!
        Me.sprSUser_Sheet1.Columns.Get(3).Font = New System.Drawing.Font("돋움", 10.0!)
        Me.sprSUser_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprSUser_Sheet1.Columns.Get(3).Label = "세부부서"
        Me.sprSUser_Sheet1.Columns.Get(3).Tag = "세부부서"
        Me.sprSUser_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSUser_Sheet1.Columns.Get(3).Width = 85.0!
        Me.sprSUser_Sheet1.Columns.Get(4).Font = New System.Drawing.Font("돋움", 10.0!)
        Me.sprSUser_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprSUser_Sheet1.Columns.Get(4).Label = "중지일자"
        Me.sprSUser_Sheet1.Columns.Get(4).Tag = "중지일자"
        Me.sprSUser_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSUser_Sheet1.Columns.Get(4).Width = 80.0!
        Me.sprSUser_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSUser_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSUser_Sheet1.DefaultStyle.Locked = False
        Me.sprSUser_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprSUser_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSUser_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSUser_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSUser_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprSUser_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarEnhanced"
        Me.sprSUser_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSUser_Sheet1.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprSUser_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.sprSUser_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.sprSUser_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprSUser_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprSUser_Sheet1.FilterBarHeaderStyle.Parent = "RowHeaderEnhanced"
        EnhancedRowHeaderRenderer17.BackColor = System.Drawing.SystemColors.Control
        EnhancedRowHeaderRenderer17.BackColor2 = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer17.DarkColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer17.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        EnhancedRowHeaderRenderer17.ForeColor = System.Drawing.SystemColors.ControlText
        EnhancedRowHeaderRenderer17.HorizontalAlignment = FarPoint.Win.HorizontalAlignment.Left
        EnhancedRowHeaderRenderer17.LightColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer17.Name = "EnhancedRowHeaderRenderer26"
        EnhancedRowHeaderRenderer17.TextRotationAngle = 0.0R
        EnhancedRowHeaderRenderer17.VerticalAlignment = FarPoint.Win.VerticalAlignment.Top
        Me.sprSUser_Sheet1.FilterBarHeaderStyle.Renderer = EnhancedRowHeaderRenderer17
        Me.sprSUser_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSUser_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprSUser_Sheet1.GrayAreaBackColor = System.Drawing.Color.White
        Me.sprSUser_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.ExtendedSelect
        Me.sprSUser_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprSUser_Sheet1.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprSUser_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSUser_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSUser_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSUser_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprSUser_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderEnhanced"
        Me.sprSUser_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSUser_Sheet1.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprSUser_Sheet1.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprSUser_Sheet1.SelectionPolicy = FarPoint.Win.Spread.Model.SelectionPolicy.MultiRange
        Me.sprSUser_Sheet1.SelectionUnit = FarPoint.Win.Spread.Model.SelectionUnit.Row
        Me.sprSUser_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSUser_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSUser_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSUser_Sheet1.SheetCornerStyle.Locked = False
        Me.sprSUser_Sheet1.SheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprSUser_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSUser_Sheet1.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprSUser_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        'sprSUser_Sheet2
        Me.sprSUser_Sheet2.Reset()
        Me.sprSUser_Sheet2.SheetName = "부서별"
        Me.sprSUser_Sheet2.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprSUser_Sheet2.ColumnCount = 6
        Me.sprSUser_Sheet2.RowCount = 1
        Me.sprSUser_Sheet2.ActiveColumnIndex = 1
        Me.sprSUser_Sheet2.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.sprSUser_Sheet2.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprSUser_Sheet2.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSUser_Sheet2.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSUser_Sheet2.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSUser_Sheet2.ColumnFooter.DefaultStyle.Locked = False
        Me.sprSUser_Sheet2.ColumnFooter.DefaultStyle.Parent = "ColumnFooterEnhanced"
        Me.sprSUser_Sheet2.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSUser_Sheet2.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprSUser_Sheet2.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprSUser_Sheet2.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSUser_Sheet2.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSUser_Sheet2.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSUser_Sheet2.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprSUser_Sheet2.ColumnFooterSheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprSUser_Sheet2.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSUser_Sheet2.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprSUser_Sheet2.ColumnHeader.Cells.Get(0, 0).Value = "C"
        Me.sprSUser_Sheet2.ColumnHeader.Cells.Get(0, 1).Value = "아이디"
        Me.sprSUser_Sheet2.ColumnHeader.Cells.Get(0, 2).Value = "사용자명"
        Me.sprSUser_Sheet2.ColumnHeader.Cells.Get(0, 3).Value = "세부부서"
        Me.sprSUser_Sheet2.ColumnHeader.Cells.Get(0, 4).Value = "중지일자"
        Me.sprSUser_Sheet2.ColumnHeader.Cells.Get(0, 5).Value = "부서"
        Me.sprSUser_Sheet2.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprSUser_Sheet2.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSUser_Sheet2.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSUser_Sheet2.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSUser_Sheet2.ColumnHeader.DefaultStyle.Locked = False
        Me.sprSUser_Sheet2.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderEnhanced"
        Me.sprSUser_Sheet2.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSUser_Sheet2.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprSUser_Sheet2.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprSUser_Sheet2.Columns.Get(0).CellType = TextCellType17
        Me.sprSUser_Sheet2.Columns.Get(0).Label = "C"
        Me.sprSUser_Sheet2.Columns.Get(0).Locked = False
        Me.sprSUser_Sheet2.Columns.Get(0).Tag = "C"
        Me.sprSUser_Sheet2.Columns.Get(0).Width = 20.0!
        Me.sprSUser_Sheet2.Columns.Get(1).CellType = TextCellType18
        Me.sprSUser_Sheet2.Columns.Get(1).Label = "아이디"
        Me.sprSUser_Sheet2.Columns.Get(1).Locked = False
        Me.sprSUser_Sheet2.Columns.Get(1).Tag = "아이디"
        Me.sprSUser_Sheet2.Columns.Get(1).Width = 79.0!
        Me.sprSUser_Sheet2.Columns.Get(2).CellType = TextCellType19
        Me.sprSUser_Sheet2.Columns.Get(2).Label = "사용자명"
        Me.sprSUser_Sheet2.Columns.Get(2).Locked = True
        Me.sprSUser_Sheet2.Columns.Get(2).Tag = "사용자명"
        Me.sprSUser_Sheet2.Columns.Get(2).Width = 70.0!
        Me.sprSUser_Sheet2.Columns.Get(3).CellType = TextCellType20
        Me.sprSUser_Sheet2.Columns.Get(3).Label = "세부부서"
        Me.sprSUser_Sheet2.Columns.Get(3).Locked = True
        Me.sprSUser_Sheet2.Columns.Get(3).Tag = "세부부서"
        Me.sprSUser_Sheet2.Columns.Get(3).Width = 70.0!
        Me.sprSUser_Sheet2.Columns.Get(4).CellType = TextCellType21
        Me.sprSUser_Sheet2.Columns.Get(4).Label = "중지일자"
        Me.sprSUser_Sheet2.Columns.Get(4).Locked = True
        Me.sprSUser_Sheet2.Columns.Get(4).Tag = "중지일자"
        Me.sprSUser_Sheet2.Columns.Get(4).Width = 70.0!
        Me.sprSUser_Sheet2.Columns.Get(5).CellType = TextCellType22
        Me.sprSUser_Sheet2.Columns.Get(5).Label = "부서"
        Me.sprSUser_Sheet2.Columns.Get(5).Locked = True
        Me.sprSUser_Sheet2.Columns.Get(5).Tag = "부서"
        Me.sprSUser_Sheet2.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSUser_Sheet2.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSUser_Sheet2.DefaultStyle.Locked = False
        Me.sprSUser_Sheet2.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprSUser_Sheet2.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSUser_Sheet2.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSUser_Sheet2.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSUser_Sheet2.FilterBar.DefaultStyle.Locked = False
        Me.sprSUser_Sheet2.FilterBar.DefaultStyle.Parent = "FilterBarEnhanced"
        Me.sprSUser_Sheet2.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSUser_Sheet2.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprSUser_Sheet2.FilterBarHeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.sprSUser_Sheet2.FilterBarHeaderStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.sprSUser_Sheet2.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprSUser_Sheet2.FilterBarHeaderStyle.Locked = False
        Me.sprSUser_Sheet2.FilterBarHeaderStyle.Parent = "RowHeaderEnhanced"
        EnhancedRowHeaderRenderer19.BackColor = System.Drawing.SystemColors.Control
        EnhancedRowHeaderRenderer19.BackColor2 = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer19.DarkColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer19.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        EnhancedRowHeaderRenderer19.ForeColor = System.Drawing.SystemColors.ControlText
        EnhancedRowHeaderRenderer19.HorizontalAlignment = FarPoint.Win.HorizontalAlignment.Left
        EnhancedRowHeaderRenderer19.LightColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer19.Name = "EnhancedRowHeaderRenderer27"
        EnhancedRowHeaderRenderer19.TextRotationAngle = 0.0R
        EnhancedRowHeaderRenderer19.VerticalAlignment = FarPoint.Win.VerticalAlignment.Top
        Me.sprSUser_Sheet2.FilterBarHeaderStyle.Renderer = EnhancedRowHeaderRenderer19
        Me.sprSUser_Sheet2.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSUser_Sheet2.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprSUser_Sheet2.GrayAreaBackColor = System.Drawing.Color.White
        Me.sprSUser_Sheet2.RowHeader.Columns.Default.Resizable = False
        Me.sprSUser_Sheet2.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprSUser_Sheet2.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSUser_Sheet2.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSUser_Sheet2.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSUser_Sheet2.RowHeader.DefaultStyle.Locked = False
        Me.sprSUser_Sheet2.RowHeader.DefaultStyle.Parent = "RowHeaderEnhanced"
        Me.sprSUser_Sheet2.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSUser_Sheet2.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprSUser_Sheet2.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprSUser_Sheet2.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSUser_Sheet2.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSUser_Sheet2.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSUser_Sheet2.SheetCornerStyle.Locked = False
        Me.sprSUser_Sheet2.SheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprSUser_Sheet2.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSUser_Sheet2.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprSUser_Sheet2.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        'tabItem2
        Me.tabItem2.AttachedControl = Me.TabControlPanel1
        Me.tabItem2.Name = "tabItem2"
        Me.tabItem2.Text = "사용자조회"
        'TabControlPanel3
        Me.TabControlPanel3.Controls.Add(Me.sprForms)
        Me.TabControlPanel3.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel3.Location = New System.Drawing.Point(0, 25)
        Me.TabControlPanel3.Name = "TabControlPanel3"
        Me.TabControlPanel3.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel3.Size = New System.Drawing.Size(321, 600)
        Me.TabControlPanel3.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TabControlPanel3.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel3.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(134, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.TabControlPanel3.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel3.Style.GradientAngle = 90
        Me.TabControlPanel3.TabIndex = 12
        Me.TabControlPanel3.TabItem = Me.tabItem3
        'sprForms
        Me.sprForms.AccessibleDescription = "sprForms, Sheet1, Row 0, Column 0"
        Me.sprForms.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprForms.FocusRenderer = EnhancedFocusIndicatorRenderer4
        Me.sprForms.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprForms.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprForms.HorizontalScrollBar.Name = ""
        Me.sprForms.HorizontalScrollBar.Renderer = EnhancedScrollBarRenderer17
        Me.sprForms.Location = New System.Drawing.Point(1, 1)
        Me.sprForms.Name = "sprForms"
        Me.sprForms.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprForms_Sheet1})
        Me.sprForms.Size = New System.Drawing.Size(319, 598)
        Me.sprForms.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2007
        Me.sprForms.TabIndex = 0
        'sprForms_Sheet1
        Me.sprForms_Sheet1.Reset()
        Me.sprForms_Sheet1.SheetName = "Sheet1"
        Me.sprForms_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprForms_Sheet1.ColumnCount = 3
        Me.sprForms_Sheet1.RowCount = 1
        Me.sprForms_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.sprForms_Sheet1.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprForms_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprForms_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprForms_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprForms_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprForms_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterEnhanced"
        Me.sprForms_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprForms_Sheet1.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprForms_Sheet1.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprForms_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprForms_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprForms_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprForms_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprForms_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprForms_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprForms_Sheet1.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprForms_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "Chk"
        Me.sprForms_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "서식명"
        Me.sprForms_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "서식코드"
        Me.sprForms_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprForms_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprForms_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprForms_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprForms_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprForms_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderEnhanced"
        Me.sprForms_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprForms_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprForms_Sheet1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprForms_Sheet1.Columns.Get(0).CellType = CheckBoxCellType6
        Me.sprForms_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprForms_Sheet1.Columns.Get(0).Label = "Chk"
        Me.sprForms_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprForms_Sheet1.Columns.Get(0).Width = 35.0!
        Me.sprForms_Sheet1.Columns.Get(1).Font = New System.Drawing.Font("돋움", 10.0!)
        Me.sprForms_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprForms_Sheet1.Columns.Get(1).Label = "서식명"
        Me.sprForms_Sheet1.Columns.Get(1).Locked = True
        Me.sprForms_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprForms_Sheet1.Columns.Get(1).Width = 200.0!
        Me.sprForms_Sheet1.Columns.Get(2).Font = New System.Drawing.Font("돋움", 10.0!)
        Me.sprForms_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprForms_Sheet1.Columns.Get(2).Label = "서식코드"
        Me.sprForms_Sheet1.Columns.Get(2).Locked = True
        Me.sprForms_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprForms_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprForms_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprForms_Sheet1.DefaultStyle.Locked = False
        Me.sprForms_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprForms_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprForms_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprForms_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprForms_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprForms_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarEnhanced"
        Me.sprForms_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprForms_Sheet1.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprForms_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.sprForms_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.sprForms_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprForms_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprForms_Sheet1.FilterBarHeaderStyle.Parent = "RowHeaderEnhanced"
        EnhancedRowHeaderRenderer20.BackColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer20.BackColor2 = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer20.DarkColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer20.Font = Nothing
        EnhancedRowHeaderRenderer20.ForeColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer20.HorizontalAlignment = FarPoint.Win.HorizontalAlignment.Left
        EnhancedRowHeaderRenderer20.LightColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer20.Name = Nothing
        EnhancedRowHeaderRenderer20.TextRotationAngle = 0.0R
        EnhancedRowHeaderRenderer20.VerticalAlignment = FarPoint.Win.VerticalAlignment.Top
        Me.sprForms_Sheet1.FilterBarHeaderStyle.Renderer = EnhancedRowHeaderRenderer20
        Me.sprForms_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprForms_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprForms_Sheet1.GrayAreaBackColor = System.Drawing.Color.White
        Me.sprForms_Sheet1.Protect = True
        Me.sprForms_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprForms_Sheet1.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprForms_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprForms_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprForms_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprForms_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprForms_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderEnhanced"
        Me.sprForms_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprForms_Sheet1.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprForms_Sheet1.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprForms_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprForms_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprForms_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprForms_Sheet1.SheetCornerStyle.Locked = False
        Me.sprForms_Sheet1.SheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprForms_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprForms_Sheet1.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprForms_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        'tabItem3
        Me.tabItem3.AttachedControl = Me.TabControlPanel3
        Me.tabItem3.Name = "tabItem3"
        Me.tabItem3.Text = "서식조회"
        'Splitter1
        Me.Splitter1.Location = New System.Drawing.Point(321, 35)
        Me.Splitter1.Name = "Splitter1"
        Me.Splitter1.Size = New System.Drawing.Size(3, 625)
        Me.Splitter1.TabIndex = 387
        Me.Splitter1.TabStop = False
        'tabList
        Me.tabList.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.tabList.CanReorderTabs = True
        Me.tabList.Controls.Add(Me.TabControlPanel4)
        Me.tabList.Controls.Add(Me.TabControlPanel5)
        Me.tabList.Dock = System.Windows.Forms.DockStyle.Top
        Me.tabList.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.tabList.Location = New System.Drawing.Point(324, 35)
        Me.tabList.Name = "tabList"
        Me.tabList.SelectedTabFont = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold)
        Me.tabList.SelectedTabIndex = 1
        Me.tabList.Size = New System.Drawing.Size(453, 185)
        Me.tabList.Style = DevComponents.DotNetBar.eTabStripStyle.Office2007
        Me.tabList.TabIndex = 388
        Me.tabList.TabLayoutType = DevComponents.DotNetBar.eTabLayoutType.FixedWithNavigationBox
        Me.tabList.Tabs.Add(Me.TabItem4)
        Me.tabList.Tabs.Add(Me.TabItem5)
        Me.tabList.Text = "TabControl2"
        'TabControlPanel5
        Me.TabControlPanel5.Controls.Add(Me.sprUserList)
        Me.TabControlPanel5.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel5.Location = New System.Drawing.Point(0, 25)
        Me.TabControlPanel5.Name = "TabControlPanel5"
        Me.TabControlPanel5.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel5.Size = New System.Drawing.Size(453, 160)
        Me.TabControlPanel5.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TabControlPanel5.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel5.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(134, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.TabControlPanel5.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel5.Style.GradientAngle = 90
        Me.TabControlPanel5.TabIndex = 5
        Me.TabControlPanel5.TabItem = Me.TabItem5
        'sprUserList
        Me.sprUserList.AccessibleDescription = ""
        Me.sprUserList.FocusRenderer = EnhancedFocusIndicatorRenderer4
        Me.sprUserList.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprUserList.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprUserList.HorizontalScrollBar.Name = ""
        Me.sprUserList.HorizontalScrollBar.Renderer = EnhancedScrollBarRenderer18
        Me.sprUserList.Location = New System.Drawing.Point(5, 4)
        Me.sprUserList.Name = "sprUserList"
        Me.sprUserList.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprUserList_Sheet1})
        Me.sprUserList.Size = New System.Drawing.Size(444, 153)
        Me.sprUserList.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2007
        Me.sprUserList.TabIndex = 0
        'sprUserList_Sheet1
        Me.sprUserList_Sheet1.Reset()
        Me.sprUserList_Sheet1.SheetName = "Sheet1"
        Me.sprUserList_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprUserList_Sheet1.ColumnCount = 5
        Me.sprUserList_Sheet1.RowCount = 0
        Me.sprUserList_Sheet1.ActiveColumnIndex = -1
        Me.sprUserList_Sheet1.ActiveRowIndex = -1
        Me.sprUserList_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.sprUserList_Sheet1.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprUserList_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprUserList_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprUserList_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprUserList_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprUserList_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterEnhanced"
        Me.sprUserList_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprUserList_Sheet1.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprUserList_Sheet1.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprUserList_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprUserList_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprUserList_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprUserList_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprUserList_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprUserList_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprUserList_Sheet1.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprUserList_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "아이디"
        Me.sprUserList_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "사용자명"
        Me.sprUserList_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "부서"
        Me.sprUserList_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "세부부서"
        Me.sprUserList_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "중지일자"
        Me.sprUserList_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprUserList_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprUserList_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprUserList_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprUserList_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprUserList_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderEnhanced"
        Me.sprUserList_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprUserList_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprUserList_Sheet1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprUserList_Sheet1.Columns.Get(0).Font = New System.Drawing.Font("돋움", 10.0!)
        Me.sprUserList_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprUserList_Sheet1.Columns.Get(0).Label = "아이디"
        Me.sprUserList_Sheet1.Columns.Get(0).Tag = "아이디"
        Me.sprUserList_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprUserList_Sheet1.Columns.Get(0).Width = 70.0!
        Me.sprUserList_Sheet1.Columns.Get(1).Font = New System.Drawing.Font("돋움", 10.0!)
        Me.sprUserList_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprUserList_Sheet1.Columns.Get(1).Label = "사용자명"
        Me.sprUserList_Sheet1.Columns.Get(1).Tag = "사용자명"
        Me.sprUserList_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprUserList_Sheet1.Columns.Get(1).Width = 80.0!
        Me.sprUserList_Sheet1.Columns.Get(2).Font = New System.Drawing.Font("돋움", 10.0!)
        Me.sprUserList_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprUserList_Sheet1.Columns.Get(2).Label = "부서"
        Me.sprUserList_Sheet1.Columns.Get(2).Tag = "부서"
        Me.sprUserList_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprUserList_Sheet1.Columns.Get(2).Width = 70.0!
        Me.sprUserList_Sheet1.Columns.Get(3).Font = New System.Drawing.Font("돋움", 10.0!)
        Me.sprUserList_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprUserList_Sheet1.Columns.Get(3).Label = "세부부서"
        Me.sprUserList_Sheet1.Columns.Get(3).Tag = "세부부서"
        Me.sprUserList_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprUserList_Sheet1.Columns.Get(3).Width = 85.0!
        Me.sprUserList_Sheet1.Columns.Get(4).Font = New System.Drawing.Font("돋움", 10.0!)
        Me.sprUserList_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprUserList_Sheet1.Columns.Get(4).Label = "중지일자"
        Me.sprUserList_Sheet1.Columns.Get(4).Tag = "중지일자"
        Me.sprUserList_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprUserList_Sheet1.Columns.Get(4).Width = 80.0!
        Me.sprUserList_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprUserList_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprUserList_Sheet1.DefaultStyle.Locked = False
        Me.sprUserList_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprUserList_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprUserList_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprUserList_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprUserList_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprUserList_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarEnhanced"
        Me.sprUserList_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprUserList_Sheet1.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprUserList_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.sprUserList_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.sprUserList_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprUserList_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprUserList_Sheet1.FilterBarHeaderStyle.Parent = "RowHeaderEnhanced"
        EnhancedRowHeaderRenderer21.BackColor = System.Drawing.SystemColors.Control
        EnhancedRowHeaderRenderer21.BackColor2 = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer21.DarkColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer21.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        EnhancedRowHeaderRenderer21.ForeColor = System.Drawing.SystemColors.ControlText
        EnhancedRowHeaderRenderer21.HorizontalAlignment = FarPoint.Win.HorizontalAlignment.Left
        EnhancedRowHeaderRenderer21.LightColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer21.Name = "EnhancedRowHeaderRenderer21"
        EnhancedRowHeaderRenderer21.TextRotationAngle = 0.0R
        EnhancedRowHeaderRenderer21.VerticalAlignment = FarPoint.Win.VerticalAlignment.Top
        Me.sprUserList_Sheet1.FilterBarHeaderStyle.Renderer = EnhancedRowHeaderRenderer21
        Me.sprUserList_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprUserList_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprUserList_Sheet1.GrayAreaBackColor = System.Drawing.Color.White
        Me.sprUserList_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.ExtendedSelect
        Me.sprUserList_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprUserList_Sheet1.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprUserList_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprUserList_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprUserList_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprUserList_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprUserList_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderEnhanced"
        Me.sprUserList_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprUserList_Sheet1.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprUserList_Sheet1.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprUserList_Sheet1.SelectionPolicy = FarPoint.Win.Spread.Model.SelectionPolicy.MultiRange
        Me.sprUserList_Sheet1.SelectionUnit = FarPoint.Win.Spread.Model.SelectionUnit.Row
        Me.sprUserList_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprUserList_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprUserList_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprUserList_Sheet1.SheetCornerStyle.Locked = False
        Me.sprUserList_Sheet1.SheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprUserList_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprUserList_Sheet1.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprUserList_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        'TabItem5
        Me.TabItem5.AttachedControl = Me.TabControlPanel5
        Me.TabItem5.Name = "TabItem5"
        Me.TabItem5.Text = "일괄추가"
        'TabControlPanel4
        Me.TabControlPanel4.Controls.Add(Me.txtUsName)
        Me.TabControlPanel4.Controls.Add(Me.txtUsID)
        Me.TabControlPanel4.Controls.Add(Me.LabelX1)
        Me.TabControlPanel4.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel4.Location = New System.Drawing.Point(0, 25)
        Me.TabControlPanel4.Name = "TabControlPanel4"
        Me.TabControlPanel4.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel4.Size = New System.Drawing.Size(453, 160)
        Me.TabControlPanel4.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TabControlPanel4.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel4.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(134, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.TabControlPanel4.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel4.Style.GradientAngle = 90
        Me.TabControlPanel4.TabIndex = 1
        Me.TabControlPanel4.TabItem = Me.TabItem4
        'txtUsName
        Me.txtUsName.Border.Class = "TextBoxBorder"
        Me.txtUsName.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtUsName.DisabledBackColor = System.Drawing.Color.White
        Me.txtUsName.Enabled = False
        Me.txtUsName.Location = New System.Drawing.Point(219, 29)
        Me.txtUsName.Name = "txtUsName"
        Me.txtUsName.PreventEnterBeep = True
        Me.txtUsName.Size = New System.Drawing.Size(133, 22)
        Me.txtUsName.TabIndex = 2
        Me.txtUsName.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'txtUsID
        Me.txtUsID.Border.Class = "TextBoxBorder"
        Me.txtUsID.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtUsID.DisabledBackColor = System.Drawing.Color.White
        Me.txtUsID.Location = New System.Drawing.Point(136, 29)
        Me.txtUsID.Name = "txtUsID"
        Me.txtUsID.PreventEnterBeep = True
        Me.txtUsID.Size = New System.Drawing.Size(77, 22)
        Me.txtUsID.TabIndex = 1
        Me.txtUsID.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'LabelX1
        Me.LabelX1.BackColor = System.Drawing.Color.Transparent
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX1.Location = New System.Drawing.Point(64, 29)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(66, 23)
        Me.LabelX1.TabIndex = 0
        Me.LabelX1.Text = "사용자"
        Me.LabelX1.TextAlignment = System.Drawing.StringAlignment.Center
        'TabItem4
        Me.TabItem4.AttachedControl = Me.TabControlPanel4
        Me.TabItem4.Name = "TabItem4"
        Me.TabItem4.Text = "단일"
        'Splitter2
        Me.Splitter2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Splitter2.Location = New System.Drawing.Point(324, 220)
        Me.Splitter2.Name = "Splitter2"
        Me.Splitter2.Size = New System.Drawing.Size(453, 2)
        Me.Splitter2.TabIndex = 389
        Me.Splitter2.TabStop = False
        'sprList
        Me.sprList.AccessibleDescription = ""
        Me.sprList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprList.FocusRenderer = EnhancedFocusIndicatorRenderer4
        Me.sprList.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprList.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprList.HorizontalScrollBar.Name = ""
        Me.sprList.HorizontalScrollBar.Renderer = EnhancedScrollBarRenderer19
        Me.sprList.Location = New System.Drawing.Point(324, 222)
        Me.sprList.Name = "sprList"
        Me.sprList.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprList_Sheet1})
        Me.sprList.Size = New System.Drawing.Size(453, 438)
        Me.sprList.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2007
        Me.sprList.TabIndex = 390
        'sprList_Sheet1
        Me.sprList_Sheet1.Reset()
        Me.sprList_Sheet1.SheetName = "Sheet1"
        Me.sprList_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprList_Sheet1.ColumnCount = 7
        Me.sprList_Sheet1.RowCount = 0
        Me.sprList_Sheet1.ActiveColumnIndex = -1
        Me.sprList_Sheet1.ActiveRowIndex = -1
        Me.sprList_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.sprList_Sheet1.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprList_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprList_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterEnhanced"
        Me.sprList_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_Sheet1.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprList_Sheet1.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprList_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprList_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprList_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_Sheet1.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "서식명칭"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "서식코드"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "전체"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "조회"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "입력"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "삭제"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "인쇄"
        Me.sprList_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprList_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprList_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderEnhanced"
        Me.sprList_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprList_Sheet1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprList_Sheet1.Columns.Get(0).Font = New System.Drawing.Font("돋움", 10.0!)
        Me.sprList_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList_Sheet1.Columns.Get(0).Label = "서식명칭"
        Me.sprList_Sheet1.Columns.Get(0).Locked = True
        Me.sprList_Sheet1.Columns.Get(0).Tag = "서식명칭"
        Me.sprList_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(0).Width = 160.0!
        Me.sprList_Sheet1.Columns.Get(1).Font = New System.Drawing.Font("돋움", 10.0!)
        Me.sprList_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(1).Label = "서식코드"
        Me.sprList_Sheet1.Columns.Get(1).Locked = True
        Me.sprList_Sheet1.Columns.Get(1).Tag = "서식코드"
        Me.sprList_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(2).CellType = CheckBoxCellType7
        Me.sprList_Sheet1.Columns.Get(2).Font = New System.Drawing.Font("돋움", 10.0!)
        Me.sprList_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(2).Label = "전체"
        Me.sprList_Sheet1.Columns.Get(2).Tag = "전체"
        Me.sprList_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(2).Width = 35.0!
        Me.sprList_Sheet1.Columns.Get(3).CellType = CheckBoxCellType8
        Me.sprList_Sheet1.Columns.Get(3).Font = New System.Drawing.Font("돋움", 10.0!)
        Me.sprList_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(3).Label = "조회"
        Me.sprList_Sheet1.Columns.Get(3).Tag = "조회"
        Me.sprList_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(3).Width = 35.0!
        Me.sprList_Sheet1.Columns.Get(4).CellType = CheckBoxCellType9
        Me.sprList_Sheet1.Columns.Get(4).Font = New System.Drawing.Font("돋움", 10.0!)
        Me.sprList_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(4).Label = "입력"
        Me.sprList_Sheet1.Columns.Get(4).Tag = "저장"
        Me.sprList_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(4).Width = 35.0!
        Me.sprList_Sheet1.Columns.Get(5).CellType = CheckBoxCellType10
        Me.sprList_Sheet1.Columns.Get(5).Font = New System.Drawing.Font("돋움", 10.0!)
        Me.sprList_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(5).Label = "삭제"
        Me.sprList_Sheet1.Columns.Get(5).Tag = "삭제"
        Me.sprList_Sheet1.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(5).Width = 35.0!
        Me.sprList_Sheet1.Columns.Get(6).CellType = CheckBoxCellType11
        Me.sprList_Sheet1.Columns.Get(6).Font = New System.Drawing.Font("돋움", 10.0!)
        Me.sprList_Sheet1.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(6).Label = "인쇄"
        Me.sprList_Sheet1.Columns.Get(6).Tag = "인쇄"
        Me.sprList_Sheet1.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(6).Width = 35.0!
        Me.sprList_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.DefaultStyle.Locked = False
        Me.sprList_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprList_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprList_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarEnhanced"
        Me.sprList_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_Sheet1.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprList_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.sprList_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.sprList_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprList_Sheet1.FilterBarHeaderStyle.Parent = "RowHeaderEnhanced"
        EnhancedRowHeaderRenderer22.BackColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer22.BackColor2 = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer22.DarkColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer22.Font = Nothing
        EnhancedRowHeaderRenderer22.ForeColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer22.HorizontalAlignment = FarPoint.Win.HorizontalAlignment.Left
        EnhancedRowHeaderRenderer22.LightColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer22.Name = Nothing
        EnhancedRowHeaderRenderer22.TextRotationAngle = 0.0R
        EnhancedRowHeaderRenderer22.VerticalAlignment = FarPoint.Win.VerticalAlignment.Top
        Me.sprList_Sheet1.FilterBarHeaderStyle.Renderer = EnhancedRowHeaderRenderer22
        Me.sprList_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprList_Sheet1.GrayAreaBackColor = System.Drawing.Color.White
        Me.sprList_Sheet1.Protect = True
        Me.sprList_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprList_Sheet1.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprList_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprList_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderEnhanced"
        Me.sprList_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_Sheet1.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprList_Sheet1.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprList_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_Sheet1.SheetCornerStyle.Locked = False
        Me.sprList_Sheet1.SheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprList_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_Sheet1.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprList_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        'ctmsAdd
        Me.ctmsAdd.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmAdd})
        Me.ctmsAdd.Name = "ctmsAdd"
        Me.ctmsAdd.Size = New System.Drawing.Size(123, 26)
        'tsmAdd
        Me.tsmAdd.Name = "tsmAdd"
        Me.tsmAdd.Size = New System.Drawing.Size(122, 22)
        Me.tsmAdd.Text = "일괄추가"
        'FrmCerUsersForm
        Me.ClientSize = New System.Drawing.Size(777, 660)
        Me.Controls.Add(Me.sprList)
        Me.Controls.Add(Me.Splitter2)
        Me.Controls.Add(Me.tabList)
        Me.Controls.Add(Me.Splitter1)
        Me.Controls.Add(Me.tabUser)
        Me.Controls.Add(Me.PanelEx1)
        Me.DoubleBuffered = True
        Me.EnableGlass = False
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximumSize = New System.Drawing.Size(2500, 1500)
        Me.Name = "FrmCerUsersForm"
        Me.Text = "사용자별제증명관리"
        Me.mnuSub.ResumeLayout(False)
        Me.PanelEx1.ResumeLayout(False)
        CType(Me.tabUser, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabUser.ResumeLayout(False)
        Me.TabControlPanel2.ResumeLayout(False)
        CType(Me.sprRUser, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprRUser_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlPanel1.ResumeLayout(False)
        CType(Me.sprSUser, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprSUser_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprSUser_Sheet2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlPanel3.ResumeLayout(False)
        CType(Me.sprForms, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprForms_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabList.ResumeLayout(False)
        Me.TabControlPanel5.ResumeLayout(False)
        CType(Me.sprUserList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprUserList_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlPanel4.ResumeLayout(False)
        CType(Me.sprList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprList_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ctmsAdd.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
