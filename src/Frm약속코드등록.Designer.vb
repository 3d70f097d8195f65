<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm약속코드등록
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx()
        Me.BtnClose = New DevComponents.DotNetBar.ButtonX()
        Me.tabMain = New DevComponents.DotNetBar.TabControl()
        Me.TabControlPanel1 = New DevComponents.DotNetBar.TabControlPanel()
        Me.TabControlPanel2 = New DevComponents.DotNetBar.TabControlPanel()
        Me.TabItem1 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabItem2 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtFormName = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtAttrCode = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtAttrName = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtCode = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtMyung = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.BtnSave = New DevComponents.DotNetBar.ButtonX()
        Me.BtnDelete = New DevComponents.DotNetBar.ButtonX()
        Me.pnlSearch = New System.Windows.Forms.Panel()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtSearch = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.sprSo = New FarPoint.Win.Spread.FpSpread()
        Me.sprSo_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.PanelEx1.SuspendLayout()
        Me.tabMain.SuspendLayout()
        Me.TabControlPanel1.SuspendLayout()
        Me.TabControlPanel2.SuspendLayout()
        Me.pnlSearch.SuspendLayout()
        CType(Me.sprSo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprSo_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelEx1
        '
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.VS2005
        Me.PanelEx1.Controls.Add(Me.BtnClose)
        Me.PanelEx1.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx1.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(560, 35)
        Me.PanelEx1.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx1.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.Etched
        Me.PanelEx1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 1
        '
        'BtnClose
        '
        Me.BtnClose.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.BtnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnClose.ColorTable = DevComponents.DotNetBar.eButtonColor.Orange
        Me.BtnClose.Location = New System.Drawing.Point(488, 3)
        Me.BtnClose.Name = "BtnClose"
        Me.BtnClose.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.BtnClose.Size = New System.Drawing.Size(69, 29)
        Me.BtnClose.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.BtnClose.Symbol = ChrW(&HF011)
        Me.BtnClose.SymbolColor = System.Drawing.Color.Red
        Me.BtnClose.SymbolSize = 15.0!
        Me.BtnClose.TabIndex = 0
        Me.BtnClose.Text = "닫기"
        '
        'tabMain
        '
        Me.tabMain.CanReorderTabs = False
        Me.tabMain.Controls.Add(Me.TabControlPanel1)
        Me.tabMain.Controls.Add(Me.TabControlPanel2)
        Me.tabMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabMain.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.tabMain.Location = New System.Drawing.Point(0, 35)
        Me.tabMain.Name = "tabMain"
        Me.tabMain.SelectedTabFont = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.tabMain.SelectedTabIndex = 0
        Me.tabMain.Size = New System.Drawing.Size(560, 365)
        Me.tabMain.Style = DevComponents.DotNetBar.eTabStripStyle.Office2007
        Me.tabMain.TabIndex = 0
        Me.tabMain.Tabs.Add(Me.TabItem1)
        Me.tabMain.Tabs.Add(Me.TabItem2)
        '
        'TabControlPanel1
        '
        Me.TabControlPanel1.Controls.Add(Me.Label1)
        Me.TabControlPanel1.Controls.Add(Me.txtFormName)
        Me.TabControlPanel1.Controls.Add(Me.Label2)
        Me.TabControlPanel1.Controls.Add(Me.txtAttrCode)
        Me.TabControlPanel1.Controls.Add(Me.Label3)
        Me.TabControlPanel1.Controls.Add(Me.txtAttrName)
        Me.TabControlPanel1.Controls.Add(Me.Label4)
        Me.TabControlPanel1.Controls.Add(Me.txtCode)
        Me.TabControlPanel1.Controls.Add(Me.Label5)
        Me.TabControlPanel1.Controls.Add(Me.txtMyung)
        Me.TabControlPanel1.Controls.Add(Me.BtnSave)
        Me.TabControlPanel1.Controls.Add(Me.BtnDelete)
        Me.TabControlPanel1.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel1.Name = "TabControlPanel1"
        Me.TabControlPanel1.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel1.Style.BackColor1.Color = System.Drawing.Color.White
        Me.TabControlPanel1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel1.Style.GradientAngle = 90
        Me.TabControlPanel1.TabIndex = 1
        Me.TabControlPanel1.TabItem = Me.TabItem1
        '
        'TabControlPanel2
        '
        Me.TabControlPanel2.Controls.Add(Me.sprSo)
        Me.TabControlPanel2.Controls.Add(Me.pnlSearch)
        Me.TabControlPanel2.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel2.Name = "TabControlPanel2"
        Me.TabControlPanel2.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel2.Style.BackColor1.Color = System.Drawing.Color.White
        Me.TabControlPanel2.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel2.Style.GradientAngle = 90
        Me.TabControlPanel2.TabIndex = 2
        Me.TabControlPanel2.TabItem = Me.TabItem2
        '
        'TabItem1
        '
        Me.TabItem1.AttachedControl = Me.TabControlPanel1
        Me.TabItem1.Name = "TabItem1"
        Me.TabItem1.Text = "약속코드 등록"
        '
        'TabItem2
        '
        Me.TabItem2.AttachedControl = Me.TabControlPanel2
        Me.TabItem2.Name = "TabItem2"
        Me.TabItem2.Text = "약속코드 조회"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(6, 10)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(70, 21)
        Me.Label1.Text = "서식명"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtFormName
        '
        Me.txtFormName.Border.Class = "TextBoxBorder"
        Me.txtFormName.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtFormName.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.txtFormName.Location = New System.Drawing.Point(80, 10)
        Me.txtFormName.Name = "txtFormName"
        Me.txtFormName.PreventEnterBeep = True
        Me.txtFormName.Size = New System.Drawing.Size(450, 21)
        Me.txtFormName.TabIndex = 0
        Me.txtFormName.ReadOnly = True
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(6, 37)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(70, 21)
        Me.Label2.Text = "항목코드"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtAttrCode
        '
        Me.txtAttrCode.Border.Class = "TextBoxBorder"
        Me.txtAttrCode.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtAttrCode.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.txtAttrCode.Location = New System.Drawing.Point(80, 37)
        Me.txtAttrCode.Name = "txtAttrCode"
        Me.txtAttrCode.PreventEnterBeep = True
        Me.txtAttrCode.Size = New System.Drawing.Size(150, 21)
        Me.txtAttrCode.TabIndex = 1
        Me.txtAttrCode.ReadOnly = True
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(236, 37)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(60, 21)
        Me.Label3.Text = "항목명"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtAttrName
        '
        Me.txtAttrName.Border.Class = "TextBoxBorder"
        Me.txtAttrName.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtAttrName.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.txtAttrName.Location = New System.Drawing.Point(300, 37)
        Me.txtAttrName.Name = "txtAttrName"
        Me.txtAttrName.PreventEnterBeep = True
        Me.txtAttrName.Size = New System.Drawing.Size(230, 21)
        Me.txtAttrName.TabIndex = 2
        Me.txtAttrName.ReadOnly = True
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(6, 64)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(70, 21)
        Me.Label4.Text = "약속코드"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtCode
        '
        Me.txtCode.Border.Class = "TextBoxBorder"
        Me.txtCode.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtCode.ImeMode = System.Windows.Forms.ImeMode.Alpha
        Me.txtCode.Location = New System.Drawing.Point(80, 64)
        Me.txtCode.Name = "txtCode"
        Me.txtCode.PreventEnterBeep = True
        Me.txtCode.Size = New System.Drawing.Size(150, 21)
        Me.txtCode.TabIndex = 3
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(6, 91)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(70, 21)
        Me.Label5.Text = "내용"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtMyung
        '
        Me.txtMyung.Border.Class = "TextBoxBorder"
        Me.txtMyung.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtMyung.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.txtMyung.Location = New System.Drawing.Point(80, 91)
        Me.txtMyung.Name = "txtMyung"
        Me.txtMyung.PreventEnterBeep = True
        Me.txtMyung.Size = New System.Drawing.Size(450, 200)
        Me.txtMyung.TabIndex = 4
        Me.txtMyung.Multiline = True
        Me.txtMyung.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        '
        'BtnSave
        '
        Me.BtnSave.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.BtnSave.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.BtnSave.Location = New System.Drawing.Point(386, 298)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.BtnSave.Size = New System.Drawing.Size(69, 29)
        Me.BtnSave.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.BtnSave.Symbol = ChrW(&HF0C7)
        Me.BtnSave.SymbolSize = 15.0!
        Me.BtnSave.TabIndex = 5
        Me.BtnSave.Text = "저장"
        '
        'BtnDelete
        '
        Me.BtnDelete.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.BtnDelete.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.BtnDelete.Location = New System.Drawing.Point(461, 298)
        Me.BtnDelete.Name = "BtnDelete"
        Me.BtnDelete.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.BtnDelete.Size = New System.Drawing.Size(69, 29)
        Me.BtnDelete.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.BtnDelete.Symbol = ChrW(&HF1F8)
        Me.BtnDelete.SymbolSize = 15.0!
        Me.BtnDelete.TabIndex = 6
        Me.BtnDelete.Text = "삭제"
        '
        'pnlSearch
        '
        Me.pnlSearch.Controls.Add(Me.Label6)
        Me.pnlSearch.Controls.Add(Me.txtSearch)
        Me.pnlSearch.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlSearch.Name = "pnlSearch"
        Me.pnlSearch.Size = New System.Drawing.Size(558, 30)
        Me.pnlSearch.TabIndex = 0
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Location = New System.Drawing.Point(6, 5)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(70, 21)
        Me.Label6.Text = "검색"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtSearch
        '
        Me.txtSearch.Border.Class = "TextBoxBorder"
        Me.txtSearch.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtSearch.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.txtSearch.Location = New System.Drawing.Point(80, 5)
        Me.txtSearch.Name = "txtSearch"
        Me.txtSearch.PreventEnterBeep = True
        Me.txtSearch.Size = New System.Drawing.Size(300, 21)
        Me.txtSearch.TabIndex = 0
        '
        'sprSo
        '
        Me.sprSo.AccessibleDescription = ""
        Me.sprSo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprSo.Name = "sprSo"
        Me.sprSo.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprSo_Sheet1})
        Me.sprSo.Size = New System.Drawing.Size(558, 300)
        Me.sprSo.TabIndex = 1
        '
        'sprSo_Sheet1
        '
        Me.sprSo_Sheet1.Reset()
        Me.sprSo_Sheet1.SheetName = "Sheet1"
        Me.sprSo_Sheet1.ColumnCount = 2
        Me.sprSo_Sheet1.RowCount = 0
        Me.sprSo_Sheet1.ActiveColumnIndex = -1
        Me.sprSo_Sheet1.ActiveRowIndex = -1
        Me.sprSo_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "약속코드"
        Me.sprSo_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "내용"
        Me.sprSo_Sheet1.Columns.Get(0).Label = "약속코드"
        Me.sprSo_Sheet1.Columns.Get(0).Locked = True
        Me.sprSo_Sheet1.Columns.Get(0).Width = 90.0!
        Me.sprSo_Sheet1.Columns.Get(1).Label = "내용"
        Me.sprSo_Sheet1.Columns.Get(1).Locked = True
        Me.sprSo_Sheet1.Columns.Get(1).Width = 440.0!
        Me.sprSo_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.SingleSelect
        Me.sprSo_Sheet1.RowHeader.Visible = False
        Me.sprSo_Sheet1.SelectionPolicy = FarPoint.Win.Spread.Model.SelectionPolicy.Single
        Me.sprSo_Sheet1.SelectionUnit = FarPoint.Win.Spread.Model.SelectionUnit.Row
        '
        'Frm약속코드등록
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(560, 400)
        Me.Controls.Add(Me.tabMain)
        Me.Controls.Add(Me.PanelEx1)
        Me.DoubleBuffered = True
        Me.EnableGlass = False
        Me.Name = "Frm약속코드등록"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "약속코드"
        Me.PanelEx1.ResumeLayout(False)
        Me.TabControlPanel1.ResumeLayout(False)
        Me.TabControlPanel2.ResumeLayout(False)
        Me.pnlSearch.ResumeLayout(False)
        Me.tabMain.ResumeLayout(False)
        CType(Me.sprSo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprSo_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents BtnClose As DevComponents.DotNetBar.ButtonX
    Friend WithEvents tabMain As DevComponents.DotNetBar.TabControl
    Friend WithEvents TabControlPanel1 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TabControlPanel2 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TabItem1 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabItem2 As DevComponents.DotNetBar.TabItem
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtFormName As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtAttrCode As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtAttrName As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtCode As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtMyung As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents BtnSave As DevComponents.DotNetBar.ButtonX
    Friend WithEvents BtnDelete As DevComponents.DotNetBar.ButtonX
    Friend WithEvents pnlSearch As System.Windows.Forms.Panel
    Friend WithEvents txtSearch As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents sprSo As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprSo_Sheet1 As FarPoint.Win.Spread.SheetView
End Class
