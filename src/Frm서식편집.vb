' Designer part of the form: it frees the form's component container on disposal and declares a
' tool strip separator field.
Imports MySql.Data.MySqlClient
Imports FarPoint.Win.Spread.DrawingSpace

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Frm서식편집
    Inherits DevComponents.DotNetBar.OfficeForm

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Placed in Finally so base disposal runs even if freeing components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows Form 디자이너에 필요합니다.

    Friend WithEvents _separatorItem As System.Windows.Forms.ToolStripSeparator

End Class
