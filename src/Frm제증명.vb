' Designer half of an Office-style form: Dispose frees the designer component container before
' base cleanup, and the class declares form-level image, record-list and flag fields.
Option Explicit On
Imports Devcomponents.DotNetBar

Imports pelnodexCalculateStructure.clsCalculateStructure

Imports FarPoint.Win.Spread.DrawingSpace

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class Frm제증명
    Inherits DevComponents.DotNetBar.OfficeForm

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Components are released only on explicit disposal, and only when a container exists.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Placed in Finally so the base form is disposed even if releasing components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    Friend LogAuto As Integer

    Private PlusImg As Image
    Private MinusImg As Image

    Private jsList As List(Of jsRecord)

    Private TxtTextAreaVisible As Boolean

End Class
