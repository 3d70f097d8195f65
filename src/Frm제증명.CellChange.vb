' Reacts to edits on the sprForm grid by filling or restyling dependent cells: the Change handler
' branches on the edited cell's tag to write an inclusive day count between two dates, an age from
' a birth date, or the picked issue date, and the ComboCloseUp handler shows or hides result
' wording by colour. Cells are located by tag through FormAttrSeek with the form and version held
' in the shared CertAttrRecord. Test clears a tagged block when a checkbox is toggled and asks
' ToLock whether to lock the cleared cells.
Imports System.Runtime.InteropServices.Marshal
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
Imports FarPoint.Win.Spread.Model

Partial Public Class Frm제증명
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Works only on checkbox cells; the block to clear comes from GetSECellByTag, and a startRow
    ''' of -1 means the tag has no block.
    ''' </summary>
    Private Sub Test(row As Integer, col As Integer)
        With sprForm.Sheets(0)

            Dim cell = .Cells(row, col)

            ' Together with the next test: the three listed tags act when the box becomes
            ' unchecked, and every other checkbox tag acts when it becomes checked.
            If Not (TypeOf cell.CellType Is CheckBoxCellType AndAlso (cell.Tag = "ck_3_ga2_ga3" Or cell.Tag = "000ck_3_na3_1" Or cell.Tag = "ck_3_na4_1") AndAlso cell.Value = True) Then
                If TypeOf cell.CellType Is CheckBoxCellType AndAlso (cell.Value Or (cell.Value = False And (cell.Tag = "ck_3_ga2_ga3" Or cell.Tag = "000ck_3_na3_1" Or cell.Tag = "ck_3_na4_1"))) Then

                    Dim se = GetSECellByTag(cell.Tag)

                    If se.startRow <> -1 Then
                        ' The loops reuse the row and col parameters, but cell still refers to the
                        ' toggled checkbox, so ToLock is asked about its tag and not about each
                        ' cleared cell.
                        For row = se.startRow To se.endRow
                            For col = se.startCol To se.endCol
                                ' Only tagged cells are cleared; untagged cells in the block keep
                                ' their value.
                                If Not String.IsNullOrWhiteSpace(.Cells(row, col).Tag) Then
                                    .Cells(row, col).Value = Nothing
                                    If ToLock(cell.Tag) Then
                                        .Cells(row, col).Locked = True
                                    End If
                                End If
                            Next
                        Next
                    End If
                End If
            End If



        End With

    End Sub

    ''' <summary>
    ''' Only the first group returns True; the second and third groups and any unlisted tag give
    ''' False, so an unknown tag never locks.
    ''' </summary>
    Private Function ToLock(tagString As String) As Boolean
        Select Case tagString
            Case "000co_1_5_3",
                 "000co_2_da1_1",
                 "000co_2_da3_1",
                 "000co_2_ma1_1",
                 "000co_2_ma2_1",
                 "003co_2_ma2_1",
                 "000co_2_ma3_1",
                 "002co_3_ga1_na1",
                 "003co_3_ga1_da1",
                 "000co_3_ga1_ra1",
                 "ck_3_ga2_ga3",
                 "003co_3_ga2_da1",
                 "000co_3_3_na1",
                 "000co_3_3_da1",
                 "000co_4_4_1"
                Return True
            Case "003co_1_5_3",
                 "005co_2_da1_1",
                 "010co_2_da3_1",
                 "001co_2_ma1_1",
                 "002co_2_ma2_1",
                 "000co_3_ga1_na1",
                 "000co_3_ga1_da1",
                 "004co_3_ga1_ra1",
                 "000co_3_ga2_da1",
                 "001co_3_3_na1",
                 "002co_3_3_da1",
                 "001co_4_4_1"
                Return False
            Case "ck_1_5_14",
                 "ck_1_5_15",
                 "000co_1_5_2",
                 "ck_2_ma1_8",
                 "ck_2_ma2_5",
                 "ck_2_ma2_6",
                 "ck_3_ga2_ga1",
                 "ck_3_ga2_ga2",
                 "ck_3_na3_1",
                 "ck_3_na3_2",
                 "ck_3_na3_3",
                 "ck_3_na4_1",
                 "ck_3_na4_13",
                 "004co_2_ma3_1",
                 "005co_2_ma3_1",
                 "000co_3_ga1_ga1",
                 "001co_3_ga1_ga1",
                 "000co_3_ga2_ra1",
                 "004co_3_ga2_ra1",
                 "000co_3_na1_1",
                 "001co_3_na1_1"
                Return False
            Case Else
                Return False
        End Select
    End Function

    Private Sub sprForm_ComboCloseUp(sender As Object, e As EditorNotifyEventArgs) Handles sprForm.ComboCloseUp
        Dim r As Integer
        Dim c As Integer
        Dim FullRow As Integer = 0
        Dim FullCol As Integer = 0
        Dim EngRow As Integer = 0
        Dim EngCol As Integer = 0
        Dim EngRow1 As Integer = 0
        Dim EngCol1 As Integer = 0
        Dim EngRow2 As Integer = 0
        Dim EngCol2 As Integer = 0
        Dim bPcr추가 As Boolean = False
        With sprForm.Sheets(0)
            r = .ActiveRowIndex
            c = .ActiveColumnIndex

            Dim valuea As String = ""

            valuea = CStr("" = .Cells(r, c).Tag)

            ' Only the 0928 and 0932 forms react to the test result combo; other forms skip the
            ' recolouring.
            If .Cells(r, c).Tag = "cb검사결과" Then
                If CertAttrRecord.Form = "0928" Or CertAttrRecord.Form = "0932" Then
                    FormAttrSeek(CertAttrRecord.Form, CertAttrRecord.Version, "cb검사결과", "", FullRow, FullCol, "", False, "")
                    If CertAttrRecord.Form = "0928" Then
                        FormAttrSeek(CertAttrRecord.Form, CertAttrRecord.Version, "tx신속항원검사문구", "", EngRow, EngCol, "", False, "")
                    ElseIf CertAttrRecord.Form = "0932" Then
                        ' Versions that sort before the literal have one wording cell; later
                        ' versions have a combo and two text cells, marked by bPcr추가 so all three
                        ' are recoloured together.
                        If CertAttrRecord.Version < "20220926" Then
                            FormAttrSeek(CertAttrRecord.Form, CertAttrRecord.Version, "txpcr검사확인서문구", "", EngRow, EngCol, "", False, "")
                        Else
                            bPcr추가 = True
                            FormAttrSeek(CertAttrRecord.Form, CertAttrRecord.Version, "cbpcr검사확인서문구", "", EngRow, EngCol, "", False, "")
                            FormAttrSeek(CertAttrRecord.Form, CertAttrRecord.Version, "txpcr검사확인서문구1", "", EngRow1, EngCol1, "", False, "")
                            FormAttrSeek(CertAttrRecord.Form, CertAttrRecord.Version, "txpcr검사확인서문구2", "", EngRow2, EngCol2, "", False, "")
                        End If
                    End If

                    ' Only a negative result shows the wording in black. Any other value turns it
                    ' white to hide it. Positions that are not looked up are not coloured.
                    If .Cells(FullRow, FullCol).Value = "음성" Then
                        .Cells(EngRow, EngCol).ForeColor = Color.Black
                        If bPcr추가 Then
                            .Cells(EngRow1, EngCol1).ForeColor = Color.Black
                            .Cells(EngRow2, EngCol2).ForeColor = Color.Black
                        End If
                    Else
                        .Cells(EngRow, EngCol).ForeColor = Color.White
                        If bPcr추가 Then
                            .Cells(EngRow1, EngCol1).ForeColor = Color.White
                            .Cells(EngRow2, EngCol2).ForeColor = Color.White
                        End If
                    End If
                End If
            End If
        End With
    End Sub

    Private Sub sprForm_Change(sender As Object, e As ChangeEventArgs) Handles sprForm.Change
        Dim r As Integer
        Dim c As Integer
        Dim calValue As String = ""
        Dim EngRow As Integer = 0
        Dim EngCol As Integer = 0
        Dim EngRow1 As Integer = 0
        Dim EngCol1 As Integer = 0
        Dim EngRow2 As Integer = 0
        Dim EngCol2 As Integer = 0
        With sprForm.Sheets(0)
            Dim str부생년월일 As String = ""
            Dim str부나이 As String = ""
            Dim str부생년월일4 As String = ""


            r = .ActiveRowIndex
            c = .ActiveColumnIndex

            ' The active cell is taken as the edited cell, and its tag picks the dependent cells
            ' to update.
            Select Case .Cells(r, c).Tag
                Case "tx소득자주민번호", "tx세대주주민번호", "tx가입자주민등록번호", "tx피보주민번호"
                    ' The ID number text is copied into ErrorText so the cell carries its own
                    ' value as that text.
                    .Cells(r, c).ErrorText = .Cells(r, c).Value
                Case "dt진료기간", "dt진료기간1"
                    ' Form 0108 is left out, so its period text is not recalculated.
                    If CertAttrRecord.Form = "0108" Then Exit Sub
                    FormAttrSeek(CertAttrRecord.Form, CertAttrRecord.Version, "dt진료기간", "", EngRow, EngCol, "", False, "")
                    FormAttrSeek(CertAttrRecord.Form, CertAttrRecord.Version, "dt진료기간1", "", EngRow1, EngCol1, "", False, "")

                    ' When both dates are set, the day count is written; otherwise the ElseIf
                    ' below, its exact opposite, blanks the target, so the period text is always
                    ' rewritten on a date edit.
                    If .Cells(EngRow, EngCol).Value IsNot Nothing And .Cells(EngRow1, EngCol1).Value IsNot Nothing Then
                        ' If DateCalculation exits early, calValue stays empty, so the target is
                        ' blanked just as when a date is missing.
                        Call DateCalculation(.Cells(EngRow, EngCol), .Cells(EngRow1, EngCol1), calValue)
                        FormAttrSeek(CertAttrRecord.Form, CertAttrRecord.Version, "tx진료기간", "", EngRow2, EngCol2, "", False, "")
                        .Cells(EngRow2, EngCol2).Value = calValue
                    ElseIf .Cells(EngRow, EngCol).Value Is Nothing Or .Cells(EngRow1, EngCol1).Value Is Nothing Then
                        FormAttrSeek(CertAttrRecord.Form, CertAttrRecord.Version, "tx진료기간", "", EngRow2, EngCol2, "", False, "")
                        .Cells(EngRow2, EngCol2).Value = ""
                    End If

                Case "dt부생년월일"
                    str부생년월일 = .Cells(r, c).Value
                    Dim str오늘월일 As String = Format(DateTime.Now, "MMdd")

                    ' CDate must parse the cell value here, and Left below reads the first four
                    ' characters of its text as the year.
                    str부생년월일4 = Format(CDate(.Cells(r, c).Value), "MMdd")

                    ' Starts at this year minus the birth year plus one, then takes off two or
                    ' one. If the difference is 40, the result is 39 when today's month and day
                    ' (MMdd) are on or before the birth date's, and 40 otherwise.
                    str부나이 = Format(DateTime.Now, "yyyy") - Strings.Left(str부생년월일, 4) + 1
                    ' The MMdd strings are compared as numbers, e.g. 0315 becomes 315 and is below
                    ' 401, so a birth date later in the year takes two off.
                    If Val(str오늘월일) <= Val(str부생년월일4) Then
                        str부나이 = Val(str부나이) - 2
                    Else
                        str부나이 = Val(str부나이) - 1
                    End If
                    FormAttrSeek(CertAttrRecord.Form, CertAttrRecord.Version, "tx부나이", "", EngRow2, EngCol2, "", False, "")
                    .Cells(EngRow2, EngCol2).Value = str부나이

                Case "dt치료기간", "dt발병일", "dt진단일"
                    ' Only form 0103 recalculates; the date tags pass False and the period text
                    ' tag passes True to SangHaeJindanCalculation.
                    If CertAttrRecord.Form = "0103" Then
                        SangHaeJindanCalculation(CertAttrRecord.Form, CertAttrRecord.Version, False)
                    End If

                Case "tx치료기간"
                    If CertAttrRecord.Form = "0103" Then
                        SangHaeJindanCalculation(CertAttrRecord.Form, CertAttrRecord.Version, True)
                    End If

                Case "dt발행일", "dt영문발행일", "dt영문발행일1", "dt영문발행일2"
                    ' The changed date cell is compared with the picker in yyyyMMdd form, which is
                    ' why dashes are stripped from the cell text.
                    Dim vauDate As String = Format(dtpBalhang.Value, "yyyyMMdd")
                    Dim TagValue As String = .Cells(r, c).Tag
                    FormAttrSeek(CertAttrRecord.Form, CertAttrRecord.Version, TagValue, "", EngRow2, EngCol2, "", False, "")
                    Dim VauDate1 As String = Replace(.Cells(EngRow2, EngCol2).Value, "-", "")

                    ' The picker is set only when the two differ, so a cell already matching it
                    ' leaves the picker untouched.
                    If vauDate <> VauDate1 Then
                        dtpBalhang.Value = .Cells(EngRow2, EngCol2).Value
                    End If
            End Select
        End With
    End Sub

    ''' <summary>
    ''' Writes an inclusive day count into Calv and leaves Calv unchanged when either cell is blank
    ''' or is not a date cell.
    ''' </summary>
    Private Sub DateCalculation(DateValue1 As Cell, DateValue2 As Cell, ByRef Calv As String)

        If Trim(DateValue1.Value & "") = "" Or Trim(DateValue2.Value & "") = "" Then Exit Sub
        If DateValue1.CellType.ToString <> "DateTimeCellType" Or DateValue2.CellType.ToString <> "DateTimeCellType" Then Exit Sub

        Dim ts As TimeSpan
        ts = CDate(DateValue2.Value).Date - CDate(DateValue1.Value).Date   ' a default date holds the time of day: the count is taken on the dates

        ' Adding one counts both ends: the same day gives 1, the next day gives 2, and an end date
        ' one day before the start gives 0.
        Calv = ts.Days + 1

    End Sub

End Class
