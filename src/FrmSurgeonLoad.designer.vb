<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmSurgeonLoad
    Inherits System.Windows.Forms.Form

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmSurgeonLoad))
        Me.pnlSkCode = New DevComponents.DotNetBar.PanelEx()
        Me.BtnSave = New DevComponents.DotNetBar.ButtonX()
        Me.BtnClose = New DevComponents.DotNetBar.ButtonX()
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx()
        Me.pbSign = New System.Windows.Forms.PictureBox()
        Me.cmbCode = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.txtKwamok = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.txtDocName = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.pnlSkCode.SuspendLayout()
        Me.PanelEx1.SuspendLayout()
        CType(Me.pbSign, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlSkCode
        '
        Me.pnlSkCode.CanvasColor = System.Drawing.SystemColors.Control
        Me.pnlSkCode.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.pnlSkCode.Controls.Add(Me.BtnSave)
        Me.pnlSkCode.Controls.Add(Me.BtnClose)
        Me.pnlSkCode.DisabledBackColor = System.Drawing.Color.Empty
        Me.pnlSkCode.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlSkCode.Location = New System.Drawing.Point(0, 0)
        Me.pnlSkCode.Name = "pnlSkCode"
        Me.pnlSkCode.Size = New System.Drawing.Size(361, 47)
        '
        '
        '
        Me.pnlSkCode.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.pnlSkCode.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.pnlSkCode.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.pnlSkCode.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.pnlSkCode.Style.ForeColor.Color = System.Drawing.Color.Blue
        Me.pnlSkCode.Style.GradientAngle = 90
        Me.pnlSkCode.Style.LineAlignment = System.Drawing.StringAlignment.[Near]
        Me.pnlSkCode.Style.MarginLeft = 3
        Me.pnlSkCode.Style.MarginTop = 6
        Me.pnlSkCode.TabIndex = 423
        '
        'BtnSave
        '
        Me.BtnSave.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.BtnSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnSave.ColorTable = DevComponents.DotNetBar.eButtonColor.Office2007WithBackground
        Me.BtnSave.Location = New System.Drawing.Point(209, 3)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.BtnSave.Size = New System.Drawing.Size(70, 40)
        Me.BtnSave.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.BtnSave.Symbol = ChrW(&HF00C)
        Me.BtnSave.SymbolSize = 15.0!
        Me.BtnSave.TabIndex = 412
        Me.BtnSave.Text = "선택&S"
        '
        'BtnClose
        '
        Me.BtnClose.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.BtnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnClose.ColorTable = DevComponents.DotNetBar.eButtonColor.Office2007WithBackground
        Me.BtnClose.Location = New System.Drawing.Point(285, 3)
        Me.BtnClose.Name = "BtnClose"
        Me.BtnClose.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.BtnClose.Size = New System.Drawing.Size(70, 40)
        Me.BtnClose.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.BtnClose.Symbol = ChrW(&HF011)
        Me.BtnClose.SymbolColor = System.Drawing.Color.Red
        Me.BtnClose.SymbolSize = 15.0!
        Me.BtnClose.TabIndex = 411
        Me.BtnClose.Text = "닫기&X"
        '
        'PanelEx1
        '
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx1.Controls.Add(Me.txtDocName)
        Me.PanelEx1.Controls.Add(Me.pbSign)
        Me.PanelEx1.Controls.Add(Me.cmbCode)
        Me.PanelEx1.Controls.Add(Me.txtKwamok)
        Me.PanelEx1.Controls.Add(Me.LabelControl3)
        Me.PanelEx1.Controls.Add(Me.LabelControl2)
        Me.PanelEx1.Controls.Add(Me.LabelControl1)
        Me.PanelEx1.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEx1.Location = New System.Drawing.Point(0, 47)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(361, 244)
        '
        '
        '
        Me.PanelEx1.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx1.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx1.Style.ForeColor.Color = System.Drawing.Color.Blue
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.Style.LineAlignment = System.Drawing.StringAlignment.[Near]
        Me.PanelEx1.Style.MarginLeft = 3
        Me.PanelEx1.Style.MarginTop = 6
        Me.PanelEx1.TabIndex = 430
        '
        'pbSign
        '
        Me.pbSign.BackColor = System.Drawing.Color.White
        Me.pbSign.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pbSign.ForeColor = System.Drawing.Color.Black
        Me.pbSign.Location = New System.Drawing.Point(109, 80)
        Me.pbSign.Name = "pbSign"
        Me.pbSign.Size = New System.Drawing.Size(120, 110)
        Me.pbSign.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbSign.TabIndex = 331
        Me.pbSign.TabStop = False
        '
        'cmbCode
        '
        Me.cmbCode.DisplayMember = "Text"
        Me.cmbCode.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbCode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCode.Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmbCode.ForeColor = System.Drawing.Color.Black
        Me.cmbCode.FormattingEnabled = True
        Me.cmbCode.ItemHeight = 22
        Me.cmbCode.Location = New System.Drawing.Point(109, 13)
        Me.cmbCode.Name = "cmbCode"
        Me.cmbCode.Size = New System.Drawing.Size(120, 28)
        Me.cmbCode.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmbCode.TabIndex = 330
        '
        'txtKwamok
        '
        Me.txtKwamok.Border.Class = "TextBoxBorder"
        Me.txtKwamok.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtKwamok.DisabledBackColor = System.Drawing.Color.White
        Me.txtKwamok.Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtKwamok.Location = New System.Drawing.Point(109, 47)
        Me.txtKwamok.Name = "txtKwamok"
        Me.txtKwamok.PreventEnterBeep = True
        Me.txtKwamok.Size = New System.Drawing.Size(120, 27)
        Me.txtKwamok.TabIndex = 225
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.LabelControl3.ImageOptions.SvgImage = CType(resources.GetObject("LabelControl3.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.LabelControl3.ImageOptions.SvgImageSize = New System.Drawing.Size(10, 10)
        Me.LabelControl3.Location = New System.Drawing.Point(12, 79)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(90, 20)
        Me.LabelControl3.TabIndex = 6
        Me.LabelControl3.Text = "전문의서명"
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.LabelControl2.ImageOptions.SvgImage = CType(resources.GetObject("LabelControl2.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.LabelControl2.ImageOptions.SvgImageSize = New System.Drawing.Size(10, 10)
        Me.LabelControl2.Location = New System.Drawing.Point(12, 47)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(75, 20)
        Me.LabelControl2.TabIndex = 4
        Me.LabelControl2.Text = "전문과목"
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.LabelControl1.ImageOptions.SvgImage = CType(resources.GetObject("LabelControl1.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.LabelControl1.ImageOptions.SvgImageSize = New System.Drawing.Size(10, 10)
        Me.LabelControl1.Location = New System.Drawing.Point(12, 15)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(90, 20)
        Me.LabelControl1.TabIndex = 2
        Me.LabelControl1.Text = "전문의성명"
        '
        'txtDocName
        '
        Me.txtDocName.Border.Class = "TextBoxBorder"
        Me.txtDocName.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtDocName.DisabledBackColor = System.Drawing.Color.White
        Me.txtDocName.Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtDocName.Location = New System.Drawing.Point(235, 13)
        Me.txtDocName.Name = "txtDocName"
        Me.txtDocName.PreventEnterBeep = True
        Me.txtDocName.Size = New System.Drawing.Size(120, 27)
        Me.txtDocName.TabIndex = 332
        Me.txtDocName.Visible = False
        '
        'FrmSurgeonLoad
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(361, 291)
        Me.Controls.Add(Me.PanelEx1)
        Me.Controls.Add(Me.pnlSkCode)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FrmSurgeonLoad"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "전문의 선택"
        Me.pnlSkCode.ResumeLayout(False)
        Me.PanelEx1.ResumeLayout(False)
        Me.PanelEx1.PerformLayout()
        CType(Me.pbSign, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents pnlSkCode As DevComponents.DotNetBar.PanelEx
    Friend WithEvents BtnSave As DevComponents.DotNetBar.ButtonX
    Friend WithEvents BtnClose As DevComponents.DotNetBar.ButtonX
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtKwamok As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents cmbCode As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents pbSign As PictureBox
    Friend WithEvents txtDocName As DevComponents.DotNetBar.Controls.TextBoxX
End Class
