Imports pelnodexModCommon

Public Class DdRepository
    ''' <summary>
    ''' Returns the selected columns for one saup, chart and yuhyung, limited to dd_gubun 'C' and to
    ''' an inclusive dd_ymd range. The dates are compared as strings, so the bounds must match the
    ''' stored format.
    ''' </summary>
    Public Shared Function GetSkDdList(ByVal ddtbl As String, ByVal saup As String, ByVal chart As String, ByVal yuhyung As String, ByVal symd As String, ByVal eymd As String) As List(Of DdModel)
        Return DdData.GetList(ddtbl, "dd_saup, dd_chart, dd_yuhyung, dd_ymd, dd_code, dd_myung",
                              $"
AND dd_saup = '{modCommon.SqlStr(saup, 0)}' 
AND dd_chart = '{modCommon.SqlStr(chart, 0)}' 
AND dd_yuhyung = '{modCommon.SqlStr(yuhyung, 0)}' 
AND dd_ymd >= '{modCommon.SqlStr(symd, 0)}'
AND dd_ymd <= '{modCommon.SqlStr(eymd, 0)}'
AND dd_gubun = 'C' 
ORDER BY dd_ymd, dd_dup ")
    End Function
    ''' <summary>
    ''' Returns all columns for a chart across every saup, newest first. The date range is applied
    ''' only when symd and eymd are both non-empty; if either is blank, all dates are returned.
    ''' </summary>
    Friend Shared Function GetDiseaseHistorys(ByVal ddTbl As String, ByVal chart As String, ByVal symd As String, ByVal eymd As String) As List(Of DdModel)
        Return DdData.GetList(ddTbl, "*",
                              $"
AND dd_chart = '{modCommon.SqlStr(chart, 0)}'
AND dd_gubun = 'C' " + If(symd <> "" AndAlso eymd <> "",
$"
AND dd_ymd >= '{modCommon.SqlStr(symd, 0)}'
AND dd_ymd <= '{modCommon.SqlStr(eymd, 0)}'", "") + $"
ORDER BY dd_ymd DESC, dd_saup, dd_weibgu, dd_yuhyung, dd_jinchal, dd_gubun DESC, dd_dup")
    End Function
End Class
