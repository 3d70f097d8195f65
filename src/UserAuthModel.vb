''' <summary>
''' Holds one user's permission settings for one program as strings, with old and new permission
''' values and audit fields. The constructor calls uaRecordClear, which can also be called later to
''' reuse the instance. It sets Index to "1" and ProSeq to "0", the integer 0 converted to text, and
''' empties the other text fields. proAuth gets seven slots: index 0 stays Nothing and 1 through 6
''' hold "0".
''' </summary>
Public Class UserAuthModel
    Public Property Index As String
    Public Property User As String
    Public Property ProCode As String
    Public Property ProMyung As String
    Public Property ProSeq As String
    Public Property Auth As String
    Public Property Search As String
    Public Property Insert As String
    Public Property Update As String
    Public Property Delete As String
    Public Property Printed As String
    Public Property Etc1 As String
    Public Property Etc2 As String
    Public Property Etc3 As String
    Public Property proAuth As String()
    Public Property newAuth As String
    Public Property oldAuth As String
    Public Property Ymd As String
    Public Property Gubun As String
    Public Property InUser As String
    'ua type class
    Public Sub New()
        uaRecordClear()
    End Sub

    Public Sub uaRecordClear()
        Index = "1"
        User = ""
        ProCode = ""
        ProMyung = ""
        ProSeq = 0
        Auth = "" : Search = "" : Insert = "" : Update = "" : Delete = "" : Printed = "" : InUser = ""
        Etc1 = "" : Etc2 = "" : Etc3 = ""
        For j = 1 To 6
            ReDim Preserve proAuth(j)
            proAuth(j) = "0"
        Next
        newAuth = "" : oldAuth = ""
        Ymd = "" : Gubun = ""
    End Sub
End Class
