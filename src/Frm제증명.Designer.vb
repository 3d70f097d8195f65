Partial Class Frm제증명
    Inherits DevComponents.DotNetBar.OfficeForm

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()

        Me.components = New System.ComponentModel.Container()
        Dim FlatScrollBarRenderer1 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim FlatScrollBarRenderer2 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm제증명))
        Dim FlatScrollBarRenderer3 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim FlatScrollBarRenderer4 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim TextCellType1 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType2 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType3 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim FlatScrollBarRenderer5 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim FlatScrollBarRenderer6 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim FlatScrollBarRenderer7 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim FlatScrollBarRenderer8 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Me.MnuSub = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.dtpBalhang = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.cmbJinchal = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.cmbGubun = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.chkAll = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.txtSuname = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtChart = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX()
        Me.dtpEymd = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.StartDate = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.tT = New System.Windows.Forms.ToolTip(Me.components)
        Me.sprForm = New FarPoint.Win.Spread.FpSpread()
        Me.sprForm_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.PanelEx2 = New DevComponents.DotNetBar.PanelEx()
        Me.grpInjuk = New System.Windows.Forms.Panel()
        Me.sBtnWjSeek = New DevExpress.XtraEditors.SimpleButton()
        Me.sBtnListPrint = New DevExpress.XtraEditors.SimpleButton()
        Me.sBtnAll = New DevExpress.XtraEditors.SimpleButton()
        Me.sBtnSeek = New DevExpress.XtraEditors.SimpleButton()
        Me.sprFormList = New FarPoint.Win.Spread.FpSpread()
        Me.sprFormList_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.LabelX5 = New DevComponents.DotNetBar.LabelX()
        Me.iiMaesu = New DevComponents.Editors.IntegerInput()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.sprList = New FarPoint.Win.Spread.FpSpread()
        Me.sprList_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.pnlAllHistory = New DevComponents.DotNetBar.PanelEx()
        Me.sprAllHistory = New FarPoint.Win.Spread.FpSpread()
        Me.sprAllHistory_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.FormContextMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.서식내려받기 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TxtTextArea = New System.Windows.Forms.TextBox()
        Me.chkSamangTitle = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.txtRelationship = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.chkWonbon = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ChkJuminPrintchk = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.txtSinchungUser = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.sBtnBirth = New DevExpress.XtraEditors.SimpleButton()
        Me.sBtn이전서식불러오기 = New DevExpress.XtraEditors.SimpleButton()
        Me.sBtnCerEdit = New DevExpress.XtraEditors.SimpleButton()
        Me.sBtnIbHistory = New DevExpress.XtraEditors.SimpleButton()
        Me.sBtnDelete = New DevExpress.XtraEditors.SimpleButton()
        Me.dBtnSave = New DevExpress.XtraEditors.DropDownButton()
        Me.popSave = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.bBtn새로저장 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.bBtn제증명발행대장 = New DevExpress.XtraBars.BarButtonItem()
        Me.bBtn사용자별서식관리 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarHeaderItem1 = New DevExpress.XtraBars.BarHeaderItem()
        Me.bBtn서식다운로드 = New DevExpress.XtraBars.BarButtonItem()
        Me.bBtn기본값저장 = New DevExpress.XtraBars.BarButtonItem()
        Me.bBtn원본대조필인출력여부설정 = New DevExpress.XtraBars.BarButtonItem()
        Me.bChk병명과거력연속입력 = New DevExpress.XtraBars.BarCheckItem()
        Me.bChk상병내역불러오기제한 = New DevExpress.XtraBars.BarCheckItem()
        Me.bChk주민번호뒷자리출력설정 = New DevExpress.XtraBars.BarCheckItem()
        Me.bChk서식컬러출력하기 = New DevExpress.XtraBars.BarCheckItem()
        Me.bBtn기본프린터설정 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarHeaderItem2 = New DevExpress.XtraBars.BarHeaderItem()
        Me.bChk의사사인이미지불러오기 = New DevExpress.XtraBars.BarCheckItem()
        Me.bChk의사직인이미지불러오기 = New DevExpress.XtraBars.BarCheckItem()
        Me.bChk병원직인이미지출력하기 = New DevExpress.XtraBars.BarCheckItem()
        Me.bChk전화번호에휴대전화번호불러오기 = New DevExpress.XtraBars.BarCheckItem()
        Me.bChk진료기간에입원일자불러오기 = New DevExpress.XtraBars.BarCheckItem()
        Me.bChk확인서진단일자현재일로세팅 = New DevExpress.XtraBars.BarCheckItem()
        Me.bChk환자의상병내역불러오기 = New DevExpress.XtraBars.BarCheckItem()
        Me.bChk출력시빈상병소견사선처리 = New DevExpress.XtraBars.BarCheckItem()
        Me.bChk영문서식에연월일영문형태표시 = New DevExpress.XtraBars.BarCheckItem()
        Me.bEdit서식조회시작일자설정 = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemButtonEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.bBtn서식별출력설정 = New DevExpress.XtraBars.BarButtonItem()
        Me.bChk퇴원환자의입원기간불러오기 = New DevExpress.XtraBars.BarCheckItem()
        Me.bChk진료기간에입원일자불러오지않기 = New DevExpress.XtraBars.BarCheckItem()
        Me.bChk새로저장을발행일자로저장 = New DevExpress.XtraBars.BarCheckItem()
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        Me.bChk새로저장시출력여부메시지실행 = New DevExpress.XtraBars.BarCheckItem()
        Me.bChk일반채용신검서식에판정일추가 = New DevExpress.XtraBars.BarCheckItem()
        Me.bChk확인서상병칸제거 = New DevExpress.XtraBars.BarCheckItem()
        Me.bChk장기요양의사소견서발병시기를텍스트로 = New DevExpress.XtraBars.BarCheckItem()
        Me.bChk최종진단을기본값으로 = New DevExpress.XtraBars.BarCheckItem()
        Me.btn화면저장 = New DevExpress.XtraBars.BarButtonItem()
        Me.btn화면초기화 = New DevExpress.XtraBars.BarButtonItem()
        Me.dBtnSetting = New DevExpress.XtraEditors.DropDownButton()
        Me.popSetting = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.sBtnExit = New DevExpress.XtraEditors.DropDownButton()
        Me.PopupExit = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.sBtnCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.sBtnPrint = New DevExpress.XtraEditors.SimpleButton()
        Me.sBtnInjukSeek = New DevExpress.XtraEditors.SimpleButton()
        Me.sBtnSkHis = New DevExpress.XtraEditors.SimpleButton()
        Me.sBtnIbSearch = New DevExpress.XtraEditors.SimpleButton()
        Me.sBtnSkSearch = New DevExpress.XtraEditors.SimpleButton()
        Me.sBtnPanJo = New DevExpress.XtraEditors.SimpleButton()
        Me.sBtnTongSeek = New DevExpress.XtraEditors.SimpleButton()
        Me.sBtnSusul = New DevExpress.XtraEditors.SimpleButton()
        Me.sBtnJindan = New DevExpress.XtraEditors.SimpleButton()
        Me.ctmsAttr = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.텍스트로입력 = New System.Windows.Forms.ToolStripMenuItem()
        Me.기존형식입력 = New System.Windows.Forms.ToolStripMenuItem()
        Me.txtSearch = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.SealContextMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.직인저장 = New System.Windows.Forms.ToolStripMenuItem()
        Me.직인초기화 = New System.Windows.Forms.ToolStripMenuItem()
        Me.PanelEx5 = New DevComponents.DotNetBar.PanelEx()
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx()
        Me.Splitter1 = New System.Windows.Forms.Splitter()
        Me.PanelEx4 = New DevComponents.DotNetBar.PanelEx()
        Me.Splitter3 = New System.Windows.Forms.Splitter()
        Me.StackPanel2 = New DevExpress.Utils.Layout.StackPanel()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.PnlTop = New DevExpress.XtraEditors.PanelControl()
        Me.Bar1 = New DevExpress.XtraBars.Bar()
        Me.PanelEx3 = New DevComponents.DotNetBar.PanelEx()
        Me.PanelEx6 = New DevComponents.DotNetBar.PanelEx()
        Me.pnlbody = New DevComponents.DotNetBar.PanelEx()
        Me.PanelEx7 = New DevComponents.DotNetBar.PanelEx()
        Me.Splitter2 = New System.Windows.Forms.Splitter()
        CType(Me.dtpBalhang, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpEymd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StartDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprForm, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprForm_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEx2.SuspendLayout()
        Me.grpInjuk.SuspendLayout()
        CType(Me.sprFormList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprFormList_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.iiMaesu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprList_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlAllHistory.SuspendLayout()
        CType(Me.sprAllHistory, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprAllHistory_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FormContextMenu.SuspendLayout()
        CType(Me.popSave, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemButtonEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.popSetting, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PopupExit, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ctmsAttr.SuspendLayout()
        Me.SealContextMenu.SuspendLayout()
        Me.PanelEx5.SuspendLayout()
        Me.PanelEx1.SuspendLayout()
        Me.PanelEx4.SuspendLayout()
        CType(Me.StackPanel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StackPanel2.SuspendLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.PnlTop, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlTop.SuspendLayout()
        Me.PanelEx3.SuspendLayout()
        Me.PanelEx6.SuspendLayout()
        Me.pnlbody.SuspendLayout()
        Me.PanelEx7.SuspendLayout()
        Me.SuspendLayout()
        'MnuSub
        Me.MnuSub.Name = "ContextMenuStrip1"
        Me.MnuSub.Size = New System.Drawing.Size(61, 4)
        'dtpBalhang
        Me.dtpBalhang.BackColor = System.Drawing.Color.White
        Me.dtpBalhang.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dtpBalhang.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpBalhang.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.dtpBalhang.ButtonDropDown.Visible = True
        Me.dtpBalhang.ForeColor = System.Drawing.Color.Black
        Me.dtpBalhang.IsPopupCalendarOpen = False
        Me.dtpBalhang.Location = New System.Drawing.Point(53, 4)
        Me.dtpBalhang.Margin = New System.Windows.Forms.Padding(1, 3, 1, 3)
        Me.dtpBalhang.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpBalhang.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dtpBalhang.MonthCalendar.ClearButtonVisible = True
        Me.dtpBalhang.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dtpBalhang.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dtpBalhang.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dtpBalhang.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.dtpBalhang.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.dtpBalhang.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dtpBalhang.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpBalhang.MonthCalendar.DisplayMonth = New Date(2016, 5, 1, 0, 0, 0, 0)
        Me.dtpBalhang.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.dtpBalhang.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dtpBalhang.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.dtpBalhang.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpBalhang.MonthCalendar.TodayButtonVisible = True
        Me.dtpBalhang.Name = "dtpBalhang"
        Me.dtpBalhang.Size = New System.Drawing.Size(113, 21)
        Me.dtpBalhang.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.dtpBalhang.TabIndex = 329
        Me.dtpBalhang.Value = New Date(2016, 5, 19, 9, 34, 16, 0)
        'cmbJinchal
        Me.cmbJinchal.DisplayMember = "Text"
        Me.cmbJinchal.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbJinchal.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmbJinchal.ForeColor = System.Drawing.Color.Black
        Me.cmbJinchal.FormattingEnabled = True
        Me.cmbJinchal.ItemHeight = 17
        Me.cmbJinchal.Location = New System.Drawing.Point(168, 3)
        Me.cmbJinchal.Margin = New System.Windows.Forms.Padding(1, 3, 1, 3)
        Me.cmbJinchal.Name = "cmbJinchal"
        Me.cmbJinchal.Size = New System.Drawing.Size(109, 23)
        Me.cmbJinchal.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmbJinchal.TabIndex = 328
        'cmbGubun
        Me.cmbGubun.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbGubun.DisplayMember = "Text"
        Me.cmbGubun.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbGubun.ForeColor = System.Drawing.Color.Black
        Me.cmbGubun.FormattingEnabled = True
        Me.cmbGubun.ItemHeight = 16
        Me.cmbGubun.Location = New System.Drawing.Point(48, 4)
        Me.cmbGubun.Name = "cmbGubun"
        Me.cmbGubun.Size = New System.Drawing.Size(190, 22)
        Me.cmbGubun.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmbGubun.TabIndex = 217
        'chkAll
        Me.chkAll.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkAll.AutoSize = True
        Me.chkAll.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.chkAll.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkAll.Checked = True
        Me.chkAll.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkAll.CheckValue = "Y"
        Me.chkAll.ForeColor = System.Drawing.Color.Black
        Me.chkAll.Location = New System.Drawing.Point(15, 61)
        Me.chkAll.Name = "chkAll"
        Me.chkAll.Size = New System.Drawing.Size(54, 18)
        Me.chkAll.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkAll.TabIndex = 216
        Me.chkAll.Text = "전체"
        'txtSuname
        Me.txtSuname.BackColor = System.Drawing.Color.White
        Me.txtSuname.Border.Class = "TextBoxBorder"
        Me.txtSuname.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtSuname.DisabledBackColor = System.Drawing.Color.White
        Me.txtSuname.Enabled = False
        Me.txtSuname.ForeColor = System.Drawing.Color.Black
        Me.txtSuname.Location = New System.Drawing.Point(122, 2)
        Me.txtSuname.Name = "txtSuname"
        Me.txtSuname.PreventEnterBeep = True
        Me.txtSuname.Size = New System.Drawing.Size(72, 21)
        Me.txtSuname.TabIndex = 6
        'txtChart
        Me.txtChart.BackColor = System.Drawing.Color.White
        Me.txtChart.Border.Class = "TextBoxBorder"
        Me.txtChart.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtChart.DisabledBackColor = System.Drawing.Color.White
        Me.txtChart.ForeColor = System.Drawing.Color.Black
        Me.txtChart.Location = New System.Drawing.Point(62, 2)
        Me.txtChart.Name = "txtChart"
        Me.txtChart.PreventEnterBeep = True
        Me.txtChart.Size = New System.Drawing.Size(58, 21)
        Me.txtChart.TabIndex = 4
        'LabelX4
        Me.LabelX4.AutoSize = True
        Me.LabelX4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LabelX4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX4.ForeColor = System.Drawing.Color.Black
        Me.LabelX4.Location = New System.Drawing.Point(4, 5)
        Me.LabelX4.Name = "LabelX4"
        Me.LabelX4.Size = New System.Drawing.Size(56, 18)
        Me.LabelX4.TabIndex = 3
        Me.LabelX4.Text = "차트번호"
        Me.LabelX4.TextAlignment = System.Drawing.StringAlignment.Center
        'dtpEymd
        Me.dtpEymd.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dtpEymd.BackColor = System.Drawing.Color.White
        Me.dtpEymd.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dtpEymd.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpEymd.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.dtpEymd.ButtonDropDown.Visible = True
        Me.dtpEymd.ForeColor = System.Drawing.Color.Black
        Me.dtpEymd.IsPopupCalendarOpen = False
        Me.dtpEymd.Location = New System.Drawing.Point(179, 32)
        Me.dtpEymd.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpEymd.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dtpEymd.MonthCalendar.ClearButtonVisible = True
        Me.dtpEymd.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dtpEymd.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dtpEymd.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dtpEymd.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.dtpEymd.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.dtpEymd.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dtpEymd.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpEymd.MonthCalendar.DisplayMonth = New Date(2016, 5, 1, 0, 0, 0, 0)
        Me.dtpEymd.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.dtpEymd.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dtpEymd.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.dtpEymd.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpEymd.MonthCalendar.TodayButtonVisible = True
        Me.dtpEymd.Name = "dtpEymd"
        Me.dtpEymd.Size = New System.Drawing.Size(125, 21)
        Me.dtpEymd.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.dtpEymd.TabIndex = 5
        Me.dtpEymd.Value = New Date(2016, 5, 19, 9, 34, 16, 0)
        'StartDate
        Me.StartDate.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.StartDate.BackColor = System.Drawing.Color.White
        Me.StartDate.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.StartDate.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.StartDate.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.StartDate.ButtonDropDown.Visible = True
        Me.StartDate.ForeColor = System.Drawing.Color.Black
        Me.StartDate.IsPopupCalendarOpen = False
        Me.StartDate.Location = New System.Drawing.Point(48, 32)
        Me.StartDate.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.StartDate.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.StartDate.MonthCalendar.ClearButtonVisible = True
        Me.StartDate.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.StartDate.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.StartDate.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.StartDate.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.StartDate.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.StartDate.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.StartDate.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.StartDate.MonthCalendar.DisplayMonth = New Date(2016, 5, 1, 0, 0, 0, 0)
        Me.StartDate.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.StartDate.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.StartDate.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.StartDate.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.StartDate.MonthCalendar.TodayButtonVisible = True
        Me.StartDate.Name = "dtpSymd"
        Me.StartDate.Size = New System.Drawing.Size(125, 21)
        Me.StartDate.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.StartDate.TabIndex = 4
        Me.StartDate.Value = New Date(2016, 5, 19, 9, 34, 16, 0)
        'LabelX2
        Me.LabelX2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelX2.AutoSize = True
        Me.LabelX2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LabelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX2.ForeColor = System.Drawing.Color.Black
        Me.LabelX2.Location = New System.Drawing.Point(15, 34)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(31, 18)
        Me.LabelX2.TabIndex = 2
        Me.LabelX2.Text = "일자"
        Me.LabelX2.TextAlignment = System.Drawing.StringAlignment.Center
        'LabelX1
        Me.LabelX1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelX1.AutoSize = True
        Me.LabelX1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.ForeColor = System.Drawing.Color.Black
        Me.LabelX1.Location = New System.Drawing.Point(15, 6)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(31, 18)
        Me.LabelX1.TabIndex = 0
        Me.LabelX1.Text = "종류"
        Me.LabelX1.TextAlignment = System.Drawing.StringAlignment.Center
        'sprForm
        Me.sprForm.AccessibleDescription = ""
        Me.sprForm.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.sprForm.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprForm.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprForm.HorizontalScrollBar.Name = ""
        FlatScrollBarRenderer1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprForm.HorizontalScrollBar.Renderer = FlatScrollBarRenderer1
        Me.sprForm.Location = New System.Drawing.Point(0, 0)
        Me.sprForm.Name = "sprForm"
        Me.sprForm.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprForm_Sheet1})
        Me.sprForm.Size = New System.Drawing.Size(828, 863)
        Me.sprForm.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2016White
        Me.sprForm.TabIndex = 349
        Me.sprForm.VerticalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprForm.VerticalScrollBar.Name = ""
        FlatScrollBarRenderer2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprForm.VerticalScrollBar.Renderer = FlatScrollBarRenderer2
        Me.sprForm.SetActiveViewport(0, 1, 1)
        'sprForm_Sheet1
        Me.sprForm_Sheet1.Reset()
        Me.sprForm_Sheet1.SheetName = "Sheet1"
        '  Formulas and custom names must be loaded with R1C1 reference style
        Me.sprForm_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprForm_Sheet1.ColumnCount = 0
        Me.sprForm_Sheet1.RowCount = 0
        Me.sprForm_Sheet1.ActiveColumnIndex = -1
        Me.sprForm_Sheet1.ActiveRowIndex = -1
        Me.sprForm_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.sprForm_Sheet1.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprForm_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprForm_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprForm_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprForm_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprForm_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterFlatOffice2016White"
        Me.sprForm_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprForm_Sheet1.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprForm_Sheet1.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprForm_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprForm_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprForm_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprForm_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprForm_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerFooterFlatOffice2016White"
        Me.sprForm_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprForm_Sheet1.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprForm_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprForm_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprForm_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprForm_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprForm_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprForm_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderFlatOffice2016White"
        Me.sprForm_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprForm_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprForm_Sheet1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprForm_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprForm_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprForm_Sheet1.DefaultStyle.Locked = False
        Me.sprForm_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprForm_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprForm_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprForm_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprForm_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprForm_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarFlatOffice2016White"
        Me.sprForm_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprForm_Sheet1.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprForm_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.sprForm_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprForm_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprForm_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprForm_Sheet1.FilterBarHeaderStyle.Parent = "FilterBarHeaderFlatOffice2016White"
        Me.sprForm_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprForm_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprForm_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprForm_Sheet1.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprForm_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprForm_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprForm_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprForm_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprForm_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderFlatOffice2016White"
        Me.sprForm_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprForm_Sheet1.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprForm_Sheet1.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprForm_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprForm_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprForm_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprForm_Sheet1.SheetCornerStyle.Locked = False
        Me.sprForm_Sheet1.SheetCornerStyle.Parent = "CornerHeaderFlatOffice2016White"
        Me.sprForm_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprForm_Sheet1.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprForm_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        'PanelEx2
        Me.PanelEx2.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx2.Controls.Add(Me.grpInjuk)
        Me.PanelEx2.Controls.Add(Me.chkAll)
        Me.PanelEx2.Controls.Add(Me.cmbGubun)
        Me.PanelEx2.Controls.Add(Me.LabelX1)
        Me.PanelEx2.Controls.Add(Me.LabelX2)
        Me.PanelEx2.Controls.Add(Me.StartDate)
        Me.PanelEx2.Controls.Add(Me.dtpEymd)
        Me.PanelEx2.Controls.Add(Me.sBtnListPrint)
        Me.PanelEx2.Controls.Add(Me.sBtnAll)
        Me.PanelEx2.Controls.Add(Me.sBtnSeek)
        Me.PanelEx2.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx2.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx2.Location = New System.Drawing.Point(0, 213)
        Me.PanelEx2.Name = "PanelEx2"
        Me.PanelEx2.Size = New System.Drawing.Size(436, 89)
        Me.PanelEx2.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx2.Style.BackColor1.Color = System.Drawing.Color.White
        Me.PanelEx2.Style.BackColor2.Color = System.Drawing.Color.White
        Me.PanelEx2.Style.Border = DevComponents.DotNetBar.eBorderType.Etched
        Me.PanelEx2.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemPressedBorder
        Me.PanelEx2.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.PanelEx2.Style.GradientAngle = 90
        Me.PanelEx2.TabIndex = 353
        'grpInjuk
        Me.grpInjuk.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpInjuk.Controls.Add(Me.LabelX4)
        Me.grpInjuk.Controls.Add(Me.txtSuname)
        Me.grpInjuk.Controls.Add(Me.txtChart)
        Me.grpInjuk.Controls.Add(Me.sBtnWjSeek)
        Me.grpInjuk.Location = New System.Drawing.Point(67, 57)
        Me.grpInjuk.Name = "grpInjuk"
        Me.grpInjuk.Size = New System.Drawing.Size(261, 26)
        Me.grpInjuk.TabIndex = 218
        'sBtnWjSeek
        Me.sBtnWjSeek.Appearance.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sBtnWjSeek.Appearance.Options.UseFont = True
        Me.sBtnWjSeek.ImageOptions.Image = CType(resources.GetObject("sBtnWjSeek.ImageOptions.Image"), System.Drawing.Image)
        Me.sBtnWjSeek.Location = New System.Drawing.Point(200, 2)
        Me.sBtnWjSeek.Name = "sBtnWjSeek"
        Me.sBtnWjSeek.Size = New System.Drawing.Size(60, 22)
        Me.sBtnWjSeek.TabIndex = 213
        Me.sBtnWjSeek.Text = "조회"
        'sBtnListPrint
        Me.sBtnListPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.sBtnListPrint.Appearance.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sBtnListPrint.Appearance.Options.UseFont = True
        Me.sBtnListPrint.ImageOptions.Image = CType(resources.GetObject("sBtnListPrint.ImageOptions.Image"), System.Drawing.Image)
        Me.sBtnListPrint.Location = New System.Drawing.Point(333, 57)
        Me.sBtnListPrint.Name = "sBtnListPrint"
        Me.sBtnListPrint.Size = New System.Drawing.Size(96, 26)
        Me.sBtnListPrint.TabIndex = 214
        Me.sBtnListPrint.Text = "리스트"
        'sBtnAll
        Me.sBtnAll.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.sBtnAll.Appearance.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sBtnAll.Appearance.Options.UseFont = True
        Me.sBtnAll.ImageOptions.Image = CType(resources.GetObject("sBtnAll.ImageOptions.Image"), System.Drawing.Image)
        Me.sBtnAll.Location = New System.Drawing.Point(311, 4)
        Me.sBtnAll.Name = "sBtnAll"
        Me.sBtnAll.Size = New System.Drawing.Size(119, 49)
        Me.sBtnAll.TabIndex = 219
        Me.sBtnAll.Text = "연번호 조회" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "※전체 기간"
        'sBtnSeek
        Me.sBtnSeek.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.sBtnSeek.Appearance.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sBtnSeek.Appearance.Options.UseFont = True
        Me.sBtnSeek.ImageOptions.Image = CType(resources.GetObject("sBtnSeek.ImageOptions.Image"), System.Drawing.Image)
        Me.sBtnSeek.Location = New System.Drawing.Point(244, 4)
        Me.sBtnSeek.Name = "sBtnSeek"
        Me.sBtnSeek.Size = New System.Drawing.Size(60, 23)
        Me.sBtnSeek.TabIndex = 212
        Me.sBtnSeek.Text = "조회"
        'sprFormList
        Me.sprFormList.AccessibleDescription = "sprFormList, Sheet1, Row 0, Column 0, "
        Me.sprFormList.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprFormList.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.sprFormList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprFormList.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprFormList.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprFormList.HorizontalScrollBar.Name = ""
        FlatScrollBarRenderer3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprFormList.HorizontalScrollBar.Renderer = FlatScrollBarRenderer3
        Me.sprFormList.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        Me.sprFormList.Location = New System.Drawing.Point(0, 0)
        Me.sprFormList.Name = "sprFormList"
        Me.sprFormList.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprFormList_Sheet1})
        Me.sprFormList.Size = New System.Drawing.Size(436, 213)
        Me.sprFormList.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2016White
        Me.sprFormList.TabIndex = 360
        Me.sprFormList.VerticalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprFormList.VerticalScrollBar.Name = ""
        FlatScrollBarRenderer4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprFormList.VerticalScrollBar.Renderer = FlatScrollBarRenderer4
        'sprFormList_Sheet1
        Me.sprFormList_Sheet1.Reset()
        Me.sprFormList_Sheet1.SheetName = "Sheet1"
        '  Formulas and custom names must be loaded with R1C1 reference style
        Me.sprFormList_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprFormList_Sheet1.ColumnCount = 4
        Me.sprFormList_Sheet1.RowCount = 1
        Me.sprFormList_Sheet1.RowHeader.ColumnCount = 0
        Me.sprFormList_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.sprFormList_Sheet1.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprFormList_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprFormList_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprFormList_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprFormList_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprFormList_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterFlatOffice2016White"
        Me.sprFormList_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprFormList_Sheet1.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprFormList_Sheet1.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprFormList_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprFormList_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprFormList_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprFormList_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprFormList_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerFooterFlatOffice2016White"
        Me.sprFormList_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprFormList_Sheet1.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprFormList_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = " "
        Me.sprFormList_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "제증명종류"
        Me.sprFormList_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "Form"
        Me.sprFormList_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "Version"
        Me.sprFormList_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprFormList_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprFormList_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprFormList_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprFormList_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprFormList_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderFlatOffice2016White"
        Me.sprFormList_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprFormList_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprFormList_Sheet1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprFormList_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprFormList_Sheet1.Columns.Get(0).Label = " "
        Me.sprFormList_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprFormList_Sheet1.Columns.Get(0).Width = 21.0!
        Me.sprFormList_Sheet1.Columns.Get(1).CellType = TextCellType1
        Me.sprFormList_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprFormList_Sheet1.Columns.Get(1).Label = "제증명종류"
        Me.sprFormList_Sheet1.Columns.Get(1).Locked = True
        Me.sprFormList_Sheet1.Columns.Get(1).Tag = "제증명종류"
        Me.sprFormList_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprFormList_Sheet1.Columns.Get(1).Width = 200.0!
        Me.sprFormList_Sheet1.Columns.Get(2).CellType = TextCellType2
        Me.sprFormList_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprFormList_Sheet1.Columns.Get(2).Label = "Form"
        Me.sprFormList_Sheet1.Columns.Get(2).Locked = True
        Me.sprFormList_Sheet1.Columns.Get(2).Tag = "Form"
        Me.sprFormList_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprFormList_Sheet1.Columns.Get(2).Width = 95.0!
        Me.sprFormList_Sheet1.Columns.Get(3).CellType = TextCellType3
        Me.sprFormList_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprFormList_Sheet1.Columns.Get(3).Label = "Version"
        Me.sprFormList_Sheet1.Columns.Get(3).Locked = True
        Me.sprFormList_Sheet1.Columns.Get(3).Tag = "Version"
        Me.sprFormList_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprFormList_Sheet1.Columns.Get(3).Width = 95.0!
        Me.sprFormList_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprFormList_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprFormList_Sheet1.DefaultStyle.Locked = False
        Me.sprFormList_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprFormList_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprFormList_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprFormList_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprFormList_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprFormList_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarFlatOffice2016White"
        Me.sprFormList_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprFormList_Sheet1.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprFormList_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.sprFormList_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprFormList_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprFormList_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprFormList_Sheet1.FilterBarHeaderStyle.Parent = "FilterBarHeaderFlatOffice2016White"
        Me.sprFormList_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprFormList_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprFormList_Sheet1.GrayAreaBackColor = System.Drawing.Color.White
        Me.sprFormList_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.RowMode
        Me.sprFormList_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprFormList_Sheet1.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprFormList_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprFormList_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprFormList_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprFormList_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprFormList_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderFlatOffice2016White"
        Me.sprFormList_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprFormList_Sheet1.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprFormList_Sheet1.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprFormList_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprFormList_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprFormList_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprFormList_Sheet1.SheetCornerStyle.Locked = False
        Me.sprFormList_Sheet1.SheetCornerStyle.Parent = "CornerHeaderFlatOffice2016White"
        Me.sprFormList_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprFormList_Sheet1.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprFormList_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        'LabelX5
        Me.LabelX5.AutoSize = True
        Me.LabelX5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LabelX5.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX5.ForeColor = System.Drawing.Color.Black
        Me.LabelX5.Location = New System.Drawing.Point(753, 6)
        Me.LabelX5.Margin = New System.Windows.Forms.Padding(1, 3, 1, 3)
        Me.LabelX5.Name = "LabelX5"
        Me.LabelX5.Size = New System.Drawing.Size(31, 18)
        Me.LabelX5.TabIndex = 381
        Me.LabelX5.Text = "매수"
        Me.LabelX5.TextAlignment = System.Drawing.StringAlignment.Center
        'iiMaesu
        Me.iiMaesu.AllowEmptyState = False
        Me.iiMaesu.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.iiMaesu.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.iiMaesu.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.iiMaesu.Location = New System.Drawing.Point(785, 4)
        Me.iiMaesu.Margin = New System.Windows.Forms.Padding(1, 3, 1, 3)
        Me.iiMaesu.MaxValue = 99
        Me.iiMaesu.MinValue = 1
        Me.iiMaesu.Name = "iiMaesu"
        Me.iiMaesu.ShowUpDown = True
        Me.iiMaesu.Size = New System.Drawing.Size(37, 21)
        Me.iiMaesu.TabIndex = 382
        Me.iiMaesu.Value = 1
        'Label1
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label1.Location = New System.Drawing.Point(3, 7)
        Me.Label1.Margin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(49, 13)
        Me.Label1.TabIndex = 389
        Me.Label1.Text = "진료실"
        'sprList
        Me.sprList.AccessibleDescription = ""
        Me.sprList.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprList.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.sprList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprList.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprList.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprList.HorizontalScrollBar.Name = ""
        FlatScrollBarRenderer5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprList.HorizontalScrollBar.Renderer = FlatScrollBarRenderer5
        Me.sprList.Location = New System.Drawing.Point(0, 0)
        Me.sprList.Name = "sprList"
        Me.sprList.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprList_Sheet1})
        Me.sprList.Size = New System.Drawing.Size(436, 370)
        Me.sprList.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2016White
        Me.sprList.TabIndex = 426
        Me.sprList.VerticalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprList.VerticalScrollBar.Name = ""
        FlatScrollBarRenderer6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprList.VerticalScrollBar.Renderer = FlatScrollBarRenderer6
        'sprList_Sheet1
        Me.sprList_Sheet1.Reset()
        Me.sprList_Sheet1.SheetName = "Sheet1"
        '  Formulas and custom names must be loaded with R1C1 reference style
        Me.sprList_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprList_Sheet1.ColumnCount = 8
        Me.sprList_Sheet1.RowCount = 0
        Me.sprList_Sheet1.ActiveColumnIndex = -1
        Me.sprList_Sheet1.ActiveRowIndex = -1
        Me.sprList_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.sprList_Sheet1.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprList_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprList_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterFlatOffice2016White"
        Me.sprList_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_Sheet1.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprList_Sheet1.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprList_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprList_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerFooterFlatOffice2016White"
        Me.sprList_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_Sheet1.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "발행일자"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "제증명종류"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "차트번호"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "수진자명"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "연번호"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "의사명"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "사용자"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 7).Value = "구분"
        Me.sprList_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprList_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprList_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderFlatOffice2016White"
        Me.sprList_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprList_Sheet1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprList_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(0).Label = "발행일자"
        Me.sprList_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(0).Width = 70.0!
        Me.sprList_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList_Sheet1.Columns.Get(1).Label = "제증명종류"
        Me.sprList_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(1).Width = 100.0!
        Me.sprList_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(2).Label = "차트번호"
        Me.sprList_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(3).Label = "수진자명"
        Me.sprList_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(3).Width = 70.0!
        Me.sprList_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(4).Label = "연번호"
        Me.sprList_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(4).Width = 80.0!
        Me.sprList_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(5).Label = "의사명"
        Me.sprList_Sheet1.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(5).Width = 70.0!
        Me.sprList_Sheet1.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList_Sheet1.Columns.Get(6).Label = "사용자"
        Me.sprList_Sheet1.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(6).Width = 70.0!
        Me.sprList_Sheet1.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList_Sheet1.Columns.Get(7).Label = "구분"
        Me.sprList_Sheet1.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(7).Width = 35.0!
        Me.sprList_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.DefaultStyle.Locked = False
        Me.sprList_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprList_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprList_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarFlatOffice2016White"
        Me.sprList_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_Sheet1.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprList_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprList_Sheet1.FilterBarHeaderStyle.Parent = "FilterBarHeaderFlatOffice2016White"
        Me.sprList_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprList_Sheet1.GrayAreaBackColor = System.Drawing.Color.White
        Me.sprList_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.ExtendedSelect
        Me.sprList_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprList_Sheet1.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprList_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprList_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderFlatOffice2016White"
        Me.sprList_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_Sheet1.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprList_Sheet1.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprList_Sheet1.SelectionPolicy = FarPoint.Win.Spread.Model.SelectionPolicy.MultiRange
        Me.sprList_Sheet1.SelectionUnit = FarPoint.Win.Spread.Model.SelectionUnit.Row
        Me.sprList_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_Sheet1.SheetCornerStyle.Locked = False
        Me.sprList_Sheet1.SheetCornerStyle.Parent = "CornerHeaderFlatOffice2016White"
        Me.sprList_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_Sheet1.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprList_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        'pnlAllHistory
        Me.pnlAllHistory.CanvasColor = System.Drawing.SystemColors.Control
        Me.pnlAllHistory.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.pnlAllHistory.Controls.Add(Me.sprAllHistory)
        Me.pnlAllHistory.DisabledBackColor = System.Drawing.Color.Empty
        Me.pnlAllHistory.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlAllHistory.Font = New System.Drawing.Font("돋움", 11.0!, System.Drawing.FontStyle.Bold)
        Me.pnlAllHistory.Location = New System.Drawing.Point(0, 373)
        Me.pnlAllHistory.Name = "pnlAllHistory"
        Me.pnlAllHistory.Size = New System.Drawing.Size(436, 213)
        Me.pnlAllHistory.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.pnlAllHistory.Style.BackColor1.Color = System.Drawing.SystemColors.ActiveCaption
        Me.pnlAllHistory.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.pnlAllHistory.Style.GradientAngle = 90
        Me.pnlAllHistory.Style.LineAlignment = System.Drawing.StringAlignment.Near
        Me.pnlAllHistory.Style.MarginTop = 3
        Me.pnlAllHistory.TabIndex = 424
        Me.pnlAllHistory.Text = "환자 과거력"
        'sprAllHistory
        Me.sprAllHistory.AccessibleDescription = ""
        Me.sprAllHistory.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.sprAllHistory.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprAllHistory.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.sprAllHistory.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprAllHistory.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprAllHistory.HorizontalScrollBar.Name = ""
        FlatScrollBarRenderer7.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprAllHistory.HorizontalScrollBar.Renderer = FlatScrollBarRenderer7
        Me.sprAllHistory.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        Me.sprAllHistory.Location = New System.Drawing.Point(-1, 23)
        Me.sprAllHistory.Name = "sprAllHistory"
        Me.sprAllHistory.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprAllHistory_Sheet1})
        Me.sprAllHistory.Size = New System.Drawing.Size(438, 191)
        Me.sprAllHistory.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2016White
        Me.sprAllHistory.TabIndex = 412
        Me.sprAllHistory.VerticalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprAllHistory.VerticalScrollBar.Name = ""
        FlatScrollBarRenderer8.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprAllHistory.VerticalScrollBar.Renderer = FlatScrollBarRenderer8
        'sprAllHistory_Sheet1
        Me.sprAllHistory_Sheet1.Reset()
        Me.sprAllHistory_Sheet1.SheetName = "Sheet1"
        '  Formulas and custom names must be loaded with R1C1 reference style
        Me.sprAllHistory_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprAllHistory_Sheet1.ColumnCount = 6
        Me.sprAllHistory_Sheet1.RowCount = 0
        Me.sprAllHistory_Sheet1.ActiveColumnIndex = -1
        Me.sprAllHistory_Sheet1.ActiveRowIndex = -1
        Me.sprAllHistory_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.sprAllHistory_Sheet1.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprAllHistory_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprAllHistory_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprAllHistory_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprAllHistory_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprAllHistory_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterFlatOffice2016White"
        Me.sprAllHistory_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprAllHistory_Sheet1.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprAllHistory_Sheet1.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprAllHistory_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprAllHistory_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprAllHistory_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprAllHistory_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprAllHistory_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerFooterFlatOffice2016White"
        Me.sprAllHistory_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprAllHistory_Sheet1.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprAllHistory_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "발행일자"
        Me.sprAllHistory_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "제증명종류"
        Me.sprAllHistory_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "연번호"
        Me.sprAllHistory_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "의사명"
        Me.sprAllHistory_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "사용자"
        Me.sprAllHistory_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "구분"
        Me.sprAllHistory_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprAllHistory_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprAllHistory_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprAllHistory_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprAllHistory_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprAllHistory_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderFlatOffice2016White"
        Me.sprAllHistory_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprAllHistory_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprAllHistory_Sheet1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprAllHistory_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprAllHistory_Sheet1.Columns.Get(0).Label = "발행일자"
        Me.sprAllHistory_Sheet1.Columns.Get(0).Tag = "발행일자"
        Me.sprAllHistory_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprAllHistory_Sheet1.Columns.Get(0).Width = 70.0!
        Me.sprAllHistory_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprAllHistory_Sheet1.Columns.Get(1).Label = "제증명종류"
        Me.sprAllHistory_Sheet1.Columns.Get(1).Tag = "제증명종류"
        Me.sprAllHistory_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprAllHistory_Sheet1.Columns.Get(1).Width = 95.0!
        Me.sprAllHistory_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprAllHistory_Sheet1.Columns.Get(2).Label = "연번호"
        Me.sprAllHistory_Sheet1.Columns.Get(2).Tag = "연번호"
        Me.sprAllHistory_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprAllHistory_Sheet1.Columns.Get(2).Width = 85.0!
        Me.sprAllHistory_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprAllHistory_Sheet1.Columns.Get(3).Label = "의사명"
        Me.sprAllHistory_Sheet1.Columns.Get(3).Tag = "의사명"
        Me.sprAllHistory_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprAllHistory_Sheet1.Columns.Get(3).Width = 70.0!
        Me.sprAllHistory_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprAllHistory_Sheet1.Columns.Get(4).Label = "사용자"
        Me.sprAllHistory_Sheet1.Columns.Get(4).Tag = "사용자"
        Me.sprAllHistory_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprAllHistory_Sheet1.Columns.Get(4).Width = 70.0!
        Me.sprAllHistory_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprAllHistory_Sheet1.Columns.Get(5).Label = "구분"
        Me.sprAllHistory_Sheet1.Columns.Get(5).Tag = "구분"
        Me.sprAllHistory_Sheet1.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprAllHistory_Sheet1.Columns.Get(5).Width = 35.0!
        Me.sprAllHistory_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprAllHistory_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprAllHistory_Sheet1.DefaultStyle.Locked = False
        Me.sprAllHistory_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprAllHistory_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprAllHistory_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprAllHistory_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprAllHistory_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprAllHistory_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarFlatOffice2016White"
        Me.sprAllHistory_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprAllHistory_Sheet1.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprAllHistory_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.sprAllHistory_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprAllHistory_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprAllHistory_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprAllHistory_Sheet1.FilterBarHeaderStyle.Parent = "FilterBarHeaderFlatOffice2016White"
        Me.sprAllHistory_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprAllHistory_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprAllHistory_Sheet1.GrayAreaBackColor = System.Drawing.Color.White
        Me.sprAllHistory_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.ExtendedSelect
        Me.sprAllHistory_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprAllHistory_Sheet1.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprAllHistory_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprAllHistory_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprAllHistory_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprAllHistory_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprAllHistory_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderFlatOffice2016White"
        Me.sprAllHistory_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprAllHistory_Sheet1.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprAllHistory_Sheet1.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprAllHistory_Sheet1.SelectionPolicy = FarPoint.Win.Spread.Model.SelectionPolicy.MultiRange
        Me.sprAllHistory_Sheet1.SelectionUnit = FarPoint.Win.Spread.Model.SelectionUnit.Row
        Me.sprAllHistory_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprAllHistory_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprAllHistory_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprAllHistory_Sheet1.SheetCornerStyle.Locked = False
        Me.sprAllHistory_Sheet1.SheetCornerStyle.Parent = "CornerHeaderFlatOffice2016White"
        Me.sprAllHistory_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprAllHistory_Sheet1.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprAllHistory_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        'FormContextMenu
        Me.FormContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.서식내려받기})
        Me.FormContextMenu.Name = "ctms"
        Me.FormContextMenu.Size = New System.Drawing.Size(151, 26)
        '서식내려받기
        Me.서식내려받기.Name = "서식내려받기"
        Me.서식내려받기.Size = New System.Drawing.Size(150, 22)
        Me.서식내려받기.Text = "서식 내려받기"
        'TxtTextArea
        Me.TxtTextArea.Location = New System.Drawing.Point(602, 171)
        Me.TxtTextArea.Multiline = True
        Me.TxtTextArea.Name = "TxtTextArea"
        Me.TxtTextArea.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TxtTextArea.Size = New System.Drawing.Size(100, 21)
        Me.TxtTextArea.TabIndex = 410
        Me.TxtTextArea.Visible = False
        'chkSamangTitle
        Me.chkSamangTitle.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkSamangTitle.Font = New System.Drawing.Font("굴림", 9.0!)
        Me.chkSamangTitle.Location = New System.Drawing.Point(4, 3)
        Me.chkSamangTitle.Name = "chkSamangTitle"
        Me.chkSamangTitle.Size = New System.Drawing.Size(143, 32)
        Me.chkSamangTitle.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkSamangTitle.TabIndex = 367
        Me.chkSamangTitle.Text = "타이틀" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(시체검안서출력안함)"
        Me.chkSamangTitle.TextColor = System.Drawing.Color.Blue
        Me.chkSamangTitle.Visible = False
        'txtRelationship
        Me.txtRelationship.Border.Class = "TextBoxBorder"
        Me.txtRelationship.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtRelationship.Location = New System.Drawing.Point(365, 14)
        Me.txtRelationship.Name = "txtRelationship"
        Me.txtRelationship.PreventEnterBeep = True
        Me.txtRelationship.Size = New System.Drawing.Size(63, 21)
        Me.txtRelationship.TabIndex = 424
        Me.txtRelationship.WatermarkText = "관계"
        'chkWonbon
        Me.chkWonbon.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkWonbon.Checked = True
        Me.chkWonbon.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkWonbon.CheckValue = "Y"
        Me.chkWonbon.Location = New System.Drawing.Point(144, 3)
        Me.chkWonbon.Name = "chkWonbon"
        Me.chkWonbon.Size = New System.Drawing.Size(100, 32)
        Me.chkWonbon.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkWonbon.TabIndex = 369
        Me.chkWonbon.Text = "원본대조필인 출력여부"
        Me.chkWonbon.TextColor = System.Drawing.Color.Blue
        Me.chkWonbon.Visible = False
        'Label2
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("돋움", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label2.Location = New System.Drawing.Point(442, 2)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(64, 11)
        Me.Label2.TabIndex = 426
        Me.Label2.Text = "발급 신청인"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'ChkJuminPrintchk
        Me.ChkJuminPrintchk.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ChkJuminPrintchk.Location = New System.Drawing.Point(238, 3)
        Me.ChkJuminPrintchk.Name = "ChkJuminPrintchk"
        Me.ChkJuminPrintchk.Size = New System.Drawing.Size(113, 32)
        Me.ChkJuminPrintchk.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ChkJuminPrintchk.TabIndex = 368
        Me.ChkJuminPrintchk.Text = "주민번호" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "뒷자리 출력여부"
        Me.ChkJuminPrintchk.TextColor = System.Drawing.Color.Blue
        'txtSinchungUser
        Me.txtSinchungUser.Border.Class = "TextBoxBorder"
        Me.txtSinchungUser.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtSinchungUser.Location = New System.Drawing.Point(444, 14)
        Me.txtSinchungUser.Name = "txtSinchungUser"
        Me.txtSinchungUser.PreventEnterBeep = True
        Me.txtSinchungUser.Size = New System.Drawing.Size(63, 21)
        Me.txtSinchungUser.TabIndex = 425
        Me.txtSinchungUser.WatermarkText = "신청인"
        'Label3
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("돋움", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label3.Location = New System.Drawing.Point(363, 2)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(75, 11)
        Me.Label3.TabIndex = 427
        Me.Label3.Text = "환자와의 관계"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'sBtnBirth
        Me.sBtnBirth.Appearance.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sBtnBirth.Appearance.Options.UseFont = True
        Me.sBtnBirth.Location = New System.Drawing.Point(5, 6)
        Me.sBtnBirth.Name = "sBtnBirth"
        Me.sBtnBirth.Size = New System.Drawing.Size(134, 23)
        Me.sBtnBirth.TabIndex = 429
        Me.sBtnBirth.Text = "출산통보관리시스템"
        Me.sBtnBirth.Visible = False
        'sBtn이전서식불러오기
        Me.sBtn이전서식불러오기.Appearance.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sBtn이전서식불러오기.Appearance.Options.UseFont = True
        Me.sBtn이전서식불러오기.Location = New System.Drawing.Point(5, 6)
        Me.sBtn이전서식불러오기.Name = "sBtn이전서식불러오기"
        Me.sBtn이전서식불러오기.Size = New System.Drawing.Size(134, 23)
        Me.sBtn이전서식불러오기.TabIndex = 428
        Me.sBtn이전서식불러오기.Text = "이전서식불러오기"
        Me.sBtn이전서식불러오기.Visible = False
        'sBtnCerEdit
        Me.sBtnCerEdit.Appearance.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sBtnCerEdit.Appearance.Options.UseFont = True
        Me.sBtnCerEdit.Location = New System.Drawing.Point(3, 4)
        Me.sBtnCerEdit.Name = "sBtnCerEdit"
        Me.sBtnCerEdit.Size = New System.Drawing.Size(116, 28)
        Me.sBtnCerEdit.TabIndex = 218
        Me.sBtnCerEdit.Text = "제증명 양식 편집"
        Me.sBtnCerEdit.Visible = False
        'sBtnIbHistory
        Me.sBtnIbHistory.Appearance.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sBtnIbHistory.Appearance.Options.UseFont = True
        Me.sBtnIbHistory.Location = New System.Drawing.Point(564, 3)
        Me.sBtnIbHistory.Name = "sBtnIbHistory"
        Me.sBtnIbHistory.Size = New System.Drawing.Size(57, 23)
        Me.sBtnIbHistory.TabIndex = 429
        Me.sBtnIbHistory.Text = "입원내역"
        Me.sBtnIbHistory.Visible = False
        'sBtnDelete
        Me.sBtnDelete.Appearance.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sBtnDelete.Appearance.Options.UseFont = True
        Me.sBtnDelete.ImageOptions.Image = CType(resources.GetObject("sBtnDelete.ImageOptions.Image"), System.Drawing.Image)
        Me.sBtnDelete.Location = New System.Drawing.Point(675, 3)
        Me.sBtnDelete.Margin = New System.Windows.Forms.Padding(1, 3, 1, 3)
        Me.sBtnDelete.Name = "sBtnDelete"
        Me.sBtnDelete.Size = New System.Drawing.Size(69, 29)
        Me.sBtnDelete.TabIndex = 321
        Me.sBtnDelete.Text = "삭제"
        'dBtnSave
        Me.dBtnSave.Appearance.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dBtnSave.Appearance.Options.UseFont = True
        Me.dBtnSave.DropDownControl = Me.popSave
        Me.dBtnSave.ImageOptions.Image = CType(resources.GetObject("dBtnSave.ImageOptions.Image"), System.Drawing.Image)
        Me.dBtnSave.Location = New System.Drawing.Point(595, 3)
        Me.dBtnSave.Margin = New System.Windows.Forms.Padding(1, 3, 1, 3)
        Me.dBtnSave.Name = "dBtnSave"
        Me.dBtnSave.Size = New System.Drawing.Size(78, 29)
        Me.dBtnSave.TabIndex = 320
        Me.dBtnSave.Text = "저장"
        'popSave
        Me.popSave.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.bBtn새로저장)})
        Me.popSave.Manager = Me.BarManager1
        Me.popSave.Name = "popSave"
        'bBtn새로저장
        Me.bBtn새로저장.Caption = "새로저장"
        Me.bBtn새로저장.CategoryGuid = New System.Guid("5e5c0af3-067d-4644-a593-c33cec1aeaff")
        Me.bBtn새로저장.Id = 10
        Me.bBtn새로저장.ImageOptions.Image = CType(resources.GetObject("bBtn새로저장.ImageOptions.Image"), System.Drawing.Image)
        Me.bBtn새로저장.ImageOptions.LargeImage = CType(resources.GetObject("bBtn새로저장.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.bBtn새로저장.Name = "bBtn새로저장"
        'BarManager1
        Me.BarManager1.Categories.AddRange(New DevExpress.XtraBars.BarManagerCategory() {New DevExpress.XtraBars.BarManagerCategory("저장", New System.Guid("5e5c0af3-067d-4644-a593-c33cec1aeaff")), New DevExpress.XtraBars.BarManagerCategory("설정", New System.Guid("d1df5c11-f7cb-4494-a9de-7ceda2c95322")), New DevExpress.XtraBars.BarManagerCategory("종료", New System.Guid("b5dfd2e1-4be8-451b-85d7-d5730e1d8353"))})
        Me.BarManager1.DockControls.Add(Me.barDockControlTop)
        Me.BarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.BarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.BarManager1.DockControls.Add(Me.barDockControlRight)
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.bBtn제증명발행대장, Me.bBtn사용자별서식관리, Me.BarHeaderItem1, Me.bBtn서식다운로드, Me.bBtn기본값저장, Me.bBtn원본대조필인출력여부설정, Me.bChk병명과거력연속입력, Me.bBtn새로저장, Me.bChk상병내역불러오기제한, Me.bChk주민번호뒷자리출력설정, Me.bChk서식컬러출력하기, Me.bBtn기본프린터설정, Me.BarHeaderItem2, Me.bChk의사사인이미지불러오기, Me.bChk의사직인이미지불러오기, Me.bChk병원직인이미지출력하기, Me.bChk전화번호에휴대전화번호불러오기, Me.bChk진료기간에입원일자불러오기, Me.bChk확인서진단일자현재일로세팅, Me.bChk환자의상병내역불러오기, Me.bChk출력시빈상병소견사선처리, Me.bChk영문서식에연월일영문형태표시, Me.bEdit서식조회시작일자설정, Me.bBtn서식별출력설정, Me.bChk퇴원환자의입원기간불러오기, Me.bChk진료기간에입원일자불러오지않기, Me.bChk새로저장을발행일자로저장, Me.BarButtonItem1, Me.bChk새로저장시출력여부메시지실행, Me.bChk일반채용신검서식에판정일추가, Me.bChk확인서상병칸제거, Me.bChk장기요양의사소견서발병시기를텍스트로, Me.bChk최종진단을기본값으로, Me.btn화면저장, Me.btn화면초기화})
        Me.BarManager1.MaxItemId = 40
        Me.BarManager1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemButtonEdit1})
        'barDockControlTop
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Manager = Me.BarManager1
        Me.barDockControlTop.Size = New System.Drawing.Size(1264, 0)
        'barDockControlBottom
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 930)
        Me.barDockControlBottom.Manager = Me.BarManager1
        Me.barDockControlBottom.Size = New System.Drawing.Size(1264, 0)
        'barDockControlLeft
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlLeft.Manager = Me.BarManager1
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 930)
        'barDockControlRight
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(1264, 0)
        Me.barDockControlRight.Manager = Me.BarManager1
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 930)
        'bBtn제증명발행대장
        Me.bBtn제증명발행대장.Caption = "제증명발행대장"
        Me.bBtn제증명발행대장.CategoryGuid = New System.Guid("d1df5c11-f7cb-4494-a9de-7ceda2c95322")
        Me.bBtn제증명발행대장.Id = 0
        Me.bBtn제증명발행대장.Name = "bBtn제증명발행대장"
        'bBtn사용자별서식관리
        Me.bBtn사용자별서식관리.Caption = "사용자별서식관리"
        Me.bBtn사용자별서식관리.CategoryGuid = New System.Guid("d1df5c11-f7cb-4494-a9de-7ceda2c95322")
        Me.bBtn사용자별서식관리.Id = 1
        Me.bBtn사용자별서식관리.Name = "bBtn사용자별서식관리"
        'BarHeaderItem1
        Me.BarHeaderItem1.Caption = "▼ 컴퓨터별 설정 ▼"
        Me.BarHeaderItem1.CategoryGuid = New System.Guid("d1df5c11-f7cb-4494-a9de-7ceda2c95322")
        Me.BarHeaderItem1.Id = 4
        Me.BarHeaderItem1.Name = "BarHeaderItem1"
        'bBtn서식다운로드
        Me.bBtn서식다운로드.Caption = "서식다운로드"
        Me.bBtn서식다운로드.CategoryGuid = New System.Guid("d1df5c11-f7cb-4494-a9de-7ceda2c95322")
        Me.bBtn서식다운로드.Id = 5
        Me.bBtn서식다운로드.Name = "bBtn서식다운로드"
        'bBtn기본값저장
        Me.bBtn기본값저장.Caption = "기본값저장"
        Me.bBtn기본값저장.CategoryGuid = New System.Guid("d1df5c11-f7cb-4494-a9de-7ceda2c95322")
        Me.bBtn기본값저장.Id = 6
        Me.bBtn기본값저장.Name = "bBtn기본값저장"
        'bBtn원본대조필인출력여부설정
        Me.bBtn원본대조필인출력여부설정.Caption = "원본대조필인 출력여부설정"
        Me.bBtn원본대조필인출력여부설정.CategoryGuid = New System.Guid("d1df5c11-f7cb-4494-a9de-7ceda2c95322")
        Me.bBtn원본대조필인출력여부설정.Id = 8
        Me.bBtn원본대조필인출력여부설정.Name = "bBtn원본대조필인출력여부설정"
        Me.bBtn원본대조필인출력여부설정.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        'bChk병명과거력연속입력
        Me.bChk병명과거력연속입력.Caption = "병명과거력 연속입력"
        Me.bChk병명과거력연속입력.CategoryGuid = New System.Guid("d1df5c11-f7cb-4494-a9de-7ceda2c95322")
        Me.bChk병명과거력연속입력.Id = 9
        Me.bChk병명과거력연속입력.Name = "bChk병명과거력연속입력"
        'bChk상병내역불러오기제한
        Me.bChk상병내역불러오기제한.Caption = "상병내역 불러오기 제한(진료실)"
        Me.bChk상병내역불러오기제한.CategoryGuid = New System.Guid("d1df5c11-f7cb-4494-a9de-7ceda2c95322")
        Me.bChk상병내역불러오기제한.Id = 11
        Me.bChk상병내역불러오기제한.Name = "bChk상병내역불러오기제한"
        'bChk주민번호뒷자리출력설정
        Me.bChk주민번호뒷자리출력설정.Caption = "주민번호 뒷자리 출력설정"
        Me.bChk주민번호뒷자리출력설정.CategoryGuid = New System.Guid("d1df5c11-f7cb-4494-a9de-7ceda2c95322")
        Me.bChk주민번호뒷자리출력설정.Id = 12
        Me.bChk주민번호뒷자리출력설정.Name = "bChk주민번호뒷자리출력설정"
        'bChk서식컬러출력하기
        Me.bChk서식컬러출력하기.Caption = "서식 컬러 출력하기"
        Me.bChk서식컬러출력하기.CategoryGuid = New System.Guid("d1df5c11-f7cb-4494-a9de-7ceda2c95322")
        Me.bChk서식컬러출력하기.Id = 13
        Me.bChk서식컬러출력하기.Name = "bChk서식컬러출력하기"
        'bBtn기본프린터설정
        Me.bBtn기본프린터설정.Caption = "기본 프린터 설정"
        Me.bBtn기본프린터설정.CategoryGuid = New System.Guid("d1df5c11-f7cb-4494-a9de-7ceda2c95322")
        Me.bBtn기본프린터설정.Id = 14
        Me.bBtn기본프린터설정.Name = "bBtn기본프린터설정"
        'BarHeaderItem2
        Me.BarHeaderItem2.Caption = "▼ 전체 설정 ▼"
        Me.BarHeaderItem2.CategoryGuid = New System.Guid("d1df5c11-f7cb-4494-a9de-7ceda2c95322")
        Me.BarHeaderItem2.Id = 15
        Me.BarHeaderItem2.Name = "BarHeaderItem2"
        'bChk의사사인이미지불러오기
        Me.bChk의사사인이미지불러오기.Caption = "의사 사인이미지 불러오기"
        Me.bChk의사사인이미지불러오기.CategoryGuid = New System.Guid("d1df5c11-f7cb-4494-a9de-7ceda2c95322")
        Me.bChk의사사인이미지불러오기.Id = 16
        Me.bChk의사사인이미지불러오기.Name = "bChk의사사인이미지불러오기"
        'bChk의사직인이미지불러오기
        Me.bChk의사직인이미지불러오기.Caption = "의사 직인이미지 불러오기"
        Me.bChk의사직인이미지불러오기.CategoryGuid = New System.Guid("d1df5c11-f7cb-4494-a9de-7ceda2c95322")
        Me.bChk의사직인이미지불러오기.Id = 17
        Me.bChk의사직인이미지불러오기.Name = "bChk의사직인이미지불러오기"
        'bChk병원직인이미지출력하기
        Me.bChk병원직인이미지출력하기.Caption = "병원 직인이미지 출력하기"
        Me.bChk병원직인이미지출력하기.CategoryGuid = New System.Guid("d1df5c11-f7cb-4494-a9de-7ceda2c95322")
        Me.bChk병원직인이미지출력하기.Id = 18
        Me.bChk병원직인이미지출력하기.Name = "bChk병원직인이미지출력하기"
        Me.bChk병원직인이미지출력하기.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        'bChk전화번호에휴대전화번호불러오기
        Me.bChk전화번호에휴대전화번호불러오기.Caption = "전화번호에 휴대전화번호불러오기"
        Me.bChk전화번호에휴대전화번호불러오기.CategoryGuid = New System.Guid("d1df5c11-f7cb-4494-a9de-7ceda2c95322")
        Me.bChk전화번호에휴대전화번호불러오기.Id = 19
        Me.bChk전화번호에휴대전화번호불러오기.Name = "bChk전화번호에휴대전화번호불러오기"
        'bChk진료기간에입원일자불러오기
        Me.bChk진료기간에입원일자불러오기.Caption = "진료기간에 입원일자불러오기"
        Me.bChk진료기간에입원일자불러오기.CategoryGuid = New System.Guid("d1df5c11-f7cb-4494-a9de-7ceda2c95322")
        Me.bChk진료기간에입원일자불러오기.Id = 20
        Me.bChk진료기간에입원일자불러오기.Name = "bChk진료기간에입원일자불러오기"
        Me.bChk진료기간에입원일자불러오기.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        'bChk확인서진단일자현재일로세팅
        Me.bChk확인서진단일자현재일로세팅.Caption = "확인서 진단일자 현재일로 세팅"
        Me.bChk확인서진단일자현재일로세팅.CategoryGuid = New System.Guid("d1df5c11-f7cb-4494-a9de-7ceda2c95322")
        Me.bChk확인서진단일자현재일로세팅.Id = 21
        Me.bChk확인서진단일자현재일로세팅.Name = "bChk확인서진단일자현재일로세팅"
        'bChk환자의상병내역불러오기
        Me.bChk환자의상병내역불러오기.Caption = "환자의 상병내역 불러오기"
        Me.bChk환자의상병내역불러오기.CategoryGuid = New System.Guid("d1df5c11-f7cb-4494-a9de-7ceda2c95322")
        Me.bChk환자의상병내역불러오기.Id = 22
        Me.bChk환자의상병내역불러오기.Name = "bChk환자의상병내역불러오기"
        'bChk출력시빈상병소견사선처리
        Me.bChk출력시빈상병소견사선처리.Caption = "출력시 빈 상병, 소견 사선처리"
        Me.bChk출력시빈상병소견사선처리.CategoryGuid = New System.Guid("d1df5c11-f7cb-4494-a9de-7ceda2c95322")
        Me.bChk출력시빈상병소견사선처리.Id = 23
        Me.bChk출력시빈상병소견사선처리.Name = "bChk출력시빈상병소견사선처리"
        'bChk영문서식에연월일영문형태표시
        Me.bChk영문서식에연월일영문형태표시.Caption = "영문 서식에 연월일 영문형태 표시"
        Me.bChk영문서식에연월일영문형태표시.CategoryGuid = New System.Guid("d1df5c11-f7cb-4494-a9de-7ceda2c95322")
        Me.bChk영문서식에연월일영문형태표시.Id = 24
        Me.bChk영문서식에연월일영문형태표시.Name = "bChk영문서식에연월일영문형태표시"
        'bEdit서식조회시작일자설정
        Me.bEdit서식조회시작일자설정.Caption = "서식조회 시작일자 설정 (몇일전)"
        Me.bEdit서식조회시작일자설정.CategoryGuid = New System.Guid("d1df5c11-f7cb-4494-a9de-7ceda2c95322")
        Me.bEdit서식조회시작일자설정.Edit = Me.RepositoryItemButtonEdit1
        Me.bEdit서식조회시작일자설정.Id = 25
        Me.bEdit서식조회시작일자설정.Name = "bEdit서식조회시작일자설정"
        'RepositoryItemButtonEdit1
        Me.RepositoryItemButtonEdit1.AutoHeight = False
        Me.RepositoryItemButtonEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.RepositoryItemButtonEdit1.Name = "RepositoryItemButtonEdit1"
        'bBtn서식별출력설정
        Me.bBtn서식별출력설정.Caption = "서식별 출력설정"
        Me.bBtn서식별출력설정.Id = 26
        Me.bBtn서식별출력설정.Name = "bBtn서식별출력설정"
        'bChk퇴원환자의입원기간불러오기
        Me.bChk퇴원환자의입원기간불러오기.Caption = "퇴원환자의 최근입원기간불러오기(외래)"
        Me.bChk퇴원환자의입원기간불러오기.Id = 28
        Me.bChk퇴원환자의입원기간불러오기.Name = "bChk퇴원환자의입원기간불러오기"
        'bChk진료기간에입원일자불러오지않기
        Me.bChk진료기간에입원일자불러오지않기.Caption = "진료기간에 입원일자불러오지않기"
        Me.bChk진료기간에입원일자불러오지않기.Id = 29
        Me.bChk진료기간에입원일자불러오지않기.Name = "bChk진료기간에입원일자불러오지않기"
        'bChk새로저장을발행일자로저장
        Me.bChk새로저장을발행일자로저장.Caption = "새로저장을 발행일자로 저장"
        Me.bChk새로저장을발행일자로저장.Id = 30
        Me.bChk새로저장을발행일자로저장.Name = "bChk새로저장을발행일자로저장"
        Me.bChk새로저장을발행일자로저장.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        'BarButtonItem1
        Me.BarButtonItem1.Caption = "새로저장 시 출력여부 메시지 출력"
        Me.BarButtonItem1.Id = 31
        Me.BarButtonItem1.Name = "BarButtonItem1"
        'bChk새로저장시출력여부메시지실행
        Me.bChk새로저장시출력여부메시지실행.Caption = "새로저장시 출력여부 메시지 실행"
        Me.bChk새로저장시출력여부메시지실행.Id = 32
        Me.bChk새로저장시출력여부메시지실행.Name = "bChk새로저장시출력여부메시지실행"
        'bChk일반채용신검서식에판정일추가
        Me.bChk일반채용신검서식에판정일추가.Caption = "일반채용신검 서식에 판정일 추가"
        Me.bChk일반채용신검서식에판정일추가.Id = 33
        Me.bChk일반채용신검서식에판정일추가.Name = "bChk일반채용신검서식에판정일추가"
        'bChk확인서상병칸제거
        Me.bChk확인서상병칸제거.Caption = "확인서 서식들의 상병칸 제거"
        Me.bChk확인서상병칸제거.Id = 35
        Me.bChk확인서상병칸제거.Name = "bChk확인서상병칸제거"
        'bChk장기요양의사소견서발병시기를텍스트로
        Me.bChk장기요양의사소견서발병시기를텍스트로.Caption = "장기요양의사소견서 발병시기를 텍스트로"
        Me.bChk장기요양의사소견서발병시기를텍스트로.Id = 36
        Me.bChk장기요양의사소견서발병시기를텍스트로.Name = "bChk장기요양의사소견서발병시기를텍스트로"
        'bChk최종진단을기본값으로
        Me.bChk최종진단을기본값으로.Caption = "최종진단을 기본값으로 설정(수술,입원확인서)"
        Me.bChk최종진단을기본값으로.Id = 37
        Me.bChk최종진단을기본값으로.Name = "bChk최종진단을기본값으로"
        'btn화면저장
        Me.btn화면저장.Caption = "화면저장"
        Me.btn화면저장.CategoryGuid = New System.Guid("b5dfd2e1-4be8-451b-85d7-d5730e1d8353")
        Me.btn화면저장.Id = 38
        Me.btn화면저장.ImageOptions.Image = My.Resources.Resources.save_16x16
        Me.btn화면저장.ImageOptions.LargeImage = My.Resources.Resources.save_32x32
        Me.btn화면저장.Name = "btn화면저장"
        'btn화면초기화
        Me.btn화면초기화.Caption = "화면초기화"
        Me.btn화면초기화.CategoryGuid = New System.Guid("b5dfd2e1-4be8-451b-85d7-d5730e1d8353")
        Me.btn화면초기화.Id = 39
        Me.btn화면초기화.ImageOptions.Image = My.Resources.Resources.refreshallpivottable_16x16
        Me.btn화면초기화.ImageOptions.LargeImage = My.Resources.Resources.refreshallpivottable_32x32
        Me.btn화면초기화.Name = "btn화면초기화"
        'dBtnSetting
        Me.dBtnSetting.Appearance.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dBtnSetting.Appearance.Options.UseFont = True
        Me.dBtnSetting.DropDownArrowStyle = DevExpress.XtraEditors.DropDownArrowStyle.Hidden
        Me.dBtnSetting.DropDownControl = Me.popSetting
        Me.dBtnSetting.ImageOptions.Image = CType(resources.GetObject("dBtnSetting.ImageOptions.Image"), System.Drawing.Image)
        Me.dBtnSetting.Location = New System.Drawing.Point(513, 3)
        Me.dBtnSetting.Margin = New System.Windows.Forms.Padding(1, 3, 1, 3)
        Me.dBtnSetting.Name = "dBtnSetting"
        Me.dBtnSetting.Size = New System.Drawing.Size(80, 29)
        Me.dBtnSetting.TabIndex = 327
        Me.dBtnSetting.Text = "설정"
        'popSetting
        Me.popSetting.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.bBtn제증명발행대장), New DevExpress.XtraBars.LinkPersistInfo(Me.bBtn사용자별서식관리), New DevExpress.XtraBars.LinkPersistInfo(Me.bBtn서식다운로드), New DevExpress.XtraBars.LinkPersistInfo(Me.bBtn기본값저장), New DevExpress.XtraBars.LinkPersistInfo(Me.bBtn원본대조필인출력여부설정), New DevExpress.XtraBars.LinkPersistInfo(Me.bBtn서식별출력설정), New DevExpress.XtraBars.LinkPersistInfo(Me.BarHeaderItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.bChk병명과거력연속입력), New DevExpress.XtraBars.LinkPersistInfo(Me.bChk상병내역불러오기제한), New DevExpress.XtraBars.LinkPersistInfo(Me.bChk주민번호뒷자리출력설정), New DevExpress.XtraBars.LinkPersistInfo(Me.bChk서식컬러출력하기), New DevExpress.XtraBars.LinkPersistInfo(Me.bBtn기본프린터설정), New DevExpress.XtraBars.LinkPersistInfo(Me.BarHeaderItem2), New DevExpress.XtraBars.LinkPersistInfo(Me.bChk의사사인이미지불러오기), New DevExpress.XtraBars.LinkPersistInfo(Me.bChk의사직인이미지불러오기), New DevExpress.XtraBars.LinkPersistInfo(Me.bChk병원직인이미지출력하기), New DevExpress.XtraBars.LinkPersistInfo(Me.bChk전화번호에휴대전화번호불러오기, True), New DevExpress.XtraBars.LinkPersistInfo(Me.bChk진료기간에입원일자불러오지않기), New DevExpress.XtraBars.LinkPersistInfo(Me.bChk퇴원환자의입원기간불러오기), New DevExpress.XtraBars.LinkPersistInfo(Me.bChk환자의상병내역불러오기), New DevExpress.XtraBars.LinkPersistInfo(Me.bChk확인서진단일자현재일로세팅, True), New DevExpress.XtraBars.LinkPersistInfo(Me.bChk출력시빈상병소견사선처리), New DevExpress.XtraBars.LinkPersistInfo(Me.bChk영문서식에연월일영문형태표시, True), New DevExpress.XtraBars.LinkPersistInfo(Me.bEdit서식조회시작일자설정), New DevExpress.XtraBars.LinkPersistInfo(Me.bChk새로저장을발행일자로저장, True), New DevExpress.XtraBars.LinkPersistInfo(Me.bChk새로저장시출력여부메시지실행), New DevExpress.XtraBars.LinkPersistInfo(Me.bChk일반채용신검서식에판정일추가), New DevExpress.XtraBars.LinkPersistInfo(Me.bChk확인서상병칸제거), New DevExpress.XtraBars.LinkPersistInfo(Me.bChk진료기간에입원일자불러오기), New DevExpress.XtraBars.LinkPersistInfo(Me.bChk장기요양의사소견서발병시기를텍스트로), New DevExpress.XtraBars.LinkPersistInfo(Me.bChk최종진단을기본값으로)})
        Me.popSetting.Manager = Me.BarManager1
        Me.popSetting.Name = "popSetting"
        'sBtnExit
        Me.sBtnExit.Appearance.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sBtnExit.Appearance.Options.UseFont = True
        Me.sBtnExit.DropDownControl = Me.PopupExit
        Me.sBtnExit.ImageOptions.Image = My.Resources.Resources.cancel_16x16
        Me.sBtnExit.Location = New System.Drawing.Point(888, 3)
        Me.sBtnExit.Margin = New System.Windows.Forms.Padding(1, 3, 1, 3)
        Me.sBtnExit.Name = "sBtnExit"
        Me.sBtnExit.Size = New System.Drawing.Size(78, 29)
        Me.sBtnExit.TabIndex = 326
        Me.sBtnExit.Text = "종료"
        'PopupExit
        Me.PopupExit.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btn화면저장), New DevExpress.XtraBars.LinkPersistInfo(Me.btn화면초기화)})
        Me.PopupExit.Manager = Me.BarManager1
        Me.PopupExit.Name = "PopupExit"
        'sBtnCancel
        Me.sBtnCancel.Appearance.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sBtnCancel.Appearance.Options.UseFont = True
        Me.sBtnCancel.ImageOptions.Image = CType(resources.GetObject("sBtnCancel.ImageOptions.Image"), System.Drawing.Image)
        Me.sBtnCancel.Location = New System.Drawing.Point(746, 3)
        Me.sBtnCancel.Margin = New System.Windows.Forms.Padding(1, 3, 1, 3)
        Me.sBtnCancel.Name = "sBtnCancel"
        Me.sBtnCancel.Size = New System.Drawing.Size(69, 29)
        Me.sBtnCancel.TabIndex = 322
        Me.sBtnCancel.Text = "취소"
        'sBtnPrint
        Me.sBtnPrint.Appearance.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sBtnPrint.Appearance.Options.UseFont = True
        Me.sBtnPrint.ImageOptions.Image = CType(resources.GetObject("sBtnPrint.ImageOptions.Image"), System.Drawing.Image)
        Me.sBtnPrint.Location = New System.Drawing.Point(817, 3)
        Me.sBtnPrint.Margin = New System.Windows.Forms.Padding(1, 3, 1, 3)
        Me.sBtnPrint.Name = "sBtnPrint"
        Me.sBtnPrint.Size = New System.Drawing.Size(69, 29)
        Me.sBtnPrint.TabIndex = 323
        Me.sBtnPrint.Text = "출력"
        'sBtnInjukSeek
        Me.sBtnInjukSeek.Appearance.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sBtnInjukSeek.Appearance.Options.UseFont = True
        Me.sBtnInjukSeek.ImageOptions.Image = CType(resources.GetObject("sBtnInjukSeek.ImageOptions.Image"), System.Drawing.Image)
        Me.sBtnInjukSeek.Location = New System.Drawing.Point(279, 3)
        Me.sBtnInjukSeek.Margin = New System.Windows.Forms.Padding(1, 3, 1, 3)
        Me.sBtnInjukSeek.Name = "sBtnInjukSeek"
        Me.sBtnInjukSeek.Size = New System.Drawing.Size(61, 23)
        Me.sBtnInjukSeek.TabIndex = 325
        Me.sBtnInjukSeek.Text = "조회"
        'sBtnSkHis
        Me.sBtnSkHis.Appearance.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sBtnSkHis.Appearance.Options.UseFont = True
        Me.sBtnSkHis.Location = New System.Drawing.Point(342, 3)
        Me.sBtnSkHis.Margin = New System.Windows.Forms.Padding(1, 3, 1, 3)
        Me.sBtnSkHis.Name = "sBtnSkHis"
        Me.sBtnSkHis.Size = New System.Drawing.Size(66, 23)
        Me.sBtnSkHis.TabIndex = 331
        Me.sBtnSkHis.Text = "병명과거력"
        'sBtnIbSearch
        Me.sBtnIbSearch.Appearance.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sBtnIbSearch.Appearance.Options.UseFont = True
        Me.sBtnIbSearch.Location = New System.Drawing.Point(410, 3)
        Me.sBtnIbSearch.Margin = New System.Windows.Forms.Padding(1, 3, 1, 3)
        Me.sBtnIbSearch.Name = "sBtnIbSearch"
        Me.sBtnIbSearch.Size = New System.Drawing.Size(47, 23)
        Me.sBtnIbSearch.TabIndex = 330
        Me.sBtnIbSearch.Text = "입퇴원"
        'sBtnSkSearch
        Me.sBtnSkSearch.Appearance.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sBtnSkSearch.Appearance.Options.UseFont = True
        Me.sBtnSkSearch.Location = New System.Drawing.Point(459, 3)
        Me.sBtnSkSearch.Margin = New System.Windows.Forms.Padding(1, 3, 1, 3)
        Me.sBtnSkSearch.Name = "sBtnSkSearch"
        Me.sBtnSkSearch.Size = New System.Drawing.Size(43, 23)
        Me.sBtnSkSearch.TabIndex = 340
        Me.sBtnSkSearch.Text = "상병"
        'sBtnPanJo
        Me.sBtnPanJo.Appearance.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sBtnPanJo.Appearance.Options.UseFont = True
        Me.sBtnPanJo.Location = New System.Drawing.Point(504, 3)
        Me.sBtnPanJo.Margin = New System.Windows.Forms.Padding(1, 3, 1, 3)
        Me.sBtnPanJo.Name = "sBtnPanJo"
        Me.sBtnPanJo.Size = New System.Drawing.Size(57, 23)
        Me.sBtnPanJo.TabIndex = 329
        Me.sBtnPanJo.Text = "판독기록"
        'sBtnTongSeek
        Me.sBtnTongSeek.Appearance.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sBtnTongSeek.Appearance.Options.UseFont = True
        Me.sBtnTongSeek.Location = New System.Drawing.Point(564, 3)
        Me.sBtnTongSeek.Margin = New System.Windows.Forms.Padding(1, 3, 1, 3)
        Me.sBtnTongSeek.Name = "sBtnTongSeek"
        Me.sBtnTongSeek.Size = New System.Drawing.Size(57, 23)
        Me.sBtnTongSeek.TabIndex = 342
        Me.sBtnTongSeek.Text = "통원내역"
        'sBtnSusul
        Me.sBtnSusul.Appearance.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sBtnSusul.Appearance.Options.UseFont = True
        Me.sBtnSusul.Location = New System.Drawing.Point(623, 3)
        Me.sBtnSusul.Margin = New System.Windows.Forms.Padding(1, 3, 1, 3)
        Me.sBtnSusul.Name = "sBtnSusul"
        Me.sBtnSusul.Size = New System.Drawing.Size(60, 23)
        Me.sBtnSusul.TabIndex = 341
        Me.sBtnSusul.Text = "수술코드"
        'sBtnJindan
        Me.sBtnJindan.Appearance.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sBtnJindan.Appearance.Options.UseFont = True
        Me.sBtnJindan.Enabled = False
        Me.sBtnJindan.Location = New System.Drawing.Point(685, 3)
        Me.sBtnJindan.Margin = New System.Windows.Forms.Padding(1, 3, 1, 3)
        Me.sBtnJindan.Name = "sBtnJindan"
        Me.sBtnJindan.Size = New System.Drawing.Size(68, 23)
        Me.sBtnJindan.TabIndex = 417
        Me.sBtnJindan.Text = "진단서조회"
        'ctmsAttr
        Me.ctmsAttr.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.텍스트로입력, Me.기존형식입력})
        Me.ctmsAttr.Name = "ctmsAttr"
        Me.ctmsAttr.Size = New System.Drawing.Size(151, 48)
        '텍스트로입력
        Me.텍스트로입력.Name = "텍스트로입력"
        Me.텍스트로입력.Size = New System.Drawing.Size(150, 22)
        Me.텍스트로입력.Text = "텍스트로 입력"
        '기존형식입력
        Me.기존형식입력.Name = "기존형식입력"
        Me.기존형식입력.Size = New System.Drawing.Size(150, 22)
        Me.기존형식입력.Text = "기존형식 입력"
        'txtSearch
        Me.txtSearch.Border.Class = "TextBoxBorder"
        Me.txtSearch.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtSearch.Location = New System.Drawing.Point(21, 0)
        Me.txtSearch.Name = "txtSearch"
        Me.txtSearch.PreventEnterBeep = True
        Me.txtSearch.Size = New System.Drawing.Size(200, 24)
        Me.txtSearch.TabIndex = 444
        Me.txtSearch.Visible = False
        'SealContextMenu
        Me.SealContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.직인저장, Me.직인초기화})
        Me.SealContextMenu.Name = "ctmsJik"
        Me.SealContextMenu.Size = New System.Drawing.Size(198, 48)
        '직인저장
        Me.직인저장.Name = "직인저장"
        Me.직인저장.Size = New System.Drawing.Size(197, 22)
        Me.직인저장.Text = "직인 저장(위치,크기)"
        '직인초기화
        Me.직인초기화.Name = "직인초기화"
        Me.직인초기화.Size = New System.Drawing.Size(197, 22)
        Me.직인초기화.Text = "직인 초기화(위치,크기)"
        'PanelEx5
        Me.PanelEx5.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx5.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx5.Controls.Add(Me.PanelEx1)
        Me.PanelEx5.Controls.Add(Me.Splitter1)
        Me.PanelEx5.Controls.Add(Me.pnlAllHistory)
        Me.PanelEx5.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEx5.Font = New System.Drawing.Font("돋움", 11.0!, System.Drawing.FontStyle.Bold)
        Me.PanelEx5.Location = New System.Drawing.Point(0, 305)
        Me.PanelEx5.Name = "PanelEx5"
        Me.PanelEx5.Size = New System.Drawing.Size(436, 586)
        Me.PanelEx5.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx5.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemPressedBorder
        Me.PanelEx5.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.PanelEx5.Style.GradientAngle = 90
        Me.PanelEx5.TabIndex = 465
        'PanelEx1
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx1.Controls.Add(Me.sprList)
        Me.PanelEx1.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEx1.Font = New System.Drawing.Font("돋움", 11.0!, System.Drawing.FontStyle.Bold)
        Me.PanelEx1.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(436, 370)
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemPressedBorder
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 465
        'Splitter1
        Me.Splitter1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Splitter1.Location = New System.Drawing.Point(0, 370)
        Me.Splitter1.Name = "Splitter1"
        Me.Splitter1.Size = New System.Drawing.Size(436, 3)
        Me.Splitter1.TabIndex = 469
        Me.Splitter1.TabStop = False
        'PanelEx4
        Me.PanelEx4.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx4.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx4.Controls.Add(Me.txtSearch)
        Me.PanelEx4.Controls.Add(Me.sprFormList)
        Me.PanelEx4.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx4.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx4.Font = New System.Drawing.Font("돋움", 11.0!, System.Drawing.FontStyle.Bold)
        Me.PanelEx4.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx4.Name = "PanelEx4"
        Me.PanelEx4.Size = New System.Drawing.Size(436, 213)
        Me.PanelEx4.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx4.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemPressedBorder
        Me.PanelEx4.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.PanelEx4.Style.GradientAngle = 90
        Me.PanelEx4.TabIndex = 465
        'Splitter3
        Me.Splitter3.Location = New System.Drawing.Point(436, 39)
        Me.Splitter3.Name = "Splitter3"
        Me.Splitter3.Size = New System.Drawing.Size(3, 891)
        Me.Splitter3.TabIndex = 457
        Me.Splitter3.TabStop = False
        'StackPanel2
        Me.StackPanel2.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.StackPanel2.Appearance.Options.UseBackColor = True
        Me.StackPanel2.AutoScroll = True
        Me.StackPanel2.Controls.Add(Me.sBtnExit)
        Me.StackPanel2.Controls.Add(Me.sBtnPrint)
        Me.StackPanel2.Controls.Add(Me.sBtnCancel)
        Me.StackPanel2.Controls.Add(Me.sBtnDelete)
        Me.StackPanel2.Controls.Add(Me.dBtnSave)
        Me.StackPanel2.Controls.Add(Me.dBtnSetting)
        Me.StackPanel2.Controls.Add(Me.PanelControl1)
        Me.StackPanel2.Dock = System.Windows.Forms.DockStyle.Right
        Me.StackPanel2.LayoutDirection = DevExpress.Utils.Layout.StackPanelLayoutDirection.RightToLeft
        Me.StackPanel2.Location = New System.Drawing.Point(295, 2)
        Me.StackPanel2.Name = "StackPanel2"
        Me.StackPanel2.Size = New System.Drawing.Size(967, 35)
        Me.StackPanel2.TabIndex = 460
        'PanelControl1
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.sBtnBirth)
        Me.PanelControl1.Controls.Add(Me.sBtn이전서식불러오기)
        Me.PanelControl1.Controls.Add(Me.txtSinchungUser)
        Me.PanelControl1.Controls.Add(Me.ChkJuminPrintchk)
        Me.PanelControl1.Controls.Add(Me.chkSamangTitle)
        Me.PanelControl1.Controls.Add(Me.txtRelationship)
        Me.PanelControl1.Controls.Add(Me.chkWonbon)
        Me.PanelControl1.Controls.Add(Me.Label2)
        Me.PanelControl1.Controls.Add(Me.Label3)
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(509, 35)
        Me.PanelControl1.TabIndex = 462
        'PnlTop
        Me.PnlTop.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PnlTop.Appearance.Options.UseBackColor = True
        Me.PnlTop.Controls.Add(Me.StackPanel2)
        Me.PnlTop.Controls.Add(Me.sBtnCerEdit)
        Me.PnlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlTop.Location = New System.Drawing.Point(0, 0)
        Me.PnlTop.LookAndFeel.SkinName = "Office 2010 Blue"
        Me.PnlTop.LookAndFeel.UseDefaultLookAndFeel = False
        Me.PnlTop.Name = "PnlTop"
        Me.PnlTop.Size = New System.Drawing.Size(1264, 39)
        Me.PnlTop.TabIndex = 461
        'Bar1
        Me.Bar1.BarName = "Custom 2"
        Me.Bar1.DockCol = 0
        Me.Bar1.DockRow = 0
        Me.Bar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar1.Text = "Custom 2"
        'PanelEx3
        Me.PanelEx3.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx3.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx3.Controls.Add(Me.sBtnJindan)
        Me.PanelEx3.Controls.Add(Me.iiMaesu)
        Me.PanelEx3.Controls.Add(Me.sBtnTongSeek)
        Me.PanelEx3.Controls.Add(Me.LabelX5)
        Me.PanelEx3.Controls.Add(Me.sBtnIbHistory)
        Me.PanelEx3.Controls.Add(Me.sBtnSusul)
        Me.PanelEx3.Controls.Add(Me.sBtnPanJo)
        Me.PanelEx3.Controls.Add(Me.sBtnSkSearch)
        Me.PanelEx3.Controls.Add(Me.sBtnIbSearch)
        Me.PanelEx3.Controls.Add(Me.sBtnSkHis)
        Me.PanelEx3.Controls.Add(Me.sBtnInjukSeek)
        Me.PanelEx3.Controls.Add(Me.cmbJinchal)
        Me.PanelEx3.Controls.Add(Me.dtpBalhang)
        Me.PanelEx3.Controls.Add(Me.Label1)
        Me.PanelEx3.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx3.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx3.Font = New System.Drawing.Font("돋움", 9.0!)
        Me.PanelEx3.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx3.Name = "PanelEx3"
        Me.PanelEx3.Size = New System.Drawing.Size(828, 28)
        Me.PanelEx3.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx3.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemPressedBorder
        Me.PanelEx3.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.PanelEx3.Style.GradientAngle = 90
        Me.PanelEx3.TabIndex = 469
        'PanelEx6
        Me.PanelEx6.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx6.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx6.Controls.Add(Me.TxtTextArea)
        Me.PanelEx6.Controls.Add(Me.sprForm)
        Me.PanelEx6.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEx6.Font = New System.Drawing.Font("돋움", 11.0!, System.Drawing.FontStyle.Bold)
        Me.PanelEx6.Location = New System.Drawing.Point(0, 28)
        Me.PanelEx6.Name = "PanelEx6"
        Me.PanelEx6.Size = New System.Drawing.Size(828, 863)
        Me.PanelEx6.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx6.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemPressedBorder
        Me.PanelEx6.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.PanelEx6.Style.GradientAngle = 90
        Me.PanelEx6.TabIndex = 469
        'pnlbody
        Me.pnlbody.CanvasColor = System.Drawing.SystemColors.Control
        Me.pnlbody.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.pnlbody.Controls.Add(Me.PanelEx6)
        Me.pnlbody.Controls.Add(Me.PanelEx3)
        Me.pnlbody.DisabledBackColor = System.Drawing.Color.Empty
        Me.pnlbody.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlbody.Font = New System.Drawing.Font("돋움", 11.0!, System.Drawing.FontStyle.Bold)
        Me.pnlbody.Location = New System.Drawing.Point(436, 39)
        Me.pnlbody.Name = "pnlbody"
        Me.pnlbody.Size = New System.Drawing.Size(828, 891)
        Me.pnlbody.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.pnlbody.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemPressedBorder
        Me.pnlbody.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.pnlbody.Style.GradientAngle = 90
        Me.pnlbody.TabIndex = 484
        'PanelEx7
        Me.PanelEx7.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx7.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx7.Controls.Add(Me.PanelEx5)
        Me.PanelEx7.Controls.Add(Me.Splitter2)
        Me.PanelEx7.Controls.Add(Me.PanelEx2)
        Me.PanelEx7.Controls.Add(Me.PanelEx4)
        Me.PanelEx7.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx7.Dock = System.Windows.Forms.DockStyle.Left
        Me.PanelEx7.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.PanelEx7.Location = New System.Drawing.Point(0, 39)
        Me.PanelEx7.Name = "PanelEx7"
        Me.PanelEx7.Size = New System.Drawing.Size(436, 891)
        Me.PanelEx7.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx7.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemPressedBorder
        Me.PanelEx7.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.PanelEx7.Style.GradientAngle = 90
        Me.PanelEx7.TabIndex = 489
        'Splitter2
        Me.Splitter2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Splitter2.Location = New System.Drawing.Point(0, 302)
        Me.Splitter2.Name = "Splitter2"
        Me.Splitter2.Size = New System.Drawing.Size(436, 3)
        Me.Splitter2.TabIndex = 475
        Me.Splitter2.TabStop = False
        'Frm제증명
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1264, 930)
        Me.Controls.Add(Me.Splitter3)
        Me.Controls.Add(Me.pnlbody)
        Me.Controls.Add(Me.PanelEx7)
        Me.Controls.Add(Me.PnlTop)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.DoubleBuffered = True
        Me.EnableGlass = False
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximumSize = New System.Drawing.Size(2500, 1500)
        Me.Name = "Frm제증명"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "제증명"
        CType(Me.dtpBalhang, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpEymd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StartDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprForm, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprForm_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEx2.ResumeLayout(False)
        Me.PanelEx2.PerformLayout()
        Me.grpInjuk.ResumeLayout(False)
        Me.grpInjuk.PerformLayout()
        CType(Me.sprFormList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprFormList_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.iiMaesu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprList_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlAllHistory.ResumeLayout(False)
        CType(Me.sprAllHistory, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprAllHistory_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FormContextMenu.ResumeLayout(False)
        CType(Me.popSave, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemButtonEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.popSetting, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PopupExit, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ctmsAttr.ResumeLayout(False)
        Me.SealContextMenu.ResumeLayout(False)
        Me.PanelEx5.ResumeLayout(False)
        Me.PanelEx1.ResumeLayout(False)
        Me.PanelEx4.ResumeLayout(False)
        CType(Me.StackPanel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StackPanel2.ResumeLayout(False)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.PnlTop, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlTop.ResumeLayout(False)
        Me.PanelEx3.ResumeLayout(False)
        Me.PanelEx3.PerformLayout()
        Me.PanelEx6.ResumeLayout(False)
        Me.PanelEx6.PerformLayout()
        Me.pnlbody.ResumeLayout(False)
        Me.PanelEx7.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
