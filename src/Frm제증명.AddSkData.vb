' Adds a chosen code and its name (Code, Myung) to the certificate sheet in sprForm, picking the
' target cells by the form number in CertAttrRecord.Form. Each branch calls FormAttrSeek with a
' field name for the current form and version, then reads and writes the cell at the row and
' column that call leaves in A_Row1/A_Col1 (or A_Row2/A_Col2). Every cell access therefore has to
' come after the seek for its field. Code cells are written through the AddCodeMyung delegate into
' CodeCellWriter.WriteCodeValue, and name cells are assigned directly. In the 입퇴원확인서 group, 0502,
' 0941 and the default branch, a code already present in the target cell or in TxtTextArea is
' refused with a message, ignoring dots.
Option Strict Off
Option Explicit On

Imports pelnodexModCommon.modCommon
Imports pelnodexModComSpread.modComSpread
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
Imports FarPoint.Win.Spread.Model
Imports ralrito.mod제증명
Imports pelnodexModCommon
Imports FarPoint.Win

Partial Public Class Frm제증명
    Inherits DevComponents.DotNetBar.OfficeForm

    '2018.06.26
    Friend Sub ADD_SkData(ByVal Code As String, ByVal Myung As String)

        ' CodeWriter gets the form and the first sheet so that WriteCodeValue writes to the same
        ' sheet that Sh reads afterwards. Sh is only a shorter name for that sheet.
        Dim CodeWriter As New CodeCellWriter()
        CodeWriter.Form = Me
        CodeWriter.Sheet = sprForm.Sheets(0)
        Dim Sh As FarPoint.Win.Spread.SheetView = CodeWriter.Sheet

        ' AddCodeMyung takes the text, row and column in that order and passes them to
        ' CodeWriter.WriteCodeValue. Every code cell in this method goes through it, while name
        ' cells are set straight on Sh.
        Dim AddCodeMyung As New CodeCellAction(Of String, Integer, Integer)(AddressOf CodeWriter.WriteCodeValue)

        ' These positions are reused throughout. Each FormAttrSeek call overwrites them with the
        ' cell of the field it looked up, so after a name seek A_Row1/A_Col1 no longer point at
        ' the code cell.
        Dim A_Row1 As Integer, A_Col1 As Integer, A_Row2 As Integer, A_Col2 As Integer
        ' The form number alone picks the filling rule. Forms with no Case of their own use the
        ' single ta상병코드/ta상병명칭 pair in Case Else.
        Select Case CertAttrRecord.Form

            Case "0109" ' 진단서,소견서
                '트긴 로직
                Dim HA As Boolean = False
                ' Both code slots are located before anything is tested, and neither return value
                ' is checked, so both fields are expected to exist in this form version. This
                ' branch does no duplicate check.
                FormAttrSeek(CertAttrRecord.Form, CertAttrRecord.Version, "ta상병코드1", "", A_Row1, A_Col1, "", False, "")
                FormAttrSeek(CertAttrRecord.Form, CertAttrRecord.Version, "ta상병코드2", "", A_Row2, A_Col2, "", False, "")

                ' The first empty slot takes the code. Under late binding an unset cell (Nothing)
                ' compares equal to an empty string, so it counts as empty.
                If Sh.Cells(A_Row1, A_Col1).Value = "" Then
                    AddCodeMyung.Invoke(Code, A_Row1, A_Col1)
                    ' This seek moves A_Row1/A_Col1 from the code cell to the 상병명칭1 cell, so the
                    ' name lands in its own field and not over the code just written.
                    FormAttrSeek(CertAttrRecord.Form, CertAttrRecord.Version, "ta상병명칭1", "", A_Row1, A_Col1, "", False, "")
                    Sh.Cells(A_Row1, A_Col1).Value = Myung
                ElseIf Sh.Cells(A_Row1, A_Col1).Value <> "" And Sh.Cells(A_Row2, A_Col2).Value = "" Then
                    AddCodeMyung.Invoke(Code, A_Row2, A_Col2)
                    FormAttrSeek(CertAttrRecord.Form, CertAttrRecord.Version, "ta상병명칭2", "", A_Row2, A_Col2, "", False, "")
                    Sh.Cells(A_Row2, A_Col2).Value = Myung
                    ' HA records that slot 2 was written, because only then are the treatment
                    ' dates copied below.
                    HA = True
                ElseIf Sh.Cells(A_Row1, A_Col1).Value <> "" And Sh.Cells(A_Row2, A_Col2).Value <> "" Then
                    ' With both slots full, the active cell decides which slot is replaced, and
                    ' its old code and name are overwritten. If the active cell is neither slot,
                    ' nothing is written and HA stays False.
                    If Sh.ActiveRowIndex = A_Row1 And Sh.ActiveColumnIndex = A_Col1 Then
                        AddCodeMyung.Invoke(Code, A_Row1, A_Col1)
                        FormAttrSeek(CertAttrRecord.Form, CertAttrRecord.Version, "ta상병명칭1", "", A_Row1, A_Col1, "", False, "")
                        Sh.Cells(A_Row1, A_Col1).Value = Myung
                    ElseIf Sh.ActiveRowIndex = A_Row2 And Sh.ActiveColumnIndex = A_Col2 Then
                        AddCodeMyung.Invoke(Code, A_Row2, A_Col2)
                        FormAttrSeek(CertAttrRecord.Form, CertAttrRecord.Version, "ta상병명칭2", "", A_Row2, A_Col2, "", False, "")
                        Sh.Cells(A_Row2, A_Col2).Value = Myung
                        HA = True
                    End If

                End If

                ' JinryoDateCopy runs only after slot 2 was filled, whether as the first empty
                ' slot or as the active one. The four dt진료기간 field names are passed as they stand.
                If HA Then
                    JinryoDateCopy("dt진료기간4", "dt진료기간5", "dt진료기간6", "dt진료기간7")
                End If

            ' In this group, slot 1 takes the code only while its cell is empty. Once slot 1 holds
            ' anything, every later code goes to slot 2 and is added below what slot 2 already
            ' has.
            Case "0901", "0907", "0955" ' 입퇴원확인서
                ' Everything in this branch depends on ta상병코드1 being found. If it is not found,
                ' neither code nor name is written.
                If FormAttrSeek(CertAttrRecord.Form, CertAttrRecord.Version, "ta상병코드1", "", A_Row1, A_Col1, "", False, "") Then
                    If Sh.Cells(A_Row1, A_Col1).Value = "" Then
                        ' Dots are removed from both sides and the search is a case-insensitive
                        ' substring search. So J20.9 matches J209, and a new J20 is refused when
                        ' J20.9 is present, because J20 is found inside J209. The cell is empty at
                        ' this point, so only TxtTextArea can cause a refusal here.
                        If InStr(Replace(Sh.Cells(A_Row1, A_Col1).Value, ".", ""), Replace(Code, ".", ""), CompareMethod.Text) <= 0 And InStr(Replace(TxtTextArea.Text, ".", ""), Replace(Code, ".", ""), CompareMethod.Text) <= 0 Then
                            If Sh.Cells(A_Row1, A_Col1).Value = "" Then
                                ' When TxtTextArea has text, the cell gets that text plus the new
                                ' code on a new line, not the cell's own content plus the code.
                                If TxtTextArea.Text = "" Then
                                    AddCodeMyung.Invoke(Code, A_Row1, A_Col1)
                                Else
                                    AddCodeMyung.Invoke(TxtTextArea.Text & vbNewLine & Code, A_Row1, A_Col1)
                                End If
                            Else
                                If TxtTextArea.Text = "" Then
                                    AddCodeMyung.Invoke(Sh.Cells(A_Row1, A_Col1).Value & vbNewLine & Code, A_Row1, A_Col1)       '(상병1 셀에 상병-멀티셀의 선택된상병 줄바꿈하여 한줄씩 연결), 상병1 칸에 들어가있는 코드를 읽어 새로 선택된 코드와 비교하여 중복상병 체크
                                Else
                                    AddCodeMyung.Invoke(TxtTextArea.Text & vbNewLine & Code, A_Row1, A_Col1)
                                End If
                            End If
                        Else
                            ' On a duplicate the method returns immediately, so the name field is
                            ' left as it was.
                            Msg(Code & "는 이미 등록하셨습니다.", MessageBoxButtons.OK, 1, "확인")
                            Exit Sub
                        End If
                        ' The name is added only if the cell does not already contain it as a
                        ' case-insensitive substring. For example, a cell holding AB already
                        ' contains B, so B is skipped. An empty cell gets the bare name; otherwise
                        ' a newline comes first.
                        If FormAttrSeek(CertAttrRecord.Form, CertAttrRecord.Version, "ta상병명칭1", "", A_Row1, A_Col1, "", False, "") = True Then
                            If InStr(Sh.Cells(A_Row1, A_Col1).Value, Myung, CompareMethod.Text) > 0 Then

                            Else
                                FormAttrSeek(CertAttrRecord.Form, CertAttrRecord.Version, "ta상병명칭1", "", A_Row1, A_Col1, "", False, "")
                                If Sh.Cells(A_Row1, A_Col1).Value = "" Then
                                    Sh.Cells(A_Row1, A_Col1).Value = Myung
                                Else
                                    Sh.Cells(A_Row1, A_Col1).Value = Sh.Cells(A_Row1, A_Col1).Value & vbNewLine & Myung
                                End If
                            End If
                        End If
                    Else
                        ' The return value is ignored, so ta상병코드2 is expected to exist once slot 1
                        ' is filled. From here on, A_Row1/A_Col1 point at slot 2.
                        FormAttrSeek(CertAttrRecord.Form, CertAttrRecord.Version, "ta상병코드2", "", A_Row1, A_Col1, "", False, "")
                        ' Here the existing slot 2 text and TxtTextArea are searched, so a code
                        ' already in slot 2 is refused. The contents of slot 1 are not checked
                        ' against the new code.
                        If InStr(Replace(Sh.Cells(A_Row1, A_Col1).Value, ".", ""), Replace(Code, ".", ""), CompareMethod.Text) <= 0 And InStr(Replace(TxtTextArea.Text, ".", ""), Replace(Code, ".", ""), CompareMethod.Text) <= 0 Then
                            If Sh.Cells(A_Row1, A_Col1).Value = "" Then
                                If TxtTextArea.Text = "" Then
                                    AddCodeMyung.Invoke(Code, A_Row1, A_Col1)
                                Else
                                    AddCodeMyung.Invoke(TxtTextArea.Text & vbNewLine & Code, A_Row1, A_Col1)
                                End If
                            Else
                                If TxtTextArea.Text = "" Then
                                    ' With TxtTextArea empty, the new code goes on a new line
                                    ' below the codes slot 2 already holds.
                                    AddCodeMyung.Invoke(Sh.Cells(A_Row1, A_Col1).Value & vbNewLine & Code, A_Row1, A_Col1)       '(상병1 셀에 상병-멀티셀의 선택된상병 줄바꿈하여 한줄씩 연결), 상병1 칸에 들어가있는 코드를 읽어 새로 선택된 코드와 비교하여 중복상병 체크
                                Else
                                    AddCodeMyung.Invoke(TxtTextArea.Text & vbNewLine & Code, A_Row1, A_Col1)
                                End If
                            End If
                        Else
                            Msg(Code & "는 이미 등록하셨습니다.", MessageBoxButtons.OK, 1, "확인")
                            Exit Sub
                        End If
                        ' Names for slot 2 codes collect in 상병명칭2 under the same substring rule
                        ' used for 상병명칭1.
                        If FormAttrSeek(CertAttrRecord.Form, CertAttrRecord.Version, "ta상병명칭2", "", A_Row1, A_Col1, "", False, "") Then
                            If InStr(Sh.Cells(A_Row1, A_Col1).Value, Myung, CompareMethod.Text) > 0 Then

                            Else
                                FormAttrSeek(CertAttrRecord.Form, CertAttrRecord.Version, "ta상병명칭2", "", A_Row1, A_Col1, "", False, "")
                                If Sh.Cells(A_Row1, A_Col1).Value = "" Then
                                    Sh.Cells(A_Row1, A_Col1).Value = Myung
                                Else
                                    Sh.Cells(A_Row1, A_Col1).Value = Sh.Cells(A_Row1, A_Col1).Value & vbNewLine & Myung
                                End If
                            End If
                        End If
                    End If
                End If

            ' Only names are placed here, and Code is not used. Slots 상병명칭1 to 3 are tried in
            ' order, and the name goes into the first empty one.
            Case "0108" '출생증명서
                If FormAttrSeek(CertAttrRecord.Form, CertAttrRecord.Version, "ta상병명칭1", "", A_Row1, A_Col1, "", False, "") Then
                    If Sh.Cells(A_Row1, A_Col1).Value = "" Then
                        ' InStr on an empty cell returns 0, so this test always fails and the name
                        ' is written into slot 1.
                        If InStr(Sh.Cells(A_Row1, A_Col1).Value, Myung, CompareMethod.Text) > 0 Then

                        Else
                            FormAttrSeek(CertAttrRecord.Form, CertAttrRecord.Version, "ta상병명칭1", "", A_Row1, A_Col1, "", False, "")
                            Sh.Cells(A_Row1, A_Col1).Value = Myung
                        End If
                    Else
                        ' A duplicate is looked for only in slot 1. Slots 2 and 3 are filled
                        ' without comparing the name to their contents. When all three are full,
                        ' the name is dropped without a message.
                        If InStr(Sh.Cells(A_Row1, A_Col1).Value, Myung, CompareMethod.Text) > 0 Then

                        Else
                            FormAttrSeek(CertAttrRecord.Form, CertAttrRecord.Version, "ta상병명칭2", "", A_Row1, A_Col1, "", False, "")
                            If Sh.Cells(A_Row1, A_Col1).Value = "" Then
                                Sh.Cells(A_Row1, A_Col1).Value = Myung
                            Else
                                FormAttrSeek(CertAttrRecord.Form, CertAttrRecord.Version, "ta상병명칭3", "", A_Row1, A_Col1, "", False, "")
                                If Sh.Cells(A_Row1, A_Col1).Value = "" Then
                                    Sh.Cells(A_Row1, A_Col1).Value = Myung
                                End If
                            End If
                        End If
                    End If
                End If

            Case "0502" '랩코드 2번이후 다인코드형태
                ' Codes fill 코드1 to 코드4 in order, one code per empty slot. All names collect in
                ' the single ta상병명칭 field. A slot takes a code only while it is empty, so with all
                ' four filled the call changes nothing and shows no message.
                ' The codes of the slots passed so far, one per line; a code matches only a whole line.
                Dim UsedCodes As String = vbNewLine
                ' Slots 2 to 4 are nested inside this test, so if ta상병코드1 is not in the form, no
                ' slot is tried. Each slot's value joins UsedCodes before the slot is tested, so
                ' an empty slot adds only an empty line.
                If FormAttrSeek(CertAttrRecord.Form, CertAttrRecord.Version, "ta상병코드1", "", A_Row1, A_Col1, "", False, "") Then
                    UsedCodes &= Sh.Cells(A_Row1, A_Col1).Value & vbNewLine
                    If Sh.Cells(A_Row1, A_Col1).Value = "" Then
                        ' Slot 1 is empty at this point, so only TxtTextArea, searched as a plain
                        ' substring with dots removed, can refuse the code.
                        If InStr(Replace(Sh.Cells(A_Row1, A_Col1).Value, ".", ""), Replace(Code, ".", ""), CompareMethod.Text) <= 0 And InStr(Replace(TxtTextArea.Text, ".", ""), Replace(Code, ".", ""), CompareMethod.Text) <= 0 Then
                            If Sh.Cells(A_Row1, A_Col1).Value = "" Then
                                If TxtTextArea.Text = "" Then
                                    AddCodeMyung.Invoke(Code, A_Row1, A_Col1)
                                Else
                                    AddCodeMyung.Invoke(TxtTextArea.Text & vbNewLine & Code, A_Row1, A_Col1)
                                End If
                            Else
                                If TxtTextArea.Text = "" Then
                                    AddCodeMyung.Invoke(Sh.Cells(A_Row1, A_Col1).Value & vbNewLine & Code, A_Row1, A_Col1)       '(상병1 셀에 상병-멀티셀의 선택된상병 줄바꿈하여 한줄씩 연결), 상병1 칸에 들어가있는 코드를 읽어 새로 선택된 코드와 비교하여 중복상병 체크
                                Else
                                    AddCodeMyung.Invoke(TxtTextArea.Text & vbNewLine & Code, A_Row1, A_Col1)
                                End If
                            End If
                        Else
                            Msg(Code & "는 이미 등록하셨습니다.", MessageBoxButtons.OK, 1, "확인")
                            Exit Sub
                        End If
                        ' The return that keeps slots 2 to 4 from also taking the same code
                        ' happens only when ta상병명칭 is found.
                        If FormAttrSeek(CertAttrRecord.Form, CertAttrRecord.Version, "ta상병명칭", "", A_Row1, A_Col1, "", False, "") = True Then
                            If InStr(Sh.Cells(A_Row1, A_Col1).Value, Myung, CompareMethod.Text) > 0 Then

                            Else
                                FormAttrSeek(CertAttrRecord.Form, CertAttrRecord.Version, "ta상병명칭", "", A_Row1, A_Col1, "", False, "")
                                If Sh.Cells(A_Row1, A_Col1).Value = "" Then
                                    Sh.Cells(A_Row1, A_Col1).Value = Myung
                                Else
                                    Sh.Cells(A_Row1, A_Col1).Value = Sh.Cells(A_Row1, A_Col1).Value & vbNewLine & Myung
                                End If
                            End If
                            Exit Sub
                        End If
                    End If

                    If FormAttrSeek(CertAttrRecord.Form, CertAttrRecord.Version, "ta상병코드2", "", A_Row1, A_Col1, "", False, "") Then
                        UsedCodes &= Sh.Cells(A_Row1, A_Col1).Value & vbNewLine
                        If Sh.Cells(A_Row1, A_Col1).Value = "" Then
                            ' Worked case: slot 1 holds J20.9 and slot 2 is empty. UsedCodes with
                            ' dots removed is CRLF J209 CRLF CRLF. A new J20.9 becomes CRLF J209
                            ' CRLF, is found, and is refused. J20 is not found, because a whole
                            ' line must match. TxtTextArea is still searched as a plain substring.
                            If InStr(Replace(UsedCodes, ".", ""), vbNewLine & Replace(Code, ".", "") & vbNewLine, CompareMethod.Text) <= 0 And InStr(Replace(TxtTextArea.Text, ".", ""), Replace(Code, ".", ""), CompareMethod.Text) <= 0 Then
                                If Sh.Cells(A_Row1, A_Col1).Value = "" Then
                                    If TxtTextArea.Text = "" Then
                                        AddCodeMyung.Invoke(Code, A_Row1, A_Col1)
                                    Else
                                        AddCodeMyung.Invoke(TxtTextArea.Text & vbNewLine & Code, A_Row1, A_Col1)
                                    End If
                                Else
                                    If TxtTextArea.Text = "" Then
                                        AddCodeMyung.Invoke(Sh.Cells(A_Row1, A_Col1).Value & vbNewLine & Code, A_Row1, A_Col1)       '(상병1 셀에 상병-멀티셀의 선택된상병 줄바꿈하여 한줄씩 연결), 상병1 칸에 들어가있는 코드를 읽어 새로 선택된 코드와 비교하여 중복상병 체크
                                    Else
                                        AddCodeMyung.Invoke(TxtTextArea.Text & vbNewLine & Code, A_Row1, A_Col1)
                                    End If
                                End If
                            Else
                                Msg(Code & "는 이미 등록하셨습니다.", MessageBoxButtons.OK, 1, "확인")
                                Exit Sub
                            End If
                            ' All slots add their names to the same ta상병명칭 cell, one per line, so
                            ' a name already listed for an earlier code is not added again.
                            If FormAttrSeek(CertAttrRecord.Form, CertAttrRecord.Version, "ta상병명칭", "", A_Row1, A_Col1, "", False, "") = True Then
                                If InStr(Sh.Cells(A_Row1, A_Col1).Value, Myung, CompareMethod.Text) > 0 Then

                                Else
                                    FormAttrSeek(CertAttrRecord.Form, CertAttrRecord.Version, "ta상병명칭", "", A_Row1, A_Col1, "", False, "")
                                    If Sh.Cells(A_Row1, A_Col1).Value = "" Then
                                        Sh.Cells(A_Row1, A_Col1).Value = Myung
                                    Else
                                        Sh.Cells(A_Row1, A_Col1).Value = Sh.Cells(A_Row1, A_Col1).Value & vbNewLine & Myung
                                    End If
                                End If
                            End If
                            Exit Sub
                        End If
                    End If


                    ' Slot 3 is reached only when slots 1 and 2 did not end the method, which
                    ' normally means both hold codes.
                    If FormAttrSeek(CertAttrRecord.Form, CertAttrRecord.Version, "ta상병코드3", "", A_Row1, A_Col1, "", False, "") Then
                        UsedCodes &= Sh.Cells(A_Row1, A_Col1).Value & vbNewLine
                        If Sh.Cells(A_Row1, A_Col1).Value = "" Then
                            If InStr(Replace(UsedCodes, ".", ""), vbNewLine & Replace(Code, ".", "") & vbNewLine, CompareMethod.Text) <= 0 And InStr(Replace(TxtTextArea.Text, ".", ""), Replace(Code, ".", ""), CompareMethod.Text) <= 0 Then
                                If Sh.Cells(A_Row1, A_Col1).Value = "" Then
                                    If TxtTextArea.Text = "" Then
                                        AddCodeMyung.Invoke(Code, A_Row1, A_Col1)
                                    Else
                                        AddCodeMyung.Invoke(TxtTextArea.Text & vbNewLine & Code, A_Row1, A_Col1)
                                    End If
                                Else
                                    If TxtTextArea.Text = "" Then
                                        AddCodeMyung.Invoke(Sh.Cells(A_Row1, A_Col1).Value & vbNewLine & Code, A_Row1, A_Col1)       '(상병1 셀에 상병-멀티셀의 선택된상병 줄바꿈하여 한줄씩 연결), 상병1 칸에 들어가있는 코드를 읽어 새로 선택된 코드와 비교하여 중복상병 체크
                                    Else
                                        AddCodeMyung.Invoke(TxtTextArea.Text & vbNewLine & Code, A_Row1, A_Col1)
                                    End If
                                End If
                            Else
                                Msg(Code & "는 이미 등록하셨습니다.", MessageBoxButtons.OK, 1, "확인")
                                Exit Sub
                            End If
                            If FormAttrSeek(CertAttrRecord.Form, CertAttrRecord.Version, "ta상병명칭", "", A_Row1, A_Col1, "", False, "") = True Then
                                If InStr(Sh.Cells(A_Row1, A_Col1).Value, Myung, CompareMethod.Text) > 0 Then

                                Else
                                    FormAttrSeek(CertAttrRecord.Form, CertAttrRecord.Version, "ta상병명칭", "", A_Row1, A_Col1, "", False, "")
                                    If Sh.Cells(A_Row1, A_Col1).Value = "" Then
                                        Sh.Cells(A_Row1, A_Col1).Value = Myung
                                    Else
                                        Sh.Cells(A_Row1, A_Col1).Value = Sh.Cells(A_Row1, A_Col1).Value & vbNewLine & Myung
                                    End If
                                End If
                            End If
                            Exit Sub
                        End If

                    End If

                    ' Slot 4 does not add its own value to UsedCodes, because no later slot reads
                    ' the list.
                    If FormAttrSeek(CertAttrRecord.Form, CertAttrRecord.Version, "ta상병코드4", "", A_Row1, A_Col1, "", False, "") Then
                        If Sh.Cells(A_Row1, A_Col1).Value = "" Then
                            If InStr(Replace(UsedCodes, ".", ""), vbNewLine & Replace(Code, ".", "") & vbNewLine, CompareMethod.Text) <= 0 And InStr(Replace(TxtTextArea.Text, ".", ""), Replace(Code, ".", ""), CompareMethod.Text) <= 0 Then
                                If Sh.Cells(A_Row1, A_Col1).Value = "" Then
                                    If TxtTextArea.Text = "" Then
                                        AddCodeMyung.Invoke(Code, A_Row1, A_Col1)
                                    Else
                                        AddCodeMyung.Invoke(TxtTextArea.Text & vbNewLine & Code, A_Row1, A_Col1)
                                    End If
                                Else
                                    If TxtTextArea.Text = "" Then
                                        AddCodeMyung.Invoke(Sh.Cells(A_Row1, A_Col1).Value & vbNewLine & Code, A_Row1, A_Col1)       '(상병1 셀에 상병-멀티셀의 선택된상병 줄바꿈하여 한줄씩 연결), 상병1 칸에 들어가있는 코드를 읽어 새로 선택된 코드와 비교하여 중복상병 체크
                                    Else
                                        AddCodeMyung.Invoke(TxtTextArea.Text & vbNewLine & Code, A_Row1, A_Col1)
                                    End If
                                End If
                            Else
                                Msg(Code & "는 이미 등록하셨습니다.", MessageBoxButtons.OK, 1, "확인")
                                Exit Sub
                            End If
                            If FormAttrSeek(CertAttrRecord.Form, CertAttrRecord.Version, "ta상병명칭", "", A_Row1, A_Col1, "", False, "") = True Then
                                If InStr(Sh.Cells(A_Row1, A_Col1).Value, Myung, CompareMethod.Text) > 0 Then

                                Else
                                    FormAttrSeek(CertAttrRecord.Form, CertAttrRecord.Version, "ta상병명칭", "", A_Row1, A_Col1, "", False, "")
                                    If Sh.Cells(A_Row1, A_Col1).Value = "" Then
                                        Sh.Cells(A_Row1, A_Col1).Value = Myung
                                    Else
                                        Sh.Cells(A_Row1, A_Col1).Value = Sh.Cells(A_Row1, A_Col1).Value & vbNewLine & Myung
                                    End If
                                End If
                                ' In this last slot the return sits inside the name test, and
                                ' either way nothing follows it.
                                Exit Sub
                            End If
                        End If

                    End If
                End If

            ' One code cell and one name cell. A new code replaces whatever the code cell holds,
            ' and the name replaces the name cell. TxtTextArea is only searched, never written in.
            ' A duplicate is skipped without a message.
            Case "0940"
                If FormAttrSeek(CertAttrRecord.Form, CertAttrRecord.Version, "ta상병코드", "", A_Row1, A_Col1, "", False, "") Then
                    If InStr(Replace(Sh.Cells(A_Row1, A_Col1).Value, ".", ""), Replace(Code, ".", ""), CompareMethod.Text) <= 0 And InStr(Replace(TxtTextArea.Text, ".", ""), Replace(Code, ".", ""), CompareMethod.Text) <= 0 Then
                        AddCodeMyung.Invoke(Code, A_Row1, A_Col1)
                        If FormAttrSeek(CertAttrRecord.Form, CertAttrRecord.Version, "ta상병명칭", "", A_Row1, A_Col1, "", False, "") Then
                            Sh.Cells(A_Row1, A_Col1).Value = Myung
                        End If
                    End If
                End If

            Case "0941"

                ' The active cell decides which numbered pair of fields receives the code, so it
                ' must be one of the tagged cells of the form.
                Dim AROW As Integer = sprForm.Sheets(0).ActiveRowIndex, ACOL As Integer = sprForm.Sheets(0).ActiveColumnIndex
                ' The Tag is trimmed and its first six characters are dropped, keeping the rest as
                ' a field suffix. For example, a Tag of ta상병코드2 gives 2, so ta상병코드2 and ta상병명칭2
                ' are used. A Tag of six characters or fewer gives an empty suffix, and the
                ' unnumbered fields are used.
                Dim HAPTable As String = Mid(Trim(sprForm.Sheets(0).Cells(AROW, ACOL).Tag), 7)
                If FormAttrSeek(CertAttrRecord.Form, CertAttrRecord.Version, "ta상병코드" & HAPTable, "", A_Row1, A_Col1, "", False, "") Then
                    ' The duplicate check uses only the suffixed code cell and TxtTextArea, with
                    ' dots removed, as a substring search. Codes in other numbered pairs are not
                    ' compared.
                    If InStr(Replace(Sh.Cells(A_Row1, A_Col1).Value, ".", ""), Replace(Code, ".", ""), CompareMethod.Text) <= 0 And InStr(Replace(TxtTextArea.Text, ".", ""), Replace(Code, ".", ""), CompareMethod.Text) <= 0 Then
                        If Sh.Cells(A_Row1, A_Col1).Value = "" Then
                            If TxtTextArea.Text = "" Then
                                AddCodeMyung.Invoke(Code, A_Row1, A_Col1)
                            Else
                                AddCodeMyung.Invoke(TxtTextArea.Text & vbNewLine & Code, A_Row1, A_Col1)
                            End If
                        Else
                            If TxtTextArea.Text = "" Then
                                ' With TxtTextArea empty, the new code is added on a new line
                                ' below the codes this cell already holds.
                                AddCodeMyung.Invoke(Sh.Cells(A_Row1, A_Col1).Value & vbNewLine & Code, A_Row1, A_Col1)       '(상병1 셀에 상병-멀티셀의 선택된상병 줄바꿈하여 한줄씩 연결), 상병1 칸에 들어가있는 코드를 읽어 새로 선택된 코드와 비교하여 중복상병 체크
                            Else
                                AddCodeMyung.Invoke(TxtTextArea.Text & vbNewLine & Code, A_Row1, A_Col1)
                            End If
                        End If
                    Else
                        Msg(Code & "는 이미 등록하셨습니다.", MessageBoxButtons.OK, 1, "확인")
                        Exit Sub
                    End If
                    ' The name goes to the 상병명칭 field with the same suffix, and is added on a new
                    ' line unless the cell already contains it.
                    If FormAttrSeek(CertAttrRecord.Form, CertAttrRecord.Version, "ta상병명칭" & HAPTable, "", A_Row1, A_Col1, "", False, "") = True Then
                        If InStr(Sh.Cells(A_Row1, A_Col1).Value, Myung, CompareMethod.Text) > 0 Then

                        Else
                            FormAttrSeek(CertAttrRecord.Form, CertAttrRecord.Version, "ta상병명칭" & HAPTable, "", A_Row1, A_Col1, "", False, "")
                            If Sh.Cells(A_Row1, A_Col1).Value = "" Then
                                Sh.Cells(A_Row1, A_Col1).Value = Myung
                            Else
                                Sh.Cells(A_Row1, A_Col1).Value = Sh.Cells(A_Row1, A_Col1).Value & vbNewLine & Myung
                            End If
                        End If
                        Exit Sub
                    End If
                Else
                    ' When the suffixed code field does not exist, only the name is added. Unlike
                    ' the code path, a name already present is reported to the user here instead
                    ' of being skipped silently.
                    If FormAttrSeek(CertAttrRecord.Form, CertAttrRecord.Version, "ta상병명칭" & HAPTable, "", A_Row1, A_Col1, "", False, "") Then
                        If InStr(Sh.Cells(A_Row1, A_Col1).Value, Myung, CompareMethod.Text) <= 0 Then
                            FormAttrSeek(CertAttrRecord.Form, CertAttrRecord.Version, "ta상병명칭" & HAPTable, "", A_Row1, A_Col1, "", False, "")
                            If Sh.Cells(A_Row1, A_Col1).Value = "" Then
                                Sh.Cells(A_Row1, A_Col1).Value = Myung
                            Else
                                Sh.Cells(A_Row1, A_Col1).Value = Sh.Cells(A_Row1, A_Col1).Value & vbNewLine & Myung
                            End If
                        Else
                            Msg(Myung & "는 이미 등록하셨습니다.", MessageBoxButtons.OK, 1, "확인")
                        End If
                    End If
                End If

            ' This is the default for every other form. It uses one unnumbered ta상병코드/ta상병명칭 pair
            ' with the same append and duplicate rules as 0941, but no suffix.
            Case Else

                If FormAttrSeek(CertAttrRecord.Form, CertAttrRecord.Version, "ta상병코드", "", A_Row1, A_Col1, "", False, "") Then
                    ' A code is refused if, with dots removed, it is a case-insensitive substring
                    ' of the code cell or of TxtTextArea. For example, a new M54 is refused when
                    ' M54.5 is already there.
                    If InStr(Replace(Sh.Cells(A_Row1, A_Col1).Value, ".", ""), Replace(Code, ".", ""), CompareMethod.Text) <= 0 And InStr(Replace(TxtTextArea.Text, ".", ""), Replace(Code, ".", ""), CompareMethod.Text) <= 0 Then
                        If Sh.Cells(A_Row1, A_Col1).Value = "" Then
                            If TxtTextArea.Text = "" Then
                                AddCodeMyung.Invoke(Code, A_Row1, A_Col1)
                            Else
                                AddCodeMyung.Invoke(TxtTextArea.Text & vbNewLine & Code, A_Row1, A_Col1)
                            End If
                        Else
                            If TxtTextArea.Text = "" Then
                                ' The code is added on a new line below the existing codes, so the
                                ' cell holds one code per line.
                                AddCodeMyung.Invoke(Sh.Cells(A_Row1, A_Col1).Value & vbNewLine & Code, A_Row1, A_Col1)
                            Else
                                AddCodeMyung.Invoke(TxtTextArea.Text & vbNewLine & Code, A_Row1, A_Col1)
                            End If
                        End If
                    Else
                        Msg(Code & "는 이미 등록하셨습니다.", MessageBoxButtons.OK, 1, "확인")
                        Exit Sub
                    End If
                    ' After a code is written or appended, the name is added only if the name cell
                    ' does not already contain it, so two codes sharing a name leave one entry.
                    If FormAttrSeek(CertAttrRecord.Form, CertAttrRecord.Version, "ta상병명칭", "", A_Row1, A_Col1, "", False, "") = True Then
                        If InStr(Sh.Cells(A_Row1, A_Col1).Value, Myung, CompareMethod.Text) > 0 Then

                        Else
                            FormAttrSeek(CertAttrRecord.Form, CertAttrRecord.Version, "ta상병명칭", "", A_Row1, A_Col1, "", False, "")
                            If Sh.Cells(A_Row1, A_Col1).Value = "" Then
                                Sh.Cells(A_Row1, A_Col1).Value = Myung
                            Else
                                Sh.Cells(A_Row1, A_Col1).Value = Sh.Cells(A_Row1, A_Col1).Value & vbNewLine & Myung
                            End If
                        End If
                        Exit Sub
                    End If
                Else
                    ' When the form has no ta상병코드 field, only the name is placed. A name already
                    ' contained in the cell triggers a message instead of a second copy.
                    If FormAttrSeek(CertAttrRecord.Form, CertAttrRecord.Version, "ta상병명칭", "", A_Row1, A_Col1, "", False, "") Then
                        If InStr(Sh.Cells(A_Row1, A_Col1).Value, Myung, CompareMethod.Text) <= 0 Then
                            FormAttrSeek(CertAttrRecord.Form, CertAttrRecord.Version, "ta상병명칭", "", A_Row1, A_Col1, "", False, "")
                            If Sh.Cells(A_Row1, A_Col1).Value = "" Then
                                Sh.Cells(A_Row1, A_Col1).Value = Myung
                            Else
                                Sh.Cells(A_Row1, A_Col1).Value = Sh.Cells(A_Row1, A_Col1).Value & vbNewLine & Myung
                            End If
                        Else
                            Msg(Myung & "는 이미 등록하셨습니다.", MessageBoxButtons.OK, 1, "확인")
                        End If
                    End If
                End If

        End Select
    End Sub


End Class
