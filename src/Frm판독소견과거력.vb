Imports FarPoint.Win.Spread
Imports pelnodexModCommon.modCommon
Imports pelnodexModComSpread.modComSpread

''' <summary>
''' 판독소견 과거력: the radiology readings of one patient, from the hospital table pandok (pd_chart, pd_ymd,
''' pd_gubun = the kind of reading, "09" 영상(방사선) 판독, pd_dup, pd_code/pd_myung = the examination,
''' pd_sogyeon = the reading, pd_doctor = the reading doctor). Frm제증명.sBtnPanJo_Click calls DataQuery, then
''' ShowDialog, and writes Jotext into ta의사소견.
''' </summary>
Public Class Frm판독소견과거력
    ''' <summary>The reading chosen (as shown, possibly edited, in txtSogyeon); "" when closed without a choice.</summary>
    Public Jotext As String = ""

    Public Sub New()
        InitializeComponent()
        SpreadSetCursor(Me)
    End Sub

    ''' <summary>Lists the readings of kind Gubun of the chart, newest first. False when there is none.</summary>
    Public Function DataQuery(ByVal Chart As String, ByVal Name As String, ByVal Gubun As String) As Boolean
        lblInfo.Text = $" 차트번호 : {Chart}     수진자명 : {Name}"
        spr.ActiveSheet.RowCount = 0
        txtSogyeon.Text = ""
        If Not TableExists(WSREC.DBDir, "pandok") Then Return False

        Dim dt = ParamSelect(DbConnection, WSREC.DBDir,
            "SELECT pd_ymd, pd_myung, pd_doctor, pd_sogyeon FROM pandok WHERE pd_chart = @p0 AND pd_gubun = @p1 ORDER BY pd_ymd DESC, pd_dup ASC",
            Chart, Gubun)
        With spr.ActiveSheet
            .RowCount = dt.Rows.Count
            For i = 0 To dt.Rows.Count - 1
                Dim dr = dt.Rows(i)
                Dim ymd As String = Trim(dr("pd_ymd") & "")
                ' "20240315" is shown as "2024.03.15"; the reading itself waits in the first cell's Tag.
                .Cells(i, 0).Value = If(Len(ymd) = 8, $"{Mid(ymd, 1, 4)}.{Mid(ymd, 5, 2)}.{Mid(ymd, 7, 2)}", ymd)
                .Cells(i, 0).Tag = Trim(dr("pd_sogyeon") & "")
                .Cells(i, 1).Value = Trim(dr("pd_myung") & "")
                .Cells(i, 2).Value = Trim(dr("pd_doctor") & "")
            Next
        End With
        dt.Dispose()
        If spr.ActiveSheet.RowCount = 0 Then Return False
        RowShow(0)
        Return True
    End Function

    Private Sub RowShow(ByVal Row As Integer)
        With spr.ActiveSheet
            If Row < 0 Or Row >= .RowCount Then Exit Sub
            .SetActiveCell(Row, 0)
            txtSogyeon.Text = CStr(.Cells(Row, 0).Tag)
        End With
    End Sub

    Private Sub spr_CellClick(sender As Object, e As CellClickEventArgs) Handles spr.CellClick
        If e.ColumnHeader Then
            SpreadSort(sender, e)
        Else
            RowShow(e.Row)
        End If
    End Sub

    Private Sub spr_CellDoubleClick(sender As Object, e As CellClickEventArgs) Handles spr.CellDoubleClick
        If e.ColumnHeader Then Exit Sub
        RowShow(e.Row)
        BtnSelect_Click(sender, e)
    End Sub

    Private Sub BtnSelect_Click(sender As Object, e As EventArgs) Handles BtnSelect.Click
        If Trim(txtSogyeon.Text) = "" Then
            Msg("선택한 판독소견이 없습니다.", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If
        Jotext = txtSogyeon.Text
        Me.Close()
    End Sub

    Private Sub BtnClose_Click(sender As Object, e As EventArgs) Handles BtnClose.Click
        Jotext = ""
        Me.Close()
    End Sub
End Class
