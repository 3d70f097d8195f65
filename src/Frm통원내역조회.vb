' Lists the outpatient visit dates stored for the chart in CertAttrRecord and lets the user check
' the dates to use. The user then writes those dates back into the linked 제증명 form. ListLoad
' queries the history table, fills sprTongSeek with every row checked, and recounts. Each check or
' uncheck path ends in ChongilsuSetting, so txtChongilsu always shows the number of distinct
' checked dates. btnOk turns the checked dates into text, a first and last date, and a count, and
' places them in cells found through FormAttrSeek.
Imports pelnodexModCommon
Imports pelnodexModComSpread
Imports MySql.Data.MySqlClient

Public Class Frm통원내역조회
    ''' <summary>
    ''' This must be set before OK is pressed, because btnOk both reads and writes its sprForm
    ''' sheet.
    ''' </summary>
    Friend 제증명 As Frm제증명
    Private Form As String
    Private Version As String
    Private FormName As String

    Private IndexExist As Boolean

    ''' <summary>
    ''' Stays False until Load finishes, so checkbox changes made during start-up do not trigger a
    ''' reload.
    ''' </summary>
    Private FormLoadChk As Boolean
    Public Sub New()

        ' 이 호출은 디자이너에 필요합니다.
        InitializeComponent()

        ' InitializeComponent() 호출 뒤에 초기화 코드를 추가하세요.
        modComSpread.SpreadSetCursor(Me)
    End Sub

    Private Sub Frm통원내역조회_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' ListLoad is called with no arguments, so the first load applies no date range and shows
        ' the chart's whole history.
        Call FirstDtiSetting(dtiSymd, dtiEymd, True)

        Call ListLoad()

        FormLoadChk = True
    End Sub

    ''' <summary>
    ''' Dates arrive as yyyyMMdd strings, so the plain string comparisons below follow calendar
    ''' order.
    ''' </summary>
    Private Sub ListLoad(Optional ByVal Symd As String = "", Optional ByVal Eymd As String = "")
        Dim SQL As String = ""
        Dim Dt As DataTable
        Dim HistoryTableName As String = modCommon.HistoryTableNameSeek(CertAttrRecord.Chart, IIf(CertAttrRecord.Kwamok >= "80", True, False))

        ' When both dates are empty (the defaults), the check passes and the date filter further
        ' down is skipped.
        If Symd > Eymd Then
            modCommon.Msg("검색일자를 확인하세요.", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        sprTongSeek.ActiveSheet.RowCount = 0
        If modCommon.TableExist(DbConnection, "", WSREC.DBDir, HistoryTableName, False) = True Then
            SQL = " SELECT dd_ymd, dd_yuhyung, dd_jinchal, dd_code, dd_myung FROM " & HistoryTableName & " "
            SQL += " WHERE dd_chart = '" & MySqlHelper.EscapeString(CertAttrRecord.Chart) & "' "
            SQL += " AND (dd_gubun = 'C' or dd_gubun = '' ) "
            SQL += " AND dd_weibgu = '2' "
            If Symd <> "" AndAlso Eymd <> "" Then
                SQL += " AND dd_ymd >= '" & Symd & "' "
                SQL += " AND dd_ymd <= '" & Eymd & "' "
            End If

            ' With chkYuhyung off, rows are grouped by date, giving one row per visit day.
            If chkYuhyung.Checked = False Then
                SQL += " GROUP BY dd_ymd "
            End If

            SQL += " ORDER BY dd_ymd DESC, dd_saup ASC, dd_weibgu ASC, dd_yuhyung ASC, dd_jinchal ASC, dd_gubun DESC, dd_dup ASC "

            Dt = modCommon.My_SELECT(DbConnection, SQL, WSREC.DBDir)

            If Dt.Rows.Count > 0 Then

                With sprTongSeek.ActiveSheet
                    ' The sheet is sized for every fetched row first, and the rows the
                    ' main-diagnosis filter skips are trimmed afterwards.
                    .RowCount = Dt.Rows.Count

                    Dim I As Integer

                    Dim Prevymd As String = ""
                    For Each Row As DataRow In Dt.Rows
                        Dim ymd = Trim(Row("dd_ymd") & "")
                        Dim yuhyung = Trim(Row("dd_yuhyung") & "")
                        Dim jinchal = Trim(Row("dd_jinchal") & "")
                        Dim code = Trim(Row("dd_code") & "")
                        Dim myung = Trim(Row("dd_myung") & "")

                        Dim KwamokChk As Boolean = False
                        ' The query sorts by date, so this marks the first row of each new date
                        ' that has a code. For example, for (20240105,A01), (20240105,B02),
                        ' (20240103,"") only A01 is marked.
                        If code <> "" AndAlso ymd <> Prevymd Then
                            KwamokChk = True
                        Else
                            KwamokChk = False
                        End If

                        ' Prevymd advances on skipped rows too, so a later row on the same date is
                        ' never marked.
                        Prevymd = ymd

                        If chkMainSk.Checked = False OrElse KwamokChk = True Then

                            .Cells(I, .Columns("Chk").Index).Value = True
                            ' 20240105 is shown as 2024-01-05, which IsDate in Set_ListYmd can
                            ' parse back.
                            .Cells(I, 1).Value = Format(Val(ymd), "0000-00-00")
                            .Cells(I, 2).Value = yuhyung
                            .Cells(I, 3).Value = jinchal
                            .Cells(I, 4).Value = code
                            .Cells(I, 5).Value = myung
                            .Cells(I, .Columns("주").Index).Value = IIf(KwamokChk = True, "주상병", "")

                            I = I + 1
                        End If


                    Next

                    .RowCount = .GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data) + 1
                End With
            End If

            Call ChongilsuSetting()

            Dt = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Collects the checked 일자 values as distinct dates, so two rows on one day count once.
    ''' </summary>
    Private Function Set_ListYmd() As List(Of Date)
        Dim returnValue As New List(Of Date)
        With sprTongSeek.Sheets(0)
            For ii = 0 To .RowCount - 1
                If .Cells(ii, .Columns("Chk").Index).Value = True Then
                    Dim ymd As String = Trim(.Cells(ii, .Columns("일자").Index).Value)
                    If IsDate(ymd) AndAlso returnValue.Contains(ymd) = False Then
                        returnValue.Add(ymd)
                    End If
                End If
            Next
        End With
        Return returnValue
    End Function

    Private Sub ChongilsuSetting()
        Dim ListYmd As List(Of Date) = Set_ListYmd()

        txtChongilsu.Text = ListYmd.Count
    End Sub

    ''' <summary>
    ''' Only the first selected range is used. Index 0 checks those rows, 1 unchecks them, and
    ''' column 0 is taken to be the Chk column.
    ''' </summary>
    Private Sub SelectYn(Index As Integer)
        Dim Row As Integer
        Dim rng As FarPoint.Win.Spread.Model.CellRange

        With sprTongSeek.ActiveSheet
            If .IsBlockSelected = True Or .SelectionCount > 0 Then
                rng = .GetSelection(Row)
                For SelRow As Integer = rng.Row To rng.Row + rng.RowCount - 1
                    If Index = 0 Then
                        .Cells(SelRow, 0).Value = True
                    ElseIf Index = 1 Then
                        .Cells(SelRow, 0).Value = False
                    End If
                Next SelRow
            End If
        End With

        Call ChongilsuSetting()
    End Sub

    Private Sub 선택ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 선택ToolStripMenuItem.Click
        Call SelectYn(0)
    End Sub

    Private Sub 선택해제ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 선택해제ToolStripMenuItem.Click
        Call SelectYn(1)
    End Sub

    Private Sub sprTongSeek_CellClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprTongSeek.CellClick
        If e.ColumnHeader = True AndAlso e.Button = MouseButtons.Left Then
            With sprTongSeek.Sheets(0)
                If .RowCount = 0 Then Exit Sub

                If e.Column = .Columns("Chk").Index Then
                    ' The header Tag holds the toggle state. It starts empty, so the first click
                    ' sets it to "1" and unchecks every row, because rows load checked.
                    Dim ChkVal As String = Trim(.ColumnHeader.Cells(0, .Columns("Chk").Index).Tag)

                    ChkVal = IIf(ChkVal = "1", "0", "1")  ''반대로 사용.
                    .ColumnHeader.Cells(0, .Columns("Chk").Index).Tag = ChkVal

                    Call ALLSelect(IIf(ChkVal = "0", True, False))

                    Exit Sub
                End If
            End With
        ElseIf e.Button = MouseButtons.Right Then
            If e.ColumnHeader = True Then
                With sprTongSeek.Sheets(0)
                    ' A right-click on a header sorts that column ascending and then opens the
                    ' search popup for it.
                    .SortRows(e.Column, True, False)
                    Call SprSearchShow(sprTongSeek, 0, e.Column, .ColumnHeader.Cells(0, e.Column).Text)
                End With
            Else
                MnuSub.Show(MousePosition, ToolStripDropDownDirection.BelowRight)
            End If
        End If
    End Sub


    Private Sub 전체선택ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 전체선택ToolStripMenuItem.Click
        Call ALLSelect(True)
    End Sub

    Private Sub 전체선택해제ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 전체선택해제ToolStripMenuItem.Click
        Call ALLSelect(False)
    End Sub

    Private Sub ALLSelect(ByVal [bool] As Boolean)
        With sprTongSeek.Sheets(0)
            For i = 0 To .RowCount - 1
                .Cells(i, 0).Value = [bool]
            Next i
        End With

        Call ChongilsuSetting()
    End Sub

    Private Sub btnExit_Click(sender As Object, e As EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub btnOk_Click(sender As Object, e As EventArgs) Handles btnOk.Click
        ' Any text already in the ta치료소견 cell is kept, and the date list is appended after it.
        Dim tx진료소견 As String = ""

        Dim Form As String = CertAttrRecord.Form
        Dim Version As String = CertAttrRecord.Version

        Dim AttrName As String = "ta치료소견"
        Dim Col As Integer, Row As Integer

        If FormAttrSeek(Form, Version, AttrName, "", Row, Col, "", False, "") Then
            tx진료소견 = 제증명.sprForm.Sheets(0).Cells(Row, Col).Value
        End If

        Dim ymd As String

        Dim ListYmd As List(Of Date) = Set_ListYmd()

        If ListYmd.Count = 0 Then
            modCommon.Msg("선택된 날짜가 없습니다.", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        ' Sorting lets the year be printed only when it changes. For example, 2023-12-30,
        ' 2024-01-02 and 2024-01-05 become "2023년 12월 30일, 2024년 01월 02일, 01월 05일(총 3일)".
        ListYmd.Sort()

        Dim Prevyear As Integer = 0

        For ii = 0 To ListYmd.Count - 1
            Dim dd As Date = ListYmd(ii)
            Dim year = dd.Year

            If Prevyear <> year Then
                ymd = Format(ListYmd(ii), "yyyy년 MM월 dd일")
            Else
                ymd = Format(ListYmd(ii), "MM월 dd일")
            End If
            Prevyear = year

            If Trim(tx진료소견) = "" Then
                tx진료소견 = ymd
            Else
                tx진료소견 += ", " & ymd
            End If
        Next

        tx진료소견 += "(총 " & ListYmd.Count & "일)"

        With 제증명.sprForm.Sheets(0)
            ' Form and Version are reset before each lookup, so every FormAttrSeek call starts
            ' from the record's values. Row and Col are the outputs of the lookup.
            Form = CertAttrRecord.Form
            Version = CertAttrRecord.Version

            AttrName = "ta치료소견"

            If FormAttrSeek(Form, Version, AttrName, "", Row, Col, "", False, "") Then
                .Cells(Row, Col).Value = tx진료소견
            End If

            Form = CertAttrRecord.Form
            Version = CertAttrRecord.Version

            AttrName = "dt통원시작일"

            If FormAttrSeek(Form, Version, AttrName, "", Row, Col, "", False, "") Then
                ' The start and end dates are the earliest and latest checked dates, not the first
                ' and last rows shown.
                .Cells(Row, Col).Value = ListYmd.Min()
            End If

            Form = CertAttrRecord.Form
            Version = CertAttrRecord.Version

            AttrName = "dt통원종료일"

            If FormAttrSeek(Form, Version, AttrName, "", Row, Col, "", False, "") Then
                .Cells(Row, Col).Value = ListYmd.Max()
            End If

            Form = CertAttrRecord.Form
            Version = CertAttrRecord.Version

            AttrName = "tx통원일수"

            If FormAttrSeek(Form, Version, AttrName, "", Row, Col, "", False, "") Then
                .Cells(Row, Col).Value = ListYmd.Count
            End If
        End With

        Me.Close()
    End Sub

    Private Sub btnSearch_Click(sender As Object, e As EventArgs) Handles btnSearch.Click
        Call ListLoad(Format(dtiSymd.Value, "yyyyMMdd"), Format(dtiEymd.Value, "yyyyMMdd"))
    End Sub

    Private Sub sprTongSeek_ButtonClicked(sender As Object, e As FarPoint.Win.Spread.EditorNotifyEventArgs) Handles sprTongSeek.ButtonClicked
        ' Fires when a checkbox cell is toggled, so the total follows each single check.
        Call ChongilsuSetting()
    End Sub

    ''' <summary>
    ''' Handles both checkboxes. The query and the filter both depend on them, so the list is
    ''' reloaded for the current date range.
    ''' </summary>
    Private Sub chkMainSk_CheckedChanged(sender As Object, e As EventArgs) Handles chkMainSk.CheckedChanged, chkYuhyung.CheckedChanged
        If FormLoadChk Then
            Call ListLoad(Format(dtiSymd.Value, "yyyyMMdd"), Format(dtiEymd.Value, "yyyyMMdd"))
        End If
    End Sub
End Class
