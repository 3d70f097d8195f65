Imports FarPoint.Win.Spread
Imports pelnodexModCommon.modCommon
Imports pelnodexModComSpread.modComSpread

''' <summary>
''' 약속코드(phrase codes) of one certificate field, table certificateso of the hospital DB: so_attrcode (the field),
''' so_gubun (YanghanGubun of who registered it: "0" 공통, "1" 양방, "2" 한방), so_code, so_attrname, so_text, so_inuser,
''' so_indate.
''' Frm제증명.MnuSub_ItemClicked opens it: "약속코드조회" shows only TabItem2 and reads soCode/soText back,
''' "약속코드등록" shows both tabs with txtMyung prefilled from the field.
''' </summary>
Public Class Frm약속코드등록
    ''' <summary>"0" (not a doctor), "1" 양방 or "2" 한방 doctor; phrases of "0" and of this kind are listed.</summary>
    Public YanghanGubun As String = "0"
    ''' <summary>The chosen phrase's code and text ("" when none was chosen).</summary>
    Public soCode As String = ""
    Public soText As String = ""

    Public Sub New()
        InitializeComponent()
        SpreadSetCursor(Me)
    End Sub

    Private Sub Frm약속코드등록_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        soCode = "" : soText = ""
        tabMain.SelectedTab = If(TabItem1.Visible, TabItem1, TabItem2)
        SoListLoad()
        If TabItem1.Visible Then txtCode.Focus() Else txtSearch.Focus()
    End Sub

    ''' <summary>Lists this field's phrases whose code or text contains the search text.</summary>
    Private Sub SoListLoad()
        Dim dt = ParamSelect(DbConnection, WSREC.DBDir,
            "SELECT so_code, so_text FROM certificateso WHERE so_attrcode = @p0 AND so_gubun IN ('0', @p1) " &
            "AND (so_code LIKE @p2 OR so_text LIKE @p2) ORDER BY so_code",
            txtAttrCode.Text, If(YanghanGubun, "0"), "%" & Trim(txtSearch.Text) & "%")
        With sprSo.ActiveSheet
            .RowCount = dt.Rows.Count
            For i = 0 To dt.Rows.Count - 1
                .Cells(i, 0).Value = dt.Rows(i)("so_code") & ""
                .Cells(i, 1).Value = dt.Rows(i)("so_text") & ""
            Next
        End With
        dt.Dispose()
    End Sub

    Private Sub txtSearch_KeyDown(sender As Object, e As KeyEventArgs) Handles txtSearch.KeyDown
        If e.KeyCode = Keys.Enter Then SoListLoad()
    End Sub

    Private Sub sprSo_CellDoubleClick(sender As Object, e As CellClickEventArgs) Handles sprSo.CellDoubleClick
        If e.ColumnHeader Or e.Row < 0 Then Exit Sub
        With sprSo.ActiveSheet
            If TabItem1.Visible Then
                ' Registering: the phrase goes back into the edit tab to be changed or deleted.
                txtCode.Text = .Cells(e.Row, 0).Value & ""
                txtMyung.Text = .Cells(e.Row, 1).Value & ""
                tabMain.SelectedTab = TabItem1
            Else
                soCode = .Cells(e.Row, 0).Value & ""
                soText = .Cells(e.Row, 1).Value & ""
                Me.Close()
            End If
        End With
    End Sub

    Private Sub sprSo_CellClick(sender As Object, e As CellClickEventArgs) Handles sprSo.CellClick
        If e.ColumnHeader Then SpreadSort(sender, e)
    End Sub

    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click
        If Trim(txtCode.Text) = "" Or Trim(txtMyung.Text) = "" Then
            Msg("약속코드와 내용을 입력하세요.", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If
        If ParamExecute(DbConnection, WSREC.DBDir,
            "REPLACE INTO certificateso (so_attrcode, so_gubun, so_code, so_attrname, so_text, so_inuser, so_indate) " &
            "VALUES (@p0, @p1, @p2, @p3, @p4, @p5, DATE_FORMAT(now(), '%Y%m%d%H%i%s'))",
            txtAttrCode.Text, If(YanghanGubun, "0"), Trim(txtCode.Text), txtAttrName.Text, txtMyung.Text, CerUserRecord.ID & "") < 0 Then Exit Sub
        Msg("저장되었습니다.", MessageBoxButtons.OK, 1, "")
        SoListLoad()
    End Sub

    Private Sub BtnDelete_Click(sender As Object, e As EventArgs) Handles BtnDelete.Click
        If Trim(txtCode.Text) = "" Then Exit Sub
        If Msg("약속코드 [" & Trim(txtCode.Text) & "] 을(를) 삭제하시겠습니까?", MessageBoxButtons.YesNo, 2, "") = DialogResult.No Then Exit Sub
        ParamExecute(DbConnection, WSREC.DBDir,
            "DELETE FROM certificateso WHERE so_attrcode = @p0 AND so_gubun = @p1 AND so_code = @p2",
            txtAttrCode.Text, If(YanghanGubun, "0"), Trim(txtCode.Text))
        txtCode.Text = "" : txtMyung.Text = ""
        SoListLoad()
    End Sub

    Private Sub BtnClose_Click(sender As Object, e As EventArgs) Handles BtnClose.Click
        Me.Close()
    End Sub
End Class
