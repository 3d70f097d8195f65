' Reveals the leading rows of the print sheet that each form code needs, and grows the height of
' rows holding tagged remark or usage cells for two form codes. Both methods read the shared
' `form` code and act on the shared `_sheet`.
Imports pelnodexModCommon.CommonModule
Imports pelnodexModCommon.DataBase
Imports pelnodexModComSpread.Spread
Imports pelnodexModCommon
Imports System.ComponentModel
Imports DevExpress.XtraEditors
Imports FarPoint.Win.Spread
Imports DevComponents.DotNetBar.SuperGrid
Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.SuperGrid.Style
Imports pelnodexModCommon.Statics
Imports System.Data.OleDb

Partial Public Class CertificateController
    Partial Public Class Print
        ''' <summary>
        ''' The form code picks how many leading rows, counted from row 0, are made visible. For
        ''' example, "0904" shows rows 0 through 8. Rows are only ever set visible here, so rows
        ''' past that count keep their current visibility.
        ''' </summary>
        Private Sub SetRowVisible()

            With _sheet
                Select Case form
                    ' These codes show two rows, 0 and 1.
                    Case "0108", "0109", "0502", "0802", "0803", "0903", "0922"
                        .SetRowVisible(0, True)
                        .SetRowVisible(1, True)

                    ' These codes show four rows, 0 through 3.
                    Case "0106", "0114"
                        .SetRowVisible(0, True)
                        .SetRowVisible(1, True)
                        .SetRowVisible(2, True)
                        .SetRowVisible(3, True)
                    ' These codes show five rows, 0 through 4.
                    Case "0112", "0113", "0205", "0209", "0211", "0504", "0905", "0906", "0917", "0933", "0934", "0935"
                        .SetRowVisible(0, True)
                        .SetRowVisible(1, True)
                        .SetRowVisible(2, True)
                        .SetRowVisible(3, True)
                        .SetRowVisible(4, True)
                    ' This long list shows six rows, 0 through 5.
                    Case "0101", "0103", "0104", "0105", "0107", "0110", "0111", "0116", "0201", "0202", "0203", "0204", "0206", "0207", "0214", "0215",
                         "0301", "0302", "0303", "0304", "0305", "0306", "0307", "0308", "0401", "0501", "0503", "0801", "0902", "0908", "0909", "0910", "0911", "0912", "0913", "0914", "0915", "0916", "0918", "0919", "0920", "0921", "0923", "0924", "0925", "0926", "0927", "0929", "0930", "0931", "0932"
                        .SetRowVisible(0, True)
                        .SetRowVisible(1, True)
                        .SetRowVisible(2, True)
                        .SetRowVisible(3, True)
                        .SetRowVisible(4, True)
                        .SetRowVisible(5, True)
                    ' These codes show seven rows, 0 through 6.
                    Case "0210", "0212", "0213"
                        .SetRowVisible(0, True)
                        .SetRowVisible(1, True)
                        .SetRowVisible(2, True)
                        .SetRowVisible(3, True)
                        .SetRowVisible(4, True)
                        .SetRowVisible(5, True)
                        .SetRowVisible(6, True)
                    Case "0904"
                        .SetRowVisible(0, True)
                        .SetRowVisible(1, True)
                        .SetRowVisible(2, True)
                        .SetRowVisible(3, True)
                        .SetRowVisible(4, True)
                        .SetRowVisible(5, True)
                        .SetRowVisible(6, True)
                        .SetRowVisible(7, True)
                        .SetRowVisible(8, True)

                    ' Any code not listed above shows three rows, 0 through 2.
                    Case Else
                        .SetRowVisible(0, True)
                        .SetRowVisible(1, True)
                        .SetRowVisible(2, True)
                End Select

            End With

        End Sub
        ''' <summary>
        ''' Only forms "0101" and "0107" are adjusted. Every cell is scanned, and rows are found by
        ''' cell tag rather than by fixed position. A row's height is only ever raised, never
        ''' lowered.
        ''' </summary>
        Private Sub SetBigoYongdoFit()
            Select Case form
                Case "0101", "0107"
                    For rows As Integer = 0 To _sheet.RowCount - 1
                        For columns As Integer = 0 To _sheet.ColumnCount - 1
                            ' Trim lets a tag padded with spaces still match, such as " ta비고 ".
                            Dim tag As String = Trim(CStr(_sheet.Cells(rows, columns).Tag))

                            If tag = "ta용도" Or tag = "ta비고" Then

                                ' CInt rounds the current height before the comparison. For
                                ' example, a height of 20.4 rounds to 20; with a preferred height
                                ' of 25, the row is set to 25. A later matching cell in the same
                                ' row finds it already tall enough and changes nothing.
                                If CInt(_sheet.Rows(rows).Height) < _sheet.GetPreferredRowHeight(rows) Then
                                    _sheet.Rows(rows).Height = _sheet.GetPreferredRowHeight(rows)
                                End If

                            End If
                        Next
                    Next
            End Select
        End Sub
    End Class
End Class
