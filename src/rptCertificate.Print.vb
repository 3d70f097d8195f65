' Prepares a FarPoint Spread sheet holding a certificate form for printing and then sets up its
' print options. When wonbonPrint is False, it rebuilds one span so that a single text cell covers
' the rest of its row or rows. It resets cell backgrounds to white and writes the jumin value into
' tagged cells, either in full or masked, depending on form. It also puts a blank into the
' top-right cell, hides a flag row and can retitle the sheet, and configures PrintInfo. All
' methods share the sheet and the read-only settings and change the sheet in place.
Imports pelnodexModCommon

Partial Public Class CertificateController

    Partial Public Class Print
        ''' <summary>
        ''' The sheet every method edits in place, including its cells, spans and PrintInfo.
        ''' </summary>
        Private ReadOnly _sheet As FarPoint.Win.Spread.SheetView
        Private ReadOnly form As String
        Private ReadOnly version As String
        Private ReadOnly jumin As String
        Private ReadOnly juminAllDisplay As Boolean
        Private ReadOnly printerName As String
        Private ReadOnly backSidePrint As Boolean
        Private ReadOnly wonbonPrint As Boolean

        ''' <summary>
        ''' 원본 미인쇄의 경우 원본임을 인식할 수 있는 단어를 숨김처리한다.
        ''' </summary>
        ''' <remarks></remarks>
        Private Sub SetWonbonVisible()
            ' Nothing changes when wonbonPrint is True. Otherwise form chooses which span to
            ' rebuild, and every branch returns after rebuilding at most one span.
            If Me.wonbonPrint = False Then
                Select Case form
                    Case "0101", "0102", "0103", "0105", "0106", "0107", "0108",
                         "0109", "0110", "0111", "0113", "0114", "0116", "0117",
                         "0201", "0202", "0203", "0205", "0206", "0207", "0208",
                         "0209", "0210", "0211", "0212", "0213", "0215",
                         "0301", "0302", "0303", "0304", "0305", "0306", "0307", "0308",
                         "0401", "0402", "0403", "0404",
                         "0501", "0502", "0503", "0504", "0505",
                         "0801", "0802", "0803", "0901", "0903", "0904", "0907", "0922", "0923", "0924", "0925", "0926", "0928", "0932", "0933", "0934", "0935", "0936", "0937", "0941"
                        ' Finds the first row whose column 1 holds text and clears spans in that
                        ' row and the next across all columns. It then spans from column 1 to the
                        ' last column over the original RowSpan. For example, with 10 columns and
                        ' text at row 3 with RowSpan 2, the call is AddSpanCell(3, 1, 2, 9).
                        Dim row1 As Integer
                        For row1 = 0 To Me._sheet.RowCount - 1
                            If (_sheet.Cells(row1, 1).Value & "") <> "" Then
                                Dim span1 As Integer = _sheet.Cells(row1, 1).RowSpan
                                Dim col1 As Integer
                                For col1 = 0 To _sheet.ColumnCount - 1
                                    _sheet.RemoveSpanCell(row1, col1)
                                    _sheet.RemoveSpanCell(row1 + 1, col1)
                                Next
                                _sheet.AddSpanCell(row1, 1, span1, _sheet.ColumnCount - 1)
                                Exit Sub
                            End If
                        Next

                    Case "0908", "0909", "0910", "0911", "0912", "0913", "0915", "0916", "0917", "0919", "0920", "0921", "0929", "0930", "0931"
                        ' Same rebuild as above, but applied to the second row whose column 1
                        ' holds text, so the first such row keeps its spans.
                        Dim cnt As Integer = 0
                        Dim row2 As Integer
                        For row2 = 0 To Me._sheet.RowCount - 1
                            If (_sheet.Cells(row2, 1).Value & "") <> "" Then
                                cnt = cnt + 1
                                If cnt = 2 Then
                                    Dim span2 As Integer = _sheet.Cells(row2, 1).RowSpan
                                    Dim col2 As Integer
                                    For col2 = 0 To _sheet.ColumnCount - 1
                                        _sheet.RemoveSpanCell(row2, col2)
                                        _sheet.RemoveSpanCell(row2 + 1, col2)
                                    Next
                                    _sheet.AddSpanCell(row2, 1, span2, _sheet.ColumnCount - 1)
                                    Exit Sub
                                End If
                            End If
                        Next

                    ' These forms use fixed positions instead of a scan. Here, rows 0–1 from
                    ' column 6 to the end become one two-row span. The later cases do the same for
                    ' rows 2–3 from column 4 and rows 1–2 from column 8.
                    Case "0104"
                        Dim col As Integer
                        For col = 6 To _sheet.ColumnCount - 1
                            _sheet.RemoveSpanCell(0, col)
                            _sheet.RemoveSpanCell(1, col)
                        Next
                        _sheet.AddSpanCell(0, 6, 2, _sheet.ColumnCount - 6)
                        Exit Sub

                    Case "0214"
                        Dim col As Integer
                        For col = 4 To _sheet.ColumnCount - 1
                            _sheet.RemoveSpanCell(2, col)
                            _sheet.RemoveSpanCell(3, col)
                        Next
                        _sheet.AddSpanCell(2, 4, 2, _sheet.ColumnCount - 4)
                        Exit Sub

                    Case "0902", "0914"
                        Dim col As Integer
                        For col = 8 To _sheet.ColumnCount - 1
                            _sheet.RemoveSpanCell(1, col)
                            _sheet.RemoveSpanCell(2, col)
                        Next
                        _sheet.AddSpanCell(1, 8, 2, _sheet.ColumnCount - 8)
                        Exit Sub

                End Select
            End If

        End Sub

        ''' <summary>
        ''' 주민등록번호 마스킹시 작은셀의 배경색 수정자
        ''' </summary>
        ''' <remarks></remarks>
        Private Sub SetJuminVisible()
            ' The first pass applies to every form. It sets each cell background to white and,
            ' only when jumin is non-empty, rewrites each cell tagged lb주민번호.
            Dim row, col As Integer
            '주민번호 전부 공개시 셀 배경색 흰색으로 변경
            For row = 0 To _sheet.RowCount - 1
                For col = 0 To _sheet.ColumnCount - 1
                    If _sheet.Cells(row, col).BackColor <> Color.White Then
                        _sheet.Cells(row, col).BackColor = System.Drawing.Color.White
                    End If
                    ' Trim turns a Nothing tag into an empty string, so untagged cells never
                    ' match.
                    If Trim(CStr(_sheet.Cells(row, col).Tag)) = "lb주민번호" AndAlso jumin <> "" Then
                        If juminAllDisplay Then
                            ' With juminAllDisplay, a seven-character jumin is passed as its first
                            ' seven characters and any other length is passed whole. Without it,
                            ' only the first seven characters are passed with the masked pattern.
                            If jumin.Length = 7 Then
                                _sheet.Cells(row, col).Value = modCommon.sFormat(Left(jumin, 7), "000000-0000000")
                            Else
                                _sheet.Cells(row, col).Value = modCommon.sFormat(jumin, "000000-0000000")
                            End If
                        Else
                            _sheet.Cells(row, col).Value = modCommon.sFormat(Left(jumin, 7), "000000-0******")
                        End If
                    End If
                Next
            Next

            ' The second pass runs only for the listed forms. It copies the text kept in a tagged
            ' cell's ErrorText into its Value, and cells whose ErrorText is Nothing keep their
            ' value.
            Select Case form
                '주민번호 일부만 마스킹해서 표시
                Case "0105", "0108", "0110", "0113", "0201", "0403"
                    For row = 0 To _sheet.RowCount - 1
                        For col = 0 To _sheet.ColumnCount - 1
                            Dim tagName As String = Trim(CStr(_sheet.Cells(row, col).Tag))
                            If tagName <> "lb주민번호" AndAlso tagName = "tx소득자주민번호" _
                                AndAlso _sheet.Cells(row, col).ErrorText IsNot Nothing Then

                                _sheet.Cells(row, col).Value = _sheet.Cells(row, col).ErrorText
                            End If
                        Next
                    Next

                '주민번호 마스킹해서 표시
                Case "0503", "0901"
                    For row = 0 To _sheet.RowCount - 1
                        For col = 0 To _sheet.ColumnCount - 1
                            Dim tagName As String = Trim(CStr(_sheet.Cells(row, col).Tag))
                            If (tagName = "tx세대주주민번호" Or tagName = "tx가입자주민등록번호" Or tagName = "tx피보주민번호") _
                                AndAlso _sheet.Cells(row, col).ErrorText IsNot Nothing Then

                                ' Trims the text, strips hyphens, keeps the first seven characters
                                ' and lets Val turn them into a number for Format. For example,
                                ' "012345-6789012" gives "0123456", Val gives 123456, and the zero
                                ' placeholders restore the leading digit, giving "012345-6******".
                                ' Text that Val cannot read becomes 0 and prints as
                                ' "000000-0******".
                                _sheet.Cells(row, col).Value = Format(
                                    Val(Left(Trim(Replace(Trim(_sheet.Cells(row, col).ErrorText & ""), "-", "")), 7)),
                                    "000000-0******"
                                )
                            End If
                        Next
                    Next

            End Select
        End Sub

        ''' <summary>
        ''' barcode를 표시하기 위해서 마지막줄에 " "를 채운다.
        ''' </summary>
        ''' <remarks></remarks>
        Private Sub SetEmptyText()
            ' The last column index is used. With zero columns it is -1 and the cell is not
            ' touched.
            Dim col As Integer = _sheet.ColumnCount - 1
            If col > -1 AndAlso Trim(_sheet.Cells(0, col).Value) = "" Then
                _sheet.Cells(0, col).Value = " "
            End If
        End Sub

        Private Sub SetAddJindan()
            ' Without a cell tagged "000coilbanadd" nothing happens. With one, its row is always
            ' hidden so the flag never prints, and a True value also replaces the title text in
            ' cell (1,1).
            Dim spCell As FarPoint.Win.Spread.Cell = _sheet.GetCellFromTag(Nothing, "000coilbanadd")
            If spCell IsNot Nothing Then
                _sheet.Rows(spCell.Row.Index).Visible = False
                If CBool(spCell.Value) Then
                    _sheet.Cells(1, 1).Value = "추   가   진   단   서"
                End If
            End If
        End Sub

        ''' <summary>
        ''' 인쇄설정
        ''' </summary>
        ''' <remarks></remarks>
        Private Sub SetPrintInfo()
            With _sheet.PrintInfo
                ' An empty printerName leaves the current printer setting in place.
                If printerName <> "" Then .Printer = printerName

                Dim SmartPrintRules As New FarPoint.Win.Spread.SmartPrintRulesCollection

                ' Forms 0901 and 0907 print page 1, or pages 1–2 when backSidePrint is set, and
                ' their rules collection stays empty. Every other form prints all pages with a
                ' scale rule that can shrink output from 1 down to 0.7 in 0.01 steps.
                If form = "0901" Or form = "0907" Then
                    .PrintType = FarPoint.Win.Spread.PrintType.PageRange
                    .PageStart = 1             '시작페이지
                    .PageEnd = If(Me.backSidePrint, 2, 1)             '끝페이지
                Else
                    .PrintType = FarPoint.Win.Spread.PrintType.AllPages
                    '기타전체페이지.전체페이지를 출력.PageStart/ PageEnd는 무시된다.
                    SmartPrintRules.Add(New FarPoint.Win.Spread.ScaleRule(FarPoint.Win.Spread.ResetOption.All, 1, 0.7, 0.01))
                End If
                .Orientation = FarPoint.Win.Spread.PrintOrientation.Portrait
                .UseSmartPrint = True       '스마트 출력.기본:False
                .SmartPrintRules = SmartPrintRules
                ' Together with smart print, this keeps the output to one page wide and one page
                ' tall where the rules allow.
                .SmartPrintPagesWide = 1       '연속된 인쇄페이지수(가로)
                .SmartPrintPagesTall = 1       '연속된 인쇄페이지수(세로)
                .Centering = FarPoint.Win.Spread.Centering.Horizontal
                .Preview = False   '인쇄전 미리보기

                ' Colour printing follows clsBaseList.Exists("JJM", "colorprint").
                .ShowColor = clsBaseList.Exists("JJM", "colorprint")
                '인쇄시 셀색깔적용.기본:True

                Select Case form
                    '추가진단서 추가바간지꺾기
                    Case "0205"
                        ' version is compared as a string, character by character. The two fixed
                        ' page breaks are therefore added only for form 0205 when version sorts
                        ' before "20230220".
                        If version < "20230220" Then
                            _sheet.SetRowPageBreak(86, True)
                            _sheet.SetRowPageBreak(116, True)
                        End If
                End Select

            End With
        End Sub

    End Class

End Class
