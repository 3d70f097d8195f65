' Formats a typed code, called with the code and giving the formatted one.
Public Delegate Function SkCodeFunc(Of T, TResult)(code As T) As TResult

''' <summary>
''' Formats a diagnosis code typed in the text-area overlay of Frm제증명 by the rule of FrmSkcode.MakeSkCode
''' (a dot after the third character, upper case).
''' </summary>
Public Class SkCodeFormatter
    Public Property Source As String

    Public Function FormatSkCode(code As String) As String
        Return FrmSkcode.MakeSkCode(code)
    End Function
End Class
