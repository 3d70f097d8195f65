' Lets the user choose, for each certificate form, which of three settings categories apply, shown
' as checkbox columns in a spread grid and stored in the baselist table under bl_gubun 'JJM'.
' Loading fills the grid with the highest active version of each form, then sets each category's
' boxes from a comma-separated list of form codes. Saving walks the grid and writes back, per
' category, the codes whose box is cleared, so the stored list names exclusions rather than
' selections. One category string selects the grid column, the bl_code and the CerSetList field.
Imports vb = Microsoft.VisualBasic.Strings
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.Model
Imports pelnodexModCommon.modCommon
Imports pelnodexModComSpread.modComSpread
Imports MySql.Data.MySqlClient

Public Class FrmCertPrintSet

    ''' <summary>
    ''' Set only by WonbonSetLoad, to the raw list stored under bl_code 'wonbonset'.
    ''' </summary>
    Friend WonbonlistStr As String

    Private Sub FrmWonbonPrintSet_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        SpreadSetCursor(Me)

        SetLoad()
    End Sub

    ''' <summary>
    ''' When the JuminCheck setting is on and baselist has no JJM/juminset entry, ticks every row's
    ''' 주민번호 box, then turns the setting off and saves it. An empty grid exits before the setting is
    ''' cleared, so the default is tried again on a later call.
    ''' </summary>
    Private Sub ChogiHosJikSet()
        If My.Settings.JuminCheck = True And Not pelnodexModCommon.clsBaseList.Exists("JJM", "juminset") Then
            With sprList.Sheets(0)
                If .RowCount = 0 Then Exit Sub
                For i As Integer = 0 To .RowCount - 1
                    .Cells(i, .Columns("주민번호").Index).Value = True
                Next
                My.Settings.JuminCheck = False
                My.Settings.Save()
            End With
        End If
    End Sub

    ''' <summary>
    ''' Order matters: the form rows must be in the grid before CertSetRead walks them, and each
    ''' category's CertSetLoad call comes before its CertSetRead, which reads the CerSetList fields.
    ''' </summary>
    Private Sub SetLoad()

        CertListRead()

        CertSetLoad("원본대조필인")
        CertSetLoad("주민번호")
        CertSetLoad("병원직인")

        CertSetRead("원본대조필인")
        CertSetRead("주민번호")
        CertSetRead("병원직인")
    End Sub

    ''' <summary>
    ''' Reloads after writing so the grid shows the stored state rather than the unsaved edits.
    ''' </summary>
    Private Sub SetSave()

        CertSetSave("원본대조필인")
        CertSetSave("주민번호")
        CertSetSave("병원직인")

        Msg("설정이 저장되었습니다.", MessageBoxButtons.OK, 1, "")

        SetLoad()
    End Sub

    Private Sub CertListRead()

        Dim dt As DataTable
        Dim strQuery As String = ""
        Dim RowN As Integer = 0

        ' The inner query finds, per form among rows whose cf_jungji is '99991231', the highest
        ' cf_version; joining on it keeps one row per form. Example: if form 0101 has versions 1
        ' and 2 there, only the version 2 row is listed.
        strQuery = " " & vbCrLf &
                   "SELECT a.cf_form, MAX(a.cf_formname) AS cf_formname, b.mv AS cf_version FROM certificateform a " & vbCrLf &
                   "INNER JOIN (SELECT cf_form, MAX(cf_version) AS mv FROM certificateform " & vbCrLf &
                   "            WHERE cf_jungji = '99991231' GROUP BY cf_form) b " & vbCrLf &
                   "        ON a.cf_form = b.cf_form AND a.cf_version = b.mv " & vbCrLf &
                   "WHERE a.cf_jungji = '99991231' " & vbCrLf &
                   "GROUP BY a.cf_form, b.mv " & vbCrLf &
                   "ORDER BY a.cf_form ASC "
        dt = My_SELECT(DbConnection, strQuery, WSREC.DBDir)
        ' Exits before touching the grid, so rows from an earlier load stay when nothing is found.
        If dt.Rows.Count = 0 Then
            dt = Nothing
            Exit Sub
        End If

        With sprList.Sheets(0)
            RowN = 0
            ' Dropping to zero rows first keeps no earlier row through the resize.
            .RowCount = 0

            .RowCount = dt.Rows.Count
            For Each row As DataRow In dt.Rows
                .Cells(RowN, .Columns("서식코드").Index).Value = Trim(row("cf_form") & "")
                .Cells(RowN, .Columns("서식명칭").Index).Value = Trim(row("cf_formname") & "")
                .Cells(RowN, .Columns("버전").Index).Value = Trim(row("cf_version") & "")
                RowN += 1
            Next
        End With

    End Sub

    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click

        SetSave()

    End Sub

    ''' <summary>
    ''' Gubun is both the grid column caption and the selector for the stored bl_code; only the
    ''' three captions used by SetSave map to a bl_code.
    ''' </summary>
    Private Sub CertSetSave(Gubun As String)

        Dim strQuery As String = ""
        Dim SetCode As String = ""
        Dim SetList As String = ""
        Dim bl_code As String = ""

        With sprList.Sheets(0)

            ' An empty grid writes nothing, leaving the stored list unchanged.
            If .RowCount = 0 Then Exit Sub

            Select Case Gubun
                Case "원본대조필인"
                    bl_code = "wonbonset"
                Case "주민번호"
                    bl_code = "juminset"
                Case "병원직인"
                    bl_code = "hosjikset"
            End Select

            ' Collects the codes whose box is unchecked. Example: 0101 ticked, 0102 and 0103
            ' cleared gives "0102,0103"; all ticked gives an empty list.
            For i As Integer = 0 To .RowCount - 1
                SetCode = .Cells(i, .Columns("서식코드").Index).Value
                If .Cells(i, .Columns(Gubun).Index).Value = False Then
                    If SetList = "" Then
                        SetList = SetCode
                    Else
                        SetList = SetList & "," & SetCode
                    End If
                End If
            Next

            ' REPLACE INTO lets a row clashing on a unique key be replaced rather than duplicated;
            ' only the list is escaped, since bl_code comes from the fixed cases above.
            strQuery = String.Format("REPLACE INTO baselist 
                                       ( bl_gubun, bl_code, bl_myung, bl_etc1, bl_etc2, bl_etc3, bl_etc4, bl_etc5
                                       ) VALUES (
                                       'JJM', '{0}', '', '{1}', '', '', '', '')",
                                        bl_code, MySqlHelper.EscapeString(SetList))

            My_EXECUTE(DbConnection, strQuery, WSREC.DBDir)

        End With


    End Sub

    ''' <summary>
    ''' Inverse of CertSetSave: a form code found in the category's stored list is shown unchecked,
    ''' any other code checked.
    ''' </summary>
    Private Sub CertSetRead(Gubun As String)

        Dim SetList As String = ""
        Dim SetCode As String = ""

        Select Case Gubun
            Case "원본대조필인"
                SetList = CerSetList.wonbonSetList
            Case "주민번호"
                SetList = CerSetList.juminSetList
            Case "병원직인"
                SetList = CerSetList.hosJikSetList
        End Select

        With sprList.Sheets(0)
            For i As Integer = 0 To .RowCount - 1
                SetCode = Trim(.Cells(i, .Columns("서식코드").Index).Value & "")
                ' Example: with "0102,0103", row 0102 becomes False and row 0101 True.
                If SetList.Contains(SetCode) Then
                    .Cells(i, .Columns(Gubun).Index).Value = False
                Else
                    .Cells(i, .Columns(Gubun).Index).Value = True
                End If
            Next
        End With

    End Sub

    ''' <summary>
    ''' Discards unsaved checkbox edits by rereading everything from the database.
    ''' </summary>
    Private Sub BtnCancel_Click(sender As Object, e As EventArgs) Handles BtnCancel.Click

        SetLoad()

    End Sub


    Private Sub BtnClose_Click(sender As Object, e As EventArgs) Handles BtnClose.Click

        Me.Dispose()

    End Sub

    Private Sub sprList_CellClick(sender As Object, e As CellClickEventArgs) Handles sprList.CellClick

        If e.Button = Windows.Forms.MouseButtons.Left Then

            With sprList.Sheets(0)
                ' A left click on a header past column 2 toggles the whole column, using row 0 as
                ' the reference. Example: row 0 ticked clears every row; row 0 cleared ticks every
                ' row, whatever the other rows held.
                If e.ColumnHeader And e.Column > 2 Then
                    Dim FirstValue As Boolean = .Cells(0, e.Column).Value
                    For i As Integer = 0 To .RowCount - 1
                        If FirstValue Then
                            .Cells(i, e.Column).Value = False
                        Else
                            .Cells(i, e.Column).Value = True
                        End If
                    Next
                End If
            End With

        End If

    End Sub

    ''' <summary>
    ''' Single-category loader: rebuilds the grid from active forms, keeping only listed codes, and
    ''' sets the checkbox in column 0 from the stored 'wonbonset' list.
    ''' </summary>
    Private Sub WonbonSetLoad()

        Dim dt As DataTable = Nothing
        Dim strQuery As String = ""
        Dim xPos As Integer = 0
        Dim WonBonSetList As String = ""

        ' Returns the stored list, or an empty string when no 'wonbonset' row exists, so an absent
        ' setting leaves every box ticked.
        Dim SQLwonbonset =
        Function() As String

            Dim strResult As String

            Dim strSQL As String =
            " SELECT bl_etc1 FROM baselist WHERE bl_gubun = 'JJM' AND bl_code = 'wonbonset' "

            Dim dtResult As DataTable = My_SELECT(DbConnection, strSQL, WSREC.DBDir)

            If dtResult.Rows.Count = 0 Then
                dtResult.Dispose()
                Return ""
            End If

            strResult = dtResult.Rows(0)("bl_etc1")

            dtResult.Dispose()
            dtResult = Nothing

            Return strResult

        End Function

        With sprList.Sheets(0)
            ' Rows are removed up front, so an empty form query leaves the grid empty instead of
            ' stale.
            If .RowCount > 0 Then .RemoveRows(0, .RowCount)
        End With

        strQuery = " " & vbCrLf &
                   "SELECT cf_form, cf_formname, cf_version FROM certificateform " & vbCrLf &
                   "WHERE cf_jungji = '99991231' " & vbCrLf &
                   "GROUP BY cf_form " & vbCrLf &
                   "ORDER BY cf_form ASC "
        dt = My_SELECT(DbConnection, strQuery, WSREC.DBDir)
        If dt.Rows.Count = 0 Then
            dt = Nothing
            Exit Sub
        End If

        WonBonSetList = SQLwonbonset()

        WonbonlistStr = WonBonSetList

        ' Cases with empty bodies fall out of the Select and add the row; any code not listed hits
        ' Continue For and is skipped, so xPos counts only added rows.
        For Each row As DataRow In dt.Rows
            Select Case Trim(row("cf_form") & "")
                Case "0101", "0102", "0103", "0104", "0105", "0106", "0107", "0108", "0109", "0110", "0111", "0113"
                Case "0201", "0202", "0203", "0205", "0206", "0207", "0208", "0209", "0210", "0211", "0212", "0213", "0214", "0215"
                Case "0301", "0302", "0303", "0304", "0305", "0306", "0307", "0308"
                Case "0401", "0402", "0403", "0404"
                Case "0501", "0502", "0503", "0504", "0505"
                Case "0801", "0802", "0803", "0804", "0805", "0806", "0807", "0808", "0809"
                Case "0901", "0902", "0903", "0904", "0907", "0908", "0909", "0910", "0911", "0912", "0913", "0914", "0915", "0916", "0917", "0919", "0920", "0921", "0922", "0923", "0924", "0925", "0926", "0928", "0929", "0930", "0931", "0932", "0933", "0934", "0935", "0936", "0937"
                Case "0941", "0942", "0943", "0944", "0945", "0946", "0947", "0948", "0949", "0950", "0951", "0952", "0953", "0954", "0955", "0956", "0957", "0958", "0959", "0960", "0961", "0962", "0963"
                Case Else
                    Continue For
            End Select

            With sprList.Sheets(0)
                .RowCount += 1
                ' A non-numeric code gets a row but no checkbox value.
                If IsNumeric(Trim(row("cf_form") & "")) Then
                    If WonBonSetList.Contains(Trim(row("cf_form") & "")) Then
                        .Cells(xPos, 0).Value = False
                    Else
                        .Cells(xPos, 0).Value = True
                    End If
                End If
                .Cells(xPos, .Columns("서식코드").Index).Value = Trim(row("cf_form") & "")
                .Cells(xPos, .Columns("서식명칭").Index).Value = Trim(row("cf_formname") & "")
                .Cells(xPos, .Columns("버전").Index).Value = Trim(row("cf_version") & "")
                xPos += 1
            End With
        Next

    End Sub

    ''' <summary>
    ''' Same scheme as CertSetSave for the 'wonbonset' code alone, read from column 0, and it shows
    ''' the saved message itself.
    ''' </summary>
    Private Sub WonbonSetSave()

        Dim strQuery As String = ""
        Dim SetCode As String = ""
        Dim SetList As String = ""

        With sprList.Sheets(0)
            If .RowCount = 0 Then Exit Sub

            For i As Integer = 0 To .RowCount - 1
                SetCode = .Cells(i, .Columns("서식코드").Index).Value
                If .Cells(i, 0).Value = False Then
                    If SetList = "" Then
                        SetList = SetCode
                    Else
                        SetList = SetList & "," & SetCode
                    End If
                End If
            Next

            strQuery = String.Format("REPLACE INTO baselist 
                                       ( bl_gubun, bl_code, bl_myung, bl_etc1, bl_etc2, bl_etc3, bl_etc4, bl_etc5
                                       ) VALUES (
                                       'JJM', 'wonbonset', '', '{0}', '', '', '', '')",
                                        MySqlHelper.EscapeString(SetList))

            My_EXECUTE(DbConnection, strQuery, WSREC.DBDir)

            Msg("설정이 저장되었습니다.", MessageBoxButtons.OK, 1, "")
        End With

    End Sub

End Class
