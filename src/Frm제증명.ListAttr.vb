' These routines link the certificate form layout in certificateformattr to cells on the first
' sheet of sprForm, and store cell contents in certificatelistattr under a certificatelist record.
' Each layout row gives an attribute code, its type and the row and column of its cell, so lookups
' go from form, version and code to a cell position. FormListAttrSave is the main path: it reads
' every layout row for CertAttrRecord.Form and Version and turns each cell into a string. It then
' asks FormListAttrChk whether a stored row already exists, and inserts or updates through
' CertificatelistRepsitory. CertAttrRecord, sprForm and DbConnection are shared by all the
' routines, and every string value is passed through SqlEscape before it is placed in the SQL
' text.
Imports System.Drawing
Imports System.Drawing.Printing
Imports pelnodexControls.csFunctionCtrl
Imports pelnodexModCommon
Imports pelnodexModCommon.modCommon
Imports DevComponents.DotNetBar.Controls
Imports FarPoint.Win
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
Imports MySql.Data.MySqlClient
Partial Public Class Frm제증명
    Inherits DevComponents.DotNetBar.OfficeForm

#Region " SqlEscape "
    ''' <summary>
    ''' Escapes a value so it can sit between single quotes in the concatenated SQL. Nothing becomes
    ''' an empty string, so callers can pass optional arguments that were never set.
    ''' </summary>
    Private Shared Function SqlEscape(ByVal value As String) As String
        If value Is Nothing Then Return ""
        Return MySqlHelper.EscapeString(value)
    End Function
#End Region

#Region " TitleSet "
    ''' <summary>
    ''' Sets the window caption to FormName and the top panel title to FormName, except for the
    ''' listed form codes, which get fixed panel titles. It then sets up chkSamangTitle, whose
    ''' caption and meaning depend on the form code, and hides the checkbox for every other form.
    ''' </summary>
    Private Sub TitleSet(ByVal Form As String, ByVal FormName As String)

        Me.Text = FormName
        PnlTop.Text = FormName
        ' The Case Else branch assigns FormName again, so form codes not listed keep the caption
        ' set just above.
        Select Case Form
            Case "0904"
                PnlTop.Text = "장기요양5등급예상자 치매진단의견"
            Case "0908", "0909", "0910", "0911", "0912", "0913"
                PnlTop.Text = "보조기기 처방전"
            Case "0915", "0916"
                PnlTop.Text = "당뇨병환자 소모성 재료 처방전"
            Case "0934", "0935"
                PnlTop.Text = "보조기기(저시력 보조안경 및 의안 등)처방전"
            Case "0947"
                PnlTop.Text = "의료급여용 산정특례 등록신청서(암)"
            Case "0948"
                PnlTop.Text = "의료급여용 산정특례 등록신청서(결핵)"
            Case "0949"
                PnlTop.Text = "의료급여용 산정특례 등록신청서(중증화상)"
            Case "0950"
                PnlTop.Text = "의료급여용 산정특례 등록신청서(희귀,중증난치)"
            Case "0959"
                PnlTop.Text = "당뇨병환자 소모성재료처방전(연속혈당측정용)"
            Case Else
                PnlTop.Text = FormName
        End Select

        ' For forms 0105 and 0110 the title cell (1,1) comes from CertAttrRecord.Etc2. An empty
        ' Etc2 or "사망진단서" checks the box and writes "사망진단서"; any other text unchecks the box and
        ' writes that text.
        If Form = "0105" Or Form = "0110" Then
            chkSamangTitle.Visible = True
            chkSamangTitle.Text = "타이틀 (시체검안서출력안함)"

            If CertAttrRecord.Etc2 = "" Or CertAttrRecord.Etc2 = "사망진단서" Then
                chkSamangTitle.Checked = True
                sprForm.Sheets(0).Cells(1, 1).Value = "사망진단서"
            Else
                chkSamangTitle.Checked = False
                sprForm.Sheets(0).Cells(1, 1).Value = CertAttrRecord.Etc2
            End If
        ElseIf Form = "0304" Then
            chkSamangTitle.Visible = True
            ' For form 0304 the checkbox state comes from the current title cell. Only the exact
            ' text "수  술  확  인  서", with its double spaces, leaves the box unchecked. This test
            ' must run before ReplaceTextSusulToSisul, which is given the derived state.
            If sprForm.Sheets(0).Cells(1, 1).Value = "수  술  확  인  서" Then
                chkSamangTitle.Checked = False
            Else
                chkSamangTitle.Checked = True
            End If

            chkSamangTitle.Text = "타이틀 ('시술확인서'로 제목변경)"
            ReplaceTextSusulToSisul(chkSamangTitle.Checked)

        ElseIf Form = "0901" Or Form = "0907" Then '입원의료(질병명단첨부)/외래의료(질병명단첨부)의 선택여부
            ' For forms 0901 and 0907 the box always starts unchecked, whatever was saved before.
            chkSamangTitle.Visible = True
            chkSamangTitle.Checked = False

            chkSamangTitle.Text = "의료급여일수 후면 출력여부"
        Else
            chkSamangTitle.Visible = False
        End If
    End Sub
#End Region

#Region " DtypeSeek "
    ''' <summary>
    ''' Looks up one attribute's type, row and column, passes the type back through dType and
    ''' returns a code: 10 for CHECKONLY, 11 for TEXTAREA, 12 for IMAGE, 13 for COMBO, 14 for TEXT
    ''' and 9 for any other type. It returns 0 when Tag is empty or nothing matches, and in that
    ''' case dType is left unchanged. For example, a TEXT attribute returns 14, and because 14 &gt;
    ''' 10, AttrsItemSeek is also called with its cell position.
    ''' </summary>
    Private Function DtypeSeek(ByVal Form As String, ByVal Version As String, _
                               ByVal Tag As String, ByRef dType As String) As Integer
        Dim DTb As DataTable = Nothing
        Dim DQuery As String = ""
        Dim dRow As DataRow
        Dim tRow As Integer
        Dim tCol As Integer

        Dim ReturnValue As Integer = 0

        ' An empty tag returns 0 without querying the database.
        If Tag = "" Then
            DtypeSeek = 0 : Exit Function
        End If

        DQuery = " SELECT cfa_type, cfa_row, cfa_col FROM certificateformattr "
        DQuery = DQuery & " WHERE cfa_form = '" & SqlEscape(Form) & "' "
        DQuery = DQuery & " AND cfa_version = '" & SqlEscape(Version) & "' "
        DQuery = DQuery & " AND cfa_attrcode = '" & SqlEscape(Tag) & "' "

        DTb = My_SELECT(DbConnection, DQuery, WSREC.DBDir)

        If DTb.Rows.Count = 0 Then
            DTb = Nothing
            DtypeSeek = 0 : Exit Function
        End If

        ' When several layout rows share the code, only the first one returned is used.
        dRow = DTb.Rows(0)

        dType = Trim(dRow.Item("cfa_type") & "")
        tRow = dRow.Item("cfa_row")
        tCol = dRow.Item("cfa_col")

        Select Case dType
            Case "TEXTAREA"
                ReturnValue = 11
            Case "IMAGE"
                ReturnValue = 12
            Case "COMBO"
                ReturnValue = 13
            Case "TEXT"
                ReturnValue = 14
            Case "CHECKONLY"
                ReturnValue = 10
            Case Else
                ReturnValue = 9
        End Select

        ' Only codes 11 to 14 lead to AttrsItemSeek; CHECKONLY (10) and unrecognised types (9)
        ' return without it.
        If ReturnValue > 10 Then
            AttrsItemSeek(Tag, dType, tRow, tCol)
        End If

        DTb = Nothing
        DtypeSeek = ReturnValue
    End Function
#End Region

#Region " FormAttrChkSeek "
    ''' <summary>
    ''' Sets every CHECKONLY cell of the attribute code to CheckState.Unchecked, except cells whose
    ''' cfa_index equals Index, Index2 or Index3, so up to three options of a check group keep their
    ''' state. The Index condition is always added, even when Index is empty, so rows with an empty
    ''' cfa_index are also left alone. Under SQL comparison rules, rows with a NULL cfa_index never
    ''' match &lt;&gt; and are skipped too. Index2 and Index3 add conditions only when they are not
    ''' empty.
    ''' </summary>
    Public Sub FormAttrChkSeek(ByVal Form As String, ByVal Version As String, _
                               ByVal AttrCode As String, Optional ByVal Index As String = "", _
                               Optional ByVal Index2 As String = "", Optional ByVal Index3 As String = "")

        Dim DTb As DataTable = Nothing
        Dim DQuery As String = ""
        Dim dRow As DataRow
        Dim tRow As Integer
        Dim tCol As Integer

        DQuery = ""
        DQuery = " SELECT * FROM certificateformattr "
        DQuery = DQuery & " WHERE cfa_attrcode = '" & SqlEscape(AttrCode) & "' "
        DQuery = DQuery & " AND cfa_form = '" & SqlEscape(Form) & "' "
        DQuery = DQuery & " AND cfa_version = '" & SqlEscape(Version) & "' "
        DQuery = DQuery & " AND cfa_type = 'CHECKONLY' "
        DQuery = DQuery & " AND cfa_index <> '" & SqlEscape(Index) & "' "
        If Index2 <> "" Then
            DQuery = DQuery & " AND cfa_index <> '" & SqlEscape(Index2) & "' "
        End If
        If Index3 <> "" Then
            DQuery = DQuery & " AND cfa_index <> '" & SqlEscape(Index3) & "' "
        End If
        DTb = My_SELECT(DbConnection, DQuery, WSREC.DBDir)

        If DTb.Rows.Count = 0 Then
            DTb = Nothing
            Exit Sub
        End If

        For Each dRow In DTb.Rows
            tRow = dRow.Item("cfa_row")
            tCol = dRow.Item("cfa_col")

            sprForm.Sheets(0).Cells(tRow, tCol).Value = CheckState.Unchecked
        Next

        DTb = Nothing

    End Sub
#End Region

#Region " FormAttrTxtSeek "
    ''' <summary>
    ''' Finds the first TEXT layout row for the code and either fills its cell through
    ''' SetCell_SamangPlace (when ValueSet is True) or blanks it. If the form has no such attribute,
    ''' nothing happens.
    ''' </summary>
    Private Sub FormAttrTxtSeek(ByVal Form As String, ByVal Version As String, _
                                ByVal AttrCode As String, ByVal ValueSet As Boolean)

        Dim DTb As DataTable = Nothing
        Dim DQuery As String = ""
        Dim arow As Integer
        Dim acol As Integer

        DQuery = ""
        DQuery = " SELECT cfa_row, cfa_col FROM certificateformattr "
        DQuery = DQuery & " WHERE cfa_attrcode = '" & SqlEscape(AttrCode) & "' "
        DQuery = DQuery & " AND cfa_form = '" & SqlEscape(Form) & "' "
        DQuery = DQuery & " AND cfa_version = '" & SqlEscape(Version) & "' "
        DQuery = DQuery & " AND cfa_type = 'TEXT' "

        DTb = My_SELECT(DbConnection, DQuery, WSREC.DBDir)

        If DTb.Rows.Count = 0 Then
            DTb = Nothing
            Exit Sub
        End If

        arow = DTb.Rows(0).Item("cfa_row")
        acol = DTb.Rows(0).Item("cfa_col")

        With sprForm.Sheets(0)
            If ValueSet = True Then
                SetCell_SamangPlace(.Cells(arow, acol))
            Else
                .Cells(arow, acol).Value = ""
            End If
        End With

        DTb = Nothing
    End Sub
#End Region

#Region " FormListAttrChk "
    ''' <summary>
    ''' Looks for an already stored value for the same list record, attribute code and cell
    ''' position. It returns cla_auto, or 0 when there is none, and passes cla_value back through
    ''' AttrValue, which is empty on no match. FormListAttrSave treats 0 as "insert" and any other
    ''' value as "update that row".
    ''' </summary>
    Private Function FormListAttrChk(ByVal ListAuto As Double, ByVal AttrCode As String, _
                                     ByVal Row As Integer, ByVal Col As Integer, _
                                     ByRef AttrValue As String)

        Dim DQuery As String = ""
        Dim DTb As DataTable = Nothing
        Dim dRow As DataRow

        ' ListAuto, Row and Col are numbers and go into the SQL unquoted; only AttrCode is
        ' escaped.
        DQuery = String.Format(vbCrLf & "SELECT cla_auto, cla_value FROM certificatelistattr " & vbCrLf _
                               & "WHERE cla_clauto = {0} " & vbCrLf _
                               & "AND cla_attrcode = '{1}' " & vbCrLf _
                               & "AND cla_row = {2} " & vbCrLf _
                               & "AND cla_col = {3} ", ListAuto, SqlEscape(AttrCode), Row, Col)

        DTb = My_SELECT(DbConnection, DQuery, WSREC.DBDir)
        If DTb.Rows.Count = 0 Then
            FormListAttrChk = 0
            AttrValue = ""
        Else
            dRow = DTb.Rows(0)

            FormListAttrChk = dRow.Item("cla_auto")
            AttrValue = dRow.Item("cla_value")
        End If
        DTb.Dispose()
        DTb = Nothing
    End Function
#End Region

#Region " FormListAttrSave "
    ''' <summary>
    ''' Writes every attribute defined for CertAttrRecord.Form and Version from its cell into
    ''' certificatelistattr under ListAuto. For each attribute it turns the cell into a string
    ''' according to the cell type, replaces the serial number and issue dates, and extracts
    ''' signature images. It then inserts a new row or updates the existing one. Gubun "N", in any
    ''' case, marks a new save, which changes how the issue date is chosen.
    ''' </summary>
    Private Sub FormListAttrSave(ByVal ListAuto As Double, ByVal Gubun As String)

        Dim DQuery As String = ""
        Dim DTb As DataTable = Nothing
        Dim dRow As DataRow
        Dim attr As String
        Dim attrVal As String = ""
        Dim UpdateQuery As String = ""
        Dim attrNm As String
        Dim attrRow As Integer
        Dim attrCol As Integer
        Dim DupAuto As Double
        Dim attrIdx As String
        Dim attrEncoding As String
        Dim mJumin As String = ""

        Dim editCelltype As Boolean

        Dim objCell As Cell

        Dim seq As Integer

        DQuery = String.Format(" SELECT * FROM certificateformattr" & vbCrLf _
                               & "      WHERE cfa_form = '{0}' " & vbCrLf _
                               & "      AND cfa_version = '{1}' ", SqlEscape(CertAttrRecord.Form), SqlEscape(CertAttrRecord.Version))

        DTb = My_SELECT(DbConnection, DQuery, WSREC.DBDir)
        If DTb.Rows.Count = 0 Then
            DTb.Dispose()
            DTb = Nothing
            Exit Sub
        End If

        ' seq counts attributes in query order from 1; it is stored only on insert, because update
        ' calls do not receive it.
        seq = 0
        With sprForm.Sheets(0)
            For Each dRow In DTb.Rows
                attr = Trim(dRow.Item("cfa_attrcode") & "")
                attrNm = Trim(dRow.Item("cfa_attrname") & "")
                attrRow = dRow.Item("cfa_row")
                attrCol = dRow.Item("cfa_col")
                attrIdx = Trim(dRow.Item("cfa_index") & "")
                attrEncoding = Trim(dRow.Item("cfa_encoding") & "")

                editCelltype = False
                seq = seq + 1

                objCell = .Cells(attrRow, attrCol)
                ' A cell without a cell type is read as its displayed text, except dt생년월일, which
                ' keeps only the digits of its value, so "12-34" would become "1234".
                If objCell.CellType Is Nothing Then
                    If attr = "dt생년월일" Then
                        attrVal = ExtractNumber(Trim(.Cells(attrRow, attrCol).Value))
                    Else
                        attrVal = .GetText(attrRow, attrCol)
                    End If
                Else
                    ' Cell types are recognised by the name their ToString returns. A checkbox
                    ' cell is saved as "1" when its Text is "True" and as "0" otherwise.
                    If objCell.CellType.ToString = "CheckBoxCellType" Then
                        If .Cells(attrRow, attrCol).Text = "True" Then
                            attrVal = "1"
                        Else
                            attrVal = "0"
                        End If
                    ElseIf objCell.CellType.ToString = "DateTimeCellType" Then
                        ' A date cell first keeps only the digits of its text. Eight digits are
                        ' split two-two-four by the "00-00-0000" mask; if that parses as a date
                        ' under the current culture, the value is stored as yyyyMMdd. Otherwise, a
                        ' cell using the "MMM d, yyyy" format converts its Value directly. Any
                        ' other digit string is stored unchanged.
                        attrVal = ExtractNumber(.GetText(attrRow, attrCol))
                        If attrVal.Length = 8 AndAlso IsDate(Format(Val(attrVal), "00-00-0000")) Then
                            attrVal = Format(CDate(Format(Val(attrVal), "00-00-0000")), "yyyyMMdd")
                        ElseIf attrVal.Length <> 0 AndAlso CType(.Cells(attrRow, attrCol).CellType, DateTimeCellType).UserDefinedFormat = "MMM d, yyyy" Then
                            attrVal = CDate(.Cells(attrRow, attrCol).Value).ToString("yyyyMMdd")
                        End If
                    ElseIf objCell.CellType.ToString = "ComboBoxCellType" Then
                        ' Saving cb용도 also copies its text into CertAttrRecord.Yongdo.
                        If attr = "cb용도" Then
                            CertAttrRecord.Yongdo = .GetText(attrRow, attrCol)
                            attrVal = .GetText(attrRow, attrCol)
                        Else
                            attrVal = .GetText(attrRow, attrCol)
                        End If
                    Else
                        attrVal = .GetText(attrRow, attrCol)
                    End If
                End If

                ' lb연번호 ignores the cell and stores CertAttrRecord.Num through the mask
                ' "0000-000000", so Num "1234567890" is stored as "1234-567890".
                If attr = "lb연번호" Then
                    attrVal = Format(Val(CertAttrRecord.Num), "0000-000000")
                End If


                ' Issue-date attributes ignore the cell. A new save (Gubun "N") uses
                ' CertAttrRecord.Balhang for form 0503 or when clsBaseList.Exists("JJM",
                ' "newsave") is true, and today's date as yyyyMMdd otherwise. Any other save
                ' always uses Balhang.
                If attr = "dt발행일" Or attr = "dt영문발행일" Or attr = "dt영문발행일1" Or attr = "dt영문발행일2" Then
                    If UCase(Gubun) = "N" Then
                        If CertAttrRecord.Form = "0503" Or clsBaseList.Exists("JJM", "newsave") Then
                            attrVal = CertAttrRecord.Balhang
                        Else
                            attrVal = Format(Date.Now, "yyyyMMdd")
                        End If
                    Else
                        attrVal = CertAttrRecord.Balhang
                    End If
                End If

                Dim searchAttrVal As String = ""
                ' The stored value returned in searchAttrVal is compared later to skip updates
                ' that would change nothing.
                DupAuto = FormListAttrChk(ListAuto, attr, attrRow, attrCol, searchAttrVal)


                ' picBlob stays the literal text "NULL" unless an image is found. For txSign the
                ' image is the cell Value itself; for the doctor signature codes it is the
                ' background image of a TextCellType. isSign is set for these codes even when no
                ' image exists, and this forces the update further down.
                Dim picBlob As String = "NULL"
                Dim isSign As Boolean = False
                If attr = "txSign" Then
                    isSign = True
                    If .Cells(attrRow, attrCol).Value IsNot Nothing AndAlso TypeOf .Cells(attrRow, attrCol).Value Is Image Then
                        picBlob = Blob_To_Str(Image2Byte(.Cells(attrRow, attrCol).Value, Nothing))
                    End If
                ElseIf attr = "txDocSign" OrElse attr = "txDocSignEng" OrElse attr = "txSpeDocSign" Then
                    isSign = True
                    If TypeOf .Cells(attrRow, attrCol).CellType Is TextCellType Then
                        Dim picBg As Picture = CType(.Cells(attrRow, attrCol).CellType, TextCellType).BackgroundImage
                        If picBg IsNot Nothing Then
                            picBlob = Blob_To_Str(Image2Byte(picBg.Image, Nothing))
                        End If
                    End If
                End If

                ' Only codes starting with "DT", in any case, are checked for a text cell; all
                ' others store editCelltype as False.
                If UCase(Strings.Left(attr, 2)) = "DT" Then
                    editCelltype = GetCheckChangedCelltype(attrRow, attrCol, attr)
                End If

                ' No stored row exists for this code and cell, so a new row is inserted.
                If DupAuto = 0 Then
                    If attr = "lb주민번호" Then
                        mJumin = CertAttrRecord.Jumin
                    ElseIf attr = "tx가입자주민등록번호" Or attr = "tx피보주민번호" Then
                        ' Resident numbers come from the cell's ErrorText, not its Value, with
                        ' hyphens removed. SaveListAttr encrypts them, so they are not encrypted here.
                        mJumin = Replace(.Cells(attrRow, attrCol).ErrorText, "-", "")
                    ElseIf attr = "tx소득자주민번호" Or attr = "tx세대주주민번호" Then
                        mJumin = Replace(.Cells(attrRow, attrCol).ErrorText, "-", "")
                    Else
                        mJumin = ""
                    End If

                    ' Font information is gathered and saved only on insert; the update call does
                    ' not take it.
                    Dim fontInfo As String = GetFontInfo(attr)

                    CertificatelistRepsitory.SaveListAttr(CLng(ListAuto), attrRow, attrCol, seq, attr, attrNm, attrIdx, attrVal, picBlob, attrEncoding, mJumin, editCelltype, fontInfo)
                    ' A non-empty diagnosis date is also copied, hyphens removed, into cl_ymd of
                    ' the parent certificatelist row. The update branch repeats this even when the
                    ' value has not changed.
                    If (attr = "dt진단일" Or attr = "dt영문진단일") AndAlso attrVal <> "" Then
                        UpdateQuery = String.Format(" UPDATE certificatelist SET " & vbCrLf _
                                                    & "      cl_ymd = '{0}' " & vbCrLf _
                                                    & "      WHERE cl_auto = {1} ", SqlEscape(Replace(attrVal, "-", "")), ListAuto)
                        My_EXECUTE(DbConnection, UpdateQuery, WSREC.DBDir)
                    End If
                Else
                    If attr = "lb주민번호" Then
                        mJumin = CertAttrRecord.Jumin
                    ElseIf attr = "tx가입자주민등록번호" Or attr = "tx피보주민번호" Then
                        mJumin = Replace(.Cells(attrRow, attrCol).ErrorText, "-", "")   ' UpdateListAttr encrypts it
                    ElseIf attr = "tx소득자주민번호" Or attr = "tx세대주주민번호" Then
                        mJumin = Replace(.Cells(attrRow, attrCol).ErrorText, "-", "")
                    Else
                        mJumin = ""
                    End If
                    ' AndAlso binds tighter than OrElse, so this reads as (value changed and the
                    ' code does not contain "lb주민") or the attribute is a signature. Codes
                    ' containing "lb주민" are therefore never rewritten once stored, and signatures
                    ' are always rewritten.
                    If attrVal <> searchAttrVal AndAlso attr.Contains("lb주민") = False OrElse isSign = True Then
                        CertificatelistRepsitory.UpdateListAttr(CLng(DupAuto), attrRow, attrCol, attr, attrVal, picBlob, attrEncoding, mJumin, editCelltype)
                    End If
                    If (attr = "dt진단일" Or attr = "dt영문진단일") AndAlso attrVal <> "" Then
                        UpdateQuery = String.Format(" UPDATE certificatelist SET " & vbCrLf _
                                                    & "      cl_ymd = '{0}' " & vbCrLf _
                                                    & "      WHERE cl_auto = {1} ", SqlEscape(Replace(attrVal, "-", "")), ListAuto)
                        My_EXECUTE(DbConnection, UpdateQuery, WSREC.DBDir)
                    End If
                End If
            Next
        End With


        DTb = Nothing

    End Sub
#End Region

#Region " GetCheckChangedCelltype "
    ''' <summary>
    ''' Returns True only when the cell has a cell type named "TextCellType" and the code starts
    ''' with "DT". A missing or different cell type returns False. The result is saved as
    ''' editCelltype, recording that a date attribute is currently shown in a plain text cell.
    ''' </summary>
    Private Function GetCheckChangedCelltype(ByVal row As Integer, ByVal col As Integer, ByVal attrCode As String) As Boolean

        Dim objCell As Cell
        With sprForm.Sheets(0)
            objCell = .Cells(row, col)
            If objCell.CellType Is Nothing Then
                Return False
            Else
                If Trim((If((objCell.CellType.ToString), ""))) = "TextCellType" AndAlso UCase(Strings.Left(attrCode, 2)) = "DT" Then
                    Return True
                Else
                    Return False
                End If
            End If
        End With
    End Function

#End Region

#Region " FormListAttrSeqChk "
    ''' <summary>
    ''' Returns the first matching row's cla_attrseq plus one (a stored 3 gives 4), or an empty
    ''' string when the code has no row under clauto. Because the return type is not declared,
    ''' callers receive an Object.
    ''' </summary>
    Private Function FormListAttrSeqChk(ByVal clauto As Double, ByVal AttrCode As String)

        Dim DQuery As String = ""
        Dim DTb As DataTable = Nothing
        Dim dRow As DataRow

        DQuery = " SELECT * FROM certificatelistattr "
        DQuery = DQuery & " WHERE cla_clauto = " & clauto & " "
        DQuery = DQuery & " AND cla_attrcode = '" & SqlEscape(AttrCode) & "' "

        DTb = My_SELECT(DbConnection, DQuery, WSREC.DBDir)

        If DTb.Rows.Count = 0 Then
            FormListAttrSeqChk = ""
            Exit Function
        End If

        dRow = DTb.Rows(0)

        FormListAttrSeqChk = dRow.Item("cla_attrseq") + 1

        DTb = Nothing
    End Function
#End Region

#Region " FormListChk "
    ''' <summary>
    ''' Returns cl_auto of the first certificatelist row with the given form, version and number, or
    ''' 0 when there is none.
    ''' </summary>
    Private Function FormListChk(ByVal Form As String, ByVal Version As String, _
                                 ByVal Num As String)

        Dim DQuery As String = ""
        Dim DTb As DataTable = Nothing
        Dim dRow As DataRow

        DQuery = " SELECT * FROM certificatelist "
        DQuery = DQuery & " WHERE cl_form = '" & SqlEscape(Form) & "' "
        DQuery = DQuery & " AND cl_version = '" & SqlEscape(Version) & "' "
        DQuery = DQuery & " AND cl_num = '" & SqlEscape(Num) & "' "
        ' Rows with cl_dc '1' are excluded; under SQL comparison rules, rows where cl_dc is NULL
        ' are excluded as well.
        DQuery = DQuery & " AND cl_dc <> '1' "

        DTb = My_SELECT(DbConnection, DQuery, WSREC.DBDir)

        If DTb.Rows.Count = 0 Then
            FormListChk = 0
            Exit Function
        End If

        dRow = DTb.Rows(0)

        FormListChk = dRow.Item("cl_auto")

        DTb = Nothing
    End Function
#End Region

#Region " ExtractNumber "
    ''' <summary>
    ''' Walks the string from its last character to its first and prepends each character IsNumeric
    ''' accepts, so the digits keep their order: "A-12 b3" gives "123". Empty or Nothing input
    ''' returns an empty string because the loop never runs.
    ''' </summary>
    Private Function ExtractNumber(ByVal InputString As String)
        Dim NumberString As String = ""
        Dim i As Integer = 0

        i = Len(InputString)
        Do While i >= 1
            If IsNumeric(Mid(InputString, i, 1)) = True Then
                NumberString = Mid(InputString, i, 1) & NumberString
            End If
            i = i - 1
        Loop

        ExtractNumber = NumberString
    End Function
#End Region

End Class
