Imports FarPoint.Win.Spread
Imports pelnodexModCommon.modCommon
Imports pelnodexModComSpread.modComSpread

''' <summary>
''' 제증명 발행대장 (issue register): the certificates handed out in a period, one row per print job from cerlist
''' (written by CertificateController.Print.CerListSave) and from jindanlist (the same record, columns jl_*, which
''' cls제증명.CertificationList creates before opening this), searchable by chart or name, printable.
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
        Dim cols = Function(p As String) $"{p}_ymd ymd, {p}_balhang balhang, {p}_form form, {p}_num num, {p}_chart chart, {p}_suname suname, {p}_maesu maesu, " &
                                         $"{p}_jinchal jinchal, {p}_etc1 yongdo, {p}_etc2 jumin, {p}_etc3 sinchung, {p}_etc4 gwangye, {p}_username username, {p}_comname comname"
        ' Rows are listed by the moment they were printed (cer_ymd, yyyyMMddHHmmss); the search text is a chart
        ' number or part of a name.
        Dim dt = ParamSelect(DbConnection, WSREC.DBDir,
            "SELECT x.*, (SELECT cf_formname FROM certificateform WHERE cf_form = x.form ORDER BY cf_version DESC LIMIT 1) formname, " &
            "(SELECT doctor_name FROM doctor WHERE doctor_code = x.jinchal ORDER BY doctor_ymd DESC LIMIT 1) doctorname " &
            $"FROM (SELECT {cols("cer")} FROM cerlist WHERE LEFT(cer_ymd, 8) BETWEEN @p0 AND @p1 " &
            $"UNION ALL SELECT {cols("jl")} FROM jindanlist WHERE LEFT(jl_ymd, 8) BETWEEN @p0 AND @p1) x " &
            "WHERE (@p2 = '' OR x.chart = @p2 OR x.suname LIKE @p3) ORDER BY x.ymd DESC, x.form, x.num",
            sYmd, eYmd, key, "%" & key & "%")
        Dim maesu As Integer = 0
        With sprList.ActiveSheet
            .RowCount = dt.Rows.Count
            For i = 0 To dt.Rows.Count - 1
                Dim dr = dt.Rows(i)
                Dim ymd As String = dr("ymd") & ""
                .Cells(i, 0).Value = If(Len(ymd) >= 12, Format(Val(Left(ymd, 8)), "0000-00-00") & " " & Mid(ymd, 9, 2) & ":" & Mid(ymd, 11, 2), ymd)
                .Cells(i, 1).Value = Format(Val(dr("balhang") & ""), "0000-00-00")
                .Cells(i, 2).Value = dr("form") & ""
                .Cells(i, 3).Value = dr("formname") & ""
                .Cells(i, 4).Value = dr("num") & ""
                .Cells(i, 5).Value = dr("chart") & ""
                .Cells(i, 6).Value = dr("suname") & ""
                .Cells(i, 7).Value = Val(dr("maesu") & "")
                .Cells(i, 8).Value = dr("yongdo") & ""
                .Cells(i, 9).Value = dr("sinchung") & ""
                .Cells(i, 10).Value = dr("gwangye") & ""
                .Cells(i, 11).Value = If(dr("jumin") & "" = "1", "출력", "")
                .Cells(i, 12).Value = dr("doctorname") & ""
                .Cells(i, 13).Value = dr("username") & ""
                .Cells(i, 14).Value = dr("comname") & ""
                maesu += Val(dr("maesu") & "")
            Next
        End With
        dt.Dispose()
        lblCount.Text = $"{sprList.ActiveSheet.RowCount}건 / {maesu}매"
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
