' Reads a birth date or birth time from the certificate sheet. FormAttrSeek is asked about the
' attribute code for the current form and version, and on success the cell at Row, Col is read
' through Form.ExtractNumber, so Sheet and Form must be set first.
Imports DevComponents.DotNetBar.SuperGrid
Imports DevComponents.DotNetBar
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType

Partial Public Class Frm제증명
    Inherits DevComponents.DotNetBar.OfficeForm

    Partial Friend NotInheritable Class AttrSheetReader

        Public Row As Integer
        Public Col As Integer
        Public Sheet As SheetView
        Public Form As Frm제증명

        ''' -----------------------------------------------------------------------------
        ''' <summary>
        ''' Form에 기록된 Attribute 값을 추출하여 변환
        ''' </summary>
        ''' <param name="Attrcode">Attribute code</param>
        ''' <returns>코드에 따라서 외부영역값 리턴</returns>
        ''' -----------------------------------------------------------------------------
        Friend Function GetAttributeValue(ByVal Attrcode As String) As String

            Dim sReturnValue As String = ""

            Dim TempCode As String = Attrcode

            Dim arrTemp As String = ""
            Dim sOption As String = ""
            Dim bolFlag As Boolean = False

            ' An empty string is returned when the seek fails or the code is neither of the two
            ' handled ones.
            If mod제증명.FormAttrSeek(mod제증명.CertAttrRecord.Form, mod제증명.CertAttrRecord.Version, TempCode, arrTemp, Row, Col, sOption, bolFlag, "") = True Then

                Dim sData As String = Form.ExtractNumber(Trim(Sheet.Cells(Row, Col).Value & ""))

                If Attrcode = "dt출생일" Then
                    sReturnValue = sData
                ElseIf Attrcode = "dt출생시간" Then

                    ' More than four digits means a full date-time, so the raw cell is parsed with
                    ' CDate, which throws on non-date text.
                    If sData.Length > 4 Then
                        Dim dtValue As DateTime

                        dtValue = CDate(Sheet.Cells(Row, Col).Value)

                        sReturnValue = dtValue.Hour.ToString("00") & dtValue.Minute.ToString("00") & "00"

                    Else
                        ' Shorter input is taken as hours and minutes, e.g. "0930" becomes
                        ' "093000".
                        sReturnValue = sData & "00"

                    End If

                End If
            End If

            Return sReturnValue

        End Function

    End Class

End Class
