<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmAttribute등록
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
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx()
        Me.lblSearch = New System.Windows.Forms.Label()
        Me.txtSearch = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.BtnNew = New DevComponents.DotNetBar.ButtonX()
        Me.BtnSave = New DevComponents.DotNetBar.ButtonX()
        Me.BtnDelete = New DevComponents.DotNetBar.ButtonX()
        Me.BtnClose = New DevComponents.DotNetBar.ButtonX()
        Me.pnlEdit = New DevComponents.DotNetBar.PanelEx()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtAttrCode = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtAttrName = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cmbType = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtLength = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.chkMultiline = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkEncoding = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkBase = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtBaseText = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.sprList = New FarPoint.Win.Spread.FpSpread()
        Me.sprList_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.PanelEx1.SuspendLayout()
        Me.pnlEdit.SuspendLayout()
        CType(Me.sprList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprList_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelEx1
        '
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.VS2005
        Me.PanelEx1.Controls.Add(Me.lblSearch)
        Me.PanelEx1.Controls.Add(Me.txtSearch)
        Me.PanelEx1.Controls.Add(Me.BtnNew)
        Me.PanelEx1.Controls.Add(Me.BtnSave)
        Me.PanelEx1.Controls.Add(Me.BtnDelete)
        Me.PanelEx1.Controls.Add(Me.BtnClose)
        Me.PanelEx1.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx1.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(760, 35)
        Me.PanelEx1.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx1.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.Etched
        Me.PanelEx1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 0
        '
        'lblSearch
        '
        Me.lblSearch.BackColor = System.Drawing.Color.Transparent
        Me.lblSearch.Location = New System.Drawing.Point(6, 7)
        Me.lblSearch.Name = "lblSearch"
        Me.lblSearch.Size = New System.Drawing.Size(50, 21)
        Me.lblSearch.Text = "검색"
        Me.lblSearch.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtSearch
        '
        Me.txtSearch.Border.Class = "TextBoxBorder"
        Me.txtSearch.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtSearch.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.txtSearch.Location = New System.Drawing.Point(60, 7)
        Me.txtSearch.Name = "txtSearch"
        Me.txtSearch.PreventEnterBeep = True
        Me.txtSearch.Size = New System.Drawing.Size(180, 21)
        Me.txtSearch.TabIndex = 0
        '
        'BtnNew
        '
        Me.BtnNew.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.BtnNew.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnNew.ColorTable = DevComponents.DotNetBar.eButtonColor.Orange
        Me.BtnNew.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.BtnNew.Location = New System.Drawing.Point(463, 3)
        Me.BtnNew.Name = "BtnNew"
        Me.BtnNew.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.BtnNew.Size = New System.Drawing.Size(69, 29)
        Me.BtnNew.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.BtnNew.Symbol = ChrW(&HF067)
        Me.BtnNew.SymbolSize = 15.0!
        Me.BtnNew.TabIndex = 1
        Me.BtnNew.Text = "신규"
        '
        'BtnSave
        '
        Me.BtnSave.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.BtnSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnSave.ColorTable = DevComponents.DotNetBar.eButtonColor.Orange
        Me.BtnSave.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.BtnSave.Location = New System.Drawing.Point(538, 3)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.BtnSave.Size = New System.Drawing.Size(69, 29)
        Me.BtnSave.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.BtnSave.Symbol = ChrW(&HF0C7)
        Me.BtnSave.SymbolSize = 15.0!
        Me.BtnSave.TabIndex = 2
        Me.BtnSave.Text = "저장"
        '
        'BtnDelete
        '
        Me.BtnDelete.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.BtnDelete.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnDelete.ColorTable = DevComponents.DotNetBar.eButtonColor.Orange
        Me.BtnDelete.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.BtnDelete.Location = New System.Drawing.Point(613, 3)
        Me.BtnDelete.Name = "BtnDelete"
        Me.BtnDelete.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.BtnDelete.Size = New System.Drawing.Size(69, 29)
        Me.BtnDelete.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.BtnDelete.Symbol = ChrW(&HF1F8)
        Me.BtnDelete.SymbolSize = 15.0!
        Me.BtnDelete.TabIndex = 3
        Me.BtnDelete.Text = "삭제"
        '
        'BtnClose
        '
        Me.BtnClose.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.BtnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnClose.ColorTable = DevComponents.DotNetBar.eButtonColor.Orange
        Me.BtnClose.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.BtnClose.Location = New System.Drawing.Point(688, 3)
        Me.BtnClose.Name = "BtnClose"
        Me.BtnClose.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.BtnClose.Size = New System.Drawing.Size(69, 29)
        Me.BtnClose.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.BtnClose.Symbol = ChrW(&HF011)
        Me.BtnClose.SymbolColor = System.Drawing.Color.Red
        Me.BtnClose.SymbolSize = 15.0!
        Me.BtnClose.TabIndex = 4
        Me.BtnClose.Text = "닫기"
        '
        'pnlEdit
        '
        Me.pnlEdit.CanvasColor = System.Drawing.SystemColors.Control
        Me.pnlEdit.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.VS2005
        Me.pnlEdit.Controls.Add(Me.Label1)
        Me.pnlEdit.Controls.Add(Me.txtAttrCode)
        Me.pnlEdit.Controls.Add(Me.Label2)
        Me.pnlEdit.Controls.Add(Me.txtAttrName)
        Me.pnlEdit.Controls.Add(Me.Label3)
        Me.pnlEdit.Controls.Add(Me.cmbType)
        Me.pnlEdit.Controls.Add(Me.Label4)
        Me.pnlEdit.Controls.Add(Me.txtLength)
        Me.pnlEdit.Controls.Add(Me.chkMultiline)
        Me.pnlEdit.Controls.Add(Me.chkEncoding)
        Me.pnlEdit.Controls.Add(Me.chkBase)
        Me.pnlEdit.Controls.Add(Me.Label5)
        Me.pnlEdit.Controls.Add(Me.txtBaseText)
        Me.pnlEdit.DisabledBackColor = System.Drawing.Color.Empty
        Me.pnlEdit.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlEdit.Location = New System.Drawing.Point(0, 0)
        Me.pnlEdit.Name = "pnlEdit"
        Me.pnlEdit.Size = New System.Drawing.Size(760, 95)
        Me.pnlEdit.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.pnlEdit.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.pnlEdit.Style.Border = DevComponents.DotNetBar.eBorderType.Etched
        Me.pnlEdit.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.pnlEdit.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.pnlEdit.Style.GradientAngle = 90
        Me.pnlEdit.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(6, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(70, 21)
        Me.Label1.Text = "항목코드"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtAttrCode
        '
        Me.txtAttrCode.Border.Class = "TextBoxBorder"
        Me.txtAttrCode.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtAttrCode.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.txtAttrCode.Location = New System.Drawing.Point(80, 8)
        Me.txtAttrCode.Name = "txtAttrCode"
        Me.txtAttrCode.PreventEnterBeep = True
        Me.txtAttrCode.Size = New System.Drawing.Size(150, 21)
        Me.txtAttrCode.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(236, 8)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(70, 21)
        Me.Label2.Text = "항목명칭"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtAttrName
        '
        Me.txtAttrName.Border.Class = "TextBoxBorder"
        Me.txtAttrName.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtAttrName.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.txtAttrName.Location = New System.Drawing.Point(310, 8)
        Me.txtAttrName.Name = "txtAttrName"
        Me.txtAttrName.PreventEnterBeep = True
        Me.txtAttrName.Size = New System.Drawing.Size(200, 21)
        Me.txtAttrName.TabIndex = 1
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(514, 8)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(50, 21)
        Me.Label3.Text = "Type"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbType
        '
        Me.cmbType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbType.FormattingEnabled = True
        Me.cmbType.Location = New System.Drawing.Point(568, 8)
        Me.cmbType.Name = "cmbType"
        Me.cmbType.Size = New System.Drawing.Size(150, 21)
        Me.cmbType.TabIndex = 2
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(6, 36)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(70, 21)
        Me.Label4.Text = "크기"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtLength
        '
        Me.txtLength.Border.Class = "TextBoxBorder"
        Me.txtLength.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtLength.ImeMode = System.Windows.Forms.ImeMode.Alpha
        Me.txtLength.Location = New System.Drawing.Point(80, 36)
        Me.txtLength.Name = "txtLength"
        Me.txtLength.PreventEnterBeep = True
        Me.txtLength.Size = New System.Drawing.Size(60, 21)
        Me.txtLength.TabIndex = 3
        '
        'chkMultiline
        '
        Me.chkMultiline.BackColor = System.Drawing.Color.Transparent
        Me.chkMultiline.Location = New System.Drawing.Point(160, 36)
        Me.chkMultiline.Name = "chkMultiline"
        Me.chkMultiline.Size = New System.Drawing.Size(90, 21)
        Me.chkMultiline.TabIndex = 4
        Me.chkMultiline.Text = "여러줄"
        '
        'chkEncoding
        '
        Me.chkEncoding.BackColor = System.Drawing.Color.Transparent
        Me.chkEncoding.Location = New System.Drawing.Point(260, 36)
        Me.chkEncoding.Name = "chkEncoding"
        Me.chkEncoding.Size = New System.Drawing.Size(90, 21)
        Me.chkEncoding.TabIndex = 5
        Me.chkEncoding.Text = "암호화"
        '
        'chkBase
        '
        Me.chkBase.BackColor = System.Drawing.Color.Transparent
        Me.chkBase.Location = New System.Drawing.Point(360, 36)
        Me.chkBase.Name = "chkBase"
        Me.chkBase.Size = New System.Drawing.Size(90, 21)
        Me.chkBase.TabIndex = 6
        Me.chkBase.Text = "기본값 사용"
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(6, 64)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(70, 21)
        Me.Label5.Text = "기본내용"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtBaseText
        '
        Me.txtBaseText.Border.Class = "TextBoxBorder"
        Me.txtBaseText.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtBaseText.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.txtBaseText.Location = New System.Drawing.Point(80, 64)
        Me.txtBaseText.Name = "txtBaseText"
        Me.txtBaseText.PreventEnterBeep = True
        Me.txtBaseText.Size = New System.Drawing.Size(638, 21)
        Me.txtBaseText.TabIndex = 7
        '
        'sprList
        '
        Me.sprList.AccessibleDescription = ""
        Me.sprList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprList.Location = New System.Drawing.Point(0, 35)
        Me.sprList.Name = "sprList"
        Me.sprList.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprList_Sheet1})
        Me.sprList.Size = New System.Drawing.Size(760, 370)
        Me.sprList.TabIndex = 0
        '
        'sprList_Sheet1
        '
        Me.sprList_Sheet1.Reset()
        Me.sprList_Sheet1.SheetName = "Sheet1"
        Me.sprList_Sheet1.ColumnCount = 8
        Me.sprList_Sheet1.RowCount = 0
        Me.sprList_Sheet1.ActiveColumnIndex = -1
        Me.sprList_Sheet1.ActiveRowIndex = -1
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "항목명칭"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "항목코드"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "Type"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "크기"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "MultiLine"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "암호화"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "기본"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 7).Value = "기본내용"
        Me.sprList_Sheet1.Columns.Get(0).Label = "항목명칭"
        Me.sprList_Sheet1.Columns.Get(0).Locked = True
        Me.sprList_Sheet1.Columns.Get(0).Tag = "항목명칭"
        Me.sprList_Sheet1.Columns.Get(0).Width = 170.0!
        Me.sprList_Sheet1.Columns.Get(1).Label = "항목코드"
        Me.sprList_Sheet1.Columns.Get(1).Locked = True
        Me.sprList_Sheet1.Columns.Get(1).Tag = "항목코드"
        Me.sprList_Sheet1.Columns.Get(1).Width = 140.0!
        Me.sprList_Sheet1.Columns.Get(2).Label = "Type"
        Me.sprList_Sheet1.Columns.Get(2).Locked = True
        Me.sprList_Sheet1.Columns.Get(2).Tag = "Type"
        Me.sprList_Sheet1.Columns.Get(2).Width = 80.0!
        Me.sprList_Sheet1.Columns.Get(3).Label = "크기"
        Me.sprList_Sheet1.Columns.Get(3).Locked = True
        Me.sprList_Sheet1.Columns.Get(3).Tag = "크기"
        Me.sprList_Sheet1.Columns.Get(3).Width = 45.0!
        Me.sprList_Sheet1.Columns.Get(4).Label = "MultiLine"
        Me.sprList_Sheet1.Columns.Get(4).Locked = True
        Me.sprList_Sheet1.Columns.Get(4).Tag = "MultiLine"
        Me.sprList_Sheet1.Columns.Get(4).Width = 60.0!
        Me.sprList_Sheet1.Columns.Get(5).Label = "암호화"
        Me.sprList_Sheet1.Columns.Get(5).Locked = True
        Me.sprList_Sheet1.Columns.Get(5).Tag = "암호화"
        Me.sprList_Sheet1.Columns.Get(5).Width = 50.0!
        Me.sprList_Sheet1.Columns.Get(6).Label = "기본"
        Me.sprList_Sheet1.Columns.Get(6).Locked = True
        Me.sprList_Sheet1.Columns.Get(6).Tag = "기본"
        Me.sprList_Sheet1.Columns.Get(6).Width = 40.0!
        Me.sprList_Sheet1.Columns.Get(7).Label = "기본내용"
        Me.sprList_Sheet1.Columns.Get(7).Locked = True
        Me.sprList_Sheet1.Columns.Get(7).Tag = "기본내용"
        Me.sprList_Sheet1.Columns.Get(7).Width = 150.0!
        Me.sprList_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.SingleSelect
        Me.sprList_Sheet1.RowHeader.Visible = False
        Me.sprList_Sheet1.SelectionPolicy = FarPoint.Win.Spread.Model.SelectionPolicy.Single
        Me.sprList_Sheet1.SelectionUnit = FarPoint.Win.Spread.Model.SelectionUnit.Row
        '
        'FrmAttribute등록
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(760, 500)
        Me.Controls.Add(Me.sprList)
        Me.Controls.Add(Me.pnlEdit)
        Me.Controls.Add(Me.PanelEx1)
        Me.DoubleBuffered = True
        Me.EnableGlass = False
        Me.Name = "FrmAttribute등록"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "항목(Attribute) 등록"
        Me.PanelEx1.ResumeLayout(False)
        Me.pnlEdit.ResumeLayout(False)
        CType(Me.sprList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprList_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents lblSearch As System.Windows.Forms.Label
    Friend WithEvents txtSearch As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents BtnNew As DevComponents.DotNetBar.ButtonX
    Friend WithEvents BtnSave As DevComponents.DotNetBar.ButtonX
    Friend WithEvents BtnDelete As DevComponents.DotNetBar.ButtonX
    Friend WithEvents BtnClose As DevComponents.DotNetBar.ButtonX
    Friend WithEvents pnlEdit As DevComponents.DotNetBar.PanelEx
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtAttrCode As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtAttrName As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cmbType As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtLength As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents chkMultiline As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chkEncoding As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chkBase As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtBaseText As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents sprList As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprList_Sheet1 As FarPoint.Win.Spread.SheetView
End Class
