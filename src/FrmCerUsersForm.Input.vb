' Handles input on the user form. Pressing Enter in the ID box looks up a name through
' cerUserNameSeek and, if one is found, passes the ID and name to UserFormsLoad. A button click in
' sprList's first sheet copies column 2's check state to columns 3 to 6, then sets the column
' keyed "전체" from those four.
Imports pelnodexModComSpread

Partial Public Class FrmCerUsersForm
    Inherits DevComponents.DotNetBar.OfficeForm

    Private Sub txtUsID_KeyDown(sender As Object, e As KeyEventArgs) Handles txtUsID.KeyDown
        Dim NameBuf As String
        Dim BuBuf As String
        Dim JaegeBuf As String
        Dim JiksupBuf As String
        Dim JiksuBuf As String

        ' An empty ID box is skipped, so Enter alone starts no lookup.
        If e.KeyCode = Keys.Enter AndAlso txtUsID.Text <> "" Then
            BuBuf = txtUsID.Text
            NameBuf = ""
            JaegeBuf = ""
            JiksupBuf = ""
            JiksuBuf = ""
            NameBuf = cerUserNameSeek(BuBuf, JaegeBuf, JiksupBuf, JiksuBuf)
            ' An empty name means no match, so nothing is loaded.
            If NameBuf <> "" Then
                UserFormsLoad(BuBuf, NameBuf)
            End If
        End If

    End Sub

    Private Sub sprList_ButtonClicked(sender As Object, e As FarPoint.Win.Spread.EditorNotifyEventArgs) Handles sprList.ButtonClicked
        Dim Allcheckseek As Boolean
        Dim A As Integer
        Dim XtX As FarPoint.Win.Spread.SheetView
        Allcheckseek = True

        XtX = Me.sprList.Sheets(0)

        If e.Column = 2 Then
            If modComSpread.CellX(XtX, e.Row, e.Column).Value = True Then

                For A = 3 To 6

                    modComSpread.CellX(XtX, e.Row, A).Value = True

                Next

            Else

                For A = 3 To 6

                    modComSpread.CellX(XtX, e.Row, A).Value = False

                Next
            End If
        End If


        ' This check runs for a click in any column. For example, unchecking column 4 clears "전체"
        ' even if column 2 was not clicked.
        For A = 3 To 6
            If modComSpread.CellX(XtX, e.Row, A).Value = False Then
                Allcheckseek = False
            End If
        Next

        If Allcheckseek = True Then
            modComSpread.CellX(XtX, e.Row, "전체").Value = True
        Else
            modComSpread.CellX(XtX, e.Row, "전체").Value = False
        End If

        XtX = Nothing

    End Sub

    Private Structure memberRecord
        Public ID As String
        Public Name As String
        Public Bu As String
        Public Buname As String
        Public Jinchal As String
        Public Jungji As String
    End Structure

End Class
