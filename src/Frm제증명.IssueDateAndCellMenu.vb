' Fills and updates cells on the first sheet of sprForm, the spread that holds the certificate
' layout. Target cells are found in one of two ways: FormAttrSeek with an attribute code for the
' current CertAttrRecord form and version, or a scan of every cell's Tag. Dialogs opened with Me
' (FrmYongdo, FrmSurgeonLoad) sit beside the Friend methods YongdoAdd and SurgeonInfoAdd, which
' write the chosen values. An issue-date change rewrites the date cells, the sequence number, the
' age cell and related info, but only while FormLoad is True. The context menu inserts stored
' phrases, sign images or clipboard text into the active cell or TxtTextArea, and it switches a
' date cell between text and date-time types.
Imports pelnodexModCommon
Imports MySql.Data.MySqlClient

Partial Public Class Frm제증명
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' While False, dtpBalhang_ValueChanged returns at once, so date changes do not trigger any
    ''' recalculation.
    ''' </summary>
    Dim FormLoad As Boolean

#Region " <용도 >"

    ''' <summary>
    ''' FormAttrSeek returns the row and column of the ta용도 cell through Rw and Cl. When it returns
    ''' False, the form version has no such cell and nothing is written.
    ''' </summary>
    Friend Sub YongdoAdd(ByVal YongdoMyung As String)
        Dim Rw As Integer, Cl As Integer
        Dim sh As FarPoint.Win.Spread.SheetView = sprForm.Sheets(0)
        If FormAttrSeek(CertAttrRecord.Form, CertAttrRecord.Version, "ta용도", "", Rw, Cl, "", False, "") = True Then
            sh.Cells(Rw, Cl).Value = YongdoMyung
        End If
        sh = Nothing
    End Sub

    Private Sub YongdoLoad(ByVal YongdoStr As String)
        ' The dialog receives this form and the current text. It opens at the cursor, shifted 400
        ' pixels up. ShowDialog blocks, so the editor is hidden only after the dialog closes.
        Dim YF As Form = New FrmYongdo(Me, YongdoStr)
        Dim pp = Cursor.Position
        YF.Location = New Point(pp.X, pp.Y - 400)
        YF.ShowDialog()
        TxtTextArea.Visible = False
    End Sub

#End Region

#Region " <의사입력 >"

    Friend Sub SurgeonInfoAdd(ByVal docMyung As String, ByVal kwamok As String, ByVal img As Image, ByVal surgeonNum As String)
        Dim Rw As Integer, Cl As Integer
        ' Only forms 0956 and 0957 are handled; for any other form the call does nothing.
        If CertAttrRecord.Form <> "0956" And CertAttrRecord.Form <> "0957" Then Exit Sub
        Dim sh As FarPoint.Win.Spread.SheetView = sprForm.Sheets(0)

        ' Each field is sought separately, so a layout lacking one of these cells still gets the
        ' others. The image goes into the sign cell through CellSetting_backSign rather than as a
        ' value.
        If FormAttrSeek(CertAttrRecord.Form, CertAttrRecord.Version, "tx전문의성명", "", Rw, Cl, "", False, "") = True Then sh.Cells(Rw, Cl).Value = docMyung
        If FormAttrSeek(CertAttrRecord.Form, CertAttrRecord.Version, "tx전문과목", "", Rw, Cl, "", False, "") = True Then sh.Cells(Rw, Cl).Value = kwamok
        If FormAttrSeek(CertAttrRecord.Form, CertAttrRecord.Version, "tx전문의번호", "", Rw, Cl, "", False, "") = True Then sh.Cells(Rw, Cl).Value = surgeonNum
        If FormAttrSeek(CertAttrRecord.Form, CertAttrRecord.Version, "txSpeDocSign", "", Rw, Cl, "", False, "") = True Then CellSetting_backSign(sh.Cells(Rw, Cl), img)
        sh = Nothing
    End Sub

    Private Sub SurgeonLoad()
        Dim SF As FrmSurgeonLoad = New FrmSurgeonLoad(Me)
        Dim pp = Cursor.Position
        SF.Location = New Point(pp.X, pp.Y - 400)
        SF.ShowDialog()
    End Sub

#End Region

#Region " <발행일,진찰일 변경 이벤트 >"

    Private Sub dtpBalhang_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtpBalhang.ValueChanged
        ' Changes made while FormLoad is False are ignored.
        If FormLoad = False Then Exit Sub
        ' BalhangValueChange is False only while jinchalComboSet runs, and jinchalComboSet runs
        ' only for records whose Auto is 0.
        BalhangValueChange = False
        If CertAttrRecord.Auto = 0 Then Call jinchalComboSet()
        BalhangValueChange = True
        ' Order matters: BalHangCellValueChange stores the new date and, when Auto is 0, a fresh
        ' CertAttrRecord.Num. YeonNoChange then formats that number into the cell.
        BalHangCellValueChange()
        HwanjaNaiCal(dtpBalhang.Value.ToString("yyyyMMdd"))
        YeonNoChange()

        Call InfoSet("", "", False, False)
    End Sub

    '연번 변경 추가 2022-09-19
    Private Sub YeonNoChange()
        Dim Rw As Integer, Cl As Integer
        ' Runs when Auto is zero or below. Val turns Num into a number and the mask splits it:
        ' 2024000123 shows as 2024-000123, and 123 shows as 0000-000123.
        If CertAttrRecord.Auto <= 0 Then
            If FormAttrSeek(CertAttrRecord.Form, CertAttrRecord.Version, "lb연번호", "", Rw, Cl, "", False, "") = True Then
                sprForm.Sheets(0).Cells(Rw, Cl).Value = Format(Val(CertAttrRecord.Num), "0000-000000")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Issue-date cells are identified only by Tag, and a layout may contain several of the four
    ''' tags, so every cell is scanned and each match gets the picker's date.
    ''' </summary>
    Private Sub BalHangCellValueChange()
        Dim sh As FarPoint.Win.Spread.SheetView = sprForm.Sheets(0)
        For i As Integer = 0 To sh.RowCount - 1
            For k As Integer = 0 To sh.ColumnCount - 1
                If sh.Cells(i, k).Tag = "dt발행일" Or sh.Cells(i, k).Tag = "dt영문발행일" Or sh.Cells(i, k).Tag = "dt영문발행일1" Or sh.Cells(i, k).Tag = "dt영문발행일2" Then
                    sh.Cells(i, k).Value = dtpBalhang.Value
                    ' Balhang, and Num when Auto is 0, are reassigned on each matching cell, so
                    ' maxYeonNO runs once per tagged cell with the same arguments. If no cell is
                    ' tagged, neither field changes.
                    CertAttrRecord.Balhang = dtpBalhang.Value.ToString("yyyyMMdd")
                    If CertAttrRecord.Auto = 0 Then
                        CertAttrRecord.Num = maxYeonNO(CertAttrRecord.Balhang, CertAttrRecord.Form)
                    End If
                End If
            Next
        Next
        sh = Nothing
    End Sub

    ''' <summary>
    ''' Age is computed against the issue date, not today. Val keeps only the leading number in the
    ''' first three characters of NaiGaesan's result; for example, "12a" gives 12.
    ''' </summary>
    Private Sub HwanjaNaiCal(ByVal BalhangYmd As String)
        Dim sh As FarPoint.Win.Spread.SheetView = sprForm.Sheets(0)
        For i As Integer = 0 To sh.RowCount - 1
            For k As Integer = 0 To sh.ColumnCount - 1
                If sh.Cells(i, k).Tag = "tx나이" Then
                    Dim sNai As String = Val(Microsoft.VisualBasic.Left(modCommon.NaiGaesan(BalhangYmd, CertAttrRecord.Jumin), 3))
                    sh.Cells(i, k).Value = sNai
                End If
            Next
        Next
        sh = Nothing
    End Sub

#End Region

#Region " <수술 시술 데이터 변경 함수 >"

    ''' <summary>
    ''' Checked True turns 수술 into 시술, and False does the reverse. The spaced spellings are separate
    ''' pairs because Contains on the unspaced word would not match them.
    ''' </summary>
    Private Sub ReplaceTextSusulToSisul(ByVal Checked As Boolean)
        Dim SusulStr = If(Checked, "수술", "시술")
        Dim SusulStr2 = If(Checked, "수 술", "시 술")
        Dim SisulStr = If(Checked, "시술", "수술")
        Dim SisulStr2 = If(Checked, "시 술", "수 술")

        Dim TagR = 0, TagC = 0

        ' Layout is suspended for the whole pass and resumed at the end.
        sprForm.SuspendLayout()
        Dim sh As FarPoint.Win.Spread.SheetView = sprForm.Sheets(0)

        ' The unspaced form is checked first, then the spaced form. The cell's Value is replaced
        ' with the edited Text string.
        Dim ReplaceText_In_Cell = Sub(Rw As Integer, Cl As Integer)
                                      Dim cc As FarPoint.Win.Spread.Cell = sh.Cells(Rw, Cl)
                                      If cc.Text.Contains(SusulStr) Then cc.Value = cc.Text.Replace(SusulStr, SisulStr)
                                      If cc.Text.Contains(SusulStr2) Then cc.Value = cc.Text.Replace(SusulStr2, SisulStr2)
                                  End Sub

        For i As Integer = 0 To sh.RowCount - 1
            For k As Integer = 0 To sh.ColumnCount - 1
                ' Only locked cells are changed during the scan. The 수술/시술 date cell is handled
                ' afterwards even if it is not locked.
                If sh.Cells(i, k).Locked Then
                    Call ReplaceText_In_Cell(i, k)
                End If
            Next
        Next

        '수술 시술 일자
        If FormAttrSeek(CertAttrRecord.Form, CertAttrRecord.Version, "tx수술일자진단일", "", TagR, TagC, "", False, "") = True Then
            Call ReplaceText_In_Cell(TagR, TagC)
        End If

        sprForm.ResumeLayout()
    End Sub

#End Region

#Region " <스프레드 입력 메뉴 클릭한 경우 >"


    ''' <summary>
    ''' The handler dispatches on the clicked item's text, so an item whose text matches no Case
    ''' label falls to Case Else. F약속코드등록 is created before the Select, and Finally disposes it on
    ''' every path, including each Exit Sub.
    ''' </summary>
    Private Sub MnuSub_ItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles MnuSub.ItemClicked
        Dim MyungSeRow As Integer, MyungSeCol As Integer
        Dim soText As String = Nothing, Tx As String, tx2 As String = Nothing
        Dim F약속코드등록 As New Frm약속코드등록
        Dim ApnRowY As String = "", ApnRowX As Integer = 0, ApnHS As String = ""
        Dim DoctorSign As Image

        Try
        Select Case e.ClickedItem.Text
            Case "약속코드조회"
                With sprForm.Sheets(0)
                    MyungSeRow = .ActiveRowIndex
                    MyungSeCol = .ActiveColumnIndex
                    CertAttrRecord.AttrCode = .Cells(MyungSeRow, MyungSeCol).Tag
                    FormAttrSeek(CertAttrRecord.Form, CertAttrRecord.Version, CertAttrRecord.AttrCode, CertAttrRecord.AttrName, MyungSeRow, MyungSeCol, "", False, "")
                    ' With the editor open, the caret position is kept so the phrase can be
                    ' spliced there. When the value is read from the cell instead, ApnRowX stays 0
                    ' and the phrase goes in front.
                    If TxtTextArea.Visible = True Then Tx = TxtTextArea.Text : ApnRowX = TxtTextArea.SelectionStart
                    If TxtTextArea.Visible = False Then Tx = .Cells(MyungSeRow, MyungSeCol).Value
                End With

                With F약속코드등록
                    .txtFormName.Text = Me.Text
                    .txtAttrCode.Text = CertAttrRecord.AttrCode
                    .txtAttrName.Text = CertAttrRecord.AttrName
                    .TabItem1.Visible = False
                    .TabItem2.Visible = True
                    .YanghanGubun = YangHanGubunChk()
                    .ShowDialog()

                    ' A phrase is used only when the dialog returns a non-blank code. For forms
                    ' whose name starts with 건강진단서, the phrase replaces the text. Otherwise it is
                    ' spliced at ApnRowX: with Tx "abcd" and caret 2, the result is "ab" + phrase
                    ' + "cd".
                    If Trim(.soCode) <> "" Then
                        soText = .soText
                        If Microsoft.VisualBasic.Left(CertAttrRecord.FormName, 5) = "건강진단서" Then
                            tx2 = soText
                        ElseIf Trim(Tx) <> "" Then
                            ApnRowY = Mid(Tx, 1, ApnRowX)
                            ApnHS = Mid(Tx, ApnRowX + 1)
                            tx2 = ApnRowY + soText + ApnHS
                        End If
                    End If
                    ' A blank phrase ends the handler here, and Finally still disposes the dialog.
                    If Trim(soText) = "" Then Exit Sub
                End With


                With sprForm.Sheets(0)
                    ' The seek is repeated with the same code to recover the target row and
                    ' column. An empty editor or cell gets the phrase alone. Otherwise it gets
                    ' tx2, and the caret moves to just after the inserted phrase.
                    FormAttrSeek(CertAttrRecord.Form, CertAttrRecord.Version, CertAttrRecord.AttrCode, CertAttrRecord.AttrName, MyungSeRow, MyungSeCol, "", False, "")
                    If TxtTextArea.Visible = True Then '스프레드의 경우
                        If TxtTextArea.Text = "" Then
                            TxtTextArea.Text = soText
                            TxtTextArea.SelectionStart = soText.Length
                        Else
                            TxtTextArea.Text = tx2
                            TxtTextArea.SelectionStart = ApnRowY.Length + soText.Length
                        End If
                        Exit Sub
                    End If

                    If .Cells(MyungSeRow, MyungSeCol).Value = "" Then
                        .Cells(MyungSeRow, MyungSeCol).Value = soText
                    Else
                        .Cells(MyungSeRow, MyungSeCol).Value = tx2
                    End If
                End With

            ' Opens the same dialog with the registration tab also visible and the current text
            ' prefilled. Nothing is written back to the sheet.
            Case "약속코드등록"
                With sprForm.Sheets(0)
                    MyungSeRow = .ActiveRowIndex
                    MyungSeCol = .ActiveColumnIndex
                    CertAttrRecord.AttrCode = .Cells(MyungSeRow, MyungSeCol).Tag
                    FormAttrSeek(CertAttrRecord.Form, CertAttrRecord.Version, CertAttrRecord.AttrCode, CertAttrRecord.AttrName, MyungSeRow, MyungSeCol, "", False, "")
                    If TxtTextArea.Visible = True Then Tx = TxtTextArea.Text
                    If TxtTextArea.Visible = False Then Tx = .Cells(MyungSeRow, MyungSeCol).Value
                End With

                With F약속코드등록
                    .txtFormName.Text = Me.Text
                    .txtAttrCode.Text = CertAttrRecord.AttrCode
                    .txtAttrName.Text = CertAttrRecord.AttrName
                    .TabItem1.Visible = True
                    .TabItem2.Visible = True
                    .txtMyung.Text = Tx
                    .YanghanGubun = YangHanGubunChk()
                    .ShowDialog()
                End With
            Case "의사 사인 가져오기"
                ' The image is looked up by the first two characters of cmbJinchal.Text and the
                ' issue date as yyyyMMdd. It becomes the active cell's background sign; 지우기 passes
                ' Nothing to clear it.
                DoctorSign = clsKicho.getDoctorSign(Microsoft.VisualBasic.Left(cmbJinchal.Text, 2), Format(dtpBalhang.Value, "yyyyMMdd"))
                With sprForm.Sheets(0)
                    CellSetting_backSign(sprForm.Sheets(0).Cells(.ActiveRowIndex, .ActiveColumnIndex), DoctorSign)
                End With
            Case "의사 직인 가져오기"
                DoctorSign = clsKicho.getDoctorJik(Microsoft.VisualBasic.Left(cmbJinchal.Text, 2), Format(dtpBalhang.Value, "yyyyMMdd"))
                With sprForm.Sheets(0)
                    CellSetting_backSign(sprForm.Sheets(0).Cells(.ActiveRowIndex, .ActiveColumnIndex), DoctorSign)
                End With
            Case "지우기"
                With sprForm.Sheets(0)
                    CellSetting_backSign(sprForm.Sheets(0).Cells(.ActiveRowIndex, .ActiveColumnIndex), Nothing)
                End With
            ' Copies the trimmed selection, or the whole trimmed editor text when nothing is
            ' selected. If both are blank, nothing is copied.
            Case "복사"
                Dim TxSel As String = ""
                If Trim(TxtTextArea.SelectedText) <> "" Then
                    TxSel = Trim(TxtTextArea.SelectedText)
                ElseIf Trim(TxtTextArea.Text) <> "" Then
                    TxSel = Trim(TxtTextArea.Text)
                End If
                If TxSel = "" Then Exit Sub
                My.Computer.Clipboard.SetText(TxSel)


            Case "붙여넣기"
                ' Inserts clipboard text at the caret and moves the caret past it. For example,
                ' caret 3 with a 5-character paste leaves the caret at 8.
                Dim TxSel = My.Computer.Clipboard.GetText()
                If TxSel = "" Then Exit Sub

                Dim n = TxtTextArea.SelectionStart
                TxtTextArea.Text = TxtTextArea.Text.Insert(n, TxSel)
                TxtTextArea.SelectionStart = n + TxSel.Length
                TxtTextArea.ScrollToCaret()

            Case Else : Exit Sub
        End Select
        Finally
            F약속코드등록.Dispose()
        End Try

    End Sub

    ''' <summary>
    ''' Returns "0" unless the user's Bu is "06". In that case it returns "2" when HanbangCheck is
    ''' true for the user's Jinchal on today's date, not the issue date, and "1" otherwise.
    ''' </summary>
    Private Function YangHanGubunChk() As String
        If CerUserRecord.Bu <> "06" Then
            YangHanGubunChk = "0"
        Else
            YangHanGubunChk = If(HanbangCheck(CerUserRecord.Jinchal, Date.Now.ToString("yyyyMMdd")), "2", "1")
        End If
    End Function

    Private Sub 텍스트로입력_Click(sender As Object, e As EventArgs) Handles 텍스트로입력.Click
        Dim sh As FarPoint.Win.Spread.SheetView = sprForm.Sheets(0)

        ' Converts the active cell to a text cell type through the shared helper.
        ChangeDateTimeToTextCelltype(sh, sh.ActiveRowIndex, sh.ActiveColumnIndex)
    End Sub

    Private Sub 기존형식입력_Click(sender As Object, e As EventArgs) Handles 기존형식입력.Click
        Dim Sheet As FarPoint.Win.Spread.SheetView = sprForm.Sheets(0)
        ' Puts a date-time cell type back on the active cell. Its user-defined format is the
        ' ca_basetext stored for the cell's Tag.
        Dim Ct As New FarPoint.Win.Spread.CellType.DateTimeCellType
        Sheet.Cells(Sheet.ActiveRowIndex, Sheet.ActiveColumnIndex).CellType = Ct

        Ct.DateTimeFormat = FarPoint.Win.Spread.CellType.DateTimeFormat.UserDefined
        Dim BaseTextFormat As String = GetBaseTextFormat(Sheet.Cells(Sheet.ActiveRowIndex, Sheet.ActiveColumnIndex).Tag)
        Ct.UserDefinedFormat = BaseTextFormat

        Sheet = Nothing
    End Sub

    ''' <summary>
    ''' A Nothing code becomes an empty string and is escaped before it goes into the SQL. The
    ''' function returns "" when no row matches, and otherwise the trimmed ca_basetext of the first
    ''' row.
    ''' </summary>
    Private Function GetBaseTextFormat(AttrCode As String) As String
        Dim SQL As String = String.Format(vbCrLf & "SELECT ca_basetext FROM certificateattr " & vbCrLf &
                                    "WHERE ca_attrcode = '{0}' ", MySqlHelper.EscapeString(If(AttrCode, "")))

        Dim tbl As DataTable = modCommon.My_SELECT(modCommon.DbConnection, SQL, modCommon.WSREC.DBDir)

        If tbl.Rows.Count = 0 Then tbl.Dispose() : Return ""

        Dim BaseFormat As String = Trim(tbl.Rows(0).Item("ca_basetext"))

        Return BaseFormat
    End Function

#End Region

End Class
