''' <summary>
''' Each right holds "1" or "0"; an unset flag returns Nothing unless All is "1".
''' </summary>
Public Class CerAuth
    ''' <summary>
    ''' The backing fields keep whatever string is assigned, with no check that it is "1" or "0";
    ''' the getters below read them only while All is not "1".
    ''' </summary>
    Dim _read As String
    Dim _insert As String
    Dim _delete As String
    Dim _print As String  '출력

    ''' <summary>
    ''' Only the exact string "1" turns the override on; if All is Nothing, VB compares it as an
    ''' empty string, so each getter returns its stored flag instead of throwing.
    ''' </summary>
    Private _All As String
    Public Property All() As String
        Get
            Return _All
        End Get
        Set(ByVal Value As String)
            ' Setting All leaves the stored flags untouched, so changing All back from "1" brings
            ' the earlier values back.
            _All = Value
        End Set
    End Property
    Public Property Read() As String

        Get

            ' All = "1" overrides the stored flag, so a stored "0" is ignored while All is "1".
            If (All = "1") Then
                Return "1"
            Else
                Return _read
            End If
        End Get

        Set(ByVal Value As String)
            _read = Value
        End Set
    End Property

    Public Property Insert() As String
        Get
            ' Example: with Insert set to "0" and All set to "1", this getter returns "1".
            If (All = "1") Then
                Return "1"
            Else
                Return _insert
            End If
        End Get
        Set(ByVal Value As String)
            _insert = Value
        End Set

    End Property
    Public Property Delete() As String
        Get
            If (All = "1") Then
                Return "1"
            Else
                Return _delete
            End If
        End Get
        Set(ByVal Value As String)
            _delete = Value
        End Set
    End Property

    Public Property Print() As String
        Get
            If (All = "1") Then
                Return "1"
            Else
                Return _print
            End If
        End Get
        Set(ByVal Value As String)
            _print = Value
        End Set
    End Property
End Class
