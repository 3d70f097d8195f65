' Fills and adjusts a FarPoint sheet holding a rendered certificate form before it is printed.
' FormAttrHInfoSet and JuminChange read each form and version's cell positions from the
' certificateformattr table, then fill hospital and doctor header cells or mask resident numbers.
' Other shared subs show or hide the header rows above the first input cell and set the title of
' forms 0105 and 0110. The nested Print class runs its setup steps in the constructor, and
' PrintOut then splits long text into pages and prints each page.
#Region "Imports"
Imports pelnodexControls
Imports pelnodexModCommon
Imports pelnodexModComSpread
Imports FarPoint.Win.Spread
Imports MySql.Data.MySqlClient
#End Region

Partial Public Class CertificateController

#Region "서식관리 Header Attrcode로 Setting"
    ''' <summary>
    ''' 제증명 문서 출력 - 서식 공통정보 및 Render된 출력용 Form의 헤더정보 설정
    ''' </summary>
    ''' <param name="sprObj"></param>
    ''' <param name="Form"></param>
    ''' <param name="Version"></param>
    ''' <param name="NoDataInsert"></param>
    ''' <param name="tcaR"></param>
    Friend Shared Sub FormAttrHInfoSet(ByRef sprObj As FpSpread, Form As String, Version As String,
                                       ByVal tcaR As CAttrRecord, Optional NoDataInsert As Boolean = False)
        ' An empty sheet has no cells to fill, so the database query is skipped.
        If sprObj.ActiveSheet.RowCount = 0 Then Exit Sub

        ' Form and version are escaped, with Nothing turned into an empty string, before being
        ' placed inside the quoted SQL literals.
        Dim sql = String.Format("
        SELECT cfa_attrcode, cfa_row, cfa_col, cfa_index FROM certificateformattr 
        WHERE cfa_form = '{0}'
        AND cfa_version = '{1}' ", MySqlHelper.EscapeString(If(Form, "")), MySqlHelper.EscapeString(If(Version, "")))
        Dim DA = My_SELECT(DbConnection, sql, WSREC.DBDir)

        ' No attribute rows for this form and version means there are no header cells to fill, so
        ' the result is disposed and the sub returns.
        If DA.Rows.Count = 0 Then
            DA.Dispose()
            Exit Sub
        End If

        For Each DR As DataRow In DA.Rows
            ' Concatenating with "" turns a DBNull field into an empty string before trimming.
            Dim tcaCode As String = Trim(DR("cfa_attrcode") & "")
            Dim Row = CInt(DR("cfa_row"))
            Dim Col = CInt(DR("cfa_col"))
            Dim Index = Trim(DR("cfa_index") & "")


            With sprObj.ActiveSheet
                ' The lambda captures the current Row and Col. With NoDataInsert, a cell that
                ' already has text is kept. Otherwise the cell is overwritten, even with an empty
                ' value.
                Dim Fvalue = Sub(value As String)
                                 If NoDataInsert AndAlso .Cells(Row, Col).Text <> "" Then Exit Sub
                                 .Cells(Row, Col).Value = value
                             End Sub

                Select Case tcaCode
                    Case "lb병원명칭", "lb병원명칭1" : Fvalue(tcaR.HosName)
                    Case "ta병원주소" : Fvalue(tcaR.HosJuso)
                    Case "lb병원팩스번호" : Fvalue(tcaR.HosFax)
                    Case "lb병원전화번호" : Fvalue(tcaR.HosTel)
                    Case "lb병원요양기호" : Fvalue(tcaR.Yoyangkiho)
                    Case "lb병원대표자" : Fvalue(tcaR.Daepyo)
                    Case "lb병원사업자번호" : Fvalue(tcaR.SaupNo)
                    Case "lb병원이메일주소" : Fvalue(tcaR.HosEmail)

                    ' DoctorKind "2" ticks ck치과의사, "3" ticks ck한의사, and any other value, including
                    ' empty, ticks ck의사. With NoDataInsert, a box that is already True is kept;
                    ' otherwise it is reset to False and then decided.
                    Case "ck의사"
                        If NoDataInsert AndAlso .Cells(Row, Col).Value = True Then
                        Else
                            .Cells(Row, Col).Value = False
                            ' Example: DoctorKind "1" passes both tests and sets True; "2" or "3"
                            ' leaves False.
                            If "2" <> tcaR.DoctorKind And Not "3" = tcaR.DoctorKind Then
                                .Cells(Row, Col).Value = True
                            End If
                        End If

                    Case "ck치과의사"
                        If NoDataInsert AndAlso .Cells(Row, Col).Value = True Then
                        Else
                            .Cells(Row, Col).Value = False
                            If "2" = tcaR.DoctorKind Then
                                .Cells(Row, Col).Value = True
                            End If
                        End If
                    Case "ck한의사"
                        If NoDataInsert AndAlso .Cells(Row, Col).Value = True Then
                        Else
                            .Cells(Row, Col).Value = False
                            If "3" = tcaR.DoctorKind Then
                                .Cells(Row, Col).Value = True
                            End If
                        End If

                    ' One attribute code covers several cells told apart by cfa_index: "000",
                    ' "001" and "002" follow the same three DoctorKind cases as the check boxes.
                    ' Any other index leaves the cell False.
                    Case "co의사종류"
                        If NoDataInsert AndAlso .Cells(Row, Col).Value = True Then
                        Else
                            .Cells(Row, Col).Value = False
                            Select Case Index
                                Case "000"
                                    If "2" <> tcaR.DoctorKind And Not "3" = tcaR.DoctorKind Then
                                        .Cells(Row, Col).Value = True
                                    End If
                                Case "001"
                                    If "2" = tcaR.DoctorKind Then
                                        .Cells(Row, Col).Value = True
                                    End If
                                Case "002"
                                    If "3" = tcaR.DoctorKind Then
                                        .Cells(Row, Col).Value = True
                                    End If
                            End Select
                        End If

                    Case "tx의사성명", "tx의사성명1" : Fvalue(tcaR.DoctorName)
                    Case "tx의사성명Eng" : Fvalue(tcaR.DoctorName_Eng)
                    Case "tx의사과목" : Fvalue(tcaR.KwamokName)
                    Case "tx의사면허번호" : Fvalue(tcaR.Meonheo)
                    Case "lb의사전문의번호" : Fvalue(tcaR.License)

                    ' When the docsign option exists, the doctor's sign image for Jinchal and Ymd
                    ' is used, falling back to the jik image if there is none and docjik exists.
                    ' Without docsign, only the jik image is used, and only when docjik exists.
                    ' NoDataInsert is not consulted for these cells.
                    Case "txDocSign", "txDocSignEng"
                        Dim uSign = clsBaseList.Exists("JJM", "docsign")
                        Dim isJik = clsBaseList.Exists("JJM", "docjik")

                        Dim bImg As Image = Nothing

                        If uSign Then
                            bImg = clsKicho.getDoctorSign(tcaR.Jinchal, tcaR.Ymd)
                            If bImg Is Nothing And isJik Then
                                bImg = clsKicho.getDoctorJik(tcaR.Jinchal, tcaR.Ymd)
                            End If
                            CellSetting_backSign(.Cells(Row, Col), bImg)
                        Else
                            If isJik Then
                                bImg = clsKicho.getDoctorJik(tcaR.Jinchal, tcaR.Ymd)
                                CellSetting_backSign(.Cells(Row, Col), bImg)
                            End If
                        End If

                End Select
            End With
        Next

        DA.Dispose()

    End Sub
#End Region


#Region "원본 헤더 Visible"
    ''' <summary>
    ''' 제증명 문서 출력 - 첫 입력항목 위쪽의 헤더 행들을 보이거나 숨기고 그 높이를 돌려줌
    ''' </summary>
    ''' <param name="sv"></param>
    ''' <param name="VisibleBool"></param>
    ''' <param name="hideHeight"></param>
    Public Shared Sub WonbonHeaderVisible(sv As SheetView, VisibleBool As Boolean, Optional ByRef hideHeight As Integer = 0)
        ' A value of -1 means no tagged input cell was found.
        Dim headerRow As Integer = -1
        Dim height As Integer = 0

        With sv
            For r As Integer = 0 To .RowCount - 1
                For c As Integer = 0 To .ColumnCount - 1
                    Dim tag As String = Trim(.Cells(r, c).Tag & "")
                    ' Rows are scanned top to bottom and cells left to right. Contains matches the
                    ' prefixes anywhere in the tag. "txtitle" is excluded so the title row counts
                    ' as header.
                    If (tag.Contains("ck") Or tag.Contains("lb") Or tag.Contains("dt") Or tag.Contains("tx") Or tag.Contains("co") Or tag.Contains("cb")) AndAlso tag <> "txtitle" Then
                        headerRow = r
                        Exit For
                    End If
                Next
                If headerRow >= 0 Then Exit For
            Next

            ' If the first input is in row 0 or none is found, nothing is toggled and hideHeight
            ' returns 0. Example: first input in row 3 toggles rows 0–2, and heights 20, 30 and 25
            ' give 75.
            If headerRow > 0 Then
                For r As Integer = 0 To headerRow - 1
                    ' Heights are summed whatever VisibleBool is, so the caller gets the header
                    ' height both when showing and when hiding.
                    height = CInt(height + .Rows(r).Height)
                    .SetRowVisible(r, VisibleBool)
                Next
            End If

            hideHeight = height
        End With
    End Sub
#End Region


#Region "삼망진단서 타이틀 체크"
    ''' <summary>
    ''' 제증명 문서 출력 - Form이 0105,0110(사망진단서) 때 Setting명이 없으면 사망진단서 로 Display
    ''' </summary>
    ''' <param name="sv"></param>
    ''' <param name="Form"></param>
    ''' <param name="Etc2"></param>
    Public Shared Sub SamangTitleCheck(sv As SheetView, Form As String, Etc2 As String)

        ' Only forms "0105" and "0110" are handled; cell (1,1) holds their title.
        If Form <> "0105" And Form <> "0110" Then Exit Sub

        ' A Nothing Etc2 also equals "" in VB string comparison, so it falls back to the default
        ' title.
        If Etc2 = "" Then
            sv.Cells(1, 1).Value = "사망진단서"
        Else
            sv.Cells(1, 1).Value = Etc2
        End If

    End Sub
#End Region


#Region "주민등록변호 Setting"

    ''' <summary>
    ''' 제증명 문서 출력 - 주민등록변호 필드는 Setting 에 따라서 화면에 보여줌
    ''' </summary>
    ''' <param name="sv"></param>
    ''' <param name="Form"></param>
    ''' <param name="Version"></param>
    ''' <param name="juminDisplay"></param>
    Public Shared Sub JuminChange(sv As SheetView, Form As String, Version As String, juminDisplay As Boolean)
        ' Only these three forms carry resident numbers that need masking.
        If Form = "0403" Or Form = "0503" Or Form = "0901" Then   '소득금액증명(영수증).receipt

            Dim sql = String.Format(" 
            SELECT cfa_attrcode, cfa_row, cfa_col 
            FROM certificateformattr 
            WHERE cfa_form = '{0}' 
            AND cfa_version = '{1}' ", MySqlHelper.EscapeString(If(Form, "")), MySqlHelper.EscapeString(If(Version, "")))
            Dim DA = My_SELECT(DbConnection, sql, WSREC.DBDir)

            If DA.Rows.Count <> 0 Then

                For idx As Integer = 0 To DA.Rows.Count - 1
                    Dim attrCode As String = Trim(DA.Rows(idx)("cfa_attrcode") & "")
                    If attrCode = "tx소득자주민번호" OrElse attrCode = "tx세대주주민번호" OrElse
                        attrCode = "tx가입자주민등록번호" OrElse attrCode = "tx피보주민번호" Then

                        Dim Row = CInt(DA.Rows(idx)("cfa_row"))
                        Dim Col = CInt(DA.Rows(idx)("cfa_col"))
                        ' The number is kept in the cell's ErrorText, not its Value, and dashes
                        ' are removed before checking it.
                        Dim juminno = Replace(sv.Cells(Row, Col).ErrorText, "-", "")

                        ' An empty number ends the whole loop, so any later matching codes in the
                        ' result are not processed.
                        If juminno = "" Then Exit For

                        ' An all-digit number is padded with "0" to 13 characters. Otherwise only
                        ' its digits are kept and it is padded with "*". Example: "9001011"
                        ' becomes "9001011000000".
                        If IsNumeric(juminno) Then
                            juminno = juminno.PadRight(13, "0")
                        Else
                            juminno = modCommon.GetOnlyNumber(juminno)
                            juminno = juminno?.PadRight(13, "*")
                        End If

                        ' The first six characters, a dash, then either the remaining seven or the
                        ' seventh plus six asterisks. Example: "9001011234567" shows
                        ' "900101-1234567" or "900101-1******".
                        sv.Cells(Row, Col).ErrorText = $"{Strings.Left(juminno, 6)}-{If(juminDisplay, Mid(juminno, 7, 7), Mid(juminno, 7, 1) & "******")}"
                    End If
                Next
            End If

            DA.Dispose()

        End If
    End Sub
#End Region


    Partial Public Class Print
        ''' <summary>
        ''' Set once in the constructor; PrintOut uses it to draw the diagonal display on pages
        ''' after the first.
        ''' </summary>
        Private ReadOnly DiagonalLine As Boolean

        ''' <summary>
        ''' Options are stored first because the setup calls that follow run on them. Header rows
        ''' are made visible before SetWonbonVisible runs, and SetPrintInfo runs last.
        ''' </summary>
        Public Sub New(sv As SheetView,
                       form As String, version As String, jumin As String, Optional juminAllDisplay As Boolean = False,
                       Optional printerName As String = Nothing, Optional backSidePrint As Boolean = False,
                       Optional wonbonPrint As Boolean = False, Optional DiagonalLine As Boolean = False)

            Me._sheet = sv
            Me.form = form
            Me.version = version
            Me.jumin = jumin
            Me.juminAllDisplay = juminAllDisplay
            Me.printerName = printerName
            Me.backSidePrint = backSidePrint
            Me.wonbonPrint = wonbonPrint
            Me.DiagonalLine = DiagonalLine

            SetBigoYongdoFit()
            WonbonHeaderVisible(sv, True)
            SetWonbonVisible()

            SetJuminVisible()
            SetAddJindan()

            SetEmptyText()
            SetPrintInfo()
        End Sub

        ''' <summary>
        ''' 제증명 문서 출력 - 긴 내용을 페이지별로 나누어 출력하고 출력한 페이지 수를 돌려줌
        ''' </summary>
        ''' <param name="pdfFileName"></param>
        ''' <returns></returns>
        Public Function PrintOut(Optional pdfFileName As String = Nothing) As Integer
            Dim printCount As Integer = 0
            Dim spread As FpSpread = _sheet.FpSpread
            ' Nothing or an empty name gives False; the flag is passed to ListAdd_MaxRow when the
            ' per-cell row limits are built.
            Dim isPdf As Boolean = pdfFileName <> ""

            With _sheet
                Dim maxRowList As List(Of MaxrowsRecord) = ListAdd_MaxRow(form, version, isPdf)
                Dim pageCount As Integer = 1
                LineCheck(spread, maxRowList, pageCount)

                For page As Integer = 1 To pageCount
                    ' The page footer is set only when there is more than one page.
                    If pageCount > 1 Then
                        .PrintInfo.Footer = "/r#Page : " & page
                    End If

                    For idx As Integer = 0 To maxRowList.Count - 1
                        Dim rec As MaxrowsRecord = maxRowList(idx)
                        ' Each multi-line cell receives MaxRows lines per page. Example: MaxRows
                        ' 10 and 25 lines give indexes 10–19 on page 2, and on page 3 give 20 up
                        ' to UBound, 24.
                        If rec.TxtArr IsNot Nothing Then
                            Dim text As String = ""
                            Dim startIdx As Integer = rec.MaxRows * (page - 1)
                            Dim endIdx As Integer
                            ' If start passes the last index, for example 5 lines on page 2, the
                            ' loop does not run and the cell is set to "".
                            If rec.MaxRows * page > rec.TxtArr.Length Then
                                endIdx = UBound(rec.TxtArr, 1)
                            Else
                                endIdx = rec.MaxRows * page - 1
                            End If

                            For i As Integer = startIdx To endIdx
                                If i = startIdx Then
                                    text = rec.TxtArr(i)
                                Else
                                    text = text & vbCrLf & rec.TxtArr(i)
                                End If
                            Next

                            .Cells(rec.Row, rec.Col).Value = text
                        End If
                    Next

                    ' The diagonal display is applied only from page 2 on.
                    If DiagonalLine And page > 1 Then
                        SetDiagonalDisplay()
                    End If

                    printCount += 1
                    ' The running page count is passed along with the PDF name before each page is
                    ' printed.
                    SetPdfFileName(pdfFileName, printCount)
                    clsSpreadPrint.Change_CheckCellImage(spread, 0, Nothing, Nothing, Nothing)
                    ' One print call per page, so the returned count equals the number of pages
                    ' printed.
                    spread.SafePrint(spread, 0)
                Next
            End With

            Return printCount
        End Function
    End Class

End Class
