' Provides a search window that looks up sk codes by code or by name text in a MySQL code table
' and the sknames table, then hands the chosen code and name to the owning main form through
' ADD_SkData. Pressing Enter in txtSkCode drives the search. An exact code match either goes
' straight to the main form or, when SkMyungsRead finds several names of the newest date, fills
' the sprSk grid. Otherwise SetSkDataFromSkMyung runs a name search built on GetSkCodeList.
' Double-clicking a grid row sends that row. The window restores its saved layout and
' Korean/English input mode from My.Settings on load, and toolbar buttons save or reset that
' layout.
Imports FarPoint.Win
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
Imports pelnodexModCommon
Imports pelnodexModCommon.modCommon
Imports pelnodexModComSpread
Imports MySql.Data.MySqlClient

Public Class FrmSkcode

    ''' <summary>
    ''' WithEvents lets this window listen to the main form's Activated event. The main form also
    ''' supplies SkTbl, ADD_SkData and sprForm.
    ''' </summary>
    Private WithEvents Public_Main As Frm제증명
    ''' <summary>
    ''' Chooses the engmyung or kormyung name columns, and the default input mode when no saved
    ''' toggle exists.
    ''' </summary>
    Private English As Boolean

    Private canTopChange As Boolean

    ''' <summary>
    ''' Clears any grid rows so that the first search starts from an empty list.
    ''' </summary>
    Public Sub New(ByVal mainForm As Frm제증명, ByVal Eng As Boolean)

        ' 이 호출은 디자이너에 필요합니다.
        InitializeComponent()

        ' InitializeComponent() 호출 뒤에 초기화 코드를 추가하세요.
        Call SpreadSetCursor(Me)
        Public_Main = mainForm
        English = Eng

        sprSk.Sheets(0).RowCount = 0

    End Sub

    ''' <summary>
    ''' Bringing the main form forward closes this window unless ChkKeepState is checked. The search
    ''' paths therefore call Public_Main.Activate only when keep-state is off, and that call also
    ''' closes this window.
    ''' </summary>
    Private Sub Public_Main_Activated(sender As Object, e As EventArgs) Handles Public_Main.Activated
        If Not Me.ChkKeepState.Checked Then
            Me.Close()
        End If
    End Sub

    Private Sub FrmSkcode_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Returns the distinct codes whose name contains searchValue, in either the code table or
    ''' sknames. korMyung is the column suffix, so "kormyung" searches sk_kormyung and skn_kormyung.
    ''' The UNION result keeps the first SELECT's column name, which is why rows are read as
    ''' sk_code.
    ''' </summary>
    Private Function GetSkCodeList(ByVal skTbl As String, ByVal searchValue As String, ByVal korMyung As String) As List(Of String)
        Dim result As New List(Of String)

        ' A null search value becomes empty, and LIKE '%%' then matches every row.
        Dim safeValue As String = MySqlHelper.EscapeString(If(searchValue, ""))

        Dim query As String
        query = String.Format(" 
                  SELECT DISTINCT sk_code FROM 
                  (
                      SELECT sk_code FROM {0} 
                      WHERE sk_{1} LIKE '%{2}%' 
                      UNION ALL
                      SELECT skn_code FROM sknames 
                      WHERE skn_{3} LIKE '%{4}%'
                  ) tbl ",
                 skTbl, korMyung, safeValue, korMyung, safeValue
                 )

        Dim sc = My_SELECT(DbConnection, query, WSREC.DBDir)

        If sc.Rows.Count > 0 Then
            For Each row As DataRow In sc.Rows
                ' Appending "" turns a DBNull value into an empty string before Trim.
                result.Add(Trim(row("sk_code") & ""))
            Next
        End If

        sc.Dispose()

        Return result
    End Function

    ''' <summary>
    ''' Inserts a dot after the third character and upper-cases the result, so "j4510" becomes
    ''' "J45.10". Codes of three characters or fewer are only upper-cased.
    ''' </summary>
    Public Shared Function MakeSkCode(ByVal skCode As String) As String
        Dim result As String

        If skCode.Length > 3 Then
            result = UCase(Strings.Left(skCode, 3) & "." & Mid(skCode, 4))
        Else
            result = UCase(skCode)
        End If

        Return result
    End Function

    Private Sub txtSkCode_KeyDown(sender As Object, e As KeyEventArgs) Handles txtSkCode.KeyDown
        If e.KeyCode = Keys.Enter Then
            Dim searchValue As String
            ' Dots are stripped, so "J45.10" and "J4510" search the same way.
            searchValue = Trim(Replace(Me.txtSkCode.Text, ".", ""))

            If Trim(searchValue) <> "" Then
                Dim bFound As Boolean
                bFound = False

                sprSk.Sheets(0).RowCount = 0

                pnlSkCode.Text = "상병코드 또는 명칭을 입력하세요."

                Dim skMyungField As String
                skMyungField = If(English, "sk_engmyung", "sk_kormyung")

                ' Asks for exact code matches with the newest sk_ymd first, so skList(0) holds the
                ' latest name for the code.
                Dim skList = SkData.GetList(Public_Main.SkTbl, skMyungField, $"AND sk_code = '{MySqlHelper.EscapeString(searchValue)}' ORDER BY sk_ymd DESC")

                If skList.Count > 0 Then
                    Dim Ymd As String
                    Ymd = Format(Date.Now, "yyyyMMdd")

                    ' SkMyungsRead returns True only when it has put several current names into
                    ' the grid for the user to choose from. Otherwise the latest name from skList
                    ' is sent at once.
                    If Not SkMyungsRead(MakeSkCode(searchValue), Ymd) Then
                        Dim skNameData = If(English, skList(0).engmyung, skList(0).kormyung)

                        Call Public_Main.ADD_SkData(MakeSkCode(searchValue), skNameData)
                        bFound = True
                    End If
                Else
                    ' No exact code matched, so the input is treated as name text, which may hold
                    ' two words joined by "|".
                    bFound = SetSkDataFromSkMyung(Public_Main.SkTbl, searchValue, skMyungField)
                End If

                If bFound Then
                    If Not Me.ChkKeepState.Checked Then
                        Public_Main.Activate()
                        Public_Main.sprForm.Focus()
                    End If
                Else
                    ' The grid can hold candidates while bFound is False. The no-data message is
                    ' shown only when the grid is empty.
                    If sprSk.Sheets(0).RowCount = 0 Then
                        pnlSkCode.Text = "검색된 데이터가 없습니다."
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Lists the sknames entries for a code that are effective on Ymd, newest date first, keeping
    ''' only the rows of the newest date. For dates D2, D2, D1, two rows are kept and the function
    ''' returns True. It returns False when the query yields fewer than two rows or only one row
    ''' survives. skCode arrives already dotted, and the dots are removed for the query.
    ''' </summary>
    Private Function SkMyungsRead(ByVal skCode As String, ByVal Ymd As String) As Boolean
        Dim row As Integer
        Dim query As String
        query = String.Format(" 
  SELECT skn_code, skn_ymd, skn_kormyung, skn_engmyung FROM sknames 
  WHERE skn_code = '{0}' 
  AND skn_ymd <= '{1}' 
  ORDER BY skn_ymd DESC, skn_ilyun ASC ", MySqlHelper.EscapeString(Replace(skCode, ".", "")), Ymd
  )

        Dim sc = My_SELECT(DbConnection, query, WSREC.DBDir)
        ' With fewer than two names there is nothing to choose, so the caller sends the single
        ' name itself.
        If sc.Rows.Count < 2 Then 'SELECT number>1 인 경우만 진행
            sc.Dispose()
            SkMyungsRead = False
            Exit Function
        End If

        Dim skName As String
        Dim rowYmd As String
        Dim oldYmd As String = ""

        With sprSk.Sheets(0)
            ' The grid is first sized for every row and then trimmed at the end, because the loop
            ' may stop early.
            .RowCount = sc.Rows.Count

            For Each dr As DataRow In sc.Rows
                rowYmd = Trim(dr("skn_ymd") & "")
                ' The first row sets oldYmd. The first row with a different date ends the loop, so
                ' older names never reach the grid.
                If Trim(oldYmd) <> "" And Trim(rowYmd) <> Trim(oldYmd) Then
                    Exit For
                Else
                    oldYmd = Trim(rowYmd)
                End If

                Dim imperfect As String = "0"
                If dr.Table.Columns.Contains("sk_imperfect") Then 'If column exists,
                    If Trim(dr("sk_imperfect") & "") = "1" Then
                        imperfect = "1"
                    End If
                End If
                If imperfect = "1" Then .Cells(row, 0, row, .ColumnCount - 1).ForeColor = Color.Red

                If English Then
                    skName = Trim(dr("skn_engmyung") & "")
                Else
                    skName = Trim(dr("skn_kormyung") & "")
                End If

                ' The code is stored as the caller passed it, already formatted by MakeSkCode.
                .Cells(row, .Columns("코드").Index).Value = skCode
                .Cells(row, .Columns("명칭").Index).Value = skName

                row = row + 1
            Next
            ' Drops the unused rows left over after the loop stopped at a date change.
            .RowCount = .GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1

            ' A single row means the newest date has only one name. False makes the caller add it
            ' directly, although that row stays in the grid.
            If .RowCount = 1 Then
                sc.Dispose()
                Return False
            Else
                sc.Dispose()
                Return True
            End If

        End With
    End Function

    ''' <summary>
    ''' Searches by name. Candidate codes come from GetSkCodeList using the first "|" word. For each
    ''' candidate, the latest code-table row dated today or earlier is joined to its currently
    ''' effective sknames names. A single result goes straight to the main form and returns True.
    ''' Several results fill the grid and return False, which makes the caller wait for a
    ''' double-click.
    ''' </summary>
    Public Function SetSkDataFromSkMyung(ByVal skTbl As String, ByVal skCode As String, ByVal skMyungField As String) As Boolean
        Dim bFound As Boolean

        Dim Ymd As String = Format(Date.Now, "yyyyMMdd")

        Dim NameLanguage As String = IIf(English, "engmyung", "kormyung")
        ' An empty candidate list joins to IN (''), which matches only an empty sk_code.
        Dim secondCodeList = GetSkCodeList(skTbl, Split(skCode, "|")(0), NameLanguage)
        Dim SearchWords = Split(skCode, "|", , CompareMethod.Binary)

        ' For "ab|cd", both words must appear together in the sk_ name or in the skn_ name. Any
        ' other count, such as "a|b|c", matches the whole input text, pipes included, against
        ' either name.
        Dim BuildFilter = Function()
                              Dim filter As String = ""
                              If skCode <> "" Then
                                  If SearchWords.Length = 2 Then
                                      filter = String.Format(" AND ((sk_{0} LIKE '%{1}%' AND sk_{2} LIKE '%{3}%') 
                                             OR (skn_{4} LIKE '%{5}%' AND skn_{6} LIKE '%{7}%')) ",
                                          NameLanguage, MySqlHelper.EscapeString(SearchWords(0)), NameLanguage, MySqlHelper.EscapeString(SearchWords(1)),
                                          NameLanguage, MySqlHelper.EscapeString(SearchWords(0)), NameLanguage, MySqlHelper.EscapeString(SearchWords(1)))
                                  Else
                                      filter = String.Format(" AND (sk_{0} LIKE '%{1}%' OR skn_{2} LIKE '%{3}%') ",
                                          NameLanguage, MySqlHelper.EscapeString(skCode), NameLanguage, MySqlHelper.EscapeString(skCode))
                                  End If
                              End If
                              Return filter
                          End Function

        Dim query As String
        ' Row c keeps only each code's latest sk_ymd on or before today. The sk_etc1 test drops
        ' rows whose sk_etc1 is set to today or an earlier value.
        query = String.Format(" 
  SELECT sk_code, skn_kormyung AS sk_kormyung, skn_engmyung AS sk_engmyung, sk_kwamok, sk_imperfect, skn_ilyun
  FROM {0} a
  INNER JOIN sknames b
  ON a.sk_code = b.skn_code AND b.skn_ymd <= '{1}'
  INNER JOIN (SELECT sk_code skcode, MAX(sk_ymd) maxymd FROM {2} WHERE sk_code IN ('{3}') AND sk_ymd <= '{4}' GROUP BY sk_code) c 
  ON a.sk_code = c.skcode AND a.sk_ymd = c.maxymd  
  WHERE sk_ymd <= '{5}' 
  AND sk_code IN ('{6}') 
  AND ( sk_etc1 = '' OR sk_etc1 > '{7}' ) ",
         skTbl, Ymd, skTbl, Join(secondCodeList.ToArray, "','"), Ymd, Ymd, Join(secondCodeList.ToArray, "','"), Ymd
  )

        query &= BuildFilter()

        ' GROUP BY collapses the several sknames rows a code may have into one row per code.
        ' Results are ordered by name, then code, and capped at 500.
        query &= String.Format("
  GROUP BY sk_code 
  ORDER BY sk_{0}, sk_code ASC LIMIT 500 ", NameLanguage
  )

        Dim sc = My_SELECT(DbConnection, query, WSREC.DBDir)

        If sc.Rows.Count > 0 Then
            Dim dr As DataRow = sc.Rows(0)
            skCode = Trim(dr("sk_code") & "")
            ' skMyungField ("sk_kormyung" or "sk_engmyung") matches the aliases given to the skn_
            ' name columns in the query.
            Dim skNameData As String = Trim(dr(skMyungField) & "")
            If sc.Rows.Count = 1 Then
                Call Public_Main.ADD_SkData(MakeSkCode(skCode), skNameData)
                bFound = True
            Else
                With sprSk.Sheets(0)
                    .RowCount = sc.Rows.Count

                    Dim row As Integer
                    For Each dr In sc.Rows
                        Dim imperfect As String = "0"
                        If dr.Table.Columns.Contains("sk_imperfect") Then 'If column exists,
                            If Trim(dr("sk_imperfect") & "") = "1" Then
                                imperfect = "1"
                            End If
                        End If
                        If imperfect = "1" Then .Cells(row, 0, row, .ColumnCount - 1).ForeColor = Color.Red
                        ' Codes are dotted here for display, so a double-click can send the cell
                        ' value unchanged.
                        .Cells(row, .Columns("코드").Index).Value = MakeSkCode(Trim(dr("sk_code") & ""))
                        .Cells(row, .Columns("명칭").Index).Value = Trim(dr(skMyungField) & "")
                        row = row + 1
                    Next
                End With
            End If
        End If

        sc.Dispose()
        Return bFound
    End Function

    ''' <summary>
    ''' Sends the active row's code and name exactly as shown in the grid.
    ''' </summary>
    Private Sub sprSk_CellDoubleClick(sender As Object, e As CellClickEventArgs) Handles sprSk.CellDoubleClick
        With sprSk.Sheets(0)
            If .RowCount > 0 Then
                Dim skCode As String
                skCode = .Cells(.ActiveRowIndex, .Columns("코드").Index).Value
                Dim skName As String
                skName = .Cells(.ActiveRowIndex, .Columns("명칭").Index).Value

                Public_Main.ADD_SkData(skCode, skName)

                If Not Me.ChkKeepState.Checked Then
                    Public_Main.Activate()
                    Public_Main.sprForm.Focus()
                End If
            End If
        End With

    End Sub

    Private Sub txtSkCode_Enter(sender As Object, e As EventArgs) Handles txtSkCode.Enter
        ' Until the user has used the toggle (SKHanEngSet False), the input mode follows the
        ' English flag. After that, the saved SKHanEng choice wins.
        If My.Settings.SKHanEngSet = False Then
            Me.txtSkCode.ImeMode = CInt(IIf(Me.English, ImeMode.Alpha, ImeMode.Hangul))
            Me.ChkHanEng.Text = IIf(Me.English, "A(한/영전환)", "가(한/영전환)")
            Me.ChkHanEng.Checked = IIf(Me.English, True, False)
        Else
            Me.txtSkCode.ImeMode = CInt(IIf(My.Settings.SKHanEng = True, ImeMode.Alpha, ImeMode.Hangul))
            Me.ChkHanEng.Text = IIf(My.Settings.SKHanEng = True, "A(한/영전환)", "가(한/영전환)")
            Me.ChkHanEng.Checked = IIf(My.Settings.SKHanEng = True, True, False)
        End If
    End Sub

#Region "설정값 읽기"
    ''' <summary>
    ''' Applies the saved toggle at load. FormLoad is already True at that point, so the
    ''' CheckedChanged handler may run and save the same value again.
    ''' </summary>
    Private Sub MySettingsRead()
        If My.Settings.SKHanEngSet Then
            ChkHanEng.Checked = My.Settings.SKHanEng
            ChkHanEng.Text = IIf(My.Settings.SKHanEng,
                                 "A(한/영전환)",
                                 "가(한/영전환)")
        End If
    End Sub
#End Region
#Region "한/영 자동전환"
    Private Sub ChkHanEng_CheckedChanged(sender As Object, e As EventArgs) Handles ChkHanEng.CheckedChanged
        ' FormLoad stays False until Load, so checkbox changes made before then are not written to
        ' the settings.
        If FormLoad Then
            With My.Settings
                .SKHanEngSet = True
                .SKHanEng = ChkHanEng.Checked
                .Save()

                ChkHanEng.Text = If(.SKHanEng,
                                     "A(한/영전환)",
                                     "가(한/영전환)")
            End With
        End If
    End Sub
#End Region
    Private FormLoad As Boolean

    Private Sub FrmSkcode_Load(sender As Object, e As EventArgs) Handles Me.Load
        FormLoad = True

        Call ControlsLoad()
        Call MySettingsRead()
    End Sub


    ''' <summary>
    ''' Searches the control tree depth-first for CtrlName inside the control whose container's name
    ''' equals Container. The ByRef FindCtrl carries the first match back and stops further
    ''' searching.
    ''' </summary>
    Private Sub ControlsSize_Find(ParentCtrl As Control,
                                  Container As String, CtrlName As String,
                                  ByRef FindCtrl As Control)
        If FindCtrl Is Nothing Then
            If CType(ParentCtrl.GetContainerControl, Control).Name = Container Then
                FindCtrl = ParentCtrl.Controls.Item(CtrlName)
            End If
            For Each ctrl As Control In ParentCtrl.Controls
                If ctrl.HasChildren Then
                    ControlsSize_Find(ctrl, Container, CtrlName, FindCtrl)
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Parses tab-separated "sheet/zoom" entries. A zoom that does not parse or is not positive
    ''' becomes 1, so "S1/1.5" and "S2/0" give (S1, 1.5) and (S2, 1). The Select is lazy and runs
    ''' when the caller enumerates it.
    ''' </summary>
    Private Function GetSheetsZoomFactors(SheetsZoomText As String) As IEnumerable(Of (String, Single))

        Dim sheetsZooms = SheetsZoomText.Split(ControlChars.Tab)

        Return sheetsZooms.Select(
                    Function(v)
                        Dim vs = v?.Split("/"c)
                        Dim zoomFactor As Single
                        Single.TryParse([get](Of String)(vs, 1), zoomFactor)
                        If zoomFactor <= 0.0 Then zoomFactor = 1
                        Return (vs(0), zoomFactor)
                    End Function)

    End Function

    ''' <summary>
    ''' Each setting string is "|"-separated with at least nine fields: kind, name, container,
    ''' width, height, window state, two fields not read here, a column spec, and an optional zoom
    ''' list. A column spec such as "S!A,80@B,200" sets widths on sheet S, and "#" separates sheets.
    ''' </summary>
    Private Sub ControlsSize_SkCodeLoad(myForm As Form,
                                      Collection As Specialized.StringCollection)
        ' Layout is suspended so that all stored sizes apply in one pass before ResumeLayout.
        myForm.SuspendLayout()
        If Collection IsNot Nothing AndAlso Collection.Count <> 0 Then

            ' Without Manual, the form's start position setting could override the restored
            ' placement.
            myForm.StartPosition = FormStartPosition.Manual

            Dim SizeCollection() As String
            For index As Integer = 0 To Collection.Count - 1
                SizeCollection = Collection(index).Split("|"c)
                If UBound(SizeCollection) >= 8 Then
                    Dim C1_FormContorl_Spread As String = SizeCollection(0)
                    Dim C2_Name As String = SizeCollection(1)
                    Dim C3_Container As String = SizeCollection(2)
                    Dim C4_Width As Integer = Val(SizeCollection(3))
                    Dim C5_Height As Integer = Val(SizeCollection(4))
                    Dim C6_WindowState As Integer = Val(SizeCollection(5))
                    Dim C9_Spread_ColumnDelimiter As String = SizeCollection(8)
                    Dim C10_SheetsZoom As String = [get](Of String)(SizeCollection, 9)
                    Select Case C1_FormContorl_Spread
                        Case "Form"
                            ' Only a maximized state is restored. Any other stored value opens the
                            ' form as Normal.
                            myForm.WindowState = If(
                              C6_WindowState = FormWindowState.Maximized,
                              FormWindowState.Maximized,
                              FormWindowState.Normal)
                            myForm.Width = C4_Width
                            myForm.Height = C5_Height
                        Case "Control", "Spread"
                            ' Sizes apply only when both are positive, and only to docked
                            ' controls.
                            If C4_Width > 0 And C5_Height > 0 Then
                                Dim FindCtrl As Control = Nothing
                                Call ControlsSize_Find(myForm, C3_Container, C2_Name, FindCtrl)
                                If FindCtrl IsNot Nothing Then
                                    If FindCtrl.Dock <> DockStyle.None Then FindCtrl.Size = New Size(C4_Width, C5_Height)

                                    If C1_FormContorl_Spread = "Spread" Then
                                        Dim sheetColumn = Split(C9_Spread_ColumnDelimiter, "#")
                                        Dim spr As FarPoint.Win.Spread.FpSpread = CType(FindCtrl, FarPoint.Win.Spread.FpSpread)

                                        For i = 0 To UBound(sheetColumn)
                                            Dim columns = Split(sheetColumn(i), "!")
                                            If columns.Length = 2 Then
                                                Dim sheetName = columns(0)
                                                Dim sheet = spr.Sheets.Find(sheetName)
                                                If sheet Is Nothing Then Continue For

                                                Dim namesAndWidth = Split(columns(1), "@")

                                                For j = 0 To UBound(namesAndWidth)
                                                    Dim NameAndWidth = Split(namesAndWidth(j), ",")
                                                    If NameAndWidth.Length = 2 Then
                                                        Dim column = sheet.Columns.Item(NameAndWidth(0))
                                                        Dim width As Integer = Val(NameAndWidth(1))
                                                        ' Unknown column names and negative widths are
                                                        ' skipped.
                                                        If Not column Is Nothing AndAlso width >= 0 Then column.Width = width
                                                    End If
                                                Next
                                            End If
                                        Next

                                        If C10_SheetsZoom <> "" Then
                                            For Each zoom In GetSheetsZoomFactors(C10_SheetsZoom)
                                                Dim zoomSheet = spr.Sheets.Find(zoom.Item1)
                                                If zoomSheet IsNot Nothing Then
                                                    zoomSheet.ZoomFactor = zoom.Item2
                                                End If
                                            Next
                                        End If
                                    End If

                                End If
                            End If
                    End Select
                End If
            Next
        End If

        myForm.ResumeLayout()
    End Sub

    ''' <summary>
    ''' Restores the layout only when the saved collection exists and is not empty.
    ''' </summary>
    Private Sub ControlsLoad()
        With New My.MySettings
            If .SKCode_ControlsSize?.Count > 0 Then
                Call ControlsSize_SkCodeLoad(Me, .SKCode_ControlsSize)
            End If
        End With
    End Sub

    ''' <summary>
    ''' Passes the stored SKCode_ControlsSize collection to ControlsSize_MakeCollection, then
    ''' persists the settings.
    ''' </summary>
    Private Sub ControlsSave()
        With New My.MySettings
            Call ControlsSize_MakeCollection(Me, .SKCode_ControlsSize)
            .Save()
        End With
    End Sub

    ''' <summary>
    ''' Clearing the setting makes ControlsLoad skip restoring, so the designer layout is used.
    ''' </summary>
    Private Sub ControlsReset()
        With New My.MySettings
            .SKCode_ControlsSize = Nothing
            .Save()
        End With
    End Sub

    Private Sub bBtn화면저장_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles bBtn화면저장.ItemClick
        Call ControlsSave()
        ' ControlsLoad runs only from Load, which is why the message says the change applies on
        ' the next open.
        Msg("화면을 저장하였습니다. 재접속 시 적용됩니다.", MessageBoxButtons.OK, 1, "")
    End Sub

    Private Sub bBtn화면초기화_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles bBtn화면초기화.ItemClick
        Call ControlsReset()
        Msg("화면을 초기화하였습니다. 재접속 시 적용됩니다.", MessageBoxButtons.OK, 1, "")
    End Sub
End Class
