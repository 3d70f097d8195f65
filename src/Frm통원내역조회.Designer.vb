<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm통원내역조회
    Inherits DevComponents.DotNetBar.OfficeForm

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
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

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim enhancedFocusIndicatorRenderer2 As FarPoint.Win.Spread.EnhancedFocusIndicatorRenderer = New FarPoint.Win.Spread.EnhancedFocusIndicatorRenderer()
        Dim enhancedScrollBarRenderer1 As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer()
        Dim CheckBoxCellType2 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim TextCellType6 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim EnhancedRowHeaderRenderer1 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm통원내역조회))
        Me.MnuSub = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.선택ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.선택해제ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.전체선택ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.전체선택해제ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.chkYuhyung = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkMainSk = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.txtChongilsu = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.dtiEymd = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.dtiSymd = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.btnSearch = New DevComponents.DotNetBar.ButtonX()
        Me.btnExit = New DevComponents.DotNetBar.ButtonX()
        Me.btnOk = New DevComponents.DotNetBar.ButtonX()
        Me.sprTongSeek = New FarPoint.Win.Spread.FpSpread()
        Me.sprTongSeek_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.MnuSub.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.dtiEymd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtiSymd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprTongSeek, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprTongSeek_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MnuSub
        '
        Me.MnuSub.Font = New System.Drawing.Font("돋움체", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.MnuSub.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.선택ToolStripMenuItem, Me.선택해제ToolStripMenuItem, Me.전체선택ToolStripMenuItem, Me.전체선택해제ToolStripMenuItem})
        Me.MnuSub.Name = "MnuSub"
        Me.MnuSub.Size = New System.Drawing.Size(166, 92)
        '
        '선택ToolStripMenuItem
        '
        Me.선택ToolStripMenuItem.Name = "선택ToolStripMenuItem"
        Me.선택ToolStripMenuItem.Size = New System.Drawing.Size(165, 22)
        Me.선택ToolStripMenuItem.Text = "선택"
        '
        '선택해제ToolStripMenuItem
        '
        Me.선택해제ToolStripMenuItem.Name = "선택해제ToolStripMenuItem"
        Me.선택해제ToolStripMenuItem.Size = New System.Drawing.Size(165, 22)
        Me.선택해제ToolStripMenuItem.Text = "선택해제"
        '
        '전체선택ToolStripMenuItem
        '
        Me.전체선택ToolStripMenuItem.Name = "전체선택ToolStripMenuItem"
        Me.전체선택ToolStripMenuItem.Size = New System.Drawing.Size(165, 22)
        Me.전체선택ToolStripMenuItem.Text = "전체선택"
        '
        '전체선택해제ToolStripMenuItem
        '
        Me.전체선택해제ToolStripMenuItem.Name = "전체선택해제ToolStripMenuItem"
        Me.전체선택해제ToolStripMenuItem.Size = New System.Drawing.Size(165, 22)
        Me.전체선택해제ToolStripMenuItem.Text = "전체선택해제"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.chkYuhyung)
        Me.Panel1.Controls.Add(Me.chkMainSk)
        Me.Panel1.Controls.Add(Me.txtChongilsu)
        Me.Panel1.Controls.Add(Me.LabelX1)
        Me.Panel1.Controls.Add(Me.dtiEymd)
        Me.Panel1.Controls.Add(Me.dtiSymd)
        Me.Panel1.Controls.Add(Me.btnSearch)
        Me.Panel1.Controls.Add(Me.btnExit)
        Me.Panel1.Controls.Add(Me.btnOk)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(632, 40)
        Me.Panel1.TabIndex = 214
        '
        'chkYuhyung
        '
        Me.chkYuhyung.AutoSize = True
        '
        '
        '
        Me.chkYuhyung.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkYuhyung.Location = New System.Drawing.Point(337, 20)
        Me.chkYuhyung.Name = "chkYuhyung"
        Me.chkYuhyung.Size = New System.Drawing.Size(76, 18)
        Me.chkYuhyung.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.chkYuhyung.TabIndex = 222
        Me.chkYuhyung.Text = "전체유형"
        '
        'chkMainSk
        '
        Me.chkMainSk.AutoSize = True
        '
        '
        '
        Me.chkMainSk.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkMainSk.Location = New System.Drawing.Point(337, 3)
        Me.chkMainSk.Name = "chkMainSk"
        Me.chkMainSk.Size = New System.Drawing.Size(64, 18)
        Me.chkMainSk.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.chkMainSk.TabIndex = 221
        Me.chkMainSk.Text = "주상병"
        '
        'txtChongilsu
        '
        Me.txtChongilsu.BackColor = System.Drawing.Color.Moccasin
        '
        '
        '
        Me.txtChongilsu.Border.Class = "TextBoxBorder"
        Me.txtChongilsu.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtChongilsu.Location = New System.Drawing.Point(62, 8)
        Me.txtChongilsu.Name = "txtChongilsu"
        Me.txtChongilsu.PreventEnterBeep = True
        Me.txtChongilsu.ReadOnly = True
        Me.txtChongilsu.Size = New System.Drawing.Size(27, 21)
        Me.txtChongilsu.TabIndex = 220
        Me.txtChongilsu.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelX1
        '
        Me.LabelX1.AutoSize = True
        '
        '
        '
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.Location = New System.Drawing.Point(8, 10)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(52, 18)
        Me.LabelX1.TabIndex = 219
        Me.LabelX1.Text = "총 일수:"
        '
        'dtiEymd
        '
        Me.dtiEymd.AllowEmptyState = False
        Me.dtiEymd.AutoAdvance = True
        '
        '
        '
        Me.dtiEymd.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dtiEymd.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiEymd.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.dtiEymd.ButtonDropDown.Visible = True
        Me.dtiEymd.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Far
        Me.dtiEymd.IsPopupCalendarOpen = False
        Me.dtiEymd.Location = New System.Drawing.Point(214, 8)
        '
        '
        '
        Me.dtiEymd.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiEymd.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dtiEymd.MonthCalendar.ClearButtonVisible = True
        Me.dtiEymd.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dtiEymd.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dtiEymd.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dtiEymd.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.dtiEymd.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.dtiEymd.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dtiEymd.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiEymd.MonthCalendar.DisplayMonth = New Date(2019, 4, 1, 0, 0, 0, 0)
        Me.dtiEymd.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.dtiEymd.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dtiEymd.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.dtiEymd.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiEymd.MonthCalendar.TodayButtonVisible = True
        Me.dtiEymd.Name = "dtiEymd"
        Me.dtiEymd.Size = New System.Drawing.Size(116, 21)
        Me.dtiEymd.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.dtiEymd.TabIndex = 218
        '
        'dtiSymd
        '
        Me.dtiSymd.AllowEmptyState = False
        Me.dtiSymd.AutoAdvance = True
        '
        '
        '
        Me.dtiSymd.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dtiSymd.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiSymd.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.dtiSymd.ButtonDropDown.Visible = True
        Me.dtiSymd.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Far
        Me.dtiSymd.IsPopupCalendarOpen = False
        Me.dtiSymd.Location = New System.Drawing.Point(92, 8)
        '
        '
        '
        Me.dtiSymd.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiSymd.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dtiSymd.MonthCalendar.ClearButtonVisible = True
        Me.dtiSymd.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dtiSymd.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dtiSymd.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dtiSymd.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.dtiSymd.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.dtiSymd.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dtiSymd.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiSymd.MonthCalendar.DisplayMonth = New Date(2019, 4, 1, 0, 0, 0, 0)
        Me.dtiSymd.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.dtiSymd.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dtiSymd.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.dtiSymd.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiSymd.MonthCalendar.TodayButtonVisible = True
        Me.dtiSymd.Name = "dtiSymd"
        Me.dtiSymd.Size = New System.Drawing.Size(116, 21)
        Me.dtiSymd.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.dtiSymd.TabIndex = 217
        '
        'btnSearch
        '
        Me.btnSearch.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnSearch.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSearch.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnSearch.Location = New System.Drawing.Point(415, 4)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.btnSearch.Size = New System.Drawing.Size(70, 30)
        Me.btnSearch.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.btnSearch.Symbol = ChrW(&HF002)
        Me.btnSearch.SymbolSize = 15.0!
        Me.btnSearch.TabIndex = 216
        Me.btnSearch.Text = "조회"
        '
        'btnExit
        '
        Me.btnExit.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnExit.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnExit.Location = New System.Drawing.Point(559, 4)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.btnExit.Size = New System.Drawing.Size(70, 30)
        Me.btnExit.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.btnExit.Symbol = ChrW(&HF011)
        Me.btnExit.SymbolSize = 15.0!
        Me.btnExit.TabIndex = 215
        Me.btnExit.Text = "종료"
        '
        'btnOk
        '
        Me.btnOk.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnOk.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOk.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnOk.Location = New System.Drawing.Point(487, 4)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.btnOk.Size = New System.Drawing.Size(70, 30)
        Me.btnOk.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.btnOk.Symbol = ChrW(&HF00C)
        Me.btnOk.SymbolSize = 15.0!
        Me.btnOk.TabIndex = 214
        Me.btnOk.Text = "확인"
        '
        'sprTongSeek
        '
        Me.sprTongSeek.AccessibleDescription = ""
        Me.sprTongSeek.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprTongSeek.FocusRenderer = enhancedFocusIndicatorRenderer2
        Me.sprTongSeek.Font = New System.Drawing.Font("돋움", 9.75!)
        Me.sprTongSeek.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprTongSeek.HorizontalScrollBar.Name = ""
        Me.sprTongSeek.HorizontalScrollBar.Renderer = enhancedScrollBarRenderer1
        Me.sprTongSeek.Location = New System.Drawing.Point(0, 40)
        Me.sprTongSeek.Name = "sprTongSeek"
        Me.sprTongSeek.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprTongSeek_Sheet1})
        Me.sprTongSeek.Size = New System.Drawing.Size(632, 288)
        Me.sprTongSeek.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2007
        Me.sprTongSeek.TabIndex = 215
        '
        'sprTongSeek_Sheet1
        '
        Me.sprTongSeek_Sheet1.Reset()
        Me.sprTongSeek_Sheet1.SheetName = "Sheet1"
        '  Formulas and custom names must be loaded with R1C1 reference style
        Me.sprTongSeek_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprTongSeek_Sheet1.ColumnCount = 7
        Me.sprTongSeek_Sheet1.RowCount = 0
        Me.sprTongSeek_Sheet1.ActiveColumnIndex = -1
        Me.sprTongSeek_Sheet1.ActiveRowIndex = -1
        Me.sprTongSeek_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.sprTongSeek_Sheet1.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprTongSeek_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprTongSeek_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprTongSeek_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprTongSeek_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprTongSeek_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterEnhanced"
        Me.sprTongSeek_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprTongSeek_Sheet1.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprTongSeek_Sheet1.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprTongSeek_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprTongSeek_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprTongSeek_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprTongSeek_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprTongSeek_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprTongSeek_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprTongSeek_Sheet1.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprTongSeek_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "Chk"
        Me.sprTongSeek_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "일자"
        Me.sprTongSeek_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "유형"
        Me.sprTongSeek_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "진찰"
        Me.sprTongSeek_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "상병기호"
        Me.sprTongSeek_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "상병명"
        Me.sprTongSeek_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "주"
        Me.sprTongSeek_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprTongSeek_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprTongSeek_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprTongSeek_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprTongSeek_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprTongSeek_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderEnhanced"
        Me.sprTongSeek_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprTongSeek_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprTongSeek_Sheet1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprTongSeek_Sheet1.Columns.Get(0).CellType = CheckBoxCellType2
        Me.sprTongSeek_Sheet1.Columns.Get(0).Font = New System.Drawing.Font("돋움체", 9.0!)
        Me.sprTongSeek_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprTongSeek_Sheet1.Columns.Get(0).Label = "Chk"
        Me.sprTongSeek_Sheet1.Columns.Get(0).Tag = "Chk"
        Me.sprTongSeek_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprTongSeek_Sheet1.Columns.Get(0).Width = 40.0!
        Me.sprTongSeek_Sheet1.Columns.Get(1).Font = New System.Drawing.Font("돋움체", 9.0!)
        Me.sprTongSeek_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprTongSeek_Sheet1.Columns.Get(1).Label = "일자"
        Me.sprTongSeek_Sheet1.Columns.Get(1).Tag = "일자"
        Me.sprTongSeek_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprTongSeek_Sheet1.Columns.Get(1).Width = 75.0!
        Me.sprTongSeek_Sheet1.Columns.Get(2).Font = New System.Drawing.Font("돋움체", 9.0!)
        Me.sprTongSeek_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprTongSeek_Sheet1.Columns.Get(2).Label = "유형"
        Me.sprTongSeek_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprTongSeek_Sheet1.Columns.Get(2).Width = 35.0!
        Me.sprTongSeek_Sheet1.Columns.Get(3).Font = New System.Drawing.Font("돋움체", 9.0!)
        Me.sprTongSeek_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprTongSeek_Sheet1.Columns.Get(3).Label = "진찰"
        Me.sprTongSeek_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprTongSeek_Sheet1.Columns.Get(3).Width = 35.0!
        Me.sprTongSeek_Sheet1.Columns.Get(4).Font = New System.Drawing.Font("돋움체", 9.0!)
        Me.sprTongSeek_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprTongSeek_Sheet1.Columns.Get(4).Label = "상병기호"
        Me.sprTongSeek_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprTongSeek_Sheet1.Columns.Get(4).Width = 80.0!
        Me.sprTongSeek_Sheet1.Columns.Get(5).Font = New System.Drawing.Font("돋움체", 9.0!)
        Me.sprTongSeek_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprTongSeek_Sheet1.Columns.Get(5).Label = "상병명"
        Me.sprTongSeek_Sheet1.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprTongSeek_Sheet1.Columns.Get(5).Width = 250.0!
        Me.sprTongSeek_Sheet1.Columns.Get(6).CellType = TextCellType6
        Me.sprTongSeek_Sheet1.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprTongSeek_Sheet1.Columns.Get(6).Label = "주"
        Me.sprTongSeek_Sheet1.Columns.Get(6).Tag = "주"
        Me.sprTongSeek_Sheet1.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprTongSeek_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprTongSeek_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprTongSeek_Sheet1.DefaultStyle.Locked = False
        Me.sprTongSeek_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprTongSeek_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprTongSeek_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprTongSeek_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprTongSeek_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprTongSeek_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarEnhanced"
        Me.sprTongSeek_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprTongSeek_Sheet1.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprTongSeek_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.sprTongSeek_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.sprTongSeek_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprTongSeek_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprTongSeek_Sheet1.FilterBarHeaderStyle.Parent = "RowHeaderEnhanced"
        EnhancedRowHeaderRenderer1.BackColor = System.Drawing.SystemColors.Control
        EnhancedRowHeaderRenderer1.BackColor2 = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer1.DarkColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer1.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        EnhancedRowHeaderRenderer1.ForeColor = System.Drawing.SystemColors.ControlText
        EnhancedRowHeaderRenderer1.HorizontalAlignment = FarPoint.Win.HorizontalAlignment.General
        EnhancedRowHeaderRenderer1.LightColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer1.Name = "EnhancedRowHeaderRenderer5"
        EnhancedRowHeaderRenderer1.TextRotationAngle = 0.0R
        EnhancedRowHeaderRenderer1.VerticalAlignment = FarPoint.Win.VerticalAlignment.Top
        Me.sprTongSeek_Sheet1.FilterBarHeaderStyle.Renderer = EnhancedRowHeaderRenderer1
        Me.sprTongSeek_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprTongSeek_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprTongSeek_Sheet1.GrayAreaBackColor = System.Drawing.Color.White
        Me.sprTongSeek_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprTongSeek_Sheet1.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprTongSeek_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprTongSeek_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprTongSeek_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprTongSeek_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprTongSeek_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderEnhanced"
        Me.sprTongSeek_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprTongSeek_Sheet1.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprTongSeek_Sheet1.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprTongSeek_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprTongSeek_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprTongSeek_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprTongSeek_Sheet1.SheetCornerStyle.Locked = False
        Me.sprTongSeek_Sheet1.SheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprTongSeek_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprTongSeek_Sheet1.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprTongSeek_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'Frm통원내역조회
        '
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(632, 328)
        Me.Controls.Add(Me.sprTongSeek)
        Me.Controls.Add(Me.Panel1)
        Me.DoubleBuffered = True
        Me.EnableGlass = False
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximumSize = New System.Drawing.Size(2500, 1500)
        Me.Name = "Frm통원내역조회"
        Me.Text = "통원내역조회"
        Me.MnuSub.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.dtiEymd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtiSymd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprTongSeek, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprTongSeek_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents MnuSub As ContextMenuStrip
    Friend WithEvents 선택ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents 선택해제ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents Panel1 As Panel
    Friend WithEvents sprTongSeek As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprTongSeek_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents 전체선택ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents 전체선택해제ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents btnOk As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnSearch As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnExit As DevComponents.DotNetBar.ButtonX
    Friend WithEvents dtiEymd As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents dtiSymd As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents txtChongilsu As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents chkMainSk As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chkYuhyung As DevComponents.DotNetBar.Controls.CheckBoxX
End Class
