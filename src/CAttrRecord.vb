''' <summary>
''' Value-type record that carries one Double, a Date (Birth), two Booleans, an Integer (HideHeight)
''' and many String fields, with blank lines setting off the fields from Saup through AttrName, a
''' large middle block, and the free slots Etc1 to Etc5. Because it is a Structure, each assignment
''' or pass by value copies every field. Unset String fields start as Nothing, Booleans as False and
''' numbers as zero, so readers must handle empty fields.
''' </summary>
Public Structure CAttrRecord
    Public Auto As Double

    Public Saup As String
    Public Form As String
    Public Version As String
    Public FormName As String
    Public AttrCode As String
    Public AttrName As String

    Public Num As String
    Public Chart As String
    Public Yuhyung As String
    Public Suname As String
    Public Jumin As String
    Public Birth As Date
    Public Age As String
    Public Sex As String
    Public Tel As String
    Public HpTel As String
    Public Post As String
    Public Juso As String
    Public PiboName As String
    Public PiboJumin As String
    Public BoKiho As String
    Public BoMyung As String
    Public Jongbl As String
    Public Yongdo As String
    Public Ymd As String
    Public Balhang As String
    Public Ibymd As String
    Public Teymd As String
    Public Jinchal As String
    Public Meonheo As String
    Public License As String
    Public DoctorName As String
    Public DoctorName_Eng As String
    Public DoctorMyung As String
    Public DoctorKind As String
    Public Kwamok As String
    Public KwamokName As String
    Public Jinchal2 As String
    Public Meonheo2 As String
    Public License2 As String
    Public DoctorName2 As String
    Public Kwamok2 As String
    Public KwamokName2 As String
    Public DocJong As String
    Public Yoyangkiho As String
    Public SaupNo As String
    Public HosName As String
    Public Daepyo As String
    Public HosPost As String
    Public HosJuso As String
    Public HosTel As String
    Public HosFax As String
    Public HosEmail As String
    Public BacksidePrint As Boolean
    Public Acceptno As String
    Public SagoYmd As String
    Public JungNo As String
    Public JikinVisible As Boolean
    Public HideHeight As Integer

    Public Etc1 As String
    Public Etc2 As String
    Public Etc3 As String
    Public Etc4 As String
    Public Etc5 As String
End Structure
