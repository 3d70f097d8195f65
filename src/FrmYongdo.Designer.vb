<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmYongdo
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmYongdo))
        Me.pnlSkCode = New DevComponents.DotNetBar.PanelEx()
        Me.BtnSave = New DevComponents.DotNetBar.ButtonX()
        Me.BtnClose = New DevComponents.DotNetBar.ButtonX()
        Me.txtYongdo = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LbYongdo = New System.Windows.Forms.ListBox()
        Me.pnlSkCode.SuspendLayout
        Me.SuspendLayout
        '
        'pnlSkCode
        '
        Me.pnlSkCode.CanvasColor = System.Drawing.SystemColors.Control
        Me.pnlSkCode.ColorSchemeStyle = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.pnlSkCode.Controls.Add(Me.BtnSave)
        Me.pnlSkCode.Controls.Add(Me.BtnClose)
        Me.pnlSkCode.Controls.Add(Me.txtYongdo)
        Me.pnlSkCode.DisabledBackColor = System.Drawing.Color.Empty
        Me.pnlSkCode.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlSkCode.Location = New System.Drawing.Point(0, 0)
        Me.pnlSkCode.Name = "pnlSkCode"
        Me.pnlSkCode.Size = New System.Drawing.Size(530, 64)
        '
        '
        '
        Me.pnlSkCode.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.pnlSkCode.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.pnlSkCode.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.pnlSkCode.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.pnlSkCode.Style.ForeColor.Color = System.Drawing.Color.Blue
        Me.pnlSkCode.Style.GradientAngle = 90
        Me.pnlSkCode.Style.LineAlignment = System.Drawing.StringAlignment.Near
        Me.pnlSkCode.Style.MarginLeft = 3
        Me.pnlSkCode.Style.MarginTop = 6
        Me.pnlSkCode.TabIndex = 419
        Me.pnlSkCode.Text = "용도를 입력하거나 선택하세요."
        '
        'BtnSave
        '
        Me.BtnSave.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.BtnSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.BtnSave.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.BtnSave.Location = New System.Drawing.Point(387, 21)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor
        Me.BtnSave.Size = New System.Drawing.Size(67, 40)
        Me.BtnSave.Style = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.BtnSave.Symbol = ChrW(&HF0C7)
        Me.BtnSave.SymbolSize = 15!
        Me.BtnSave.TabIndex = 412
        Me.BtnSave.Text = "입력&S"
        '
        'BtnClose
        '
        Me.BtnClose.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.BtnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.BtnClose.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.BtnClose.Location = New System.Drawing.Point(460, 21)
        Me.BtnClose.Name = "BtnClose"
        Me.BtnClose.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor
        Me.BtnClose.Size = New System.Drawing.Size(67, 40)
        Me.BtnClose.Style = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.BtnClose.Symbol = ChrW(&HF011)
        Me.BtnClose.SymbolColor = System.Drawing.Color.Red
        Me.BtnClose.SymbolSize = 15!
        Me.BtnClose.TabIndex = 411
        Me.BtnClose.Text = "닫기&X"
        '
        'txtYongdo
        '
        Me.txtYongdo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        '
        '
        '
        Me.txtYongdo.Border.Class = "TextBoxBorder"
        Me.txtYongdo.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtYongdo.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129,Byte))
        Me.txtYongdo.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.txtYongdo.Location = New System.Drawing.Point(3, 21)
        Me.txtYongdo.Multiline = true
        Me.txtYongdo.Name = "txtYongdo"
        Me.txtYongdo.PreventEnterBeep = true
        Me.txtYongdo.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtYongdo.Size = New System.Drawing.Size(378, 40)
        Me.txtYongdo.TabIndex = 410
        '
        'LbYongdo
        '
        Me.LbYongdo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LbYongdo.Font = New System.Drawing.Font("돋움", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129,Byte))
        Me.LbYongdo.FormattingEnabled = true
        Me.LbYongdo.ItemHeight = 16
        Me.LbYongdo.Location = New System.Drawing.Point(0, 64)
        Me.LbYongdo.Name = "LbYongdo"
        Me.LbYongdo.Size = New System.Drawing.Size(530, 224)
        Me.LbYongdo.TabIndex = 424
        '
        'FrmYongdo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7!, 12!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(530, 288)
        Me.Controls.Add(Me.LbYongdo)
        Me.Controls.Add(Me.pnlSkCode)
        Me.DoubleBuffered = true
        Me.Icon = CType(resources.GetObject("$this.Icon"),System.Drawing.Icon)
        Me.Name = "FrmYongdo"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "용도 선택"
        Me.pnlSkCode.ResumeLayout(false)
        Me.ResumeLayout(false)

End Sub
    Friend WithEvents pnlSkCode As DevComponents.DotNetBar.PanelEx
    Friend WithEvents txtYongdo As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents BtnSave As DevComponents.DotNetBar.ButtonX
    Friend WithEvents BtnClose As DevComponents.DotNetBar.ButtonX
    Friend WithEvents LbYongdo As System.Windows.Forms.ListBox
End Class
