Imports DevComponents.DotNetBar
Imports FarPoint.Win.Spread

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmJindanLoad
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmJindanLoad))
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx()
        Me.cmdExit = New DevComponents.DotNetBar.ButtonX()
        Me.SprList = New FarPoint.Win.Spread.FpSpread()
        Me.SprList_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.PanelEx1.SuspendLayout()
        CType(Me.SprList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SprList_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelEx1
        '
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.VS2005
        Me.PanelEx1.Controls.Add(Me.cmdExit)
        Me.PanelEx1.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx1.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(608, 35)
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx1.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.Etched
        Me.PanelEx1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 425
        '
        'cmdExit
        '
        Me.cmdExit.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdExit.ColorTable = DevComponents.DotNetBar.eButtonColor.Orange
        Me.cmdExit.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdExit.Location = New System.Drawing.Point(536, 3)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.cmdExit.Size = New System.Drawing.Size(69, 29)
        Me.cmdExit.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmdExit.Symbol = ChrW(&HF011)
        Me.cmdExit.SymbolColor = System.Drawing.Color.Red
        Me.cmdExit.SymbolSize = 15.0!
        Me.cmdExit.TabIndex = 379
        Me.cmdExit.Text = "닫기"
        Me.cmdExit.Tooltip = "저장하지 않고 종료합니다."
        '
        'SprList
        '
        Me.SprList.AccessibleDescription = ""
        Me.SprList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SprList.Location = New System.Drawing.Point(0, 35)
        Me.SprList.Name = "SprList"
        Me.SprList.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.SprList_Sheet1})
        Me.SprList.Size = New System.Drawing.Size(608, 415)
        Me.SprList.TabIndex = 426
        '
        'SprList_Sheet1
        '
        Me.SprList_Sheet1.Reset()
        Me.SprList_Sheet1.SheetName = "Sheet1"
        '양식 설정 시트에 대한 일반 정보를 설정합니다.
        Me.SprList_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.SprList_Sheet1.ColumnCount = 6
        Me.SprList_Sheet1.RowCount = 0
        Me.SprList_Sheet1.ActiveColumnIndex = -1
        Me.SprList_Sheet1.ActiveRowIndex = -1
        Me.SprList_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "연번호"
        Me.SprList_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "진단일"
        Me.SprList_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "차트번호"
        Me.SprList_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "수진자명"
        Me.SprList_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "주민등록번호"
        Me.SprList_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "진단여부"
        Me.SprList_Sheet1.Columns.Get(0).Label = "연번호"
        Me.SprList_Sheet1.Columns.Get(0).Locked = True
        Me.SprList_Sheet1.Columns.Get(0).Tag = "연번호"
        Me.SprList_Sheet1.Columns.Get(0).Width = 90.0!
        Me.SprList_Sheet1.Columns.Get(1).Label = "진단일"
        Me.SprList_Sheet1.Columns.Get(1).Locked = True
        Me.SprList_Sheet1.Columns.Get(1).Tag = "진단일"
        Me.SprList_Sheet1.Columns.Get(1).Width = 110.0!
        Me.SprList_Sheet1.Columns.Get(2).Label = "차트번호"
        Me.SprList_Sheet1.Columns.Get(2).Locked = True
        Me.SprList_Sheet1.Columns.Get(2).Tag = "차트번호"
        Me.SprList_Sheet1.Columns.Get(2).Width = 80.0!
        Me.SprList_Sheet1.Columns.Get(3).Label = "수진자명"
        Me.SprList_Sheet1.Columns.Get(3).Locked = True
        Me.SprList_Sheet1.Columns.Get(3).Tag = "수진자명"
        Me.SprList_Sheet1.Columns.Get(3).Width = 80.0!
        Me.SprList_Sheet1.Columns.Get(4).Label = "주민등록번호"
        Me.SprList_Sheet1.Columns.Get(4).Locked = True
        Me.SprList_Sheet1.Columns.Get(4).Tag = "주민등록번호"
        Me.SprList_Sheet1.Columns.Get(4).Width = 130.0!
        Me.SprList_Sheet1.Columns.Get(5).Label = "진단여부"
        Me.SprList_Sheet1.Columns.Get(5).Locked = True
        Me.SprList_Sheet1.Columns.Get(5).Tag = "진단여부"
        Me.SprList_Sheet1.Columns.Get(5).Width = 90.0!
        Me.SprList_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.SingleSelect
        Me.SprList_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.SprList_Sheet1.RowHeader.Visible = False
        Me.SprList_Sheet1.SelectionPolicy = FarPoint.Win.Spread.Model.SelectionPolicy.Single
        Me.SprList_Sheet1.SelectionUnit = FarPoint.Win.Spread.Model.SelectionUnit.Row
        Me.SprList_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'FrmJindanLoad
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(608, 450)
        Me.Controls.Add(Me.SprList)
        Me.Controls.Add(Me.PanelEx1)
        Me.DoubleBuffered = True
        Me.EnableGlass = False
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FrmJindanLoad"
        Me.Text = "진단서조회"
        Me.PanelEx1.ResumeLayout(False)
        CType(Me.SprList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SprList_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents cmdExit As DevComponents.DotNetBar.ButtonX
    Friend WithEvents SprList As FarPoint.Win.Spread.FpSpread
    Friend WithEvents SprList_Sheet1 As FarPoint.Win.Spread.SheetView

End Class
