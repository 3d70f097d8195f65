' Lets the user choose the printer kept in the mainPrinterName setting: loading lists installed
' printers and preselects the saved one, and saving writes the combo box text back and closes the
' form.
Imports pelnodexModCommon

Public Class frm제증명설정
    Private Sub frm제증명설정_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        PrinterComboSet()
    End Sub

    Private Sub PrinterComboSet()
        cmbPrinter.Items.Clear()
        ' The blank first item lets the user save an empty printer name.
        cmbPrinter.Items.Add("")
        Dim set1 As New My.MySettings
        Try
            For Each strPrinter As String In System.Drawing.Printing.PrinterSettings.InstalledPrinters
                cmbPrinter.Items.Add(strPrinter)

                If strPrinter = set1.mainPrinterName Then
                    cmbPrinter.Text = set1.mainPrinterName
                End If
            Next
        Catch ex As Exception
            ' If listing printers throws before any printer is added, the saved name is still
            ' shown, so saving does not erase it.
            If cmbPrinter.Items.Count = 1 And Trim(set1.mainPrinterName & "") <> "" Then
                cmbPrinter.Items.Add(set1.mainPrinterName)
                cmbPrinter.Text = set1.mainPrinterName
            End If
        End Try
    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        Dim set1 As New My.MySettings
        set1.mainPrinterName = cmbPrinter.Text
        set1.Save()

        Msg("설정이 저장되었습니다.", MessageBoxButtons.OK, 1, "")

        Me.Close()
    End Sub

    Private Sub btnExit_Click(sender As Object, e As EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub
End Class
