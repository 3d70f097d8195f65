Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing
Imports pelnodexModCommon
Imports MySql.Data.MySqlClient

Partial Public Class Frm제증명
    Inherits DevComponents.DotNetBar.OfficeForm

#Region "당해성과의 인과관계 소견용"

    ''' <summary>
    ''' Returns early when the chart is blank or the JJM list has no ibymdload entry. Otherwise the
    ''' two empty strings go to ItSearch, and only on a True result their contents are copied into
    ''' CertAttrRecord.Ibymd and Teymd and passed to IbSearchAdd.
    ''' </summary>
    Private Sub TeHwanjaIbymdLoad()

        If Trim(CertAttrRecord.Chart) = "" Then Return
        If Not clsBaseList.Exists("JJM", "ibymdload") Then Return

        Dim StrIbymd As String = ""
        Dim StrTeymd As String = ""

        If ItSearch(CertAttrRecord.Chart, StrIbymd, StrTeymd, "") = True Then
            CertAttrRecord.Ibymd = StrIbymd
            CertAttrRecord.Teymd = StrTeymd
            IbSearchAdd(StrIbymd, StrTeymd)
        End If

    End Sub

#End Region

#Region "원본대조필인용"

#End Region

#Region "인쇄Loadsetting"

#End Region

#Region "CertSetLoad"

    ''' <summary>
    ''' ChogiHosJikSet runs before the four CertSetLoad calls, so any juminset change it makes is
    ''' already in the list when they run.
    ''' </summary>
    Private Sub CertSettingLoad()

        '제증명에 대하여 초기화
        ChogiHosJikSet()

        CertSetLoad("원본대조필인")
        CertSetLoad("주민번호")
        CertSetLoad("병원직인")
        CertSetLoad("의사서명")

    End Sub

    Private Sub ChogiHosJikSet()

        ' Acts only when the JuminCheck setting is True and juminset is absent from the JJM list.
        ' Clearing and saving the setting afterwards keeps later loads from repeating the Replace
        ' call.
        If My.Settings.JuminCheck = True And clsBaseList.Exists("JJM", "juminset") = False Then

            clsBaseList.Replace("JJM", "juminset")

            My.Settings.JuminCheck = False

            My.Settings.Save()

        End If

    End Sub

#End Region

#Region "진료기록 가져오기"

    Private Sub JinryoSkListRead(ByVal Chart As String, ByVal Yuhyung As String)

        ' Stops when the checkbox is off or no chart is given.
        If bChk환자의상병내역불러오기.Checked = False Or Chart = "" Then Exit Sub

        ' For the chart already held in JinryoChart, SkDisplayFromJsList is tried first. Only when
        ' it returns False does the code read the history again.
        If Chart = JinryoChart Then

            If SkDisplayFromJsList() = True Then Exit Sub

        End If

        '상병내역 가져오기 
        SetSkDataToSpreadFromHistory(Chart, Yuhyung)

    End Sub

#End Region

    Private Function SunameSeek(ByVal Chart As String) As String

        Dim SelStr As String, Dt As DataTable

        SelStr = " SELECT wj_suname FROM wj "
        ' A Nothing chart is treated as an empty string. It is escaped before it goes into the
        ' query text.
        SelStr += " WHERE wj_chart = '" & MySqlHelper.EscapeString(If(Chart, "")) & "' "

        Dt = My_SELECT(DbConnection, SelStr, WSREC.DBDir)
        If Dt.Rows.Count = 0 Then
            SunameSeek = ""
        Else
            ' Appending "" turns a DBNull value into an empty string before Trim. With no matching
            ' row the function returns "".
            SunameSeek = Trim(Dt.Rows(0).Item(0) & "")
        End If

    End Function

    Private Function SeekFormType(ByVal Chart As String) As String

        Dim SelStr As String, Dt As DataTable

        SelStr = " SELECT bh_yuhyung FROM wj, bh "
        ' The rows are sorted by bh_chymd, newest first, so row 0 holds the bh_yuhyung of the
        ' latest bh record for this chart.
        SelStr += " WHERE bh_wjauto = wj_auto AND wj_chart = '" & MySqlHelper.EscapeString(If(Chart, "")) & "' ORDER BY bh_chymd DESC "

        Dt = My_SELECT(DbConnection, SelStr, WSREC.DBDir)
        If Dt.Rows.Count = 0 Then
            SeekFormType = ""
        Else
            SeekFormType = Trim(Dt.Rows(0).Item(0) & "")
        End If

    End Function

    Private Sub ButtonItemClick(ByVal Sender As Object, ByVal e As EventArgs)

        sprForm.Focus()

    End Sub

    Private Sub AttrComSet(ByVal AttrCode As String, ByVal Row As Integer, ByVal Col As Integer)

        Dim SelStr As String = ""
        Dim i As Integer

        ' Picks the query for the combo list by AttrCode. Each case fills the list from a
        ' different column.
        Select Case AttrCode
            Case "cb용도"
                SelStr = " " & vbCrLf
                SelStr += "SELECT kt_myung FROM kt " & vbCrLf
                SelStr += "WHERE LEFT(kt_code, 2) = '42' " & vbCrLf
                ' Keeps codes that start with 42 but drops those whose third and fourth characters
                ' are 00.
                SelStr += "AND MID(kt_code,  3,  2) <> '00' " & vbCrLf
                SelStr += "ORDER BY kt_code ASC "
            Case "cb보험회사명"
                SelStr = " " & vbCrLf
                ' The subquery matches br codes that start with 09 and whose remainder equals
                ' jh_etc1. GROUP BY name leaves each insurer name only once.
                SelStr += "SELECT (SELECT br_myung FROM br WHERE br_code LIKE '09%' AND MID(br_code,3) = jh_etc1 LIMIT 1 ) name FROM cs2002.jh" & vbCrLf
                SelStr += "WHERE jh_yuhyung  = '07' AND jh_etc1 <> '' " & vbCrLf
                SelStr += "GROUP BY name " & vbCrLf
                SelStr += "ORDER BY jh_saupkiho "
            Case "cb의뢰진료과목" '진료과목
                SelStr = " " & vbCrLf
                SelStr += "SELECT MID(kt_code,3,2) AS ktcode, kt_myung FROM kt " & vbCrLf
                SelStr += "WHERE LEFT(kt_code, 2) = '16' " & vbCrLf
                SelStr += "ORDER BY ktcode "
            Case Else

        End Select

        Dim Dt1 As DataTable = My_SELECT(DbConnection, SelStr, WSREC.DBDir)

        Dim ItemList() As String = Nothing

        ReDim Preserve ItemList(0)

        ' With no rows the method returns and leaves the cell's current type as it is.
        If Dt1.Rows.Count = 0 Then

            Dt1 = Nothing
            Exit Sub

        Else

            For Each Dt1r As DataRow In Dt1.Rows

                ' The array grows by one slot per row, so it ends with one entry for each row.
                ReDim Preserve ItemList(i)

                Select Case AttrCode
                    Case "cb용도"
                        ItemList(i) = Trim(Dt1r("kt_myung") & "")
                    Case "cb보험회사명"
                        ItemList(i) = Trim(Dt1r("name") & "")
                    Case "cb의뢰진료과목"
                        ' The item is the two-digit code, a space and the name. For kt_code 1601
                        ' the code part is 01.
                        ItemList(i) = Trim(Dt1r("ktcode") & " " & Dt1r("kt_myung") & "")
                    Case Else
                End Select

                i += 1

            Next Dt1r

        End If

        If ItemList.Length = 0 Then Exit Sub

        Dt1 = Nothing

        Dim Cbo As New FarPoint.Win.Spread.CellType.ComboBoxCellType
        ' Editable lets the user type a value that is not in the list.
        Cbo.Editable = True
        Cbo.Items = ItemList
        sprForm.Sheets(0).Cells(Row, Col).CellType = Cbo

    End Sub

End Class
