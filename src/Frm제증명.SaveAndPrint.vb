' Handles the toolbar and menu commands of the certificate form: each click is routed by its
' caption, which opens a helper form or saves an option. Options are stored in two places: local
' My.Settings, or entries under "JJM" in BaseListR, which SettingLoad reads back into the check
' items. Save checks rights and input in a fixed order, then saves the form list, may print, and
' resets the screen. Printing draws the hospital seal on a cloned sheet, prints it and logs the
' issue. Other handlers reload a form at an older or newer version found in the certificateform
' table.
Imports GrapeCity.Win.Editors
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars
Imports DevComponents.DotNetBar
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
Imports FarPoint.Win
Imports pelnodexControls
Imports pelnodexModCommon
Imports MySql.Data.MySqlClient

Imports ralrito.CertificateController


Partial Public Class Frm제증명
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    '''  MySetting에 체크유무확인
    ''' </summary>
    Private Sub MySettingsRead()
        '상병내역 불러오기 제한(진료실)
        If My.Settings.SKCodeRead Then
            bChk상병내역불러오기제한.Checked = True
        Else
            bChk상병내역불러오기제한.Checked = False
        End If
        '주민번호뒷자리출력설정
        If CBool(My.Settings.JuminCheck) Then
            ' CBool lets JuminCheck be stored as any value convertible to Boolean; the check item
            ' simply mirrors it.
            bChk주민번호뒷자리출력설정.Checked = True
        Else
            bChk주민번호뒷자리출력설정.Checked = False
        End If
    End Sub

    Private Sub BarManager1_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarManager1.ItemClick
            ' All spaces are removed from the caption before matching, so a caption of "기본값 저장"
            ' still hits "기본값저장"; Case labels must therefore be written without spaces, and a
            ' caption matching no label does nothing.
            Dim ItemCaption As String = Replace(e.Item.Caption, " ", "")
            Select Case ItemCaption
                Case "제증명발행대장"
                CerlistLoad()
                Case "사용자별서식관리"
                CerUserFormLoad()
            Case "서식다운로드"
                CertificateFormDownload()
            Case "기본값저장"
                KibonLoad()
            Case "원본대조필인출력여부설정"

            Case "서식별출력설정"
                CertPrintSetLoad()
            Case "병명과거력연속입력"
                ' These three options go to My.Settings, which is kept per user on this machine;
                ' the options passed to ChkSettingChanged are written to the shared BaseListR
                ' "JJM" entries instead.
                bChkSkChanged()
            Case "상병내역불러오기제한(진료실)"
                bChkSKListRead()
            Case "주민번호뒷자리출력설정"
                JuminCheckChanged()
            Case "서식컬러출력하기"
                ' The check item itself is passed so ChkSettingChanged can pick the BaseListR key
                ' from its Name.
                ChkSettingChanged(bChk서식컬러출력하기)
            Case "기본프린터설정"
                KibonPrintLoad()
            Case "의사사인이미지불러오기"
                ChkSettingChanged(bChk의사사인이미지불러오기)
            Case "의사직인이미지불러오기"
                ChkSettingChanged(bChk의사직인이미지불러오기)
            Case "병원직인이미지출력하기"
                ChkSettingChanged(bChk병원직인이미지출력하기)
            Case "전화번호에휴대전화번호불러오기"
                ChkSettingChanged(bChk전화번호에휴대전화번호불러오기)
            Case "진료기간에입원일자불러오기"
                ChkSettingChanged(bChk진료기간에입원일자불러오기)
            Case "진료기간에입원일자불러오지않기"
                ChkSettingChanged(bChk진료기간에입원일자불러오지않기)
            Case "확인서진단일자현재일로세팅"
                ChkSettingChanged(bChk확인서진단일자현재일로세팅)
            Case "환자의상병내역불러오기"
                ChkSettingChanged(bChk환자의상병내역불러오기)
            Case "출력시빈상병,소견사선처리"
                ChkSettingChanged(bChk출력시빈상병소견사선처리)
            Case "영문서식에연월일영문형태표시"
                ChkSettingChanged(bChk영문서식에연월일영문형태표시)
            Case "퇴원환자의최근입원기간불러오기(외래)"
                ChkSettingChanged(bChk퇴원환자의입원기간불러오기)
            Case "새로저장을발행일자로저장"
                ChkSettingChanged(bChk새로저장을발행일자로저장)
            Case "새로저장시출력여부메시지실행"
                ChkSettingChanged(bChk새로저장시출력여부메시지실행)
            Case "일반채용신검서식에판정일추가"
                ChkSettingChanged(bChk일반채용신검서식에판정일추가)
            Case "확인서서식들의상병칸제거"
                ChkSettingChanged(bChk확인서상병칸제거)
            Case "장기요양의사소견서발병시기를텍스트로"
                ChkSettingChanged(bChk장기요양의사소견서발병시기를텍스트로)
            Case "최종진단을기본값으로설정(수술,입원확인서)"
                ChkSettingChanged(bChk최종진단을기본값으로)
        End Select
    End Sub
    ''' <summary>
    ''' 제증명발행대장
    ''' </summary>
    Private Sub CerlistLoad()
        Dim Cerform As New Frm제증명발행대장
        ' Show is modeless, so this returns at once and nothing here waits for the ledger window.
        Cerform.Show()
    End Sub

    ''' <summary>
    ''' 사용자별 서식관리
    ''' </summary>
    Private Sub CerUserFormLoad()
        Dim Cerform As New FrmCerUsersForm
        ' ShowDialog blocks until the user-form manager closes, so the rights and form list below
        ' are rebuilt from whatever was changed there.
        Cerform.ShowDialog()

        _auth.SetAuth(CerUserRecord.ID)
        Dim SendFlag As Boolean = False

        ' UCase makes the match case-insensitive, e.g. "administrator" or "@super" both set
        ' SendFlag; every other ID rebuilds the list with False.
        If UCase(CerUserRecord.ID) = "ADMINISTRATOR" Or UCase(CerUserRecord.ID) = "@SUPER" Then
            SendFlag = True
        End If

        MakeFormList("", SendFlag, "")
    End Sub

    ''' <summary>
    ''' 서식다운로드
    ''' </summary>
    Private Sub CertificateFormDownload()
        Dim form As New Frm서식다운로드
        form.Show()
    End Sub

    ''' <summary>
    ''' 기본값 저장
    ''' </summary>
    Private Sub KibonLoad()
        Dim Cerform As New Frm기본값저장
        Cerform.Show()
    End Sub
    ''' <summary>
    ''' 서식별 출력설정
    ''' </summary>
    Private Sub CertPrintSetLoad()
        '서식별 출력설정 Form을 Modal노출
        Dim sbForm As New FrmCertPrintSet
        sbForm.ShowDialog()
        ' Runs only after the modal dialog closes, so per-form print settings edited there take
        ' effect right away.
        CertSettingLoad()

    End Sub

    ''' <summary>
    ''' 현재 서식 내의 질병과 소견을 연속입력할 수 있게 한다
    ''' </summary>
    Private Sub bChkSkChanged()
        ' Writes only while FormLoad is True; a change of the check item while it is False is not
        ' saved.
        If FormLoad Then
            Dim setting As My.MySettings = My.Settings   ' every setting is written on Save: a second instance's value would be overwritten by the next option saved
            setting.skHistoryNotClose = bChk병명과거력연속입력.Checked
            setting.Save()
        End If
    End Sub

    ''' <summary>
    ''' 상병내역 조회 제한(진료실) 체크여부
    ''' </summary>
    Private Sub bChkSKListRead()
        ' The setting is written and saved at once, so MySettingsRead shows the same state the
        ' next time the form opens.
        If Not bChk상병내역불러오기제한.Checked Then
            My.Settings.SKCodeRead = False
        Else
            My.Settings.SKCodeRead = True
        End If
        My.Settings.Save()

    End Sub

    ''' <summary>
    ''' 주민번호뒷자리출력설정
    ''' </summary>
    Private Sub JuminCheckChanged()
        ' ChkJuminPrintchk is kept in step with the option because Save and the print routines
        ' read ChkJuminPrintchk, not the menu item.
        If Not bChk주민번호뒷자리출력설정.Checked Then
            ChkJuminPrintchk.Checked = False
            My.Settings.JuminCheck = False
        Else
            ChkJuminPrintchk.Checked = True
            My.Settings.JuminCheck = True
        End If
        My.Settings.Save()
    End Sub

    Private Sub KibonPrintLoad()
        Dim sbForm As New frm제증명설정
        sbForm.ShowDialog()
    End Sub


    '****************************화면저장, 화면초기화

    Private Sub bEdit서식조회시작일자설정_EditValueChanged(sender As Object, e As EventArgs) Handles bEdit서식조회시작일자설정.EditValueChanged
        ' Both the value change and the hiding of the editor call SearchDateSet, so the value is
        ' stored even when the editor is closed without a change event.
        SearchDateSet()
    End Sub

    Private Sub bEdit서식조회시작일자설정_HiddenEditor(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles bEdit서식조회시작일자설정.HiddenEditor
        SearchDateSet()
    End Sub

    Private Sub SearchDateSet()
        ' Only a number or a blank value is stored: "30" is saved, "" or Nothing (turned into ""
        ' by & "") clears it, and "abc" is ignored.
        If IsNumeric(bEdit서식조회시작일자설정.EditValue) Or Trim(bEdit서식조회시작일자설정.EditValue & "") = "" Then
            SearchDateSettingSave(bEdit서식조회시작일자설정.EditValue)
        End If
    End Sub

    Private Sub dBtnSave_Click(sender As Object, e As EventArgs) Handles dBtnSave.Click
        Save("")
    End Sub

    Private Sub bBtn새로저장_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles bBtn새로저장.ItemClick
        ' "N" marks a new save; the suspended-doctor check, the print prompt and the value passed
        ' to YeonNoCheck and FormListSave depend on it.
        Save("N")
    End Sub

    Private Sub Btn화면저장_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btn화면저장.ItemClick
        ' Layout is stored and cleared under the same LAYOUT_KEY, so the two buttons act on one
        ' saved layout.
        SaveLayout(Me, LAYOUT_KEY)
    End Sub

    Private Sub Btn화면초기화_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btn화면초기화.ItemClick
        ClearLayout(Me, LAYOUT_KEY)
    End Sub

    Private Sub Save(Gubun As String)
        ' With no form loaded, Save leaves silently; controls are not disabled yet, so nothing
        ' needs restoring.
        If Trim(CertAttrRecord.Form & "") = "" Then
            Exit Sub
        End If

        If Not FormAuthCheck(CertAttrRecord.Form, "저장") Then
            Msg(CerUserRecord.Name & "님은 " & CertAttrRecord.FormName & " 서식의 `저장`권한이 없습니다.!!" & vbNewLine & vbNewLine & "권한관리자에게 문의하세요.!!")
            Exit Sub
        End If

        ' Only Chart is tested; when it is blank the message is shown, but SinchungUserRead and
        ' ControlsEnable(True) at the end still run.
        If Trim(CertAttrRecord.Chart) = "" Then
            Msg("연번호, 병록번호, 진단일은 반드시 입력을 하십시오.")
        Else

            ' From here every early Exit Sub re-enables the controls itself, because it skips the
            ' ControlsEnable(True) at the end.
            ControlsEnable(False)

            If Gubun = "N" Then
                If DoctorjungjiCheck(CertAttrRecord.Jinchal, CertAttrRecord.DoctorName, CertAttrRecord.Meonheo) Then
                    Msg("사용중지된 의사의 서식입니다. 새로 저장할 수 없습니다.")
                    ControlsEnable(True)
                    Exit Sub
                End If
            End If

            ' The extension-day limit is checked only for form "0901".
            If CertAttrRecord.Form = "0901" Then
                If Not YeonjangDayCheck() Then
                    Msg("연장신청일수는 90일을 초과할 수 없습니다." & vbNewLine & "확인하여 수정해주세요.")
                    ControlsEnable(True)
                    Exit Sub
                End If
            End If

            If Not YeonNoCheck(Gubun) Then
                Msg("연번호가 기존 연번호보다 작거나 자리수가 맞지 않습니다." & vbNewLine & "연번호를 확인해주세요.")
                ControlsEnable(True)
                Exit Sub
            End If

            '주민번호 처리
            JuminChange(sprForm.Sheets(0), CertAttrRecord.Form, CertAttrRecord.Version, ChkJuminPrintchk.Checked)

            ' A failed FormListSave stops the sequence before printing, birthInfoSend and the
            ' screen reset.
            If Not FormListSave(Gubun) Then
                ControlsEnable(True)
                Exit Sub
            End If

            ' The prompt appears only for a new save while "newsaveprint" is set, which is the key
            ' bChk새로저장시출력여부메시지실행 toggles; printing happens before Attrinit and InfoSet reset the
            ' record and screen.
            If Gubun = "N" And BaseListR.Exists("JJM", "newsaveprint") Then
                If Msg("저장한 서식을 출력하시겠습니까?", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
                    FormPrint()
                End If
            End If

            If CertAttrRecord.Form = "0401" Then
                birthInfoSend()
            End If


            ' Left takes at most four characters of the combo text; a shorter text is passed
            ' whole.
            History(Microsoft.VisualBasic.Left(cmbGubun.Text, 4), False)
            Attrinit(CertAttrRecord.Form, CertAttrRecord.Version, "0", True, False)
            InfoSet("", "", False, True)
        End If

        ' Also runs when Chart was blank, so the applicant data is re-read on every path that gets
        ' past the rights check.
        SinchungUserRead()
        ControlsEnable(True)
    End Sub

    Private Sub FormPrint()
        Dim setting = New My.MySettings
        Dim PrinterName As String = Trim(setting.mainPrinterName)



        Dim UserID As String = Trim(txtSinchungUser.Text & "")
        Dim Relationship As String = Trim(txtRelationship.Text & "")

        ' Each pass of the loop is a full PrtSet print; with a count of 0 nothing prints, yet
        ' CerListSave below still logs a count of 0.
        Dim prtCount As Integer = iiMaesu.Value

        For i As Integer = 1 To prtCount
            PrtSet(sprForm, CertAttrRecord, PrinterName, ChkJuminPrintchk.Checked, chkWonbon.Checked, False)
        Next

        ' Logged once after the loop with the total count, not once per copy.
        Print.CerListSave(CertAttrRecord, CerUserRecord, prtCount, ChkJuminPrintchk.Checked, UserID, Relationship)

    End Sub
    ''' <summary>
    ''' Prints a copy of the active sheet so the seal image and print-time changes do not alter the
    ''' sheet on screen; the Print object reads the jumin, title, original-copy and diagonal-line
    ''' check boxes and the printer name from settings.
    ''' </summary>
    Public Sub PrtSet(ByVal sprObj As FpSpread, tcaR As CAttrRecord, Optional ByVal PrinterName As String = "", Optional JuminPrintchk As Boolean = False, Optional WonBonPrint As Boolean = True, Optional ColorPrint As Boolean = False)
        '' '' sprForm관련 입력값들을 출력시트로 복제
        Dim sheet As New FarPoint.Win.Spread.FpSpread
        ' Only the active sheet is cloned, so the Print object works on sheet.Sheets(0).
        sheet.Sheets.Add(sprObj.ActiveSheet.Clone)

        Dim setting = New My.MySettings

        ''서식마다 독립적인 클래스를 이용하는 형태로 변경
        Dim Form간편서식 = New Print(sheet.Sheets(0), tcaR.Form, tcaR.Version, tcaR.Jumin, ChkJuminPrintchk.Checked, Trim(setting.mainPrinterName & ""), chkSamangTitle.Checked, chkWonbon.Checked, bChk출력시빈상병소견사선처리.Checked)

        '출력시트에 직인이미지를 그린다
        HospitalJikIn(sheet, True)

        Form간편서식.PrintOut(Nothing)

        '출력후 다시 쉬트에서 직인 이미지 제거
        HospitalJikIn(sprForm, False)
        sheet.Dispose()
    End Sub

    Private Sub HospitalJikIn(spread As FarPoint.Win.Spread.FpSpread, Optional printSet As Boolean = False)

        ' Uses CertAttrRecord rather than the record passed to PrtSet, and does nothing when no
        ' form is loaded.
        If CertAttrRecord.Form Is Nothing Then
            Exit Sub
        End If

        ' With "hosjikset" set, the choice is per form: the seal is drawn for each form not in
        ' hosJikSetList. Without it, the single check item decides for all forms.
        If BaseListR.Exists("jjm", "hosjikset") Then
            If Not CerSetList.hosJikSetList.Contains(CertAttrRecord.Form) Then
                HospitalJikShape(spread, CertAttrRecord.Form, CertAttrRecord.Version, "tx병원직인", CertAttrRecord.HideHeight, printSet)
            End If
        Else
            If bChk병원직인이미지출력하기.Checked Then
                HospitalJikShape(spread, CertAttrRecord.Form, CertAttrRecord.Version, "tx병원직인", CertAttrRecord.HideHeight, printSet)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Each check item is set to whether its key is in BaseListR "JJM"; the key strings must match
    ''' those written in ChkSettingChanged. The diagonal-line item is read from
    ''' BaseListR.제증명.diagonalLine instead of Exists.
    ''' </summary>
    Private Sub SettingLoad()
        '병원 서식 체크 옵션
        bChk의사사인이미지불러오기.Checked = BaseListR.Exists("JJM", "docsign")
        bChk전화번호에휴대전화번호불러오기.Checked = BaseListR.Exists("JJM", "tel")
        bChk진료기간에입원일자불러오기.Checked = BaseListR.Exists("JJM", "Ibdate")
        bChk진료기간에입원일자불러오지않기.Checked = BaseListR.Exists("JJM", "dontdate")
        bChk확인서진단일자현재일로세팅.Checked = BaseListR.Exists("JJM", "hwakdate")
        bChk환자의상병내역불러오기.Checked = BaseListR.Exists("JJM", "jinryosklist")
        bChk의사직인이미지불러오기.Checked = BaseListR.Exists("JJM", "docjik")
        bChk병원직인이미지출력하기.Checked = BaseListR.Exists("JJM", "hospitaljik")
        bChk영문서식에연월일영문형태표시.Checked = BaseListR.Exists("JJM", "dateenglish")
        bChk퇴원환자의입원기간불러오기.Checked = BaseListR.Exists("JJM", "ibymdload")
        bChk출력시빈상병소견사선처리.Checked = BaseListR.제증명.diagonalLine
        bChk서식컬러출력하기.Checked = BaseListR.Exists("JJM", "colorprint")
        bChk새로저장을발행일자로저장.Checked = BaseListR.Exists("JJM", "newsave")
        bChk새로저장시출력여부메시지실행.Checked = BaseListR.Exists("JJM", "newsaveprint")
        bChk일반채용신검서식에판정일추가.Checked = BaseListR.Exists("JJM", "dicisionday")
        bChk확인서상병칸제거.Checked = BaseListR.Exists("JJM", "ibwonskhide")
        bChk장기요양의사소견서발병시기를텍스트로.Checked = BaseListR.Exists("JJM", "jangkitext")
        bChk최종진단을기본값으로.Checked = BaseListR.Exists("JJM", "jindankibon")
    End Sub

    Private Sub ChkSettingChanged(ChkBox As DevExpress.XtraBars.BarCheckItem)

        ' Same FormLoad guard as bChkSkChanged, so setting Checked in code while FormLoad is False
        ' writes nothing.
        If FormLoad Then
            Dim Gubun As String = ""
            Select Case ChkBox.Name
                Case bChk서식컬러출력하기.Name
                    Gubun = "colorprint"
                Case bChk의사사인이미지불러오기.Name
                    Gubun = "docsign"
                Case bChk의사직인이미지불러오기.Name
                    Gubun = "docjik"
                Case bChk병원직인이미지출력하기.Name
                    Gubun = "hospitaljik"
                Case bChk전화번호에휴대전화번호불러오기.Name
                    Gubun = "tel"
                Case bChk진료기간에입원일자불러오기.Name
                    Gubun = "Ibdate"
                Case bChk진료기간에입원일자불러오지않기.Name
                    Gubun = "dontdate"
                Case bChk확인서진단일자현재일로세팅.Name
                    Gubun = "hwakdate"
                Case bChk환자의상병내역불러오기.Name
                    Gubun = "jinryosklist"
                Case bChk출력시빈상병소견사선처리.Name
                    Gubun = "diagonalline"
                Case bChk영문서식에연월일영문형태표시.Name
                    Gubun = "dateenglish"
                Case bChk퇴원환자의입원기간불러오기.Name
                    Gubun = "ibymdload"
                Case bChk새로저장을발행일자로저장.Name
                    Gubun = "newsave"
                Case bChk새로저장시출력여부메시지실행.Name
                    Gubun = "newsaveprint"
                Case bChk일반채용신검서식에판정일추가.Name
                    Gubun = "dicisionday"
                Case bChk확인서상병칸제거.Name
                    Gubun = "ibwonskhide"
                Case bChk장기요양의사소견서발병시기를텍스트로.Name
                    Gubun = "jangkitext"
                Case bChk최종진단을기본값으로.Name
                    Gubun = "jindankibon"
            End Select

            ' A checked item adds its key to "JJM" and an unchecked one deletes it;
            ' BaseListDataRead then reloads the base list so later Exists calls see the change.
            If ChkBox.Checked Then  '체크 되면공통기초자료항목에 추가
                BaseListR.Replace("JJM", Gubun)
            Else
                BaseListR.Delete("JJM", Gubun)
            End If
            BaseListDataRead()
        End If
    End Sub

    Private Sub sBtn이전서식불러오기_Click(sender As Object, e As EventArgs) Handles sBtn이전서식불러오기.Click


        Dim PreVersion As String = ""
        ' The tag is read before the form is reloaded and later split into three parts for
        ' InjukSetting.
        Dim juminInfo As String = Trim(sBtn이전서식불러오기.Tag & ""),
        form As String

        form = CertAttrRecord.Form


        ' Only forms "0205" and "0918" have a cutoff; for any other form PreVersion stays empty
        ' and the handler exits.
        Select Case form
            Case "0205"

                PreVersion = PreVersionRead(CertAttrRecord.Form, "20230111", "<=")

            Case "0918"

                PreVersion = PreVersionRead(CertAttrRecord.Form, "20220119", "<=")

        End Select

        If PreVersion = "" Then
            Exit Sub
        End If

        OneFormLoad(sprForm, CertAttrRecord.Form, CertAttrRecord.FormName, CertAttrRecord, PreVersion, True)
        Attrinit(CertAttrRecord.Form, PreVersion, "0", False, False)

        If juminInfo <> "" Then
            Dim jumin1, jumin2, JuminChk As String
            ' Fixed positions: a 12-character tag gives jumin1 = characters 1–8, jumin2 =
            ' characters 9–10 and JuminChk = characters 11–12.
            jumin1 = Microsoft.VisualBasic.Left(juminInfo, 8)
            jumin2 = Mid(juminInfo, 9, 2)
            JuminChk = Mid(juminInfo, 11)
            InjukSetting(jumin1, jumin2, JuminChk, False)
        End If


    End Sub
    ''' <summary>
    ''' Returns the highest cf_version of the form that satisfies the comparison. Form and
    ''' PreVersion pass through MySqlHelper.EscapeString, while Gubun is placed as the operator, so
    ''' callers pass "&lt;=" or "&gt;=". Example: versions 20200101, 20230111, 20240101 with "&lt;="
    ''' and "20230111" give 20230111.
    ''' </summary>
    Private Function PreVersionRead(Form As String, PreVersion As String, Gubun As String) As String

        Dim SQL As String,
        dt As DataTable,
        Version As String

        SQL = $"
SELECT cf_version FROM certificateform 
WHERE cf_form = '{MySqlHelper.EscapeString(Form)}' AND cf_version {Gubun} '{MySqlHelper.EscapeString(PreVersion)}' 
ORDER BY cf_version DESC LIMIT 1
"
        dt = My_SELECT(DbConnection, SQL, WSREC.DBDir)

        ' No matching row gives "", which callers treat as a signal to do nothing.
        If dt.Rows.Count > 0 Then
            Version = CStr(dt.Rows(0).Item("cf_version"))
        Else
            Version = ""
        End If
        dt.Dispose()
        Return Version
    End Function

    ''' <summary>
    ''' Reloads "0205" or "0918" at the highest version at or above the current one, only while the
    ''' previous-form button is visible; when the current version is already the newest, the query
    ''' returns it and the same version is reloaded.
    ''' </summary>
    Private Sub LastestVersionLoad()

        Dim PreVersion As String = ""


        If CertAttrRecord.Form = "0205" Or CertAttrRecord.Form = "0918" Then
            If sBtn이전서식불러오기.Visible = True Then

                Dim juminInfo As String = Trim(sBtn이전서식불러오기.Tag & "")
                Select Case CertAttrRecord.Form

                    Case "0205"

                        PreVersion = PreVersionRead(CertAttrRecord.Form, CertAttrRecord.Version, ">=")
                    Case "0918"
                        PreVersion = PreVersionRead(CertAttrRecord.Form, CertAttrRecord.Version, ">=")

                End Select

                If PreVersion = "" Then
                    Exit Sub
                End If

                OneFormLoad(sprForm, CertAttrRecord.Form, CertAttrRecord.FormName, CertAttrRecord, PreVersion, True)
                Attrinit(CertAttrRecord.Form, PreVersion, "0", False, False)

                ' Re-applies the saved jumin parts after the reload, using the same split as
                ' sBtn이전서식불러오기_Click.
                If juminInfo <> "" Then
                    Dim jumin1, jumin2, JuminChk As String
                    jumin1 = Microsoft.VisualBasic.Left(juminInfo, 8)
                    jumin2 = Mid(juminInfo, 9, 2)
                    JuminChk = Mid(juminInfo, 11)
                    InjukSetting(jumin1, jumin2, JuminChk, False)
                End If
            End If
        End If
    End Sub
End Class
