<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Frm병명과거력
    Inherits DevComponents.DotNetBar.OfficeForm

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim EnhancedFocusIndicatorRenderer1 As FarPoint.Win.Spread.EnhancedFocusIndicatorRenderer = New FarPoint.Win.Spread.EnhancedFocusIndicatorRenderer()
        Dim EnhancedScrollBarRenderer1 As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer()
        Dim CheckBoxCellType1 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim EnhancedRowHeaderRenderer1 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm병명과거력))
        Me.cmdClose = New DevComponents.DotNetBar.ButtonX()
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx()
        Me.chkYangHan = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.BtnSearch = New DevComponents.DotNetBar.ButtonX()
        Me.dtiEymd = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.dtiSymd = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.BtnMove = New DevComponents.DotNetBar.ButtonX()
        Me.spr = New FarPoint.Win.Spread.FpSpread()
        Me.spr_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.ctms = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.선택이동 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TT = New System.Windows.Forms.ToolTip(Me.components)
        Me.PanelEx1.SuspendLayout()
        CType(Me.dtiEymd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtiSymd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spr_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ctms.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmdClose
        '
        Me.cmdClose.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdClose.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.cmdClose.Location = New System.Drawing.Point(542, 3)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.cmdClose.Size = New System.Drawing.Size(67, 37)
        Me.cmdClose.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmdClose.Symbol = ChrW(&HF011)
        Me.cmdClose.SymbolSize = 15.0!
        Me.cmdClose.TabIndex = 3
        Me.cmdClose.Text = "종료"
        '
        'PanelEx1
        '
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx1.Controls.Add(Me.chkYangHan)
        Me.PanelEx1.Controls.Add(Me.BtnSearch)
        Me.PanelEx1.Controls.Add(Me.dtiEymd)
        Me.PanelEx1.Controls.Add(Me.dtiSymd)
        Me.PanelEx1.Controls.Add(Me.BtnMove)
        Me.PanelEx1.Controls.Add(Me.cmdClose)
        Me.PanelEx1.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx1.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(612, 44)
        Me.PanelEx1.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx1.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx1.Style.Font = New System.Drawing.Font("돋움", 14.25!, System.Drawing.FontStyle.Bold)
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.Style.MarginLeft = 10
        Me.PanelEx1.TabIndex = 4
        '
        'chkYangHan
        '
        Me.chkYangHan.AutoSize = True
        Me.chkYangHan.BackColor = System.Drawing.Color.Transparent
        Me.chkYangHan.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkYangHan.ForeColor = System.Drawing.Color.Black
        Me.chkYangHan.Location = New System.Drawing.Point(251, 12)
        Me.chkYangHan.Name = "chkYangHan"
        Me.chkYangHan.Size = New System.Drawing.Size(92, 18)
        Me.chkYangHan.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkYangHan.TabIndex = 224
        Me.chkYangHan.Text = "한방 과거력"
        '
        'BtnSearch
        '
        Me.BtnSearch.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.BtnSearch.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnSearch.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.BtnSearch.Location = New System.Drawing.Point(362, 3)
        Me.BtnSearch.Name = "BtnSearch"
        Me.BtnSearch.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.BtnSearch.Size = New System.Drawing.Size(67, 37)
        Me.BtnSearch.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.BtnSearch.Symbol = ChrW(&HF002)
        Me.BtnSearch.SymbolSize = 15.0!
        Me.BtnSearch.TabIndex = 223
        Me.BtnSearch.Text = "조회"
        '
        'dtiEymd
        '
        Me.dtiEymd.AllowEmptyState = False
        Me.dtiEymd.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dtiEymd.AutoAdvance = True
        '
        '
        '
        Me.dtiEymd.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dtiEymd.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiEymd.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.dtiEymd.ButtonDropDown.Visible = True
        Me.dtiEymd.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Right
        Me.dtiEymd.IsPopupCalendarOpen = False
        Me.dtiEymd.Location = New System.Drawing.Point(129, 12)
        '
        '
        '
        '
        '
        '
        Me.dtiEymd.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiEymd.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dtiEymd.MonthCalendar.ClearButtonVisible = True
        '
        '
        '
        Me.dtiEymd.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.dtiEymd.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dtiEymd.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.dtiEymd.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.dtiEymd.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.dtiEymd.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dtiEymd.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiEymd.MonthCalendar.DisplayMonth = New Date(2019, 4, 1, 0, 0, 0, 0)
        '
        '
        '
        Me.dtiEymd.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dtiEymd.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dtiEymd.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dtiEymd.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiEymd.MonthCalendar.TodayButtonVisible = True
        Me.dtiEymd.Name = "dtiEymd"
        Me.dtiEymd.Size = New System.Drawing.Size(116, 21)
        Me.dtiEymd.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.dtiEymd.TabIndex = 220
        Me.dtiEymd.Value = New Date(2021, 5, 7, 9, 48, 23, 461)
        '
        'dtiSymd
        '
        Me.dtiSymd.AllowEmptyState = False
        Me.dtiSymd.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dtiSymd.AutoAdvance = True
        '
        '
        '
        Me.dtiSymd.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dtiSymd.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiSymd.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.dtiSymd.ButtonDropDown.Visible = True
        Me.dtiSymd.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Right
        Me.dtiSymd.IsPopupCalendarOpen = False
        Me.dtiSymd.Location = New System.Drawing.Point(7, 12)
        '
        '
        '
        '
        '
        '
        Me.dtiSymd.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiSymd.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dtiSymd.MonthCalendar.ClearButtonVisible = True
        '
        '
        '
        Me.dtiSymd.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.dtiSymd.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dtiSymd.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.dtiSymd.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.dtiSymd.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.dtiSymd.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dtiSymd.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiSymd.MonthCalendar.DisplayMonth = New Date(2019, 4, 1, 0, 0, 0, 0)
        '
        '
        '
        Me.dtiSymd.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dtiSymd.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dtiSymd.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dtiSymd.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiSymd.MonthCalendar.TodayButtonVisible = True
        Me.dtiSymd.Name = "dtiSymd"
        Me.dtiSymd.Size = New System.Drawing.Size(116, 21)
        Me.dtiSymd.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.dtiSymd.TabIndex = 219
        Me.dtiSymd.Value = New Date(2021, 5, 7, 9, 48, 23, 488)
        '
        'BtnMove
        '
        Me.BtnMove.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.BtnMove.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnMove.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.BtnMove.Location = New System.Drawing.Point(431, 3)
        Me.BtnMove.Name = "BtnMove"
        Me.BtnMove.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.BtnMove.Size = New System.Drawing.Size(109, 37)
        Me.BtnMove.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.BtnMove.Symbol = ChrW(&HF011)
        Me.BtnMove.SymbolSize = 15.0!
        Me.BtnMove.TabIndex = 4
        Me.BtnMove.Text = "체크항목이동"
        '
        'spr
        '
        Me.spr.AccessibleDescription = "FpSpread1, Sheet1, Row 0, Column 0, "
        Me.spr.Dock = System.Windows.Forms.DockStyle.Fill
        Me.spr.FocusRenderer = EnhancedFocusIndicatorRenderer1
        '
        'spr.HorizontalScrollBar
        '
        Me.spr.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.spr.HorizontalScrollBar.Name = ""
        Me.spr.HorizontalScrollBar.Renderer = EnhancedScrollBarRenderer1
        Me.spr.Location = New System.Drawing.Point(0, 44)
        Me.spr.Name = "spr"
        Me.spr.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.spr_Sheet1})
        Me.spr.Size = New System.Drawing.Size(612, 385)
        Me.spr.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2007
        Me.spr.TabIndex = 8
        '
        'spr_Sheet1
        '
        Me.spr_Sheet1.Reset()
        Me.spr_Sheet1.SheetName = "Sheet1"
        Me.spr_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.spr_Sheet1.ColumnCount = 9
        Me.spr_Sheet1.RowCount = 0
        Me.spr_Sheet1.RowHeader.ColumnCount = 0
        Me.spr_Sheet1.ActiveColumnIndex = -1
        Me.spr_Sheet1.ActiveRowIndex = -1
        Me.spr_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.spr_Sheet1.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.spr_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.spr_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.spr_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterEnhanced"
        Me.spr_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_Sheet1.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.spr_Sheet1.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.spr_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.spr_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.spr_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerEnhanced"
        Me.spr_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_Sheet1.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.spr_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = " "
        Me.spr_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "일자"
        Me.spr_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "상병기호"
        Me.spr_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "상병명칭"
        Me.spr_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "외·입"
        Me.spr_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "진"
        Me.spr_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "유"
        Me.spr_Sheet1.ColumnHeader.Cells.Get(0, 7).Value = "P"
        Me.spr_Sheet1.ColumnHeader.Cells.Get(0, 8).Value = "상병명칭2"
        Me.spr_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.spr_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.spr_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.spr_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderEnhanced"
        Me.spr_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.spr_Sheet1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.spr_Sheet1.Columns.Get(0).CellType = CheckBoxCellType1
        Me.spr_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_Sheet1.Columns.Get(0).Label = " "
        Me.spr_Sheet1.Columns.Get(0).Tag = "0"
        Me.spr_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_Sheet1.Columns.Get(0).Width = 20.0!
        Me.spr_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr_Sheet1.Columns.Get(1).Label = "일자"
        Me.spr_Sheet1.Columns.Get(1).Tag = "일자"
        Me.spr_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_Sheet1.Columns.Get(1).Width = 75.0!
        Me.spr_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr_Sheet1.Columns.Get(2).Label = "상병기호"
        Me.spr_Sheet1.Columns.Get(2).Tag = "상병기호"
        Me.spr_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr_Sheet1.Columns.Get(3).Label = "상병명칭"
        Me.spr_Sheet1.Columns.Get(3).Tag = "상병명칭"
        Me.spr_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_Sheet1.Columns.Get(3).Width = 300.0!
        Me.spr_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr_Sheet1.Columns.Get(4).Label = "외·입"
        Me.spr_Sheet1.Columns.Get(4).Tag = "외.입"
        Me.spr_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_Sheet1.Columns.Get(4).Width = 40.0!
        Me.spr_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr_Sheet1.Columns.Get(5).Label = "진"
        Me.spr_Sheet1.Columns.Get(5).Tag = "진"
        Me.spr_Sheet1.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_Sheet1.Columns.Get(5).Width = 30.0!
        Me.spr_Sheet1.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr_Sheet1.Columns.Get(6).Label = "유"
        Me.spr_Sheet1.Columns.Get(6).Tag = "유"
        Me.spr_Sheet1.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_Sheet1.Columns.Get(6).Width = 30.0!
        Me.spr_Sheet1.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_Sheet1.Columns.Get(7).Label = "P"
        Me.spr_Sheet1.Columns.Get(7).Tag = "P"
        Me.spr_Sheet1.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_Sheet1.Columns.Get(7).Width = 25.0!
        Me.spr_Sheet1.Columns.Get(8).Label = "상병명칭2"
        Me.spr_Sheet1.Columns.Get(8).Tag = "상병명칭2"
        Me.spr_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.spr_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr_Sheet1.DefaultStyle.Locked = False
        Me.spr_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.spr_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.spr_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.spr_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarEnhanced"
        Me.spr_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_Sheet1.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.spr_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.spr_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.spr_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.spr_Sheet1.FilterBarHeaderStyle.Parent = "RowHeaderEnhanced"
        EnhancedRowHeaderRenderer1.BackColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer1.BackColor2 = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer1.DarkColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer1.Font = Nothing
        EnhancedRowHeaderRenderer1.ForeColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer1.HorizontalAlignment = FarPoint.Win.HorizontalAlignment.Left
        EnhancedRowHeaderRenderer1.LightColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer1.Name = Nothing
        EnhancedRowHeaderRenderer1.TextRotationAngle = 0R
        EnhancedRowHeaderRenderer1.VerticalAlignment = FarPoint.Win.VerticalAlignment.Top
        Me.spr_Sheet1.FilterBarHeaderStyle.Renderer = EnhancedRowHeaderRenderer1
        Me.spr_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.spr_Sheet1.GrayAreaBackColor = System.Drawing.Color.White
        Me.spr_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.ExtendedSelect
        Me.spr_Sheet1.Protect = True
        Me.spr_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.spr_Sheet1.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.spr_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.spr_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.spr_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderEnhanced"
        Me.spr_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_Sheet1.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.spr_Sheet1.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.spr_Sheet1.SelectionPolicy = FarPoint.Win.Spread.Model.SelectionPolicy.MultiRange
        Me.spr_Sheet1.SelectionUnit = FarPoint.Win.Spread.Model.SelectionUnit.Row
        Me.spr_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.spr_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_Sheet1.SheetCornerStyle.Locked = False
        Me.spr_Sheet1.SheetCornerStyle.Parent = "CornerEnhanced"
        Me.spr_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_Sheet1.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.spr_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'ctms
        '
        Me.ctms.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.선택이동})
        Me.ctms.Name = "ctms"
        Me.ctms.Size = New System.Drawing.Size(123, 26)
        '
        '선택이동
        '
        Me.선택이동.Name = "선택이동"
        Me.선택이동.Size = New System.Drawing.Size(122, 22)
        Me.선택이동.Text = "선택이동"
        '
        'Frm병명과거력
        '
        Me.ClientSize = New System.Drawing.Size(612, 429)
        Me.Controls.Add(Me.spr)
        Me.Controls.Add(Me.PanelEx1)
        Me.DoubleBuffered = True
        Me.EnableGlass = False
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximumSize = New System.Drawing.Size(2500, 1500)
        Me.Name = "Frm병명과거력"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "병명과거력"
        Me.PanelEx1.ResumeLayout(False)
        Me.PanelEx1.PerformLayout()
        CType(Me.dtiEymd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtiSymd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spr_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ctms.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cmdClose As DevComponents.DotNetBar.ButtonX
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents spr As FarPoint.Win.Spread.FpSpread
    Friend WithEvents spr_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents ctms As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents 선택이동 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BtnMove As DevComponents.DotNetBar.ButtonX
    Friend WithEvents dtiEymd As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents dtiSymd As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents BtnSearch As DevComponents.DotNetBar.ButtonX
    Friend WithEvents TT As System.Windows.Forms.ToolTip
    Friend WithEvents chkYangHan As DevComponents.DotNetBar.Controls.CheckBoxX
End Class
