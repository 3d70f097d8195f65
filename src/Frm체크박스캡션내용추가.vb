' Dialog that collects caption text and an alignment index; saving copies them into CaptionText
' and TextAlign for the caller to read after the form closes, while cancelling closes without
' touching those fields.
Imports pelnodexModCommon

Public Class Frm체크박스캡션내용추가
    Friend CaptionText As String
    Friend TextAlign As Integer

    Private Sub Frm체크박스캡션내용추가_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Location = MousePosition

        Me.CbTextAlign.SelectedIndex = 2
        Me.TxtCaption.Select()
    End Sub

    Private Sub BtnCaptionSave_Click(sender As Object, e As EventArgs) Handles BtnCaptionSave.Click
        If Me.TxtCaption.Text = "" Or Me.CbTextAlign.SelectedIndex = -1 Then
            Msg("캡션변경사항이 지정되지 않았습니다.", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        CaptionText = Me.TxtCaption.Text
        TextAlign = Me.CbTextAlign.SelectedIndex

        ' Runs only after the copy above, so the fields keep the values while the controls are
        ' emptied.
        Clear()

        Me.Close()
    End Sub

    Private Sub BtnCaptionCancel_Click(sender As Object, e As EventArgs) Handles BtnCaptionCancel.Click
        Clear()

        Me.Close()
    End Sub


    Private Sub Clear()
        Me.TxtCaption.Text = ""

        Me.CbTextAlign.SelectedIndex = -1
    End Sub

   
End Class
