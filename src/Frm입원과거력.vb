' Shows a patient's admission history in a grid and lets the user pick one stay. The caller calls
' firstSetting with a chart number and a name, which loads the chart's rows from the it table,
' skipping rows whose it_dc is '1', ordered by admission date. Double-clicking a data cell or
' pressing OK copies the active row's dates into AdmissionDate and Teymd and closes the form; Exit
' closes without setting them.
Imports pelnodexModComSpread.modComSpread
Imports pelnodexModCommon.modCommon
Public Class Frm입원과거력
    Public AdmissionDate As String
    Public Teymd As String

    Public Sub New()
        InitializeComponent()

        SpreadSetCursor(Me)
    End Sub

    Public Function firstSetting(ByVal Chart As String, ByVal Suname As String) As Boolean
        ' The labels are appended to, so calling this twice repeats the text.
        lbChart.Text &= Chart
        lbSuname.Text &= Suname

        firstSetting = IbTeList(Chart)
    End Function
    Private Function IbTeList(ByVal Chart As String) As Boolean
        ' Backslashes and single quotes in Chart are doubled before it goes into the quoted
        ' literal.
        Dim strSQL As String = $"
SELECT it_fymd, it_ibymd, it_teymd, it_bscode FROM it 
WHERE it_chart = '{Replace(Replace(Chart, "\", "\\"), "'", "''")}' 
AND it_dc <> '1' 
ORDER BY it_ibymd "

        Dim dt As DataTable = My_SELECT(DbConnection, strSQL, WSREC.DBDir)

        ' With no rows this returns False before the grid is touched.
        If dt.Rows.Count = 0 Then
            dt.Dispose()
            Return False
        End If
        sprList.Sheets(0).RowCount = 0
        With sprList.Sheets(0)
            Dim strTemp As String = Format(Date.Now, "yyyyMMdd")
            Dim i As Integer = 0

            .RowCount = dt.Rows.Count

            For Each r As DataRow In dt.Rows
                Dim strIR As String = Trim(r("it_fymd") & "")
                Dim strIBY As String = Trim(r("it_ibymd") & "")
                Dim strTE As String = Trim(r("it_teymd") & "")
                Dim strBSC As String = Trim(r("it_bscode") & "")
                Dim strTag As String

                ' Both values are yyyyMMdd strings, so string order matches date order; an empty
                ' or later discharge date counts as still admitted.
                If strTE <> "" AndAlso strTE <= strTemp Then
                    strTag = "퇴원"
                Else
                    strTag = "입원"
                End If

                .Cells(i, .Columns("상태").Index).Value = strTag
                .Cells(i, .Columns("최초입원일").Index).Value = sFormat(strIR, "0000-00-00")
                .Cells(i, .Columns("입원일자").Index).Value = sFormat(strIBY, "0000-00-00")
                .Cells(i, .Columns("퇴원일자").Index).Value = sFormat(strTE, "0000-00-00")
                ' Splits the code into 3, 4 and 2 characters, so "ABC1234XY" becomes
                ' "ABC/1234/XY".
                .Cells(i, .Columns("병실").Index).Value = If(strBSC = "", "", Strings.Left(strBSC, 3) & "/" & Mid(strBSC, 4, 4) & "/" & Mid(strBSC, 8, 2))

                i += 1
            Next

        End With

        dt.Dispose()

        Return True
    End Function

    Private Sub sprList_CellDoubleClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprList.CellDoubleClick
        If e.RowHeader Or e.ColumnHeader Then Exit Sub

        SprEvent()
    End Sub
    Private Sub SprEvent()
        With sprList.Sheets(0)
            ' With an empty grid, neither field is set and the form stays open.
            If .RowCount = 0 Then Exit Sub

            ' Removing the dashes that sFormat added turns the dates back into plain digit
            ' strings.
            AdmissionDate = Replace(Trim(.Cells(.ActiveRowIndex, .Columns("입원일자").Index).Value & ""), "-", "")
            Teymd = Replace(Trim(.Cells(.ActiveRowIndex, .Columns("퇴원일자").Index).Value & ""), "-", "")

            Me.Close()
        End With
    End Sub

    Private Sub btnOk_Click(sender As Object, e As EventArgs) Handles btnOk.Click
        SprEvent()
    End Sub

    Private Sub btnExit_Click(sender As Object, e As EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub
End Class
