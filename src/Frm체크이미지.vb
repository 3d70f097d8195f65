' Lets the user choose the unchecked and checked images for the Spread checkbox cell type passed
' to the constructor. Clicking either picture box loads an image file into it. Save copies each
' image to the cell's normal, disabled and pressed states and closes; reset clears both images
' first.
Imports FarPoint.Win.Spread.CellType
Imports pelnodexModCommon

Public Class Frm체크이미지
    Friend ChkCell As CheckBoxCellType
    Public Sub New(tChkCell As CheckBoxCellType)

        ' 디자이너에서 이 호출이 필요합니다.
        InitializeComponent()

        picFalse.Image = tChkCell.Picture.False
        picTrue.Image = tChkCell.Picture.True
        ' The cell type is changed in place, and only on save or reset.
        ChkCell = tChkCell

    End Sub

    Private Sub picFalse_Click(sender As Object, e As EventArgs) Handles _
        picFalse.Click, picTrue.Click
        Dim dlg As New OpenFileDialog
        dlg.Title = "이미지를 선택해주세요."
        Try
            Select Case dlg.ShowDialog
                Case DialogResult.OK
                    Dim tImg As Bitmap
                    ' Copying into a new Bitmap lets the source bitmap be disposed, releasing the
                    ' file it was loaded from.
                    Using broker As New Bitmap(dlg.FileName)
                        tImg = New Bitmap(broker)
                    End Using
                    ' One handler serves both boxes, so sender picks the box to fill.
                    CType(sender, PictureBox).Image = tImg
            End Select
        Catch ex As Exception
            ' On a load failure, the clicked box keeps its previous image.
            Msg("올바른 이미지 파일인지 확인해주세요.", MessageBoxButtons.OK, 1, "")
        End Try
    End Sub
    Private Sub btnReset_Click(sender As Object, e As EventArgs) Handles btnReset.Click
        picFalse.Image = Nothing
        picTrue.Image = Nothing
        ' Save ignores its arguments, so passing Nothing still applies the cleared images and
        ' closes.
        btnSave_Click(Nothing, Nothing)
    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        ChkCell.Picture.False = picFalse.Image
        ChkCell.Picture.FalseDisabled = picFalse.Image
        ChkCell.Picture.FalsePressed = picFalse.Image
        ChkCell.Picture.True = picTrue.Image
        ChkCell.Picture.TrueDisabled = picTrue.Image
        ChkCell.Picture.TruePressed = picTrue.Image
        ChkCell.FocusRectangle = FarPoint.Win.FocusRectangle.Auto
        Close()
    End Sub

    Private Sub btnExit_Click(sender As Object, e As EventArgs) Handles btnExit.Click
        Close()
    End Sub

    Private Sub Frm체크이미지_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub
End Class
