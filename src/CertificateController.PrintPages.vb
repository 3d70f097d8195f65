' Records issued certificates in the cerlist table and prepares a certificate Spread sheet for
' printing. ListAdd_MaxRow reads the multi-line text fields of a form version from
' certificateformattr and works out each field's line limit. LineCheck then takes that list,
' tidies the text in each field's cell and raises a page count to the largest number of pages any
' field needs. SetPdfFileName and SetDiagonalDisplay work on the shared _sheet: the first names
' the PDF output after the page count, and the second draws diagonals across empty medical-opinion
' cells. CerListSave is shared and writes one issue record through the same DbConnection and
' WSREC.DBDir that the query uses.
Imports pelnodexModCommon.TableSql
Imports FarPoint.Win
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
Imports System.Data.SqlClient
Imports pelnodexModCommon.modCommon
Imports pelnodexCalculateStructure.clsPrintData
Imports pelnodexControls
Imports pelnodexCalculateStructure
Imports pelnodexVarSetup
Imports Check = pelnodexCalculateStructure.clsCheck
Imports ts = pelnodexModComSpread.CSpreadModule
Imports pelnodexModComSpread
Imports pelnodexModCommon
Imports pelnodexModCommon.Common
Imports System.IO
Imports System.Security
Imports GrapeCity.Spreadsheet
Imports MySql.Data.MySqlClient

Partial Public Class CertificateController

    Partial Public Class Print
        Public Shared Sub CerListSave(ByVal caR As CAttrRecord,
                                      ByVal mUsrR As clsVarSetup.userRecord,
                                      ByVal Maesu As Integer,
                                      ByVal JuminPrintchk As Boolean,
                                      ByVal SinchungUser As String,
                                      ByVal Relationship As String)

            ' The name of the user who printed is looked up by user ID. It is stored in
            ' cer_username next to the ID.
            Dim PrintUser As String = MemberData.GetModel(mUsrR.ID, "user_name", Nothing).name

            ' Every string value goes through MySqlHelper.EscapeString before it is placed between
            ' quotes. Maesu is an Integer, so it is inserted without quotes or escaping.
            Dim esc As Func(Of Object, String) = Function(value As Object) MySqlHelper.EscapeString(Convert.ToString(value))

            ' REPLACE overwrites any row that has the same key. The issue time comes from the
            ' database clock as yyyyMMddHHmmss. cer_etc2 is "1" only when JuminPrintchk is True,
            ' and cer_etc5 is always empty.
            Dim sqlStr As String = String.Format(" 
        REPLACE INTO cerlist(
          cer_form, cer_num, cer_ymd, cer_balhang, cer_chart, cer_suname,
          cer_maesu, cer_jinchal, cer_saup, cer_id, cer_username, cer_comname,
          cer_etc1, cer_etc2, cer_etc3, cer_etc4, cer_etc5 
        ) VALUES ( 
          '{0}', '{1}', DATE_FORMAT(now(), '%Y%m%d%H%i%s'), '{2}', '{3}', '{4}',
          {5}, '{6}', '{7}', '{8}', '{9}', '{10}',
          '{11}', '{12}' , '{13}' , '{14}' , '' 
        ) ", esc(caR.Form), esc(caR.Num), esc(caR.Balhang), esc(caR.Chart), esc(caR.Suname),
     Maesu, esc(caR.Jinchal), esc(caR.Saup), esc(mUsrR.ID), esc(PrintUser), esc(My.Computer.Name), esc(caR.Yongdo), If(JuminPrintchk = True, "1", ""),
     esc(SinchungUser), esc(Relationship))
            My_EXECUTE(DbConnection, sqlStr, WSREC.DBDir)
        End Sub

        ''' <summary> Line Count 설정 구조체 </summary>
        Private Structure MaxrowsRecord

            ''' <summary> Spread Cell 행 </summary>
            Public Row As Integer
            ''' <summary> Spread Cell 열 </summary>
            Public Col As Integer

            ''' <summary> Spread Cell 당 들어가야 할 Line 의 수 </summary>
            Public MaxRows As Integer

            ''' <summary> Spread Cell 값 </summary>
            Public TxtArr() As String
        End Structure

        ''' <summary>
        ''' An empty name leaves the sheet's print settings as they are. Otherwise the page count is
        ''' added to the name, for example C:\out\cert.pdf with 3 pages becomes C:\out\cert_3.pdf.
        ''' </summary>
        Private Sub SetPdfFileName(ByVal pdfFileName As String, ByVal pageCount As Integer)
            If pdfFileName <> "" Then
                Dim fileInfo As New IO.FileInfo(pdfFileName)
                ' Only the text before the first dot is kept, so a.b.pdf with 3 pages becomes
                ' a_3.pdf.
                Dim fileName As String = Split(fileInfo.Name, ".")(0)
                Dim newPdfFileName As String = System.IO.Path.Combine(fileInfo.Directory.FullName, String.Format("{0}_{1}{2}", fileName, pageCount, fileInfo.Extension))

                _sheet.PrintInfo.PrintToPdf = pdfFileName <> ""
                _sheet.PrintInfo.PdfFileName = If(pdfFileName = "", "", newPdfFileName)
            End If
        End Sub

        Private Sub SetDiagonalDisplay()
            Dim lineColor As Color = Color.Black
            Dim lineStyleQuestion As Integer = 1
            Dim lineSytle As ComplexBorderSide = New ComplexBorderSide(lineColor, lineStyleQuestion)

            With _sheet
                For r As Integer = 0 To .RowCount - 1
                    For c As Integer = 0 To .ColumnCount - 1
                        ' Only cells with no value and one of the four medical tags get a
                        ' diagonal, so cells that have text keep their normal look.
                        If Trim(.Cells(r, c).Value & "") = "" And (Trim(.Cells(r, c).Tag) = "ta상병코드" Or Trim(.Cells(r, c).Tag) = "ta상병명칭" Or Trim(.Cells(r, c).Tag) = "ta치료소견" Or Trim(.Cells(r, c).Tag) = "ta의사소견") Then
                            Dim Top As Boolean = False
                            Dim Bottom As Boolean = False
                            Dim Left As Boolean = False
                            Dim Right As Boolean = False

                            ' A new ComplexBorder replaces the whole border of the cell. The black
                            ' sides that already exist are read first so they can be drawn again,
                            ' and sides in any other colour are dropped.
                            CellBorderLineRead(r, c, Top, Bottom, Left, Right)

                            ' The lineSytle in the fifth position, together with the two flags
                            ' that follow it, adds the diagonal stroke across the cell.
                            Dim cb As ComplexBorder = New ComplexBorder(If(Left, lineSytle, Nothing),
                                                                             If(Top, lineSytle, Nothing),
                                                                             If(Right, lineSytle, Nothing),
                                                                             If(Bottom, lineSytle, Nothing),
                                                                             lineSytle, False, True)
                            .Cells(r, c).Border = cb
                        End If
                    Next
                Next
            End With
        End Sub

        ''' <summary>
        ''' The flags are only ever set to True and never reset, so the caller must pass them in as
        ''' False. A cell with no ComplexBorder leaves all four flags False.
        ''' </summary>
        Private Sub CellBorderLineRead(ByVal Row As Integer, ByVal Col As Integer, ByRef Top As Boolean, ByRef Bottom As Boolean, ByRef Left As Boolean, ByRef Right As Boolean)
            Dim ComBorder As ComplexBorder = _sheet.Cells(Row, Col).Border
            If Not ComBorder Is Nothing Then
                If Not ComBorder.Top Is Nothing Then
                    If ComBorder.Top.Color = Color.Black Then
                        Top = True
                    End If
                End If

                If Not ComBorder.Bottom Is Nothing Then
                    If ComBorder.Bottom.Color = Color.Black Then
                        Bottom = True
                    End If
                End If

                If Not ComBorder.Left Is Nothing Then
                    If ComBorder.Left.Color = Color.Black Then
                        Left = True
                    End If
                End If

                If Not ComBorder.Right Is Nothing Then
                    If ComBorder.Right.Color = Color.Black Then
                        Right = True
                    End If
                End If
            End If
        End Sub

        ''' <summary> "certificateformattr" 테이블에서 양식에 존재하는 "TEXTAREA" 타입 필드의 maxRows, 내용을 List 에 담아
        '''           Return 한다. </summary>
        Private Function ListAdd_MaxRow(ByVal Form As String,
                                        ByVal Version As String,
                                        ByVal isPdfPrint As Boolean) As List(Of MaxrowsRecord)

            ' 인부-잠행 건만 인부 재해 정보 동의서 - '상기 사람의('000') 재해정보 수집 및 이용 동의서'  또는  '상기 사람은 ~ 등록 및 업데이트 하는 것에 대해 동의함' 문구 삭제
            Dim hideIbwonSk = clsBaseList.Exists("DEV", "ibwonskhide")


            ' Each record gets its line limit from cfa_maxrows plus any extra rows from
            ' GetIbwonSkRowsHeight.
            Dim ReturnVal As New List(Of MaxrowsRecord)
            Dim sqlQuery As String =
                    " SELECT cfa_row, cfa_col, cfa_maxrows, cfa_attrcode FROM certificateformattr "
            sqlQuery &= " WHERE cfa_form = '" & MySqlHelper.EscapeString(Form & "") & "' "
            sqlQuery &= " AND cfa_version = '" & MySqlHelper.EscapeString(Version & "") & "' "
            sqlQuery &= " AND cfa_type = '" & "TEXTAREA" & "' "

            Dim DT = My_SELECT(DbConnection, sqlQuery, WSREC.DBDir)
            If DT.Rows.Count > 0 Then
                For Each DR As DataRow In DT.Rows
                    Dim mStruct As New MaxrowsRecord

                    Dim iAttrCode As String = Trim(DR("cfa_attrcode") & "")

                    ' For example, a treatment-opinion field with cfa_maxrows 8 on form 0301, with
                    ' the hide setting on, gets 20 lines.
                    mStruct.MaxRows = DR("cfa_maxrows") + GetIbwonSkRowsHeight(Form, iAttrCode, hideIbwonSk) ' 치료 소견 시 라인수 증가


                    ' 인부-잠행 건만 인부 재해 정보 동의서 - '상기 사람의('000') 재해정보 수집 및 이용 동의서'  또는  '상기 사람은 ~ 등록 및 업데이트 하는 것에 대해 동의함' 문구 삭제
                    If hideIbwonSk And
                        (iAttrCode = "ta상병명칭" Or
                         iAttrCode = "ta상병코드") Then

                        ' These fields are skipped entirely, so LineCheck never trims them or
                        ' counts their pages.
                        Continue For
                    End If


                    ' PDF output allows one line fewer per field.
                    If isPdfPrint = True Then
                        mStruct.MaxRows -= 1
                    End If

                    ' Fields whose limit drops to zero or below are left out. For example,
                    ' cfa_maxrows 1 for a PDF becomes 0 and is skipped. This also keeps the
                    ' division in LineCheck from ever using zero.
                    If mStruct.MaxRows > 0 Then
                        mStruct.Row = DR("cfa_row")
                        mStruct.Col = DR("cfa_col")

                        ReturnVal.Add(mStruct)
                    End If
                Next
            End If

            DT.Dispose()

            Return ReturnVal
        End Function


        Private Function GetIbwonSkRowsHeight(form As String, attrCode As String, hideSetting As Boolean) As Integer

            If attrCode <> "ta치료소견" Then
                Return 0 '' 치료 소견이 아닌 경우

            End If


            ' The form code tested here is mod제증명.CertAttrRecord.Form, not the form argument.
            Select Case mod제증명.CertAttrRecord.Form
                Case "0301",
                 "0302",
                 "0303",
                 "0304",
                 "0305",
                 "0306",
                 "0307",
                 "0308"

                    If hideSetting Then '' 무조건적으로 12 증가시킴
                        Return 12

                    End If


                Case Else
                    ' DO NOTHING

            End Select

            Return 0
        End Function

        ''' <summary>
        ''' The ListMxRR from ListAdd_MaxRow must come first. sprObj is late-bound, and its
        ''' ActiveSheet holds the cells.
        ''' </summary>
        Private Sub LineCheck(sprObj As Object, ByRef ListMxRR As List(Of MaxrowsRecord), ByRef PageCnt As Integer)

            Dim spr As Object
            ' The multiline TextBox is used only to split the cell text into lines through its
            ' Lines property.
            Dim atxt As New System.Windows.Forms.TextBox
            atxt.Multiline = True
            With atxt
                If ListMxRR.Count > 0 Then
                    spr = sprObj.ActiveSheet

                    For lstIdx As Integer = 0 To ListMxRR.Count - 1
                        Dim mStruct As MaxrowsRecord = ListMxRR(lstIdx)

                        .Text = RTrim(spr.Cells(mStruct.Row, mStruct.Col).Value)
                        mStruct.TxtArr = RemoveLastEnter_ToStrArr(.Lines)

                        ' MaxrowsRecord is a structure, so the changed copy has to be written back
                        ' into the list, or TxtArr would be lost.
                        ListMxRR(lstIdx) = mStruct ' 변경 사항 구조체에 적용

                        ' The cell is rewritten without trailing spaces or trailing blank lines,
                        ' using CrLf as the separator.
                        spr.Cells(mStruct.Row, mStruct.Col).Value = Join(mStruct.TxtArr, vbCrLf)

                        ' Pages are UBound \ MaxRows + 1. With 25 lines and a limit of 10 this
                        ' gives 24\10+1 = 3, and with exactly 20 lines it gives 2. Empty text
                        ' gives -1\10+1 = 1.
                        Dim minPage_Mk As Integer = UBound(mStruct.TxtArr) \ mStruct.MaxRows + 1
                        ' PageCnt only goes up, so the value the caller passes in is the lowest
                        ' possible result.
                        If PageCnt < minPage_Mk Then PageCnt = minPage_Mk ' PageCnt 에 최대 페이지 값 집어넣기
                    Next
                End If
            End With
        End Sub

        ''' <summary>
        ''' Blank lines at the end, including lines of only spaces, are removed, while blank lines
        ''' before the last non-blank line are kept. For example {"a","","b","",""} becomes
        ''' {"a","","b"}, and an array of only blank lines becomes an empty array.
        ''' </summary>
        Private Function RemoveLastEnter_ToStrArr(StrArr() As String) As String()
            Dim ReturnStrL = New List(Of String)
            Dim isEnter As Boolean = False

            For i = StrArr.Length - 1 To 0 Step -1
                If Trim(StrArr(i)) <> "" Then
                    isEnter = True
                End If

                If isEnter Then
                    ReturnStrL.Insert(0, StrArr(i))
                End If
            Next

            Return ReturnStrL.ToArray
        End Function


    End Class

End Class
