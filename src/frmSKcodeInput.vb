' Lets the user build a list of codes and a matching block of name text, then hands each code back
' to the owning form through Change_SkData when Save is clicked. The constructor stores the
' initial code list, the initial text and the English flag, and Load fills the grid from them with
' SklistRead. Cancel runs SklistRead again, so the form goes back to those initial values. Codes
' come in two ways: typed and confirmed with Enter against the database, or double-clicked in the
' search control. Both ways write the dotted code into the grid and append its name to RtbMyung.
Imports FarPoint.Win.Spread
Imports pelnodexModCommon
Imports pelnodexModComSpread
Imports FarPoint.Win.Spread.Model
Imports pelnodexControls

Public Class frmSKcodeInput
    Private WithEvents Public_Main As Frm제증명
    ''' <summary>
    ''' English picks which name column or field is used. Myung holds the initial name text, which
    ''' Cancel restores.
    ''' </summary>
    Private English As Boolean, Myung As String
    ''' <summary>
    ''' The code list from the caller is kept here so Cancel can reload it.
    ''' </summary>
    Dim ListC As List(Of String)
    Public Sub New(ByVal frm제증명 As Frm제증명,
                   ByVal Eng As Boolean,
                   ByVal ListCode As List(Of String),
                   ByVal ListMyung As String)
        ' 디자이너에서 이 호출이 필요합니다.
        InitializeComponent()
        ' 마우스 커서 스프레드
        SpreadSetCursor(Me)

        ' Form1이 Form2의 부모임을 기억한다.
        Public_Main = frm제증명
        ListC = ListCode
        Myung = ListMyung
        ' The grid starts with 100 empty rows so codes can be typed without adding rows first.
        Me.sprSkcode.Sheets(0).RowCount = 100
        English = Eng
    End Sub

    Private Sub frmSKcodeInput_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        SklistRead(ListC, Myung)
    End Sub
    ''' <summary>
    ''' Writes the codes into the "코드" column from row 0 downward, in list order. It only sets the
    ''' text box when the given text is non-empty, so an empty value leaves what is already there.
    ''' </summary>
    Private Sub SklistRead(ByVal ListCode As List(Of String), ByVal Myung As String)
        Dim SS As SheetView = sprSkcode.Sheets(0)
        Dim LastRow As Integer
        If ListCode.Count > 0 Then
            SS.RowCount = 100
            For Each SkCode As String In ListCode
                SS.Cells(LastRow, SS.Columns("코드").Index).Value = SkCode
                LastRow += 1
            Next
        End If
        SS = Nothing
        If Not Myung = "" Then
            RtbMyung.Text = Myung
        End If
    End Sub
    Private Sub cmdExit_Click(sender As Object, e As EventArgs) Handles cmdExit.Click
        Me.Dispose()
    End Sub

    Private Sub cmdCancel_Click(sender As Object, e As EventArgs) Handles cmdCancel.Click
        Dim SS As SheetView = Me.sprSkcode.Sheets(0)
        ' Clears all cells, including any edits, before the initial list is reloaded.
        SS.ClearRange(0, 0, SS.RowCount, SS.ColumnCount, True)
        RtbMyung.Text = ""
        SklistRead(ListC, Myung)
        SS = Nothing
    End Sub

    Private Sub sprSk_CellClick(sender As Object, e As CellClickEventArgs) Handles sprSkcode.CellClick
        Dim SS As SheetView = Me.sprSkcode.Sheets(0)
        ' Only a right click on a data cell opens the context menu; clicks on headers are ignored.
        If Not e.ColumnHeader And Not e.RowHeader And e.Button = MouseButtons.Right Then
            ctms.Show(Windows.Forms.Cursor.Position)
        End If
    End Sub

    Private Sub TsmDelete_Click(sender As Object, e As EventArgs) Handles TsmDelete.Click
        Dim SS As SheetView = sprSkcode.Sheets(0)
        Dim cnt As Integer
        ' For a block selection, rows are removed one at a time in ascending order. Each removal
        ' shifts the later rows up by one, so cnt is subtracted. For example, selected rows 2 and
        ' 5 become RemoveRows(2) and then RemoveRows(4).
        If modComSpread.IsBlockedSpread(Me.sprSkcode, 0) Then
            Dim revArr As New List(Of Integer)
            For i As Integer = 0 To SS.RowCount - 1
                If SS.IsSelected(i, SS.ActiveColumnIndex) Then
                    revArr.Add(i)
                End If
            Next
            For i As Integer = 0 To revArr.Count - 1
                SS.RemoveRows(revArr(i) - cnt, 1)
                cnt += 1
            Next
        Else
            SS.RemoveRows(SS.ActiveRowIndex, 1)
        End If
        SS = Nothing

    End Sub

    Private Sub TsmAllDelete_Click(sender As Object, e As EventArgs) Handles TsmAllDelete.Click
        Dim SS As SheetView = sprSkcode.Sheets(0)
        ' Dropping every row and then restoring 100 empties the grid. RtbMyung is left unchanged.
        SS.RowCount = 0
        SS.RowCount = 100
    End Sub

    Private Sub sprSk_DialogKey(sender As Object, e As DialogKeyEventArgs) Handles sprSkcode.DialogKey
        Dim SS As SheetView = sprSkcode.Sheets(0)
        Dim ActiveRow = SS.ActiveRowIndex
        Dim ActiveColumn = SS.ActiveColumnIndex
        ' Enter in the first column checks the typed code. A blank cell exits without moving the
        ' cursor.
        If e.KeyCode = Keys.Enter And ActiveColumn = 0 Then


            Dim SkCode As String = UCase(SS.Cells(ActiveRow, SS.Columns("코드").Index).Value)
            If Trim(SkCode) = "" Then Exit Sub
            Dim Today As String = Format(Date.Now, "yyyyMMdd")
            Dim 병상코드 As String = IIf(English, "sk_engmyung", "sk_kormyung")
            ' Puts a dot after the third character. For example, "j069" becomes "J06.9", while
            ' "A09" stays "A09".
            Dim ToDottedCode = Function(skCodeStr As String)
                                   Dim ReturnValue As String
                                   If SkCode.Length > 3 Then
                                       ReturnValue = UCase(Strings.Left(skCodeStr, 3) & "." & Mid(skCodeStr, 4))
                                   Else
                                       ReturnValue = UCase(skCodeStr)
                                   End If

                                   Return ReturnValue
                               End Function


            ' The name column depends on English. Rows are sorted by sk_ymd DESC, so row 0 is the
            ' most recent entry for the code.
            Dim sqlstr As String = $" SELECT {병상코드} FROM {Public_Main.SkTbl}
                         WHERE sk_code = '{MySql.Data.MySqlClient.MySqlHelper.EscapeString(SkCode)}' 
                         ORDER BY sk_ymd DESC "
            Dim mRec As DataTable = My_SELECT(DbConnection, sqlstr, WSREC.DBDir)
            ' An unknown code is cleared from the cell, and no name is added.
            If mRec.Rows.Count = 0 Then
                SS.Cells(ActiveRow, SS.Columns("코드").Index).Value = ""
            Else
                SS.Cells(ActiveRow, ActiveColumn).Value = ToDottedCode(SkCode)
                Dim Myung As String = mRec.Rows(0).Item(병상코드) & ""

                If RtbMyung.Text = "" Then
                    RtbMyung.Text = Myung
                Else
                    RtbMyung.Text &= vbCrLf & Myung
                End If
            End If
            ' Moves down to the next row in the code column whether the lookup matched or not.
            SS.SetActiveCell(ActiveRow + 1, SS.Columns("코드").Index)
            mRec.Dispose()
            mRec = Nothing
        ElseIf e.KeyCode = Keys.Delete And ActiveColumn = 0 Then
            SS.RemoveRows(ActiveRow, 1)
        End If
        SS = Nothing
    End Sub

    Private Sub cmdSave_Click(sender As Object, e As EventArgs) Handles cmdSave.Click
        Dim SkCode As String = ""
        Dim SkCodeMyung As String = ""
        Dim SS As SheetView = sprSkcode.Sheets(0)
        ' With no codes, the text alone (or nothing at all) is passed with index 0 before the form
        ' closes.
        If SS.GetLastNonEmptyRow(NonEmptyItemFlag.Data) < 0 And RtbMyung.Text = "" Then
            Public_Main.Change_SkData("", "", 0)
            Me.Dispose()
            Exit Sub
        End If
        If SS.GetLastNonEmptyRow(NonEmptyItemFlag.Data) < 0 And Not RtbMyung.Text = "" Then
            Public_Main.Change_SkData("", RtbMyung.Text, 0)
            Dispose()
            Exit Sub
        End If
        ' Each non-empty code is passed with its own row index and the same full text. Blank rows
        ' in between are skipped, but the later rows keep their indexes.
        For i As Integer = 0 To SS.GetLastNonEmptyRow(NonEmptyItemFlag.Data)
            SkCode = SS.Cells(i, SS.Columns("코드").Index).Value
            ' RichTextBox keeps LF line breaks on Windows and CRLF under Mono; the caller receives CRLF either way.
            SkCodeMyung = Replace(Replace(RtbMyung.Text, vbCrLf, vbLf), vbLf, vbCrLf)
            If Not SkCode = "" AndAlso Not SkCodeMyung = "" Then
                Public_Main.Change_SkData(SkCode, SkCodeMyung, i)
            ElseIf Not SkCode = "" AndAlso SkCodeMyung = "" Then
                Public_Main.Change_SkData(SkCode, "", i)
            End If
        Next
        Me.Dispose()
        SS = Nothing
    End Sub

    Private Sub UserSkSearch_CellDoubleClick(sk As pelnodexControls.UserSkSearch.skStruct) Handles UserSkSearch.CellDoubleClick
        ' Applies the same dotting rule as the Enter lookup to the picked code.
        Dim SkCode As String = (Function(skCodeStr As String)
                                    Dim ReturnValue As String
                                    If sk.Code.Length > 3 Then
                                        ReturnValue = UCase(Strings.Left(skCodeStr, 3) & "." & Mid(skCodeStr, 4))
                                    Else
                                        ReturnValue = UCase(skCodeStr)
                                    End If

                                    Return ReturnValue
                                End Function)(sk.Code)
        Dim SkCodeMyung As String = If(English, sk.EngMyung, sk.KorMyung)
        Dim SS As SheetView = sprSkcode.Sheets(0)
        Dim SK_LastRow As Integer
        ' Codes are compared without dots and ignoring case, so "J069" and "j06.9" count as the
        ' same code and the pick is rejected.
        If SS.GetLastNonEmptyRow(NonEmptyItemFlag.Data) > -1 Then
            For i = 0 To SS.GetLastNonEmptyRow(NonEmptyItemFlag.Data)
                If UCase(Replace(SS.Cells(i, SS.Columns("코드").Index).Value, ".", "")) = UCase(Replace(SkCode, ".", "")) Then
                    Msg(SkCode & "는 이미 등록하셨습니다.", MessageBoxButtons.OK, 1, "확인")
                    Exit Sub
                End If
            Next
        End If

        ' The new code goes in the row just after the last row that holds data. If that cell
        ' already has text, the code is added on a new line inside it.
        SK_LastRow = SS.GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1
        If SS.Cells(SK_LastRow, SS.Columns("코드").Index).Value = "" Then
            SS.Cells(SK_LastRow, SS.Columns("코드").Index).Value = SkCode

        Else
            SS.Cells(SK_LastRow, SS.Columns("코드").Index).Value = SS.Cells(SK_LastRow, SS.Columns("코드").Index).Value & vbCrLf & SkCode
        End If
        If RtbMyung.Text = "" Then
            RtbMyung.Text = SkCodeMyung
        Else
            RtbMyung.Text &= vbCrLf & SkCodeMyung
        End If
        SS = Nothing
    End Sub
End Class
