' Holds the designer half of a DotNetBar office form with save, delete, cancel and exit buttons,
' two tab controls holding FarPoint Spread grids, a user ID and name text box pair, splitters and
' two context menus. The constructor only calls InitializeComponent. The Dispose override releases
' the components container before the base form cleans up.
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.UI
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmCerUsersForm
    Inherits DevComponents.DotNetBar.OfficeForm

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes MyBase.Dispose run even if disposing the container throws.
        Try
            ' The container is released only on explicit disposal (disposing True); components can
            ' be Nothing, which the check skips.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets procedures attach to these controls with Handles clauses, and assigning a
    ''' new control to a field moves those handlers to it.
    ''' </summary>
    Friend WithEvents cmdExit As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdCancel As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdDelete As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdSave As DevComponents.DotNetBar.ButtonX
    Friend WithEvents mnuSub As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents 선택이동 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 모두이동 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents tabUser As DevComponents.DotNetBar.TabControl
    Friend WithEvents TabControlPanel2 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents sprRUser As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprRUser_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents tabItem1 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel3 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents sprForms As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprForms_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents tabItem3 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel1 As DevComponents.DotNetBar.TabControlPanel
    ''' <summary>
    ''' sprSUser owns two sheet views, sprSUser_Sheet1 and sprSUser_Sheet2, while each other grid
    ''' declared here has one.
    ''' </summary>
    Friend WithEvents sprSUser As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprSUser_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents tabItem2 As DevComponents.DotNetBar.TabItem
    Friend WithEvents Splitter1 As System.Windows.Forms.Splitter
    Friend WithEvents tabList As DevComponents.DotNetBar.TabControl
    Friend WithEvents TabControlPanel4 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents txtUsName As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtUsID As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents TabItem4 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel5 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents sprUserList As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprUserList_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents TabItem5 As DevComponents.DotNetBar.TabItem
    Friend WithEvents Splitter2 As System.Windows.Forms.Splitter
    Friend WithEvents sprList As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprList_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents sprSUser_Sheet2 As FarPoint.Win.Spread.SheetView
    Friend WithEvents btnChkAdd As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ctmsAdd As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsmAdd As System.Windows.Forms.ToolStripMenuItem

    ''' <summary>
    ''' A class-level Dim is Private, so only this class can read this flag; it starts False for
    ''' every new instance.
    ''' </summary>
    Dim FormLoadChk As Boolean = False

    ''' <summary>
    ''' Fields declared here stay Nothing until assigned, so the constructor calls
    ''' InitializeComponent before returning.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

#Region "  Control Event.........."
#End Region
End Class
