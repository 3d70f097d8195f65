' Stand-in for the maker's shared library pelnodexModComSpread (called as cspModComSpread too): module modComSpread,
' helpers over the FarPoint Spread stand-in (cells by column tag, sort, search, tree rows, selection).
' Written from the callers in src/.
Imports System.Runtime.CompilerServices
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType

Namespace pelnodexModComSpread
    Public Module modComSpread
        ''' <summary>The cell at (row, col).</summary>
        Public Function CellX(sheet As SheetView, row As Integer, col As Integer) As Cell
            Return sheet.Cells(row, col)
        End Function

        ''' <summary>The cell at row in the column whose Tag (or, failing that, header text) is label.</summary>
        Public Function CellX(sheet As SheetView, row As Integer, label As String) As Cell
            Return sheet.Cells(row, ColumnIndex(sheet, label))
        End Function

        ''' <summary>Index of the column whose Tag, or else header text, is label.</summary>
        Public Function ColumnIndex(sheet As SheetView, label As String) As Integer
            For c = 0 To sheet.ColumnCount - 1
                If (sheet.Columns(c).Tag & "") = label Then Return c
            Next
            For c = 0 To sheet.ColumnCount - 1
                If sheet.ColumnHeader.Cells(0, c).Text = label Then Return c
            Next
            Throw New ArgumentException("No column '" & label & "' in sheet " & sheet.SheetName)
        End Function

        ''' <summary>Gives every spread on the form (or control) the arrow cursor.</summary>
        Public Sub SpreadSetCursor(ctl As Control)
            For Each c As Control In ctl.Controls
                If TypeOf c Is FpSpread Then c.Cursor = Cursors.Arrow
                If c.HasChildren Then SpreadSetCursor(c)
            Next
        End Sub

        Private Class SortState
            Public Column As Integer = -1
            Public Ascending As Boolean
        End Class
        Private ReadOnly sortStates As New ConditionalWeakTable(Of SheetView, SortState)

        ''' <summary>On a column-header click, sorts the active sheet by that column, ascending first, then toggling.</summary>
        Public Sub SpreadSort(spr As Object, e As CellClickEventArgs)
            Dim spread = TryCast(spr, FpSpread)
            If spread Is Nothing OrElse Not e.ColumnHeader OrElse e.Column < 0 Then Return
            Dim sheet = spread.ActiveSheet
            Dim st = sortStates.GetOrCreateValue(sheet)
            st.Ascending = If(st.Column = e.Column, Not st.Ascending, True)
            st.Column = e.Column
            sheet.SortRows(e.Column, st.Ascending, True)
        End Sub

        ''' <summary>Asks for a text and selects the next row (after the active one, wrapping) whose cell in col contains it.</summary>
        Public Sub SprSearchShow(spr As FpSpread, sheetIndex As Integer, col As Integer, caption As String)
            Dim sheet = spr.Sheets(sheetIndex)
            Using f As New Form With {.Text = caption & " 찾기", .FormBorderStyle = FormBorderStyle.FixedDialog, .StartPosition = FormStartPosition.CenterParent,
                                      .ClientSize = New Size(300, 64), .MinimizeBox = False, .MaximizeBox = False, .ShowInTaskbar = False}
                Dim txt As New TextBox With {.Location = New Point(8, 8), .Width = 284}
                Dim btnFind As New Button With {.Text = "다음 찾기", .Location = New Point(136, 34), .Width = 76}
                Dim btnClose As New Button With {.Text = "닫기", .Location = New Point(216, 34), .Width = 76, .DialogResult = DialogResult.Cancel}
                f.Controls.AddRange(New Control() {txt, btnFind, btnClose})
                f.AcceptButton = btnFind : f.CancelButton = btnClose
                AddHandler btnFind.Click, Sub()
                                              If txt.Text = "" Then Return
                                              Dim r = FindRow(sheet, col, txt.Text, sheet.ActiveRowIndex + 1)
                                              If r < 0 Then
                                                  pelnodexModCommon.Msg("'" & txt.Text & "'을(를) 찾지 못했습니다.", MessageBoxButtons.OK, 1, caption)
                                              Else
                                                  sheet.SetActiveCell(r, col)
                                                  spr.Refresh()
                                              End If
                                          End Sub
                f.ShowDialog(spr.FindForm())
            End Using
        End Sub

        ''' <summary>First visible row from start (wrapping) whose text in col contains text (case ignored), -1 if none.</summary>
        Public Function FindRow(sheet As SheetView, col As Integer, text As String, start As Integer) As Integer
            Dim n = sheet.RowCount
            For i = 0 To n - 1
                Dim r = (Math.Max(start, 0) + i) Mod n
                If sheet.GetRowVisible(r) AndAlso sheet.GetText(r, col).IndexOf(text, StringComparison.OrdinalIgnoreCase) >= 0 Then Return r
            Next
            Return -1
        End Function

        ''' <summary>True if more than one cell is selected.</summary>
        Public Function IsBlockedSpread(spr As FpSpread, sheetIndex As Integer) As Boolean
            Dim sheet = spr.Sheets(sheetIndex)
            If sheet.IsBlockSelected Then Return True
            Dim cells = 0
            For k = 0 To sheet.SelectionCount - 1
                Dim r = sheet.GetSelection(k)
                If r Is Nothing Then Continue For
                cells += If(r.Row < 0, sheet.RowCount, r.RowCount) * If(r.Column < 0, sheet.ColumnCount, r.ColumnCount)
            Next
            Return cells > 1
        End Function

        ''' <summary>The cells of the sheet's selections.</summary>
        Public Iterator Function GetSelectionCells(sheet As SheetView) As IEnumerable(Of Cell)
            For k = 0 To sheet.SelectionCount - 1
                Dim rg = sheet.GetSelection(k)
                If rg Is Nothing Then Continue For
                Dim r0 = If(rg.Row < 0, 0, rg.Row), rn = If(rg.Row < 0, sheet.RowCount, rg.RowCount)
                Dim c0 = If(rg.Column < 0, 0, rg.Column), cn = If(rg.Column < 0, sheet.ColumnCount, rg.ColumnCount)
                For r = r0 To r0 + rn - 1
                    For c = c0 To c0 + cn - 1
                        Yield sheet.Cells(r, c)
                    Next
                Next
            Next
        End Function

        Public Sub AddSpanCells(sheet As SheetView, row As Integer, col As Integer, rowCount As Integer, colCount As Integer)
            sheet.AddSpanCell(row, col, rowCount, colCount)
        End Sub

        ''' <summary>Makes the right-clicked cell the active one.</summary>
        Public Sub SetActiveCell_RClick(sender As Object, e As CellClickEventArgs)
            Dim spread = TryCast(sender, FpSpread)
            If spread Is Nothing OrElse e.Button <> MouseButtons.Right OrElse e.ColumnHeader OrElse e.Row < 0 OrElse e.Column < 0 Then Return
            spread.ActiveSheet.SetActiveCell(e.Row, e.Column)
        End Sub

#Region "tree rows"
        ' A group row holds a button cell "－ title" / "＋ title" (open/folded) and Rows(row).Tag = "node:" & key;
        ' each child row has Rows(row).Tag = "sub:" & key.
        Private Const OpenMark As String = "－ ", FoldMark As String = "＋ "

        ''' <summary>Makes row a group row titled title with a fold button in col (open at first).</summary>
        Public Sub Node_Create(sheet As SheetView, row As Integer, col As Integer, key As String, title As String, minusImg As Image, plusImg As Image, tag As Object)
            sheet.Cells(row, col).CellType = New ButtonCellType With {.Text = OpenMark & title}
            sheet.Cells(row, col).Value = title
            If tag IsNot Nothing Then sheet.Cells(row, col).Tag = tag
            sheet.Rows(row).Tag = "node:" & key
        End Sub

        ''' <summary>Makes row a child of the group key, with text in col; folded (hidden) when folded is True.</summary>
        Public Sub SubNode_Add(sheet As SheetView, row As Integer, col As Integer, parentKey As String, text As String, folded As Boolean)
            If text <> "" Then sheet.Cells(row, col).Value = text
            sheet.Rows(row).Tag = "sub:" & parentKey
            If folded Then sheet.SetRowVisible(row, False)
        End Sub

        ''' <summary>ButtonClicked handler: a click on a group row's button folds or opens its child rows.</summary>
        Public Sub SprNode_ButtonClicked(sender As Object, e As EditorNotifyEventArgs)
            Dim spread = TryCast(sender, FpSpread)
            If spread Is Nothing OrElse e.Row < 0 Then Return
            Dim sheet = spread.ActiveSheet
            Dim rowTag = sheet.Rows(e.Row).Tag & ""
            If Not rowTag.StartsWith("node:") Then Return
            Dim key = rowTag.Substring(5)
            Dim bt = TryCast(sheet.Cells(e.Row, e.Column).CellType, ButtonCellType)
            Dim open = bt Is Nothing OrElse Not bt.Text.StartsWith(OpenMark)
            If bt IsNot Nothing Then bt.Text = If(open, OpenMark, FoldMark) & bt.Text.Substring(OpenMark.Length)
            For r = 0 To sheet.RowCount - 1
                If (sheet.Rows(r).Tag & "") = "sub:" & key Then sheet.SetRowVisible(r, open)
            Next
            spread.Refresh()
        End Sub
#End Region
    End Module

    ''' <summary>Print preparation of a spread.</summary>
    Public Class clsSpreadPrint
        ''' <summary>Check-box cells must print as boxes. The FarPoint stand-in draws check boxes when printing, so only
        ''' the cells' values are normalised here (Nothing or text becomes a Boolean) for the printed mark to be right.</summary>
        Public Shared Sub Change_CheckCellImage(spr As FpSpread, sheetIndex As Integer, Optional checkedImg As Image = Nothing, Optional uncheckedImg As Image = Nothing, Optional other As Object = Nothing)
            Dim sheet = spr.Sheets(sheetIndex)
            For r = 0 To sheet.RowCount - 1
                For c = 0 To sheet.ColumnCount - 1
                    If TypeOf sheet.Cells(r, c).CellType Is CheckBoxCellType Then
                        Dim v = sheet.Cells(r, c).Value
                        If Not TypeOf v Is Boolean Then sheet.Cells(r, c).Value = (v IsNot Nothing AndAlso (v & "" = "1" OrElse String.Equals(v & "", "True", StringComparison.OrdinalIgnoreCase)))
                    End If
                Next
            Next
        End Sub
    End Class
End Namespace

Namespace pelnodexModCommon
    Public Module modCommonSpread
        ''' <summary>True if more than one cell is selected (as modComSpread.IsBlockedSpread).</summary>
        Public Function IsBlockedSpr(spr As FpSpread, sheetIndex As Integer) As Boolean
            Return pelnodexModComSpread.modComSpread.IsBlockedSpread(spr, sheetIndex)
        End Function
    End Module
End Namespace
