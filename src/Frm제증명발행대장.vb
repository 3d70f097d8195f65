Imports FarPoint.Win.Spread
Imports pelnodexModCommon.modCommon
Imports pelnodexModComSpread.modComSpread

''' <summary>
''' 제증명 발행대장 (issue register): the certificates handed out in a period, one row per print job of cerlist
''' (written by CertificateController.Print.CerListSave), searchable by chart or name, printable; a double-click
''' shows the saved certificate below the list and logs the look-up in jindanlist (which cls제증명.CertificationList
''' creates for this).
''' Opened by cls제증명.CertificationList (bUsrR, Show, Logauto) and by Frm제증명.CerlistLoad (Show).
''' </summary>
Public Class Frm제증명발행대장
    ''' <summary>The user handed over by the host (CertificationList); empty when opened from the main screen.</summary>
    Public bUsrR As pelnodexVarSetup.clsVarSetup.userRecord
    ''' <summary>Login-log row of this screen (LoginLogInsert); closed on FormClosed. 0 = none.</summary>
    Public Logauto As Integer

    Public Sub New()
        InitializeComponent()
        SpreadSetCursor(Me)
    End Sub

    Private Sub Frm제증명발행대장_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        dtiSymd.Value = New Date(Today.Year, Today.Month, 1)
        dtiEymd.Value = Today
        ListLoad()
    End Sub

    Private Sub Frm제증명발행대장_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        If Logauto <> 0 Then LoginLogInsert_Out(Logauto, User, "제증명발행대장")
    End Sub

    Private ReadOnly Property User As pelnodexVarSetup.clsVarSetup.userRecord
        Get
            Return If(String.IsNullOrEmpty(bUsrR.ID), CerUserRecord, bUsrR)
        End Get
    End Property

    Private Sub ListLoad()
        Dim sYmd As String = Format(dtiSymd.Value, "yyyyMMdd"), eYmd As String = Format(dtiEymd.Value, "yyyyMMdd")
        If sYmd > eYmd Then
            Msg("조회기간을 확인하세요.", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If
        Dim key As String = Trim(txtSearch.Text)
        ' Rows are listed by the moment they were printed (cer_ymd, yyyyMMddHHmmss); the search text is a chart
        ' number or part of a name. clauto is the saved certificate (0 when it was deleted since), found by the row's chart
        ' too: a voided serial is given again to the next patient (maxYeonNO).
        Dim dt = ParamSelect(DbConnection, WSREC.DBDir,
            "SELECT c.*, IFNULL((SELECT MAX(cl_auto) FROM certificatelist WHERE cl_form = c.cer_form AND cl_num = c.cer_num AND cl_chart = c.cer_chart AND cl_dc <> '1'), 0) clauto, " &
            "(SELECT cf_formname FROM certificateform WHERE cf_form = c.cer_form ORDER BY cf_version DESC LIMIT 1) formname, " &
            "(SELECT doctor_name FROM doctor WHERE doctor_code = c.cer_jinchal ORDER BY doctor_ymd DESC LIMIT 1) doctorname " &
            "FROM cerlist c WHERE LEFT(c.cer_ymd, 8) BETWEEN @p0 AND @p1 AND (@p2 = '' OR c.cer_chart = @p2 OR c.cer_suname LIKE @p3) " &
            "ORDER BY c.cer_ymd DESC, c.cer_form, c.cer_num",
            sYmd, eYmd, key, "%" & key & "%")
        Dim maesu As Integer = 0
        With sprList.ActiveSheet
            .RowCount = dt.Rows.Count
            For i = 0 To dt.Rows.Count - 1
                Dim dr = dt.Rows(i)
                Dim ymd As String = dr("cer_ymd") & ""
                .Cells(i, 0).Value = If(Len(ymd) >= 12, Format(Val(Strings.Left(ymd, 8)), "0000-00-00") & " " & Mid(ymd, 9, 2) & ":" & Mid(ymd, 11, 2), ymd)
                .Cells(i, 0).Tag = CLng(dr("clauto"))
                .Cells(i, 1).Value = Format(Val(dr("cer_balhang") & ""), "0000-00-00")
                .Cells(i, 2).Value = dr("cer_form") & ""
                .Cells(i, 3).Value = dr("formname") & ""
                .Cells(i, 4).Value = dr("cer_num") & ""
                .Cells(i, 5).Value = dr("cer_chart") & ""
                .Cells(i, 6).Value = dr("cer_suname") & ""
                .Cells(i, 7).Value = Val(dr("cer_maesu") & "")
                .Cells(i, 8).Value = dr("cer_etc1") & ""
                .Cells(i, 9).Value = dr("cer_etc3") & ""
                .Cells(i, 10).Value = dr("cer_etc4") & ""
                .Cells(i, 11).Value = If(dr("cer_etc2") & "" = "1", "출력", "")
                .Cells(i, 12).Value = dr("doctorname") & ""
                .Cells(i, 13).Value = dr("cer_username") & ""
                .Cells(i, 14).Value = dr("cer_comname") & ""
                maesu += Val(dr("cer_maesu") & "")
            Next
        End With
        dt.Dispose()
        lblCount.Text = $"{sprList.ActiveSheet.RowCount}건 / {maesu}매"
    End Sub

    ''' <summary>
    ''' Shows the saved certificate of a row below the list (CertificateController.GetSheetView) and logs the
    ''' look-up in jindanlist.
    ''' </summary>
    Private Sub CertificateView(ByVal Row As Integer)
        With sprList.ActiveSheet
            Dim clAuto As Long = CLng(.Cells(Row, 0).Tag)
            If clAuto = 0 OrElse New CertificateController().GetSheetView(clAuto, False, sprView) Is Nothing Then
                sprView.ActiveSheet.RowCount = 0 : sprView.ActiveSheet.ColumnCount = 0
                Msg("저장된 제증명을 찾을 수 없습니다. (삭제된 제증명)", MessageBoxButtons.OK, 1, "")
                Exit Sub
            End If
            ParamExecute(DbConnection, WSREC.DBDir,
                "INSERT INTO jindanlist (jl_clauto, jl_form, jl_num, jl_chart, jl_suname, jl_id, jl_comname, jl_ymd) " &
                "VALUES (@p0, @p1, @p2, @p3, @p4, @p5, @p6, DATE_FORMAT(now(), '%Y%m%d%H%i%s'))",
                clAuto, .Cells(Row, 2).Value & "", .Cells(Row, 4).Value & "", .Cells(Row, 5).Value & "", .Cells(Row, 6).Value & "",
                User.ID & "", My.Computer.Name)
        End With
    End Sub

    Private Sub sprList_CellDoubleClick(sender As Object, e As CellClickEventArgs) Handles sprList.CellDoubleClick
        If e.ColumnHeader Or e.Row < 0 Then Exit Sub
        CertificateView(e.Row)
    End Sub

    Private Sub BtnSeek_Click(sender As Object, e As EventArgs) Handles BtnSeek.Click
        ListLoad()
    End Sub

    Private Sub txtSearch_KeyDown(sender As Object, e As KeyEventArgs) Handles txtSearch.KeyDown
        If e.KeyCode = Keys.Enter Then ListLoad()
    End Sub

    Private Sub sprList_CellClick(sender As Object, e As CellClickEventArgs) Handles sprList.CellClick
        If Not e.ColumnHeader Or sprList.ActiveSheet.RowCount = 0 Then Exit Sub
        If e.Button = MouseButtons.Right Then
            SprSearchShow(sprList, 0, e.Column, sprList.ActiveSheet.ColumnHeader.Cells(0, e.Column).Text)
        Else
            SpreadSort(sender, e)
        End If
    End Sub

    Private Sub BtnPrint_Click(sender As Object, e As EventArgs) Handles BtnPrint.Click
        If sprList.ActiveSheet.RowCount <= 0 Then
            Msg("출력할 발행내역이 없습니다. 조회 후 출력하세요.", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If
        If Msg("출력하시겠습니까?", MessageBoxButtons.YesNo, 1, "") = DialogResult.No Then Exit Sub
        ' Spread print codes as in the main screen's list print: /c /l /r align, /n new line, /p page, /pc pages.
        Dim nl As String = "/l/fz""15"" /n"
        With sprList.ActiveSheet.PrintInfo
            .Header = "/c/fn""돋움""/fz""18""/fb1/fu1 제 증 명 발 행 대 장" & nl & nl &
                      "/l/fn""돋움""/fz""10""/fb1/fu0 출력일자 : " & Format(Now, "yyyy-MM-dd") &
                      "/c/fn""돋움""/fz""10""/fb1/fu0 기간 : " & Format(dtiSymd.Value, "yyyy-MM-dd") & " ~ " & Format(dtiEymd.Value, "yyyy-MM-dd") & "  (" & lblCount.Text & ")" &
                      "/r/fn""돋움""/fz""10""/fb1/fu0 페이지: /p///pc" & nl
            .Footer = "/r/fn""돋움""/fz""12""/fb1/fu0 " & If(WKSREC IsNot Nothing AndAlso WKSREC.Length > 1, WKSREC(1).Myung1 & WKSREC(1).Myung2, "") & "   출력자 : " & User.Name
            .Orientation = FarPoint.Win.Spread.PrintOrientation.Landscape
            .PrintType = FarPoint.Win.Spread.PrintType.All
            .ShowColor = True
        End With
        sprList.PrintSheet(0)
    End Sub

    Private Sub BtnClose_Click(sender As Object, e As EventArgs) Handles BtnClose.Click
        Me.Close()
    End Sub
End Class
