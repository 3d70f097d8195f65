' Fills the treatment-period fields of the open certificate sheet from admission and discharge
' codes, and places, saves and resets the hospital seal image drawn over the sheet. IbTeDaysAdd
' builds the period text, writes it to an opinion field through SubSetting, then hands the last
' code's dates to IbSearchAdd, which writes the date cells for each form and recomputes tx진료기간.
' HospitalJikShape reads the seal rectangle from certificateformattr, loads the doctor's seal
' image from setup and draws it with AddImageOnSpread. JikinSave writes the shape's rectangle
' back, undoing the vertical offset applied on load. The shared state is mod제증명.CertAttrRecord
' (Form, Version, Chart, HideHeight) and the single Jikshape shape.
Imports pelnodexModCommon
Imports pelnodexModCommon.modCommon
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.DrawingSpace
Imports MySql.Data.MySqlClient

Partial Public Class Frm제증명
    Inherits DevComponents.DotNetBar.OfficeForm

#Region "기간처리 메소드"
    ''' <summary>
    ''' Does nothing when no chart is set. In each code, characters 11–18 hold the admission date
    ''' and characters 19–26 hold the discharge date, both as yyyymmdd. One line of period text is
    ''' built per code.
    ''' </summary>
    Private Sub IbTeDaysAdd(SCodes As String())
        Dim SheetX As SheetView = sprForm.Sheets(0)
        Dim TmpStr As String = ""
        Select Case mod제증명.CertAttrRecord.Chart
            Case ""
            Case Else
                ' Gives an inclusive day count, or 0 when either date is blank. Example: 20240101
                ' and 20240103 format to 2024-01-01 and 2024-01-03, which are 2 days apart, so the
                ' result is 3. Equal dates give 1.
                Dim IbTeDayCal = Function(Ibymd1 As String, Teymd1 As String) As Integer
                                     If Trim(Ibymd1 & "") = "" Or Trim(Teymd1 & "") = "" Then
                                         Return 0
                                     Else
                                         Return CInt(CStr((CDate(Format(Val(Teymd1), "0000-00-00")) - CDate(Format(Val(Ibymd1), "0000-00-00"))).Days + 1))
                                     End If
                                 End Function

                For i As Integer = 0 To SCodes.Length - 1
                    ' Mid returns an empty string when the code is shorter than the start
                    ' position, so short codes give blank dates and a count of 0.
                    Dim Tmp As String = Mid(SCodes(i), 11, 8) '입원일 설정
                    Dim Tmp1 As String = Mid(SCodes(i), 19, 8) '퇴원일 설정
                    Dim IbTeDay As Integer = IbTeDayCal(Tmp, Tmp1)
                    Select Case IbTeDay
                        ' A count of 0 covers a code with only an admission date: just that date
                        ' is listed. A code with no admission date adds nothing.
                        Case 0
                            If Tmp = "" Then
                            Else
                                If TmpStr = "" Then
                                    TmpStr = Format(Val(Tmp), "0000년00월00일")
                                Else
                                    TmpStr = TmpStr & vbCrLf & Format(Val(Tmp), "0000년00월00일")
                                End If

                            End If
                        ' Example line: "2024년01월01일 부터 2024년01월03일 까지 총 3 일간". Lines from later
                        ' codes are joined with CRLF.
                        Case Else
                            If TmpStr = "" Then
                                TmpStr = Format(Val(Tmp), "0000년00월00일") & " 부터 " & Format(Val(Tmp1), "0000년00월00일") & _
                                         " 까지 총 " & IbTeDay & " 일간"
                            Else
                                TmpStr = TmpStr & vbCrLf & Format(Val(Tmp), "0000년00월00일") & " 부터 " & Format(Val(Tmp1), "0000년00월00일") & _
                                         " 까지 총 " & IbTeDay & " 일간"

                            End If

                    End Select

                    '5월 11일 요청으로 넣은 부분
                    If i = SCodes.Length - 1 Then
                        ' Only the last code's dates are passed on, so the sheet's date cells
                        ' always reflect the final entry.
                        IbSearchAdd(Tmp, Tmp1)
                    End If
                Next

                ' Forms not listed here get no period text, even though the text was built.
                Select Case mod제증명.CertAttrRecord.Form
                    Case "0201", "0202", "0206", "0215", "0501", "0503"
                        SubSetting("ta의사소견", TmpStr)
                    Case "0101", "0301", "0302", "0303", "0304", "0305", "0306", "0307", "0308", "0502"
                        SubSetting("ta치료소견", TmpStr)
                End Select
        End Select
    End Sub
    ' Writes the period text that IbTeDaysAdd built into the named opinion field of the open form.
    Private Sub SubSetting(AttrCode As String, PeriodText As String)
        Dim Row As Integer, Col As Integer
        ' FormAttrSeek returns the cell position through Row and Col, and the value is written
        ' only when the attribute exists on this form version.
        If mod제증명.FormAttrSeek(mod제증명.CertAttrRecord.Form, mod제증명.CertAttrRecord.Version, AttrCode, "", Row, Col, "", False) Then
            sprForm.Sheets(0).Cells(Row, Col).Value = PeriodText
        End If
    End Sub
    ''' <summary>
    ''' Does nothing when no chart is set. It takes yyyymmdd strings and writes them into the form's
    ''' date cells. For the diagnosis forms it also fills tx진료기간 with the text that DateCalculation
    ''' computes from the two date cells.
    ''' </summary>
    Private Sub IbSearchAdd(IbDate As String, TeDate As String)
        Dim SheetX As SheetView = sprForm.Sheets(0)
        Dim dtiRow As Integer, dtiCol As Integer, dteRow As Integer, dteCol As Integer
        Dim txRow As Integer, txCol As Integer
        Dim mrow As Integer, mcol As Integer

        Dim txValue As String = ""
        txRow = 0 : txCol = 0

        Select Case mod제증명.CertAttrRecord.Chart
            Case ""
            Case Else
                ' With no dates passed in, the diagnosis forms keep their current date cells and
                ' only recompute the period text, except forms 0504 and 0505, which leave it
                ' alone. Either way the method returns early. Other forms fall through and clear
                ' their date cells.
                If IbDate = "" AndAlso TeDate = "" Then
                    Select Case mod제증명.CertAttrRecord.Form
                        '진단서 시작
                        Case "0201", "0202", "0206", "0501", "0503", "0504", "0505"
                            Call mod제증명.FormAttrSeek(mod제증명.CertAttrRecord.Form, mod제증명.CertAttrRecord.Version, "dt진료기간", "", dtiRow, dtiCol)
                            Call mod제증명.FormAttrSeek(mod제증명.CertAttrRecord.Form, mod제증명.CertAttrRecord.Version, "dt진료기간1", "", dteRow, dteCol)
                            If IsDate(SheetX.Cells(dtiRow, dtiCol).Value) And IsDate(SheetX.Cells(dteRow, dteCol).Value) And _
                                (mod제증명.CertAttrRecord.Form <> "0504" And mod제증명.CertAttrRecord.Form <> "0505") Then
                                Call DateCalculation(SheetX.Cells(dtiRow, dtiCol), SheetX.Cells(dteRow, dteCol), txValue)
                                Call mod제증명.FormAttrSeek(mod제증명.CertAttrRecord.Form, mod제증명.CertAttrRecord.Version, "tx진료기간", "", txRow, txCol)
                                SheetX.Cells(txRow, txCol).Value = txValue
                            End If
                            Exit Sub
                    End Select
                End If

                ' Turns yyyymmdd into yyyy-mm-dd, for example 20240315 into 2024-03-15. A blank or
                ' invalid input gives an empty string, so the cell is cleared rather than given a
                ' bad date.
                IbDate = IIf(IsDate(Format(Val(IbDate), "0000-00-00")), Format(Val(IbDate), "0000-00-00"), "")
                TeDate = IIf(IsDate(Format(Val(TeDate), "0000-00-00")), Format(Val(TeDate), "0000-00-00"), "")


                ' Each form group keeps its period dates under different attribute codes. Form
                ' 0108 uses dt진료기간/1, forms 0109 and 0502 use dt진료기간4/5, and the rest use
                ' dt입원일/dt퇴원일.
                Select Case mod제증명.CertAttrRecord.Form
                    Case "0108"
                        If mod제증명.FormAttrSeek(mod제증명.CertAttrRecord.Form, mod제증명.CertAttrRecord.Version, "dt진료기간", "", dtiRow, dtiCol) = True Then
                            SheetX.Cells(dtiRow, dtiCol).Value = IbDate
                        End If
                        If mod제증명.FormAttrSeek(mod제증명.CertAttrRecord.Form, mod제증명.CertAttrRecord.Version, "dt진료기간1", "", dteRow, dteCol) = True Then
                            SheetX.Cells(dteRow, dteCol).Value = TeDate
                        End If
                    Case "0109", "0502"
                        If mod제증명.FormAttrSeek(mod제증명.CertAttrRecord.Form, mod제증명.CertAttrRecord.Version, "dt진료기간4", "", dtiRow, dtiCol) = True Then
                            SheetX.Cells(dtiRow, dtiCol).Value = IbDate
                        End If
                        If mod제증명.FormAttrSeek(mod제증명.CertAttrRecord.Form, mod제증명.CertAttrRecord.Version, "dt진료기간5", "", dteRow, dteCol) = True Then
                            SheetX.Cells(dteRow, dteCol).Value = TeDate
                        End If

                    Case "0201", "0202", "0206", "0501", "0503", "0504", "0505"
                        If mod제증명.FormAttrSeek(mod제증명.CertAttrRecord.Form, mod제증명.CertAttrRecord.Version, "dt진료기간", "", dtiRow, dtiCol) = True Then
                            SheetX.Cells(dtiRow, dtiCol).Value = IbDate
                        End If
                        If mod제증명.FormAttrSeek(mod제증명.CertAttrRecord.Form, mod제증명.CertAttrRecord.Version, "dt진료기간1", "", dteRow, dteCol) = True Then
                            SheetX.Cells(dteRow, dteCol).Value = TeDate
                        End If
                        ' If either date cell is not a valid date, the period text is blanked so
                        ' that no text from an earlier period stays behind.
                        If IsDate(SheetX.Cells(dtiRow, dtiCol).Value) And IsDate(SheetX.Cells(dteRow, dteCol).Value) Then
                            Call DateCalculation(SheetX.Cells(dtiRow, dtiCol), SheetX.Cells(dteRow, dteCol), txValue)
                            Call mod제증명.FormAttrSeek(mod제증명.CertAttrRecord.Form, mod제증명.CertAttrRecord.Version, "tx진료기간", "", txRow, txCol)
                            SheetX.Cells(txRow, txCol).Value = txValue
                        Else
                            Call mod제증명.FormAttrSeek(mod제증명.CertAttrRecord.Form, mod제증명.CertAttrRecord.Version, "tx진료기간", "", txRow, txCol)
                            SheetX.Cells(txRow, txCol).Value = ""
                        End If

                    Case Else
                        ' The same row and column variables are reused for both cells, since each
                        ' seek overwrites them before the write.
                        If mod제증명.FormAttrSeek(mod제증명.CertAttrRecord.Form, mod제증명.CertAttrRecord.Version, "dt입원일", "", mrow, mcol) = True Then
                            SheetX.Cells(mrow, mcol).Value = IbDate
                        End If
                        If mod제증명.FormAttrSeek(mod제증명.CertAttrRecord.Form, mod제증명.CertAttrRecord.Version, "dt퇴원일", "", mrow, mcol) = True Then
                            SheetX.Cells(mrow, mcol).Value = TeDate
                        End If
                End Select
                SheetX = Nothing
        End Select
    End Sub
#End Region

#Region "컨트롤 사용유무 설정 메소드"
    '컨트롤 사용유무 설정 메서드
    Private Sub ControlsEnable(bool As Boolean)
        ' Disabling the top panel also freezes redraw of this window through LockWindowUpdate with
        ' its handle. Enabling releases the freeze with IntPtr.Zero, so every disable call must be
        ' paired with an enable call. Enabling also resets the copy count to 1.
        Me.PnlTop.Enabled = bool
        pelnodexModCommon.modCommon.LockWindowUpdate(If(bool, IntPtr.Zero, Me.Handle))
        If bool Then
            Me.iiMaesu.Value = 1
        End If
    End Sub
#End Region
#Region "병원 직인 세팅 메소드"
    ''' <summary>
    ''' Exits quietly, drawing nothing, when any of these is missing: the attribute row, a four-part
    ''' position, the doctor's saup, or the setup row. HideHeight shifts the seal up on screen;
    ''' printSet draws at the stored position.
    ''' </summary>
    Public Sub HospitalJikShape(Spr As FpSpread, Form As String, Version As String, AttrCode As String, HideHeight As Integer, Optional printSet As Boolean = False)
        Dim SELECTQRY As String = String.Format(" 
 SELECT cfa_etc1, cfa_etc2 FROM certificateformattr
 WHERE cfa_attrcode = '{0}' 
 AND cfa_form = '{1}'
 AND cfa_version = '{2}' ",
                EscapeSqlText(AttrCode), EscapeSqlText(Form), EscapeSqlText(Version))

        Dim sqlDt As DataTable = My_SELECT(modCommon.DbConnection, SELECTQRY, WSREC.DBDir)
        If sqlDt.Rows.Count = 0 Then
            sqlDt.Dispose()
            sqlDt = Nothing
            Exit Sub
        End If

        Dim dr As DataRow = sqlDt.Rows(0)
        Dim etc1 As String = Trim(dr("cfa_etc1") & "")
        Dim etc2 As String = Trim(dr("cfa_etc2") & "")
        Dim Jinchal As String = Strings.Left(cmbJinchal.Text, 2)
        Dim img As Image = Nothing
        ' A saved position in cfa_etc2 takes priority over the default in cfa_etc1. Both hold
        ' x,y,width,height in that order, which is the order JikinSave writes.
        Dim JikinW As String() = Split(If(etc2 = "", etc1, etc2), ",")
        Dim jikinRow As Integer = 0 : Dim jikinCol As Integer = 0
        Dim jikinX As Integer = 0 : Dim jikinY As Integer = 0

        ' Worked example: with HideHeight 100, form 0101 and a stored y of 500, the seal is drawn
        ' at y 500 - 100 + 32 = 432. JikinSave adds back 100 and subtracts 32 to store 500 again.
        Dim TmpYPos As Integer = If(printSet, 0, -1 * HideHeight + If(mod제증명.CertAttrRecord.Form = "0101", 32, 0))
        ' Any value that is not exactly four comma-separated parts stops the method without
        ' drawing a seal.
        If JikinW.Length = 4 Then
            jikinCol = CInt(Val(JikinW(0)))
            jikinRow = CInt((Val(JikinW(1)) + TmpYPos))
            jikinX = CInt(Val(JikinW(2)))
            jikinY = CInt(Val(JikinW(3)))
        Else
            sqlDt.Dispose()
            sqlDt = Nothing
            Exit Sub
        End If


        ' The doctor is picked by the first two characters of the cmbJinchal text and the
        ' certificate date. The doctor's saup is then used as su_kwamok to find the seal image
        ' under setup number 041.
        Dim saup As String = clsKicho.GetDoctorInfo(Jinchal, mod제증명.CertAttrRecord.Ymd, New String() {"doctor_saup"}).saup

        If saup = "" Then
            sqlDt.Dispose()
            sqlDt = Nothing
            Exit Sub
        End If

        Dim SELECTQRY1 As String = String.Format(" SELECT su_image FROM setup 
                                        WHERE su_kwamok = '{0}' AND su_no = '041' ",
                EscapeSqlText(saup))

        Dim sqlDt1 As DataTable = My_SELECT(modCommon.DbConnection, SELECTQRY1, WSREC.DBDir)
        If sqlDt1.Rows.Count = 0 Then
            sqlDt1.Dispose()
            sqlDt1 = Nothing
            Exit Sub
        End If

        Dim dr1 As DataRow = sqlDt1.Rows(0)

        ' JikinVisible records whether an image was found. A DBNull image leaves any earlier shape
        ' in place but marks the seal as not visible.
        If IsDBNull(dr1("su_image")) = False Then
            img = ImgLoad(dr1("su_image"))
            AddImageOnSpread(Spr, img, jikinX, jikinY, jikinCol, jikinRow)
            mod제증명.CertAttrRecord.JikinVisible = True
        Else
            mod제증명.CertAttrRecord.JikinVisible = False
        End If


        ' The shape is always shown when printing. On screen it is shown only to the ADMINISTRATOR
        ' or @SUPER user or to AdminCheck level 9, who are also the ones allowed to move and save
        ' it.
        If printSet = True Or UCase(mod제증명.CerUserRecord.ID) = "ADMINISTRATOR" Or UCase(mod제증명.CerUserRecord.ID) = "@SUPER" Or _
                        mod제증명.AdminCheck() = "9" Then
            Me.Jikshape.Visible = True
        Else
            Me.Jikshape.Visible = False
        End If

        sqlDt.Dispose()
        sqlDt = Nothing
        sqlDt1.Dispose()
        sqlDt1 = Nothing
    End Sub
    ''' <summary>
    ''' width, height, xPoint and yPoint become the shape's size and location in pixels. The old
    ''' shape is removed by name first, so the sheet never carries two seal shapes.
    ''' </summary>
    Private Sub AddImageOnSpread(Spr As FpSpread, img As Image, width As Integer, height As Integer, xPoint As Integer, yPoint As Integer)
        Dim sheetX As SheetView = Spr.ActiveSheet
        Spr.ActiveSheet.RemoveShape(Me.Jikshape.Name)
        With Me.Jikshape
            .BackColor = Color.Transparent
            .Parent = Spr
            .BackgroundImage = New FarPoint.Win.Picture(img)
            .BackgroundImage.Style = FarPoint.Win.RenderStyle.Stretch
            .ShapeOutlineColor = Color.Transparent
            .Location = New Point(xPoint, yPoint)
            .Size = New Size(width, height)
            .CanRotate = False
        End With
        Spr.ActiveSheet.AddShape(Me.Jikshape)
        img = Nothing
    End Sub

#End Region

#Region "폼에서 사용할 이벤트 및 메소드들"
    Private Sub JikinEvent(sender As Object, e As System.Windows.Forms.MouseEventArgs)
        ' Only the same admin users who see the seal on screen get the right-click save/reset
        ' menu.
        If UCase(mod제증명.CerUserRecord.ID) = "ADMINISTRATOR" Or UCase(mod제증명.CerUserRecord.ID) = "@SUPER" OrElse mod제증명.AdminCheck() = "9" Then
            If e.Button = MouseButtons.Right Then
                Me.SealContextMenu.Show(MousePosition)
            End If
        End If
    End Sub


#End Region

#Region "직인 초기화 저장 되어있는 내용을 삭제하고 다시 등록 버튼 누르라고"
    ''' <summary>
    ''' Clearing cfa_etc2 makes the next load fall back to the default position in cfa_etc1.
    ''' </summary>
    Private Sub 직인초기화_Click(sender As System.Object, e As System.EventArgs) Handles 직인초기화.Click
        JikinSave(False)
        Call HospitalJikIn(sprForm, False)
    End Sub

#End Region

#Region "직인 기존 좌표 대체"
    Private Sub 직인저장_Click(sender As System.Object, e As System.EventArgs) Handles 직인저장.Click
        JikinSave(True)
    End Sub
    Private Sub JikinSave(gubun As Boolean)
        Dim RecordXC As Integer = Me.Jikshape.Location.X
        ' Converts the on-screen position back to a stored one by undoing the HideHeight shift and
        ' the 32-pixel adjustment that HospitalJikShape applies for form 0101.
        Dim RecordYC As Integer = Me.Jikshape.Location.Y + mod제증명.CertAttrRecord.HideHeight - If(mod제증명.CertAttrRecord.Form = "0101", 32, 0)
        Dim RecordX As Integer = Me.Jikshape.Width
        Dim RecordY As Integer = Me.Jikshape.Height
        Dim Form As String = Trim(mod제증명.CertAttrRecord.Form)
        Dim Version As String = Trim(mod제증명.CertAttrRecord.Version)
        Dim Change As String = ""

        ' True stores the current rectangle as "x,y,width,height" in cfa_etc2; False empties it.
        ' Either way nothing is written unless both form and version are non-blank.
        If Form <> "" And Version <> "" And gubun = True Then
            Change = String.Format(vbCrLf & "UPDATE certificateformattr SET cfa_etc2 = '{0},{1},{2},{3}'" & vbCrLf &
            "WHERE cfa_form = '{4}' AND cfa_version = '{5}' AND cfa_attrcode = 'tx병원직인' ",
                    RecordXC, RecordYC, RecordX, RecordY, EscapeSqlText(Form), EscapeSqlText(Version))
            My_EXECUTE(modCommon.DbConnection, Change, WSREC.DBDir)
        ElseIf Form <> "" And Version <> "" Then
            Change = String.Format(vbCrLf & "UPDATE certificateformattr SET cfa_etc2 = '' " & vbCrLf &
            "WHERE cfa_form = '{0}' AND cfa_version = '{1}' AND cfa_attrcode = 'tx병원직인' ",
                    EscapeSqlText(Form), EscapeSqlText(Version))
            My_EXECUTE(modCommon.DbConnection, Change, WSREC.DBDir)
        End If
    End Sub

    Private Shared Function EscapeSqlText(value As String) As String
        ' Nothing is treated as an empty string, so the caller always gets a string to place
        ' inside quotes.
        Return MySqlHelper.EscapeString(If(value, ""))
    End Function

#End Region

#Region "연장신청 일수 90일을 넘는지 chk"
    ''' <summary>
    ''' Returns True when the form has no tx연장신청일수 field or when its value is numeric and at most
    ''' 90. For example, "91" or "abc" returns False and moves the active cell to the field so the
    ''' user can correct it.
    ''' </summary>
    Private Function YeonjangDayCheck() As Boolean
        Dim ss As SheetView = Me.sprForm.Sheets(0)
        Dim RRow As Integer, CCol As Integer
        If mod제증명.FormAttrSeek(mod제증명.CertAttrRecord.Form, mod제증명.CertAttrRecord.Version, "tx연장신청일수", "", RRow, CCol) Then
            Dim tmps As String = ss.Cells(RRow, CCol).Value
            If IsNumeric(tmps) = True Then
                If Val(tmps) <= 90 Then
                    YeonjangDayCheck = True
                Else
                    ss.SetActiveCell(RRow, CCol)
                    YeonjangDayCheck = False
                End If
            Else
                ss.SetActiveCell(RRow, CCol)
                YeonjangDayCheck = False
            End If
        Else
            ss = Nothing
            YeonjangDayCheck = True
        End If
    End Function


#End Region
End Class
