' Handles the patient side of the certificate editor: looking up a patient, loading patient,
' doctor and hospital data into CertAttrRecord, and writing diagnosis codes and names into cells
' of the sprForm sheet. IbSearch finds a patient through an external search object, then
' InjukSetting clears the form, calls InfoSet to fill CertAttrRecord and push it to the sheet
' through CertificateController, then sets the chart fields, history and applicant. Target cells
' are always found by attribute name through FormAttrSeek. The FormLoad flag keeps InfoSet from
' running again when the doctor combo text is set by code.
Option Explicit On

Imports pelnodexModCommon
Imports pelnodexModComSpread
Imports FarPoint.Win
Imports FarPoint.Win.Spread
Imports DevExpress.XtraEditors
Imports pelnodexControls
Imports System.Drawing.Imaging
Imports pelnodexModCommon.modCommon
Imports ralrito.mod제증명

Partial Public Class Frm제증명
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' ta 상병 영역에 상병코드,상병명칭을 찾아 코드값, 상병명칭 입력
    ''' </summary>
    ''' <param name="Gubun">Gubun Y인 경우만 실행</param>
    Private Function SkDisplay(ByVal code As String, ByVal Gubun As String, Optional ByVal bMsg As Boolean = False, Optional ByVal I As Integer = 0, Optional ByVal codeMyung As String = Nothing, Optional ByVal Part As String = Nothing, Optional ByVal JinListCnt As Integer = 0) As Boolean
        Dim SK_Name As String
        Dim SkRow As Integer
        Dim SkCol As Integer
        Dim Sk코드ta As String

        Dim ResultStr As Boolean = False
        Dim strSk상병명칭ta As String
        Dim sCode As String
        Dim skInfo As SkModel

        ' Strips dots and puts one back after the third character, so "M5456" becomes "M54.56"; a
        ' code of three characters or fewer, such as "M54", stays without a dot.
        sCode = Replace(code, ".", "")
        If Len(sCode) > 3 Then
            sCode = Microsoft.VisualBasic.Left(sCode, 3) + "." + Mid(sCode, 4)
        End If

        With sprForm.Sheets(0)
            Dim SkInTa상병반복 As Boolean = False
            Select Case CertAttrRecord.Form
                Case "0109", "0502", "0901", "0907"
                    SkInTa상병반복 = True
            End Select

            Sk코드ta = "ta상병코드"
            strSk상병명칭ta = "ta상병명칭"

            If SkInTa상병반복 Then
                Sk코드ta = Sk코드ta & I + 1
                If CertAttrRecord.Form <> "0502" Then
                    strSk상병명칭ta = strSk상병명칭ta & I + 1
                End If
            End If

            '//유치원재원증명서,유치원생활기록부 진단코드 없어서 추가
            If CertAttrRecord.Form <> "0104" And CertAttrRecord.Form <> "0956" And CertAttrRecord.Form <> "0957" And FormAttrSeek(CertAttrRecord.Form, CertAttrRecord.Version, Sk코드ta, "", SkRow, SkCol, "", False, "") = False Then
                Return False
            End If

            ' The duplicate check ignores dots and case and compares against the whole cell text.
            ' Passing bMsg = True returns False without showing the message.
            If Replace(UCase(.Cells(SkRow, SkCol).Value), ".", "") = Replace(UCase(sCode), ".", "") Then
                If bMsg = False Then
                    Msg(sCode + "는 " & "이미 등록하셨습니다.", MessageBoxButtons.OK, 1, "확인")
                End If

                Return False
            Else

                ' The master table is queried with the dotless code, with backslashes and single
                ' quotes escaped. The newest sk_ymd row comes first. An empty code on the result
                ' means no match, and the call fails.
                skInfo = SkData.GetModel(SkTbl, $"sk_code, {SkMyungField}", $"And sk_code = '{Replace(Replace(Replace(sCode, ".", ""), "\", "\\"), "'", "''")}' ORDER BY sk_ymd DESC")
                If skInfo.code = "" Then
                    Return False
                End If

                ' A caller-supplied name replaces the looked-up one. Otherwise the English or
                ' Korean name is chosen by IsEngForm. The part text from getPartText is appended
                ' in both cases.
                If codeMyung <> Nothing Then
                    SK_Name = codeMyung
                Else
                    SK_Name = If(IsEngForm, skInfo.engmyung, skInfo.kormyung)
                End If

                SK_Name &= getPartText(Part)

                ' Only Gubun "Y" writes to the sheet. Any other value only validates the code and
                ' falls through to return True.
                If Gubun = "Y" Then
                    ' An empty code cell takes the code. Otherwise most forms append it on a new
                    ' line, while form 0109 fills fixed slots.
                    If .Cells(SkRow, SkCol).Value = "" Then
                        .Cells(SkRow, SkCol).Value = sCode
                    Else
                        If CertAttrRecord.Form = "0109" Then
                            ' Small helper that writes a code into a given cell, shared by the
                            ' slot branches below.
                            Dim strsk상병코드ta = Sub(cellCode As String, cellRow As Integer, cellCol As Integer)
                                                     .Cells(cellRow, cellCol).Value = cellCode
                                                 End Sub
                            Dim R As Integer = 0
                            Dim C As Integer = 0

                            ' Form 0109 has two slots. SkRow/SkCol are pointed at slot 1 and R/C
                            ' at slot 2, and the first empty slot is filled. Each branch reuses
                            ' the same row and column variables for the matching name cell after
                            ' its second FormAttrSeek.
                            FormAttrSeek(CertAttrRecord.Form, CertAttrRecord.Version, "ta상병코드1", "", SkRow, SkCol, "", False, "")
                            FormAttrSeek(CertAttrRecord.Form, CertAttrRecord.Version, "ta상병코드2", "", R, C, "", False, "")

                            If .Cells(SkRow, SkCol).Value = "" Then

                                strsk상병코드ta(sCode, SkRow, SkCol)
                                FormAttrSeek(CertAttrRecord.Form, CertAttrRecord.Version, "ta상병명칭1", "", SkRow, SkCol, "", False, "")
                                .Cells(SkRow, SkCol).Value = SK_Name
                                ' Makes the name step below look up slot 1's name cell, which
                                ' already holds SK_Name. Form 0109 then overwrites it with the
                                ' same trimmed text.
                                strSk상병명칭ta = "ta상병명칭1"

                            ElseIf .Cells(SkRow, SkCol).Value <> "" And .Cells(R, C).Value = "" Then

                                strsk상병코드ta(sCode, R, C)
                                FormAttrSeek(CertAttrRecord.Form, CertAttrRecord.Version, "ta상병명칭2", "", R, C, "", False, "")
                                .Cells(R, C).Value = SK_Name

                                ' A write to slot 2 sets ResultStr, which takes the early return
                                ' below. Slot 1 writes instead fall through to the shared name
                                ' step.
                                ResultStr = True

                            ElseIf .Cells(SkRow, SkCol).Value <> "" And .Cells(R, C).Value <> "" Then
                                ' When both slots are full and I = 0, a single list entry
                                ' (JinListCnt = 1) replaces the slot whose column is active and
                                ' whose row, or the row above, is active. Otherwise slot 1 is
                                ' replaced. I = 1 always replaces slot 2.
                                If I = 0 Then
                                    If (.ActiveRowIndex = SkRow Or .ActiveRowIndex = SkRow - 1) And .ActiveColumnIndex = SkCol And JinListCnt = 1 Then
                                        strsk상병코드ta(sCode, SkRow, SkCol)
                                        FormAttrSeek(CertAttrRecord.Form, CertAttrRecord.Version, "ta상병명칭1", "", SkRow, SkCol, "", False, "")
                                        .Cells(SkRow, SkCol).Value = SK_Name
                                    ElseIf (.ActiveRowIndex = R Or .ActiveRowIndex = R - 1) And .ActiveColumnIndex = C And JinListCnt = 1 Then
                                        strsk상병코드ta(sCode, R, C)
                                        FormAttrSeek(CertAttrRecord.Form, CertAttrRecord.Version, "ta상병명칭2", "", R, C, "", False, "")
                                        .Cells(R, C).Value = SK_Name
                                        ResultStr = True
                                    Else
                                        strsk상병코드ta(sCode, SkRow, SkCol)
                                        FormAttrSeek(CertAttrRecord.Form, CertAttrRecord.Version, "ta상병명칭1", "", SkRow, SkCol, "", False, "")
                                        .Cells(SkRow, SkCol).Value = SK_Name
                                    End If
                                ElseIf I = 1 Then
                                    strsk상병코드ta(sCode, R, C)
                                    FormAttrSeek(CertAttrRecord.Form, CertAttrRecord.Version, "ta상병명칭2", "", R, C, "", False, "")
                                    .Cells(R, C).Value = SK_Name
                                    ResultStr = True
                                End If

                            End If
                            ' The slot 2 path copies the treatment-period fields here and returns,
                            ' so it never reaches the shared name step.
                            If ResultStr = True Then '//진단서0109 상병일때 before check
                                JinryoDateCopy("dt진료기간4", "dt진료기간5", "dt진료기간6", "dt진료기간7")
                                Return True
                            End If

                        Else
                            .Cells(SkRow, SkCol).Value &= vbCrLf & sCode
                        End If
                    End If

                    '// 상병내용
                    FormAttrSeek(CertAttrRecord.Form, CertAttrRecord.Version, strSk상병명칭ta, "", SkRow, SkCol, "", False, "")
                    ' Rules for the name cell: an empty cell is filled. Forms without numbered
                    ' cells, and 0502, append a line. Form 0109 overwrites. Forms 0901 and 0907
                    ' keep the existing name.
                    If .GetText(SkRow, SkCol) = "" Then
                        .Cells(SkRow, SkCol).Value = Trim$(SK_Name)
                    Else
                        If SkInTa상병반복 = False Or CertAttrRecord.Form = "0502" Then
                            .Cells(SkRow, SkCol).Value = .Cells(SkRow, SkCol).Value & vbCrLf & Trim$(SK_Name)
                        Else
                            If CertAttrRecord.Form = "0109" Then
                                .Cells(SkRow, SkCol).Value = Trim$(SK_Name)
                                ResultStr = True
                            End If
                        End If
                    End If

                    If CertAttrRecord.Form = "0109" Then
                        JinryoDateCopy("dt진료기간4", "dt진료기간5", "dt진료기간6", "dt진료기간7")
                    End If
                End If
            End If
        End With

        Return True

    End Function

    ''' <summary>
    ''' Checking clears the chart fields and locks the patient group. Unchecking only unlocks it and
    ''' leaves the fields as they are.
    ''' </summary>
    Private Sub chkAll_CheckedChanged(sender As Object, e As EventArgs) Handles chkAll.CheckedChanged
        If chkAll.Checked Then
            txtChartSet(True, "", "", "")
            grpInjuk.Enabled = False
        Else
            grpInjuk.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Runs only after loading is finished and when BalhangValueChange allows it. It reloads doctor
    ''' and hospital data and keeps the history grid.
    ''' </summary>
    Private Sub cmbJinchal_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbJinchal.SelectedIndexChanged
        If FormLoad = True Then
            If BalhangValueChange Then
                InfoSet(HisLoad:=False, HistoryClear:=False)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Both Chart and Yuhyung must be non-empty to load a patient. Otherwise only doctor and
    ''' hospital data are refreshed, with the doctor code taken from the first two characters of the
    ''' combo.
    ''' </summary>
    Private Sub InfoSet(Optional Chart As String = "", Optional Yuhyung As String = "",
                        Optional HisLoad As Boolean = True, Optional HistoryClear As Boolean = True)
        Dim CerLoadState As Boolean
        Dim SaupNum As Integer


        If sprForm.Sheets(0).RowCount = 0 Then Exit Sub

        CerLoadState = IIf(Chart = "" Or Yuhyung = "", False, True)

        ' The issue date in yyyyMMdd form decides which doctors are valid in JinchalInfoSeek
        ' below.
        CertAttrRecord.Ymd = Format(dtpBalhang.Value, "yyyyMMdd")

        If CerLoadState Then '// 해당사항 데이타 조회
            '// InjukLoad -> Action -> HospitalInfoset

            InjukSeek(Chart, Yuhyung, LoadJinchal, bChk전화번호에휴대전화번호불러오기.Checked, JinryoYmd)
            ' Users whose Bu is "06" keep their own doctor code instead of the loaded one.
            If CerUserRecord.Bu = "06" Then
                CertAttrRecord.Jinchal = CerUserRecord.Jinchal
            End If
        Else
            '// 날짜가 변경될 변경된 발행날짜의 의사리스트를 뽑아낸다.
            hInfoClear()
            CertAttrRecord.Jinchal = Microsoft.VisualBasic.Left(cmbJinchal.Text, 2)

        End If

        ' If the doctor is not valid on the issue date, the combo's doctor is used and the lookup
        ' runs again, with its result ignored. On success the combo text is set with FormLoad off,
        ' so its change handler does not call InfoSet again.
        If JinchalInfoSeek(CertAttrRecord.Jinchal, CertAttrRecord.Ymd) = False Then
            '// 기존의사를 조회할 수 없는 경우? 강제발생기간 무시하고 넣는다.
            CertAttrRecord.Jinchal = Microsoft.VisualBasic.Left(cmbJinchal.Text, 2)
            JinchalInfoSeek(CertAttrRecord.Jinchal, CertAttrRecord.Ymd)
        Else
            FormLoad = False
            cmbJinchal.Text = CertAttrRecord.Jinchal & " " & CertAttrRecord.DoctorMyung
            FormLoad = True
        End If

        ' An empty or Nothing Saup picks row 1 of WKSREC.
        SaupNum = getSaupNum(Trim$(If(CertAttrRecord.Saup, "")))

        CertAttrRecord.Yoyangkiho = WKSREC(SaupNum).Yoyangno
        CertAttrRecord.SaupNo = WKSREC(SaupNum).SaupNo
        CertAttrRecord.Daepyo = WKSREC(SaupNum).Daepyo
        CertAttrRecord.HosPost = WKSREC(SaupNum).PostNo '1001에서 받은 우편번호 입력, 인쇄에서 Format.
        CertAttrRecord.HosEmail = WKSREC(SaupNum).EmailAddr
        CertAttrRecord.HosTel = WKSREC(SaupNum).TelNo  '0812보건소번호 suRec에서 꺼냄
        CertAttrRecord.HosFax = WKSREC(SaupNum).FaxNo

        Select Case CertAttrRecord.Form
            ' These forms take the name and address from kSetup16/kSetup17. All others join Myung1
            ' and Myung2 and use Address.
            Case "0102", "0112", "0115", "0116", "0402"  '보건소 발행 서식
                CertAttrRecord.HosName = WKSREC(SaupNum).kSetup16  '1108 지역보건의료원
                CertAttrRecord.HosJuso = WKSREC(SaupNum).kSetup17
            Case Else  '병원
                CertAttrRecord.HosName = WKSREC(SaupNum).Myung1 & WKSREC(SaupNum).Myung2
                CertAttrRecord.HosJuso = WKSREC(SaupNum).Address
        End Select

        ' Patient attributes go to the sheet only when a patient was loaded, after filling in a
        ' blank Version. Hospital attributes are pushed on every call.
        If CerLoadState Then
            If CertAttrRecord.Version = "" Then
                FormVersionChk(CertAttrRecord.Form, CertAttrRecord.Version)
            End If
            CertificateController.FormAttrPInfoSet(sprForm, CertAttrRecord, CertAttrRecord.Form, CertAttrRecord.Version, False, False)
        End If

        CertificateController.FormAttrHInfoSet(sprForm, CertAttrRecord.Form, CertAttrRecord.Version, CertAttrRecord, False)

        If HisLoad Then
            Patient_ALLHistory(Chart)
        Else
            If HistoryClear Then
                sprAllHistory.Sheets(0).RowCount = 0
            End If
        End If

    End Sub

    ''' <summary>
    ''' Empty text gives 1. Other text goes through Val then CInt, so "02" gives 2 and "abc" gives
    ''' 0.
    ''' </summary>
    Private Function getSaupNum(saup As String) As Integer
        Dim returnVal As Integer

        If saup = "" Then
            returnVal = 1
        Else
            returnVal = CInt(Val(saup))

        End If

        Return returnVal
    End Function

    Private Sub IbSearch()
        Dim R As Integer = -1
        Dim C As Integer = -1
        Dim Chart As String = ""
        Dim Yuhyung As String = ""
        Dim Suname As String
        Dim ResultText As String
        Dim TeDays As String()
        Dim Clss As Object

        With sprForm.Sheets(0)
            If .RowCount = 0 Then Exit Sub

            ' R and C start at -1, so the chart cell is read only when the seek found the
            ' attribute.
            FormAttrSeek(CertAttrRecord.Form, CertAttrRecord.Version, "lb차트번호", "", R, C, "", False, "")

            If R <> -1 Or C <> -1 Then
                Chart = .Cells(R, C).Value
            End If
        End With

        Clss = DllReflection("pelnodexSeek.dll", "clsSeek")
        ' The search object is created late-bound from the DLL. If the first call with True fails,
        ' Chart is cleared and the search is repeated with False. Chart and TeDays are then read
        ' as the results.
        If Clss.IbSearch(modCommon.WSREC, modCommon.WKSREC, modCommon.DbConnection, "", "차트=", Chart, "01", "", True, TeDays, True) = False Then
            Chart = ""
            Clss.IbSearch(modCommon.WSREC, modCommon.WKSREC, modCommon.DbConnection, "", "차트=", Chart, "01", "", False, TeDays, True)
        End If
        Clss = Nothing

        ' Stops when no TeDays came back and Chart is blank or exactly eight characters.
        If (Len(Trim(Chart)) = 8 Or Trim(Chart) = "") And TeDays Is Nothing Then
            Exit Sub
        End If

        If TeDays IsNot Nothing Then
            IbTeDaysAdd(TeDays)
        Else
            ' OrElse shows the confirmation only when a different patient is already loaded.
            ' Cancel leaves the current patient in place.
            If CertAttrRecord.Chart = "" OrElse CertAttrRecord.Chart = Microsoft.VisualBasic.Left(Chart, 8) OrElse Msg("다른 환자를 선택하였습니다. 인적사항을 변경하시겠습니까?", MessageBoxButtons.OKCancel, 1, "") <> DialogResult.Cancel Then
                ' The first eight characters are the patient key. Characters 11–18 and 19–26 of a
                ' longer result go to IbSearchAdd as two further values.
                Yuhyung = Microsoft.VisualBasic.Left(Chart, 8)

                ResultText = SeekFormType(Yuhyung)
                Suname = SunameSeek(Yuhyung)

                Call InjukSetting(Yuhyung, ResultText, Suname)

                '치매 이관 과정에서 진료기간 자동입력일 경우 발생
                IbSearchAdd(Mid(Chart, 11, 8), Mid(Chart, 19, 8))
            End If
        End If
    End Sub

    ''' <summary>
    ''' The order matters here. The form is cleared first unless InitPass is set. InfoSet must fill
    ''' CertAttrRecord before the chart fields, the history for the first four characters of
    ''' cmbGubun and the applicant fields read from it.
    ''' </summary>
    Private Sub InjukSetting(Chart As String, Yuhyung As String, Suname As String, Optional InitPass As Boolean = False)
        '//이전환자 값 클리어후 설정
        If InitPass = False Then
            Attrinit(CertAttrRecord.Form, CertAttrRecord.Version, "0", False, False)    '// 인적사항 제외 정상양식 모드
        End If

        InfoSet(Chart, Yuhyung)

        ' Unchecking raises CheckedChanged only if the box was checked, which unlocks the patient
        ' group again.
        chkAll.Checked = False
        txtChartSet(False, Chart, Yuhyung, Suname)

        History(Microsoft.VisualBasic.Left(cmbGubun.Text, 4), False)

        SinchungUserRead()
    End Sub

    Private Sub SinchungUserRead()
        ' A Nothing Suname counts as blank. The applicant defaults to the patient with
        ' relationship "본인"; otherwise both fields are cleared.
        If Trim$(If(CertAttrRecord.Suname, "")) <> "" Then
            txtSinchungUser.Text = CertAttrRecord.Suname
            txtRelationship.Text = "본인"
        Else
            txtSinchungUser.Text = ""
            txtRelationship.Text = ""
        End If
    End Sub


End Class
