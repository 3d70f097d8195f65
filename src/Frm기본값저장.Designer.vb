<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm기본값저장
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
        Me.lblForm = New DevComponents.DotNetBar.LabelX()
        Me.BtnSave = New DevComponents.DotNetBar.ButtonX()
        Me.BtnClose = New DevComponents.DotNetBar.ButtonX()
        Me.lblNote = New DevComponents.DotNetBar.LabelX()
        Me.sprFormList = New FarPoint.Win.Spread.FpSpread()
        Me.sprFormList_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.sprAttr = New FarPoint.Win.Spread.FpSpread()
        Me.sprAttr_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.PanelEx1.SuspendLayout()
        CType(Me.sprFormList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprFormList_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprAttr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprAttr_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelEx1
        '
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.VS2005
        Me.PanelEx1.Controls.Add(Me.lblForm)
        Me.PanelEx1.Controls.Add(Me.BtnSave)
        Me.PanelEx1.Controls.Add(Me.BtnClose)
        Me.PanelEx1.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx1.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(900, 35)
        Me.PanelEx1.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx1.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.Etched
        Me.PanelEx1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 0
        '
        'lblForm
        '
        Me.lblForm.BackColor = System.Drawing.Color.Transparent
        Me.lblForm.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblForm.ForeColor = System.Drawing.Color.Blue
        Me.lblForm.Location = New System.Drawing.Point(6, 6)
        Me.lblForm.Name = "lblForm"
        Me.lblForm.Size = New System.Drawing.Size(600, 23)
        Me.lblForm.TabIndex = 0
        '
        'BtnSave
        '
        Me.BtnSave.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.BtnSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnSave.ColorTable = DevComponents.DotNetBar.eButtonColor.Orange
        Me.BtnSave.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.BtnSave.Location = New System.Drawing.Point(753, 3)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.BtnSave.Size = New System.Drawing.Size(69, 29)
        Me.BtnSave.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.BtnSave.Symbol = ChrW(&HF0C7)
        Me.BtnSave.SymbolSize = 15.0!
        Me.BtnSave.TabIndex = 1
        Me.BtnSave.Text = "저장"
        Me.BtnSave.Tooltip = "바꾼 기본값을 저장합니다."
        '
        'BtnClose
        '
        Me.BtnClose.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.BtnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnClose.ColorTable = DevComponents.DotNetBar.eButtonColor.Orange
        Me.BtnClose.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.BtnClose.Location = New System.Drawing.Point(828, 3)
        Me.BtnClose.Name = "BtnClose"
        Me.BtnClose.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.BtnClose.Size = New System.Drawing.Size(69, 29)
        Me.BtnClose.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.BtnClose.Symbol = ChrW(&HF011)
        Me.BtnClose.SymbolColor = System.Drawing.Color.Red
        Me.BtnClose.SymbolSize = 15.0!
        Me.BtnClose.TabIndex = 2
        Me.BtnClose.Text = "닫기"
        '
        'lblNote
        '
        Me.lblNote.BackColor = System.Drawing.Color.Transparent
        Me.lblNote.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblNote.ForeColor = System.Drawing.Color.DimGray
        Me.lblNote.Location = New System.Drawing.Point(0, 537)
        Me.lblNote.Name = "lblNote"
        Me.lblNote.Size = New System.Drawing.Size(900, 23)
        Me.lblNote.TabIndex = 4
        Me.lblNote.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblNote.Text = "※ 기본값은 이 항목을 쓰는 모든 서식에서 새로 작성할 때 들어갑니다. 기본값 칸을 고친 뒤 저장하세요."
        '
        'sprFormList
        '
        Me.sprFormList.AccessibleDescription = ""
        Me.sprFormList.Dock = System.Windows.Forms.DockStyle.Left
        Me.sprFormList.Location = New System.Drawing.Point(0, 35)
        Me.sprFormList.Name = "sprFormList"
        Me.sprFormList.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprFormList_Sheet1})
        Me.sprFormList.Size = New System.Drawing.Size(300, 502)
        Me.sprFormList.TabIndex = 3
        '
        'sprFormList_Sheet1
        '
        Me.sprFormList_Sheet1.Reset()
        Me.sprFormList_Sheet1.SheetName = "Sheet1"
        Me.sprFormList_Sheet1.ColumnCount = 3
        Me.sprFormList_Sheet1.RowCount = 0
        Me.sprFormList_Sheet1.ActiveColumnIndex = -1
        Me.sprFormList_Sheet1.ActiveRowIndex = -1
        Me.sprFormList_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "서식코드"
        Me.sprFormList_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "서식명칭"
        Me.sprFormList_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "버전"
        Me.sprFormList_Sheet1.Columns.Get(0).Label = "서식코드"
        Me.sprFormList_Sheet1.Columns.Get(0).Locked = True
        Me.sprFormList_Sheet1.Columns.Get(0).Tag = "서식코드"
        Me.sprFormList_Sheet1.Columns.Get(0).Width = 70.0!
        Me.sprFormList_Sheet1.Columns.Get(1).Label = "서식명칭"
        Me.sprFormList_Sheet1.Columns.Get(1).Locked = True
        Me.sprFormList_Sheet1.Columns.Get(1).Tag = "서식명칭"
        Me.sprFormList_Sheet1.Columns.Get(1).Width = 160.0!
        Me.sprFormList_Sheet1.Columns.Get(2).Label = "버전"
        Me.sprFormList_Sheet1.Columns.Get(2).Locked = True
        Me.sprFormList_Sheet1.Columns.Get(2).Tag = "버전"
        Me.sprFormList_Sheet1.Columns.Get(2).Width = 70.0!
        Me.sprFormList_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.SingleSelect
        Me.sprFormList_Sheet1.RowHeader.Visible = False
        Me.sprFormList_Sheet1.SelectionPolicy = FarPoint.Win.Spread.Model.SelectionPolicy.Single
        Me.sprFormList_Sheet1.SelectionUnit = FarPoint.Win.Spread.Model.SelectionUnit.Row
        '
        'sprAttr
        '
        Me.sprAttr.AccessibleDescription = ""
        Me.sprAttr.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprAttr.Location = New System.Drawing.Point(300, 35)
        Me.sprAttr.Name = "sprAttr"
        Me.sprAttr.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprAttr_Sheet1})
        Me.sprAttr.Size = New System.Drawing.Size(600, 502)
        Me.sprAttr.TabIndex = 0
        '
        'sprAttr_Sheet1
        '
        Me.sprAttr_Sheet1.Reset()
        Me.sprAttr_Sheet1.SheetName = "Sheet1"
        Me.sprAttr_Sheet1.ColumnCount = 4
        Me.sprAttr_Sheet1.RowCount = 0
        Me.sprAttr_Sheet1.ActiveColumnIndex = -1
        Me.sprAttr_Sheet1.ActiveRowIndex = -1
        Me.sprAttr_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "항목명"
        Me.sprAttr_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "항목코드"
        Me.sprAttr_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "형식"
        Me.sprAttr_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "기본값"
        Me.sprAttr_Sheet1.Columns.Get(0).Label = "항목명"
        Me.sprAttr_Sheet1.Columns.Get(0).Locked = True
        Me.sprAttr_Sheet1.Columns.Get(0).Tag = "항목명"
        Me.sprAttr_Sheet1.Columns.Get(0).Width = 150.0!
        Me.sprAttr_Sheet1.Columns.Get(1).Label = "항목코드"
        Me.sprAttr_Sheet1.Columns.Get(1).Locked = True
        Me.sprAttr_Sheet1.Columns.Get(1).Tag = "항목코드"
        Me.sprAttr_Sheet1.Columns.Get(1).Width = 120.0!
        Me.sprAttr_Sheet1.Columns.Get(2).Label = "형식"
        Me.sprAttr_Sheet1.Columns.Get(2).Locked = True
        Me.sprAttr_Sheet1.Columns.Get(2).Tag = "형식"
        Me.sprAttr_Sheet1.Columns.Get(2).Width = 80.0!
        Me.sprAttr_Sheet1.Columns.Get(3).Label = "기본값"
        Me.sprAttr_Sheet1.Columns.Get(3).Locked = False
        Me.sprAttr_Sheet1.Columns.Get(3).Tag = "기본값"
        Me.sprAttr_Sheet1.Columns.Get(3).Width = 240.0!
        Me.sprAttr_Sheet1.RowHeader.Visible = False
        '
        'Frm기본값저장
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(900, 560)
        Me.Controls.Add(Me.sprAttr)
        Me.Controls.Add(Me.sprFormList)
        Me.Controls.Add(Me.lblNote)
        Me.Controls.Add(Me.PanelEx1)
        Me.DoubleBuffered = True
        Me.EnableGlass = False
        Me.Name = "Frm기본값저장"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "기본값 저장"
        Me.PanelEx1.ResumeLayout(False)
        CType(Me.sprFormList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprFormList_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprAttr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprAttr_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents lblForm As DevComponents.DotNetBar.LabelX
    Friend WithEvents BtnSave As DevComponents.DotNetBar.ButtonX
    Friend WithEvents BtnClose As DevComponents.DotNetBar.ButtonX
    Friend WithEvents lblNote As DevComponents.DotNetBar.LabelX
    Friend WithEvents sprFormList As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprFormList_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents sprAttr As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprAttr_Sheet1 As FarPoint.Win.Spread.SheetView
End Class
