' Button handlers for the certificate form. Most of them read or fill cells on the first sheet of
' sprForm for the form in CertAttrRecord, and they find each cell's Row and Col through
' FormAttrSeek. Patient, diagnosis, surgery and visit lookups run through clsSeek, which is loaded
' by reflection from pelnodexSeek.dll, or through modal history forms. Delete and print are both
' gated by FormAuthCheck. Around their work they call ControlsEnable(False) and then
' ControlsEnable(True). Before either ends, they refresh the history list and reinitialise the
' form through History and Attrinit.
Imports pelnodexModCommon

Partial Public Class Frm제증명
    Inherits DevComponents.DotNetBar.OfficeForm

#Region "이벤트"

    ''' <summary>
    ''' A patient can only be picked after a certificate form is loaded, which the sheet Tag shows,
    ''' and after the doctor is set, which means Saup is above zero.
    ''' </summary>
    Private Sub sBtnInjukSeek_Click(sender As Object, e As EventArgs) Handles sBtnInjukSeek.Click
        Dim IpwonDate, InjukKey As String
        Dim YuhyungCode As String = ""

        If sprForm.Sheets(0).Tag Is Nothing Then
            Msg("제증명을 먼저 선택하세요!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        If Val(CertAttrRecord.Saup) <= 0 Then
            Msg("주치의를 먼저 선택하세요!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        sBtnInjukSeek.Enabled = True

        Dim tmp = DllReflection("pelnodexSeek.dll", "clsSeek")

        ' Forms 0504 and 0505 search by insurance type "07", and 0502, 0901 and 0907 search by
        ' "05". Every other form searches by patient name with an empty filter. The selection is
        ' read back from YuhyungCode afterwards.
        Select Case CertAttrRecord.Form
            Case "0502", "0504", "0505", "0901", "0907"
                If CertAttrRecord.Form = "0504" Or CertAttrRecord.Form = "0505" Then
                    YuhyungCode = "07"
                Else
                    YuhyungCode = "05"
                End If
                tmp.InjukSearch(WSREC, DbConnection, "보험유형", YuhyungCode, "")

            Case Else
                tmp.InjukSearch(WSREC, DbConnection, "수진자명", YuhyungCode, "")

        End Select

        ' A blank result, such as a cancelled search, changes nothing. Otherwise the string is
        ' split into 8 characters, then 2, then the rest. For example, a 14-character result gives
        ' the parts at positions 1–8, 9–10 and 11–14.
        If Trim(YuhyungCode) <> "" Then
            IpwonDate = Strings.Left(YuhyungCode, 8)
            InjukKey = Mid(YuhyungCode, 9, 2)
            Dim Chart = Mid(YuhyungCode, 11)
            InjukSetting(IpwonDate, InjukKey, Chart, False)
            JinryoSkListRead(CertAttrRecord.Chart, CertAttrRecord.Yuhyung)

            ' Only these seven forms also fill their IbSearchAdd data. The combined selection
            ' string is kept in the previous-form button's Tag.
            Select Case CertAttrRecord.Form
                Case Is = "0201", "0202", "0206"
                    Call IbSearchAdd("", "")
                Case Is = "0501", "0503", "0504", "0505"
                    Call IbSearchAdd("", "")
            End Select
            Call BalHangCellValueChange()
            sBtn이전서식불러오기.Tag = YuhyungCode

            tmp = Nothing
        End If
    End Sub

    Private Sub sBtnPanJo_Click(sender As Object, e As EventArgs) Handles sBtnPanJo.Click
        Dim Col As Integer
        Dim Row As Integer
        Dim Chart As String
        Dim Name As String
        Dim Text As String = ""
        Dim sFrm As New Frm판독소견과거력
        With sprForm.Sheets(0)

            ' FormAttrSeek returns the cell position through Row and Col. That position is used
            ' here to read the chart number and patient name from the sheet.
            FormAttrSeek(CertAttrRecord.Form, CertAttrRecord.Version, "lb차트번호", "", Row, Col, "", False, "")
            Chart = .Cells(Row, Col).Value

            FormAttrSeek(CertAttrRecord.Form, CertAttrRecord.Version, "tx수진자명", "", Row, Col, "", False, "")
            Name = .Cells(Row, Col).Value

            If Chart = "" Then
                Msg("인적사항을 먼저 선택하세요.!!!", MessageBoxButtons.OK, 1, "")
                Exit Sub
            Else
                With sFrm
                    ' The "09" query returns False when the patient has no past readings. In that
                    ' case no dialog is shown.
                    If .DataQuery(Chart, Name, "09") = False Then
                        Msg("과거력이 없습니다.!!!", MessageBoxButtons.OK, 1, "")
                        Exit Sub
                    Else
                        .ShowDialog()
                        If Trim(.Jotext) <> "" Then
                            Text = .Jotext
                        End If
                    End If
                End With
            End If
            '*** 의사소견
            If Text <> "" AndAlso FormAttrSeek(CertAttrRecord.Form, CertAttrRecord.Version, "ta의사소견", "", Row, Col, "", False, "") Then
                .Cells(Row, Col).Value = Text
            End If
        End With

    End Sub

    Private Sub sBtnSkHis_Click(sender As Object, e As EventArgs) Handles sBtnSkHis.Click
        ' Any history window already open is closed first, so that its handlers and this new
        ' instance do not stack up.
        Dim tmpSkHis = Application.OpenForms("Frm병명과거력")
        If tmpSkHis IsNot Nothing Then tmpSkHis.Close()

        Dim frm = New Frm병명과거력()

        If CertAttrRecord.Chart = "" Then
            Msg("인적사항을 먼저 선택하세요.!!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        With frm
            .Han = Hanbang

            If .DataQuery(CertAttrRecord.Chart, Hanbang, "", "") = False Then
                Msg(CertAttrRecord.Suname + "님의 병명 과거내역이 존재하지 않습니다.!!!", MessageBoxButtons.OK, 1, "")
                Exit Sub
            End If

            ' The window is shown modelessly. Double-clicking a row or pressing 선택이동 sends rows
            ' back through SkSet_Event, and BtnMove goes through ChkSkSet_Event.
            AddHandler .spr.CellDoubleClick, AddressOf SkSet_Event
            AddHandler .선택이동.Click, AddressOf SkSet_Event

            AddHandler .BtnMove.Click, AddressOf ChkSkSet_Event
            .Show()
        End With
    End Sub

    Private Sub sBtnIbSearch_Click(sender As Object, e As EventArgs) Handles sBtnIbSearch.Click
        IbSearch()
    End Sub

    Private Sub sBtnSkSearch_Click(sender As Object, e As EventArgs) Handles sBtnSkSearch.Click
        Dim SkRList As String = ""
        Dim sKanjaname As String = ""

        ' "H" selects the Hanbang diagnosis list and "Y" the other one. Only the English diagnosis
        ' form with "Y" passes the extra arguments that end in True.
        Dim ChartName As String = If(Hanbang, "H", "Y")
        Dim tmp = DllReflection("pelnodexSeek.dll", "clsSeek")

        If Me.Text = "영문진단서" AndAlso ChartName = "Y" Then
            tmp.SkSearch(WSREC, DbConnection, ChartName, SkRList, sKanjaname, "", "", True)
        Else
            tmp.SkSearch(WSREC, DbConnection, ChartName, SkRList, sKanjaname)
        End If
        ' The diagnoses and patient name filled in by the search are added only when the list is
        ' not blank.
        If Trim(SkRList) <> "" Then
            Call ADD_SkData(SkRList, sKanjaname)
        End If

    End Sub

    Private Sub sBtnTongSeek_Click(sender As Object, e As EventArgs) Handles sBtnTongSeek.Click
        If CertAttrRecord.Chart = "" Then
            Msg("환자를 먼저 선택하세요.", MessageBoxButtons.OK, 1, "")
            Exit Sub
        Else
            Dim sFrm As Frm통원내역조회 = New Frm통원내역조회()
            ' The visit-history dialog is given this form before it is shown modally.
            sFrm.제증명 = Me
            sFrm.ShowDialog(Me)
        End If
    End Sub

    Private Sub sBtnSusul_Click(sender As Object, e As EventArgs) Handles sBtnSusul.Click
        Dim YsCode As String = ""
        Dim TmpRec As DataTable = Nothing
        Dim Query As String = ""
        Dim Row As Integer, Col As Integer

        Dim Tmp = DllReflection("pelnodexSeek.dll", "clsSeek")
        ' Searches item codes under "0821" for a surgery code. A blank code means nothing was
        ' chosen.
        Tmp.YsSearch(WSREC, DbConnection, "항목코드", "0821", YsCode) '수술코드 검색
        If Trim(YsCode) <> "" Then
            Query = " SELECT jk_kormyung FROM yj"
            ' The code is escaped before it is joined into the SQL text.
            Query += " WHERE ys_code = '" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(YsCode) & "' "

            TmpRec = My_SELECT(DbConnection, Query, WSREC.DBDir)

            If TmpRec.Rows.Count = 0 Then
                TmpRec = Nothing
                Exit Sub
            End If

            ' Only the first matching row is used. The & "" turns a null name into an empty string
            ' before Trim.
            Dim YsRow As DataRow = TmpRec.Rows(0)
            With sprForm.Sheets(0)
                If FormAttrSeek(CertAttrRecord.Form, CertAttrRecord.Version, "tx수술코드", "", Row, Col, "", False, "") = True Then
                    .Cells(Row, Col).Value = YsCode
                End If

                ' The name goes into tx수술명칭 when the form has that cell. Otherwise it goes into
                ' ta수술명칭, and it is skipped if neither cell exists.
                If FormAttrSeek(CertAttrRecord.Form, CertAttrRecord.Version, "tx수술명칭", "", Row, Col, "", False, "") = True Then
                    .Cells(Row, Col).Value = Trim(YsRow.Item("jk_kormyung") & "")
                Else
                    If FormAttrSeek(CertAttrRecord.Form, CertAttrRecord.Version, "ta수술명칭", "", Row, Col, "", False, "") = True Then
                        .Cells(Row, Col).Value = Trim(YsRow.Item("jk_kormyung") & "")
                    End If
                End If
            End With
            TmpRec = Nothing
        End If
    End Sub

    Private Sub sBtnJindan_Click(sender As Object, e As EventArgs) Handles sBtnJindan.Click
        Dim tmpFrm As New FrmJindanLoad(Me)
        tmpFrm.ShowDialog()
    End Sub

    Private Sub sBtnDelete_Click(sender As Object, e As EventArgs) Handles sBtnDelete.Click
        Dim ListNumber As Double
        If Trim(CertAttrRecord.Form & "") = "" Then Exit Sub
        If FormAuthCheck(CertAttrRecord.Form, "삭제") = False Then
            Msg(CerUserRecord.Name + "님은 " + CertAttrRecord.FormName + " 서식의 `삭제`권한이 없습니다.!!" + vbCrLf + vbCrLf + "권한관리자에게 문의하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        ' Controls stay disabled until the final ControlsEnable(True). No path returns early after
        ' this point.
        ControlsEnable(False)

        ' A record with Auto = 0 and an empty Num has never been saved, so there is nothing to
        ' delete.
        If CertAttrRecord.Auto = 0 And Trim(CertAttrRecord.Num & "") = "" Then
            Msg("저장된 서식을 선택해야 합니다.", MessageBoxButtons.OK, 1, "")
        Else
            ' Any answer other than No continues, and the caller's permission is checked again
            ' before deleting.
            If Msg("삭제하시겠습니까?", MessageBoxButtons.YesNo, 1, "") <> DialogResult.No Then
                If clsCert.Permission(CerUserRecord) Then
                    ' The list number found from form, version and Num is the key for both the
                    ' list row and its attribute rows. The same number is logged in RequestE.
                    ListNumber = FormListChk(CertAttrRecord.Form, CertAttrRecord.Version, CertAttrRecord.Num)

                    CertificatelistRepsitory.DeleteList(CLng(ListNumber))
                    CertificatelistRepsitory.DeleteListAttr(CLng(ListNumber))


                    ' After the delete, the history is reloaded, the form is reset without data,
                    ' the patient info is cleared, and the applicant list is read again.
                    Call History(Strings.Left(cmbGubun.Text, 4), False)
                    Call Attrinit(CertAttrRecord.Form, CertAttrRecord.Version, "", True, False)
                    Call InfoSet("", "", False, True)

                    clsCert.RequestE(CerUserRecord, SaveLogKind.제증명저장, RequestKind.내역삭제, New Cert.RequestKey(CLng(ListNumber)), CertAttrRecord.Form, CertAttrRecord.FormName)
                    SinchungUserRead()
                End If
            End If
        End If

        ControlsEnable(True)
    End Sub

    Private Sub sBtnCancel_Click(sender As Object, e As EventArgs) Handles sBtnCancel.Click
        ' Resets the issue date to today. It then rebuilds the form and reloads patient info from
        ' the chart text box and its Tag, before switching to the latest form version.
        dtpBalhang.Value = Format(Date.Now, "yyyy-MM-dd")
        Call History(Strings.Left(cmbGubun.Text, 4), False)
        Call Attrinit(CertAttrRecord.Form, CertAttrRecord.Version, "0", True, False)
        Call pInfoClear() : Call hInfoClear()
        Call InfoSet(Trim(txtChart.Text), Trim(txtChart.Tag), True, True)
        Call LastestVersionLoad()
    End Sub

    Private Sub sBtnPrint_Click(sender As Object, e As EventArgs) Handles sBtnPrint.Click
        If Trim(CertAttrRecord.Form & "") = "" Then Exit Sub
        If FormAuthCheck(CertAttrRecord.Form, "인쇄") = False Then
            Msg(CerUserRecord.Name + "님은 " + CertAttrRecord.FormName + " 서식의 `인쇄`권한이 없습니다.!!" + vbCrLf + vbCrLf + "권한관리자에게 문의하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        Dim ChkWon As Boolean = chkWonbon.Checked

        ' The printer name comes from the mainPrinterName user setting. A missing value becomes an
        ' empty string.
        Dim mySetting As New My.MySettings()

        Dim PrintName As String = Trim(mySetting.mainPrinterName & "")
        ControlsEnable(False)

        ' With no patient chosen, only a blank form can be printed, and only after the user
        ' confirms with OK.
        If Trim(CertAttrRecord.Chart) = "" Then
            If Msg("폼지를 출력하시겠습니까?", MessageBoxButtons.OKCancel, 1, "") <> DialogResult.Cancel Then
                Attrinit(CertAttrRecord.Form, CertAttrRecord.Version, "0", False, True)
                PrtSet(sprForm, CertAttrRecord, PrintName, False, ChkWon, False)
            End If
        Else
            Dim SinchungUser As String = Trim(txtSinchungUser.Text & "")
            Dim Relationship As String = Trim(txtRelationship.Text & "")

            ' This early exit has to re-enable controls itself, because it skips the
            ' ControlsEnable(True) at the end.
            If SinchungUser = "" Or Relationship = "" Then
                Msg("발급 신청인과 환자와의 관계를 입력해주세요.", MessageBoxButtons.OK, 1, "")
                ControlsEnable(True)
                txtSinchungUser.Focus()
                Exit Sub
            End If

            ' The resident-number cells are adjusted to match the print checkbox before saving.
            ' Printing and the reset that follows happen only when FormListSave succeeds.
            Call CertificateController.JuminChange(sprForm.Sheets(0), CertAttrRecord.Form, CertAttrRecord.Version, ChkJuminPrintchk.Checked)

            If FormListSave("") Then
                FormPrint()
                Call History(Strings.Left(cmbGubun.Text, 4), False)
                Call Attrinit(CertAttrRecord.Form, CertAttrRecord.Version, "0", True, False)
            End If
        End If
        ControlsEnable(True)
    End Sub

    Private Sub sBtnExit_Click(sender As Object, e As EventArgs) Handles sBtnExit.Click
        Me.Close()
    End Sub

#End Region

End Class
