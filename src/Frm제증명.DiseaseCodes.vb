' Part of the certificate form: it checks a doctor's suspension record in the database, moves
' disease codes picked in the history form into the certificate sheet, fills the sheet from a
' diagnosis record, and copies a treatment period between cell pairs. Every sheet write goes to
' sprForm.Sheets(0) at a cell found by FormAttrSeek, which is given CertAttrRecord.Form,
' CertAttrRecord.Version and an attribute name. A write is skipped when the attribute is not
' found. When TxtTextArea.Tag holds the same attribute name as an edited cell, the text box is
' updated to match that cell.
Imports DevComponents.DotNetBar
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
Imports pelnodexCalculateStructure.clsCalculateStructure
Imports pelnodexModCommon


Partial Public Class Frm제증명
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' 의사정지 했는지
    ''' </summary>
    ''' <param name="Jinchal">의사코드</param>
    ''' <param name="Doctorname">의사명</param>
    ''' <param name="Meonheo">면허번호</param>
    ''' <returns>True,False</returns>
    ''' <remarks></remarks>
    Private Function DoctorjungjiCheck(ByVal Jinchal As String, ByVal Doctorname As String, ByVal Meonheo As String) As Boolean
        '정지일자
        Dim ymd As String
        ' The query is built by concatenating strings, so every caller value is escaped first.
        Dim vSQL As String

        Dim SELECTDt As DataTable

        ' Today as an eight-digit yyyyMMdd string. doctor_jungji and doctor_ymd are compared with
        ' it as text, which matches date order for eight-digit values because year, then month,
        ' then day decide the result.
        ymd = Format(Date.Now, "yyyyMMdd")

        vSQL = " SELECT * FROM doctor "
        ' Backslashes are doubled first and single quotes second, so each value stays inside its
        ' quoted SQL literal.
        vSQL = vSQL & " WHERE doctor_code = '" & Replace(Replace(Jinchal, "\", "\\"), "'", "''") & "' "
        vSQL = vSQL & " AND doctor_meonheo = '" & Replace(Replace(Meonheo, "\", "\\"), "'", "''") & "' "
        vSQL = vSQL & " AND ( doctor_jungji <> '' OR doctor_jungji <= '" & ymd & "' ) "
        vSQL = vSQL & " AND doctor_ymd <= '" & ymd & "' "
        vSQL = vSQL & " AND doctor_name = '" & Replace(Replace(Doctorname, "\", "\\"), "'", "''") & "' "
        ' Newest doctor_ymd first, so row 0 is the record used by the check below.
        vSQL = vSQL & " ORDER BY doctor_ymd DESC "

        SELECTDt = My_SELECT(DbConnection, vSQL, WSREC.DBDir)
        ' Returns True only when the newest matching row has a non-blank doctor_jungji that is
        ' strictly before today; a suspension dated today, or no matching row, gives False.
        If SELECTDt.Rows.Count <> 0 AndAlso Trim(SELECTDt.Rows(0)("doctor_jungji") & "") <> "" And Trim(SELECTDt.Rows(0)("doctor_jungji") & "") < ymd Then
            DoctorjungjiCheck = True
        Else
            SELECTDt.Dispose()
            SELECTDt = Nothing

            DoctorjungjiCheck = False
        End If

    End Function

    ''' <summary>
    ''' Runs when disease codes are chosen in the history form; the "선택이동" key selects which rows
    ''' SkToList returns.
    ''' </summary>
    Private Sub SkSet_Event()
        Dim frm As Form
        Dim spr As SheetView

        ' Looks up the open form by its name; if the history form is closed, nothing happens.
        frm = Application.OpenForms("Frm병명과거력")

        If frm Is Nothing Then Exit Sub

        With CType(frm, Frm병명과거력)
            AddSk(.SkToList("선택이동"))

            ' The history form stays open only while the continuous-input checkbox on this form is
            ' ticked.
            If bChk병명과거력연속입력.Checked = False Then frm.Close()
        End With

    End Sub

    ''' <summary>
    ''' Same flow as SkSet_Event, but with the "체크항목이동" key, so the checked items are moved instead
    ''' of the selected ones.
    ''' </summary>
    Private Sub ChkSkSet_Event()
        Dim frm As Form
        Dim spr As SheetView

        frm = Application.OpenForms("Frm병명과거력")

        If frm Is Nothing Then Exit Sub

        With CType(frm, Frm병명과거력)
            AddSk(.SkToList("체크항목이동"))

            If bChk병명과거력연속입력.Checked = False Then frm.Close()
        End With

    End Sub
    ''' <summary>
    ''' Maps a side/diagnosis letter to a label suffix, ignoring case, in English or Korean
    ''' depending on IsEngForm. A null part or any other letter returns Nothing, because no Case
    ''' matches.
    ''' </summary>
    Private Function getPartText(part As String) As String
        Dim result As String = Nothing
        If IsEngForm Then
            Select Case part?.ToUpper
                Case "L"
                    result = "-Left"
                Case "R"
                    result = "-Right"
                Case "B"
                    result = "-Both"
                Case "D"
                    result = "-Diagnosis"
            End Select
        Else
            Select Case part?.ToUpper
                Case "L"
                    result = "-좌측"
                Case "R"
                    result = "-우측"
                Case "B"
                    result = "-양측"
                Case "D"
                    result = "-의증"
            End Select
        End If
        Return result
    End Function
    ''' <summary>
    ''' Each record's display name is built with the form's language setting. SkDisplay gets the
    ''' code, the record's index in the list, its Part and the list size, so it can tell each
    ''' entry's position in the batch.
    ''' </summary>
    Private Sub AddSk(ByVal jsList As List(Of jsRecord))
        For row As Integer = 0 To jsList.Count - 1
            Dim js = jsList(row)
            Dim str = Me.GetSkMyungFromJs(Me.IsEngForm, js)

            Me.SkDisplay(js.skCode, "Y", True, row, str, js.Part, jsList.Count)
        Next

    End Sub

    ''' <summary>
    ''' Cnt is the position of this code in a batch. Cnt = 0 starts a new list in the code cell; any
    ''' later Cnt appends to it.
    ''' </summary>
    Friend Sub Change_SkData(ByVal Code As String, ByVal Myung As String, ByVal Cnt As Integer)
        Dim spr As SheetView
        Dim iRow As Integer
        Dim iCol As Integer

        spr = sprForm.Sheets(0)

        If FormAttrSeek(CertAttrRecord.Form, CertAttrRecord.Version, "ta상병코드", "", iRow, iCol, "", False, "") Then
            ' Clearing on the first item means a new batch replaces the old codes instead of
            ' adding to them.
            If Cnt = 0 Then spr.Cells(iRow, iCol).Value = ""

            ' An empty cell takes the code alone; otherwise the code is added on a new line.
            ' Example: Cnt 0 with code A gives "A", and Cnt 1 with code B then gives "A" CrLf "B".
            If spr.Cells(iRow, iCol).Value = "" Then

                If TxtTextArea.Tag = "ta상병코드" Then
                    TxtTextArea.Text = Code
                End If

                spr.Cells(iRow, iCol).Value = Code
            Else
                If TxtTextArea.Tag = "ta상병코드" Then
                    TxtTextArea.Text = TxtTextArea.Text & ControlChars.CrLf & Code
                End If

                spr.Cells(iRow, iCol).Value = spr.Cells(iRow, iCol).Value & ControlChars.CrLf & Code
            End If
        End If

        ' The disease name is written only for the first item of a batch, so the name cell always
        ' holds the name that came with Cnt = 0.
        If Cnt = 0 Then
            If FormAttrSeek(CertAttrRecord.Form, CertAttrRecord.Version, "ta상병명칭", "", iRow, iCol, "", False, "") Then
                spr.Cells(iRow, iCol).Value = ""

                If TxtTextArea.Tag = "ta상병명칭" Then
                    TxtTextArea.Text = Myung
                End If

                spr.Cells(iRow, iCol).Value = Myung

            End If
        End If
        spr = Nothing
    End Sub

    ''' <summary>
    ''' 진단서 값 Display
    ''' </summary>
    ''' <param name="JRecord"></param>
    ''' <remarks></remarks>
    Friend Sub ADD_JindanData(ByVal JRecord As JindanRecord)
        Dim spr As SheetView
        Dim iRow As Integer
        Dim iCol As Integer
        Dim bCheck As Boolean
        Dim typeText As TextCellType

        spr = sprForm.Sheets(0)


        ' Patient identity is set up from the record before any cell is filled.
        InjukSetting(JRecord.ChartNum, JRecord.Yuhyung, JRecord.Suname, False)


        With spr
            ' Only forms 0301, 0302, 0303 and 0307 get split diagnosis dates; other forms skip
            ' this block.
            Select Case CertAttrRecord.Form
                Case "0301"
                    Dim JinryoYmd As String

                    ' Setup79 = "Y" uses the diagnosis date for form 0301; any other setting uses
                    ' the onset date.
                    If WSREC.Setup79 = "Y" Then
                        JinryoYmd = JRecord.JindanYmd
                    Else
                        JinryoYmd = JRecord.BalbyungYmd
                    End If


                    If FormAttrSeek(CertAttrRecord.Form, CertAttrRecord.Version, "tx진단년", "", iRow, iCol, "", False, "") Then
                        ' The yyyyMMdd text is split into year (characters 1–4), month (5–6) and
                        ' day (7–8); an empty date leaves these cells as they were.
                        If JinryoYmd <> "" Then .Cells(iRow, iCol).Value = Microsoft.VisualBasic.Left(JinryoYmd, 4)
                    End If

                    If FormAttrSeek(CertAttrRecord.Form, CertAttrRecord.Version, "tx진단월", "", iRow, iCol, "", False, "") Then
                        If JinryoYmd <> "" Then .Cells(iRow, iCol).Value = Mid(JinryoYmd, 5, 2)
                    End If

                    If FormAttrSeek(CertAttrRecord.Form, CertAttrRecord.Version, "tx진단일", "", iRow, iCol, "", False, "") Then
                        If JinryoYmd <> "" Then .Cells(iRow, iCol).Value = Mid(JinryoYmd, 7, 2)
                    End If

                    If FormAttrSeek(CertAttrRecord.Form, CertAttrRecord.Version, "dt발병일", "", iRow, iCol, "", False, "") Then
                        ' Val turns the text into a number, and the format adds the Korean
                        ' year/month/day separators. An empty date becomes 0, which formats to all
                        ' zeros, fails IsDate, and clears the cell.
                        If IsDate(Format(Val(JinryoYmd), "0000년 00월 00일")) Then
                            .Cells(iRow, iCol).Value = Format(Val(JinryoYmd), "0000년 00월 00일")
                        Else
                            .Cells(iRow, iCol).Value = Nothing
                        End If
                    End If
                ' These forms always take their dates from JindanYmd and write the full date to
                ' dt진단일 instead of dt발병일.
                Case "0302", "0303", "0307"
                    If FormAttrSeek(CertAttrRecord.Form, CertAttrRecord.Version, "tx진단년", "", iRow, iCol, "", False, "") Then
                        If JRecord.JindanYmd <> "" Then .Cells(iRow, iCol).Value = Microsoft.VisualBasic.Left(JRecord.JindanYmd, 4)
                    End If

                    If FormAttrSeek(CertAttrRecord.Form, CertAttrRecord.Version, "tx진단월", "", iRow, iCol, "", False, "") Then
                        If JRecord.JindanYmd <> "" Then .Cells(iRow, iCol).Value = Mid(JRecord.JindanYmd, 5, 2)
                    End If

                    If FormAttrSeek(CertAttrRecord.Form, CertAttrRecord.Version, "tx진단일", "", iRow, iCol, "", False, "") Then
                        If JRecord.JindanYmd <> "" Then .Cells(iRow, iCol).Value = Mid(JRecord.JindanYmd, 7, 2)
                    End If

                    If FormAttrSeek(CertAttrRecord.Form, CertAttrRecord.Version, "dt진단일", "", iRow, iCol, "", False, "") Then
                        If IsDate(Format(Val(JRecord.JindanYmd), "0000년 00월 00일")) Then
                            .Cells(iRow, iCol).Value = Format(Val(JRecord.JindanYmd), "0000년 00월 00일")
                        Else
                            .Cells(iRow, iCol).Value = Nothing
                        End If
                    End If
            End Select


            If FormAttrSeek(CertAttrRecord.Form, CertAttrRecord.Version, "lb차트번호", "", iRow, iCol, "", False, "") Then .Cells(iRow, iCol).Value = JRecord.ChartNum
            If FormAttrSeek(CertAttrRecord.Form, CertAttrRecord.Version, "tx유형", "", iRow, iCol, "", False, "") Then .Cells(iRow, iCol).Value = JRecord.Yuhyung
            ' Only the first seven characters are kept, and the rest is masked. The 0 placeholders
            ' restore a leading zero that Val drops: "0123456" becomes 123456, which is shown as
            ' "012345-6******".
            If FormAttrSeek(CertAttrRecord.Form, CertAttrRecord.Version, "lb주민번호", "", iRow, iCol, "", False, "") Then .Cells(iRow, iCol).Value = Format(Val(Microsoft.VisualBasic.Left(JRecord.Jumin, 7)), "000000-0******")
            If FormAttrSeek(CertAttrRecord.Form, CertAttrRecord.Version, "tx수진자명", "", iRow, iCol, "", False, "") Then
                ' A shrink-to-fit text cell lets long patient names fit the cell width.
                typeText = New TextCellType
                typeText.ShrinkToFit = True
                .Cells(iRow, iCol).CellType = typeText
                .Cells(iRow, iCol).Value = JRecord.Suname
            End If

            If FormAttrSeek(CertAttrRecord.Form, CertAttrRecord.Version, "lb성별", "", iRow, iCol, "", False, "") Then .Cells(iRow, iCol).Value = JRecord.Sex

            If FormAttrSeek(CertAttrRecord.Form, CertAttrRecord.Version, "dt생년월일", "", iRow, iCol, "", False, "") Then
                If IsDate(Format(Val(JRecord.Birth), "0000년 00월 00일")) Then
                    .Cells(iRow, iCol).Value = Format(Val(JRecord.Birth), "0000년 00월 00일")
                Else
                    .Cells(iRow, iCol).Value = Nothing
                End If
            End If

            If FormAttrSeek(CertAttrRecord.Form, CertAttrRecord.Version, "tx나이", "", iRow, iCol, "", False, "") Then .Cells(iRow, iCol).Value = JRecord.Nai
            If FormAttrSeek(CertAttrRecord.Form, CertAttrRecord.Version, "tx우편번호", "", iRow, iCol, "", False, "") Then .Cells(iRow, iCol).Value = JRecord.Post
            If FormAttrSeek(CertAttrRecord.Form, CertAttrRecord.Version, "tx주소AREA", "", iRow, iCol, "", False, "") Then .Cells(iRow, iCol).Value = JRecord.Juso
            If FormAttrSeek(CertAttrRecord.Form, CertAttrRecord.Version, "tx전화번호", "", iRow, iCol, "", False, "") Then .Cells(iRow, iCol).Value = JRecord.Tel

            ' The two co상병 checkboxes, indexed "000" and "001", act as a pair. The one named by
            ' CoSangSeq is ticked when CoSangValue is "1", and only then is the other one cleared.
            ' Any other CoSangSeq leaves both untouched.
            Select Case JRecord.CoSangSeq
                Case "000"
                    '상병코드가 여러개 들어가 있을 경우
                    If FormAttrSeek(CertAttrRecord.Form, CertAttrRecord.Version, "co상병", "", iRow, iCol, "", False, "000") Then
                        If JRecord.CoSangValue = "1" Then
                            .Cells(iRow, iCol).Value = True
                            bCheck = True
                        End If
                    End If

                    If bCheck Then
                        If FormAttrSeek(CertAttrRecord.Form, CertAttrRecord.Version, "co상병", "", iRow, iCol, "", False, "001") Then
                            .Cells(iRow, iCol).Value = False
                        End If
                    End If

                Case "001"
                    '상병코드가 1번째에 들어가 있을 경우
                    If FormAttrSeek(CertAttrRecord.Form, CertAttrRecord.Version, "co상병", "", iRow, iCol, "", False, "001") Then
                        If JRecord.CoSangValue = "1" Then
                            .Cells(iRow, iCol).Value = True
                            bCheck = True
                        End If
                    End If

                    If bCheck Then
                        If FormAttrSeek(CertAttrRecord.Form, CertAttrRecord.Version, "co상병", "", iRow, iCol, "", False, "000") Then
                            .Cells(iRow, iCol).Value = False
                        End If
                    End If
            End Select

            If FormAttrSeek(CertAttrRecord.Form, CertAttrRecord.Version, "ta상병명칭", "", iRow, iCol, "", False, "") Then .Cells(iRow, iCol).Value = JRecord.SangMyung
            If FormAttrSeek(CertAttrRecord.Form, CertAttrRecord.Version, "ta상병코드", "", iRow, iCol, "", False, "") Then .Cells(iRow, iCol).Value = JRecord.SangCode
            If FormAttrSeek(CertAttrRecord.Form, CertAttrRecord.Version, "ta치료소견", "", iRow, iCol, "", False, "") Then .Cells(iRow, iCol).Value = JRecord.SoGyeon

            Select Case CertAttrRecord.Form
                ' For these forms, history entries are added and the same SoGyeon text also fills
                ' the doctor-opinion cell, besides the treatment-opinion cell above.
                Case "0201", "0202", "0206", "0501", "0503", "0504", "0505"  '병력추가
                    IbSearchAdd("", "")

                    If FormAttrSeek(CertAttrRecord.Form, CertAttrRecord.Version, "ta의사소견", "", iRow, iCol, "", False, "") Then .Cells(iRow, iCol).Value = JRecord.SoGyeon
            End Select

            If FormAttrSeek(CertAttrRecord.Form, CertAttrRecord.Version, "dt발행일", "", iRow, iCol, "", False, "") Then
                If IsDate(Format(Val(JRecord.BalHangYmd), "0000년 00월 00일")) Then
                    .Cells(iRow, iCol).Value = Format(Val(JRecord.BalHangYmd), "0000년 00월 00일")
                    ' The issue-date picker is kept in step with the sheet cell; if the date is
                    ' not valid, the cell is cleared and the picker keeps its earlier value.
                    dtpBalhang.Value = Format(Val(JRecord.BalHangYmd), "0000-00-00")
                Else
                    .Cells(iRow, iCol).Value = Nothing
                End If
            End If

            If FormAttrSeek(CertAttrRecord.Form, CertAttrRecord.Version, "tx비고", "", iRow, iCol, "", False, "") Then .Cells(iRow, iCol).Value = JRecord.Bigo
            If FormAttrSeek(CertAttrRecord.Form, CertAttrRecord.Version, "cb용도", "", iRow, iCol, "", False, "") Then
                ' AttrComSet is called for this cell before the value is assigned, so the value is
                ' written into the cell as AttrComSet has set it up.
                AttrComSet("cb용도", iRow, iCol)
                .Cells(iRow, iCol).Value = JRecord.Yongdo
            End If
            If FormAttrSeek(CertAttrRecord.Form, CertAttrRecord.Version, "tx의사면허번호", "", iRow, iCol, "", False, "") Then .Cells(iRow, iCol).Value = JRecord.DoctorNum
            If FormAttrSeek(CertAttrRecord.Form, CertAttrRecord.Version, "tx의사성명", "", iRow, iCol, "", False, "") Then .Cells(iRow, iCol).Value = JRecord.DoctorName
        End With

    End Sub

    ''' <summary>
    ''' 진료기간을 복사한다
    ''' </summary>
    ''' <param name="JinAttr1"></param>
    ''' <param name="JinAttr2"></param>
    ''' <param name="CopyAttr1"></param>
    ''' <param name="CopyAttr2"></param>
    Private Sub JinryoDateCopy(ByVal JinAttr1 As String, ByVal JinAttr2 As String, ByVal CopyAttr1 As String, ByVal CopyAttr2 As String)
        ' Copies the dates from the JinAttr1/JinAttr2 cells into the CopyAttr1/CopyAttr2 cells.
        ' The copy happens only when both target cells are blank, so dates already entered are
        ' never overwritten.
        Dim spr As SheetView
        Dim iRow1 As Integer, iCol1 As Integer
        Dim iRow2 As Integer, iCol2 As Integer
        Dim iRow3 As Integer, iCol3 As Integer
        Dim iRow4 As Integer, iCol4 As Integer
        Dim Dt1 As String, Dt2 As String, DT3 As String, DT4 As String

        spr = sprForm.Sheets(0)

        ' All four attributes must be found; if any one is missing on the current form, nothing is
        ' copied.
        If FormAttrSeek(CertAttrRecord.Form, CertAttrRecord.Version, CopyAttr1, "", iRow1, iCol1, "", False, "") Then
            DT3 = Trim(spr.Cells(iRow1, iCol1).Value & "")
            If FormAttrSeek(CertAttrRecord.Form, CertAttrRecord.Version, CopyAttr2, "", iRow2, iCol2, "", False, "") Then
                DT4 = Trim(spr.Cells(iRow2, iCol2).Value & "")

                ' Equivalent to "both DT3 and DT4 are empty".
                If Not (DT3 <> "" Or DT4 <> "") Then
                    If FormAttrSeek(CertAttrRecord.Form, CertAttrRecord.Version, JinAttr1, "", iRow3, iCol3, "", False, "") Then
                        Dt1 = Trim(spr.Cells(iRow3, iCol3).Value & "")
                        If FormAttrSeek(CertAttrRecord.Form, CertAttrRecord.Version, JinAttr2, "", iRow4, iCol4, "", False, "") Then
                            Dt2 = Trim(spr.Cells(iRow4, iCol4).Value & "")

                            ' The copy needs at least one source date. Each non-empty source goes
                            ' to its own target, so a period with only a start date copies just
                            ' that date.
                            If Not (Dt1 = "" And Dt2 = "") Then
                                ' CDate needs the cell text to parse as a date; text that does not
                                ' parse makes it throw.
                                If Dt1 <> "" Then spr.Cells(iRow1, iCol1).Value = CDate(Dt1)
                                If Dt2 <> "" Then spr.Cells(iRow2, iCol2).Value = CDate(Dt2)
                                spr = Nothing
                            End If
                        End If
                    End If
                End If
            End If
        End If

    End Sub

End Class
