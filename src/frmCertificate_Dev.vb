' Saves, numbers and lists issued certificates for this form, and fills the certificate sheet with
' diagnosis names. A save runs YeonNoCheck, then FormListSave, which picks the issue date, stamps
' a title through SamangTitleCheck, and draws the next serial from maxYeonNO when the number is
' empty. It then inserts or updates the certificatelist row and its attributes, and marks the row
' through CertificateListCertUpdate if the request step succeeds. History and Patient_ALLHistory
' fill the list grids through caReadFromDR. Each grid row keeps its CAttrRecord in the Tag of
' column 0, so later code can read the record back from the row.
Imports FarPoint.Win.Spread
Imports pelnodexModCommon
Imports pelnodexModCommon.modCommon
Imports pelnodexModCommon.IbwonRegistry
Imports pelnodexCalculateStructure.clsCalculateStructure

Partial Public Class Frm제증명
    Inherits DevComponents.DotNetBar.OfficeForm

#Region "변수선언"

#End Region

#Region "저장/조회"

    ''' <summary>
    ''' Gubun "N" saves a new copy of the record; any other value saves the loaded record. The
    ''' method returns False only when the permission check fails or the user cancels the date
    ''' prompt.
    ''' </summary>
    Private Function FormListSave(ByVal Gubun As String) As Boolean

        If clsCert.Permission(CerUserRecord) = False Then Return False

        Dim Kind As SaveLogKind = SaveLogKind.UpdateLogNormal
        Dim CAttrAuto As Double = 0
        Dim MyDt As Date = Nothing

        ' The date prompt is used only for form 0503 or when the JJM newsave setting exists.
        ' Without that setting, an issue date of today or earlier is saved as now with no prompt.
        ' Yes keeps the picker date, No uses now, and Cancel re-enables the controls and aborts.
        If Gubun = "N" And (CertAttrRecord.Form = "0503" Or clsBaseList.Exists("JJM", "newsave")) Then
            If Val(Format(dtpBalhang.Value, "yyyyMMdd")) <= Val(Format(Date.Now, "yyyyMMdd")) And clsBaseList.Exists("JJM", "newsave") = False Then
                MyDt = Date.Now
            Else
                Dim dlgResult As DialogResult : dlgResult = Msg(Format(dtpBalhang.Value, "yyyy-MM-dd") & "일자로 새로 저장하시겠습니까?", MessageBoxButtons.YesNoCancel, 1, "")
                If dlgResult = DialogResult.Yes Then
                    MyDt = dtpBalhang.Value
                ElseIf dlgResult = DialogResult.No Then
                    MyDt = Date.Now
                ElseIf dlgResult = DialogResult.Cancel Then
                    Call ControlsEnable(True)
                    FormListSave = False : Exit Function
                End If
            End If
        End If
        ' For a new copy CAttrAuto stays 0, so the insert path below runs. An existing record
        ' keeps its Auto key and takes the picker date, e.g. "2024-03-15" becomes "20240315".
        If UCase(Gubun) = "N" Then
            InfoSet("", "", False, True)

            If CertAttrRecord.Form = "0503" Or clsBaseList.Exists("JJM", "newsave") Then
                CertAttrRecord.Balhang = Format(MyDt, "yyyyMMdd")
            Else
                CertAttrRecord.Balhang = Format(Date.Now, "yyyyMMdd")
            End If

        Else
            CertAttrRecord.Balhang = Replace(dtpBalhang.Text, "-", "")
            CAttrAuto = CertAttrRecord.Auto
        End If

        Call SamangTitleCheck()

        ' A zero key inserts a row and gets a serial only if Num is still empty. A positive key
        ' updates the row and logs the save as a modification instead of a normal save.
        If CAttrAuto = 0 Then
            If (CertAttrRecord.Num = "") Then
                CertAttrRecord.Num = maxYeonNO(CertAttrRecord.Balhang, CertAttrRecord.Form)
            End If

            Call CertificatelistRepsitory.SaveList(CertAttrRecord, CAttrAuto)

        ElseIf CAttrAuto > 0 Then
            Kind = SaveLogKind.UpdateLogModify
            Call CertificatelistRepsitory.UpdateList(CertAttrRecord, CAttrAuto)
        End If

        If UCase(Gubun) = "N" Then
            Call FormListAttrSave(CAttrAuto, "N")
        Else
            Call FormListAttrSave(CAttrAuto, "")
        End If

        ' The row is flagged through cl_etc1 only when the request call reports success.
        If clsCert.RequestE(CerUserRecord, Kind, RequestKind.RequestCertificate, New Cert.RequestKey(CAttrAuto), CertAttrRecord.Form, CertAttrRecord.FormName) Then
            Call CertificateListCertUpdate(CAttrAuto)
        End If

        Return True

    End Function

    ''' <summary>
    ''' Compares the serial typed in the sheet cell labelled lb연번호 against the next free serial for
    ''' the form and year. If the form has no such cell, the serial is not checked.
    ''' </summary>
    Private Function YeonNoCheck(ByVal Gubun As String) As Boolean

        Dim RowIndex As Integer
        Dim ColIndex As Integer

        Dim MaxYeonNo As String = Me.maxYeonNO(Replace(dtpBalhang.Text, "-", ""), CertAttrRecord.Form)

        Dim YeonNo As String = ""

        YeonNoCheck = True

        With sprForm.Sheets(0)
            If Not FormAttrSeek(CertAttrRecord.Form, CertAttrRecord.Version, "lb연번호", "", RowIndex, ColIndex, "", False, "") Then
                YeonNoCheck = True : Exit Function
            End If

            YeonNo = Trim(Replace(Trim(.Cells(RowIndex, ColIndex).Value & ""), "-", "") & "")

            ' After the dashes are removed the value must be exactly ten digits, e.g.
            ' "2024-000013" becomes "2024000013". A new record may leave it empty.
            If Not (YeonNo Like "##########") And Not (YeonNo = "" And CertAttrRecord.Auto = 0) Then
                YeonNoCheck = False : Exit Function
            End If

            ' For an unsaved record, an empty cell or a value equal to or above the next free
            ' serial is accepted. For example, with next "2024000013", "2024000020" passes and
            ' "2024000005" fails.
            If CertAttrRecord.Auto = 0 Then
                If YeonNo = "" Then
                    CertAttrRecord.Num = YeonNo
                    YeonNoCheck = True : Exit Function

                ElseIf MaxYeonNo = YeonNo Then
                    CertAttrRecord.Num = YeonNo
                    YeonNoCheck = True : Exit Function

                ElseIf CInt(YeonNo) > CInt(MaxYeonNo) Then
                    CertAttrRecord.Num = YeonNo
                    YeonNoCheck = True : Exit Function

                ElseIf CInt(YeonNo) < CInt(MaxYeonNo) Then
                    YeonNoCheck = False : Exit Function

                End If

            Else
                If CertAttrRecord.Num <> "" Then
                    If CInt(YeonNo) < CInt(CertAttrRecord.Num) Then
                        YeonNoCheck = False : Exit Function
                    End If
                End If

                If Gubun <> "N" Then
                    CertAttrRecord.Num = YeonNo
                    YeonNoCheck = True : Exit Function
                Else
                    CertAttrRecord.Num = ""
                End If
            End If
        End With
        Return True

    End Function

    ''' <summary>
    ''' Any other form gets an empty Etc2, so an earlier title is not saved with it.
    ''' </summary>
    Private Sub SamangTitleCheck()
        '0105 1. 진단서(진료기록부 사본 발급용) - 제목 (근거일자 /환 자)
        '0110 2. 진단서(일반용)
        If CertAttrRecord.Form = "0105" Or CertAttrRecord.Form = "0110" Then
            Dim MyString As String = CStr(Trim(sprForm.Sheets(0).Cells(1, 1).Value & ""))
            CertAttrRecord.Etc2 = MyString
        Else
            CertAttrRecord.Etc2 = ""
        End If
    End Sub

    ''' <summary>
    ''' Sets cl_etc1 to '2' for the one row whose cl_auto matches.
    ''' </summary>
    Private Sub CertificateListCertUpdate(clAuto As Long)
        Dim SqlStr As String = String.Format("
        UPDATE certificatelist SET
          cl_etc1 = '2'
        WHERE cl_auto = {0}", clAuto)

        My_EXECUTE(DbConnection, SqlStr, WSREC.DBDir)

    End Sub

    ''' <summary>
    ''' Gubun "0000" lists every form. AllSearch drops the date range, so it needs one form to be
    ''' chosen. A checked chkAll drops the chart filter.
    ''' </summary>
    Private Sub History(ByVal Gubun As String, Optional ByVal AllSearch As Boolean = False)

        Dim dt As DataTable = Nothing
        Dim SqlStr As String = ""
        Dim Rn As Integer
        Dim SyMyd As String = Replace(StartDate.Text, "-", "")
        Dim EyMyd As String = Replace(dtpEymd.Text, "-", "")
        Dim FChart As String = IIf(chkAll.Checked = True, "", Trim(CType(txtChart, TextBox).Text))

        If AllSearch = True Then
            If Trim(Gubun) = "0000" Then
                Msg("연번호 조회는 종류를 선택해야합니다..", MessageBoxButtons.OK, 1, "")
                Exit Sub
            End If
        End If

        sprList.ActiveSheet.RowCount = 0

        SqlStr = " SELECT * FROM certificatelist "
        SqlStr += " WHERE cl_dc <> '1' "

        If Trim(Gubun) <> "0000" Then
            SqlStr += " AND cl_form = '" & EscapeSqlText(Gubun) & "' "
        End If

        If Trim(FChart) <> "" Then
            SqlStr += " AND cl_chart = '" & EscapeSqlText(FChart) & "' "
        End If

        If AllSearch = False Then
            ' The dates are compared as yyyyMMdd strings, so BETWEEN includes both end dates.
            SqlStr += " AND cl_balhang between '" & SyMyd & "' AND '" & EyMyd & "' "
        End If

        SqlStr += " ORDER BY cl_balhang DESC, cl_form ASC, cl_chart ASC "

        dt = My_SELECT(DbConnection, SqlStr, WSREC.DBDir)

        ' With no rows the grid stays empty, because its row count was set to 0 above.
        If dt.Rows.Count = 0 Then
            dt = Nothing : Exit Sub
        End If

        Rn = 0

        With sprList.ActiveSheet
            .RowCount = dt.Rows.Count
            For Each dr As DataRow In dt.Rows
                Dim CAttr As CAttrRecord = caReadFromDR(dr)
                .Cells(Rn, 0).Tag = CAttr
                ' Val turns "20240315" into 20240315, which the format prints as "2024-03-15".
                .Cells(Rn, 0).Value = Format(Val(CAttr.Balhang), "0000-00-00")

                .Cells(Rn, 1).Value = CAttr.FormName
                .Cells(Rn, 2).Value = CAttr.Chart
                .Cells(Rn, 3).Value = CAttr.Suname
                .Cells(Rn, 4).Value = CAttr.Num
                .Cells(Rn, 5).Value = CAttr.DoctorName
                .Cells(Rn, 6).Value = Trim(dr!cl_inuser & "")
                .Cells(Rn, 7).Value = CAttr.Form

                Rn += 1
            Next
        End With
        dt = Nothing
    End Sub

    ''' <summary>
    ''' Builds a CAttrRecord from one certificatelist row. Text fields are trimmed, and a null field
    ''' becomes an empty string.
    ''' </summary>
    Private Function caReadFromDR(tdR As DataRow) As CAttrRecord
        Dim fx = Function(FieldName As String) tdR(FieldName)
        Dim caRec As New CAttrRecord
        With caRec
            .Auto = Val(fx("cl_auto"))
            .Balhang = Trim(fx("cl_balhang") & "")
            .Form = Trim(fx("cl_form") & "")
            .Version = Trim(fx("cl_version") & "")
            ' The name may get a suffix from IlBanAddBool, which costs one extra query for each
            ' form 0101 row.
            .FormName = Trim(fx("cl_formname") & "") & IlBanAddBool(.Auto, .Form, .Version)
            .Chart = Trim(fx("cl_chart") & "")
            .Suname = Trim(fx("cl_suname") & "")
            .Num = Trim(fx("cl_num") & "")
            .DoctorName = Trim(fx("cl_doctorname") & "")
            .Form = Trim(fx("cl_form") & "")
        End With
        Return caRec

    End Function

    ''' <summary>
    ''' Returns "(추가)" when a form 0101 record at or after version 20210329 has its coilbanadd
    ''' attribute set to '1'. Otherwise it returns an empty string.
    ''' </summary>
    Private Function IlBanAddBool(ClAuto As Integer, Form As String, Version As String) As String

        ' The versions are eight-digit date strings, so a string comparison keeps date order. For
        ' example, "20210401" >= "20210329" is true.
        If Form = "0101" And Version >= "20210329" Then
            Dim SqlStr As String = String.Format(
" SELECT cla_clauto, cla_attrcode, cla_attrseq, cla_value FROM certificatelistattr 
                                           WHERE cla_clauto = '{0}' 
                                           AND cla_attrcode = 'coilbanadd' 
                                           AND cla_attrseq = '000' 
                                           AND cla_value = '1' ", ClAuto)
            Dim dt As DataTable = My_SELECT(DbConnection, SqlStr, WSREC.DBDir)
            If dt.Rows.Count > 0 Then
                IlBanAddBool = "(추가)"
            Else
                IlBanAddBool = ""
            End If
            dt.Dispose()
        Else
            IlBanAddBool = ""
        End If

    End Function

#End Region

#Region "환자 토탈이력"
    ''' <summary>
    ''' Lists every certificate issued to one chart, newest issue date first. An empty chart only
    ''' clears the grid and resets the panel title.
    ''' </summary>
    Private Sub Patient_ALLHistory(ByVal Chart As String)

        Dim sql As String
        Dim dt As DataTable
        Dim Rn As Integer
        Dim PatName As String = ""

        Me.pnlAllHistory.Text = "환자과거력"

        sprAllHistory.Sheets(0).RowCount = 0

        If Trim(Chart) <> "" Then

            sql = " SELECT * FROM certificatelist "
            sql += " WHERE cl_dc <> '1' "
            sql += " AND cl_chart = '" & EscapeSqlText(Chart) & "' "
            sql += " ORDER BY cl_balhang DESC, cl_form ASC, cl_num DESC "


            dt = My_SELECT(DbConnection, sql, WSREC.DBDir)

            If dt.Rows.Count > 0 Then

                With sprAllHistory.Sheets(0)
                    .RowCount = dt.Rows.Count


                    ' The rows are sorted by date, not by name, so the title shows the name stored
                    ' on the newest record.
                    PatName = Trim(dt.Rows(0).Item("cl_suname") & "")

                    For Each dr As DataRow In dt.Rows

                        Dim CAttr As CAttrRecord = caReadFromDR(dr)
                        .Cells(Rn, 0).Tag = CAttr
                        ' Columns are found by name here, unlike the fixed indexes that History
                        ' uses.
                        .Cells(Rn, .Columns("발행일자").Index).Value = Format(Val(CAttr.Balhang), "0000-00-00")
                        .Cells(Rn, .Columns("제증명종류").Index).Value = CAttr.FormName
                        .Cells(Rn, .Columns("연번호").Index).Value = CAttr.Num
                        .Cells(Rn, .Columns("의사명").Index).Value = CAttr.DoctorName
                        .Cells(Rn, .Columns("사용자").Index).Value = Trim(dr.Item("cl_inuser") & "")
                        .Cells(Rn, .Columns("구분").Index).Value = CAttr.Form

                        Rn += 1
                    Next
                End With
            End If

            dt = Nothing
            ' The chart and name are added only when a row supplied the name.
            Me.pnlAllHistory.Text = "환자과거력" & IIf(Chart <> "" And PatName <> "", " (" & Chart & "-" & PatName & ")", "")

        End If

    End Sub

#End Region

#Region "초기화"

    ''' <summary>
    ''' Clears both grids and the patient and other info panels, then resets the chart box to empty
    ''' values.
    ''' </summary>
    Private Sub Init()

        sprForm.Sheets(0).RowCount = 0
        sprList.ActiveSheet.RowCount = 0

        hInfoClear()
        pInfoClear()

        txtChartSet(True, "", "", "")

    End Sub

#End Region

#Region "주소 SEEK"

    ''' <summary>
    ''' Copies ca_etc1 and ca_etc2 from the first certificateattr row with this code into the ByRef
    ''' outputs. When there is no match, the outputs keep the values they came in with.
    ''' </summary>
    Private Sub JusoSeek(Attr As String, ByRef Attr1 As String, ByRef Attr2 As String)
        Dim dt As DataTable = Nothing
        Dim SqlStr As String = ""

        SqlStr = " SELECT * FROM certificateattr"
        SqlStr += " WHERE ca_attrcode = '" & EscapeSqlText(Attr) & "' "

        dt = My_SELECT(DbConnection, SqlStr, WSREC.DBDir)

        If dt.Rows.Count = 0 Then
            dt = Nothing : Exit Sub
        End If

        With dt.Rows(0)
            Attr1 = Trim(.Item("ca_etc1") & "")
            Attr2 = Trim(.Item("ca_etc2") & "")
        End With

        dt = Nothing

    End Sub

#End Region

#Region "SPREAD 라인세팅"

    ''' <summary>
    ''' Hides the row and column headers and draws both grid lines in flat white. FormFile is not
    ''' read.
    ''' </summary>
    Private Sub LoadSprSet(FormFile As String)

        Dim GLnLine As New GridLine(GridLineType.Flat, Color.White)

        With sprForm.Sheets(0)
            .RowHeader.Visible = False
            .ColumnHeader.Visible = False
            .HorizontalGridLine = GLnLine
            .VerticalGridLine = GLnLine
        End With

    End Sub

#End Region

#Region "연번호 체크"

    ''' <summary>
    ''' Returns the next serial for a form in the year taken from Ymd. Serials begin with that
    ''' four-digit year, and voided rows (cl_dc '1') are ignored.
    ''' </summary>
    Private Function maxYeonNO(ByVal Ymd As String, ByVal Form As String) As String
        Dim dt As DataTable = Nothing
        Dim SqlStr As String = ""

        SqlStr = " SELECT IFNULL(MAX(cl_num), '') AS YeonNo FROM certificatelist "
        SqlStr += " WHERE cl_form = '" & EscapeSqlText(Form) & "' "
        SqlStr += " AND LEFT(cl_num, 4) = '" & Strings.Left(Ymd, 4) & "' "
        SqlStr += " AND cl_dc <> '1' "

        dt = My_SELECT(DbConnection, SqlStr, WSREC.DBDir)

        If dt.Rows.Count = 0 Then
            ' A year with no serial yet starts at year + "000001", e.g. "2024000001".
            maxYeonNO = Strings.Left(Ymd, 4) & "000001" : Exit Function
        End If

        With dt.Rows(0)
            If String.IsNullOrEmpty(.Item("YeonNO") & "") Then
                maxYeonNO = Strings.Left(Ymd, 4) & "000001" : Exit Function
            Else
                ' The stored text is added to 1 as a number and then turned back into a string,
                ' e.g. "2024000012" becomes "2024000013".
                maxYeonNO = Trim(.Item("YeonNo") & "") + 1
            End If
        End With

    End Function

#End Region

#Region "SET SPREAD"
    ''' <summary>
    ''' Fills the sheet with the diagnosis names that InputHistoryLogic picks for the chart on the
    ''' issue date. An empty chart, or a FindTable miss, adds nothing.
    ''' </summary>
    Private Sub SetSkDataToSpreadFromHistory(ByVal Chart As String, ByVal Yuhyung As String)
        If Trim(Chart) <> "" Then
            Dim x, y, nowJinchal As String
            Dim maxSYmd, maxEYmd As String
            Dim balhangYmd As String
            Dim JusaResult As Itch
            Dim kResult As Boolean
            Dim filename As String

            x = "" : y = "" : filename = ""

            balhangYmd = dtpBalhang.Value.ToString("yyyyMMdd")
            ' Only the first two characters of the department combo text are used to look up the
            ' doctor.
            nowJinchal = Strings.Left(cmbJinchal.Text, 2)

            ' If an admission exists on the issue date, the admission record's type replaces the
            ' Yuhyung passed in. The admission flag also selects mode "1" or "2" for the
            ' date-range lookup.
            kResult = IbwonExists(Chart, balhangYmd, "", "")
            Yuhyung = If(kResult = True, GetIbwonData(Chart, balhangYmd, "ch_yuhyung").yuhyung, Yuhyung)
            Dim data = GetIbwonData(Chart, balhangYmd, "*")
            JusaResult = GetSEymd(Chart, balhangYmd, If(kResult = True, "1", "2"))
            maxSYmd = JusaResult.startYmd : maxEYmd = JusaResult.endYmd
            DoctorSearch(nowJinchal, balhangYmd, x, y)

            If FindTable(Chart, filename, y) = True Then
                Dim ihl = New InputHistoryLogic(Hanbang, filename, x, Chart, Yuhyung, maxSYmd, maxEYmd, IsEngForm, balhangYmd, kResult, data)
                ' Every name is passed row argument 0, where SkDisplayFromJsList passes the list
                ' position.
                For Each item In ihl.GetSkNames
                    SkDisplay(item.code, Strings.Left(WSREC.Setup130, 1), True, 0, item.myung, Nothing, 0)
                Next
            Else
                Exit Sub
            End If
        End If
    End Sub
    ''' <summary>
    ''' An empty skMyung falls back to Etc4. Whichever text is Korean becomes the Korean name, and
    ''' Etc5 becomes the other language. For example, skMyung "Lumbar sprain" is taken as English,
    ''' and Etc5 as Korean.
    ''' </summary>
    Friend Shared Function GetSkMyungFromJs(isEngForm As Boolean, js As jsRecord) As String
        If js.skMyung = "" Then js.skMyung = js.Etc4
        Dim korMyung, engMyung As String
        If isKorean(js.skMyung) Then
            korMyung = js.skMyung
            engMyung = js.Etc5
        Else
            korMyung = js.Etc5
            engMyung = js.skMyung
        End If
        Dim skMyung = GetMyungWithFormStyle(isEngForm, korMyung, engMyung)
        Return skMyung
    End Function

    ''' <summary>
    ''' An English form gets the English name, and any other form gets the Korean name.
    ''' </summary>
    Friend Shared Function GetMyungWithFormStyle(isEngForm As Boolean, korMyung As String, engMyung As String) As String
        If Not isEngForm Then Return korMyung
        If isEngForm Then Return engMyung
        Return engMyung
    End Function

    ''' <summary>
    ''' Shows each entry of jsList in order, using its index as the row argument. A missing or empty
    ''' list returns False and shows nothing.
    ''' </summary>
    Private Function SkDisplayFromJsList() As Boolean
        If (jsList Is Nothing OrElse jsList.Count = 0) Then Return False
        For i = 0 To jsList.Count - 1
            Dim js = jsList(i)
            Dim skMyung = GetSkMyungFromJs(IsEngForm, js)
            SkDisplay(js.skCode, Strings.Left(WSREC.Setup130, 1), True, i, skMyung, js.Part, 0)
        Next

        Return True
    End Function
#End Region

End Class
