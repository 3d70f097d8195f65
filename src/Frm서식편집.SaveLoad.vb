' Stores and reloads a FarPoint spread form layout and its attribute rows in MySQL, picking the
' tables by cmbLClass.SelectedIndex: index 0 uses certificateform plus certificateformattr, index
' 1 uses ilbanform. FormSave hides headers and gridlines, serializes sprForm to an XML file under
' the startup temp folder, reads it back, encodes it with the ks_c_5601-1987 code page and writes
' the bytes into the form row. OneFormLoad reverses this: it reads the row, decodes the bytes with
' the same code page, writes them to a temp XML file and opens that file in sprForm through
' LoadXMLFile and LoadSprSet, then fills the header controls. IlBanFormListLoad fills sprFormList
' from ilbanform using the two date pickers as filters. The temp-file steps depend on the temp
' folder that MakeDirectory creates.
Imports System.Data.SqlClient
Imports System.IO
Imports System.Text
Imports System.Windows.Forms
Imports ralrito.mod제증명
Imports pelnodexModCommon
Imports pelnodexModCommon.modCommon
Imports MySql.Data.MySqlClient
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
Imports VB = Microsoft.VisualBasic

Partial Public Class Frm서식편집
    Inherits DevComponents.DotNetBar.OfficeForm

#Region "function ########################################################"

    ''' <summary>
    ''' Saves the current form. A blank code or name shows a message and stops before anything is
    ''' written. Numeric codes are zero-padded per class, and the spread's XML becomes the blob
    ''' column. A SelectedIndex other than 0 or 1 still writes the temp XML file but runs no SQL.
    ''' </summary>
    Private Sub FormSave()
        Dim sQry As String = ""
        Dim sQry1 As String = ""

        Dim strJin1 As String
        Dim strJin2 As String
        Dim strJin3 As String
        Dim strJin4 As String
        Dim strJin5 As String
        Dim strFilter As String

        Dim OSPITAL_GRADES As FarPoint.Win.Spread.GridLine = New GridLine(GridLineType.Flat, Color.White)
        Dim gline As FarPoint.Win.Spread.GridLine = New GridLine(GridLineType.Flat, Color.LightGray)

        strJin1 = Trim(txtForm.Text)
        strJin2 = Trim(txtFormName.Text)
        ' Only the first three characters are kept, so "100 ..." gives "100". This matches
        ' OneFormLoad, which writes the class code at the front of cmbClass.Text.
        strJin3 = VB.Left(Trim(cmbClass.Text), 3)
        ' Both dates are stored as digit strings with hyphens removed. OneFormLoad turns them back
        ' into display form with Format(Val(...), "0000-00-00").
        strJin4 = Replace(ApplyDatePicker.Value, "-", "")
        strJin5 = Replace(ExpiryDatePicker.Value, "-", "")
        ' Stored as "1" or "0" in cf_etc1; OneFormLoad ticks the box again only when it reads "1".
        Dim strFlgJadongBaepo As String = IIf(ChkJadongBaepo.Checked = True, "1", "0")

        ''서식코드
        If Trim(strJin1) = "" Then
            pelnodexModCommon.modCommon.Msg("서식코드를 입력하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        ''서식명칭
        If Trim(strJin2) = "" Then
            pelnodexModCommon.modCommon.Msg("서식명칭을 입력하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        ' Shapes are removed from the active sheet before serializing, so they are not part of the
        ' saved XML.
        sprForm.ActiveSheet.ClearShapes()
        Dim sForm As String
        Dim strBlobciphertext() As Byte

        Select Case cmbLClass.SelectedIndex
            Case 0    ''어음양산 양식
                ''서식코드
                If IsNumeric(strJin1) Then
                    ' Val("12") is 12 and Format gives "0012". A non-numeric code such as "A1" is
                    ' kept as typed.
                    strJin1 = Format(Val(strJin1), "0000")
                End If

                ''속성정보 DB저장
                AttrPropertySave(strJin1, strJin4, strJin2)

                ''일반양식
            Case 1
                If IsNumeric(strJin1) Then
                    ' Same padding as index 0 but to ten digits, so "12" becomes "0000000012".
                    strJin1 = Format(Val(strJin1), "0000000000")
                End If
        End Select

        Dim sv As FarPoint.Win.Spread.SheetView = sprForm.Sheets(0)
        sv.ColumnHeader.Visible = False
        sv.RowHeader.Visible = False
        sv.HorizontalGridLine = OSPITAL_GRADES
        sv.VerticalGridLine = OSPITAL_GRADES

        sprForm.EditModeReplace = True
        sprForm.ButtonDrawMode = ButtonDrawModes.CurrentCell

        Dim PrintInfo As FarPoint.Win.Spread.PrintInfo
        PrintInfo = sprForm.Sheets(0).PrintInfo
        PrintInfo.ShowBorder = False
        PrintInfo.ShowColor = True

        ' The file name uses the padded but unescaped code. An existing file is deleted first so
        ' SaveXml writes a fresh copy.
        strFilter = Application.StartupPath & "" & "\temp\F" & strJin1 & ".xml"

        If Dir(strFilter) <> "" Then
            Kill(strFilter)
        End If

        FarPoint.Win.Spread.Model.SpreadSerializer.SaveXml(sprForm, strFilter)

        Dim fs As StreamReader = New StreamReader(strFilter)
        sForm = fs.ReadToEnd()
        fs.Close()

        ' The XML text is re-encoded to ks_c_5601-1987 bytes. OneFormLoad decodes with the same
        ' code page, so the two must stay in step.
        strBlobciphertext = System.Text.Encoding.GetEncoding("ks_c_5601-1987").GetBytes(sForm)

        strJin1 = MySqlHelper.EscapeString(strJin1)
        strJin2 = MySqlHelper.EscapeString(strJin2)
        strJin3 = MySqlHelper.EscapeString(strJin3)

        Select Case cmbLClass.SelectedIndex
            Case 0    ''어음양산 양식
                ' REPLACE INTO overwrites any existing row with the same unique key instead of
                ' failing. The Blob_To_Str result is inserted into the statement without quotes,
                ' unlike every other value.
                sQry = " REPLACE INTO certificateform"

                sQry = sQry & " ( cf_form, cf_version, cf_formname, cf_class, cf_file, cf_jungji, cf_etc1, cf_etc2, cf_etc3, cf_etc4, cf_etc5 ) "
                sQry = sQry & " VALUES ( "
                sQry = sQry & " '" & strJin1 & "' , '" & strJin4 & "' , '" & strJin2 & "' , '" & strJin3 & "' , " & Blob_To_Str(strBlobciphertext) & " , '" & strJin5 & "' , '" & strFlgJadongBaepo & "' , '' , '' , '' , '' ) "

                My_EXECUTE(DbConnection, sQry, "certification")

                ''일반양식
            Case 1
                ' The lookup by form_code decides between inserting a new row and updating the
                ' existing one.
                sQry1 = " SELECT * FROM ilbanform "
                sQry1 = sQry1 & " WHERE form_code = '" & strJin1 & "' "

                If My_SELECT(pelnodexModCommon.modCommon.DbConnection, sQry1, WSREC.DBDir).Rows.Count = 0 Then
                    sQry = " REPLACE INTO ilbanform "
                    sQry = sQry & " ( form_gubun, form_code, form_myung, form_dup, form_symd, form_eymd, form_form, form_xml, form_inuser, form_indate, "
                    sQry = sQry & " form_upuser, form_update, form_etc1, form_etc2, form_etc3, form_etc4, form_etc5 ) "
                    sQry = sQry & " VALUES ( "
                    ' A new row gets form_dup '1', form_form NULL and form_indate set from now()
                    ' as yyyyMMddHHmmss text.
                    sQry = sQry & " '" & strJin3 & "' , '" & strJin1 & "' , '" & strJin2 & "' , '1' , '" & strJin4 & "' , '" & strJin5 & "' , NULL , " & Blob_To_Str(strBlobciphertext) & " , '' , DATE_FORMAT(now(),'%Y%m%d%H%i%s') , "
                    sQry = sQry & " '' , '' , '' , '' , '' , '' , '' ) "

                    My_EXECUTE(pelnodexModCommon.modCommon.DbConnection, sQry, WSREC.DBDir)
                Else
                    ' This updates the row found by the code alone, so a changed class is saved too.
                    sQry = " UPDATE ilbanform SET"
                    sQry = sQry & " form_code = '" & strJin1 & "' , "
                    sQry = sQry & " form_symd = '" & strJin4 & "' , "
                    sQry = sQry & " form_myung = '" & strJin2 & "' , "
                    sQry = sQry & " form_gubun = '" & strJin3 & "' , "
                    sQry = sQry & " form_xml = " & Blob_To_Str(strBlobciphertext) & " , "
                    sQry = sQry & " form_eymd = '" & strJin5 & "'"
                    sQry = sQry & " WHERE form_code = '" & strJin1 & "' "

                    My_EXECUTE(pelnodexModCommon.modCommon.DbConnection, sQry, WSREC.DBDir)
                End If
        End Select

        ' Restores headers and light gray gridlines for editing. These are the same settings
        ' LoadSprSet applies after a load.
        Dim sv1 As FarPoint.Win.Spread.SheetView = sprForm.Sheets(0)
        sv1.ColumnHeader.Visible = True
        sv1.RowHeader.Visible = True
        sv1.HorizontalGridLine = gline
        sv1.VerticalGridLine = gline

        ' A cell holding Nothing also compares equal to "" in VB, so an unset bottom-right cell
        ' receives a single space as well.
        If sv1.Cells(sv1.RowCount - 1, sv1.ColumnCount - 1).Value = "" Then
            sv1.Cells(sv1.RowCount - 1, sv1.ColumnCount - 1).Value = " "
        End If

        sv1 = Nothing
    End Sub

    ''' <summary>
    ''' Rewrites the attribute rows for one form and version: it deletes them all, then inserts one
    ''' row per sheet row from 0 to the last row holding data. If that last row is negative, the
    ''' loop runs zero times and only the delete takes effect.
    ''' </summary>
    Private Sub AttrPropertySave(ByVal Form As String, ByVal Version As String, ByVal FormName As String)
        Dim sv As SheetView
        Dim i As Integer
        Dim x As Integer
        Dim sQry As String = ""
        Dim arrTxt As FAttrRecord

        Dim strImg As String = ""

        sv = Me.sprAttribute.ActiveSheet

        i = 0

        Dim nLastRow As Integer = sv.GetLastNonEmptyRow(NonEmptyItemFlag.Data)

        sQry = " DELETE FROM certificateformattr "
        sQry = sQry & " WHERE cfa_form = '" & MySqlHelper.EscapeString(Form & "") & "' "
        sQry = sQry & " AND cfa_version = '" & MySqlHelper.EscapeString(Version & "") & "' "
        My_EXECUTE(DbConnection, sQry, "certification")

        ' Rows in this range that are blank are still inserted, with empty texts and zero numbers.
        For x = 0 To nLastRow
            ''속성정보
            i = i + 1

            arrTxt.AttrName = sv.GetText(x, 0)
            arrTxt.Type = sv.GetText(x, 1)
            arrTxt.Row = 0
            ' Numeric columns fall back to 0 when the cell text is not numeric. Column 6 is never
            ' read, and column 9 feeds MaxRows.
            If IsNumeric(sv.GetText(x, 2)) Then
                arrTxt.Row = CInt(sv.GetText(x, 2))
            End If
            arrTxt.Col = 0
            If IsNumeric(sv.GetText(x, 3)) Then
                arrTxt.Col = CInt(sv.GetText(x, 3))
            End If
            arrTxt.Size = 0
            If IsNumeric(sv.GetText(x, 4)) Then
                arrTxt.Size = CInt(sv.GetText(x, 4))
            End If
            arrTxt.AttrCode = sv.GetText(x, 5)
            arrTxt.MaxRows = 0
            If IsNumeric(sv.GetText(x, 9)) Then
                arrTxt.MaxRows = CInt(sv.GetText(x, 9))
            End If
            arrTxt.Idx = sv.GetText(x, 7)
            arrTxt.Enc = sv.GetText(x, 8)

            ' Only this attribute code carries extra data. Columns 10 to 13 are joined with
            ' commas, for example "a,b,c,d", and stored in cfa_etc1; every other row stores "".
            If arrTxt.AttrCode = "tx병원직인" Then
                strImg = sv.GetText(x, 10) & "," & sv.GetText(x, 11) & "," & sv.GetText(x, 12) & "," & sv.GetText(x, 13)
            Else
                strImg = ""
            End If

            sQry = "REPLACE INTO certificateformattr"
            sQry = sQry & " ( cfa_form, cfa_version, cfa_seq, cfa_formname, cfa_attrcode, cfa_index, cfa_attrname, cfa_type, cfa_encoding, cfa_row, "
            sQry = sQry & " cfa_col, cfa_size, cfa_maxrows, cfa_etc1, cfa_etc2, cfa_etc3, cfa_etc4, cfa_etc5 ) "
            sQry = sQry & " VALUES ( "
            sQry = sQry & " '" & MySqlHelper.EscapeString(Form & "") & "' , '" & MySqlHelper.EscapeString(Version & "") & "' , " & i & " , '" & MySqlHelper.EscapeString(FormName & "") & "' , '" & MySqlHelper.EscapeString(arrTxt.AttrCode & "") & "' , '" & MySqlHelper.EscapeString(arrTxt.Idx & "") & "' , '" & MySqlHelper.EscapeString(arrTxt.AttrName & "") & "' , '" & MySqlHelper.EscapeString(arrTxt.Type & "") & "' , '" & MySqlHelper.EscapeString(arrTxt.Enc & "") & "' , " & arrTxt.Row & " , "
            sQry = sQry & " " & arrTxt.Col & " , " & arrTxt.Size & " , " & arrTxt.MaxRows & " , '" & MySqlHelper.EscapeString(strImg & "") & "' , '' , '' , '' , '' ) "
            My_EXECUTE(DbConnection, sQry, "certification")
        Next

        sv = Nothing
    End Sub

    ''' <summary>
    ''' 일반서식 목록 로드
    ''' </summary>
    Public Function IlBanFormListLoad() As Boolean
        Dim sQry As String = ""
        Dim sName As String
        Dim rArea As DataTable = Nothing

        Dim sJungji As String

        Dim strTmp As String

        Dim nIdx As Integer = 0

        ''formlist clear
        Dim sv1 As SheetView = sprFormList.ActiveSheet
        ' The list is cleared before the query runs, so an empty result leaves it empty and the
        ' function returns False.
        If sv1.RowCount > 0 Then
            sv1.RemoveRows(0, sv1.RowCount)
        End If
        sv1 = Nothing

        strTmp = Replace(ApplyDatePicker.Value, "-", "")
        sJungji = Replace(ExpiryDatePicker.Value, "-", "")
        sQry = " SELECT * FROM ilbanform"
        ' Rows with no end date qualify when their start is on or before the apply date. Rows with
        ' an end date also need that end to be on or after the expiry picker's date. Comparing as
        ' strings works because both sides are equal-length digit strings.
        sQry = sQry & " WHERE (( form_eymd = '' AND form_symd <= '" & strTmp & "' ) "
        sQry = sQry & " OR ( form_eymd <> '' AND form_symd <= '" & strTmp & "' AND form_eymd >= '" & sJungji & "' )) "
        ' Class '100' is left out of this list.
        sQry = sQry & " AND form_gubun <> '100' "
        sQry = sQry & " ORDER BY form_code ASC"
        rArea = My_SELECT(pelnodexModCommon.modCommon.DbConnection, sQry, WSREC.DBDir)

        If rArea.Rows.Count = 0 Then
            rArea = Nothing
            IlBanFormListLoad = False
            Exit Function
        Else
            IlBanFormListLoad = True
        End If

        Dim sv As SheetView = sprFormList.ActiveSheet
        ' Column 0 receives the name and column 1 the code, in form_code order.
        sv.RowCount = rArea.Rows.Count

        For Each Row As DataRow In rArea.Rows

            strTmp = Trim(Row("form_code") & "")
            sName = Trim(Row("form_myung") & "")

            sv.Cells(nIdx, 0).Value = Trim(sName)
            sv.Cells(nIdx, 1).Value = Trim(strTmp)

            nIdx = nIdx + 1
        Next

        sv = Nothing
        rArea = Nothing
    End Function

    ''' <summary>
    ''' Puts a picture from a file dialog into one sprForm cell with the chosen render style. A
    ''' gubun value that is not listed keeps the cell type's default style.
    ''' </summary>
    Private Sub ImageAdd(Optional Row As Integer = 0, Optional Col As Integer = 0, Optional gubun As String = "")
        With opdForm
            .Title = "File Open"
            .Filter = "All Image File Types|*.bmp;*.cal;*.dib;*.dca;*.mod;*.dcx;*.gif;*.jp2;*.jls;*.jpg;*.jif;*.ljp;*.pbm;*.pcx;*.pgm;*.pic;*.png;*.ppm;*.tiff;*.tif;*.tga;*.wsq;*.jb2;*.gif;*.jpeg;*.cals;*.jbig2;*.ico;*.rle;*.lzw;*.wbmp"

            If .ShowDialog() = DialogResult.Cancel Then
                Exit Sub
            End If

            Dim sv As SheetView = Me.sprForm.Sheets(0)

            Dim img As Bitmap
            ' Copying into a new Bitmap lets the Using block dispose the file-backed one, so GDI+
            ' no longer holds the image file open.
            Using bmp = New Bitmap(opdForm.FileName)
                img = New Bitmap(bmp)
            End Using

            Dim itype = New ImageCellType()
            Select Case gubun
                Case "Normal"
                    itype.Style = FarPoint.Win.RenderStyle.Normal
                Case "Stretch"
                    itype.Style = FarPoint.Win.RenderStyle.Stretch
                Case "StretchAndScale"
                    itype.Style = FarPoint.Win.RenderStyle.StretchAndScale
                Case "Tile"
                    itype.Style = FarPoint.Win.RenderStyle.Tile
            End Select

            sv.Cells(Row, Col).CellType = itype

            If sv.Cells(Row, Col).CellType.ToString = "ImageCellType" Then
                sv.Cells(Row, Col).Value = img
            End If

            sv = Nothing
        End With

    End Sub
#End Region

#Region " File Menu Event_Proc ########################################################"
    ''' <summary>
    ''' Turns headers and light gray gridlines back on after a form is opened, undoing the hidden
    ''' look saved by FormSave.
    ''' </summary>
    Private Sub LoadSprSet(ByVal FormFile As String)
        Dim OSPITAL_GRADES = New GridLine(GridLineType.Flat, Color.LightGray)
        Dim sv = Me.sprForm.Sheets(0)
        sv.RowHeader.Visible = True
        sv.ColumnHeader.Visible = True

        sv.HorizontalGridLine = OSPITAL_GRADES
        sv.VerticalGridLine = OSPITAL_GRADES
    End Sub

    Private Sub LoadXMLFile(ByVal FormFile As String)
        With Me.sprForm
            ' Only the last four characters are checked, uppercased. "F0012.xml" gives ".XML", and
            ' "a.xlsx" gives "XLSX"; any other extension loads nothing.
            Select Case UCase(VB.Right(FormFile, 4))
                Case ".XML"
                    .Open(FormFile)

                    If Dir(FormFile) <> "" Then
                        LoadSprSet(FormFile)
                    End If


                Case ".XLS", "XLSX"
                    .OpenExcel(FormFile)
            End Select
        End With
    End Sub
#End Region

#Region " GetDir ########################################################"
    ''' <summary>
    ''' Creates the temp and temp\form folders under the startup path if they are missing. The
    ''' temp-file paths used by the save and load steps rely on them.
    ''' </summary>
    Private Sub MakeDirectory()
        Dim strFilter As String

        strFilter = Application.StartupPath & "" & "\temp"
        If Dir(strFilter, FileAttribute.Directory) = "" Then
            MkDir(Application.StartupPath & "" & "\temp")
        End If

        strFilter = Application.StartupPath & "" & "\temp\form"
        If Dir(strFilter, FileAttribute.Directory) = "" Then
            MkDir(Application.StartupPath & "" & "\temp\form")
        End If
    End Sub

    ''' <summary>
    ''' Loads one stored form into the editor and returns False when no row matches. The code is
    ''' used exactly as passed, with no padding, so it must match the stored form. Any SelectedIndex
    ''' other than 0 or 1 returns True without loading anything.
    ''' </summary>
    Public Function OneFormLoad(ByVal Form As String, ByVal FormName As String, ByVal Version As String) As Boolean
        Dim sQry As String = ""
        Dim rArea As DataTable = Nothing

        Dim strClass As String = ""
        Dim strFile As String = ""
        Dim strPath As String = ""

        Dim sJungji As String = ""

        Select Case cmbLClass.SelectedIndex
            Case 0    ''어음양산 양식
                sQry = "SELECT * FROM certificateform"
                sQry = sQry & " WHERE cf_form = '" & MySqlHelper.EscapeString(Form & "") & "' "
                sQry = sQry & " AND cf_version = '" & MySqlHelper.EscapeString(Version & "") & "' "

                rArea = My_SELECT(DbConnection, sQry, "certification")

                If rArea.Rows.Count = 0 Then
                    rArea = Nothing
                    Return False
                Else
                    OneFormLoad = True
                End If

                ' Me.Name is overwritten with the stored form name and is later shown in the
                ' caption and the name box.
                Me.Name = Trim(rArea.Rows(0).Item("cf_formname") & "")
                strClass = Trim(rArea.Rows(0).Item("cf_class") & "")
                Version = Trim(rArea.Rows(0).Item("cf_version") & "")

                sJungji = Trim(rArea.Rows(0).Item("cf_jungji") & "")
                ' The box is only ever ticked here, so a box that is already ticked stays ticked
                ' when cf_etc1 is not "1".
                If Trim(rArea.Rows(0).Item("cf_etc1") & "") = "1" Then
                    ChkJadongBaepo.Checked = True
                End If

                ''속성정보 로드
                AttrPropertyLoad(Form, Version)

                ' This branch builds the temp path from BasePath, while FormSave and the index 1
                ' branch use Application.StartupPath.
                strPath = BasePath & "" & "\temp\F" & Form & ".xml"

                If Dir(strPath) <> "" Then
                    Kill(strPath)
                End If

                ' Decoded with the same code page FormSave used to encode. The StreamWriter below
                ' then writes the text with its own default encoding.
                strFile = System.Text.Encoding.GetEncoding("ks_c_5601-1987").GetString(rArea.Rows(0).Item("cf_file"))

                Using sgb As StreamWriter = New StreamWriter(strPath, False)
                    sgb.Write(strFile)
                    sgb.Close()
                End Using

                If Dir(strPath) <> "" Then
                    LoadXMLFile(strPath)
                End If

                Me.Text = "출력편집  [" & Me.Name & "(" & Form & ")]"
                txtForm.Text = Form            '<-서식번호
                txtFormName.Text = Me.Name  '<-서식명칭
                ' Val on the stored digits followed by Format inserts the hyphens, so "12345678"
                ' becomes "1234-56-78". An empty value gives Val 0 and "0000-00-00".
                ApplyDatePicker.Text = Format(Val(Version), "0000-00-00")   '<-시행일
                ExpiryDatePicker.Text = Format(Val(sJungji), "0000-00-00")

                ' A class code not listed here leaves cmbClass.Text unchanged. Each listed case
                ' puts the three-digit code first, where FormSave reads it back.
                Select Case strClass  '<- 분류
                    Case "100"
                        cmbClass.Text = strClass + " 진단서"
                    Case "200"
                        cmbClass.Text = strClass + " 소견서"
                    Case "300"
                        cmbClass.Text = strClass + " 확인서"
                    Case "400"
                        cmbClass.Text = strClass + " 증명서"
                    Case "500"
                        cmbClass.Text = strClass + " 의뢰서"
                    Case "800"
                        cmbClass.Text = strClass + " 국민연금서식"
                    Case "900"
                        cmbClass.Text = strClass + " 기타서식"
                End Select

                rArea = Nothing

            Case 1   ''일반양식
                sQry = "SELECT * FROM ilbanform"
                sQry = sQry & " WHERE form_code = '" & MySqlHelper.EscapeString(Form & "") & "' "

                rArea = My_SELECT(pelnodexModCommon.modCommon.DbConnection, sQry, WSREC.DBDir)

                If rArea.Rows.Count = 0 Then
                    rArea = Nothing
                    Return False
                Else
                    OneFormLoad = True
                End If

                Me.Name = Trim(rArea.Rows(0).Item("form_myung") & "")
                strClass = Trim(rArea.Rows(0).Item("form_gubun") & "")
                ' Version is replaced by the stored start date before the attribute rows are
                ' loaded with it.
                Version = Trim(rArea.Rows(0).Item("form_symd") & "")
                sJungji = Trim(rArea.Rows(0).Item("form_eymd") & "")
                ''속성정보 로드
                AttrPropertyLoad(Form, Version)

                strPath = Application.StartupPath & "" & "\temp\F" & Form & ".xml"

                If Dir(strPath) <> "" Then
                    Kill(strPath)
                End If

                Dim bytBlob() As Byte
                Dim sw As StreamWriter = New StreamWriter(strPath)

                bytBlob = rArea.Rows(0).Item("form_xml")
                strFile = System.Text.Encoding.GetEncoding("ks_c_5601-1987").GetString(bytBlob)

                sw.Write(strFile)
                sw.Flush()
                sw.Close()

                If Dir(strPath) <> "" Then
                    LoadXMLFile(strPath)
                End If

                Me.Text = "출력편집  [" & Me.Name & "(" & Form & ")]"
                txtForm.Text = Form            '<-서식번호
                txtFormName.Text = Me.Name  '<-서식명칭
                ApplyDatePicker.Text = Format(Val(Version), "0000-00-00")   '<-시행일
                ExpiryDatePicker.Text = Format(Val(sJungji), "0000-00-00")
                ' The class text always gets the same fixed suffix. FormSave still recovers the
                ' code from its first three characters.
                cmbClass.Text = strClass & " 기 타"  '<- 분류
                rArea = Nothing
        End Select

        Return True
    End Function

#End Region

End Class
