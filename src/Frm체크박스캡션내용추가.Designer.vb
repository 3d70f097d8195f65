<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm체크박스캡션내용추가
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm체크박스캡션내용추가))
        Me.PnlCaption = New System.Windows.Forms.Panel()
        Me.CbTextAlign = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.ComboItem1 = New DevComponents.Editors.ComboItem()
        Me.ComboItem2 = New DevComponents.Editors.ComboItem()
        Me.ComboItem3 = New DevComponents.Editors.ComboItem()
        Me.ComboItem4 = New DevComponents.Editors.ComboItem()
        Me.TxtCaption = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx()
        Me.BtnCaptionCancel = New DevComponents.DotNetBar.ButtonX()
        Me.BtnCaptionSave = New DevComponents.DotNetBar.ButtonX()
        Me.PnlCaption.SuspendLayout()
        Me.PanelEx1.SuspendLayout()
        Me.SuspendLayout()
        '
        'PnlCaption
        '
        Me.PnlCaption.BackColor = System.Drawing.Color.White
        Me.PnlCaption.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnlCaption.Controls.Add(Me.CbTextAlign)
        Me.PnlCaption.Controls.Add(Me.TxtCaption)
        Me.PnlCaption.Controls.Add(Me.Label3)
        Me.PnlCaption.Controls.Add(Me.Label2)
        Me.PnlCaption.Controls.Add(Me.PanelEx1)
        Me.PnlCaption.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlCaption.Location = New System.Drawing.Point(0, 0)
        Me.PnlCaption.Name = "PnlCaption"
        Me.PnlCaption.Size = New System.Drawing.Size(385, 114)
        Me.PnlCaption.TabIndex = 488
        '
        'CbTextAlign
        '
        Me.CbTextAlign.DisplayMember = "Text"
        Me.CbTextAlign.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.CbTextAlign.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CbTextAlign.FormattingEnabled = True
        Me.CbTextAlign.ItemHeight = 17
        Me.CbTextAlign.Items.AddRange(New Object() {Me.ComboItem1, Me.ComboItem2, Me.ComboItem3, Me.ComboItem4})
        Me.CbTextAlign.Location = New System.Drawing.Point(87, 71)
        Me.CbTextAlign.Name = "CbTextAlign"
        Me.CbTextAlign.Size = New System.Drawing.Size(220, 23)
        Me.CbTextAlign.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.CbTextAlign.TabIndex = 19
        '
        'ComboItem1
        '
        Me.ComboItem1.Text = "TextBottomPictTop"
        Me.ComboItem1.Value = "TextBottomPictTop"
        '
        'ComboItem2
        '
        Me.ComboItem2.Text = "TextLeftPictRight"
        Me.ComboItem2.Value = "TextLeftPictRight"
        '
        'ComboItem3
        '
        Me.ComboItem3.Text = "TextRightPictLeft"
        Me.ComboItem3.Value = "TextRightPictLeft"
        '
        'ComboItem4
        '
        Me.ComboItem4.Text = "TextTopPictBottom"
        Me.ComboItem4.Value = "TextTopPictBottom"
        '
        'TxtCaption
        '
        '
        '
        '
        Me.TxtCaption.Border.Class = "TextBoxBorder"
        Me.TxtCaption.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TxtCaption.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.TxtCaption.Location = New System.Drawing.Point(87, 34)
        Me.TxtCaption.Name = "TxtCaption"
        Me.TxtCaption.PreventEnterBeep = True
        Me.TxtCaption.Size = New System.Drawing.Size(220, 21)
        Me.TxtCaption.TabIndex = 18
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label3.Location = New System.Drawing.Point(3, 76)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(77, 13)
        Me.Label3.TabIndex = 11
        Me.Label3.Text = "텍스트정렬"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label2.Location = New System.Drawing.Point(10, 38)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(63, 13)
        Me.Label2.TabIndex = 10
        Me.Label2.Text = "캡션내용"
        '
        'PanelEx1
        '
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx1.Controls.Add(Me.BtnCaptionCancel)
        Me.PanelEx1.Controls.Add(Me.BtnCaptionSave)
        Me.PanelEx1.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx1.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(383, 28)
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx1.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 6
        '
        'BtnCaptionCancel
        '
        Me.BtnCaptionCancel.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.BtnCaptionCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnCaptionCancel.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.BtnCaptionCancel.Location = New System.Drawing.Point(310, 3)
        Me.BtnCaptionCancel.Name = "BtnCaptionCancel"
        Me.BtnCaptionCancel.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.BtnCaptionCancel.Size = New System.Drawing.Size(64, 23)
        Me.BtnCaptionCancel.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.BtnCaptionCancel.TabIndex = 1
        Me.BtnCaptionCancel.Text = "취소"
        '
        'BtnCaptionSave
        '
        Me.BtnCaptionSave.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.BtnCaptionSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnCaptionSave.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.BtnCaptionSave.Location = New System.Drawing.Point(240, 3)
        Me.BtnCaptionSave.Name = "BtnCaptionSave"
        Me.BtnCaptionSave.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.BtnCaptionSave.Size = New System.Drawing.Size(64, 23)
        Me.BtnCaptionSave.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.BtnCaptionSave.TabIndex = 0
        Me.BtnCaptionSave.Text = "저장&S"
        '
        'Frm체크박스캡션내용추가
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(385, 114)
        Me.Controls.Add(Me.PnlCaption)
        Me.DoubleBuffered = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Frm체크박스캡션내용추가"
        Me.Text = "체크박스 캡션내용추가"
        Me.PnlCaption.ResumeLayout(False)
        Me.PnlCaption.PerformLayout()
        Me.PanelEx1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PnlCaption As Panel
    Friend WithEvents CbTextAlign As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents ComboItem1 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem2 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem3 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem4 As DevComponents.Editors.ComboItem
    Friend WithEvents TxtCaption As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Label3 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents BtnCaptionCancel As DevComponents.DotNetBar.ButtonX
    Friend WithEvents BtnCaptionSave As DevComponents.DotNetBar.ButtonX
End Class
