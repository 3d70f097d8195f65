' Shows a picker where the user types a value or picks one from a list loaded from the kt table.
' The constructor stores the owner form and a starting value, and Load fills both the textbox and
' the list. Clicking the save button or a list item sends the text to the owner's YongdoAdd,
' closes this form and returns focus to the owner's sprForm.
Imports System.Windows.Forms
Imports pelnodexModCommon.modCommon
Imports pelnodexModComSpread.modComSpread

Imports DevComponents.DotNetBar.Controls

Imports DevComponents.Editors

Public Class FrmYongdo

    ''' <summary>
    ''' Owner form that receives the chosen value.
    ''' </summary>
    Private WithEvents Public_Main As Frm제증명
    ''' <summary>
    ''' Starting text shown in the textbox on load.
    ''' </summary>
    Dim KijonYongdo As String


    Public Sub New(frm제증명 As Frm제증명, KijonYongdoStr As String)
        InitializeComponent()

        SpreadSetCursor(Me)
        Public_Main = frm제증명
        KijonYongdo = KijonYongdoStr
    End Sub

    Private Sub FrmYongdo_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LbYongdo.Items.Clear()

        txtYongdo.Text = KijonYongdo

        ' Puts the caret at the end so typing adds to the prefilled text.
        If txtYongdo.Text.Length > 0 Then
            txtYongdo.SelectionStart = txtYongdo.Text.Length
            txtYongdo.ScrollToCaret()
        End If

        YongdoRead()
    End Sub

    Private Sub YongdoRead()


        Dim TmpStr As String = ""
        Dim tRS6 As DataTable
        Dim tRow6 As DataRow

        Dim strsql As String

        ' Takes kt names whose code starts with '42' but whose third and fourth characters are not
        ' '00', in code order; for example '4201' is listed and '4200' is not.
        strsql = $" {vbCrLf}" _
                & $"SELECT kt_myung FROM kt {vbCrLf}" _
                & $"WHERE LEFT(kt_code, 2) = '42' {vbCrLf}" _
                & $"AND MID(kt_code,  3,  2) <> '00' {vbCrLf}" _
                & $"ORDER BY kt_code ASC "
        tRS6 = My_SELECT(DbConnection, strsql, WSREC.DBDir)

        ' With no rows the list stays empty, because Load cleared it.
        If tRS6.Rows.Count = 0 Then
            tRS6.Dispose()
            tRS6 = Nothing
            Exit Sub
        End If

        For Each tRow6 In tRS6.Rows
            ' Appending "" turns a null name into an empty string before Trim.
            TmpStr = Trim(tRow6.Item("kt_myung") & "")
            LbYongdo.Items.Add(TmpStr)
        Next

        tRS6.Dispose()
        tRS6 = Nothing
    End Sub
    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click
        ' Text made only of spaces is rejected, but text that passes is sent untrimmed.
        If Trim(txtYongdo.Text & "") = "" Then
            Msg("용도를 입력하고 입력버튼을 누르거나 아래 항목에서 선택해주세요.", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If
        YongdoAdd(txtYongdo.Text)
    End Sub

    Private Sub LbYongdo_Click(sender As Object, e As EventArgs) Handles LbYongdo.Click
        ' A click on empty list space leaves SelectedIndex at -1, so nothing is sent.
        If LbYongdo.Items.Count = 0 Or LbYongdo.SelectedIndex = -1 Then
            Exit Sub
        End If

        Dim TmpStr As String = CStr(LbYongdo.SelectedItem)
        YongdoAdd(TmpStr)
    End Sub

    Private Sub YongdoAdd(ByVal YongdoMyung As String)
        Public_Main.YongdoAdd(YongdoMyung)
        Me.Close()
        Public_Main.Activate()
        Public_Main.sprForm.Focus()
    End Sub

    Private Sub BtnClose_Click(sender As Object, e As EventArgs) Handles BtnClose.Click
        Me.Close()
    End Sub

End Class
