<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm판독소견과거력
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
        Me.lblInfo = New DevComponents.DotNetBar.LabelX()
        Me.BtnSelect = New DevComponents.DotNetBar.ButtonX()
        Me.BtnClose = New DevComponents.DotNetBar.ButtonX()
        Me.txtSogyeon = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.spr = New FarPoint.Win.Spread.FpSpread()
        Me.spr_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.PanelEx1.SuspendLayout()
        CType(Me.spr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spr_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelEx1
        '
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.VS2005
        Me.PanelEx1.Controls.Add(Me.lblInfo)
        Me.PanelEx1.Controls.Add(Me.BtnSelect)
        Me.PanelEx1.Controls.Add(Me.BtnClose)
        Me.PanelEx1.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx1.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(640, 35)
        Me.PanelEx1.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx1.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.Etched
        Me.PanelEx1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 0
        '
        'lblInfo
        '
        Me.lblInfo.BackColor = System.Drawing.Color.Transparent
        Me.lblInfo.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblInfo.ForeColor = System.Drawing.Color.Blue
        Me.lblInfo.Location = New System.Drawing.Point(6, 6)
        Me.lblInfo.Name = "lblInfo"
        Me.lblInfo.Size = New System.Drawing.Size(470, 23)
        Me.lblInfo.TabIndex = 0
        '
        'BtnSelect
        '
        Me.BtnSelect.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.BtnSelect.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnSelect.ColorTable = DevComponents.DotNetBar.eButtonColor.Orange
        Me.BtnSelect.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.BtnSelect.Location = New System.Drawing.Point(493, 3)
        Me.BtnSelect.Name = "BtnSelect"
        Me.BtnSelect.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.BtnSelect.Size = New System.Drawing.Size(69, 29)
        Me.BtnSelect.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.BtnSelect.Symbol = ChrW(&HF00C)
        Me.BtnSelect.SymbolSize = 15.0!
        Me.BtnSelect.TabIndex = 1
        Me.BtnSelect.Text = "선택"
        Me.BtnSelect.Tooltip = "아래 판독소견을 의사소견에 넣습니다."
        '
        'BtnClose
        '
        Me.BtnClose.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.BtnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnClose.ColorTable = DevComponents.DotNetBar.eButtonColor.Orange
        Me.BtnClose.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.BtnClose.Location = New System.Drawing.Point(568, 3)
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
        'txtSogyeon
        '
        Me.txtSogyeon.Border.Class = "TextBoxBorder"
        Me.txtSogyeon.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtSogyeon.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.txtSogyeon.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtSogyeon.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.txtSogyeon.Location = New System.Drawing.Point(0, 300)
        Me.txtSogyeon.Multiline = True
        Me.txtSogyeon.Name = "txtSogyeon"
        Me.txtSogyeon.PreventEnterBeep = True
        Me.txtSogyeon.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtSogyeon.Size = New System.Drawing.Size(640, 180)
        Me.txtSogyeon.TabIndex = 2
        '
        'spr
        '
        Me.spr.AccessibleDescription = ""
        Me.spr.Dock = System.Windows.Forms.DockStyle.Fill
        Me.spr.Location = New System.Drawing.Point(0, 35)
        Me.spr.Name = "spr"
        Me.spr.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.spr_Sheet1})
        Me.spr.Size = New System.Drawing.Size(640, 265)
        Me.spr.TabIndex = 1
        '
        'spr_Sheet1
        '
        Me.spr_Sheet1.Reset()
        Me.spr_Sheet1.SheetName = "Sheet1"
        Me.spr_Sheet1.ColumnCount = 3
        Me.spr_Sheet1.RowCount = 0
        Me.spr_Sheet1.ActiveColumnIndex = -1
        Me.spr_Sheet1.ActiveRowIndex = -1
        Me.spr_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "판독일자"
        Me.spr_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "검사명"
        Me.spr_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "판독의"
        Me.spr_Sheet1.Columns.Get(0).Label = "판독일자"
        Me.spr_Sheet1.Columns.Get(0).Locked = True
        Me.spr_Sheet1.Columns.Get(0).Width = 100.0!
        Me.spr_Sheet1.Columns.Get(1).Label = "검사명"
        Me.spr_Sheet1.Columns.Get(1).Locked = True
        Me.spr_Sheet1.Columns.Get(1).Width = 400.0!
        Me.spr_Sheet1.Columns.Get(2).Label = "판독의"
        Me.spr_Sheet1.Columns.Get(2).Locked = True
        Me.spr_Sheet1.Columns.Get(2).Width = 100.0!
        Me.spr_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.SingleSelect
        Me.spr_Sheet1.RowHeader.Visible = False
        Me.spr_Sheet1.SelectionPolicy = FarPoint.Win.Spread.Model.SelectionPolicy.Single
        Me.spr_Sheet1.SelectionUnit = FarPoint.Win.Spread.Model.SelectionUnit.Row
        '
        'Frm판독소견과거력
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(640, 480)
        Me.Controls.Add(Me.spr)
        Me.Controls.Add(Me.txtSogyeon)
        Me.Controls.Add(Me.PanelEx1)
        Me.DoubleBuffered = True
        Me.EnableGlass = False
        Me.Name = "Frm판독소견과거력"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "판독소견 과거력"
        Me.PanelEx1.ResumeLayout(False)
        CType(Me.spr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spr_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents lblInfo As DevComponents.DotNetBar.LabelX
    Friend WithEvents BtnSelect As DevComponents.DotNetBar.ButtonX
    Friend WithEvents BtnClose As DevComponents.DotNetBar.ButtonX
    Friend WithEvents txtSogyeon As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents spr As FarPoint.Win.Spread.FpSpread
    Friend WithEvents spr_Sheet1 As FarPoint.Win.Spread.SheetView
End Class
