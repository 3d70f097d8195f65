Imports FarPoint.Win.Spread
Imports pelnodexModCommon.modCommon
Imports pelnodexModComSpread.modComSpread

''' <summary>
''' 기본값 저장: the default text of a certificate's input fields. Attrinit (Frm제증명) writes ca_basetext into a
''' field when its certificateattr row has ca_base = '1'; the central distribution (cls제증명.AttrDownLoad) keeps it
''' where the server's attribute is base too (a non-base one is overwritten). A default therefore is ca_basetext with ca_base = '1'
''' in the hospital DB, and it holds for every certificate that has the field. Opened by Frm제증명.KibonLoad.
''' </summary>
Public Class Frm기본값저장
    Private Const ColValue As Integer = 3

    Public Sub New()
        InitializeComponent()
        SpreadSetCursor(Me)
    End Sub

    Private Sub Frm기본값저장_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The newest version of each certificate in use (cf_jungji 99991231).
        Dim dt = My_SELECT(DbConnection,
            " SELECT a.cf_form, a.cf_version, a.cf_formname FROM certificateform a " &
            " WHERE a.cf_jungji = '99991231' AND a.cf_version = (SELECT MAX(b.cf_version) FROM certificateform b WHERE b.cf_form = a.cf_form) " &
            " ORDER BY a.cf_form ", WSREC.DBDir)
        With sprFormList.ActiveSheet
            .RowCount = dt.Rows.Count
            For i = 0 To dt.Rows.Count - 1
                .Cells(i, 0).Value = dt.Rows(i)("cf_form") & ""
                .Cells(i, 1).Value = dt.Rows(i)("cf_formname") & ""
                .Cells(i, 2).Value = dt.Rows(i)("cf_version") & ""
            Next
        End With
        dt.Dispose()
    End Sub

    Private Sub sprFormList_CellClick(sender As Object, e As CellClickEventArgs) Handles sprFormList.CellClick
        If e.ColumnHeader Then
            If e.Button = MouseButtons.Right Then SprSearchShow(sprFormList, 0, e.Column, sprFormList.ActiveSheet.ColumnHeader.Cells(0, e.Column).Text) Else SpreadSort(sender, e)
            Exit Sub
        End If
        If e.Row < 0 Then Exit Sub
        With sprFormList.ActiveSheet
            FieldsLoad(.Cells(e.Row, 0).Value & "", .Cells(e.Row, 2).Value & "", .Cells(e.Row, 1).Value & "")
        End With
    End Sub

    ''' <summary>The text input fields of one certificate version with their current defaults.</summary>
    Private Sub FieldsLoad(ByVal Form As String, ByVal Version As String, ByVal FormName As String)
        lblForm.Text = $" {Form}  {FormName}  ({Version})"
        Dim dt = ParamSelect(DbConnection, WSREC.DBDir,
            "SELECT cfa_attrname, cfa_attrcode, cfa_type, ca_base, ca_basetext FROM certificateformattr " &
            "INNER JOIN certificateattr ON cfa_attrcode = ca_attrcode " &
            "WHERE cfa_form = @p0 AND cfa_version = @p1 AND cfa_type IN ('TEXT', 'TEXTAREA', 'COMBO') " &
            "GROUP BY cfa_attrcode ORDER BY MIN(cfa_seq)", Form, Version)
        With sprAttr.ActiveSheet
            .RowCount = dt.Rows.Count
            For i = 0 To dt.Rows.Count - 1
                Dim dr = dt.Rows(i)
                Dim baseText As String = If(Trim(dr("ca_base") & "") = "1", dr("ca_basetext") & "", "")
                .Cells(i, 0).Value = dr("cfa_attrname") & ""
                .Cells(i, 1).Value = dr("cfa_attrcode") & ""
                .Cells(i, 2).Value = dr("cfa_type") & ""
                ' The Tag keeps the stored default, so only changed rows are written back.
                .Cells(i, ColValue).Value = baseText
                .Cells(i, ColValue).Tag = baseText
            Next
        End With
        dt.Dispose()
    End Sub

    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click
        Dim cnt As Integer = 0
        With sprAttr.ActiveSheet
            For i = 0 To .RowCount - 1
                Dim value As String = .Cells(i, ColValue).Text & ""
                If value = CStr(.Cells(i, ColValue).Tag & "") Then Continue For
                ' A default makes the attribute a base one; clearing it leaves ca_base as it is
                ' (an empty ca_basetext writes nothing into the field).
                If ParamExecute(DbConnection, WSREC.DBDir,
                    "UPDATE certificateattr SET ca_basetext = @p0, ca_base = IF(@p0 = '', ca_base, '1') WHERE ca_attrcode = @p1",
                    value, .Cells(i, 1).Value & "") < 0 Then Exit Sub
                .Cells(i, ColValue).Tag = value
                cnt += 1
            Next
        End With
        Msg(If(cnt = 0, "변경된 기본값이 없습니다.", cnt & "건의 기본값을 저장했습니다."), MessageBoxButtons.OK, 1, "")
    End Sub

    Private Sub BtnClose_Click(sender As Object, e As EventArgs) Handles BtnClose.Click
        Me.Close()
    End Sub
End Class
