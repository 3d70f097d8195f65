' Backs the certificate-form editor's grids. It loads form lists, attribute definitions and one
' form's placed attributes from the certification tables into the FarPoint sheets, and keeps the
' attribute grid (sprAttribute) and property grid (sprProperty) in step with the design sheet
' (sprForm). New controls are named by ControlIndexSeek and added through AttrAdd. They reach the
' attribute grid only after AttributeNameCheck finds no clash. FormClear resets every grid and
' input, and FormDelete removes a form's rows and then calls FormClear.
Imports pelnodexCalculateStructure.EXPRESSION
Imports DevComponents.DotNetBar
Imports FarPoint.Win.Spread.CellType
Imports pelnodexModCommon
Imports MySql.Data.MySqlClient

Partial Public Class Frm서식편집
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Appends one attribute below the last row holding data, so blank rows left by ClearRange are
    ''' reused. Example: if the last data row is 4, the record goes to row 5, and a sheet with
    ''' RowCount 5 grows to 6. Only columns 0–8 are written; MaxRows and the coordinate columns that
    ''' AttrPropertyLoad fills stay empty here.
    ''' </summary>
    Private Sub AttributeSpreadAdd(ByVal faR As FAttrRecord)
        Dim sp As FarPoint.Win.Spread.SheetView = sprAttribute.ActiveSheet
        Dim SpRowCount As Integer = sp.GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data) + 1
        If SpRowCount >= sp.RowCount Then sp.RowCount = SpRowCount + 1
        sp.Cells(SpRowCount, 0).Value = faR.AttrName
        sp.Cells(SpRowCount, 1).Value = faR.Type
        sp.Cells(SpRowCount, 2).Value = faR.Row
        sp.Cells(SpRowCount, 3).Value = faR.Col
        sp.Cells(SpRowCount, 4).Value = faR.Size
        sp.Cells(SpRowCount, 5).Value = faR.AttrCode
        sp.Cells(SpRowCount, 6).Value = faR.XmlIndex
        sp.Cells(SpRowCount, 7).Value = faR.Idx
        sp.Cells(SpRowCount, 8).Value = faR.Enc

        ' For the seal attribute, every shape on the form sheet is cleared first, so only one seal
        ' shape remains. It is placed at a fixed 80×80 at (100,100), and the user can move and
        ' resize it but not rotate it.
        If faR.AttrCode = "tx병원직인" Then
            sprForm.ActiveSheet.ClearShapes()
            ShapeJik.Visible = True
            ShapeJik.Location = New Point(100, 100)
            ShapeJik.Size = New Size(80, 80)
            ShapeJik.CanMove = FarPoint.Win.Spread.DrawingSpace.Moving.HorizontalAndVertical
            ShapeJik.CanSize = FarPoint.Win.Spread.DrawingSpace.Sizing.HeightAndWidth
            ShapeJik.CanRotate = False
            ShapeJik.BackColor = Color.Gray
            ShapeJik.ShapeOutlineColor = Color.Black
            sprForm.ActiveSheet.AddShape(ShapeJik)
            HospitalJikValueRead()
        End If
        sp = Nothing
    End Sub
    ''' <summary>
    ''' Shows one attribute in the property grid as label/value pairs. Labels go in column 0 and
    ''' values in column 1, on rows 0–12, in a fixed order. Row is the attribute-grid row the record
    ''' came from, and it is shown in lblRow.
    ''' </summary>
    Private Sub AttrInProperty(ByVal faR As FAttrRecord, ByVal Row As Integer)
        lblAttrName.Text = faR.AttrCode
        lblRow.Text = Row
        Dim sp As FarPoint.Win.Spread.SheetView = sprProperty.ActiveSheet
        If sp.RowCount > 0 Then sp.ClearRange(0, 0, sp.RowCount, sp.ColumnCount, True)
        sp.Cells(0, 0).Value = "이름"
        sp.Cells(1, 0).Value = "형식"
        sp.Cells(2, 0).Value = "코드"
        sp.Cells(3, 0).Value = "행"
        sp.Cells(4, 0).Value = "열"
        sp.Cells(5, 0).Value = "크기"
        sp.Cells(6, 0).Value = "출력시줄수"
        sp.Cells(7, 0).Value = "내용"
        sp.Cells(8, 0).Value = "Index"
        sp.Cells(9, 0).Value = "X좌표"
        sp.Cells(10, 0).Value = "Y좌표"
        sp.Cells(11, 0).Value = "Width"
        sp.Cells(12, 0).Value = "Height"

        sp.Cells(0, 1).Value = faR.AttrName
        sp.Cells(1, 1).Value = faR.Type
        sp.Cells(2, 1).Value = faR.AttrCode
        sp.Cells(3, 1).Value = faR.Row
        sp.Cells(4, 1).Value = faR.Col
        sp.Cells(5, 1).Value = faR.Size
        sp.Cells(6, 1).Value = faR.MaxRows
        sp.Cells(7, 1).Value = faR.Items
        sp.Cells(8, 1).Value = faR.Idx
        sp.Cells(9, 1).Value = faR.Xpoint
        sp.Cells(10, 1).Value = faR.YPoint
        sp.Cells(11, 1).Value = faR.Width
        sp.Cells(12, 1).Value = faR.Height
        ' Moves the design sheet's active cell to the attribute's position. Any exception, such as
        ' a Row or Col outside the sheet, is swallowed, so the property display still completes.
        Try
            sprForm.Sheets(0).SetActiveCell(faR.Row, faR.Col)
        Catch

        End Try

        sp = Nothing
    End Sub
    ''' <summary>
    ''' Rebuilds the attribute grid for one form code and version. Both grids are cleared first, so
    ''' if the query returns no rows they are left empty. XmlIndex is not read from the table; it is
    ''' the running grid row, so the first record gets 0, the next 1, and so on.
    ''' </summary>
    Private Sub AttrPropertyLoad(ByVal Form As String, ByVal Version As String)
        Dim faRec As New FAttrRecord
        Dim AttributeRow As Integer
        Dim dt As DataTable = Nothing
        Dim SQL As String = ""
        Dim SP As FarPoint.Win.Spread.SheetView = sprProperty.ActiveSheet
        If SP.RowCount > 0 Then SP.ClearRange(0, 0, SP.RowCount, SP.ColumnCount, True)
        SP = Nothing

        SP = sprAttribute.ActiveSheet
        If SP.RowCount > 0 Then SP.ClearRange(0, 0, SP.RowCount, SP.ColumnCount, True)
        SP = Nothing

        SQL = " SELECT * FROM certificateformattr "
        SQL = SQL & " WHERE cfa_form = '" & MySqlHelper.EscapeString(Form & "") & "' "
        SQL = SQL & " AND cfa_version = '" & MySqlHelper.EscapeString(Version & "") & "' "
        dt = My_SELECT(DbConnection, SQL, "certification")
        If dt.Rows.Count = 0 Then
            dt = Nothing
            Exit Sub
        End If
        SP = sprAttribute.ActiveSheet
        For Each R As DataRow In dt.Rows
            Dim ParamArr() As String
            faRec.AttrName = Trim(R.Item("cfa_attrname") & "")
            faRec.Type = Trim(R.Item("cfa_type") & "")
            faRec.Row = R.Item("cfa_row")
            faRec.Col = R.Item("cfa_col")
            faRec.Size = R.Item("cfa_size")
            faRec.AttrCode = Trim(R.Item("cfa_attrcode") & "")
            faRec.XmlIndex = AttributeRow
            faRec.Idx = Trim(R.Item("cfa_index") & "")
            faRec.Enc = Trim(R.Item("cfa_encoding") & "")
            faRec.MaxRows = R.Item("cfa_maxrows")
            ' cfa_etc1 holds a comma list of X, Y, Width and Height, and it is applied only when
            ' it splits into exactly four parts. Example: "10,20,80,40" fills columns 10–13 with
            ' 10, 20, 80 and 40, while "10,20" leaves those columns blank for that row.
            ParamArr = Split(Trim(R.Item("cfa_etc1") & ""), ",")

            ' Rows are added one at a time as needed, so the sheet grows to at least the number of
            ' records returned.
            If AttributeRow >= SP.RowCount Then SP.RowCount = AttributeRow + 1
            SP.Cells(AttributeRow, 0).Value = faRec.AttrName
            SP.Cells(AttributeRow, 1).Value = faRec.Type
            SP.Cells(AttributeRow, 2).Value = faRec.Row
            SP.Cells(AttributeRow, 3).Value = faRec.Col
            SP.Cells(AttributeRow, 4).Value = faRec.Size
            SP.Cells(AttributeRow, 5).Value = faRec.AttrCode
            SP.Cells(AttributeRow, 6).Value = faRec.XmlIndex
            SP.Cells(AttributeRow, 7).Value = faRec.Idx
            SP.Cells(AttributeRow, 8).Value = faRec.Enc
            SP.Cells(AttributeRow, 9).Value = faRec.MaxRows
            If ParamArr.Length = 4 Then
                faRec.Xpoint = Val(ParamArr(0))
                faRec.YPoint = Val(ParamArr(1))
                faRec.Width = Val(ParamArr(2))
                faRec.Height = Val(ParamArr(3))
                SP.Cells(AttributeRow, 10).Value = faRec.Xpoint
                SP.Cells(AttributeRow, 11).Value = faRec.YPoint
                SP.Cells(AttributeRow, 12).Value = faRec.Width
                SP.Cells(AttributeRow, 13).Value = faRec.Height
            End If

            AttributeRow += 1
        Next



        SP = Nothing
        dt = Nothing
    End Sub
    ''' <summary>
    ''' Fills the border combo with eight line styles and selects the first, Solid.
    ''' </summary>
    Private Sub BorderComboSet()
        Dim cbo As System.Windows.Forms.ComboBox.ObjectCollection = cmbBorder.Items
        cbo.Clear()
        cbo.Add("Solid")
        cbo.Add("Dash")
        cbo.Add("Dot")
        cbo.Add("Dash Dot")
        cbo.Add("Dash Dot Dot")
        cbo.Add("Medium Line")
        cbo.Add("Thick")
        cbo.Add("Double Line")

        cmbBorder.SelectedIndex = 0
    End Sub
    ''' <summary>
    ''' Two classes are offered. FormDelete reads SelectedIndex 0 as the certificate tables and 1 as
    ''' the general-form table.
    ''' </summary>
    Private Sub ClassComboSet()
        Dim cbo As System.Windows.Forms.ComboBox.ObjectCollection = cmbLClass.Items
        cbo.Clear()
        cbo.Add("1 제증명")
        cbo.Add("2 기타")
        cmbLClass.SelectedIndex = 0
        cmbClass.SelectedText = ""
    End Sub
    ''' <summary>
    ''' Creates a default record for a new control of attrType and names it with the next free
    ''' index, for example "tx" plus 4. The record is written to the attribute grid only when
    ''' AttrAdd returns 1 and AttributeNameCheck reports no existing name. The AttrAdd result is
    ''' returned unchanged.
    ''' </summary>
    Private Function ControlInsert(ByVal attrType As String, Optional ByVal Row As Integer = -1, Optional ByVal Col As Integer = -1, Optional ByVal OnlyOne As Boolean = False) As Integer
        Dim faRec As New FAttrRecord
        Call FAttrRecordClear(faRec)

        Dim Idx As Integer = ControlIndexSeek(attrType)

        faRec.AttrName = attrType & Idx
        faRec.Type = attrType
        faRec.Size = 0
        faRec.Row = 0
        faRec.Col = 0
        faRec.XmlIndex = 0
        faRec.Items = ""

        Dim rtn As Integer = AttrAdd(faRec, Row, Col)
        If rtn = 1 And AttributeNameCheck(faRec.Row, faRec.Col, faRec.AttrName) = False Then AttributeSpreadAdd(faRec)
        Return rtn
    End Function
    ''' <summary>
    ''' Compares the candidate name against the name column, ignoring case, and skips rows whose Row
    ''' or Col is not numeric. On a match it warns, removes the attribute at tRow, tCol and returns
    ''' True. The grid must have columns named Row and Col.
    ''' </summary>
    Private Function AttributeNameCheck(ByVal tRow As Integer, ByVal tCol As Integer, ByVal attType As String) As Boolean
        Dim sp As FarPoint.Win.Spread.SheetView = sprAttribute.Sheets(0)
        Dim LastRow As Integer = sp.GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data)

        Dim r, c As Integer
        Dim AttrName As String
        For ctr As Integer = 0 To LastRow
            r = -1
            If IsNumeric(sp.Cells(ctr, sp.Columns("Row").Index).Value) Then r = Val(sp.Cells(ctr, sp.Columns("Row").Index).Value)
            c = -1
            If IsNumeric(sp.Cells(ctr, sp.Columns("Col").Index).Value) Then c = Val(sp.Cells(ctr, sp.Columns("Col").Index).Value)

            AttrName = Trim(sp.Cells(ctr, 0).Value)
            If Not (r = -1 Or c = -1) Then
                If LCase(attType) = LCase(AttrName) Then
                    Msg("변수명: `" & attType & "`은 이미 존재합니다.", MessageBoxButtons.OK, 1, "")
                    Call AttributeDelete(tRow, tCol, -1)
                    Return True
                End If
            End If
        Next
        Return False
    End Function
    ''' <summary>
    ''' Finds the highest numeric suffix among rows whose type equals attrType and whose name starts
    ''' with it, comparing case-insensitively, and returns that suffix plus one. Example: for "tx"
    ''' with rows "tx1", "TX3" and "txa", "txa" is skipped because its suffix is not numeric, the
    ''' maximum is 3, and 4 is returned. With no matches the result is 1.
    ''' </summary>
    Private Function ControlIndexSeek(ByVal attrType As String) As Long
        Dim AttrLen, i As Integer, MaxIdx As Integer
        Dim Attr, AttrIdx As String
        AttrLen = Len(attrType)
        MaxIdx = 0
        Dim SP As FarPoint.Win.Spread.SheetView = sprAttribute.ActiveSheet
        With SP
            For i = 0 To SP.RowCount - 1
                Attr = Trim(SP.Cells(i, 0).Value)
                If UCase(attrType) = UCase(SP.Cells(i, 1).Value) And UCase(Strings.Left(Attr, AttrLen)) = UCase(attrType) Then
                    AttrIdx = Trim(Mid(Attr, AttrLen + 1))
                    If IsNumeric(AttrIdx) Then
                        If CLng(AttrIdx) > MaxIdx Then MaxIdx = CLng(AttrIdx)
                    End If
                End If
            Next i
        End With
        SP = Nothing

        MaxIdx = MaxIdx + 1
        ControlIndexSeek = MaxIdx
    End Function
    ''' <summary>
    ''' Reloads the attribute-definition grid from certificateattr in name order. All rows are
    ''' removed before the query, so an empty table leaves the grid empty and returns False.
    ''' Otherwise the sheet is sized to exactly the result count and True is returned.
    ''' </summary>
    Public Function CRAttrsLoad() As Boolean
        Dim dt As DataTable = Nothing
        Dim SQL As String = ""
        Dim Row As Integer = 0
        Dim AttrCode, AttrName, AttrType, AttrEnc, Multiline, BaseText As String
        Dim AttrLength As Integer

        Dim SP As FarPoint.Win.Spread.SheetView = sprAttr.ActiveSheet
        If SP.RowCount > 0 Then
            SP.RemoveRows(0, SP.RowCount)
        End If
        SP = Nothing

        SQL = " SELECT * FROM certificateattr"
        SQL = SQL & " ORDER BY ca_attrname ASC "
        dt = My_SELECT(DbConnection, SQL, "certification")
        If dt.Rows.Count = 0 Then
            dt = Nothing
            Return False
        End If
        CRAttrsLoad = True
        sp = sprAttr.ActiveSheet
        sp.RowCount = dt.Rows.Count
        For Each R As DataRow In dt.Rows
            AttrCode = Trim(R.Item("ca_attrcode") & "")
            AttrName = Trim(R.Item("ca_attrname") & "")
            AttrType = Trim(R.Item("ca_type") & "")
            AttrEnc = Trim(R.Item("ca_encoding") & "")
            AttrLength = R.Item("ca_length")
            Multiline = Trim(R.Item("ca_multiline") & "")
            BaseText = Trim(R.Item("ca_basetext") & "") '기본내용

            sp.Cells(Row, 0).Value = Trim(AttrName)
            sp.Cells(Row, 1).Value = Trim(AttrCode)
            sp.Cells(Row, 2).Value = Trim(AttrType)
            sp.Cells(Row, 3).Value = AttrLength
            sp.Cells(Row, 4).Value = Multiline
            sp.Cells(Row, 5).Value = AttrEnc
            sp.Cells(Row, 6).Value = BaseText
            Row += 1
        Next

        sp = Nothing
        dt = Nothing
    End Function
    ''' <summary>
    ''' SheetIndex 0 lists every form on sheet 0. Any other value uses sheet 1, and the cf_jungji
    ''' filter is added only when SheetIndex is 1. Rows are ordered by form code and then newest
    ''' version first, so each form's latest version leads its group.
    ''' </summary>
    Public Function CRFormListLoad(Optional ByVal SheetIndex As Integer = 0) As Boolean
        Dim FormCode, FormName, Version, Jungji As String
        Dim dt As DataTable = Nothing
        Dim SQL As String = ""
        Dim Row As Integer = 0
        Dim SP As FarPoint.Win.Spread.SheetView
        If SheetIndex = 0 Then
            SP = sprFormList.Sheets(0)
        Else
            SP = sprFormList.Sheets(1)
        End If

        If SP.RowCount > 0 Then
            SP.RemoveRows(0, SP.RowCount)
        End If

        SQL = " SELECT cf_form, cf_formname, cf_version, cf_jungji FROM certificateform "
        If SheetIndex = 1 Then
            SQL &= " WHERE cf_jungji = '99991231' "
        End If
        SQL = SQL & " ORDER BY cf_form ASC, cf_version DESC "
        dt = My_SELECT(DbConnection, SQL, "certification")
        If dt.Rows.Count = 0 Then
            dt = Nothing
            Return False
        End If
        CRFormListLoad = True

        sp.RowCount = dt.Rows.Count
        For Each R As DataRow In dt.Rows
            FormCode = Trim(R.Item("cf_form") & "")
            FormName = Trim(R.Item("cf_formname") & "")
            Version = Trim(R.Item("cf_version") & "")
            Jungji = Trim(R.Item("cf_jungji") & "")
            sp.Cells(Row, 0).Value = Trim(FormName)
            sp.Cells(Row, 1).Value = Trim(FormCode)
            sp.Cells(Row, 2).Value = Trim(Version)

            ' The stop date is compared as text with today's yyyyMMdd. Eight-digit values sort the
            ' same way as dates, so a past stop date colours the whole row red. An empty value
            ' also compares lower and turns red.
            If Jungji < Format(Date.Now, "yyyyMMdd") Then
                sp.Cells(Row, 0, Row, sp.ColumnCount - 1).ForeColor = Color.Red
            End If

            Row += 1
        Next

        sp = Nothing
        dt = Nothing

    End Function
    ''' <summary>
    ''' Resets the design sheet only when it already has rows. It rebuilds a 55×50 grid of 20-pixel
    ''' cells and removes every cell type. It then clears the attribute and property grids and all
    ''' header inputs.
    ''' </summary>
    Private Sub FormClear()
        Dim Row, Col As Integer
        Dim SP As FarPoint.Win.Spread.SheetView = sprForm.Sheets(0)
        If SP.RowCount > 0 Then
            SP.RemoveRows(0, SP.RowCount)
            SP.RowCount = 55
            SP.ColumnCount = 50
            For Row = 0 To 54
                SP.SetRowHeight(Row, 20)
            Next
            For Col = 0 To 49
                SP.SetColumnWidth(Col, 20)
            Next
            For Row = 0 To SP.RowCount - 1
                For Col = 0 To SP.ColumnCount - 1
                    SP.Cells(Row, Col).CellType = Nothing
                Next
            Next
            SP.Cells(SP.RowCount - 1, SP.ColumnCount - 1).Value = ""
        End If
        SP = Nothing

        SP = sprAttribute.ActiveSheet
        If SP.RowCount > 0 Then SP.ClearRange(0, 0, SP.RowCount, SP.ColumnCount, True)
        SP = Nothing

        SP = sprProperty.ActiveSheet
        If SP.RowCount > 0 Then SP.ClearRange(0, 0, SP.RowCount, SP.ColumnCount, True)
        SP = Nothing

        txtForm.Text = ""
        txtFormName.Text = ""
        lblAttrName.Text = ""
        lblRow.Text = ""
        cmbClass.Text = ""
        btnFormula.Checked = False
        ChkJadongBaepo.Checked = False

        ' FormLoadChk is held False only while the two date pickers are assigned.
        FormLoadChk = False

        ApplyDatePicker.Text = Format(Date.Now, "yyyy-MM-dd")
        ' Val then the "0000-00-00" mask turns the eight-digit sentinel into a dashed yyyy-MM-dd
        ' string.
        ExpiryDatePicker.Text = Format(Val("99991231"), "0000-00-00")

        FormLoadChk = True

    End Sub
    ''' <summary>
    ''' Deletes the form shown in the header after checking that both the code and the name are
    ''' non-empty. The version is the apply date with its dashes removed.
    ''' </summary>
    Private Sub FormDelete()
        Dim SQL As String = ""
        Dim FormCode As String = Trim(txtForm.Text)
        Dim FormName As String = Trim(txtFormName.Text)
        Dim Version As String = Replace(ApplyDatePicker.Text, "-", "")
        Dim gbn As String = Strings.Left(cmbClass.Text, 3)

        If Trim(FormCode) = "" Then
            Msg("서식코드를 입력하세요.!!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        ElseIf Trim(FormName) = "" Then
            Msg("서식명칭을 입력하세요.!!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        ' Numeric codes are zero-padded by class before both the confirmation and the delete, so
        ' the prompt shows the padded code. Class 0 pads to 4 digits ("12" → "0012"), and class 1
        ' pads to 10 ("12" → "0000000012"). Non-numeric codes are used as typed.
        Select Case cmbLClass.SelectedIndex
            Case "0"
                If IsNumeric(FormCode) Then FormCode = Format(Val(FormCode), "0000")
            Case "1"
                If IsNumeric(FormCode) Then FormCode = Format(Val(FormCode), "0000000000")
        End Select


        If Msg(FormName & "(" & FormCode & ")를(을) 삭제하시겠습니까?", MessageBoxButtons.YesNo, 2, "") = DialogResult.No Then Exit Sub

        ' Class 0 removes the form header and all of its attribute rows for that code and version,
        ' as two separate statements. Class 1 removes the general form matching the code and the
        ' first three characters of cmbClass, using WSREC.DBDir as the database argument. Any
        ' other index deletes nothing, yet the editor is still cleared.
        Select Case cmbLClass.SelectedIndex
            Case "0"
                SQL = " DELETE FROM certificateform"
                SQL = SQL & " WHERE cf_form = '" & MySqlHelper.EscapeString(FormCode & "") & "' "
                SQL = SQL & " AND cf_version = '" & MySqlHelper.EscapeString(Version & "") & "' "
                My_EXECUTE(DbConnection, SQL, "certification")

                SQL = " DELETE FROM certificateformattr"
                SQL = SQL & " WHERE cfa_form = '" & MySqlHelper.EscapeString(FormCode & "") & "' "
                SQL = SQL & " AND cfa_version = '" & MySqlHelper.EscapeString(Version & "") & "' "
                My_EXECUTE(DbConnection, SQL, "certification")

            Case "1"
                SQL = " DELETE FROM ilbanform "
                SQL = SQL & " WHERE form_code = '" & MySqlHelper.EscapeString(FormCode & "") & "' "
                SQL = SQL & " AND form_gubun = '" & MySqlHelper.EscapeString(gbn & "") & "' "
                My_EXECUTE(modCommon.DbConnection, SQL, WSREC.DBDir)
        End Select

        Call FormClear()


    End Sub


End Class
