''' <summary>
''' Plain data holder for one birth record, carrying mother and baby identifiers, names, birth date
''' and time, sex, category and an integer sequence number.
''' </summary>
Public Class BirthInfoModel
    Public Property BalYmd As String
    Public Property MotherJumin As String
    Public Property MotherName As String
    Public Property BabyJumin As String
    Public Property BabyName As String
    Public Property BabyBirthday As String
    Public Property BabySex As String
    Public Property BabyGubun As String
    Public Property BabySeq As Integer
    Public Property BabyBirthTime As String
    Public Property Jinchal As String
End Class
