Imports FarPoint.Win.Spread
Imports MySql.Data.MySqlClient
Imports pelnodexModCommon.modCommon
Imports pelnodexModComSpread.modComSpread

''' <summary>
''' 항목(Attribute) 등록: the attribute catalog certificateattr of the central server (database certification), from
''' which the template editor places fields. Opened modal by Frm서식편집.cmdCRAttribute등록_Click, which reloads its
''' catalog (CRAttrsLoad) afterwards. Flags are '1'/'0'; the columns not edited here keep their value or default.
''' </summary>
Public Class FrmAttribute등록
    ''' <summary>
    ''' Opened in Load through ServerConnectMariaDB and closed and cleared in FormClosed; every
    ''' list, save and delete query on this form runs on this connection.
    ''' </summary>
    Private svCon As MySqlConnection = Nothing

    Public Sub New()
        InitializeComponent()
        SpreadSetCursor(Me)
        ' The cell types the editor's AttrAdd knows.
        cmbType.Items.AddRange(New Object() {"LABEL", "TITLE", "TEXT", "TEXTAREA", "CHECK", "CHECKONLY", "RADIO", "BUTTON", "IMAGE", "NUMERIC", "DATE/TIME", "COMBO", "GRID"})
    End Sub

    Private Sub FrmAttribute등록_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Unless the connect call returns "Y", Save and Delete are disabled and the list is never
        ' loaded, so the form stays open but empty.
        If ServerConnectMariaDB(svCon) <> "Y" Then
            Msg("서식 서버에 접속할 수 없습니다.", MessageBoxButtons.OK, 1, "")
            BtnSave.Enabled = False : BtnDelete.Enabled = False
            Exit Sub
        End If
        ListLoad()
        EditClear()
    End Sub

    Private Sub FrmAttribute등록_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        If svCon IsNot Nothing Then svCon.Close() : svCon.Dispose() : svCon = Nothing
    End Sub

    Private Sub ListLoad()
        ' The search text is wrapped in % so it matches anywhere in the name or the code; an empty
        ' box gives "%%", which lists every attribute. The one @p0 serves both LIKE tests.
        Dim key As String = "%" & Trim(txtSearch.Text) & "%"
        Dim dt = ParamSelect(svCon, "certification",
            "SELECT ca_attrname, ca_attrcode, ca_type, ca_length, ca_multiline, ca_encoding, ca_base, ca_basetext FROM certificateattr " &
            "WHERE ca_attrname LIKE @p0 OR ca_attrcode LIKE @p0 ORDER BY ca_attrname", key)
        With sprList.ActiveSheet
            .RowCount = dt.Rows.Count
            For i = 0 To dt.Rows.Count - 1
                ' Grid columns 0 to 7 follow the SELECT order (name, code, type, length,
                ' multiline, encoding, base, basetext), and sprList_CellClick reads them back by
                ' the same indexes.
                For c = 0 To 7
                    .Cells(i, c).Value = Trim(dt.Rows(i)(c) & "")
                Next
            Next
        End With
        dt.Dispose()
    End Sub

    Private Sub EditClear()
        ' Clearing ReadOnly on the code box puts the editor in new-entry mode: Save then checks
        ' for a duplicate code, and Delete does nothing.
        txtAttrCode.Text = "" : txtAttrName.Text = "" : cmbType.SelectedIndex = -1 : txtLength.Text = "0"
        chkMultiline.Checked = False : chkEncoding.Checked = False : chkBase.Checked = False : txtBaseText.Text = ""
        txtAttrCode.ReadOnly = False
    End Sub

    Private Sub sprList_CellClick(sender As Object, e As CellClickEventArgs) Handles sprList.CellClick
        If e.ColumnHeader Then
            ' A right click on a header opens the column search and any other click sorts; Exit
            ' Sub keeps a header click from loading a row.
            If e.Button = MouseButtons.Right Then SprSearchShow(sprList, 0, e.Column, sprList.ActiveSheet.ColumnHeader.Cells(0, e.Column).Text) Else SpreadSort(sender, e)
            Exit Sub
        End If
        If e.Row < 0 Then Exit Sub
        With sprList.ActiveSheet
            txtAttrName.Text = .Cells(e.Row, 0).Value & ""
            txtAttrCode.Text = .Cells(e.Row, 1).Value & ""
            ' The stored type is upper-cased before the lookup; a type missing from cmbType gives
            ' IndexOf -1, so no type is selected and Save will ask for one.
            cmbType.SelectedIndex = cmbType.Items.IndexOf(UCase(.Cells(e.Row, 2).Value & ""))
            txtLength.Text = .Cells(e.Row, 3).Value & ""
            ' A flag box is checked only when the stored value is exactly "1".
            chkMultiline.Checked = (.Cells(e.Row, 4).Value & "" = "1")
            chkEncoding.Checked = (.Cells(e.Row, 5).Value & "" = "1")
            chkBase.Checked = (.Cells(e.Row, 6).Value & "" = "1")
            txtBaseText.Text = .Cells(e.Row, 7).Value & ""
        End With
        ' The code is the key: a row picked from the list is changed, not renamed.
        txtAttrCode.ReadOnly = True
    End Sub

    Private Sub txtSearch_KeyDown(sender As Object, e As KeyEventArgs) Handles txtSearch.KeyDown
        If e.KeyCode = Keys.Enter Then ListLoad()
    End Sub

    Private Sub BtnNew_Click(sender As Object, e As EventArgs) Handles BtnNew.Click
        EditClear()
        txtAttrCode.Focus()
    End Sub

    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click
        Dim code As String = Trim(txtAttrCode.Text)
        If code = "" Or Trim(txtAttrName.Text) = "" Or cmbType.SelectedIndex < 0 Then
            Msg("항목코드, 항목명칭, Type을 입력하세요.", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If
        ' The duplicate check runs only in new-entry mode, since AndAlso skips the query while
        ' editing; without it the upsert below would silently overwrite an existing attribute.
        If Not txtAttrCode.ReadOnly AndAlso ParamSelect(svCon, "certification", "SELECT 1 FROM certificateattr WHERE ca_attrcode = @p0", code).Rows.Count > 0 Then
            Msg("이미 등록된 항목코드입니다.", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If
        Dim flag = Function(c As CheckBox) If(c.Checked, "1", "0")
        ' New codes are inserted, and an existing code has its other seven columns updated. Length
        ' goes through Val then CInt, so "12abc" gives 12 and an empty box gives 0. A result below
        ' zero ends the save with no reload and no message.
        If ParamExecute(svCon, "certification",
            "INSERT INTO certificateattr (ca_attrcode, ca_attrname, ca_type, ca_length, ca_multiline, ca_encoding, ca_base, ca_basetext) " &
            "VALUES (@p0, @p1, @p2, @p3, @p4, @p5, @p6, @p7) ON DUPLICATE KEY UPDATE ca_attrname = @p1, ca_type = @p2, ca_length = @p3, " &
            "ca_multiline = @p4, ca_encoding = @p5, ca_base = @p6, ca_basetext = @p7",
            code, Trim(txtAttrName.Text), cmbType.Text, CInt(Val(txtLength.Text)), flag(chkMultiline), flag(chkEncoding), flag(chkBase), txtBaseText.Text) < 0 Then Exit Sub
        ListLoad()
        ' Locking the code after saving makes the entry an existing row, so a second save updates
        ' it.
        txtAttrCode.ReadOnly = True
        Msg("저장되었습니다.", MessageBoxButtons.OK, 1, "")
    End Sub

    Private Sub BtnDelete_Click(sender As Object, e As EventArgs) Handles BtnDelete.Click
        Dim code As String = Trim(txtAttrCode.Text)
        If code = "" Or Not txtAttrCode.ReadOnly Then Exit Sub
        ' An attribute still placed on any template field in certificateformattr cannot be
        ' deleted.
        If ParamSelect(svCon, "certification", "SELECT 1 FROM certificateformattr WHERE cfa_attrcode = @p0 LIMIT 1", code).Rows.Count > 0 Then
            Msg("서식에서 쓰고 있는 항목은 삭제할 수 없습니다.", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If
        If Msg("항목 [" & code & "] 을(를) 삭제하시겠습니까?", MessageBoxButtons.YesNo, 2, "") = DialogResult.No Then Exit Sub
        ' The attribute's certificateattrsitem rows are deleted before the certificateattr row
        ' itself.
        ParamExecute(svCon, "certification", "DELETE FROM certificateattrsitem WHERE cai_attrcode = @p0", code)
        ParamExecute(svCon, "certification", "DELETE FROM certificateattr WHERE ca_attrcode = @p0", code)
        ListLoad()
        EditClear()
    End Sub

    Private Sub BtnClose_Click(sender As Object, e As EventArgs) Handles BtnClose.Click
        Me.Close()
    End Sub
End Class
