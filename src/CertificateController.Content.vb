' Fills a certificate form's spreadsheet from the stored attribute rows of one certificate record,
' reshaping each stored value into the layout its attribute code calls for.
' CertificateList_Content reads the rows for tcaR.Auto, decrypting four attribute codes in the
' SQL, then walks them and writes into Cells(cla_row, cla_col) of SprObj's active sheet. An
' ordered ElseIf chain on the attribute code picks the handling: masked identity values, check
' values, dates and times in several layouts, combo cells, signature images, formula and
' page-break markers. Along the way it records the issue date and combo details in carLR for later
' use.
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
Imports UserResizeControl
Imports pelnodexCalculateStructure
Imports pelnodexModCommon
Imports pelnodexModCommon.modCommon

Partial Public Class CertificateController
    ''' <summary>
    ''' Returns False when the record has no attribute rows or the sheet has no rows, and True
    ''' otherwise. SprObj is late-bound, so member access on it is resolved at run time.
    ''' </summary>
    Private Function CertificateList_Content(ByRef SprObj As Object, ByRef tcaR As CAttrRecord, ByRef carLR As CertficateListAttrRecord) As Boolean

        Dim SELECTSQL As String = ""
        Dim myDTB As DataTable = Nothing

        Dim s속성명 As String
        Dim s속성값 As String

        ' Read once before the loop, it turns on the English date cell path for attributes
        ' starting with "dt영".
        Dim EnglishFlag As Boolean = clsBaseList.Exists("JJM", "dateenglish")

#Region "clsRe"

        ' Each IF column holds the decrypted value only on the row whose cla_attrcode matches. On
        ' every other row it carries the raw cla_value, so each alias is read only in its own
        ' branch below.
        SELECTSQL = " SELECT *, IF(cla_attrcode = 'tx소득자주민번호', " & Decryptsql("cla_value", "") & ", cla_value) as sjumin, "
        SELECTSQL &= " IF(cla_attrcode = 'tx세대주주민번호', " & Decryptsql("cla_value", "") & ", cla_value) as sdjumin, "
        SELECTSQL &= " IF(cla_attrcode = 'tx가입자주민등록번호', " & Decryptsql("cla_value", "") & ", cla_value) as kjumin, "
        SELECTSQL &= " IF(cla_attrcode = 'tx피보주민번호', " & Decryptsql("cla_value", "") & ", cla_value) as pjumin "
        SELECTSQL &= " FROM certificatelistattr "
        SELECTSQL &= " WHERE cla_clauto = " & tcaR.Auto & " "
        SELECTSQL &= " AND cla_dc <> '1' " 'certificatelist_FormContentList와 연관되어 있다 cla_dc <> '1'를 제외하면 안된다

        ' The query runs before the sheet check below, so an empty sheet still costs one database
        ' read.
        myDTB = My_SELECT(DbConnection, SELECTSQL, WSREC.DBDir)

        If myDTB.Rows.Count = 0 Then
            myDTB = Nothing
            Return False
        End If

        ' Checked only after rows were found; Msg is called with empty text and nothing is
        ' written.
        If SprObj.ActiveSheet.RowCount < 1 Then
            Msg("", MessageBoxButtons.OK, 1, "")
            Return False
        End If

        With SprObj.ActiveSheet
            For Each dtbR As DataRow In myDTB.Rows
                ' cla_row and cla_col are used directly as sheet indices, so they follow the
                ' sheet's zero-based Cells addressing.
                Dim iRow As Integer = dtbR.Item("cla_row")
                Dim iCol As Integer = dtbR.Item("cla_col")

                ' The cell type is switched before any value is written, so the later Format
                ' results land in a text-type cell rather than a date-time one.
                If dtbR.Item("cla_etc1") = "1" Then
                    ChangeDateTimeToTextCelltype(SprObj.ActiveSheet, iRow, iCol)
                End If

                ' Unlocking is skipped when the position is outside the sheet. The formula branch
                ' below locks its cell again after this.
                If iRow < .RowCount And iCol < .ColumnCount Then
                    .Cells(iRow, iCol).Locked = False
                End If

                ' Concatenating with "" turns a DBNull column into an empty string before Trim, so
                ' null codes and values never raise here.
                s속성명 = Trim(dtbR.Item("cla_attrcode") & "")
                s속성값 = Trim(dtbR.Item("cla_value") & "")

                ' The "ta" prefix check is separate from the ElseIf chain, so those cells are
                ' converted and then still handled by the chain.
                If Left(s속성명, 2) = "ta" Then GcTextBoxConvert(SprObj, iRow, iCol)
                Dim s항목 As String = Trim(dtbR.Item("cla_etc3") & "")

                ' An 8-character value such as "20230415" becomes 2023-04-15 and is shown as "Apr
                ' 15, 2023". If that fails to parse, the new date cell type stays and the row
                ' falls through to the normal handling.
                If EnglishFlag And Left(s속성명, 3) = "dt영" And s속성값.Length = 8 Then
                    Dim DateCellView As New DateTimeCellType
                    With DateCellView
                        .Calendar = New System.Globalization.GregorianCalendar(System.Globalization.GregorianCalendarTypes.USEnglish)
                        .CalendarSurroundingDaysColor = SystemColors.GrayText
                        .DateTimeFormat = FarPoint.Win.Spread.CellType.DateTimeFormat.UserDefined
                        .UserDefinedFormat = "MMM d, yyyy"
                    End With
                    SprObj.ActiveSheet.Cells(iRow, iCol).CellType = DateCellView
                    If IsDate(Format(Val(s속성값), "0000-00-00")) Then
                        SprObj.ActiveSheet.Cells(iRow, iCol).Value = CDate(Format(Val(s속성값), "0000-00-00"))
                        If s속성명 = "dt영문발행일" Or s속성명 = "dt영문발행일1" Then carLR.BalhangYmd = Format(Val(s속성값), "0000-00-00")
                        ' Skips FormAttrFont and the rest of the chain for this row.
                        Continue For
                    End If
                End If
                ' Applied to every row that reaches here, before the value is written.
                FormAttrFont(SprObj.ActiveSheet, s항목, iRow, iCol)

                If s속성명 = "lb주민번호" Then
                    ' Val drops leading zeros and the zero placeholders put them back; for example
                    ' "0102033" gives 102033, shown as "010203-3" followed by the pattern's
                    ' masking characters.
                    SprObj.ActiveSheet.Cells(iRow, iCol).Value = Format(Val(Left(tcaR.Jumin, 7)), "000000-0******")
                ElseIf s속성명 = "tx소득자주민번호" Then
                    ' The decrypted value is kept in ErrorText and only a masked form is shown.
                    ' For example "1234561234567" becomes "123456-1******".
                    SprObj.ActiveSheet.Cells(iRow, iCol).ErrorText = DecryptValue(Trim(dtbR.Item("sjumin") & ""), "")
                    SprObj.ActiveSheet.Cells(iRow, iCol).Value = Left(SprObj.ActiveSheet.Cells(iRow, iCol).ErrorText, 6) & "-" & Mid(SprObj.ActiveSheet.Cells(iRow, iCol).ErrorText, 7, 1) & "******"
                ElseIf s속성명 = "tx세대주주민번호" Then
                    SprObj.ActiveSheet.Cells(iRow, iCol).ErrorText = DecryptValue(Trim(dtbR.Item("sdjumin") & ""), "")
                    SprObj.ActiveSheet.Cells(iRow, iCol).Value = Left(SprObj.ActiveSheet.Cells(iRow, iCol).ErrorText, 6) & "-" & Mid(SprObj.ActiveSheet.Cells(iRow, iCol).ErrorText, 7, 1) & "******"
                ElseIf InStr(s속성명, "co", CompareMethod.Text) > 0 Or InStr(s속성명, "ck", CompareMethod.Text) > 0 Then
                    Select Case s속성값
                        Case "1"
                            SprObj.ActiveSheet.Cells(iRow, iCol).Value = True
                        Case "0"
                            SprObj.ActiveSheet.Cells(iRow, iCol).Value = False
                    End Select
                    If tcaR.Form = "0101" And s속성명 = "coilbanadd" Then
                        If dtbR.Item("cla_attrseq") = "000" And s속성값 = "1" Then
                            ' Only for form "0101" on the "000" sequence row; it replaces the
                            ' heading text fixed at cell (1,1).
                            .Cells(1, 1).Value = "추   가   진   단   서"
                        End If
                    End If '2022-06-30_재해자정보추가
                ElseIf s속성명 = "dt발행일" Or s속성명 = "dt영문발행일1" Then
                    ' An empty stored value falls back to tcaR.Balhang. carLR.BalhangYmd receives
                    ' the same yyyy-MM-dd text, or "" when it does not parse.
                    If Trim(s속성값) = "" Then s속성값 = tcaR.Balhang
                    If IsDate(Format(Val(s속성값), "0000-00-00")) Then
                        SprObj.ActiveSheet.Cells(iRow, iCol).Value = Format(Val(s속성값), "0000-00-00")
                        carLR.BalhangYmd = Format(Val(s속성값), "0000-00-00")
                    Else
                        SprObj.ActiveSheet.Cells(iRow, iCol).Value = Nothing
                        carLR.BalhangYmd = ""
                    End If
                ElseIf s속성명 = "dt발생일" Or s속성명 = "dt발생일1" Or s속성명 = "dt진단일1" Or s속성명 = "dt진단일2" _
                Or s속성명 = "dt진료기간4" Or s속성명 = "dt진료기간5" Or s속성명 = "dt진료기간6" Or s속성명 = "dt진료기간7" Then
                    ' A value that already parses as a date is written as it stands. Otherwise a
                    ' digit string such as "20230415" is reshaped to "2023-04-15", and anything
                    ' else clears the cell.
                    If IsDate(s속성값) Then
                        SprObj.ActiveSheet.Cells(iRow, iCol).Value = s속성값
                    ElseIf IsDate(Format(Val(s속성값), "0000-00-00")) Then
                        SprObj.ActiveSheet.Cells(iRow, iCol).Value = Format(Val(s속성값), "0000-00-00")
                    Else
                        SprObj.ActiveSheet.Cells(iRow, iCol).Value = Nothing
                    End If
                ElseIf s속성명 = "dt영문발행일" Then
                    If Trim(s속성값) = "" Then s속성값 = tcaR.Balhang
                    If IsDate(Format(Val(s속성값), "0000-00-00")) Then
                        SprObj.ActiveSheet.Cells(iRow, iCol).Value = Format(Val(s속성값), "0000-00-00")
                        carLR.BalhangYmd = Format(Val(s속성값), "0000-00-00")
                    ElseIf IsDate(Format(Val(s속성값), "00-00-0000")) Then
                        Dim dtNow As Date = Format(Val(s속성값), "00-00-0000")
                        SprObj.ActiveSheet.Cells(iRow, iCol).Value = Format(dtNow, "MM-dd-yyyy")
                        carLR.BalhangYmd = Format(dtNow, "yyyy-MM-dd")
                    Else
                        SprObj.ActiveSheet.Cells(iRow, iCol).Value = Nothing
                        carLR.BalhangYmd = ""
                    End If
                ElseIf s속성명 = "dt생년월일" Or s속성명 = "dt영문생년월일" Or s속성명 = "dt부생년월일" Then
                    ' The date layout depends on the form. For example 19900101 is shown as
                    ' "1990/01/01" for "0402" and as "1990년 01월 01일" for forms not listed.
                    Select Case tcaR.Form
                        Case "0102", "0115"
                            If IsDate(Format(Val(s속성값), "00/00/0000")) Then
                                SprObj.ActiveSheet.Cells(iRow, iCol).Value = Format(Val(s속성값), "00/00/0000")
                            Else
                                SprObj.ActiveSheet.Cells(iRow, iCol).Value = Nothing
                            End If
                        Case "0402"
                            If IsDate(Format(Val(s속성값), "0000/00/00")) Then
                                SprObj.ActiveSheet.Cells(iRow, iCol).Value = Format(Val(s속성값), "0000/00/00")
                            Else
                                SprObj.ActiveSheet.Cells(iRow, iCol).Value = Nothing
                            End If
                        Case Else
                            If IsDate(Format(Val(s속성값), "0000년 00월 00일")) Then
                                SprObj.ActiveSheet.Cells(iRow, iCol).Value = Format(Val(s속성값), "0000년 00월 00일")
                            Else
                                SprObj.ActiveSheet.Cells(iRow, iCol).Value = Nothing
                            End If
                    End Select
                ElseIf InStr(s속성명, "dt", CompareMethod.Text) > 0 Then
                    If InStr(s속성명, "시간", CompareMethod.Text) > 0 Then
                        ' Only a 4-character value qualifies; for example "0930" becomes "09:30",
                        ' and any other length clears the cell.
                        If s속성값.Length = 4 AndAlso IsDate(Format(Val(s속성값), "00:00")) Then
                            SprObj.ActiveSheet.Cells(iRow, iCol).Value = Format(Val(s속성값), "00:00")
                        Else
                            SprObj.ActiveSheet.Cells(iRow, iCol).Value = Nothing
                        End If

                        '2020-01-16
                        If TypeOf (SprObj.ActiveSheet.Cells(iRow, iCol).CellType) Is DateTimeCellType Then
                            Dim objCellView As DateTimeCellType = SprObj.ActiveSheet.Cells(iRow, iCol).CellType
                            objCellView.NullDisplay = ":"
                            SprObj.ActiveSheet.Cells(iRow, iCol).CellType = objCellView
                        End If
                    ElseIf Trim(tcaR.Form) = "0102" Or Trim(tcaR.Form) = "0115" Then
                        If IsDate(Format(Val(s속성값), "0000-00-00")) Then
                            SprObj.ActiveSheet.Cells(iRow, iCol).Value = Format(Val(s속성값), "0000-00-00")
                        ElseIf IsDate(Format(Val(s속성값), "00-00-0000")) Then
                            Dim dtNow As Date = Format(Val(s속성값), "00-00-0000")
                            SprObj.ActiveSheet.Cells(iRow, iCol).Value = Format(dtNow, "MM-dd-yyyy")
                        Else
                            SprObj.ActiveSheet.Cells(iRow, iCol).Value = Nothing
                        End If
                    ElseIf s속성값.Length = 8 AndAlso IsDate(Left(s속성값, 4) & "-" & Mid(s속성값, 5, 2) & "-" & Right(s속성값, 2)) Then
                        SprObj.ActiveSheet.Cells(iRow, iCol).Value = Format(Val(s속성값), "0000-00-00")
                    ElseIf IsDate(Format(Val(s속성값), "0000-00-00 00:00:00")) Then
                        SprObj.ActiveSheet.Cells(iRow, iCol).Value = Format(Val(s속성값), "0000년00월00일 00시00분00초")
                    ElseIf IsDate(Format(Val(s속성값), "0000-00-00 00:00")) Then
                        SprObj.ActiveSheet.Cells(iRow, iCol).Value = Format(Val(s속성값), "0000년00월00일 00시00분")
                    ElseIf s속성값.Length = 6 AndAlso IsDate(Left(s속성값, 4) & "-" & Right(s속성값, 2) & "-01") Then  '2021-01-10
                        Dim year As String = Left(s속성값, 4)
                        Dim mon As String = Right(s속성값, 2)

                        Dim strDate As String = year & "년" & mon & "월"
                        SprObj.ActiveSheet.Cells(iRow, iCol).Value = strDate
                    ElseIf s속성값 = "00000000" Then
                        SprObj.ActiveSheet.Cells(iRow, iCol).Value = Nothing
                    Else
                        SprObj.ActiveSheet.Cells(iRow, iCol).Value = s속성값
                    End If
                ElseIf InStr(s속성명, "cb", CompareMethod.Text) > 0 Then
                    ' The Tag is read here before the form check below can overwrite it with
                    ' "입원확인여부". For the "cb용도" cell, its position is kept in carLR and dTypeMenu
                    ' is emptied.
                    If SprObj.ActiveSheet.Cells(iRow, iCol).Tag = "cb용도" Then
                        carLR.AttrCombo = "cb용도"
                        carLR.AttrComboCol = iCol
                        carLR.AttrComboRow = iRow
                        carLR.dTypeMenu = ""
                    Else
                        carLR.AttrCombo = ""
                        carLR.dTypeMenu = SprObj.ActiveSheet.Cells(iRow, iCol).Tag
                    End If
                    Dim objCombo = SprObj.ActiveSheet.Cells.Get(iRow, iCol).CellType
                    If TypeOf objCombo Is ComboBoxCellType Then
                        Dim objComboVal As ComboBoxCellType = objCombo
                        ' Making the combo editable lets the cell take the stored text even when
                        ' it is not one of the combo's items.
                        objComboVal.Editable = True
                    End If

                    SprObj.ActiveSheet.Cells.Get(iRow, iCol).Value = s속성값

                    '입원확인여부
                    If Trim(tcaR.Form) = "0301" Or Trim(tcaR.Form) = "0305" Or
                    Trim(tcaR.Form) = "0306" Or Trim(tcaR.Form) = "0307" Then
                        SprObj.ActiveSheet.Cells.Get(iRow, iCol).tag = "입원확인여부"
                    ElseIf Trim(tcaR.Form) = "0928" Or Trim(tcaR.Form) = "0932" Then '신속항원/pcr검사결과
                        ' Finds the wording cells and colours them by result: 양성 makes them white,
                        ' 음성 makes them black, and any other value changes nothing. Positions that
                        ' are not looked up are not coloured.
                        If s속성명 = "cb검사결과" Then
                            Dim iRow양성A As Integer = 0 '신속 양성
                            Dim iCol양성A As Integer = 0
                            Dim iRow양성B As Integer = 0 'pcr1
                            Dim iCol양성B As Integer = 0
                            Dim iRow음성A As Integer = 0
                            Dim iCol음성A As Integer = 0
                            Dim bPcr추가 As Boolean = False
                            If Trim(tcaR.Form) = "0928" Then
                                ' FormAttrSeek is given the row and column variables that the
                                ' colouring below then uses. They stay 0 when it leaves them
                                ' untouched.
                                FormAttrSeek(CertAttrRecord.Form, CertAttrRecord.Version, "tx신속항원검사문구", "", iRow양성A, iCol양성A, "", False, "")
                            ElseIf Trim(tcaR.Form) = "0932" Then
                                ' This is a string comparison, which orders correctly only while
                                ' both version strings are the same length and all digits.
                                If CertAttrRecord.Version < "20220926" Then
                                    FormAttrSeek(CertAttrRecord.Form, CertAttrRecord.Version, "txpcr검사확인서문구", "", iRow양성A, iCol양성A, "", False, "")
                                Else
                                    bPcr추가 = True
                                    FormAttrSeek(CertAttrRecord.Form, CertAttrRecord.Version, "cbpcr검사확인서문구", "", iRow양성A, iCol양성A, "", False, "")
                                    FormAttrSeek(CertAttrRecord.Form, CertAttrRecord.Version, "txpcr검사확인서문구1", "", iRow양성B, iCol양성B, "", False, "")
                                    FormAttrSeek(CertAttrRecord.Form, CertAttrRecord.Version, "txpcr검사확인서문구2", "", iRow음성A, iCol음성A, "", False, "")
                                End If
                            End If

                            If s속성값 = "양성" Then
                                SprObj.ActiveSheet.Cells(iRow양성A, iCol양성A).ForeColor = Color.White
                                If bPcr추가 Then
                                    SprObj.ActiveSheet.Cells(iRow양성B, iCol양성B).ForeColor = Color.White
                                    SprObj.ActiveSheet.Cells(iRow음성A, iCol음성A).ForeColor = Color.White
                                End If
                            ElseIf s속성값 = "음성" Then
                                SprObj.ActiveSheet.Cells(iRow양성A, iCol양성A).ForeColor = Color.Black
                                If bPcr추가 Then
                                    SprObj.ActiveSheet.Cells(iRow양성B, iCol양성B).ForeColor = Color.Black
                                    SprObj.ActiveSheet.Cells(iRow음성A, iCol음성A).ForeColor = Color.Black
                                End If
                            End If
                        End If
                    End If

                ElseIf s속성명 = "txSign" Then '사인
                    ' An empty byte array leaves the cell as it is, while a null signature shows
                    ' the "(인)" placeholder instead.
                    If dtbR.IsNull("cla_insign") = False Then '서명이 있으면
                        Dim byIMGBuf() As Byte = CType(dtbR.Item("cla_insign"), Byte())
                        If byIMGBuf.Length > 0 Then
                            ' The image cell type is set before the value so the loaded image is
                            ' drawn stretched to the cell.
                            SprObj.ActiveSheet.Cells(iRow, iCol).CellType = New ImageCellType With {.Style = FarPoint.Win.RenderStyle.Stretch}
                            SprObj.ActiveSheet.Cells(iRow, iCol).Value = ImgLoad(byIMGBuf)
                        End If
                    Else
                        SprObj.ActiveSheet.Cells(iRow, iCol).Value = "(인)"
                    End If

                ElseIf s속성명 = "im보장구이미지" Then
                ElseIf s속성명 = "tx가입자주민등록번호" Then
                    SprObj.ActiveSheet.Cells(iRow, iCol).ErrorText = DecryptValue(Trim(dtbR.Item("kjumin") & ""), "")
                    SprObj.ActiveSheet.Cells(iRow, iCol).Value = Left(SprObj.ActiveSheet.Cells(iRow, iCol).ErrorText, 6) & "-" & Mid(SprObj.ActiveSheet.Cells(iRow, iCol).ErrorText, 7, 1) & "******"
                ElseIf s속성명 = "tx피보주민번호" Then
                    SprObj.ActiveSheet.Cells(iRow, iCol).ErrorText = DecryptValue(Trim(dtbR.Item("pjumin") & ""), "")
                    SprObj.ActiveSheet.Cells(iRow, iCol).Value = Left(SprObj.ActiveSheet.Cells(iRow, iCol).ErrorText, 6) & "-" & Mid(SprObj.ActiveSheet.Cells(iRow, iCol).ErrorText, 7, 1) & "******"

                ElseIf s속성명 = "txDocSign" Or s속성명 = "txDocSignEng" Or s속성명 = "txSpeDocSign" Then
                    ' 원무과장, 병원장 공용속성, s항목: '원무과장 서명, 의료기관명 서명, 병원장 서명 속성 항목
                    If dtbR.IsNull("cla_insign") = False Then '서명이 있으면
                        Dim byIMGBuf() As Byte = CType(dtbR.Item("cla_insign"), Byte())
                        Dim image = ImgLoad(byIMGBuf)
                        ' The signature goes behind the cell through CellSetting_backSign. The
                        ' placeholder text below is written in either case.
                        CellSetting_backSign(SprObj.ActiveSheet.Cells(iRow, iCol), image)
                    End If
                    If s속성명 = "txDocSignEng" Then
                        SprObj.ActiveSheet.Cells(iRow, iCol).Value = "(Signature)"
                    Else
                        SprObj.ActiveSheet.Cells(iRow, iCol).Value = "(인)"
                    End If

                ElseIf s속성명 = "ta상병코드" Or s속성명 = "ta상병명칭" Then
                    ' Removes any trailing CR and LF characters that the stored multi-line text
                    ' ends with.
                    SprObj.ActiveSheet.Cells(iRow, iCol).Value = s속성값.TrimEnd(ControlChars.CrLf)

                ElseIf s속성명 = "tx의사과목" Then
                    ' A two-digit numeric code such as "01" is replaced with tcaR.KwamokName, and
                    ' any other value is shown as stored.
                    If IsNumeric(s속성값) = True And s속성값.Length = 2 Then
                        SprObj.ActiveSheet.Cells(iRow, iCol).Value = tcaR.KwamokName
                    Else
                        SprObj.ActiveSheet.Cells(iRow, iCol).Value = s속성값
                    End If

                ElseIf s속성명 = "" AndAlso UCase(Left(Trim(dtbR.Item("cla_attrname") & ""), 7)) = "FORMULA" Then
                    SprObj.ActiveSheet.Cells(iRow, iCol).Locked = True
                ElseIf s속성명 = "lbPageBreak" Then
                    ' The row is flagged for a page break and the marker text is cleared so it
                    ' does not print.
                    SprObj.ActiveSheet.Rows(iRow).PageBreak = True
                    SprObj.ActiveSheet.Cells(iRow, iCol).Value = ""
                ElseIf s속성명 = "lb연번호" Then
                    ' A plain text cell type makes the stored text show as it stands, not under
                    ' the cell type the form defined.
                    Dim test As New TextCellType
                    SprObj.ActiveSheet.Cells(iRow, iCol).CellType = test
                    SprObj.ActiveSheet.Cells(iRow, iCol).Value = s속성값
                ElseIf s속성명 = "tx전화번호" Then
                    SprObj.ActiveSheet.Cells(iRow, iCol).Value = s속성값
                    If s속성값 = "" Then
                        ' Tagging the empty phone cell marks it with "NullTel" for code that reads
                        ' the cell's Tag later.
                        SprObj.ActiveSheet.Cells(iRow, iCol).tag = "NullTel"
                    End If
                Else
                    SprObj.ActiveSheet.Cells(iRow, iCol).Value = s속성값
                End If
            Next
        End With
#End Region

        ' Reached only after the records were found and the sheet had rows, whatever was written.
        myDTB = Nothing
        Return True

    End Function


End Class
