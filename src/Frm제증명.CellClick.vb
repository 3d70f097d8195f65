' Handles clicks on sheet 0 of sprForm and chooses what to do from the clicked cell's Tag prefix
' and cell type. A right click stores the tag in CertAttrRecord.AttrCode and TxtTextArea.Tag.
' Depending on the tag and on what DtypeSeek returns, it may show the ctmsAttr menu, open an
' FrmSkcode window or place the TxtTextArea overlay. A left click on a "ta" tag places the same
' overlay, and plain, check box, combo box and empty cells each go to their own helper. Lookup
' results from classes loaded through DllReflection are written into cells located by
' FormAttrSeek, so the cell that gets filled is chosen by that call rather than by the clicked
' position.
Option Explicit On

Imports DevComponents.DotNetBar
Imports FarPoint.Win.Spread
Imports pelnodexModCommon.modCommon
Imports pelnodexModCommon
Imports pelnodexModComSpread
Imports pelnodexModComSpread.modComSpread
Imports pelnodexCalculateStructure.clsCalculateStructure
Imports pelnodexControls
Imports DevExpress.XtraEditors
Imports FarPoint.Win

Partial Public Class Frm제증명
    Inherits DevComponents.DotNetBar.OfficeForm

    Private Sub sprForm_CellClick(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprForm.CellClick
        Dim hRow As Integer, hCol As Integer
        Dim sRow As Integer, sCol As Integer
        Dim strDjjang As String = "", strSokcho As String = "", JusoPost As String = ""
        Dim DjjangGrade As String = "", SokchoGrade As String = ""

        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            With sprForm.Sheets(0)
                ' The active cell is moved to the clicked cell first, so ActiveRowIndex and
                ' ActiveColumnIndex give that same position.
                If e.Row >= 0 And e.Column >= 0 Then
                    .SetActiveCell(e.Row, e.Column)
                    hRow = .ActiveRowIndex
                    hCol = .ActiveColumnIndex
                    CertAttrRecord.AttrCode = .Cells(hRow, hCol).Tag
                    TxtTextArea.Tag = CertAttrRecord.AttrCode
                    ' For "dt" tags the menu opens at the mouse, and processing then carries on
                    ' into the checks below.
                    If Strings.Left(CertAttrRecord.AttrCode, 2) = "dt" Then
                        SetActiveCell_RClick(sender, e)
                        ctmsAttr.Show(MousePosition)
                    End If
                    ' Any DtypeSeek result below 10, or exactly 13, ends right-click handling
                    ' here. DtypeSeek is evaluated twice with the same arguments.
                    If DtypeSeek(CertAttrRecord.Form, CertAttrRecord.Version, CertAttrRecord.AttrCode, "") < 10 Or DtypeSeek(CertAttrRecord.Form, CertAttrRecord.Version, CertAttrRecord.AttrCode, "") = 13 Then
                        Exit Sub
                    End If
                    ' The twelve tags "tx상병", "ta상병코드" and "ta상병코드1" to "ta상병코드10" open FrmSkcode
                    ' 20 pixels left of and 63 pixels above the cursor, and hide the overlay.
                    If CertAttrRecord.AttrCode = "ta상병코드" Or CertAttrRecord.AttrCode = "tx상병" Or CertAttrRecord.AttrCode = "ta상병코드1" Or CertAttrRecord.AttrCode = "ta상병코드2" Or CertAttrRecord.AttrCode = "ta상병코드3" Or
                                                                                  CertAttrRecord.AttrCode = "ta상병코드4" Or CertAttrRecord.AttrCode = "ta상병코드5" Or CertAttrRecord.AttrCode = "ta상병코드6" Or CertAttrRecord.AttrCode = "ta상병코드7" Or CertAttrRecord.AttrCode = "ta상병코드8" Or CertAttrRecord.AttrCode = "ta상병코드9" Or CertAttrRecord.AttrCode = "ta상병코드10" Then
                        Dim frmSK As New FrmSkcode(Me, IsEngForm)
                        frmSK.Location = New Point(Cursor.Position.X - 20, Cursor.Position.Y - 63)
                        frmSK.Show()
                        TxtTextArea.Visible = False
                    End If
                    ' "ta용도" is tested before the general "ta" case, so it goes to YongdoLoad with
                    ' the trimmed cell text instead of getting the overlay.
                    If CertAttrRecord.AttrCode = "ta용도" Then
                        YongdoLoad(Trim(.Cells(hRow, hCol).Text))
                        e.Cancel = True
                        Exit Sub
                    ElseIf Strings.Left(CertAttrRecord.AttrCode, 2) = "ta" Then
                        ' While FormActing reports FrmSkcode, a "ta" click is cancelled instead of
                        ' opening the overlay.
                        If FormActing("FrmSkcode", True) = True Then
                            e.Cancel = True
                            Exit Sub
                        Else
                            TxtTextArea.Tag = CertAttrRecord.AttrCode
                            TxtTextArea.Text = ""
                            ' Otherwise the overlay is emptied and positioned over the cell. Its
                            ' Tag records which attribute it edits.
                            LocationOfTextInCell(sprForm, TxtTextArea, hRow, hCol)
                        End If
                    End If
                End If
            End With
        Else
            With sprForm.Sheets(0)
                sRow = e.Row
                sCol = e.Column

                ' The left-click path uses e.Row and e.Column directly. hRow and hCol are never
                ' set here except through the FormAttrSeek calls below.
                Dim vtag As String = Trim(.Cells(sRow, sCol).Tag)
                ' Unlike the right-click path, FrmSkcode is checked before "ta용도". The overlay
                ' case does not exit, so the cell-type checks below still run.
                If Strings.Left(vtag, 2) = "ta" Then
                    If FormActing("FrmSkcode", True) = True Then
                        e.Cancel = True
                        Exit Sub
                    ElseIf vtag = "ta용도" Then
                        YongdoLoad(Trim(.Cells(sRow, sCol).Text))
                        e.Cancel = True
                        Exit Sub
                    Else
                        TxtTextArea.Tag = vtag
                        TxtTextArea.Text = ""
                        LocationOfTextInCell(sprForm, TxtTextArea, sRow, sCol)
                        e.Cancel = True
                    End If
                End If

                If .Cells(sRow, sCol).CellType Is Nothing Then
                    ' Spaces are removed before matching, so "용 도" still matches "용도". That case
                    ' calls Kt with the code "42".
                    Dim vStr As String = Trim(Replace(.Cells(sRow, sCol).Value, " ", ""))
                    If vStr.Contains("용도") Then
                        DllReflection("pelnodexKicho.dll", "clsKicho").Kt(WSREC, DbConnection, "42", "", CerUserRecord)
                    ElseIf vStr = "전문의" Then
                        SurgeonLoad()
                    End If
                ElseIf .Cells(sRow, sCol).CellType.ToString = "CheckBoxCellType" Then
                    ' For example, with "000coilbanadd", Left gives "000", which is numeric, and
                    ' Mid from position 4 starts with "co". The click is then cancelled and
                    ' CheckonlyValueChange handles the value.
                    If IsNumeric(Strings.Left(vtag, 3)) Then
                        If Strings.Left(Mid(vtag, 4), 2) = "co" Then
                            e.Cancel = True
                            CheckonlyValueChange(sRow, sCol)
                        End If
                        Select Case CertAttrRecord.Form
                            Case "0101"
                                ' For form "0101", the title cell (1,1) is rewritten according to
                                ' which of the two check boxes reads True at this point.
                                If vtag = "000coilbanadd" Then
                                    If .Cells(e.Row, e.Column).Value = True Then
                                        .Cells(1, 1).Value = "추   가   진   단   서"
                                    End If
                                ElseIf vtag = "001coilbanadd" Then
                                    If .Cells(e.Row, e.Column).Value = True Then
                                        .Cells(1, 1).Value = "진   단   서"
                                    End If
                                End If
                            Case "0103"
                                ' For form "0103", a click on any check box whose tag contains
                                ' "co치료기간" reruns SangHaeJindanCalculation.
                                If vtag.Contains("co치료기간") Then
                                    SangHaeJindanCalculation(CertAttrRecord.Form, CertAttrRecord.Version, False)
                                End If
                        End Select
                    End If
                ElseIf .Cells(sRow, sCol).CellType.ToString = "ComboBoxCellType" Then
                    ' Only these three combo tags go to AttrComSet. The others call DtypeSeek, and
                    ' its result is not used.
                    If .Cells(sRow, sCol).Tag = "cb용도" Or .Cells(sRow, sCol).Tag = "cb보험회사명" Or
                           .Cells(sRow, sCol).Tag = "cb의뢰진료과목" Then
                        AttrComSet(.Cells(sRow, sCol).Tag, sRow, sCol)
                    Else
                        DtypeSeek(CertAttrRecord.Form, CertAttrRecord.Version, .Cells(sRow, sCol).Tag, "")
                    End If
                ElseIf .Cells(sRow, sCol).CellType.ToString = "EmptyCellType" Then
                    ' InStr returns a value above 0 whenever "tt" appears anywhere in the raw tag,
                    ' not only as a prefix.
                    If InStr(.Cells(sRow, sCol).Tag, "tt") > 0 Then
                        Dim vPart = DllReflection("pelnodexSeek.dll", "clsSeek")
                        Dim vDp As New DpModel
                        If (CertAttrRecord.Form = "0504" Or CertAttrRecord.Form = "0505") And (vtag = "tt의료기관1" Or vtag = "tt의료기관2") Then
                            ' On success, DpSearch fills vDp. FormAttrSeek then locates "tx의료기관",
                            ' and hRow and hCol become the target of the write, which gets
                            ' yoyangkiho, a space, then myung.
                            If vPart.DpSearch("", "04", vDp) Then
                                FormAttrSeek(CertAttrRecord.Form, CertAttrRecord.Version, "tx의료기관", "", hRow, hCol, "", False, "")
                                .Cells(hRow, hCol).Value = vDp.yoyangkiho + " " + vDp.myung
                            End If
                            vPart = Nothing
                        ElseIf (CertAttrRecord.Form = "0504" Or CertAttrRecord.Form = "0505") And vtag = "tt진료기간" Then
                            IbSearch()
                        Else
                            ' PTSearch supplies strDjjang, strSokcho and JusoPost. A blank
                            ' strDjjang leaves every cell untouched.
                            vPart.PTSearch(WSREC, DbConnection, "", strDjjang, "2", "", strSokcho, JusoPost)
                            If Trim(strDjjang) = "" Then
                            Else
                                vPart = Nothing
                                ' JusoSeek maps the clicked tag to the attribute names DjjangGrade
                                ' and SokchoGrade. When SokchoGrade is blank, the combined
                                ' strSokcho plus JusoPost goes into the DjjangGrade cell alone.
                                JusoSeek(.Cells(sRow, sCol).Tag, DjjangGrade, SokchoGrade)
                                If Trim(SokchoGrade) = "" Then
                                    FormAttrSeek(CertAttrRecord.Form, CertAttrRecord.Version, DjjangGrade, "", hRow, hCol, "", False, "")
                                    .Cells(hRow, hCol).Value = strSokcho + JusoPost
                                Else
                                    FormAttrSeek(CertAttrRecord.Form, CertAttrRecord.Version, DjjangGrade, "", hRow, hCol, "", False, "")
                                    ' Val drops any leading zeros, and Format restores the width.
                                    ' So "123456" becomes "123-456", "01234" becomes 1234 and then
                                    ' "01234", and any other length gives an empty cell.
                                    If Len(strDjjang) = 6 Then
                                        .Cells(hRow, hCol).Value = Format(Val(strDjjang), "000-000")
                                    ElseIf Len(strDjjang) = 5 Then
                                        .Cells(hRow, hCol).Value = Format(Val(strDjjang), "00000")
                                    Else
                                        .Cells(hRow, hCol).Value = ""
                                    End If
                                    ' The second FormAttrSeek moves hRow and hCol to the
                                    ' SokchoGrade cell before the combined text is written.
                                    FormAttrSeek(CertAttrRecord.Form, CertAttrRecord.Version, SokchoGrade, "", hRow, hCol, "", False, "")
                                    .Cells(hRow, hCol).Value = strSokcho + JusoPost
                                End If
                            End If
                        End If
                    End If
                End If
            End With
        End If
    End Sub

End Class
