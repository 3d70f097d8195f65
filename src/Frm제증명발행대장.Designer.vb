<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm제증명발행대장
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
        Me.lblPeriod = New DevComponents.DotNetBar.LabelX()
        Me.dtiSymd = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.lblTilde = New DevComponents.DotNetBar.LabelX()
        Me.dtiEymd = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.lblSearch = New DevComponents.DotNetBar.LabelX()
        Me.txtSearch = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.BtnSeek = New DevComponents.DotNetBar.ButtonX()
        Me.lblCount = New DevComponents.DotNetBar.LabelX()
        Me.BtnPrint = New DevComponents.DotNetBar.ButtonX()
        Me.BtnClose = New DevComponents.DotNetBar.ButtonX()
        Me.sprList = New FarPoint.Win.Spread.FpSpread()
        Me.sprList_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.sprView = New FarPoint.Win.Spread.FpSpread()
        Me.sprView_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.PanelEx1.SuspendLayout()
        CType(Me.sprList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprList_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprView_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtiSymd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtiEymd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelEx1
        '
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.VS2005
        Me.PanelEx1.Controls.Add(Me.lblPeriod)
        Me.PanelEx1.Controls.Add(Me.dtiSymd)
        Me.PanelEx1.Controls.Add(Me.lblTilde)
        Me.PanelEx1.Controls.Add(Me.dtiEymd)
        Me.PanelEx1.Controls.Add(Me.lblSearch)
        Me.PanelEx1.Controls.Add(Me.txtSearch)
        Me.PanelEx1.Controls.Add(Me.BtnSeek)
        Me.PanelEx1.Controls.Add(Me.lblCount)
        Me.PanelEx1.Controls.Add(Me.BtnPrint)
        Me.PanelEx1.Controls.Add(Me.BtnClose)
        Me.PanelEx1.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx1.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(1100, 35)
        Me.PanelEx1.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx1.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.Etched
        Me.PanelEx1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 0
        '
        'lblPeriod
        '
        Me.lblPeriod.BackColor = System.Drawing.Color.Transparent
        Me.lblPeriod.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblPeriod.ForeColor = System.Drawing.Color.Black
        Me.lblPeriod.Location = New System.Drawing.Point(6, 6)
        Me.lblPeriod.Name = "lblPeriod"
        Me.lblPeriod.Size = New System.Drawing.Size(60, 23)
        Me.lblPeriod.TabIndex = 0
        Me.lblPeriod.Text = "출력기간"
        '
        'dtiSymd
        '
        Me.dtiSymd.Location = New System.Drawing.Point(70, 7)
        Me.dtiSymd.Name = "dtiSymd"
        Me.dtiSymd.Size = New System.Drawing.Size(116, 21)
        Me.dtiSymd.TabIndex = 1
        '
        'dtiEymd
        '
        Me.dtiEymd.Location = New System.Drawing.Point(210, 7)
        Me.dtiEymd.Name = "dtiEymd"
        Me.dtiEymd.Size = New System.Drawing.Size(116, 21)
        Me.dtiEymd.TabIndex = 2
        '
        'lblTilde
        '
        Me.lblTilde.BackColor = System.Drawing.Color.Transparent
        Me.lblTilde.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblTilde.ForeColor = System.Drawing.Color.Black
        Me.lblTilde.Location = New System.Drawing.Point(190, 6)
        Me.lblTilde.Name = "lblTilde"
        Me.lblTilde.Size = New System.Drawing.Size(16, 23)
        Me.lblTilde.TabIndex = 0
        Me.lblTilde.Text = "~"
        '
        'lblSearch
        '
        Me.lblSearch.BackColor = System.Drawing.Color.Transparent
        Me.lblSearch.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblSearch.ForeColor = System.Drawing.Color.Black
        Me.lblSearch.Location = New System.Drawing.Point(335, 6)
        Me.lblSearch.Name = "lblSearch"
        Me.lblSearch.Size = New System.Drawing.Size(66, 23)
        Me.lblSearch.TabIndex = 0
        Me.lblSearch.Text = "차트/성명"
        '
        'txtSearch
        '
        Me.txtSearch.Border.Class = "TextBoxBorder"
        Me.txtSearch.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtSearch.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.txtSearch.Location = New System.Drawing.Point(405, 7)
        Me.txtSearch.Name = "txtSearch"
        Me.txtSearch.PreventEnterBeep = True
        Me.txtSearch.Size = New System.Drawing.Size(120, 21)
        Me.txtSearch.TabIndex = 3
        '
        'BtnSeek
        '
        Me.BtnSeek.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.BtnSeek.ColorTable = DevComponents.DotNetBar.eButtonColor.Orange
        Me.BtnSeek.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.BtnSeek.Location = New System.Drawing.Point(531, 3)
        Me.BtnSeek.Name = "BtnSeek"
        Me.BtnSeek.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.BtnSeek.Size = New System.Drawing.Size(69, 29)
        Me.BtnSeek.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.BtnSeek.Symbol = ChrW(&HF002)
        Me.BtnSeek.SymbolSize = 15.0!
        Me.BtnSeek.TabIndex = 4
        Me.BtnSeek.Text = "조회"
        '
        'lblCount
        '
        Me.lblCount.BackColor = System.Drawing.Color.Transparent
        Me.lblCount.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblCount.ForeColor = System.Drawing.Color.Blue
        Me.lblCount.Location = New System.Drawing.Point(610, 6)
        Me.lblCount.Name = "lblCount"
        Me.lblCount.Size = New System.Drawing.Size(160, 23)
        Me.lblCount.TabIndex = 0
        '
        'BtnPrint
        '
        Me.BtnPrint.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.BtnPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnPrint.ColorTable = DevComponents.DotNetBar.eButtonColor.Orange
        Me.BtnPrint.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.BtnPrint.Location = New System.Drawing.Point(953, 3)
        Me.BtnPrint.Name = "BtnPrint"
        Me.BtnPrint.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.BtnPrint.Size = New System.Drawing.Size(69, 29)
        Me.BtnPrint.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.BtnPrint.Symbol = ChrW(&HF02F)
        Me.BtnPrint.SymbolSize = 15.0!
        Me.BtnPrint.TabIndex = 5
        Me.BtnPrint.Text = "출력"
        '
        'BtnClose
        '
        Me.BtnClose.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.BtnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnClose.ColorTable = DevComponents.DotNetBar.eButtonColor.Orange
        Me.BtnClose.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.BtnClose.Location = New System.Drawing.Point(1028, 3)
        Me.BtnClose.Name = "BtnClose"
        Me.BtnClose.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.BtnClose.Size = New System.Drawing.Size(69, 29)
        Me.BtnClose.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.BtnClose.Symbol = ChrW(&HF011)
        Me.BtnClose.SymbolColor = System.Drawing.Color.Red
        Me.BtnClose.SymbolSize = 15.0!
        Me.BtnClose.TabIndex = 6
        Me.BtnClose.Text = "닫기"
        '
        'sprList
        '
        Me.sprList.AccessibleDescription = ""
        Me.sprList.Dock = System.Windows.Forms.DockStyle.Top
        Me.sprList.Location = New System.Drawing.Point(0, 35)
        Me.sprList.Name = "sprList"
        Me.sprList.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprList_Sheet1})
        Me.sprList.Size = New System.Drawing.Size(1100, 250)
        Me.sprList.TabIndex = 0
        '
        'sprList_Sheet1
        '
        Me.sprList_Sheet1.Reset()
        Me.sprList_Sheet1.SheetName = "Sheet1"
        Me.sprList_Sheet1.ColumnCount = 15
        Me.sprList_Sheet1.RowCount = 0
        Me.sprList_Sheet1.ActiveColumnIndex = -1
        Me.sprList_Sheet1.ActiveRowIndex = -1
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "출력일시"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "발행일자"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "서식"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "서식명칭"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "연번호"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "차트번호"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "수진자명"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 7).Value = "매수"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 8).Value = "용도"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 9).Value = "신청인"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 10).Value = "관계"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 11).Value = "주민번호"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 12).Value = "진료의"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 13).Value = "출력자"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 14).Value = "출력PC"
        Me.sprList_Sheet1.Columns.Get(0).Label = "출력일시"
        Me.sprList_Sheet1.Columns.Get(0).Locked = True
        Me.sprList_Sheet1.Columns.Get(0).Tag = "출력일시"
        Me.sprList_Sheet1.Columns.Get(0).Width = 120.0!
        Me.sprList_Sheet1.Columns.Get(1).Label = "발행일자"
        Me.sprList_Sheet1.Columns.Get(1).Locked = True
        Me.sprList_Sheet1.Columns.Get(1).Tag = "발행일자"
        Me.sprList_Sheet1.Columns.Get(1).Width = 80.0!
        Me.sprList_Sheet1.Columns.Get(2).Label = "서식"
        Me.sprList_Sheet1.Columns.Get(2).Locked = True
        Me.sprList_Sheet1.Columns.Get(2).Tag = "서식"
        Me.sprList_Sheet1.Columns.Get(2).Width = 45.0!
        Me.sprList_Sheet1.Columns.Get(3).Label = "서식명칭"
        Me.sprList_Sheet1.Columns.Get(3).Locked = True
        Me.sprList_Sheet1.Columns.Get(3).Tag = "서식명칭"
        Me.sprList_Sheet1.Columns.Get(3).Width = 170.0!
        Me.sprList_Sheet1.Columns.Get(4).Label = "연번호"
        Me.sprList_Sheet1.Columns.Get(4).Locked = True
        Me.sprList_Sheet1.Columns.Get(4).Tag = "연번호"
        Me.sprList_Sheet1.Columns.Get(4).Width = 85.0!
        Me.sprList_Sheet1.Columns.Get(5).Label = "차트번호"
        Me.sprList_Sheet1.Columns.Get(5).Locked = True
        Me.sprList_Sheet1.Columns.Get(5).Tag = "차트번호"
        Me.sprList_Sheet1.Columns.Get(5).Width = 70.0!
        Me.sprList_Sheet1.Columns.Get(6).Label = "수진자명"
        Me.sprList_Sheet1.Columns.Get(6).Locked = True
        Me.sprList_Sheet1.Columns.Get(6).Tag = "수진자명"
        Me.sprList_Sheet1.Columns.Get(6).Width = 70.0!
        Me.sprList_Sheet1.Columns.Get(7).Label = "매수"
        Me.sprList_Sheet1.Columns.Get(7).Locked = True
        Me.sprList_Sheet1.Columns.Get(7).Tag = "매수"
        Me.sprList_Sheet1.Columns.Get(7).Width = 40.0!
        Me.sprList_Sheet1.Columns.Get(8).Label = "용도"
        Me.sprList_Sheet1.Columns.Get(8).Locked = True
        Me.sprList_Sheet1.Columns.Get(8).Tag = "용도"
        Me.sprList_Sheet1.Columns.Get(8).Width = 100.0!
        Me.sprList_Sheet1.Columns.Get(9).Label = "신청인"
        Me.sprList_Sheet1.Columns.Get(9).Locked = True
        Me.sprList_Sheet1.Columns.Get(9).Tag = "신청인"
        Me.sprList_Sheet1.Columns.Get(9).Width = 70.0!
        Me.sprList_Sheet1.Columns.Get(10).Label = "관계"
        Me.sprList_Sheet1.Columns.Get(10).Locked = True
        Me.sprList_Sheet1.Columns.Get(10).Tag = "관계"
        Me.sprList_Sheet1.Columns.Get(10).Width = 50.0!
        Me.sprList_Sheet1.Columns.Get(11).Label = "주민번호"
        Me.sprList_Sheet1.Columns.Get(11).Locked = True
        Me.sprList_Sheet1.Columns.Get(11).Tag = "주민번호"
        Me.sprList_Sheet1.Columns.Get(11).Width = 55.0!
        Me.sprList_Sheet1.Columns.Get(12).Label = "진료의"
        Me.sprList_Sheet1.Columns.Get(12).Locked = True
        Me.sprList_Sheet1.Columns.Get(12).Tag = "진료의"
        Me.sprList_Sheet1.Columns.Get(12).Width = 60.0!
        Me.sprList_Sheet1.Columns.Get(13).Label = "출력자"
        Me.sprList_Sheet1.Columns.Get(13).Locked = True
        Me.sprList_Sheet1.Columns.Get(13).Tag = "출력자"
        Me.sprList_Sheet1.Columns.Get(13).Width = 60.0!
        Me.sprList_Sheet1.Columns.Get(14).Label = "출력PC"
        Me.sprList_Sheet1.Columns.Get(14).Locked = True
        Me.sprList_Sheet1.Columns.Get(14).Tag = "출력PC"
        Me.sprList_Sheet1.Columns.Get(14).Width = 90.0!
        Me.sprList_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.SingleSelect
        Me.sprList_Sheet1.RowHeader.Visible = False
        Me.sprList_Sheet1.SelectionPolicy = FarPoint.Win.Spread.Model.SelectionPolicy.Single
        Me.sprList_Sheet1.SelectionUnit = FarPoint.Win.Spread.Model.SelectionUnit.Row
        '
        'sprView
        '
        Me.sprView.AccessibleDescription = ""
        Me.sprView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprView.Location = New System.Drawing.Point(0, 285)
        Me.sprView.Name = "sprView"
        Me.sprView.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprView_Sheet1})
        Me.sprView.Size = New System.Drawing.Size(1100, 475)
        Me.sprView.TabIndex = 7
        '
        'sprView_Sheet1
        '
        Me.sprView_Sheet1.Reset()
        Me.sprView_Sheet1.SheetName = "Sheet1"
        Me.sprView_Sheet1.ColumnCount = 0
        Me.sprView_Sheet1.RowCount = 0
        Me.sprView_Sheet1.ActiveColumnIndex = -1
        Me.sprView_Sheet1.ActiveRowIndex = -1
        Me.sprView_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.SingleSelect
        Me.sprView_Sheet1.SelectionPolicy = FarPoint.Win.Spread.Model.SelectionPolicy.Single
        Me.sprView_Sheet1.SelectionUnit = FarPoint.Win.Spread.Model.SelectionUnit.Row
        '
        'Frm제증명발행대장
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1100, 760)
        Me.Controls.Add(Me.sprView)
        Me.Controls.Add(Me.sprList)
        Me.Controls.Add(Me.PanelEx1)
        Me.DoubleBuffered = True
        Me.EnableGlass = False
        Me.Name = "Frm제증명발행대장"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "제증명 발행대장"
        Me.PanelEx1.ResumeLayout(False)
        CType(Me.sprList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprList_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprView_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtiSymd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtiEymd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents lblPeriod As DevComponents.DotNetBar.LabelX
    Friend WithEvents dtiSymd As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents lblTilde As DevComponents.DotNetBar.LabelX
    Friend WithEvents dtiEymd As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents lblSearch As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtSearch As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents BtnSeek As DevComponents.DotNetBar.ButtonX
    Friend WithEvents lblCount As DevComponents.DotNetBar.LabelX
    Friend WithEvents BtnPrint As DevComponents.DotNetBar.ButtonX
    Friend WithEvents BtnClose As DevComponents.DotNetBar.ButtonX
    Friend WithEvents sprList As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprList_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents sprView As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprView_Sheet1 As FarPoint.Win.Spread.SheetView
End Class
