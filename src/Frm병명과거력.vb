' Shows a patient chart's past diagnosis records in a FarPoint Spread grid and hands the chosen
' rows back to the caller as jsRecord items. DataQuery finds the chart's history table and loads
' rows for a date range. It normalizes each code and fills a blank name from that month's js
' table, then SetEngMyungInSpread fills a second name column. Rows are picked by grid selection or
' by the checkbox in column 0, and SkToList collects them. The Han field and chkYangHan together
' decide which side's history is queried.
Imports pelnodexCalculateStructure
Imports pelnodexModCommon
Imports pelnodexModCommon.JsData
Imports pelnodexModComSpread.modComSpread
Imports FarPoint.Win.Spread


Public Class Frm병명과거력
    Friend ListSk As New List(Of Tuple(Of String, String))
    Public SkCode As String
    Public SkName As String
    ''' <summary>
    ''' Set before the form loads; it picks the data directory in GetSkMyung and decides the
    ''' checkbox caption.
    ''' </summary>
    Friend Han As Boolean '양방 한방

    ''' <summary>
    ''' Becomes True only at the end of Load, so chkYangHan_CheckedChanged does not query while the
    ''' form is still being set up.
    ''' </summary>
    Dim FormLoadChk As Boolean = False '45032230

#Region "폼로드"
    Private Sub Frm병명과거력_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        Dispose()
    End Sub

    Private Sub Frm병명과거력_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Call SpreadSetCursor(Me)

        Call FirstDtiSetting(dtiSymd, dtiEymd, False)

        ' The caption names the opposite side: with Han True it reads 양방과거력, because checking the
        ' box makes DataYangHanQuery flip the side.
        chkYangHan.Text = If(Han, "양방과거력", "한방과거력") '양방한방과거력 읽기 (45032230)

        FormLoadChk = True '45032230

    End Sub
#End Region

    ''' <summary>
    ''' js테이블에서 검색해서 양방과거력인 경우 한방상병명을.. 벗대..그외는 양방의 상병명을 찿는다...
    ''' </summary>
    Private Function GetSkMyung(ByVal searchCode As String, ByVal dd As DdModel) As String
        Try
            ' Uses the form's Han field, not DataQuery's parameter, and appends the record's saup
            ' to the directory.
            Dim jsDir As String = If(Han, WSREC.MisDir, WSREC.JinryoDir) & dd.saup
            ' The table name is "js" plus the first six characters of ymd, the year and month, so
            ' each month has its own table.
            Dim JsTableName As String = String.Format("js{0}", Microsoft.VisualBasic.Left(dd.ymd, 6))
            Dim skModel = JsReopository.GetSkJsModel(jsDir, JsTableName, searchCode, dd.saup, dd.chart, dd.yuhyung, dd.ymd)
            Return skModel.Etc4
        Catch ex As Exception
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' 자료를 조회한다.....
    ''' </summary>
    ''' <param name="Chart">챠트번호</param>
    ''' <param name="Han">양방자료가 "1"</param>
    ''' <param name="Symd">검색시작일</param>
    ''' <param name="Eymd">검색종료일</param>
    Public Function DataQuery(ByVal Chart As String, ByVal Han As Boolean, Optional ByVal Symd As String = "", Optional ByVal Eymd As String = "") As Boolean
        ' The grid is cleared first, so a False return leaves it empty rather than showing the
        ' previous chart.
        Dim SP As SheetView = spr.ActiveSheet
        SP.RowCount = 0


        ' A missing table or an empty result both return False with no rows.
        Dim eTableName As String = HistoryTableNameSeek(Chart, Han)
        '해당 상병 exist 테이블실
        If TableExists(WSREC.DBDir, eTableName) = False Then
            Return False '41100314
        End If

        Dim dds = DdRepository.GetDiseaseHistorys(eTableName, Chart, Symd, Eymd)
        If dds.Count = 0 Then
            Return False '41100314
        End If
        SP.RowCount = dds.Count

        Dim i = 0
        For Each dd As DdModel In dds
            ' The undotted code is kept for the js lookup, while the display form gets a dot after
            ' three characters. For example, J069 becomes J06.9, and A09 is left as is.
            Dim 코드 = Replace(dd.code, ".", "")
            dd.code = 코드
            If Len(dd.code) > 3 Then dd.code = Microsoft.VisualBasic.Left(dd.code, 3) & "." & Mid(dd.code, 4)

            '명칭
            If dd.myung = "" Then
                dd.myung = GetSkMyung(코드, dd)
            End If

            ' The whole DdModel is kept in the Tag of column 0, and SetEngMyungInSpread later
            ' reads it back per row.
            CellX(SP, i, 0).Tag = dd
            ' Turns yyyyMMdd into yyyy.MM.dd for display.
            CellX(SP, i, "일자").Value = String.Format("{0}.{1}.{2}", Mid(dd.ymd, 1, 4), Mid(dd.ymd, 5, 2), Mid(dd.ymd, 7, 2))
            CellX(SP, i, "상병기호").Value = dd.code
            CellX(SP, i, "상병명칭").Value = dd.myung
            CellX(SP, i, "외.입").Value = If(dd.weibgu = "1", "입원", "외래")
            CellX(SP, i, "진").Value = dd.jinchal
            CellX(SP, i, "유").Value = dd.yuhyung
            CellX(SP, i, "P").Value = dd.gyobu
            i = i + 1
        Next
        ' Must run after the loop, because it depends on every row's Tag being set.
        SetEngMyungInSpread(Chart, Han)
        Return True '41100314
    End Function

    Private Sub SetEngMyungInSpread(ByVal chart As String, ByVal Han As Boolean)
        ' One reader, set to this chart and the listed js columns, is reused for every row, and
        ' only its saup, weibgu and Han variables change per row.
        Dim jsReader As New JsRead
        jsReader.SetCodeArray(New String() {chart})
        jsReader.SetFromQuery("js_skcode, js_chart, js_yuhyung, js_ymd, js_dup, js_etc5")
        Dim SP As SheetView = spr.ActiveSheet
        For i = 0 To SP.RowCount - 1
            Dim dn As DdModel = SP.Cells(i, 0).Tag
            Dim tableName As String = Microsoft.VisualBasic.Left(dn.ymd, 6)
            Dim dbfSub As String = If(Han, WSREC.MisDir, WSREC.JinryoDir) & dn.saup
            jsReader.SetVariables(dn.saup, dn.weibgu, Han)
            ' Fetches the js records for the row's own date and matches skCode case-insensitively
            ' against the code with its dot removed.
            Dim item = jsReader.GetList(dn.chart, dn.yuhyung, dn.ymd, dn.ymd).Find(Function(x) x.skCode?.ToLower = dn.code?.Replace(".", "")?.ToLower)
            CellX(SP, i, "상병명칭2").Value = item.Etc5
        Next
    End Sub

    ''' <summary>
    ''' 프로그램에서 사용할 변수에 스프레드의 열번호 할당한다...
    ''' </summary>
    ''' <param name="Row">스프레드에서 읽을 행번호</param>
    Private Function SpreadToText(ByVal Row As Integer) As Boolean
        ' Copies the given row's code and name into the public SkCode and SkName. A blank code
        ' returns False.
        If spr.ActiveSheet.RowCount < 0 Then Return False

        With spr.ActiveSheet
            SkCode = Trim(.GetText(Row, .Columns("상병기호").Index))
            SkName = Trim(.GetText(Row, .Columns("상병명칭").Index))
        End With
        If Trim(SkCode) = "" Then Return False
        Return True
    End Function

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Dispose()
    End Sub


    Friend Function SkToList(ByVal CmsName As String) As List(Of clsCalculateStructure.jsRecord)

        Dim sheet As SheetView = spr.ActiveSheet
        Dim SP As SheetView = spr.ActiveSheet

        Dim newList As New List(Of clsCalculateStructure.jsRecord)
        If sheet.RowCount = 0 Then
            Return newList
        End If

        ' Copies four display columns into a new record. Distinct runs after each add, so entries
        ' that jsRecord's equality treats as equal are dropped.
        Dim Sub_AddItem = Sub(tRow As Integer)
                              Dim newData As New clsCalculateStructure.jsRecord
                              With newData
                                  .skCode = CellX(sheet, tRow, "상병기호").Value
                                  .skMyung = CellX(sheet, tRow, "상병명칭").Value
                                  .Etc5 = CellX(sheet, tRow, "상병명칭2").Value
                                  .Part = CellX(sheet, tRow, "P").Value
                              End With
                              newList.Add(newData)
                              newList = newList.Distinct.ToList()
                          End Sub
        ' Any other menu name returns an empty list.
        Select Case CmsName
            Case "선택이동"
                ' With a block selection, every row selected in the active column is taken;
                ' otherwise only the active row is taken.
                If pelnodexModComSpread.IsBlockedSpread(spr, spr.ActiveSheetIndex) Then
                    Dim Y As Integer
                    For Y = 0 To SP.RowCount - 1
                        If SP.IsSelected(Y, SP.ActiveColumnIndex) = True Then
                            Sub_AddItem(Y)
                        End If
                    Next
                Else
                    Sub_AddItem(SP.ActiveRowIndex)
                End If
            Case "체크항목이동"
                Dim Y As Integer
                For Y = 0 To SP.RowCount - 1
                    ' Column 0 holds the row's checkbox.
                    If SP.Cells(Y, 0).Value = True Then
                        Sub_AddItem(Y)
                    End If
                Next Y

        End Select
        Return newList
    End Function

    Private Sub spr_CellClick(ByVal sender As System.Object, ByVal e As FarPoint.Win.Spread.CellClickEventArgs) Handles spr.CellClick

        If e.Button = Windows.Forms.MouseButtons.Right Then
            ' A right click opens the context menu whose item names reach SkToList.
            ctms.Show(Cursor.Position)
        Else
            If e.Button = Windows.Forms.MouseButtons.Left Then '일괄변환
                With spr.Sheets(0)
                    'Column선택시.
                    If e.ColumnHeader = True Then
                        ' Clicking a header tagged "0" inverts each row's checkbox separately, so
                        ' checked rows become unchecked rather than all being set.
                        If CStr(.ColumnHeader.Columns(e.Column).Tag) = "0" Then    '체크가능한 칼럼이 선택되었으면.
                            Dim spr_row_index As Integer
                            For spr_row_index = 0 To .RowCount - 1
                                If .Cells(spr_row_index, 0).Value = False Then
                                    .Cells(spr_row_index, 0).Value = True
                                Else
                                    .Cells(spr_row_index, 0).Value = False
                                End If
                            Next

                        End If
                    End If
                End With
            End If
        End If
    End Sub

    Private Sub spr_SelectionChanged(ByVal sender As System.Object, ByVal e As FarPoint.Win.Spread.SelectionChangedEventArgs) Handles spr.SelectionChanged
        Dim vh As String = ""

        With spr.Sheets(0)
            ' The row Tag "1" mirrors the checkbox, so each selection change flips the active row
            ' between checked and unchecked.
            vh = .Rows(.ActiveRowIndex).Tag
            .Rows(.ActiveRowIndex).Tag = IIf(vh = "1", "", "1")
            .Cells(.ActiveRowIndex, 0).Value = IIf(vh = "1", False, True)
        End With
    End Sub

    Private Sub BtnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSearch.Click
        Call DataYangHanQuery()

    End Sub

    Private Sub BtnMove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnMove.Click

    End Sub
#Region "양방 한방 과거력 체크"
    Private Sub chkYangHan_CheckedChanged(sender As Object, e As EventArgs) Handles chkYangHan.CheckedChanged
        If FormLoadChk = False Then Exit Sub '한방 양방 양방을 눌러도 실행.. but 폼이 로딩 된 후
        Call DataYangHanQuery()
    End Sub

    Private Sub DataYangHanQuery()
        ' YH equals Han when the box is clear and the opposite of Han when it is checked.
        Dim YH As Boolean
        If chkYangHan.Checked Then
            YH = If(Han, False, True)
        Else
            YH = If(Han, True, False)
        End If
        ' The dates are passed as yyyyMMdd, and the Boolean result of DataQuery is not used here.
        Me.DataQuery(mod제증명.CertAttrRecord.Chart, YH, Format(dtiSymd.Value, "yyyyMMdd"), Format(dtiEymd.Value, "yyyyMMdd"))
    End Sub

#End Region


End Class
