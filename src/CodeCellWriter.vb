Imports FarPoint.Win.Spread

' A write of a picked code into a cell, called with (value, row, column).
Public Delegate Sub CodeCellAction(Of T1, T2, T3)(value As T1, row As T2, col As T3)

''' <summary>
''' Writes diagnosis codes into the certificate sheet of Frm제증명 (ADD_SkData): every code write goes through
''' WriteCodeValue, so how codes are stored is decided here.
''' </summary>
Public Class CodeCellWriter
    Public Property Form As Frm제증명
    Public Property Sheet As SheetView

    Public Sub WriteCodeValue(value As String, row As Integer, col As Integer)
        Sheet.Cells(row, col).Value = value
    End Sub
End Class
