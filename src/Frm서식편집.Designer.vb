Partial Class Frm서식편집
    Inherits DevComponents.DotNetBar.OfficeForm

    Private components As System.ComponentModel.IContainer

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm서식편집))
        Dim enhancedFocusIndicatorRenderer1 As FarPoint.Win.Spread.EnhancedFocusIndicatorRenderer = New FarPoint.Win.Spread.EnhancedFocusIndicatorRenderer()
        Dim enhancedScrollBarRenderer1 As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer()
        Dim namedStyle1 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("ColumnHeaderEnhanced")
        Dim enhancedColumnHeaderRenderer1 As FarPoint.Win.Spread.CellType.EnhancedColumnHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedColumnHeaderRenderer()
        Dim namedStyle2 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("FilterBarEnhanced")
        Dim filterBarCellType1 As FarPoint.Win.Spread.CellType.FilterBarCellType = New FarPoint.Win.Spread.CellType.FilterBarCellType()
        Dim namedStyle3 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("ColumnFooterEnhanced")
        Dim enhancedColumnHeaderRenderer2 As FarPoint.Win.Spread.CellType.EnhancedColumnHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedColumnHeaderRenderer()
        Dim namedStyle4 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("RowHeaderEnhanced")
        Dim enhancedRowHeaderRenderer1 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer()
        Dim namedStyle5 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("CornerEnhanced")
        Dim enhancedCornerRenderer1 As FarPoint.Win.Spread.CellType.EnhancedCornerRenderer = New FarPoint.Win.Spread.CellType.EnhancedCornerRenderer()
        Dim namedStyle6 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("DataAreaDefault")
        Dim generalCellType1 As FarPoint.Win.Spread.CellType.GeneralCellType = New FarPoint.Win.Spread.CellType.GeneralCellType()
        Dim enhancedScrollBarRenderer2 As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer()
        Dim enhancedRowHeaderRenderer2 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer()
        Dim enhancedScrollBarRenderer3 As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer()
        Dim enhancedScrollBarRenderer4 As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer()
        Dim enhancedScrollBarRenderer5 As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer()
        Me.imgForm = New System.Windows.Forms.PictureBox()
        Me.rtxtForm = New System.Windows.Forms.RichTextBox()
        Me.cdlgForm = New System.Windows.Forms.ColorDialog()
        Me.opdForm = New System.Windows.Forms.OpenFileDialog()
        Me.ctmsSub = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.Label = New System.Windows.Forms.ToolStripMenuItem()
        Me.계산식등록 = New System.Windows.Forms.ToolStripMenuItem()
        Me.sep0 = New System.Windows.Forms.ToolStripSeparator()
        Me.이미지추가_Normal = New System.Windows.Forms.ToolStripMenuItem()
        Me.이미지추가_Stretch = New System.Windows.Forms.ToolStripMenuItem()
        Me.이미지추가_StretchAndScale = New System.Windows.Forms.ToolStripMenuItem()
        Me.이미지추가_Tile = New System.Windows.Forms.ToolStripMenuItem()
        Me.이미지초기화 = New System.Windows.Forms.ToolStripMenuItem()
        Me.체크이미지변경 = New System.Windows.Forms.ToolStripMenuItem()
        Me.체크박스캡션추가 = New System.Windows.Forms.ToolStripMenuItem()
        Me.fdlgForm = New System.Windows.Forms.FontDialog()
        Me.cmdSummit = New DevComponents.DotNetBar.ButtonX()
        Me.lblAttrName = New DevComponents.DotNetBar.LabelX()
        Me.lblRow = New DevComponents.DotNetBar.LabelX()
        Me.ApplyDatePicker = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.LabelX6 = New DevComponents.DotNetBar.LabelX()
        Me.ExpiryDatePicker = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.cmdEtc = New DevComponents.DotNetBar.ButtonX()
        Me.cmdCRAttribute등록 = New DevComponents.DotNetBar.ButtonItem()
        Me.btnOpen = New DevComponents.DotNetBar.ButtonItem()
        Me.cmbLClass = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX()
        Me.cmbClass = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX5 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.txtFormName = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtForm = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.cmdExit = New DevComponents.DotNetBar.ButtonX()
        Me.cmdPreview = New DevComponents.DotNetBar.ButtonX()
        Me.btnMargin = New DevComponents.DotNetBar.ButtonItem()
        Me.cmdPrint = New DevComponents.DotNetBar.ButtonX()
        Me.btnPrintSet = New DevComponents.DotNetBar.ButtonItem()
        Me.cmdCancel = New DevComponents.DotNetBar.ButtonX()
        Me.cmdDelete = New DevComponents.DotNetBar.ButtonX()
        Me.cmdSave = New DevComponents.DotNetBar.ButtonX()
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX()
        Me.oflgXML = New System.Windows.Forms.OpenFileDialog()
        Me.PanelEx3 = New DevComponents.DotNetBar.PanelEx()
        Me.chkJungjiList = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.BtnMultiline = New DevComponents.DotNetBar.ButtonX()
        Me.ChkJadongBaepo = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.PanelEx2 = New DevComponents.DotNetBar.PanelEx()
        Me.ItemPanel1 = New DevComponents.DotNetBar.ItemPanel()
        Me.btLeft = New DevComponents.DotNetBar.ButtonItem()
        Me.btCenter = New DevComponents.DotNetBar.ButtonItem()
        Me.btRight = New DevComponents.DotNetBar.ButtonItem()
        Me.btTop = New DevComponents.DotNetBar.ButtonItem()
        Me.btMiddle = New DevComponents.DotNetBar.ButtonItem()
        Me.btBottom = New DevComponents.DotNetBar.ButtonItem()
        Me.btMerge = New DevComponents.DotNetBar.ButtonItem()
        Me.btSplit = New DevComponents.DotNetBar.ButtonItem()
        Me.btFont = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem10 = New DevComponents.DotNetBar.ButtonItem()
        Me.btBackColor = New DevComponents.DotNetBar.ButtonItem()
        Me.btForeColor = New DevComponents.DotNetBar.ButtonItem()
        Me.btRowAdd = New DevComponents.DotNetBar.ButtonItem()
        Me.btColAdd = New DevComponents.DotNetBar.ButtonItem()
        Me.btRowDel = New DevComponents.DotNetBar.ButtonItem()
        Me.btColDel = New DevComponents.DotNetBar.ButtonItem()
        Me.btRowHeight = New DevComponents.DotNetBar.ButtonItem()
        Me.btMaxRows = New DevComponents.DotNetBar.ButtonItem()
        Me.btColWidth = New DevComponents.DotNetBar.ButtonItem()
        Me.btMaxCols = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem21 = New DevComponents.DotNetBar.ButtonItem()
        Me.btLeftLine = New DevComponents.DotNetBar.ButtonItem()
        Me.btRightLine = New DevComponents.DotNetBar.ButtonItem()
        Me.btTopLine = New DevComponents.DotNetBar.ButtonItem()
        Me.btBottomLine = New DevComponents.DotNetBar.ButtonItem()
        Me.btOutLine = New DevComponents.DotNetBar.ButtonItem()
        Me.cmbBorder = New DevComponents.DotNetBar.ComboBoxItem()
        Me.ButtonItem27 = New DevComponents.DotNetBar.ButtonItem()
        Me.btLeftLineDel = New DevComponents.DotNetBar.ButtonItem()
        Me.btRightLineDel = New DevComponents.DotNetBar.ButtonItem()
        Me.btTopLineDel = New DevComponents.DotNetBar.ButtonItem()
        Me.btBottomLineDel = New DevComponents.DotNetBar.ButtonItem()
        Me.btOutLineDel = New DevComponents.DotNetBar.ButtonItem()
        Me.btnFormula = New DevComponents.DotNetBar.ButtonItem()
        Me.btnAttibuteClear = New DevComponents.DotNetBar.ButtonItem()
        Me.sprFormList = New FarPoint.Win.Spread.FpSpread()
        Me.sprFormList_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.sprFormList_Sheet2 = New FarPoint.Win.Spread.SheetView()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.sprAttribute = New FarPoint.Win.Spread.FpSpread()
        Me.sprAttribute_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.sprProperty = New FarPoint.Win.Spread.FpSpread()
        Me.sprProperty_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.sprAttr = New FarPoint.Win.Spread.FpSpread()
        Me.sprAttr_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.pnlFormula = New System.Windows.Forms.Panel()
        Me.btnFormulaAdd = New DevComponents.DotNetBar.ButtonX()
        Me.btnFormulaPointAdd = New System.Windows.Forms.Button()
        Me.txtFormulaPoint = New System.Windows.Forms.TextBox()
        Me.txtFormula = New System.Windows.Forms.TextBox()
        Me.cmbFormula = New System.Windows.Forms.ComboBox()
        Me.sprForm = New FarPoint.Win.Spread.FpSpread()
        Me.sprForm_Sheet1 = New FarPoint.Win.Spread.SheetView()
        CType(Me.imgForm, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ctmsSub.SuspendLayout()
        CType(Me.ApplyDatePicker, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ExpiryDatePicker, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEx3.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.PanelEx2.SuspendLayout()
        CType(Me.sprFormList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprFormList_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprFormList_Sheet2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.sprAttribute, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprAttribute_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        CType(Me.sprProperty, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprProperty_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        CType(Me.sprAttr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprAttr_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlFormula.SuspendLayout()
        CType(Me.sprForm, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprForm_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'imgForm
        '
        Me.imgForm.BackColor = System.Drawing.Color.FromArgb(255, 255, 255)
        Me.imgForm.ForeColor = System.Drawing.Color.Black
        Me.imgForm.Location = New System.Drawing.Point(605, 0)
        Me.imgForm.Name = "imgForm"
        Me.imgForm.Size = New System.Drawing.Size(15, 13)
        Me.imgForm.TabIndex = 325
        Me.imgForm.TabStop = False
        Me.imgForm.Visible = False
        '
        'rtxtForm
        '
        Me.rtxtForm.BackColor = System.Drawing.Color.White
        Me.rtxtForm.Font = New System.Drawing.Font("맑은 고딕", 8.25!)
        Me.rtxtForm.ForeColor = System.Drawing.Color.Black
        Me.rtxtForm.Location = New System.Drawing.Point(605, 13)
        Me.rtxtForm.Name = "rtxtForm"
        Me.rtxtForm.Size = New System.Drawing.Size(15, 16)
        Me.rtxtForm.TabIndex = 324
        Me.rtxtForm.Text = ""
        Me.rtxtForm.Visible = False
        '
        'opdForm
        '
        Me.opdForm.FileName = "OpenFileDialog1"
        '
        'ctmsSub
        '
        Me.ctmsSub.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.ctmsSub.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Label, Me.계산식등록, Me.sep0, Me.이미지추가_Normal, Me.이미지추가_Stretch, Me.이미지추가_StretchAndScale, Me.이미지추가_Tile, Me.이미지초기화, Me.체크이미지변경, Me.체크박스캡션추가})
        Me.ctmsSub.Name = "ContextMenuStrip1"
        Me.ctmsSub.Size = New System.Drawing.Size(250, 208)
        '
        'Label
        '
        Me.Label.Name = "Label"
        Me.Label.Size = New System.Drawing.Size(249, 22)
        Me.Label.Text = "Label"
        '
        '계산식등록
        '
        Me.계산식등록.Name = "계산식등록"
        Me.계산식등록.Size = New System.Drawing.Size(249, 22)
        Me.계산식등록.Text = "계산식등록"
        '
        'sep0
        '
        Me.sep0.Name = "sep0"
        Me.sep0.Size = New System.Drawing.Size(246, 6)
        '
        '이미지추가_Normal
        '
        Me.이미지추가_Normal.Name = "이미지추가_Normal"
        Me.이미지추가_Normal.Size = New System.Drawing.Size(249, 22)
        Me.이미지추가_Normal.Text = "이미지추가(Normal)"
        Me.이미지추가_Normal.Visible = False
        '
        '이미지추가_Stretch
        '
        Me.이미지추가_Stretch.Name = "이미지추가_Stretch"
        Me.이미지추가_Stretch.Size = New System.Drawing.Size(249, 22)
        Me.이미지추가_Stretch.Text = "이미지추가(Stretch)"
        Me.이미지추가_Stretch.Visible = False
        '
        '이미지추가_StretchAndScale
        '
        Me.이미지추가_StretchAndScale.Name = "이미지추가_StretchAndScale"
        Me.이미지추가_StretchAndScale.Size = New System.Drawing.Size(249, 22)
        Me.이미지추가_StretchAndScale.Text = "이미지추가(StretchAndScale)"
        Me.이미지추가_StretchAndScale.Visible = False
        '
        '이미지추가_Tile
        '
        Me.이미지추가_Tile.Name = "이미지추가_Tile"
        Me.이미지추가_Tile.Size = New System.Drawing.Size(249, 22)
        Me.이미지추가_Tile.Text = "이미지추가(Tile)"
        '
        '이미지초기화
        '
        Me.이미지초기화.Name = "이미지초기화"
        Me.이미지초기화.Size = New System.Drawing.Size(249, 22)
        Me.이미지초기화.Text = "이미지초기화"
        Me.이미지초기화.Visible = False
        '
        '체크이미지변경
        '
        Me.체크이미지변경.Name = "체크이미지변경"
        Me.체크이미지변경.Size = New System.Drawing.Size(249, 22)
        Me.체크이미지변경.Text = "체크이미지변경"
        '
        '체크박스캡션추가
        '
        Me.체크박스캡션추가.Name = "체크박스캡션추가"
        Me.체크박스캡션추가.Size = New System.Drawing.Size(249, 22)
        Me.체크박스캡션추가.Text = "체크박스 캡션추가"
        '
        'fdlgForm
        '
        Me.fdlgForm.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        '
        'cmdSummit
        '
        Me.cmdSummit.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdSummit.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.cmdSummit.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdSummit.Location = New System.Drawing.Point(167, 3)
        Me.cmdSummit.Name = "cmdSummit"
        Me.cmdSummit.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(10)
        Me.cmdSummit.Size = New System.Drawing.Size(51, 27)
        Me.cmdSummit.Style = CType(7, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.cmdSummit.SymbolColor = System.Drawing.Color.SeaGreen
        Me.cmdSummit.SymbolSet = DevComponents.DotNetBar.eSymbolSet.Material
        Me.cmdSummit.TabIndex = 379
        Me.cmdSummit.Text = "적용"
        Me.cmdSummit.TextColor = System.Drawing.Color.Black
        '
        'lblAttrName
        '
        Me.lblAttrName.AutoSize = True
        Me.lblAttrName.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblAttrName.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblAttrName.ForeColor = System.Drawing.Color.Black
        Me.lblAttrName.Location = New System.Drawing.Point(12, 9)
        Me.lblAttrName.Name = "lblAttrName"
        Me.lblAttrName.Size = New System.Drawing.Size(15, 16)
        Me.lblAttrName.Style = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.lblAttrName.TabIndex = 378
        Me.lblAttrName.Text = " "
        '
        'lblRow
        '
        Me.lblRow.AutoSize = True
        Me.lblRow.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblRow.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblRow.ForeColor = System.Drawing.Color.Black
        Me.lblRow.Location = New System.Drawing.Point(141, 9)
        Me.lblRow.Name = "lblRow"
        Me.lblRow.Size = New System.Drawing.Size(52, 16)
        Me.lblRow.Style = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.lblRow.TabIndex = 381
        Me.lblRow.Text = "LabelX3"
        Me.lblRow.Visible = False
        '
        'ApplyDatePicker
        '
        Me.ApplyDatePicker.BackColor = System.Drawing.Color.White
        Me.ApplyDatePicker.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.ApplyDatePicker.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ApplyDatePicker.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.ApplyDatePicker.ButtonDropDown.Visible = True
        Me.ApplyDatePicker.Font = New System.Drawing.Font("돋움", 9.75!)
        Me.ApplyDatePicker.ForeColor = System.Drawing.Color.Black
        Me.ApplyDatePicker.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Center
        Me.ApplyDatePicker.IsPopupCalendarOpen = False
        Me.ApplyDatePicker.Location = New System.Drawing.Point(101, 7)
        Me.ApplyDatePicker.MaxDate = New Date(9999, 12, 31, 0, 0, 0, 0)
        Me.ApplyDatePicker.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ApplyDatePicker.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.ApplyDatePicker.MonthCalendar.ClearButtonVisible = True
        Me.ApplyDatePicker.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.ApplyDatePicker.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.ApplyDatePicker.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.ApplyDatePicker.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ApplyDatePicker.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.ApplyDatePicker.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.ApplyDatePicker.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ApplyDatePicker.MonthCalendar.DisplayMonth = New Date(2016, 4, 1, 0, 0, 0, 0)
        Me.ApplyDatePicker.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.ApplyDatePicker.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.ApplyDatePicker.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.ApplyDatePicker.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ApplyDatePicker.MonthCalendar.TodayButtonVisible = True
        Me.ApplyDatePicker.Name = "dtpYmd"
        Me.ApplyDatePicker.Size = New System.Drawing.Size(120, 22)
        Me.ApplyDatePicker.Style = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.ApplyDatePicker.TabIndex = 385
        Me.ApplyDatePicker.Value = New Date(2016, 4, 29, 0, 0, 0, 0)
        '
        'LabelX6
        '
        Me.LabelX6.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX6.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX6.ForeColor = System.Drawing.Color.Black
        Me.LabelX6.Location = New System.Drawing.Point(222, 7)
        Me.LabelX6.Name = "LabelX6"
        Me.LabelX6.Size = New System.Drawing.Size(64, 22)
        Me.LabelX6.Style = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.LabelX6.TabIndex = 384
        Me.LabelX6.Text = "중지일자"
        Me.LabelX6.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'ExpiryDatePicker
        '
        Me.ExpiryDatePicker.BackColor = System.Drawing.Color.White
        Me.ExpiryDatePicker.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.ExpiryDatePicker.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ExpiryDatePicker.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.ExpiryDatePicker.ButtonDropDown.Visible = True
        Me.ExpiryDatePicker.Font = New System.Drawing.Font("돋움", 9.75!)
        Me.ExpiryDatePicker.ForeColor = System.Drawing.Color.Black
        Me.ExpiryDatePicker.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Center
        Me.ExpiryDatePicker.IsPopupCalendarOpen = False
        Me.ExpiryDatePicker.Location = New System.Drawing.Point(289, 7)
        Me.ExpiryDatePicker.MaxDate = New Date(9999, 12, 31, 0, 0, 0, 0)
        Me.ExpiryDatePicker.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ExpiryDatePicker.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.ExpiryDatePicker.MonthCalendar.ClearButtonVisible = True
        Me.ExpiryDatePicker.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.ExpiryDatePicker.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.ExpiryDatePicker.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.ExpiryDatePicker.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ExpiryDatePicker.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.ExpiryDatePicker.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.ExpiryDatePicker.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ExpiryDatePicker.MonthCalendar.DisplayMonth = New Date(2016, 4, 1, 0, 0, 0, 0)
        Me.ExpiryDatePicker.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.ExpiryDatePicker.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.ExpiryDatePicker.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.ExpiryDatePicker.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ExpiryDatePicker.MonthCalendar.TodayButtonVisible = True
        Me.ExpiryDatePicker.Name = "dtpJungji"
        Me.ExpiryDatePicker.Size = New System.Drawing.Size(120, 22)
        Me.ExpiryDatePicker.Style = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.ExpiryDatePicker.TabIndex = 383
        Me.ExpiryDatePicker.Value = New Date(9999, 12, 31, 0, 0, 0, 0)
        '
        'cmdEtc
        '
        Me.cmdEtc.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdEtc.ColorTable = DevComponents.DotNetBar.eButtonColor.Blue
        Me.cmdEtc.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdEtc.Location = New System.Drawing.Point(833, 3)
        Me.cmdEtc.Name = "cmdEtc"
        Me.cmdEtc.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(10)
        Me.cmdEtc.Size = New System.Drawing.Size(77, 29)
        Me.cmdEtc.Style = CType(6, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.cmdEtc.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.cmdCRAttribute등록, Me.btnOpen})
        Me.cmdEtc.Symbol = "57345"
        Me.cmdEtc.SymbolSet = DevComponents.DotNetBar.eSymbolSet.Material
        Me.cmdEtc.SymbolSize = 15.0!
        Me.cmdEtc.TabIndex = 368
        Me.cmdEtc.Text = "기초"
        Me.cmdEtc.TextColor = System.Drawing.Color.Black
        '
        'cmdCRAttribute등록
        '
        Me.cmdCRAttribute등록.Name = "cmdCRAttribute등록"
        Me.cmdCRAttribute등록.Text = "Attribute등록"
        '
        'btnOpen
        '
        Me.btnOpen.GlobalItem = False
        Me.btnOpen.Name = "btnOpen"
        Me.btnOpen.Text = "불러오기"
        '
        'cmbLClass
        '
        Me.cmbLClass.DisplayMember = "Text"
        Me.cmbLClass.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbLClass.FormattingEnabled = True
        Me.cmbLClass.ItemHeight = 17
        Me.cmbLClass.Location = New System.Drawing.Point(333, 4)
        Me.cmbLClass.Name = "cmbLClass"
        Me.cmbLClass.Size = New System.Drawing.Size(94, 23)
        Me.cmbLClass.Style = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.cmbLClass.TabIndex = 340
        '
        'LabelX4
        '
        Me.LabelX4.BackgroundStyle.BorderBottomWidth = 1
        Me.LabelX4.BackgroundStyle.BorderColor = System.Drawing.Color.Black
        Me.LabelX4.BackgroundStyle.BorderLeftWidth = 1
        Me.LabelX4.BackgroundStyle.BorderRightWidth = 1
        Me.LabelX4.BackgroundStyle.BorderTopWidth = 1
        Me.LabelX4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX4.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX4.ForeColor = System.Drawing.Color.Black
        Me.LabelX4.Location = New System.Drawing.Point(285, 5)
        Me.LabelX4.Name = "LabelX4"
        Me.LabelX4.Size = New System.Drawing.Size(50, 22)
        Me.LabelX4.TabIndex = 339
        Me.LabelX4.Tag = "-h"
        Me.LabelX4.Text = "대분류"
        Me.LabelX4.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'cmbClass
        '
        Me.cmbClass.DisplayMember = "Text"
        Me.cmbClass.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbClass.FormattingEnabled = True
        Me.cmbClass.ItemHeight = 17
        Me.cmbClass.Location = New System.Drawing.Point(480, 4)
        Me.cmbClass.Name = "cmbClass"
        Me.cmbClass.Size = New System.Drawing.Size(113, 23)
        Me.cmbClass.Style = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.cmbClass.TabIndex = 338
        '
        'LabelX5
        '
        Me.LabelX5.BackgroundStyle.BorderBottomWidth = 1
        Me.LabelX5.BackgroundStyle.BorderColor = System.Drawing.Color.Black
        Me.LabelX5.BackgroundStyle.BorderLeftWidth = 1
        Me.LabelX5.BackgroundStyle.BorderRightWidth = 1
        Me.LabelX5.BackgroundStyle.BorderTopWidth = 1
        Me.LabelX5.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX5.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX5.ForeColor = System.Drawing.Color.Black
        Me.LabelX5.Location = New System.Drawing.Point(431, 5)
        Me.LabelX5.Name = "LabelX5"
        Me.LabelX5.Size = New System.Drawing.Size(48, 22)
        Me.LabelX5.TabIndex = 337
        Me.LabelX5.Tag = "-h"
        Me.LabelX5.Text = "중분류"
        Me.LabelX5.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'LabelX1
        '
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX1.ForeColor = System.Drawing.Color.Black
        Me.LabelX1.Location = New System.Drawing.Point(3, 5)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(32, 22)
        Me.LabelX1.TabIndex = 4
        Me.LabelX1.Text = "코드"
        '
        'LabelX2
        '
        Me.LabelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX2.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX2.ForeColor = System.Drawing.Color.Black
        Me.LabelX2.Location = New System.Drawing.Point(100, 5)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(32, 22)
        Me.LabelX2.TabIndex = 5
        Me.LabelX2.Text = "명칭"
        '
        'txtFormName
        '
        Me.txtFormName.Border.Class = "TextBoxBorder"
        Me.txtFormName.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtFormName.DisabledBackColor = System.Drawing.Color.White
        Me.txtFormName.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtFormName.Location = New System.Drawing.Point(133, 5)
        Me.txtFormName.Name = "txtFormName"
        Me.txtFormName.PreventEnterBeep = True
        Me.txtFormName.Size = New System.Drawing.Size(147, 22)
        Me.txtFormName.TabIndex = 1
        '
        'txtForm
        '
        Me.txtForm.Border.Class = "TextBoxBorder"
        Me.txtForm.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtForm.DisabledBackColor = System.Drawing.Color.White
        Me.txtForm.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtForm.Location = New System.Drawing.Point(35, 5)
        Me.txtForm.Name = "txtForm"
        Me.txtForm.PreventEnterBeep = True
        Me.txtForm.Size = New System.Drawing.Size(62, 22)
        Me.txtForm.TabIndex = 0
        '
        'cmdExit
        '
        Me.cmdExit.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdExit.ColorTable = DevComponents.DotNetBar.eButtonColor.Blue
        Me.cmdExit.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdExit.Location = New System.Drawing.Point(1302, 3)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(10)
        Me.cmdExit.Size = New System.Drawing.Size(77, 29)
        Me.cmdExit.Style = CType(6, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.cmdExit.Symbol = ChrW(&HF011)
        Me.cmdExit.SymbolColor = System.Drawing.Color.Red
        Me.cmdExit.SymbolSize = 15.0!
        Me.cmdExit.TabIndex = 369
        Me.cmdExit.Text = "종료"
        Me.cmdExit.TextColor = System.Drawing.Color.Black
        '
        'cmdPreview
        '
        Me.cmdPreview.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdPreview.ColorTable = DevComponents.DotNetBar.eButtonColor.Blue
        Me.cmdPreview.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdPreview.Location = New System.Drawing.Point(1145, 3)
        Me.cmdPreview.Name = "cmdPreview"
        Me.cmdPreview.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(10)
        Me.cmdPreview.Size = New System.Drawing.Size(77, 29)
        Me.cmdPreview.Style = CType(8, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.cmdPreview.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnMargin})
        Me.cmdPreview.Symbol = ChrW(&HF108)
        Me.cmdPreview.SymbolSize = 15.0!
        Me.cmdPreview.TabIndex = 370
        Me.cmdPreview.Text = "미리" & vbCrLf & "보기"
        Me.cmdPreview.TextColor = System.Drawing.Color.Black
        '
        'btnMargin
        '
        Me.btnMargin.GlobalItem = False
        Me.btnMargin.Name = "btnMargin"
        Me.btnMargin.Text = "여백설정"
        '
        'cmdPrint
        '
        Me.cmdPrint.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdPrint.ColorTable = DevComponents.DotNetBar.eButtonColor.Blue
        Me.cmdPrint.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdPrint.Location = New System.Drawing.Point(1223, 3)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(10)
        Me.cmdPrint.Size = New System.Drawing.Size(77, 29)
        Me.cmdPrint.Style = CType(8, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.cmdPrint.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnPrintSet})
        Me.cmdPrint.Symbol = ChrW(&HF02F)
        Me.cmdPrint.SymbolSize = 15.0!
        Me.cmdPrint.TabIndex = 371
        Me.cmdPrint.Text = "출력"
        Me.cmdPrint.TextColor = System.Drawing.Color.Black
        '
        'btnPrintSet
        '
        Me.btnPrintSet.GlobalItem = False
        Me.btnPrintSet.Name = "btnPrintSet"
        Me.btnPrintSet.Text = "출력설정"
        '
        'cmdCancel
        '
        Me.cmdCancel.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdCancel.ColorTable = DevComponents.DotNetBar.eButtonColor.Blue
        Me.cmdCancel.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdCancel.Location = New System.Drawing.Point(1067, 3)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(10)
        Me.cmdCancel.Size = New System.Drawing.Size(77, 29)
        Me.cmdCancel.Style = CType(7, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.cmdCancel.Symbol = ChrW(&HF021)
        Me.cmdCancel.SymbolSize = 15.0!
        Me.cmdCancel.TabIndex = 372
        Me.cmdCancel.Text = "취소"
        Me.cmdCancel.TextColor = System.Drawing.Color.Black
        '
        'cmdDelete
        '
        Me.cmdDelete.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdDelete.ColorTable = DevComponents.DotNetBar.eButtonColor.Blue
        Me.cmdDelete.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdDelete.Location = New System.Drawing.Point(989, 3)
        Me.cmdDelete.Name = "cmdDelete"
        Me.cmdDelete.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(10)
        Me.cmdDelete.Size = New System.Drawing.Size(77, 29)
        Me.cmdDelete.Style = CType(7, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.cmdDelete.Symbol = ChrW(&HF014)
        Me.cmdDelete.SymbolSize = 15.0!
        Me.cmdDelete.TabIndex = 373
        Me.cmdDelete.Text = "삭제"
        Me.cmdDelete.TextColor = System.Drawing.Color.Black
        '
        'cmdSave
        '
        Me.cmdSave.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdSave.ColorTable = DevComponents.DotNetBar.eButtonColor.Blue
        Me.cmdSave.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdSave.Location = New System.Drawing.Point(911, 3)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(10)
        Me.cmdSave.Size = New System.Drawing.Size(77, 29)
        Me.cmdSave.Style = CType(7, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.cmdSave.Symbol = ChrW(&HF0C7)
        Me.cmdSave.SymbolSize = 15.0!
        Me.cmdSave.TabIndex = 367
        Me.cmdSave.Text = "저장"
        Me.cmdSave.TextColor = System.Drawing.Color.Black
        '
        'LabelX3
        '
        Me.LabelX3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX3.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX3.ForeColor = System.Drawing.Color.Black
        Me.LabelX3.Location = New System.Drawing.Point(3, 7)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(99, 22)
        Me.LabelX3.Style = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.LabelX3.TabIndex = 366
        Me.LabelX3.Text = "버전(시작일자)"
        Me.LabelX3.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'oflgXML
        '
        Me.oflgXML.FileName = "OpenFileDialog1"
        '
        'PanelEx3
        '
        Me.PanelEx3.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx3.ColorSchemeStyle = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.PanelEx3.Controls.Add(Me.chkJungjiList)
        Me.PanelEx3.Controls.Add(Me.BtnMultiline)
        Me.PanelEx3.Controls.Add(Me.ChkJadongBaepo)
        Me.PanelEx3.Controls.Add(Me.rtxtForm)
        Me.PanelEx3.Controls.Add(Me.ApplyDatePicker)
        Me.PanelEx3.Controls.Add(Me.imgForm)
        Me.PanelEx3.Controls.Add(Me.LabelX6)
        Me.PanelEx3.Controls.Add(Me.cmdEtc)
        Me.PanelEx3.Controls.Add(Me.ExpiryDatePicker)
        Me.PanelEx3.Controls.Add(Me.cmdSave)
        Me.PanelEx3.Controls.Add(Me.cmdDelete)
        Me.PanelEx3.Controls.Add(Me.LabelX3)
        Me.PanelEx3.Controls.Add(Me.cmdCancel)
        Me.PanelEx3.Controls.Add(Me.cmdExit)
        Me.PanelEx3.Controls.Add(Me.cmdPrint)
        Me.PanelEx3.Controls.Add(Me.cmdPreview)
        Me.PanelEx3.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx3.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx3.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx3.Name = "PanelEx3"
        Me.PanelEx3.Size = New System.Drawing.Size(1384, 36)
        Me.PanelEx3.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx3.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx3.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx3.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx3.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx3.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx3.Style.GradientAngle = 90
        Me.PanelEx3.TabIndex = 455
        '
        'chkJungjiList
        '
        Me.chkJungjiList.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkJungjiList.Location = New System.Drawing.Point(434, 6)
        Me.chkJungjiList.Name = "chkJungjiList"
        Me.chkJungjiList.Size = New System.Drawing.Size(100, 23)
        Me.chkJungjiList.Style = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.chkJungjiList.TabIndex = 388
        Me.chkJungjiList.Text = "정지서식제외"
        Me.chkJungjiList.Visible = False
        '
        'BtnMultiline
        '
        Me.BtnMultiline.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.BtnMultiline.ColorTable = DevComponents.DotNetBar.eButtonColor.Blue
        Me.BtnMultiline.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.BtnMultiline.Location = New System.Drawing.Point(635, 4)
        Me.BtnMultiline.Name = "BtnMultiline"
        Me.BtnMultiline.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(10)
        Me.BtnMultiline.Size = New System.Drawing.Size(75, 29)
        Me.BtnMultiline.Style = CType(7, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.BtnMultiline.SymbolSize = 15.0!
        Me.BtnMultiline.TabIndex = 387
        Me.BtnMultiline.Text = "여러줄입력"
        Me.BtnMultiline.TextColor = System.Drawing.Color.Black
        '
        'ChkJadongBaepo
        '
        Me.ChkJadongBaepo.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ChkJadongBaepo.Location = New System.Drawing.Point(727, 7)
        Me.ChkJadongBaepo.Name = "ChkJadongBaepo"
        Me.ChkJadongBaepo.Size = New System.Drawing.Size(100, 23)
        Me.ChkJadongBaepo.Style = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.ChkJadongBaepo.TabIndex = 386
        Me.ChkJadongBaepo.Text = "자동배포유무"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(225, 235, 245)
        Me.Panel1.Controls.Add(Me.PanelEx2)
        Me.Panel1.Controls.Add(Me.ItemPanel1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 36)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1384, 38)
        Me.Panel1.TabIndex = 456
        '
        'PanelEx2
        '
        Me.PanelEx2.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx2.ColorSchemeStyle = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.PanelEx2.Controls.Add(Me.LabelX1)
        Me.PanelEx2.Controls.Add(Me.cmbLClass)
        Me.PanelEx2.Controls.Add(Me.LabelX5)
        Me.PanelEx2.Controls.Add(Me.LabelX2)
        Me.PanelEx2.Controls.Add(Me.txtForm)
        Me.PanelEx2.Controls.Add(Me.cmbClass)
        Me.PanelEx2.Controls.Add(Me.txtFormName)
        Me.PanelEx2.Controls.Add(Me.LabelX4)
        Me.PanelEx2.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx2.Location = New System.Drawing.Point(3, 2)
        Me.PanelEx2.Name = "PanelEx2"
        Me.PanelEx2.Size = New System.Drawing.Size(596, 33)
        Me.PanelEx2.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx2.Style.BackColor1.Color = System.Drawing.Color.White
        Me.PanelEx2.Style.BackColor2.Color = System.Drawing.Color.White
        Me.PanelEx2.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx2.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx2.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx2.Style.GradientAngle = 90
        Me.PanelEx2.TabIndex = 439
        '
        'ItemPanel1
        '
        Me.ItemPanel1.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.ItemPanel1.BackgroundStyle.Class = "ItemPanel"
        Me.ItemPanel1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ItemPanel1.ContainerControlProcessDialogKey = True
        Me.ItemPanel1.DragDropSupport = True
        Me.ItemPanel1.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btLeft, Me.btCenter, Me.btRight, Me.btTop, Me.btMiddle, Me.btBottom, Me.btMerge, Me.btSplit, Me.btFont, Me.ButtonItem10, Me.btRowAdd, Me.btColAdd, Me.btRowDel, Me.btColDel, Me.btRowHeight, Me.btColWidth, Me.ButtonItem21, Me.cmbBorder, Me.ButtonItem27, Me.btnFormula, Me.btnAttibuteClear})
        Me.ItemPanel1.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
        Me.ItemPanel1.Location = New System.Drawing.Point(605, 2)
        Me.ItemPanel1.Name = "ItemPanel1"
        Me.ItemPanel1.Size = New System.Drawing.Size(776, 33)
        Me.ItemPanel1.TabIndex = 435
        Me.ItemPanel1.Text = "ItemPanel1"
        '
        'btLeft
        '
        Me.btLeft.Icon = CType(resources.GetObject("btLeft.Icon"), System.Drawing.Icon)
        Me.btLeft.Name = "btLeft"
        Me.btLeft.Text = "ButtonItem1"
        Me.btLeft.Tooltip = "왼쪽맞춤"
        '
        'btCenter
        '
        Me.btCenter.Icon = CType(resources.GetObject("btCenter.Icon"), System.Drawing.Icon)
        Me.btCenter.Name = "btCenter"
        Me.btCenter.Text = "ButtonItem2"
        Me.btCenter.Tooltip = "가운데맞춤"
        '
        'btRight
        '
        Me.btRight.Icon = CType(resources.GetObject("btRight.Icon"), System.Drawing.Icon)
        Me.btRight.Name = "btRight"
        Me.btRight.Text = "ButtonItem3"
        Me.btRight.Tooltip = "오른쪽맞춤"
        '
        'btTop
        '
        Me.btTop.Icon = CType(resources.GetObject("btTop.Icon"), System.Drawing.Icon)
        Me.btTop.Name = "btTop"
        Me.btTop.Text = "ButtonItem4"
        Me.btTop.Tooltip = "위쪽맞춤"
        '
        'btMiddle
        '
        Me.btMiddle.Icon = CType(resources.GetObject("btMiddle.Icon"), System.Drawing.Icon)
        Me.btMiddle.Name = "btMiddle"
        Me.btMiddle.Text = "ButtonItem5"
        Me.btMiddle.Tooltip = "중간맞춤"
        '
        'btBottom
        '
        Me.btBottom.Icon = CType(resources.GetObject("btBottom.Icon"), System.Drawing.Icon)
        Me.btBottom.Name = "btBottom"
        Me.btBottom.Text = "ButtonItem6"
        Me.btBottom.Tooltip = "아래쪽맞춤"
        '
        'btMerge
        '
        Me.btMerge.Icon = CType(resources.GetObject("btMerge.Icon"), System.Drawing.Icon)
        Me.btMerge.Name = "btMerge"
        Me.btMerge.Text = "ButtonItem7"
        Me.btMerge.Tooltip = "셀병합"
        '
        'btSplit
        '
        Me.btSplit.Icon = CType(resources.GetObject("btSplit.Icon"), System.Drawing.Icon)
        Me.btSplit.Name = "btSplit"
        Me.btSplit.Text = "ButtonItem8"
        Me.btSplit.Tooltip = "셀병합취소"
        '
        'btFont
        '
        Me.btFont.Icon = CType(resources.GetObject("btFont.Icon"), System.Drawing.Icon)
        Me.btFont.Name = "btFont"
        Me.btFont.Text = "ButtonItem9"
        Me.btFont.Tooltip = "글꼴"
        '
        'ButtonItem10
        '
        Me.ButtonItem10.Icon = CType(resources.GetObject("ButtonItem10.Icon"), System.Drawing.Icon)
        Me.ButtonItem10.Name = "ButtonItem10"
        Me.ButtonItem10.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btBackColor, Me.btForeColor})
        Me.ButtonItem10.Text = "ButtonItem10"
        '
        'btBackColor
        '
        Me.btBackColor.Name = "btBackColor"
        Me.btBackColor.Text = "Back Color"
        '
        'btForeColor
        '
        Me.btForeColor.Name = "btForeColor"
        Me.btForeColor.Text = "Fore Color"
        '
        'btRowAdd
        '
        Me.btRowAdd.Icon = CType(resources.GetObject("btRowAdd.Icon"), System.Drawing.Icon)
        Me.btRowAdd.Name = "btRowAdd"
        Me.btRowAdd.Text = "ButtonItem13"
        Me.btRowAdd.Tooltip = "행추가"
        '
        'btColAdd
        '
        Me.btColAdd.Icon = CType(resources.GetObject("btColAdd.Icon"), System.Drawing.Icon)
        Me.btColAdd.Name = "btColAdd"
        Me.btColAdd.Text = "ButtonItem14"
        Me.btColAdd.Tooltip = "열추가"
        '
        'btRowDel
        '
        Me.btRowDel.Icon = CType(resources.GetObject("btRowDel.Icon"), System.Drawing.Icon)
        Me.btRowDel.Name = "btRowDel"
        Me.btRowDel.Text = "ButtonItem15"
        Me.btRowDel.Tooltip = "행삭제"
        '
        'btColDel
        '
        Me.btColDel.Icon = CType(resources.GetObject("btColDel.Icon"), System.Drawing.Icon)
        Me.btColDel.Name = "btColDel"
        Me.btColDel.Text = "ButtonItem16"
        Me.btColDel.Tooltip = "열삭제"
        '
        'btRowHeight
        '
        Me.btRowHeight.Icon = CType(resources.GetObject("btRowHeight.Icon"), System.Drawing.Icon)
        Me.btRowHeight.Name = "btRowHeight"
        Me.btRowHeight.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btMaxRows})
        Me.btRowHeight.Text = "ButtonItem17"
        Me.btRowHeight.Tooltip = "행높이"
        '
        'btMaxRows
        '
        Me.btMaxRows.Name = "btMaxRows"
        Me.btMaxRows.Text = "MaxRows"
        '
        'btColWidth
        '
        Me.btColWidth.Icon = CType(resources.GetObject("btColWidth.Icon"), System.Drawing.Icon)
        Me.btColWidth.Name = "btColWidth"
        Me.btColWidth.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btMaxCols})
        Me.btColWidth.Text = "ButtonItem19"
        Me.btColWidth.Tooltip = "열너비"
        '
        'btMaxCols
        '
        Me.btMaxCols.Name = "btMaxCols"
        Me.btMaxCols.Text = "MaxCols"
        '
        'ButtonItem21
        '
        Me.ButtonItem21.Icon = CType(resources.GetObject("ButtonItem21.Icon"), System.Drawing.Icon)
        Me.ButtonItem21.Name = "ButtonItem21"
        Me.ButtonItem21.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btLeftLine, Me.btRightLine, Me.btTopLine, Me.btBottomLine, Me.btOutLine})
        Me.ButtonItem21.Text = "ButtonItem21"
        '
        'btLeftLine
        '
        Me.btLeftLine.Name = "btLeftLine"
        Me.btLeftLine.Text = "Left"
        '
        'btRightLine
        '
        Me.btRightLine.Name = "btRightLine"
        Me.btRightLine.Text = "Right"
        '
        'btTopLine
        '
        Me.btTopLine.Name = "btTopLine"
        Me.btTopLine.Text = "Top"
        '
        'btBottomLine
        '
        Me.btBottomLine.Name = "btBottomLine"
        Me.btBottomLine.Text = "Bottom"
        '
        'btOutLine
        '
        Me.btOutLine.Name = "btOutLine"
        Me.btOutLine.Text = "OutLine"
        '
        'cmbBorder
        '
        Me.cmbBorder.DropDownHeight = 107
        Me.cmbBorder.ItemHeight = 17
        Me.cmbBorder.Name = "cmbBorder"
        '
        'ButtonItem27
        '
        Me.ButtonItem27.Icon = CType(resources.GetObject("ButtonItem27.Icon"), System.Drawing.Icon)
        Me.ButtonItem27.Name = "ButtonItem27"
        Me.ButtonItem27.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btLeftLineDel, Me.btRightLineDel, Me.btTopLineDel, Me.btBottomLineDel, Me.btOutLineDel})
        Me.ButtonItem27.Text = "ButtonItem27"
        '
        'btLeftLineDel
        '
        Me.btLeftLineDel.Name = "btLeftLineDel"
        Me.btLeftLineDel.Text = "Left"
        '
        'btRightLineDel
        '
        Me.btRightLineDel.Name = "btRightLineDel"
        Me.btRightLineDel.Text = "Right"
        '
        'btTopLineDel
        '
        Me.btTopLineDel.Name = "btTopLineDel"
        Me.btTopLineDel.Text = "Top"
        '
        'btBottomLineDel
        '
        Me.btBottomLineDel.Name = "btBottomLineDel"
        Me.btBottomLineDel.Text = "Bottom"
        '
        'btOutLineDel
        '
        Me.btOutLineDel.Name = "btOutLineDel"
        Me.btOutLineDel.Text = "OutLine"
        '
        'btnFormula
        '
        Me.btnFormula.AutoCheckOnClick = True
        Me.btnFormula.ForeColor = System.Drawing.Color.Blue
        Me.btnFormula.Name = "btnFormula"
        Me.btnFormula.Text = "수식"
        '
        'btnAttibuteClear
        '
        Me.btnAttibuteClear.Name = "btnAttibuteClear"
        Me.btnAttibuteClear.Symbol = ChrW(&HF014)
        Me.btnAttibuteClear.SymbolColor = System.Drawing.Color.Red
        Me.btnAttibuteClear.SymbolSize = 14.0!
        Me.btnAttibuteClear.Tooltip = "Attribute제거"
        '
        'sprFormList
        '
        Me.sprFormList.AccessibleDescription = ""
        Me.sprFormList.BackColor = System.Drawing.Color.FromArgb(255, 255, 255)
        Me.sprFormList.Dock = System.Windows.Forms.DockStyle.Left
        Me.sprFormList.FocusRenderer = enhancedFocusIndicatorRenderer1
        Me.sprFormList.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprFormList.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprFormList.HorizontalScrollBar.Name = ""
        Me.sprFormList.HorizontalScrollBar.Renderer = enhancedScrollBarRenderer1
        Me.sprFormList.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.AsNeeded
        Me.sprFormList.Location = New System.Drawing.Point(0, 74)
        Me.sprFormList.Name = "sprFormList"
        namedStyle1.BackColor = System.Drawing.Color.FromArgb(211, 220, 233)
        namedStyle1.ForeColor = System.Drawing.SystemColors.ControlText
        namedStyle1.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        enhancedColumnHeaderRenderer1.BackColor = System.Drawing.Color.Empty
        enhancedColumnHeaderRenderer1.BackColor2 = System.Drawing.Color.Empty
        enhancedColumnHeaderRenderer1.DarkColor = System.Drawing.Color.Empty
        enhancedColumnHeaderRenderer1.Font = Nothing
        enhancedColumnHeaderRenderer1.ForeColor = System.Drawing.Color.Empty
        enhancedColumnHeaderRenderer1.HorizontalAlignment = FarPoint.Win.HorizontalAlignment.Left
        enhancedColumnHeaderRenderer1.LightColor = System.Drawing.Color.Empty
        enhancedColumnHeaderRenderer1.Name = Nothing
        enhancedColumnHeaderRenderer1.TextRotationAngle = 0R
        enhancedColumnHeaderRenderer1.VerticalAlignment = FarPoint.Win.VerticalAlignment.Top
        namedStyle1.Renderer = enhancedColumnHeaderRenderer1
        namedStyle1.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        namedStyle2.BackColor = System.Drawing.Color.FromArgb(211, 220, 233)
        filterBarCellType1.FormatString = ""
        namedStyle2.CellType = filterBarCellType1
        namedStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        namedStyle2.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        namedStyle2.Renderer = filterBarCellType1
        namedStyle2.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        namedStyle3.BackColor = System.Drawing.Color.FromArgb(211, 220, 233)
        namedStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        namedStyle3.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        enhancedColumnHeaderRenderer2.BackColor = System.Drawing.Color.Empty
        enhancedColumnHeaderRenderer2.BackColor2 = System.Drawing.Color.Empty
        enhancedColumnHeaderRenderer2.DarkColor = System.Drawing.Color.Empty
        enhancedColumnHeaderRenderer2.Font = Nothing
        enhancedColumnHeaderRenderer2.ForeColor = System.Drawing.Color.Empty
        enhancedColumnHeaderRenderer2.HorizontalAlignment = FarPoint.Win.HorizontalAlignment.Left
        enhancedColumnHeaderRenderer2.LightColor = System.Drawing.Color.Empty
        enhancedColumnHeaderRenderer2.Name = Nothing
        enhancedColumnHeaderRenderer2.TextRotationAngle = 0R
        enhancedColumnHeaderRenderer2.VerticalAlignment = FarPoint.Win.VerticalAlignment.Top
        namedStyle3.Renderer = enhancedColumnHeaderRenderer2
        namedStyle3.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        namedStyle4.BackColor = System.Drawing.Color.FromArgb(228, 236, 247)
        namedStyle4.ForeColor = System.Drawing.SystemColors.ControlText
        namedStyle4.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        enhancedRowHeaderRenderer1.BackColor = System.Drawing.Color.Empty
        enhancedRowHeaderRenderer1.BackColor2 = System.Drawing.Color.Empty
        enhancedRowHeaderRenderer1.DarkColor = System.Drawing.Color.Empty
        enhancedRowHeaderRenderer1.Font = Nothing
        enhancedRowHeaderRenderer1.ForeColor = System.Drawing.Color.Empty
        enhancedRowHeaderRenderer1.HorizontalAlignment = FarPoint.Win.HorizontalAlignment.Left
        enhancedRowHeaderRenderer1.LightColor = System.Drawing.Color.Empty
        enhancedRowHeaderRenderer1.Name = Nothing
        enhancedRowHeaderRenderer1.TextRotationAngle = 0R
        enhancedRowHeaderRenderer1.VerticalAlignment = FarPoint.Win.VerticalAlignment.Top
        namedStyle4.Renderer = enhancedRowHeaderRenderer1
        namedStyle4.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        namedStyle5.BackColor = System.Drawing.Color.FromArgb(169, 196, 233)
        namedStyle5.ForeColor = System.Drawing.SystemColors.ControlText
        namedStyle5.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        namedStyle5.Renderer = enhancedCornerRenderer1
        namedStyle5.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        namedStyle6.BackColor = System.Drawing.Color.Empty
        namedStyle6.CellType = generalCellType1
        namedStyle6.ForeColor = System.Drawing.SystemColors.WindowText
        namedStyle6.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        namedStyle6.Renderer = generalCellType1
        namedStyle6.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprFormList.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprFormList_Sheet1, Me.sprFormList_Sheet2})
        Me.sprFormList.Size = New System.Drawing.Size(285, 856)
        Me.sprFormList.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2007
        Me.sprFormList.NamedStyles.AddRange(New FarPoint.Win.Spread.NamedStyle() {namedStyle1, namedStyle2, namedStyle3, namedStyle4, namedStyle5, namedStyle6})
        Me.sprFormList.TabIndex = 463
        Me.sprFormList.TabStripPolicy = FarPoint.Win.Spread.TabStripPolicy.AsNeeded
        Me.sprFormList.TabStripRatio = 0.880028228652082R
        Me.sprFormList.VerticalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.AsNeeded
        '
        'sprFormList_Sheet1
        '
        Me.sprFormList_Sheet1.Reset()
        Me.sprFormList_Sheet1.SheetName = "전체"
        Me.sprFormList_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprFormList_Sheet1.ColumnCount = 3
        Me.sprFormList_Sheet1.RowCount = 100
        Me.sprFormList_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.sprFormList_Sheet1.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprFormList_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprFormList_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprFormList_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprFormList_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprFormList_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterEnhanced"
        Me.sprFormList_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprFormList_Sheet1.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprFormList_Sheet1.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprFormList_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprFormList_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprFormList_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprFormList_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprFormList_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprFormList_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprFormList_Sheet1.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprFormList_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "서식명"
        Me.sprFormList_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "서식코드"
        Me.sprFormList_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "버전"
        Me.sprFormList_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprFormList_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprFormList_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprFormList_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprFormList_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprFormList_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderEnhanced"
        Me.sprFormList_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprFormList_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprFormList_Sheet1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprFormList_Sheet1.Columns.Get(0).Font = New System.Drawing.Font("돋움", 9.0!)
        Me.sprFormList_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprFormList_Sheet1.Columns.Get(0).Label = "서식명"
        Me.sprFormList_Sheet1.Columns.Get(0).Locked = True
        Me.sprFormList_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprFormList_Sheet1.Columns.Get(0).Width = 100.0!
        Me.sprFormList_Sheet1.Columns.Get(1).Font = New System.Drawing.Font("돋움", 9.0!)
        Me.sprFormList_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprFormList_Sheet1.Columns.Get(1).Label = "서식코드"
        Me.sprFormList_Sheet1.Columns.Get(1).Locked = True
        Me.sprFormList_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprFormList_Sheet1.Columns.Get(1).Width = 70.0!
        Me.sprFormList_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprFormList_Sheet1.Columns.Get(2).Label = "버전"
        Me.sprFormList_Sheet1.Columns.Get(2).Locked = True
        Me.sprFormList_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprFormList_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprFormList_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprFormList_Sheet1.DefaultStyle.Locked = False
        Me.sprFormList_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprFormList_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprFormList_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprFormList_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprFormList_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprFormList_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarEnhanced"
        Me.sprFormList_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprFormList_Sheet1.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprFormList_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.FromArgb(228, 236, 247)
        Me.sprFormList_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.sprFormList_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprFormList_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprFormList_Sheet1.FilterBarHeaderStyle.Parent = "RowHeaderEnhanced"
        Me.sprFormList_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprFormList_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprFormList_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.ExtendedSelect
        Me.sprFormList_Sheet1.Protect = True
        Me.sprFormList_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprFormList_Sheet1.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprFormList_Sheet1.RowHeader.Columns.Get(0).Width = 33.0!
        Me.sprFormList_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprFormList_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprFormList_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprFormList_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprFormList_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderEnhanced"
        Me.sprFormList_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprFormList_Sheet1.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprFormList_Sheet1.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprFormList_Sheet1.SelectionPolicy = FarPoint.Win.Spread.Model.SelectionPolicy.MultiRange
        Me.sprFormList_Sheet1.SelectionUnit = FarPoint.Win.Spread.Model.SelectionUnit.Row
        Me.sprFormList_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprFormList_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprFormList_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprFormList_Sheet1.SheetCornerStyle.Locked = False
        Me.sprFormList_Sheet1.SheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprFormList_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprFormList_Sheet1.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprFormList_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'sprFormList_Sheet2
        '
        Me.sprFormList_Sheet2.Reset()
        Me.sprFormList_Sheet2.SheetName = "배포버전"
        Me.sprFormList_Sheet2.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprFormList_Sheet2.ColumnCount = 3
        Me.sprFormList_Sheet2.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.sprFormList_Sheet2.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprFormList_Sheet2.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprFormList_Sheet2.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprFormList_Sheet2.ColumnFooter.DefaultStyle.Locked = False
        Me.sprFormList_Sheet2.ColumnFooter.DefaultStyle.Parent = "ColumnFooterEnhanced"
        Me.sprFormList_Sheet2.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprFormList_Sheet2.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprFormList_Sheet2.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprFormList_Sheet2.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprFormList_Sheet2.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprFormList_Sheet2.ColumnFooterSheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprFormList_Sheet2.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprFormList_Sheet2.ColumnHeader.Cells.Get(0, 0).Value = "서식명"
        Me.sprFormList_Sheet2.ColumnHeader.Cells.Get(0, 1).Value = "서식코드"
        Me.sprFormList_Sheet2.ColumnHeader.Cells.Get(0, 2).Value = "버전"
        Me.sprFormList_Sheet2.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprFormList_Sheet2.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprFormList_Sheet2.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprFormList_Sheet2.ColumnHeader.DefaultStyle.Locked = False
        Me.sprFormList_Sheet2.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderEnhanced"
        Me.sprFormList_Sheet2.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprFormList_Sheet2.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprFormList_Sheet2.Columns.Get(0).Font = New System.Drawing.Font("돋움", 9.0!)
        Me.sprFormList_Sheet2.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprFormList_Sheet2.Columns.Get(0).Label = "서식명"
        Me.sprFormList_Sheet2.Columns.Get(0).Locked = True
        Me.sprFormList_Sheet2.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprFormList_Sheet2.Columns.Get(0).Width = 100.0!
        Me.sprFormList_Sheet2.Columns.Get(1).Font = New System.Drawing.Font("돋움", 9.0!)
        Me.sprFormList_Sheet2.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprFormList_Sheet2.Columns.Get(1).Label = "서식코드"
        Me.sprFormList_Sheet2.Columns.Get(1).Locked = True
        Me.sprFormList_Sheet2.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprFormList_Sheet2.Columns.Get(1).Width = 70.0!
        Me.sprFormList_Sheet2.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprFormList_Sheet2.Columns.Get(2).Label = "버전"
        Me.sprFormList_Sheet2.Columns.Get(2).Locked = True
        Me.sprFormList_Sheet2.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprFormList_Sheet2.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprFormList_Sheet2.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprFormList_Sheet2.DefaultStyle.Locked = False
        Me.sprFormList_Sheet2.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprFormList_Sheet2.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprFormList_Sheet2.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprFormList_Sheet2.FilterBar.DefaultStyle.Locked = False
        Me.sprFormList_Sheet2.FilterBar.DefaultStyle.Parent = "FilterBarEnhanced"
        Me.sprFormList_Sheet2.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprFormList_Sheet2.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.sprFormList_Sheet2.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprFormList_Sheet2.FilterBarHeaderStyle.Locked = False
        Me.sprFormList_Sheet2.FilterBarHeaderStyle.Parent = "RowHeaderEnhanced"
        Me.sprFormList_Sheet2.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprFormList_Sheet2.OperationMode = FarPoint.Win.Spread.OperationMode.SingleSelect
        Me.sprFormList_Sheet2.Protect = True
        Me.sprFormList_Sheet2.RowHeader.Columns.Default.Resizable = False
        Me.sprFormList_Sheet2.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprFormList_Sheet2.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprFormList_Sheet2.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprFormList_Sheet2.RowHeader.DefaultStyle.Locked = False
        Me.sprFormList_Sheet2.RowHeader.DefaultStyle.Parent = "RowHeaderEnhanced"
        Me.sprFormList_Sheet2.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprFormList_Sheet2.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprFormList_Sheet2.SelectionPolicy = FarPoint.Win.Spread.Model.SelectionPolicy.Single
        Me.sprFormList_Sheet2.SelectionUnit = FarPoint.Win.Spread.Model.SelectionUnit.Row
        Me.sprFormList_Sheet2.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprFormList_Sheet2.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprFormList_Sheet2.SheetCornerStyle.Locked = False
        Me.sprFormList_Sheet2.SheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprFormList_Sheet2.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprFormList_Sheet2.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprFormList_Sheet2.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.sprAttribute)
        Me.Panel2.Controls.Add(Me.Panel3)
        Me.Panel2.Controls.Add(Me.sprAttr)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel2.Location = New System.Drawing.Point(1128, 74)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(256, 856)
        Me.Panel2.TabIndex = 464
        '
        'sprAttribute
        '
        Me.sprAttribute.AccessibleDescription = "sprAttribute, Sheet1, Row 0, Column 0, "
        Me.sprAttribute.BackColor = System.Drawing.Color.FromArgb(255, 255, 255)
        Me.sprAttribute.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprAttribute.FocusRenderer = enhancedFocusIndicatorRenderer1
        Me.sprAttribute.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprAttribute.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprAttribute.HorizontalScrollBar.Name = ""
        Me.sprAttribute.HorizontalScrollBar.Renderer = enhancedScrollBarRenderer2
        Me.sprAttribute.Location = New System.Drawing.Point(0, 261)
        Me.sprAttribute.Name = "sprAttribute"
        Me.sprAttribute.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprAttribute_Sheet1})
        Me.sprAttribute.Size = New System.Drawing.Size(256, 379)
        Me.sprAttribute.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2007
        Me.sprAttribute.TabIndex = 385
        '
        'sprAttribute_Sheet1
        '
        Me.sprAttribute_Sheet1.Reset()
        Me.sprAttribute_Sheet1.SheetName = "Sheet1"
        Me.sprAttribute_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprAttribute_Sheet1.ColumnCount = 14
        Me.sprAttribute_Sheet1.RowCount = 999
        Me.sprAttribute_Sheet1.RowHeader.ColumnCount = 0
        Me.sprAttribute_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.sprAttribute_Sheet1.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprAttribute_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprAttribute_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprAttribute_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprAttribute_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprAttribute_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterEnhanced"
        Me.sprAttribute_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprAttribute_Sheet1.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprAttribute_Sheet1.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprAttribute_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprAttribute_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprAttribute_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprAttribute_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprAttribute_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprAttribute_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprAttribute_Sheet1.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprAttribute_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "항목"
        Me.sprAttribute_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "Type"
        Me.sprAttribute_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "Row"
        Me.sprAttribute_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "Col"
        Me.sprAttribute_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "크기"
        Me.sprAttribute_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "코드"
        Me.sprAttribute_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "Items"
        Me.sprAttribute_Sheet1.ColumnHeader.Cells.Get(0, 7).Value = "Idx"
        Me.sprAttribute_Sheet1.ColumnHeader.Cells.Get(0, 8).Value = "enc"
        Me.sprAttribute_Sheet1.ColumnHeader.Cells.Get(0, 9).Value = "줄"
        Me.sprAttribute_Sheet1.ColumnHeader.Cells.Get(0, 10).Value = "X좌표"
        Me.sprAttribute_Sheet1.ColumnHeader.Cells.Get(0, 11).Value = "Y좌표"
        Me.sprAttribute_Sheet1.ColumnHeader.Cells.Get(0, 12).Value = "Width"
        Me.sprAttribute_Sheet1.ColumnHeader.Cells.Get(0, 13).Value = "Height"
        Me.sprAttribute_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprAttribute_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprAttribute_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprAttribute_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprAttribute_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprAttribute_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderEnhanced"
        Me.sprAttribute_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprAttribute_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprAttribute_Sheet1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprAttribute_Sheet1.Columns.Get(0).Font = New System.Drawing.Font("돋움", 9.0!)
        Me.sprAttribute_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprAttribute_Sheet1.Columns.Get(0).Label = "항목"
        Me.sprAttribute_Sheet1.Columns.Get(0).Tag = "항목"
        Me.sprAttribute_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprAttribute_Sheet1.Columns.Get(0).Width = 100.0!
        Me.sprAttribute_Sheet1.Columns.Get(1).Font = New System.Drawing.Font("돋움", 9.0!)
        Me.sprAttribute_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprAttribute_Sheet1.Columns.Get(1).Label = "Type"
        Me.sprAttribute_Sheet1.Columns.Get(1).Tag = "Type"
        Me.sprAttribute_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprAttribute_Sheet1.Columns.Get(2).Font = New System.Drawing.Font("돋움", 9.0!)
        Me.sprAttribute_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprAttribute_Sheet1.Columns.Get(2).Label = "Row"
        Me.sprAttribute_Sheet1.Columns.Get(2).Tag = "Row"
        Me.sprAttribute_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprAttribute_Sheet1.Columns.Get(2).Width = 35.0!
        Me.sprAttribute_Sheet1.Columns.Get(3).Font = New System.Drawing.Font("돋움", 9.0!)
        Me.sprAttribute_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprAttribute_Sheet1.Columns.Get(3).Label = "Col"
        Me.sprAttribute_Sheet1.Columns.Get(3).Tag = "Col"
        Me.sprAttribute_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprAttribute_Sheet1.Columns.Get(3).Width = 35.0!
        Me.sprAttribute_Sheet1.Columns.Get(4).Font = New System.Drawing.Font("돋움", 9.0!)
        Me.sprAttribute_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprAttribute_Sheet1.Columns.Get(4).Label = "크기"
        Me.sprAttribute_Sheet1.Columns.Get(4).Tag = "크기"
        Me.sprAttribute_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprAttribute_Sheet1.Columns.Get(4).Width = 45.0!
        Me.sprAttribute_Sheet1.Columns.Get(5).Font = New System.Drawing.Font("돋움", 9.0!)
        Me.sprAttribute_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprAttribute_Sheet1.Columns.Get(5).Label = "코드"
        Me.sprAttribute_Sheet1.Columns.Get(5).Tag = "코드"
        Me.sprAttribute_Sheet1.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprAttribute_Sheet1.Columns.Get(5).Width = 85.0!
        Me.sprAttribute_Sheet1.Columns.Get(6).Font = New System.Drawing.Font("돋움", 9.0!)
        Me.sprAttribute_Sheet1.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprAttribute_Sheet1.Columns.Get(6).Label = "Items"
        Me.sprAttribute_Sheet1.Columns.Get(6).Tag = "Items"
        Me.sprAttribute_Sheet1.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprAttribute_Sheet1.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprAttribute_Sheet1.Columns.Get(7).Label = "Idx"
        Me.sprAttribute_Sheet1.Columns.Get(7).Tag = "Idx"
        Me.sprAttribute_Sheet1.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprAttribute_Sheet1.Columns.Get(7).Width = 35.0!
        Me.sprAttribute_Sheet1.Columns.Get(8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprAttribute_Sheet1.Columns.Get(8).Label = "enc"
        Me.sprAttribute_Sheet1.Columns.Get(8).Tag = "enc"
        Me.sprAttribute_Sheet1.Columns.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprAttribute_Sheet1.Columns.Get(8).Width = 30.0!
        Me.sprAttribute_Sheet1.Columns.Get(9).Label = "줄"
        Me.sprAttribute_Sheet1.Columns.Get(9).Tag = "줄"
        Me.sprAttribute_Sheet1.Columns.Get(9).Width = 31.0!
        Me.sprAttribute_Sheet1.Columns.Get(10).Label = "X좌표"
        Me.sprAttribute_Sheet1.Columns.Get(10).Tag = "X좌표"
        Me.sprAttribute_Sheet1.Columns.Get(10).Width = 40.0!
        Me.sprAttribute_Sheet1.Columns.Get(11).Label = "Y좌표"
        Me.sprAttribute_Sheet1.Columns.Get(11).Tag = "Y좌표"
        Me.sprAttribute_Sheet1.Columns.Get(11).Width = 40.0!
        Me.sprAttribute_Sheet1.Columns.Get(12).Label = "Width"
        Me.sprAttribute_Sheet1.Columns.Get(12).Tag = "Width"
        Me.sprAttribute_Sheet1.Columns.Get(12).Width = 40.0!
        Me.sprAttribute_Sheet1.Columns.Get(13).Label = "Height"
        Me.sprAttribute_Sheet1.Columns.Get(13).Tag = "Height"
        Me.sprAttribute_Sheet1.Columns.Get(13).Width = 41.0!
        Me.sprAttribute_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprAttribute_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprAttribute_Sheet1.DefaultStyle.Locked = False
        Me.sprAttribute_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprAttribute_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprAttribute_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprAttribute_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprAttribute_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprAttribute_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarEnhanced"
        Me.sprAttribute_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprAttribute_Sheet1.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprAttribute_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.FromArgb(228, 236, 247)
        Me.sprAttribute_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.sprAttribute_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprAttribute_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprAttribute_Sheet1.FilterBarHeaderStyle.Parent = "RowHeaderEnhanced"
        enhancedRowHeaderRenderer2.BackColor = System.Drawing.SystemColors.Control
        enhancedRowHeaderRenderer2.BackColor2 = System.Drawing.Color.Empty
        enhancedRowHeaderRenderer2.DarkColor = System.Drawing.Color.Empty
        enhancedRowHeaderRenderer2.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        enhancedRowHeaderRenderer2.ForeColor = System.Drawing.SystemColors.ControlText
        enhancedRowHeaderRenderer2.HorizontalAlignment = FarPoint.Win.HorizontalAlignment.Left
        enhancedRowHeaderRenderer2.LightColor = System.Drawing.Color.Empty
        enhancedRowHeaderRenderer2.Name = "EnhancedRowHeaderRenderer11"
        enhancedRowHeaderRenderer2.TextRotationAngle = 0R
        enhancedRowHeaderRenderer2.VerticalAlignment = FarPoint.Win.VerticalAlignment.Top
        Me.sprAttribute_Sheet1.FilterBarHeaderStyle.Renderer = enhancedRowHeaderRenderer2
        Me.sprAttribute_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprAttribute_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprAttribute_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.ExtendedSelect
        Me.sprAttribute_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprAttribute_Sheet1.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprAttribute_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprAttribute_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprAttribute_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprAttribute_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprAttribute_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderEnhanced"
        Me.sprAttribute_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprAttribute_Sheet1.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprAttribute_Sheet1.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprAttribute_Sheet1.SelectionPolicy = FarPoint.Win.Spread.Model.SelectionPolicy.MultiRange
        Me.sprAttribute_Sheet1.SelectionUnit = FarPoint.Win.Spread.Model.SelectionUnit.Row
        Me.sprAttribute_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprAttribute_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprAttribute_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprAttribute_Sheet1.SheetCornerStyle.Locked = False
        Me.sprAttribute_Sheet1.SheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprAttribute_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprAttribute_Sheet1.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprAttribute_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.sprProperty)
        Me.Panel3.Controls.Add(Me.Panel4)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel3.Location = New System.Drawing.Point(0, 640)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(256, 216)
        Me.Panel3.TabIndex = 384
        '
        'sprProperty
        '
        Me.sprProperty.AccessibleDescription = ""
        Me.sprProperty.BackColor = System.Drawing.Color.FromArgb(255, 255, 255)
        Me.sprProperty.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprProperty.FocusRenderer = enhancedFocusIndicatorRenderer1
        Me.sprProperty.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprProperty.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprProperty.HorizontalScrollBar.Name = ""
        Me.sprProperty.HorizontalScrollBar.Renderer = enhancedScrollBarRenderer3
        Me.sprProperty.Location = New System.Drawing.Point(0, 31)
        Me.sprProperty.Name = "sprProperty"
        Me.sprProperty.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprProperty_Sheet1})
        Me.sprProperty.Size = New System.Drawing.Size(256, 185)
        Me.sprProperty.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2007
        Me.sprProperty.TabIndex = 382
        '
        'sprProperty_Sheet1
        '
        Me.sprProperty_Sheet1.Reset()
        Me.sprProperty_Sheet1.SheetName = "Sheet1"
        Me.sprProperty_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprProperty_Sheet1.ColumnCount = 3
        Me.sprProperty_Sheet1.RowCount = 13
        Me.sprProperty_Sheet1.RowHeader.ColumnCount = 0
        Me.sprProperty_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.sprProperty_Sheet1.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprProperty_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprProperty_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprProperty_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprProperty_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprProperty_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterEnhanced"
        Me.sprProperty_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprProperty_Sheet1.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprProperty_Sheet1.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprProperty_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprProperty_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprProperty_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprProperty_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprProperty_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprProperty_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprProperty_Sheet1.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprProperty_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "Property"
        Me.sprProperty_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "Value"
        Me.sprProperty_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "순번"
        Me.sprProperty_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprProperty_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprProperty_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprProperty_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprProperty_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprProperty_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderEnhanced"
        Me.sprProperty_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprProperty_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprProperty_Sheet1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprProperty_Sheet1.Columns.Get(0).Font = New System.Drawing.Font("돋움", 9.0!)
        Me.sprProperty_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprProperty_Sheet1.Columns.Get(0).Label = "Property"
        Me.sprProperty_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprProperty_Sheet1.Columns.Get(0).Width = 75.0!
        Me.sprProperty_Sheet1.Columns.Get(1).Font = New System.Drawing.Font("돋움", 9.0!)
        Me.sprProperty_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprProperty_Sheet1.Columns.Get(1).Label = "Value"
        Me.sprProperty_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprProperty_Sheet1.Columns.Get(1).Width = 80.0!
        Me.sprProperty_Sheet1.Columns.Get(2).Font = New System.Drawing.Font("돋움", 9.0!)
        Me.sprProperty_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprProperty_Sheet1.Columns.Get(2).Label = "순번"
        Me.sprProperty_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprProperty_Sheet1.Columns.Get(2).Width = 40.0!
        Me.sprProperty_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprProperty_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprProperty_Sheet1.DefaultStyle.Locked = False
        Me.sprProperty_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprProperty_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprProperty_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprProperty_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprProperty_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprProperty_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarEnhanced"
        Me.sprProperty_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprProperty_Sheet1.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprProperty_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.FromArgb(228, 236, 247)
        Me.sprProperty_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.sprProperty_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprProperty_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprProperty_Sheet1.FilterBarHeaderStyle.Parent = "RowHeaderEnhanced"
        Me.sprProperty_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprProperty_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprProperty_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprProperty_Sheet1.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprProperty_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprProperty_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprProperty_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprProperty_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprProperty_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderEnhanced"
        Me.sprProperty_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprProperty_Sheet1.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprProperty_Sheet1.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprProperty_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprProperty_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprProperty_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprProperty_Sheet1.SheetCornerStyle.Locked = False
        Me.sprProperty_Sheet1.SheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprProperty_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprProperty_Sheet1.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprProperty_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.cmdSummit)
        Me.Panel4.Controls.Add(Me.lblRow)
        Me.Panel4.Controls.Add(Me.lblAttrName)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel4.Location = New System.Drawing.Point(0, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(256, 31)
        Me.Panel4.TabIndex = 381
        '
        'sprAttr
        '
        Me.sprAttr.AccessibleDescription = ""
        Me.sprAttr.BackColor = System.Drawing.Color.FromArgb(255, 255, 255)
        Me.sprAttr.Dock = System.Windows.Forms.DockStyle.Top
        Me.sprAttr.FocusRenderer = enhancedFocusIndicatorRenderer1
        Me.sprAttr.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprAttr.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprAttr.HorizontalScrollBar.Name = ""
        Me.sprAttr.HorizontalScrollBar.Renderer = enhancedScrollBarRenderer4
        Me.sprAttr.Location = New System.Drawing.Point(0, 0)
        Me.sprAttr.Name = "sprAttr"
        Me.sprAttr.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprAttr_Sheet1})
        Me.sprAttr.Size = New System.Drawing.Size(256, 261)
        Me.sprAttr.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2007
        Me.sprAttr.TabIndex = 383
        '
        'sprAttr_Sheet1
        '
        Me.sprAttr_Sheet1.Reset()
        Me.sprAttr_Sheet1.SheetName = "Sheet1"
        Me.sprAttr_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprAttr_Sheet1.ColumnCount = 7
        Me.sprAttr_Sheet1.RowCount = 0
        Me.sprAttr_Sheet1.RowHeader.ColumnCount = 0
        Me.sprAttr_Sheet1.ActiveColumnIndex = -1
        Me.sprAttr_Sheet1.ActiveRowIndex = -1
        Me.sprAttr_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.sprAttr_Sheet1.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprAttr_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprAttr_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprAttr_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprAttr_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprAttr_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterEnhanced"
        Me.sprAttr_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprAttr_Sheet1.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprAttr_Sheet1.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprAttr_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprAttr_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprAttr_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprAttr_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprAttr_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprAttr_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprAttr_Sheet1.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprAttr_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "명칭"
        Me.sprAttr_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "코드"
        Me.sprAttr_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "Type"
        Me.sprAttr_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "크기"
        Me.sprAttr_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "MultiLine"
        Me.sprAttr_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "enc"
        Me.sprAttr_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "BaseText"
        Me.sprAttr_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprAttr_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprAttr_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprAttr_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprAttr_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprAttr_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderEnhanced"
        Me.sprAttr_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprAttr_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprAttr_Sheet1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprAttr_Sheet1.Columns.Get(0).Font = New System.Drawing.Font("돋움", 9.0!)
        Me.sprAttr_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprAttr_Sheet1.Columns.Get(0).Label = "명칭"
        Me.sprAttr_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprAttr_Sheet1.Columns.Get(0).Width = 90.0!
        Me.sprAttr_Sheet1.Columns.Get(1).Font = New System.Drawing.Font("돋움", 9.0!)
        Me.sprAttr_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprAttr_Sheet1.Columns.Get(1).Label = "코드"
        Me.sprAttr_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprAttr_Sheet1.Columns.Get(1).Width = 70.0!
        Me.sprAttr_Sheet1.Columns.Get(2).Font = New System.Drawing.Font("돋움", 9.0!)
        Me.sprAttr_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprAttr_Sheet1.Columns.Get(2).Label = "Type"
        Me.sprAttr_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprAttr_Sheet1.Columns.Get(3).Font = New System.Drawing.Font("돋움", 9.0!)
        Me.sprAttr_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprAttr_Sheet1.Columns.Get(3).Label = "크기"
        Me.sprAttr_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprAttr_Sheet1.Columns.Get(4).Font = New System.Drawing.Font("돋움", 9.0!)
        Me.sprAttr_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprAttr_Sheet1.Columns.Get(4).Label = "MultiLine"
        Me.sprAttr_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprAttr_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprAttr_Sheet1.Columns.Get(5).Label = "enc"
        Me.sprAttr_Sheet1.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprAttr_Sheet1.Columns.Get(5).Width = 31.0!
        Me.sprAttr_Sheet1.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprAttr_Sheet1.Columns.Get(6).Label = "BaseText"
        Me.sprAttr_Sheet1.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprAttr_Sheet1.Columns.Get(6).Width = 120.0!
        Me.sprAttr_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprAttr_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprAttr_Sheet1.DefaultStyle.Locked = False
        Me.sprAttr_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprAttr_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprAttr_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprAttr_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprAttr_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprAttr_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarEnhanced"
        Me.sprAttr_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprAttr_Sheet1.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprAttr_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.FromArgb(228, 236, 247)
        Me.sprAttr_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.sprAttr_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprAttr_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprAttr_Sheet1.FilterBarHeaderStyle.Parent = "RowHeaderEnhanced"
        Me.sprAttr_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprAttr_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprAttr_Sheet1.GrayAreaBackColor = System.Drawing.Color.White
        Me.sprAttr_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.ExtendedSelect
        Me.sprAttr_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprAttr_Sheet1.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprAttr_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprAttr_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprAttr_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprAttr_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprAttr_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderEnhanced"
        Me.sprAttr_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprAttr_Sheet1.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprAttr_Sheet1.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprAttr_Sheet1.SelectionPolicy = FarPoint.Win.Spread.Model.SelectionPolicy.MultiRange
        Me.sprAttr_Sheet1.SelectionUnit = FarPoint.Win.Spread.Model.SelectionUnit.Row
        Me.sprAttr_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprAttr_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprAttr_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprAttr_Sheet1.SheetCornerStyle.Locked = False
        Me.sprAttr_Sheet1.SheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprAttr_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprAttr_Sheet1.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprAttr_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'pnlFormula
        '
        Me.pnlFormula.Controls.Add(Me.btnFormulaAdd)
        Me.pnlFormula.Controls.Add(Me.btnFormulaPointAdd)
        Me.pnlFormula.Controls.Add(Me.txtFormulaPoint)
        Me.pnlFormula.Controls.Add(Me.txtFormula)
        Me.pnlFormula.Controls.Add(Me.cmbFormula)
        Me.pnlFormula.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlFormula.Location = New System.Drawing.Point(285, 74)
        Me.pnlFormula.Name = "pnlFormula"
        Me.pnlFormula.Size = New System.Drawing.Size(843, 32)
        Me.pnlFormula.TabIndex = 482
        Me.pnlFormula.Visible = False
        '
        'btnFormulaAdd
        '
        Me.btnFormulaAdd.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnFormulaAdd.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnFormulaAdd.Location = New System.Drawing.Point(776, 6)
        Me.btnFormulaAdd.Name = "btnFormulaAdd"
        Me.btnFormulaAdd.Size = New System.Drawing.Size(47, 21)
        Me.btnFormulaAdd.Style = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.btnFormulaAdd.TabIndex = 475
        Me.btnFormulaAdd.Text = "추가"
        '
        'btnFormulaPointAdd
        '
        Me.btnFormulaPointAdd.BackColor = System.Drawing.Color.FromArgb(192, 192, 255)
        Me.btnFormulaPointAdd.Location = New System.Drawing.Point(188, 6)
        Me.btnFormulaPointAdd.Name = "btnFormulaPointAdd"
        Me.btnFormulaPointAdd.Size = New System.Drawing.Size(28, 21)
        Me.btnFormulaPointAdd.TabIndex = 10
        Me.btnFormulaPointAdd.Text = ">"
        Me.btnFormulaPointAdd.UseVisualStyleBackColor = False
        '
        'txtFormulaPoint
        '
        Me.txtFormulaPoint.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtFormulaPoint.Location = New System.Drawing.Point(109, 6)
        Me.txtFormulaPoint.Name = "txtFormulaPoint"
        Me.txtFormulaPoint.Size = New System.Drawing.Size(76, 22)
        Me.txtFormulaPoint.TabIndex = 9
        '
        'txtFormula
        '
        Me.txtFormula.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtFormula.Location = New System.Drawing.Point(219, 6)
        Me.txtFormula.Name = "txtFormula"
        Me.txtFormula.Size = New System.Drawing.Size(551, 22)
        Me.txtFormula.TabIndex = 7
        '
        'cmbFormula
        '
        Me.cmbFormula.FormattingEnabled = True
        Me.cmbFormula.Location = New System.Drawing.Point(6, 6)
        Me.cmbFormula.Name = "cmbFormula"
        Me.cmbFormula.Size = New System.Drawing.Size(97, 21)
        Me.cmbFormula.TabIndex = 6
        '
        'sprForm
        '
        Me.sprForm.AccessibleDescription = "sprForm, Sheet1, Row 0, Column 0, "
        Me.sprForm.BackColor = System.Drawing.Color.FromArgb(255, 255, 255)
        Me.sprForm.ButtonDrawMode = CType(1, FarPoint.Win.Spread.ButtonDrawModes)
        Me.sprForm.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprForm.FocusRenderer = enhancedFocusIndicatorRenderer1
        Me.sprForm.Font = New System.Drawing.Font("Segoe UI Symbol", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sprForm.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprForm.HorizontalScrollBar.Name = ""
        Me.sprForm.HorizontalScrollBar.Renderer = enhancedScrollBarRenderer5
        Me.sprForm.Location = New System.Drawing.Point(285, 106)
        Me.sprForm.Name = "sprForm"
        Me.sprForm.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprForm_Sheet1})
        Me.sprForm.Size = New System.Drawing.Size(843, 824)
        Me.sprForm.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2007
        Me.sprForm.TabIndex = 483
        '
        'sprForm_Sheet1
        '
        Me.sprForm_Sheet1.Reset()
        Me.sprForm_Sheet1.SheetName = "Sheet1"
        Me.sprForm_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprForm_Sheet1.ColumnCount = 50
        Me.sprForm_Sheet1.RowCount = 55
        Me.sprForm_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.sprForm_Sheet1.Cells.Get(0, 0).Font = New System.Drawing.Font("Segoe UI Symbol", 9.0!)
        Me.sprForm_Sheet1.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprForm_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprForm_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprForm_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprForm_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprForm_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterEnhanced"
        Me.sprForm_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprForm_Sheet1.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprForm_Sheet1.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprForm_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprForm_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprForm_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprForm_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprForm_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprForm_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprForm_Sheet1.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprForm_Sheet1.ColumnHeader.AutoText = CType(1, FarPoint.Win.Spread.HeaderAutoText)
        Me.sprForm_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprForm_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprForm_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprForm_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprForm_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprForm_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderEnhanced"
        Me.sprForm_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprForm_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprForm_Sheet1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprForm_Sheet1.Columns.Get(0).Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.sprForm_Sheet1.Columns.Get(0).Width = 20.0!
        Me.sprForm_Sheet1.Columns.Get(1).Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.sprForm_Sheet1.Columns.Get(1).Width = 20.0!
        Me.sprForm_Sheet1.Columns.Get(2).Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.sprForm_Sheet1.Columns.Get(2).Width = 20.0!
        Me.sprForm_Sheet1.Columns.Get(3).Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.sprForm_Sheet1.Columns.Get(3).Width = 20.0!
        Me.sprForm_Sheet1.Columns.Get(4).Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.sprForm_Sheet1.Columns.Get(4).Width = 20.0!
        Me.sprForm_Sheet1.Columns.Get(5).Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.sprForm_Sheet1.Columns.Get(5).Width = 20.0!
        Me.sprForm_Sheet1.Columns.Get(6).Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.sprForm_Sheet1.Columns.Get(6).Width = 20.0!
        Me.sprForm_Sheet1.Columns.Get(7).Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.sprForm_Sheet1.Columns.Get(7).Width = 20.0!
        Me.sprForm_Sheet1.Columns.Get(8).Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.sprForm_Sheet1.Columns.Get(8).Width = 20.0!
        Me.sprForm_Sheet1.Columns.Get(9).Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.sprForm_Sheet1.Columns.Get(9).Width = 20.0!
        Me.sprForm_Sheet1.Columns.Get(10).Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.sprForm_Sheet1.Columns.Get(10).Width = 20.0!
        Me.sprForm_Sheet1.Columns.Get(11).Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.sprForm_Sheet1.Columns.Get(11).Width = 20.0!
        Me.sprForm_Sheet1.Columns.Get(12).Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.sprForm_Sheet1.Columns.Get(12).Width = 20.0!
        Me.sprForm_Sheet1.Columns.Get(13).Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.sprForm_Sheet1.Columns.Get(13).Width = 20.0!
        Me.sprForm_Sheet1.Columns.Get(14).Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.sprForm_Sheet1.Columns.Get(14).Width = 20.0!
        Me.sprForm_Sheet1.Columns.Get(15).Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.sprForm_Sheet1.Columns.Get(15).Width = 20.0!
        Me.sprForm_Sheet1.Columns.Get(16).Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.sprForm_Sheet1.Columns.Get(16).Width = 20.0!
        Me.sprForm_Sheet1.Columns.Get(17).Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.sprForm_Sheet1.Columns.Get(17).Width = 20.0!
        Me.sprForm_Sheet1.Columns.Get(18).Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.sprForm_Sheet1.Columns.Get(18).Width = 20.0!
        Me.sprForm_Sheet1.Columns.Get(19).Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.sprForm_Sheet1.Columns.Get(19).Width = 20.0!
        Me.sprForm_Sheet1.Columns.Get(20).Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.sprForm_Sheet1.Columns.Get(20).Width = 20.0!
        Me.sprForm_Sheet1.Columns.Get(21).Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.sprForm_Sheet1.Columns.Get(21).Width = 20.0!
        Me.sprForm_Sheet1.Columns.Get(22).Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.sprForm_Sheet1.Columns.Get(22).Width = 20.0!
        Me.sprForm_Sheet1.Columns.Get(23).Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.sprForm_Sheet1.Columns.Get(23).Width = 20.0!
        Me.sprForm_Sheet1.Columns.Get(24).Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.sprForm_Sheet1.Columns.Get(24).Width = 20.0!
        Me.sprForm_Sheet1.Columns.Get(25).Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.sprForm_Sheet1.Columns.Get(25).Width = 20.0!
        Me.sprForm_Sheet1.Columns.Get(26).Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.sprForm_Sheet1.Columns.Get(26).Width = 20.0!
        Me.sprForm_Sheet1.Columns.Get(27).Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.sprForm_Sheet1.Columns.Get(27).Width = 20.0!
        Me.sprForm_Sheet1.Columns.Get(28).Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.sprForm_Sheet1.Columns.Get(28).Width = 20.0!
        Me.sprForm_Sheet1.Columns.Get(29).Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.sprForm_Sheet1.Columns.Get(29).Width = 20.0!
        Me.sprForm_Sheet1.Columns.Get(30).Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.sprForm_Sheet1.Columns.Get(30).Width = 20.0!
        Me.sprForm_Sheet1.Columns.Get(31).Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.sprForm_Sheet1.Columns.Get(31).Width = 20.0!
        Me.sprForm_Sheet1.Columns.Get(32).Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.sprForm_Sheet1.Columns.Get(32).Width = 20.0!
        Me.sprForm_Sheet1.Columns.Get(33).Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.sprForm_Sheet1.Columns.Get(33).Width = 20.0!
        Me.sprForm_Sheet1.Columns.Get(34).Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.sprForm_Sheet1.Columns.Get(34).Width = 20.0!
        Me.sprForm_Sheet1.Columns.Get(35).Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.sprForm_Sheet1.Columns.Get(35).Width = 20.0!
        Me.sprForm_Sheet1.Columns.Get(36).Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.sprForm_Sheet1.Columns.Get(36).Width = 20.0!
        Me.sprForm_Sheet1.Columns.Get(37).Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.sprForm_Sheet1.Columns.Get(37).Width = 20.0!
        Me.sprForm_Sheet1.Columns.Get(38).Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.sprForm_Sheet1.Columns.Get(38).Width = 20.0!
        Me.sprForm_Sheet1.Columns.Get(39).Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.sprForm_Sheet1.Columns.Get(39).Width = 20.0!
        Me.sprForm_Sheet1.Columns.Get(40).Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.sprForm_Sheet1.Columns.Get(40).Width = 20.0!
        Me.sprForm_Sheet1.Columns.Get(41).Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.sprForm_Sheet1.Columns.Get(41).Width = 20.0!
        Me.sprForm_Sheet1.Columns.Get(42).Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.sprForm_Sheet1.Columns.Get(42).Width = 20.0!
        Me.sprForm_Sheet1.Columns.Get(43).Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.sprForm_Sheet1.Columns.Get(43).Width = 20.0!
        Me.sprForm_Sheet1.Columns.Get(44).Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.sprForm_Sheet1.Columns.Get(44).Width = 20.0!
        Me.sprForm_Sheet1.Columns.Get(45).Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.sprForm_Sheet1.Columns.Get(45).Width = 20.0!
        Me.sprForm_Sheet1.Columns.Get(46).Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.sprForm_Sheet1.Columns.Get(46).Width = 20.0!
        Me.sprForm_Sheet1.Columns.Get(47).Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.sprForm_Sheet1.Columns.Get(47).Width = 20.0!
        Me.sprForm_Sheet1.Columns.Get(48).Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.sprForm_Sheet1.Columns.Get(48).Width = 20.0!
        Me.sprForm_Sheet1.Columns.Get(49).Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.sprForm_Sheet1.Columns.Get(49).Width = 20.0!
        Me.sprForm_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprForm_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprForm_Sheet1.DefaultStyle.Locked = False
        Me.sprForm_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprForm_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprForm_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprForm_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprForm_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprForm_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarEnhanced"
        Me.sprForm_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprForm_Sheet1.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprForm_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.FromArgb(228, 236, 247)
        Me.sprForm_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.sprForm_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprForm_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprForm_Sheet1.FilterBarHeaderStyle.Parent = "RowHeaderEnhanced"
        Me.sprForm_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprForm_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprForm_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprForm_Sheet1.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprForm_Sheet1.RowHeader.Columns.Get(0).Width = 24.0!
        Me.sprForm_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprForm_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprForm_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprForm_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprForm_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderEnhanced"
        Me.sprForm_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprForm_Sheet1.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprForm_Sheet1.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprForm_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprForm_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprForm_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprForm_Sheet1.SheetCornerStyle.Locked = False
        Me.sprForm_Sheet1.SheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprForm_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprForm_Sheet1.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprForm_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'Frm서식편집
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(225, 235, 245)
        Me.ClientSize = New System.Drawing.Size(1384, 930)
        Me.Controls.Add(Me.sprForm)
        Me.Controls.Add(Me.pnlFormula)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.sprFormList)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.PanelEx3)
        Me.DoubleBuffered = True
        Me.EnableGlass = False
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximumSize = New System.Drawing.Size(2500, 1500)
        Me.Name = "Frm서식편집"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "서식편집"
        CType(Me.imgForm, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ctmsSub.ResumeLayout(False)
        CType(Me.ApplyDatePicker, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ExpiryDatePicker, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEx3.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.PanelEx2.ResumeLayout(False)
        CType(Me.sprFormList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprFormList_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprFormList_Sheet2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        CType(Me.sprAttribute, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprAttribute_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        CType(Me.sprProperty, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprProperty_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        CType(Me.sprAttr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprAttr_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlFormula.ResumeLayout(False)
        Me.pnlFormula.PerformLayout()
        CType(Me.sprForm, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprForm_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents imgForm As System.Windows.Forms.PictureBox
    Friend WithEvents rtxtForm As System.Windows.Forms.RichTextBox
    Friend WithEvents cdlgForm As System.Windows.Forms.ColorDialog
    Friend WithEvents opdForm As System.Windows.Forms.OpenFileDialog
    Friend WithEvents ctmsSub As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents Label As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 계산식등록 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents sep0 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 이미지추가_Normal As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 이미지추가_Stretch As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 이미지추가_StretchAndScale As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 이미지추가_Tile As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 이미지초기화 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 체크이미지변경 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 체크박스캡션추가 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents fdlgForm As System.Windows.Forms.FontDialog
    Friend WithEvents cmdSummit As DevComponents.DotNetBar.ButtonX
    Friend WithEvents lblAttrName As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblRow As DevComponents.DotNetBar.LabelX
    Friend WithEvents ApplyDatePicker As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents LabelX6 As DevComponents.DotNetBar.LabelX
    Friend WithEvents ExpiryDatePicker As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents cmdEtc As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdCRAttribute등록 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnOpen As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents cmbLClass As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents LabelX4 As DevComponents.DotNetBar.LabelX
    Friend WithEvents cmbClass As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents LabelX5 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtFormName As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtForm As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents cmdExit As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdPreview As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnMargin As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents cmdPrint As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnPrintSet As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents cmdCancel As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdDelete As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdSave As DevComponents.DotNetBar.ButtonX
    Friend WithEvents LabelX3 As DevComponents.DotNetBar.LabelX
    Friend WithEvents oflgXML As System.Windows.Forms.OpenFileDialog
    Friend WithEvents PanelEx3 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents chkJungjiList As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents BtnMultiline As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ChkJadongBaepo As DevComponents.DotNetBar.Controls.CheckBoxX
    Private WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents PanelEx2 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents ItemPanel1 As DevComponents.DotNetBar.ItemPanel
    Private WithEvents btLeft As DevComponents.DotNetBar.ButtonItem
    Private WithEvents btCenter As DevComponents.DotNetBar.ButtonItem
    Private WithEvents btRight As DevComponents.DotNetBar.ButtonItem
    Private WithEvents btTop As DevComponents.DotNetBar.ButtonItem
    Private WithEvents btMiddle As DevComponents.DotNetBar.ButtonItem
    Private WithEvents btBottom As DevComponents.DotNetBar.ButtonItem
    Private WithEvents btMerge As DevComponents.DotNetBar.ButtonItem
    Private WithEvents btSplit As DevComponents.DotNetBar.ButtonItem
    Private WithEvents btFont As DevComponents.DotNetBar.ButtonItem
    Private WithEvents ButtonItem10 As DevComponents.DotNetBar.ButtonItem
    Private WithEvents btBackColor As DevComponents.DotNetBar.ButtonItem
    Private WithEvents btForeColor As DevComponents.DotNetBar.ButtonItem
    Private WithEvents btRowAdd As DevComponents.DotNetBar.ButtonItem
    Private WithEvents btColAdd As DevComponents.DotNetBar.ButtonItem
    Private WithEvents btRowDel As DevComponents.DotNetBar.ButtonItem
    Private WithEvents btColDel As DevComponents.DotNetBar.ButtonItem
    Private WithEvents btRowHeight As DevComponents.DotNetBar.ButtonItem
    Private WithEvents btMaxRows As DevComponents.DotNetBar.ButtonItem
    Private WithEvents btColWidth As DevComponents.DotNetBar.ButtonItem
    Private WithEvents btMaxCols As DevComponents.DotNetBar.ButtonItem
    Private WithEvents ButtonItem21 As DevComponents.DotNetBar.ButtonItem
    Private WithEvents btLeftLine As DevComponents.DotNetBar.ButtonItem
    Private WithEvents btRightLine As DevComponents.DotNetBar.ButtonItem
    Private WithEvents btTopLine As DevComponents.DotNetBar.ButtonItem
    Private WithEvents btBottomLine As DevComponents.DotNetBar.ButtonItem
    Private WithEvents btOutLine As DevComponents.DotNetBar.ButtonItem
    Private WithEvents cmbBorder As DevComponents.DotNetBar.ComboBoxItem
    Private WithEvents ButtonItem27 As DevComponents.DotNetBar.ButtonItem
    Private WithEvents btLeftLineDel As DevComponents.DotNetBar.ButtonItem
    Private WithEvents btRightLineDel As DevComponents.DotNetBar.ButtonItem
    Private WithEvents btTopLineDel As DevComponents.DotNetBar.ButtonItem
    Private WithEvents btBottomLineDel As DevComponents.DotNetBar.ButtonItem
    Private WithEvents btOutLineDel As DevComponents.DotNetBar.ButtonItem
    Private WithEvents btnFormula As DevComponents.DotNetBar.ButtonItem
    Private WithEvents btnAttibuteClear As DevComponents.DotNetBar.ButtonItem
    Private WithEvents sprFormList As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprFormList_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents sprFormList_Sheet2 As FarPoint.Win.Spread.SheetView
    Private WithEvents Panel2 As System.Windows.Forms.Panel
    Private WithEvents sprAttribute As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprAttribute_Sheet1 As FarPoint.Win.Spread.SheetView
    Private WithEvents Panel3 As System.Windows.Forms.Panel
    Private WithEvents sprProperty As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprProperty_Sheet1 As FarPoint.Win.Spread.SheetView
    Private WithEvents Panel4 As System.Windows.Forms.Panel
    Private WithEvents sprAttr As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprAttr_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents pnlFormula As System.Windows.Forms.Panel
    Private WithEvents btnFormulaAdd As DevComponents.DotNetBar.ButtonX
    Private WithEvents btnFormulaPointAdd As System.Windows.Forms.Button
    Private WithEvents txtFormulaPoint As System.Windows.Forms.TextBox
    Private WithEvents txtFormula As System.Windows.Forms.TextBox
    Private WithEvents cmbFormula As System.Windows.Forms.ComboBox
    Private WithEvents sprForm As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprForm_Sheet1 As FarPoint.Win.Spread.SheetView
End Class
