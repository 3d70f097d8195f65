Imports pelnodexModCommon
Imports pelnodexCalculateStructure.clsCalculateStructure

Public Class JsReopository

    ''' <summary>
    ''' Reads js_etc4 and js_etc5 of the record in jsTbl, within database dbName, that matches saup,
    ''' chart, yuhyung, the exact ymd and skCode. Each value is passed through modCommon.SqlStr
    ''' before being added.
    ''' </summary>
    Public Shared Function GetSkJsModel(ByVal dbName As String, ByVal jsTbl As String, ByVal skCode As String, ByVal saup As String, ByVal chart As String, ByVal yuhyung As String, ByVal ymd As String) As jsRecord
        Return JsData.GetModel(dbName, jsTbl, "js_etc4, js_etc5",
                               $"
            AND js_saup = '{modCommon.SqlStr(saup, 0)}'
            AND js_chart = '{modCommon.SqlStr(chart, 0)}'
            AND js_yuhyung = '{modCommon.SqlStr(yuhyung, 0)}'
            AND js_ymd = '{modCommon.SqlStr(ymd, 0)}'
            AND js_skcode = '{modCommon.SqlStr(skCode, 0)}'")
    End Function
End Class
