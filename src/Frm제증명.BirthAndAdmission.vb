' Handles admission-history lookup, per-form permission checks, birth-notification submission and
' layout tweaks on the sprForm sheet for the certificate form. The methods share CertAttrRecord
' (form code, version, chart, name and related fields) and CerUserRecord. Each finds its cells by
' passing an attribute code to FormAttrSeek, so it only touches cells that the current form
' version defines. Most routines run only for certain form codes, and the sheet routines also need
' a checkbox to be ticked and the sheet to have rows. Closing the form is cancelled whenever
' BirthNotificationCheck(False) returns True.
Imports pelnodexModCommon.modCommon
Imports pelnodexModCommon.BaseListData
Imports ralrito.mod제증명
Imports pelnodexModCommon.WebserviceModel
Imports pelnodexModCommon.birthInfoListProcedure
Imports DevExpress.XtraBars

Partial Public Class Frm제증명
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Runs only for form "0301". It opens the history picker modally, and if a date comes back it
    ''' reloads the patient and adds the chosen admission.
    ''' </summary>
    Private Sub sBtnIbHistory_Click(sender As Object, e As EventArgs) Handles sBtnIbHistory.Click

        If CertAttrRecord.Form = "0301" Then
            ' Any Frm입원과거력 that is already open is closed first, so only the modal instance
            ' created below is live.
            Dim fchk As Form = Application.OpenForms("Frm입원과거력")
            If fchk IsNot Nothing Then fchk.Close()

            Using frm As New Frm입원과거력
            ' The chart check runs after the dialog object is created, so Using still disposes it
            ' on this early exit.
            If CertAttrRecord.Chart = "" Then
                Msg("인적사항을 먼저 선택하세요.!!!", MessageBoxButtons.OK, 1, "")
                Exit Sub
            End If
            With frm
                ' firstSetting returning False means there is no admission data for this chart,
                ' and the dialog is never shown.
                If Not .firstSetting(CertAttrRecord.Chart, CertAttrRecord.Suname) Then
                    Msg(CertAttrRecord.Suname & "님의 입원내역이 존재하지 않습니다.!!!", MessageBoxButtons.OK, 1, "")
                    Exit Sub
                End If
                .ShowDialog()
                ' Both values empty is treated as "nothing chosen". If either one is set, the
                ' patient is reloaded and the dates are passed on.
                If .AdmissionDate = "" And .Teymd = "" Then
                    Exit Sub
                End If
                ' InjukSetting reloads the patient's details, with True as its last argument,
                ' before IbSearchAdd receives the chosen admission and discharge values.
                Call InjukSetting(CertAttrRecord.Chart, CertAttrRecord.Yuhyung, CertAttrRecord.Suname, True)
                Call IbSearchAdd(.AdmissionDate, .Teymd)
            End With
            End Using
        End If

    End Sub
    ''' <summary>
    ''' Returns True if the user may perform AuthGubun on Form. The two built-in IDs always pass,
    ''' and no matching ceruserauth row means False.
    ''' </summary>
    Private Function FormAuthCheck(Form As String, AuthGubun As String) As Boolean
        FormAuthCheck = False

        Dim Auth_Flag As Boolean = False

        ' The IDs are compared upper-cased, so any casing of these two names bypasses the table
        ' lookup.
        If UCase(CerUserRecord.ID) = "ADMINISTRATOR" Or UCase(CerUserRecord.ID) = "@SUPER" Then
            FormAuthCheck = True
            Exit Function
        End If

        Dim ua_auth As String
        Dim ua_read As String
        Dim ua_insert As String
        Dim ua_delete As String
        Dim ua_print As String

        Dim MySQL As String

        ' Backslashes are doubled and single quotes are doubled before the ID and form code are
        ' placed into the quoted SQL literals. Rows with cua_dc = '1' are excluded.
        MySQL = String.Format(vbCrLf &
                            "SELECT cua_auth, cua_read, cua_insert, cua_delete, cua_print FROM ceruserauth " & vbCrLf &
                            "WHERE cua_id = '{0}' " & vbCrLf &
                            "AND cua_form = '{1}' AND cua_dc <> '1' ",
                            Replace(Replace(CerUserRecord.ID, "\", "\\"), "'", "''"),
                            Replace(Replace(Form, "\", "\\"), "'", "''"))

        Dim dt As DataTable = My_SELECT(DbConnection, MySQL, WSREC.DBDir)

        If dt.Rows.Count > 0 Then

            ' Only the first matching row is read, even if the query returns several.
            Dim dr As DataRow = dt.Rows(0)

            ua_auth = Trim((dr("cua_auth") & ""))
            ua_read = Trim((dr("cua_read") & ""))
            ua_insert = Trim((dr("cua_insert") & ""))
            ua_delete = Trim((dr("cua_delete") & ""))
            ua_print = Trim((dr("cua_print") & ""))

            ' cua_auth = "1" grants every action, whatever the per-action flags are. An AuthGubun
            ' outside the four cases falls back to this flag alone.
            If ua_auth = "1" Then
                Auth_Flag = True
            End If

            Select Case AuthGubun
                Case "조회"
                    If ua_read = "1" Then
                        Auth_Flag = True
                    End If
                Case "저장"
                    If ua_insert = "1" Then
                        Auth_Flag = True
                    End If
                Case "삭제"
                    If ua_delete = "1" Then
                        Auth_Flag = True
                    End If
                Case "인쇄"
                    If ua_print = "1" Then
                        Auth_Flag = True
                    End If
            End Select

        End If

        dt.Dispose()

        FormAuthCheck = Auth_Flag

    End Function
    ''' <summary>
    ''' Builds a BirthInfoModel from the form-"0401" sheet and passes its fields to birthInfoSubmit.
    ''' Nothing is sent when the 연동관련.출생통보연동 switch is off.
    ''' </summary>
    Private Sub birthInfoSend()
        If Not 연동관련.출생통보연동 Then
            Exit Sub
        End If

        If CertAttrRecord.Form <> "0401" Then
            Exit Sub
        End If

        Dim birthModel As BirthInfoModel = New BirthInfoModel()
        Dim sheet = sprForm.Sheets(0)

        ' row and col are shared by all four lambdas below. Each FormAttrSeek call receives them,
        ' and the cell read afterwards is whichever one they then point at.
        Dim row As Integer = 0
        Dim col As Integer = 0

        ' Returns the raw cell value as text, or "" when the attribute is not on this form
        ' version.
        Dim getValue = Function(attrCode As String) As String
                           Dim r As String = ""

                           If FormAttrSeek(CertAttrRecord.Form, CertAttrRecord.Version, attrCode, "", row, col, "", False, "") Then
                               r = CStr(sheet.Cells(row, col).Value)
                           End If

                           Return r
                       End Function

        ' Checks option cells "000", "001" and "002" in that order and returns "M", "F" or "T" for
        ' the first one that is ticked. It returns "" if none is ticked.
        Dim getCheckedValue = Function(attrCode As String) As String
                                  Dim r As String = ""

                                  If FormAttrSeek(CertAttrRecord.Form, CertAttrRecord.Version, attrCode, "", row, col, "", True, "000") AndAlso sheet.Cells(row, col).Value = True Then
                                      r = "M"
                                  ElseIf FormAttrSeek(CertAttrRecord.Form, CertAttrRecord.Version, attrCode, "", row, col, "", True, "001") AndAlso sheet.Cells(row, col).Value = True Then
                                      r = "F"
                                  ElseIf FormAttrSeek(CertAttrRecord.Form, CertAttrRecord.Version, attrCode, "", row, col, "", True, "002") AndAlso sheet.Cells(row, col).Value = True Then
                                      r = "T"
                                  End If

                                  Return r
                              End Function

        ' Defaults to "1". Option "000" gives "2" and option "001" gives "3". Option "002" returns
        ' whatever is typed in tx다태수, and stays "1" if that cell is absent.
        Dim getIfCheck = Function(attrCode As String) As String
                             Dim r As String = "1"

                             If FormAttrSeek(CertAttrRecord.Form, CertAttrRecord.Version, attrCode, "", row, col, "", True, "000") AndAlso sheet.Cells(row, col).Value = True Then
                                 r = "2"
                             ElseIf FormAttrSeek(CertAttrRecord.Form, CertAttrRecord.Version, attrCode, "", row, col, "", True, "001") AndAlso sheet.Cells(row, col).Value = True Then
                                 r = "3"
                             ElseIf FormAttrSeek(CertAttrRecord.Form, CertAttrRecord.Version, attrCode, "", row, col, "", True, "002") AndAlso sheet.Cells(row, col).Value = True Then
                                 If FormAttrSeek(CertAttrRecord.Form, CertAttrRecord.Version, "tx다태수", "", row, col, "", False, "") Then
                                     r = CStr(sheet.Cells(row, col).Value)
                                 End If
                             End If

                             Return r

                         End Function

        ' Maps the first ticked option "000" to "003" to the numbers 1 to 4, returned as a string.
        ' It defaults to "1" when none is ticked.
        Dim getIfCheckNumber = Function(attrCode As String) As String
                                   Dim r As Integer = 1

                                   If FormAttrSeek(CertAttrRecord.Form, CertAttrRecord.Version, attrCode, "", row, col, "", True, "000") AndAlso sheet.Cells(row, col).Value = True Then
                                       r = CInt("1")
                                   ElseIf FormAttrSeek(CertAttrRecord.Form, CertAttrRecord.Version, attrCode, "", row, col, "", True, "001") AndAlso sheet.Cells(row, col).Value = True Then
                                       r = CInt("2")
                                   ElseIf FormAttrSeek(CertAttrRecord.Form, CertAttrRecord.Version, attrCode, "", row, col, "", True, "002") AndAlso sheet.Cells(row, col).Value = True Then
                                       r = CInt("3")
                                   ElseIf FormAttrSeek(CertAttrRecord.Form, CertAttrRecord.Version, attrCode, "", row, col, "", True, "003") AndAlso sheet.Cells(row, col).Value = True Then
                                       r = CInt("4")
                                   End If

                                   Return CStr(r)

                               End Function
        With birthModel
            .BalYmd = dtpBalhang.Value.ToString("yyyyMMdd")
            .MotherJumin = CertAttrRecord.Jumin
            .MotherName = getValue.Invoke("tx수진자명")
            .BabySex = getCheckedValue.Invoke("co출생아성별")
            .BabyGubun = getIfCheck.Invoke("co다태")
            .BabySeq = getIfCheckNumber.Invoke("co출산순위")
            .BabyBirthday = getValue.Invoke("dt출생일")
            If IsDate(.BabyBirthday) Then .BabyBirthday = Format(CDate(.BabyBirthday), "yyyyMMdd")   ' dt출생일 holds a date: as yyyyMMdd, as below
            .BabyBirthTime = getValue.Invoke("dt출생시간")
            If IsDate(.BabyBirthTime) Then .BabyBirthTime = Format(CDate(.BabyBirthTime), "HHmm")   ' dt출생시간 holds a time: as HHmm, as it is kept
            .BabyName = getValue.Invoke("tx출생아성명")
            ' Built as birthday characters 3 to 8, a sex digit, five zeros and a sequence digit.
            ' For a yyyyMMdd birthday, sex "M" (or "") and BabyGubun "1", the result is the six
            ' date digits followed by "3000000", 13 characters in all. With sex "F", BabyGubun "2"
            ' and BabySeq "2", the tail becomes "4000002".
            .BabyJumin = Mid(.BabyBirthday, 3, 6) & IIf(UCase(.BabySex) = "F", "4", "3") & "00000" & IIf(Val(.BabyGubun) > 1, .BabySeq, "0")
            .Jinchal = CertAttrRecord.Jinchal
        End With

        ' The mother's number has its hyphens removed here. The baby number built above is sent as
        ' is.
        birthInfoSubmit(
                birthModel.BalYmd,
                Replace(birthModel.MotherJumin, "-", ""),
                birthModel.MotherName,
                birthModel.BabyJumin,
                birthModel.BabyName,
                birthModel.BabyBirthday,
                birthModel.BabySex,
                birthModel.Jinchal,
                CerUserRecord,
                birthModel.BabyGubun,
                CStr(birthModel.BabySeq),
                birthModel.BabyBirthTime)

    End Sub

    Private Sub sBtnBirth_Click(sender As Object, e As EventArgs) Handles sBtnBirth.Click

        Call birthInfoManagement(CerUserRecord)

    End Sub

    ''' <summary>
    ''' Closing is cancelled whenever BirthNotificationCheck(False) reports True, so the form stays
    ''' open.
    ''' </summary>
    Private Sub Frm제증명_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing

        If BirthNotificationCheck(False) Then
            e.Cancel = True
        End If

    End Sub

    ''' <summary>
    ''' For the 0301 to 0308 forms, this hides the rows between the diagnosis-name area and the
    ''' treatment-opinion area. The hidden height is added to the opinion row, so the printed page
    ''' keeps its overall height.
    ''' </summary>
    Private Sub HideSkAttrInIbwonForm()

        Dim FrRow As Integer = 0
        Dim FrCol As Integer = 0
        Dim TeRow As Integer = 0
        Dim TeCol As Integer = 0

        Dim gpRows As Integer = 0
        Dim RowsHeight As Integer = 0

        Dim Sheet As FarPoint.Win.Spread.SheetView

        Sheet = sprForm.Sheets(0)

        If Sheet.RowCount = 0 Then Exit Sub

        If bChk확인서상병칸제거.Checked = False Then
            Exit Sub
        End If

        Select Case CertAttrRecord.Form
            Case "0301", "0302", "0303", "0304", "0305", "0306", "0307", "0308"
                If FormAttrSeek(CertAttrRecord.Form, CertAttrRecord.Version, "ta상병명칭", "", FrRow, FrCol, "", False, "") Then
                    If FormAttrSeek(CertAttrRecord.Form, CertAttrRecord.Version, "ta치료소견", "", TeRow, TeCol, "", False, "") Then
                        ' A row of 0 from either lookup stops the routine, so no rows are hidden.
                        If FrRow = 0 Or TeRow = 0 Then Exit Sub
                        ' gpRows moves the end of the hidden range per form. For example, FrRow
                        ' 10, TeRow 20 and gpRows -2 hide rows 9 to 18.
                        Select Case CertAttrRecord.Form
                            Case "0301", "0302", "0303", "0307", "0308"
                                gpRows = -2
                            Case "0304"
                                gpRows = -3
                            Case "0305", "0306"
                                gpRows = 0
                        End Select
                        sprForm.SuspendLayout()
                        For i As Integer = FrRow - 1 To TeRow + gpRows
                            ' Only rows that are still visible are hidden and counted. A second
                            ' call therefore adds no extra height to TeRow.
                            If Sheet.Rows(i).Visible = True Then
                                Sheet.Rows(i).Visible = False
                                RowsHeight = RowsHeight + Sheet.Rows(i).Height
                            End If
                        Next
                        ' The summed height of the newly hidden rows goes onto the TeRow row,
                        ' which keeps the sheet's total height unchanged.
                        Sheet.Rows(TeRow).Height = Sheet.Rows(TeRow).Height + RowsHeight
                        sprForm.ResumeLayout()
                    End If
                End If
        End Select


    End Sub
    ''' <summary>
    ''' For form "0205" with its option ticked, this switches four date cells to a text cell type
    ''' through ChangeDateTimeToTextCelltype.
    ''' </summary>
    Private Sub JangkiBalYmdToText()

        Dim BalRow As Integer
        Dim BalCol As Integer

        Dim Sheet As FarPoint.Win.Spread.SheetView

        Sheet = sprForm.Sheets(0)

        If Sheet.RowCount = 0 Then Exit Sub

        If bChk장기요양의사소견서발병시기를텍스트로.Checked = False Then Exit Sub

        If CertAttrRecord.Form = "0205" Then
            ' BalRow and BalCol are reused for each lookup. A cell missing from this form version
            ' is simply skipped.
            If FormAttrSeek(CertAttrRecord.Form, CertAttrRecord.Version, "dt_2_ga1_2", "", BalRow, BalCol, "", False, "") Then
                ChangeDateTimeToTextCelltype(Sheet, BalRow, BalCol)
            End If
            If FormAttrSeek(CertAttrRecord.Form, CertAttrRecord.Version, "dt_2_ga1_4", "", BalRow, BalCol, "", False, "") Then
                ChangeDateTimeToTextCelltype(Sheet, BalRow, BalCol)
            End If
            If FormAttrSeek(CertAttrRecord.Form, CertAttrRecord.Version, "dt_2_na1_2", "", BalRow, BalCol, "", False, "") Then
                ChangeDateTimeToTextCelltype(Sheet, BalRow, BalCol)
            End If
            If FormAttrSeek(CertAttrRecord.Form, CertAttrRecord.Version, "dt_2_na1_4", "", BalRow, BalCol, "", False, "") Then
                ChangeDateTimeToTextCelltype(Sheet, BalRow, BalCol)
            End If
        End If


    End Sub
    ''' <summary>
    ''' For forms 0301 and 0304 to 0307 with the option ticked, this clears the "000" option of co상병
    ''' and ticks its "001" option as the default.
    ''' </summary>
    Private Sub JindanKibonSetting()

        Dim SangRow As Integer
        Dim SangCol As Integer

        Dim Sheet As FarPoint.Win.Spread.SheetView

        Sheet = sprForm.Sheets(0)

        If Sheet.RowCount = 0 Then Exit Sub

        If bChk최종진단을기본값으로.Checked = False Then Exit Sub


        If CertAttrRecord.Form = "0301" Or
        CertAttrRecord.Form = "0304" Or
        CertAttrRecord.Form = "0305" Or
            CertAttrRecord.Form = "0306" Or
            CertAttrRecord.Form = "0307" Then
            ' "000" is set to False before "001" is set to True, so only the "001" option ends up
            ' ticked when both cells exist.
            If FormAttrSeek(CertAttrRecord.Form, CertAttrRecord.Version, "co상병", "", SangRow, SangCol, "", False, "000") Then
                Sheet.Cells(SangRow, SangCol).Value = False
            End If
            If FormAttrSeek(CertAttrRecord.Form, CertAttrRecord.Version, "co상병", "", SangRow, SangCol, "", False, "001") Then
                Sheet.Cells(SangRow, SangCol).Value = True
            End If
        End If

    End Sub
End Class
