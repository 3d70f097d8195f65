' Lists the non-cancelled certificate records of form '0101' in a spread grid, and on a
' double-click rebuilds the chosen record as a JindanRecord for the owning form. On load,
' JindanSearch fills one grid row per certificatelist row and calls JindanValueRead once per row
' to fill the diagnosis column. A double-click takes the serial, chart and name from the active
' row into JinDanRecordRead, which reads the header row and then the attribute rows. On success
' the record goes to Public_Main.ADD_JindanData, this form closes and the main form's spread gets
' focus. Every query goes through My_SELECT with the shared DbConnection and WSREC.DBDir.
Option Strict Off
Option Explicit On

Imports FarPoint.Win.Spread
Imports MySql.Data.MySqlClient
Imports pelnodexModCommon.modCommon
Imports pelnodexModComSpread.modComSpread

Imports ralrito.mod제증명

Public Class FrmJindanLoad
    ''' <summary>
    ''' Owning form that receives the loaded record; it is set in the constructor and used only by
    ''' the double-click handler.
    ''' </summary>
    Private WithEvents Public_Main As Frm제증명

    Public Sub New(ByVal frm제증명 As Frm제증명)

        ' 이 호출은 디자이너에 꼭 필요합니다.
        InitializeComponent()

        ' InitializeComponent() 호출 뒤에 초기화 코드를 추가하세요.
        SpreadSetCursor(Me)

        Public_Main = frm제증명

    End Sub

    ''' <summary>
    ''' The grid is filled once, when the form loads; there is no refresh afterwards.
    ''' </summary>
    Private Sub FrmJindanLoad_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        JindanSearch()

    End Sub

    Private Sub JindanSearch()

        Dim iRow As Integer = 0
        Dim sYmd As String = ""
        Dim SQL As String = ""

        ' Rows with cl_dc = '1' are left out, and rows are sorted by cl_balhang and then cl_num,
        ' both descending. The Decryptsql expression is returned as column jumin, which feeds the
        ' resident-number column.
        SQL = " SELECT *,  " & Decryptsql("cl_jumin", "jumin") &
              " FROM certificatelist" &
              " WHERE cl_form = '0101' AND cl_dc<> '1'" &
              " ORDER BY cl_form ASC, cl_balhang DESC, cl_num DESC "
        Dim dt As DataTable = My_SELECT(DbConnection, SQL, WSREC.DBDir)

        ' An empty result leaves the grid as the designer set it up.
        If dt.Rows.Count = 0 Then
            dt.Dispose()
            dt = Nothing
            Exit Sub
        End If

        With SprList.Sheets(0)
            ' The row count is set first so that iRow can address each cell directly while the
            ' loop advances it.
            .RowCount = dt.Rows.Count
            For Each dr As DataRow In dt.Rows
                If Trim(dr("cl_ymd") & "") = "" Then
                    sYmd = ""
                Else
                    ' Val drops non-digits, so a blank-like value gives zero. An eight-digit
                    ' number is split 4-2-2 with 년/월/일 added.
                    sYmd = Format(Val(Trim(dr("cl_ymd") & "")), "0000년 00월 00일")
                End If
                ' Example: cl_num 1234567 formats as "0001-234567", and a non-numeric value gives
                ' "0000-000000".
                .Cells(iRow, .Columns("연번호").Index).Value = Format(Val(Trim(dr("cl_num") & "")), "0000-000000")
                .Cells(iRow, .Columns("진단일").Index).Value = sYmd
                .Cells(iRow, .Columns("차트번호").Index).Value = Trim(dr("cl_chart") & "")
                .Cells(iRow, .Columns("수진자명").Index).Value = Trim(dr("cl_suname") & "")
                ' Only the first seven characters are kept and the rest are masked. Val drops
                ' leading zeros, and the format restores them: "0101013" becomes 101013 and then
                ' "010101-3******".
                .Cells(iRow, .Columns("주민등록번호").Index).Value = Format(Val(Strings.Left(DecryptValue(Trim(dr("jumin") & ""), ""), 7)), "000000-0******")
                ' Runs one extra query for each listed row.
                .Cells(iRow, .Columns("진단여부").Index).Value = JindanValueRead(dr("cl_auto"))

                iRow = iRow + 1
            Next
        End With
    End Sub

    ''' <summary>
    ''' Returns "" when there is no active co상병 attribute at sequence '000'. A value of "1" gives
    ''' 임상적 추정, and any other value gives 최종 진단.
    ''' </summary>
    Private Function JindanValueRead(ByVal clAuto As Integer) As String
        Dim SQL As String = ""

        SQL = String.Format(" SELECT cla_clauto, cla_attrcode, cla_attrseq, cla_value, cla_dc FROM certificatelistattr 
                               WHERE cla_clauto = '{0}' AND cla_attrcode = 'co상병' AND cla_attrseq = '000' AND cla_dc <> '1' ", clAuto)
        Dim dt As DataTable = My_SELECT(DbConnection, SQL, WSREC.DBDir)

        If dt.Rows.Count = 0 Then
            dt.Dispose()
            dt = Nothing
            Return ""
        Else
            If Trim(dt.Rows(0)("cla_value") & "") = "1" Then
                JindanValueRead = "임상적 추정"
            Else
                JindanValueRead = "최종 진단"
            End If

            dt.Dispose()
            dt = Nothing
        End If
    End Function

    Private Sub cmdExit_Click(sender As Object, e As EventArgs) Handles cmdExit.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Header double-clicks and an empty grid do nothing.
    ''' </summary>
    Private Sub SprList_CellDoubleClick(sender As Object, e As CellClickEventArgs) Handles SprList.CellDoubleClick

        If e.ColumnHeader = False Then
            With SprList.Sheets(0)
                If .RowCount > 0 Then
                    Dim Jrc As New JindanRecord()
                    Jrc = Nothing
                    ' The dash added for display is removed, so "0001-234567" becomes "0001234567"
                    ' before it is used in the query.
                    Dim sYN As String = Replace(.Cells(.ActiveRowIndex, .Columns("연번호").Index).Value, "-", "")
                    Dim sChart As String = .Cells(.ActiveRowIndex, .Columns("차트번호").Index).Value
                    Dim suname As String = .Cells(.ActiveRowIndex, .Columns("수진자명").Index).Value

                    ' All three keys must be non-empty, or the click is ignored.
                    If sYN <> "" And sChart <> "" And suname <> "" Then
                        ' The record is delivered and this form closed only when the read
                        ' succeeds; on failure the list stays open.
                        If JinDanRecordRead(sYN, sChart, suname, Jrc) = True Then
                            Public_Main.ADD_JindanData(Jrc)
                            Me.Close()
                            Public_Main.Activate()
                            Public_Main.sprForm.Focus()
                        End If
                    End If

                End If
            End With
        End If

    End Sub

    ''' <summary>
    ''' Makes two queries. It returns False if no header row matches or the header has no active
    ''' attribute rows, and it fills JRecord from both results.
    ''' </summary>
    Private Function JinDanRecordRead(ByVal YeonNo As String, ByVal Chart As String, ByVal Suname As String, ByRef JRecord As JindanRecord) As Boolean

        Dim SQL As String = ""
        Dim dt As DataTable = Nothing
        Dim dt2 As DataTable = Nothing
        Dim sCode As String = ""
        Dim sValue As String = ""
        Dim sSeq As String = ""

        Dim lnNo As Integer = 0

        ' All three inputs are escaped with MySqlHelper.EscapeString before being placed in the
        ' SQL text.
        SQL = String.Format(" SELECT cl_auto, cl_age, cl_birth, cl_sex, {0} FROM certificatelist" & _
                            " WHERE cl_num = '{1}' AND cl_chart = '{2}' AND cl_suname = '{3}' AND cl_dc <> '1' ",
                            Decryptsql("cl_jumin", "jumin"), MySqlHelper.EscapeString(YeonNo), MySqlHelper.EscapeString(Chart), MySqlHelper.EscapeString(Suname))

        dt2 = My_SELECT(DbConnection, SQL, WSREC.DBDir)

        If dt2.Rows.Count = 0 Then
            dt2.Dispose()
            dt2 = Nothing
            Return False
        Else

            With dt2.Rows(0)
                ' cl_auto is the key that links attribute rows through cla_clauto.
                lnNo = .Item("cl_auto")
                JRecord.Nai = Trim(.Item("cl_age") & "")
                JRecord.Birth = Trim(.Item("cl_birth") & "")
                JRecord.Sex = .Item("cl_sex")
                JRecord.Jumin = DecryptValue(Trim(.Item("jumin") & ""), "")
            End With
        End If

        ' lnNo is an Integer, so it is inserted without escaping.
        SQL = String.Format(" SELECT * FROM certificatelistattr WHERE cla_clauto = '{0}' AND cla_dc <> '1' ", lnNo)
        dt = My_SELECT(DbConnection, SQL, WSREC.DBDir)

        If dt.Rows.Count = 0 Then
            dt2.Dispose()
            dt2 = Nothing
            dt.Dispose()
            dt = Nothing
            Return False
        Else
            For Each dr As DataRow In dt.Rows
                sCode = Trim(dr("cla_attrcode") & "")
                sValue = Trim(dr("cla_value") & "")
                sSeq = Trim(dr("cla_attrseq") & "")

                ' Codes not listed here are ignored. lb주민번호 matches but copies nothing, so Jumin
                ' always comes from the header row's jumin column.
                Select Case sCode
                    Case "lb차트번호"
                        JRecord.ChartNum = sValue

                    Case "tx유형"
                        JRecord.Yuhyung = sValue

                    Case "lb연번호"
                        JRecord.YeonNo = sValue

                    Case "tx수진자명"
                        JRecord.Suname = sValue

                    Case "lb주민번호"

                    Case "tx우편번호"
                        JRecord.Post = sValue

                    Case "tx주소AREA"
                        JRecord.Juso = sValue

                    Case "tx전화번호"
                        JRecord.Tel = sValue

                    Case "ta상병명칭"
                        JRecord.SangMyung = sValue

                    Case "ta상병코드"
                        JRecord.SangCode = sValue

                    ' Only a value of "1" is copied, so for any other value CoSangValue and
                    ' CoSangSeq keep what they held before.
                    Case "co상병"
                        If sValue = "1" Then
                            JRecord.CoSangValue = sValue
                            JRecord.CoSangSeq = sSeq
                        End If

                    Case "dt발병일"
                        JRecord.BalbyungYmd = sValue

                    Case "dt진단일"
                        JRecord.JindanYmd = sValue

                    Case "ta치료소견"
                        JRecord.SoGyeon = sValue

                    Case "tx비고"
                        JRecord.Bigo = sValue

                    Case "dt발행일"
                        JRecord.BalHangYmd = sValue

                    Case "tx의사면허번호"
                        JRecord.DoctorNum = sValue

                    Case "tx의사성명"
                        JRecord.DoctorName = sValue

                    Case "cb용도"
                        JRecord.Yongdo = sValue

                End Select

            Next

            ' Returns True as soon as any active attribute row exists, even if none of its codes
            ' matched a case.
            Return True
        End If
    End Function

    ''' <summary>
    ''' Left-clicking a header sorts the grid. Right-clicking a header opens the search for that
    ''' column, titled with the header text. Neither works on an empty grid.
    ''' </summary>
    Private Sub SprList_CellClick(sender As Object, e As CellClickEventArgs) Handles SprList.CellClick

        With SprList.Sheets(0)
            If .RowCount = 0 Then Exit Sub

            If e.Button = System.Windows.Forms.MouseButtons.Left And e.ColumnHeader = True Then
                SpreadSort(sender, e)
            End If

            If e.Button = System.Windows.Forms.MouseButtons.Right And e.ColumnHeader = True Then
                SprSearchShow(SprList, 0, e.Column, .ColumnHeader.Cells(0, e.Column).Text)
            End If

        End With

    End Sub

End Class
