Imports FarPoint.Win.Spread
Imports MySql.Data.MySqlClient
Imports pelnodexModCommon.modCommon
Imports pelnodexModComSpread.modComSpread

''' <summary>
''' 서식다운로드: lists the templates in use on the central server (database certification) next to the hospital's
''' version and downloads the ticked ones through cls제증명's routines, as the start-up distribution does: the attribute
''' dictionary (AttrDownLoad: local base attributes, the hospital's defaults, are kept) and its pick-lists
''' (AttrItemDownLoad), then per template the sheet (FormDownLoad) and its field map (FormAttrDownLoad), reported
''' into lblInfo and Bar.
''' Opened by Frm제증명.CertificateFormDownload.
''' </summary>
Public Class Frm서식다운로드
    ''' <summary>
    ''' Connection to the central server, opened once in Load, shared by ListLoad and every download
    ''' call, and closed in FormClosed.
    ''' </summary>
    Private svCon As MySqlConnection = Nothing
    ''' <summary>
    ''' Column positions of sprList: tick box, template code, name, server version, hospital
    ''' version, state.
    ''' </summary>
    Private Const ColChk As Integer = 0, ColForm As Integer = 1, ColName As Integer = 2, ColSvVer As Integer = 3, ColHosVer As Integer = 4, ColState As Integer = 5

    Public Sub New()
        InitializeComponent()
        SpreadSetCursor(Me)
    End Sub

    Private Sub Frm서식다운로드_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Without a server connection the list stays empty and both Seek and Download are
        ' disabled, so no later handler reaches svCon.
        If ServerConnectMariaDB(svCon) <> "Y" Then
            lblInfo.Text = " 서식 서버에 접속할 수 없습니다."
            BtnSeek.Enabled = False : BtnDownload.Enabled = False
            Exit Sub
        End If
        ListLoad()
    End Sub

    Private Sub Frm서식다운로드_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        If svCon IsNot Nothing Then svCon.Close() : svCon.Dispose() : svCon = Nothing
    End Sub

    ''' <summary>Newest version of every template in use on the server, ticked where the hospital lacks it.</summary>
    Private Sub ListLoad()
        Dim hos As New Dictionary(Of String, String)
        ' The hospital side takes the highest version of each template regardless of cf_jungji, so
        ' a locally stopped template still counts as present.
        Dim dt = My_SELECT(DbConnection, " SELECT cf_form, MAX(cf_version) maxver FROM certificateform GROUP BY cf_form ", WSREC.DBDir)
        For Each dr As DataRow In dt.Rows
            hos(Trim(dr("cf_form") & "")) = Trim(dr("maxver") & "")
        Next
        dt.Dispose()

        ' The server side counts only templates in use, and each name comes from the newest in-use
        ' version of that code.
        dt = My_SELECT(svCon, " SELECT cf_form, MAX(cf_version) maxver, " &
                              " (SELECT b.cf_formname FROM certificateform b WHERE b.cf_form = a.cf_form AND b.cf_jungji = '99991231' ORDER BY b.cf_version DESC LIMIT 1) formname " &
                              " FROM certificateform a WHERE cf_jungji = '99991231' GROUP BY cf_form ORDER BY cf_form ", "certification")
        Dim need As Integer = 0
        With sprList.ActiveSheet
            .RowCount = dt.Rows.Count
            For i = 0 To dt.Rows.Count - 1
                Dim form As String = Trim(dt.Rows(i)("cf_form") & ""), ver As String = Trim(dt.Rows(i)("maxver") & "")
                Dim hosVer As String = If(hos.ContainsKey(form), hos(form), "")
                ' Versions are compared as strings: no local row gives "없음", a lower local version
                ' "새 버전", and an equal or higher one "최신".
                Dim state As String = If(hosVer = "", "없음", If(hosVer < ver, "새 버전", "최신"))
                ' Rows missing or outdated locally start ticked, so a plain Download fetches
                ' exactly the rows counted in need.
                .Cells(i, ColChk).Value = (state <> "최신")
                .Cells(i, ColForm).Value = form
                .Cells(i, ColName).Value = Trim(dt.Rows(i)("formname") & "")
                .Cells(i, ColSvVer).Value = ver
                .Cells(i, ColHosVer).Value = hosVer
                .Cells(i, ColState).Value = state
                .Cells(i, ColState).ForeColor = If(state = "최신", Color.Black, Color.Red)
                If state <> "최신" Then need += 1
            Next
        End With
        dt.Dispose()
        Bar.Value = 0
        lblInfo.Text = $" 서버 서식 {sprList.ActiveSheet.RowCount}건, 받을 서식 {need}건"
    End Sub

    Private Sub sprList_CellClick(sender As Object, e As CellClickEventArgs) Handles sprList.CellClick
        If Not e.ColumnHeader Then Exit Sub
        With sprList.ActiveSheet
            If e.Column = ColChk Then
                ' The check-box header ticks all rows, or clears them when all are ticked.
                Dim all As Boolean = True
                For i = 0 To .RowCount - 1
                    ' One unticked row is enough to make the click tick every row; only a fully
                    ' ticked list is cleared.
                    If .Cells(i, ColChk).Value <> True Then all = False : Exit For
                Next
                For i = 0 To .RowCount - 1 : .Cells(i, ColChk).Value = Not all : Next
            ElseIf e.Button = MouseButtons.Right Then
                SprSearchShow(sprList, 0, e.Column, .ColumnHeader.Cells(0, e.Column).Text)
            Else
                SpreadSort(sender, e)
            End If
        End With
    End Sub

    Private Sub BtnSeek_Click(sender As Object, e As EventArgs) Handles BtnSeek.Click
        ListLoad()
    End Sub

    Private Sub BtnDownload_Click(sender As Object, e As EventArgs) Handles BtnDownload.Click
        Dim rows As New List(Of Integer)
        With sprList.ActiveSheet
            For i = 0 To .RowCount - 1
                ' Row indexes are gathered before anything is downloaded, and ListLoad runs only
                ' after the loop, so the indexes keep pointing at the same rows throughout.
                If .Cells(i, ColChk).Value = True Then rows.Add(i)
            Next
        End With
        If rows.Count = 0 Then
            Msg("다운로드할 서식을 선택하세요.", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If
        ' Choosing No ends here, before any attribute or template data is fetched.
        If Msg(rows.Count & "건의 서식을 다운로드하시겠습니까?", MessageBoxButtons.YesNo, 1, "") = DialogResult.No Then Exit Sub

        Me.Cursor = Cursors.WaitCursor
        BtnDownload.Enabled = False
        Try
            ' As the start-up distribution: these keep the defaults (local base attributes) and the seal (cfa_etc1).
            cls제증명.AttrDownLoad(svCon, True)
            cls제증명.AttrDownLoad(svCon, False)
            cls제증명.AttrItemDownLoad(svCon)
            With sprList.ActiveSheet
                For n = 0 To rows.Count - 1
                    ' The version fetched is the server version shown in the row, as read by the
                    ' last ListLoad.
                    Dim form As String = .Cells(rows(n), ColForm).Value & "", ver As String = .Cells(rows(n), ColSvVer).Value & ""
                    lblInfo.Text = " " & .Cells(rows(n), ColName).Value & " 변환 중입니다. "
                    ' The sheet and then its field map are fetched for the same code and version.
                    cls제증명.FormDownLoad(svCon, form, ver)
                    cls제증명.FormAttrDownLoad(svCon, form, ver)
                    ' Integer division keeps the bar in whole percent: with 3 templates it reads
                    ' 33, 66, then 100.
                    Bar.Value = (n + 1) * 100 \ rows.Count
                Next
            End With
            ' Reloading compares both databases again, so the list shows what the hospital holds
            ' after the download.
            ListLoad()
            lblInfo.Text = $" {rows.Count}건의 서식을 다운로드했습니다."
        Finally
            BtnDownload.Enabled = True
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub BtnClose_Click(sender As Object, e As EventArgs) Handles BtnClose.Click
        Me.Close()
    End Sub
End Class
