' Finds the name records for one chart over a date range and gives some of them a converted name.
' GetSkNames queries DdRepository, and if nothing comes back it retries with the range from
' GetSymdEymd. It then keeps one record per code and passes the list to ProcessDdList.
' ProcessDdList uses a ConvertLogic for each record that shares the first record's ymd. All
' settings come from the constructor and never change, and the nested ConvertLogic reads them
' through its parent.
Imports pelnodexCalculateStructure
Imports pelnodexModCommon
Imports MySql.Data.MySqlClient
Public Class InputHistoryLogic
    Private ReadOnly hanbang As Boolean
    Private ReadOnly ddTbl As String
    Private ReadOnly saup As String
    Private ReadOnly chart As String
    Private ReadOnly yuhyung As String
    Private ReadOnly symd As String
    Private ReadOnly eymd As String
    Private ReadOnly isEngForm As Boolean
    Private ReadOnly ymd As String
    Private ReadOnly isIbwon As Boolean
    Private ReadOnly Itch As IbwonRegistry.Itch

    Public Sub New(hanbang As Boolean, ddTbl As String, saup As String, chart As String, yuhyung As String, symd As String, eymd As String, IsEngForm As Boolean, ymd As String, isIbwon As Boolean, Itch As IbwonRegistry.Itch)
        Me.hanbang = hanbang
        Me.ddTbl = ddTbl
        Me.saup = saup
        Me.chart = chart
        Me.yuhyung = yuhyung
        Me.symd = symd
        Me.eymd = eymd
        Me.isEngForm = IsEngForm
        Me.ymd = ymd
        Me.isIbwon = isIbwon
        Me.Itch = Itch
    End Sub

    ''' <summary>
    ''' One instance is made for each DdModel, and it reads the parent's private settings directly.
    ''' </summary>
    Public Class ConvertLogic
        Private ReadOnly parent As InputHistoryLogic
        Private ReadOnly dd As DdModel

        Public Sub New(parent As InputHistoryLogic, dd As DdModel)
            Me.parent = parent
            Me.dd = dd
        End Sub

        ''' <summary>
        ''' If the form language and the script of myung differ, a name is looked up in the js
        ''' table. An empty result then falls back to the sk table, and an empty one from there
        ''' leaves the original myung.
        ''' </summary>
        Public Function GetConvertMyung() As String
            Dim result As String = dd.myung
            If parent.isEngForm Then
                If isKorean(dd.myung) Then result = GetConvertJsMyung()
            Else
                If Not isKorean(dd.myung) Then result = GetConvertJsMyung()
            End If
            ' This also runs when myung is empty and no js lookup ran, and when the js lookup came
            ' back empty.
            If result = "" Then result = GetConvertSkMyung()
            ' GetConvertSkMyung can return Nothing, and VB string comparison treats Nothing as "",
            ' so that case returns dd.myung.
            If result <> "" Then Return result
            Return dd.myung
        End Function

        Private Function GetConvertSkMyung() As String
            ' A code of Nothing becomes "" before escaping, and the filter is added to the query
            ' as an AND clause.
            Dim model = SkData.GetModel(If(parent.hanbang, "hsk", "sk"), "sk_kormyung, sk_engmyung", String.Format("AND sk_code = '{0}'", MySqlHelper.EscapeString(If(dd.code, ""))))
            If model.kormyung = "" AndAlso model.engmyung = "" Then Return Nothing
            Return Frm제증명.GetMyungWithFormStyle(parent.isEngForm, model.kormyung, model.engmyung)
        End Function

        Private Function GetConvertJsMyung() As String
            Dim tbl As String = String.Format("{0}{1}", If(parent.hanbang, WSREC.MisDir, WSREC.JinryoDir), dd.saup)
            ' The first six characters of ymd select the monthly table, so yyyyMMdd gives
            ' jsyyyyMM. A missing table returns an empty name instead of querying.
            Dim table As String = String.Format("js{0}", Left(dd.ymd, 6))
            If Not TableExists(tbl, table) Then Return ""
            Dim jsRecord As clsCalculateStructure.jsRecord = JsReopository.GetSkJsModel(tbl, table, dd.code, dd.saup, dd.chart, dd.yuhyung, dd.ymd)
            ' The js record only gives a name when Etc4 or Etc5 holds text.
            If jsRecord.Etc4 = "" AndAlso jsRecord.Etc5 = "" Then Return ""
            Return Frm제증명.GetSkMyungFromJs(parent.isEngForm, jsRecord)
        End Function
    End Class

    ''' <summary>
    ''' Because this is an iterator, no query runs until a caller enumerates the result.
    ''' </summary>
    Public Iterator Function GetSkNames() As IEnumerable(Of DdModel)
        Dim ddList As List(Of DdModel) = DdRepository.GetSkDdList(ddTbl, saup, chart, yuhyung, symd, eymd)
        If ddList.Count = 0 Then
            Dim ymdRange = GetSymdEymd()
            ' The fallback query runs only when both ends of the range were found.
            If (ymdRange.Item1 <> "" AndAlso ymdRange.Item2 <> "") Then
                ddList = DdRepository.GetSkDdList(ddTbl, saup, chart, yuhyung, ymdRange.Item1, ymdRange.Item2)
            End If
        End If
        If ddList.Count > 0 Then
            ' The first record for each code is kept in list order, so codes X, Y, X give X (the
            ' first one) and Y.
            ddList = ddList.GroupBy(Function(x) x.code).
                Select(Function(g) g.First).ToList()
        End If

        For Each dd In ProcessDdList(ddList)
            Yield dd
        Next
    End Function

    Public Function GetSymdEymd() As (String, String)
        Dim startYmd = ""
        Dim endYmd = ""
        ' "1" is passed for isIbwon and "2" otherwise. An empty tempYmd leaves both ends empty,
        ' which GetSkNames treats as no range.
        Dim tempYmd As String = mod제증명.prevYmdSeek(saup,
                                            If(isIbwon, "1", "2"),
                                            chart,
                                            yuhyung,
                                            ymd,
                                            Itch.fymd,
                                            hanbang,
                                            "")
        If tempYmd <> "" Then
            If isIbwon Then
                startYmd = Left(tempYmd, 6) & "01"
                ' Day 31 closes every month, so "20120515" gives "20120501" to "20120531".
                endYmd = Left(tempYmd, 6) & "31"
            Else
                ' The dates are compared as strings. "20140203" gives that single day, but with
                ' Setup176 not "Y", "20120515" gives its whole month.
                If UCase(WSREC.Setup176) = "Y" Or Trim(tempYmd) >= "20130701" Then
                    startYmd = tempYmd
                    endYmd = tempYmd
                Else
                    startYmd = Left(tempYmd, 6) & "01"
                    endYmd = Left(tempYmd, 6) & "31"
                End If
            End If
        End If
        Return (startYmd, endYmd)
    End Function

    Private Iterator Function ProcessDdList(ddList As List(Of DdModel)) As IEnumerable(Of DdModel)
        Dim prevYmd As String = ""
        For Each dd As DdModel In ddList
            Dim ymd = dd.ymd
            ' Converts the first item and any item sharing the first item's ymd. With ymds A,
            ' A, B, B, items 1 and 2 are converted.
            If prevYmd = "" OrElse prevYmd = ymd Then
                dd.myung = New ConvertLogic(Me, dd).GetConvertMyung()
                Yield dd
            Else
                Yield dd
            End If
            ' prevYmd is set only from the first record. If that record's ymd is empty, prevYmd
            ' stays empty and every record is converted.
            If prevYmd = "" Then prevYmd = ymd
        Next
    End Function
End Class
