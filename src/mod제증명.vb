' Shared state and database helpers for the certificate program. Lookups such as InjukSeek
' (patient) and JinchalInfoSeek (doctor) run string-built MySQL queries through My_SELECT on
' DbConnection, escaping every literal with SqlText, and copy the first matching row into the
' module-wide CertAttrRecord buffer that forms read afterwards. pInfoClear, hInfoClear and
' InjukStructClear reset parts of that buffer, so callers clear before seeking when stale values
' must not survive a miss. The download routines read definitions from a separate connection's
' "certification" database and write them into the local tables with My_EXECUTE. Smaller helpers
' adjust FarPoint spread cells, decode permission rows and work out per-chart history table names.
Imports pelnodexModCommon
Imports pelnodexModCommon.IbwonRegistry
Imports pelnodexModCommon.modCommon
Imports pelnodexModCommon.ItData
Imports pelnodexModComSpread.modComSpread
Imports System.IO
Imports System.Text
Imports FarPoint.Win
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.Controls
Imports DevComponents.Editors.DateTimeAdv

Module mod제증명

    Property AllAuth As String()  '//권한정보
    Public ReadAuth As String()
    Public InsertAuth As String()
    Public DeleteAuth As String()
    Public PrintAuth As String()

    ''' <summary>
    ''' Win32 WM_CLOSE message id (0x0010), kept as a Short so it can be passed to window-message
    ''' calls.
    ''' </summary>
    Public Const WM_CLOSE As Short = 16
    Public tLMargin As Double
    Public tRMargin As Double
    Public tTMargin As Double
    Public tBMargin As Double
    Public tOrientation As String
    Public tZoomFactor As Single
    Public tSmartPrint As Boolean
    Public vModal As Short
    Public LoadingHwnd As Integer

    ''' <summary>
    ''' Buffer for a signing certificate choice. The ID, password and DN strings plus an index and
    ''' two flags are reset together by certRecordClear.
    ''' </summary>
    Public Structure EMRCertRecord
        Dim certID As String
        Dim certPass As String
        Dim certDN As String
        Dim certIndex As Short
        Dim certYes As Boolean
        Dim certSave As Boolean
    End Structure
    Public certR As EMRCertRecord
    ''' <summary>
    ''' Resets every field of the passed record, strings to "" and numbers and flags to zero or
    ''' False. It works on the ByRef argument, which may be the module-level certR or any other
    ''' instance.
    ''' </summary>
    Public Sub certRecordClear(ByRef certR As EMRCertRecord)
        With certR
            .certID = ""
            .certPass = ""
            .certDN = ""
            .certIndex = 0
            .certYes = False
            .certSave = False
        End With
    End Sub

    ''' <summary>
    ''' Field set for a diagnosis-style certificate. Every member is a String, including dates, age
    ''' and sex, so callers format and parse values themselves.
    ''' </summary>
    Public Structure JindanRecord
        Dim ChartNum As String  '차트번호
        Dim Yuhyung As String   '유형
        Dim YeonNo As String    '접수번호
        Dim Suname As String    '수진자명
        Dim BalbyungYmd As String ' 발병일
        Dim JindanYmd As String  '확진일
        Dim BalHangYmd As String '발행일자
        Dim Jumin As String '주민번호
        Dim Birth As String '생년월일
        Dim Juso As String '주소
        Dim Post As String '우편번호
        Dim Sex As String '성별
        Dim Nai As String '나이
        Dim Tel As String  '연락처
        Dim CoSangValue As String '근로자 상해지수(요양급여신청서(상해)
        Dim CoSangSeq As String '근로자 상해지수 순번
        Dim SangMyung As String '상병명(상해)
        Dim SangCode As String  ' 상병코드(상해)
        Dim SoGyeon As String '소견
        Dim Bigo As String '비고
        Dim DoctorNum As String '의사면허번호
        Dim DoctorName As String '의사성명
        Dim Yongdo As String  '용도
    End Structure

    ''' <summary>
    ''' Holds the three setting strings that CertSetLoad fetches from baselist, one per stamp or
    ''' number-masking option.
    ''' </summary>
    Public Structure CerSetListRecord
        Dim wonbonSetList As String
        Dim juminSetList As String
        Dim hosJikSetList As String
    End Structure
    Public CerSetList As CerSetListRecord

    ''' <summary>
    ''' Logged-in user record for this module; AdminCheck reads its ID to look up the member's part
    ''' code.
    ''' </summary>
    Friend CerUserRecord As pelnodexVarSetup.clsVarSetup.userRecord = New pelnodexVarSetup.clsVarSetup.userRecord

    Private Declare Function GetPrivateProfileString Lib "kernel32" Alias "GetPrivateProfileStringA" (ByVal lpApplicationName As String, ByVal lpKeyName As String, ByVal lpDefault As String, ByVal lpReturnedString As StringBuilder, ByVal nSize As Integer, ByVal lpFileName As String) As Integer

    ''' <summary>
    ''' Escapes a value for use inside a single-quoted MySQL literal with MySqlHelper.EscapeString.
    ''' Nothing becomes "", so callers can pass unset strings without a null check. Every query in
    ''' this module wraps user-supplied text in this call before concatenating it.
    ''' </summary>
    Private Function SqlText(ByVal value As String) As String
        If value Is Nothing Then Return ""
        Return MySql.Data.MySqlClient.MySqlHelper.EscapeString(value)
    End Function

    ''' <summary>
    ''' Resets the attribute record field by field. MultiLine, BaseText, Xpoint, YPoint, Width and
    ''' Height are not touched, so they keep whatever the record held before.
    ''' </summary>
    Public Sub FAttrRecordClear(ByRef faR As FAttrRecord)
        With faR
            .Form = ""
            .FormName = ""
            .Version = ""
            .Seq = 0
            .AttrCode = ""
            .AttrName = ""
            .Type = ""
            .Enc = ""
            .Value = ""
            .Row = 0
            .Col = 0
            .Size = 0
            .MaxRows = 0
            .XmlIndex = 0
            .Items = ""
            .Idx = ""
        End With
    End Sub
    ''' <summary>
    ''' One form attribute: its form, version and sequence, its code, name, type and encoding, its
    ''' value, and its placement on the sheet (Row, Col, Size, MaxRows) or in the XML (XmlIndex).
    ''' </summary>
    Public Structure FAttrRecord
        Dim Form As String
        Dim FormName As String
        Dim Version As String
        Dim Seq As Integer
        Dim AttrCode As String
        Dim AttrName As String
        Dim Type As String
        Dim Enc As String
        Dim Value As String
        Dim Row As Long
        Dim Col As Long
        Dim Size As Long
        Dim MaxRows As Long
        Dim XmlIndex As Long
        Dim MultiLine As String
        Dim Items As String
        Dim Idx As String
        Dim BaseText As String
        Dim Xpoint As String
        Dim YPoint As String
        Dim Width As String
        Dim Height As String
    End Structure
    ''' <summary>
    ''' Position of the cell currently being edited through a floating text box, and where that box
    ''' is placed (NewTop, NewLeft).
    ''' </summary>
    Public Structure TextCellRecord
        Dim TxtCellRow As Integer
        Dim TxtCellCol As Integer
        Dim NewTop As Integer
        Dim NewLeft As Integer
    End Structure
    Friend TxtCellRecord As TextCellRecord = New TextCellRecord
    ''' <summary>
    ''' Zeroes the cell position and box placement and empties the text box. The record is ByRef, so
    ''' the caller's own instance is reset.
    ''' </summary>
    Public Sub TextCellClear(ByRef TxtCellRecord As TextCellRecord, TxtTextArea As TextBox)
        TxtCellRecord.TxtCellRow = 0
        TxtCellRecord.TxtCellCol = 0
        TxtCellRecord.NewTop = 0
        TxtCellRecord.NewLeft = 0
        TxtTextArea.Text = ""
    End Sub
    ''' <summary>
    ''' Module-wide buffer that the patient and doctor lookups fill and the certificate forms read.
    ''' Because it is shared, one lookup's values stay until another lookup or a clear routine
    ''' overwrites them.
    ''' </summary>
    Public CertAttrRecord As CAttrRecord
    ''' <summary>
    ''' Clears the patient-side fields (identity, contact, insurance, admission dates and display
    ''' settings). Doctor and hospital fields are left for hInfoClear.
    ''' </summary>
    Public Sub pInfoClear()
        With CertAttrRecord
            .Auto = 0
            .Num = ""
            .Chart = ""
            .Yuhyung = ""
            .Suname = ""
            .Jumin = ""
            ' Birth is a date type, so Nothing resets it to the default date rather than to an
            ' empty string.
            .Birth = Nothing
            .Age = ""
            .Sex = ""
            .Tel = ""
            .HpTel = ""
            .Post = ""
            .Juso = ""
            .PiboName = ""
            .PiboJumin = ""
            .BoKiho = ""
            .BoMyung = ""
            .Jongbl = ""
            .Ymd = ""
            .Balhang = ""
            .Ibymd = ""
            .Teymd = ""
            .HideHeight = 0
            .JikinVisible = False
        End With
    End Sub
    ''' <summary>
    ''' Clears the doctor and hospital fields, including the second-doctor set. Patient fields are
    ''' untouched.
    ''' </summary>
    Public Sub hInfoClear()
        With CertAttrRecord
            .Saup = ""
            .Jinchal = ""
            .Meonheo = ""
            .License = ""
            .DoctorName = ""
            .DoctorName_Eng = ""
            .Kwamok = ""
            .KwamokName = ""
            .Jinchal2 = ""
            .Meonheo2 = ""
            .License2 = ""
            .DoctorName2 = ""
            .Kwamok2 = ""
            .KwamokName2 = ""
            .DocJong = ""
            .Yoyangkiho = ""
            .SaupNo = ""
            .HosName = ""
            .Daepyo = ""
            .HosPost = ""
            .HosJuso = ""
            .HosTel = ""
            .HosFax = ""
            .HosEmail = ""
        End With
    End Sub

    ''' <summary>
    ''' Returns the index of the first combo item that matches SeekText after trimming. When IDigit
    ''' is above zero, only the slice Mid(item, sDigit, IDigit) is compared, e.g. item "05 Office"
    ''' with sDigit 1 and IDigit 2 compares "05".
    ''' </summary>
    Function ComboIndexSeek(Combo As ComboBox, SeekText As String, Optional sDigit As Integer = 0, Optional IDigit As Integer = 0) As String
        Dim Index As Integer

        ' A blank search returns 0, the same result as a match on the first item, so callers
        ' cannot tell a miss from a first-item hit.
        If Trim(SeekText) = "" Then
            ComboIndexSeek = 0
            Exit Function
        End If

        With Combo
            For Index = 0 To .Items.Count - 1
                If IDigit > 0 Then
                    ' The slice is not trimmed, only SeekText is, so padded item text must line up
                    ' exactly with sDigit.
                    If Mid(.Items(Index), sDigit, IDigit) = Trim(SeekText) Then
                        ComboIndexSeek = Index
                        Exit Function
                    End If
                Else
                    If Trim(CStr(.Items(Index))) = Trim(SeekText) Then
                        ComboIndexSeek = Index
                        Exit Function
                    End If
                End If
            Next
        End With

        ' No match also falls back to index 0.
        ComboIndexSeek = 0 ' Not Find : Index = 0 
    End Function

    Friend JinryoYmd As String
    ''' <summary>
    ''' Loads the doctor valid on date Ymd into CertAttrRecord and returns True, or False with the
    ''' record untouched when none qualifies. Dates are 8-digit yyyyMMdd strings compared as text,
    ''' which orders them correctly.
    ''' </summary>
    Function JinchalInfoSeek(ByVal Jinchal As String, ByVal Ymd As String) As Boolean
        '//의사 사업자번호 검색
        Dim Tb As DataTable = Nothing
        Dim Rs As DataRow
        Dim SqlStr As String = ""

        SqlStr = " SELECT * FROM doctor "
        SqlStr &= " WHERE doctor_code = '" & SqlText(Jinchal) & "' "
        ' A doctor row qualifies either when it has no stop date (doctor_jungji empty) and started
        ' on or before Ymd, or when it has a stop date and Ymd lies between doctor_ymd and
        ' doctor_jungji inclusive.
        SqlStr &= " AND (( doctor_jungji = '' AND doctor_ymd <= '" & SqlText(Ymd) & "' ) "
        SqlStr &= " OR ( doctor_jungji <> '' AND doctor_ymd <= '" & SqlText(Ymd) & "' AND doctor_jungji >= '" & SqlText(Ymd) & "' )) "
        ' Newest start date first, so Rows(0) is the most recent qualifying entry when one code
        ' has several periods.
        SqlStr &= " ORDER BY doctor_ymd DESC "

        Tb = My_SELECT(DbConnection, SqlStr, WSREC.DBDir)
        If Tb.Rows.Count = 0 Then
            Tb = Nothing
            Return False
        End If

        Rs = Tb.Rows(0)
        CertAttrRecord.Saup = Trim(Rs("doctor_saup") & "")
        CertAttrRecord.DocJong = Trim(Rs("doctor_jong") & "")
        CertAttrRecord.DoctorName = Trim(Rs("doctor_name") & "")
        CertAttrRecord.DoctorName_Eng = Trim(Rs("doctor_etc5") & "")  '현자명
        CertAttrRecord.DoctorMyung = Trim(Rs("doctor_myung") & "")  ' 의원명
        CertAttrRecord.Meonheo = Trim(Rs("doctor_meonheo") & "")  ' 의사면허
        CertAttrRecord.License = Trim(Rs("doctor_etc4") & "")
        CertAttrRecord.Kwamok = Trim(Rs("doctor_kwamok") & "")
        CertAttrRecord.DoctorKind = Trim(Rs("doctor_kind") & "")
        ' The department name is found in the kt code table under prefix "16" plus the department
        ' code, e.g. department "01" looks up kt_code "1601"; ktSeek returns "" when absent.
        CertAttrRecord.KwamokName = ktSeek("16" & CertAttrRecord.Kwamok)

        Tb = Nothing
        Return True
    End Function

    ''' <summary>
    ''' Returns the trimmed kt_myung for an exact kt_code, or "" when no row exists. Callers build
    ''' the code as a two-character group prefix plus the item code.
    ''' </summary>
    Function ktSeek(ByVal Code As String)
        '//ktsSeek
        Dim Tb As DataTable = Nothing
        Dim SqlStr As String = ""

        SqlStr = " SELECT * FROM kt "
        SqlStr &= " WHERE kt_code = '" & SqlText(Code) & "' "

        Tb = My_SELECT(DbConnection, SqlStr, WSREC.DBDir)
        If Tb.Rows.Count = 0 Then
            Tb = Nothing
            Return ""
        End If

        ktSeek = Trim(Tb.Rows(0)("kt_myung") & "")
        Tb = Nothing
    End Function

    ''' <summary>
    ''' Clears the patient identity, contact, doctor code and insurance fields of CertAttrRecord, a
    ''' narrower set than pInfoClear.
    ''' </summary>
    Private Sub InjukStructClear()
        With CertAttrRecord
            .Chart = ""
            .Yuhyung = ""
            .Suname = ""
            .Jumin = ""
            .Age = ""
            .Birth = Nothing
            .Post = ""
            .Juso = ""
            .Tel = ""
            .HpTel = ""
            .Jinchal = ""
            .PiboName = ""
            .PiboJumin = ""
            .BoKiho = ""
            .BoMyung = ""
        End With
    End Sub

    ''' <summary>
    ''' Fills CertAttrRecord with the patient for a chart number from the wj (patient) and bh
    ''' (insurance) tables. When no row matches, it returns without changing the record, so any
    ''' earlier patient's values remain.
    ''' </summary>
    Sub InjukSeek(ByVal Chart As String, ByVal Yuhyung As String, Optional Jinchal As String = "", Optional ChkHpTel As Boolean = False, Optional JinryoIbymd As String = "")
        '//환자 정보를 구한다.
        Dim Tb As DataTable = Nothing
        Dim Rs As DataRow
        Dim SqlStr As String = ""
        Dim tempIbymd As String = ""
        Dim tempTeymd As String = ""

        SqlStr = " SELECT wj_chart, bh_yuhyung, bh_piboname, bh_pibojumin, bh_saupkiho, bh_jongbl, bh_jungno, "
        ' Decryptsql builds decrypting column expressions aliased bhpibojumin and wjjumin; those
        ' aliases are what DecryptValue reads below, together with each table's enctype column.
        SqlStr &= Decryptsql("bh_pibojumin", "bhpibojumin") & " , " & Decryptsql("wj_jumin", "wjjumin") & " , "
        SqlStr &= " wj_birthday, wj_tel, wj_hptel, wj_post, wj_bunji, wj_juso, wj_suname, wj_csuname, wj_jinchal, wj_enctype, bh_enctype, bh_sagoymd, bh_acceptno  FROM wj, bh "
        SqlStr &= " WHERE wj_chart = bh_chart AND wj_chart = '" & SqlText(Chart) & "' "
        ' A blank Yuhyung leaves the insurance type open, so the newest bh row by bh_chymd wins
        ' across all types.
        If Trim(Yuhyung) <> "" Then
            SqlStr &= " AND bh_yuhyung = '" & SqlText(Yuhyung) & "'"
        End If
        SqlStr &= " ORDER BY bh_chymd DESC "

        Tb = My_SELECT(DbConnection, SqlStr, WSREC.DBDir)
        If Tb.Rows.Count = 0 Then
            Tb = Nothing
            Exit Sub
        End If

        Rs = Tb.Rows(0)
        CertAttrRecord.Chart = Trim(Rs("wj_chart") & "")
        CertAttrRecord.Yuhyung = Trim(Rs("bh_yuhyung") & "")

        ' The wj_csuname column takes priority; wj_suname is used only when it is blank.
        CertAttrRecord.Suname = Trim(Rs("wj_csuname") & "")
        If CertAttrRecord.Suname = "" Then
            CertAttrRecord.Suname = Trim(Rs("wj_suname") & "")
        End If

        CertAttrRecord.Jumin = DecryptValue(Trim(Rs("wjjumin") & ""), Trim(Rs("wj_enctype") & ""))
        ' Age is the first three characters of NaiGaesan's result for today and the decrypted
        ' registration number, converted with Val, so any non-digit suffix is dropped.
        CertAttrRecord.Age = Val(Left(NaiGaesan(Date.Now.ToString("yyyyMMdd"), CertAttrRecord.Jumin), 3))
        ' The stored birthday is checked by formatting it as 0000-00-00, e.g. a yyyyMMdd value
        ' becomes yyyy-MM-dd, before being parsed exactly; blank or invalid values give Nothing.
        If IsDate(Format(Val(Trim(Rs("wj_birthday") & "")), "0000-00-00")) Then
            CertAttrRecord.Birth = DateTime.ParseExact(Rs("wj_birthday") & "", "yyyyMMdd", System.Globalization.CultureInfo.CurrentCulture)
        Else
            CertAttrRecord.Birth = Nothing
        End If
        CertAttrRecord.Post = Trim(Rs("wj_post") & "")
        If CertAttrRecord.Post <> "" Then
            ' Six-digit postal codes get a dash after the third digit, e.g. "123456" becomes
            ' "123-456"; other lengths are kept as stored.
            If CertAttrRecord.Post.Length = 6 Then
                CertAttrRecord.Post = Left(CertAttrRecord.Post, 3) & "-" & Mid(CertAttrRecord.Post, 4, 3)
            End If
        End If
        CertAttrRecord.Juso = Trim(Rs("wj_juso") & "")

        Dim strTel As String = Trim(Rs("wj_tel") & "")
        Dim strHpTel As String = Trim(Rs("wj_hptel") & "")

        ' With ChkHpTel set, a home number that fails TelNumericCheck (blank or containing
        ' letters) is replaced by the mobile number; HpTel always keeps the mobile number.
        CertAttrRecord.Tel = If(ChkHpTel AndAlso Not TelNumericCheck(strTel), strHpTel, strTel)

        CertAttrRecord.HpTel = strHpTel
        ' The seventh character of the registration number decides sex: an odd digit gives 남,
        ' anything else (even digit, letter or a value too short) gives 여.
        Select Case Mid(CertAttrRecord.Jumin, 7, 1)
            Case "1", "3", "5", "7", "9"
                CertAttrRecord.Sex = "남"
            Case Else
                CertAttrRecord.Sex = "여"
        End Select
        ' A doctor code passed by the caller overrides the one stored with the patient.
        If Jinchal <> "" Then
            CertAttrRecord.Jinchal = Jinchal
        Else
            CertAttrRecord.Jinchal = Trim(Rs("wj_jinchal") & "")
        End If

        CertAttrRecord.PiboName = Trim(Rs("bh_piboname") & "")
        ' Jongbl is set only for type "05", where the stored value gets "종" appended, e.g. "1"
        ' becomes "1종"; for other types it keeps its previous value.
        Select Case CertAttrRecord.Yuhyung
            Case "05"
                CertAttrRecord.Jongbl = Trim(Rs("bh_jongbl") & "") & "종"
        End Select
        CertAttrRecord.JungNo = Trim(Rs("bh_jungno") & "")
        CertAttrRecord.PiboJumin = DecryptValue(Trim(Rs("bhpibojumin") & ""), Trim(Rs("bh_enctype") & ""))
        CertAttrRecord.BoKiho = Trim(Rs("bh_saupkiho") & "")
        ' Admission and discharge dates come from ItSearch; when it reports no data both are set
        ' to "".
        If ItSearch(CertAttrRecord.Chart, tempIbymd, tempTeymd, JinryoIbymd) = True Then
            CertAttrRecord.Ibymd = tempIbymd
            CertAttrRecord.Teymd = tempTeymd
        Else
            CertAttrRecord.Ibymd = ""
            CertAttrRecord.Teymd = ""
        End If

        CertAttrRecord.Acceptno = Trim(Rs("bh_acceptno") & "")
        CertAttrRecord.SagoYmd = Trim(Rs("bh_sagoymd") & "")   ' 사고일  + 2015.12.28 심평원 EDI  KIV체크용
        Tb = Nothing

        ''///일용직이면 보험자명 대신 회사명을 보낸다.
        If CertAttrRecord.BoKiho <> "" Then
            ' When the insurance holder code is set, the business name from jh is used for
            ' BoMyung; with no jh row BoMyung is left as it was.
            SqlStr = " SELECT jh_saupmyung FROM jh "
            SqlStr &= " WHERE jh_saupkiho = '" & SqlText(Trim(CertAttrRecord.BoKiho)) & "' "

            Tb = My_SELECT(DbConnection, SqlStr, WSREC.DBDir)
            If Tb.Rows.Count > 0 Then
                Rs = Tb.Rows(0)
                CertAttrRecord.BoMyung = Trim(Rs("jh_saupmyung") & "")
            End If
            Tb = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Returns True when the number is numeric once spaces and ASCII punctuation are removed, e.g.
    ''' "(02) 123-4567" becomes "021234567" and passes; "" or text with letters or Hangul fails.
    ''' </summary>
    Public Function TelNumericCheck(Tel As String) As Boolean
        If Tel = "" Then Return False

        Dim Str1 As String = Tel.Replace(" ", "")

        Dim StartGigo As Integer
        ' These four ranges cover the ASCII symbol characters around digits and letters: 33–47,
        ' 58–64, 91–96 and 123–126.
        For StartGigo = 33 To 47
            Str1 = Str1.Replace(ChrW(StartGigo), "")
        Next
        For StartGigo = 58 To 64
            Str1 = Str1.Replace(ChrW(StartGigo), "")
        Next
        For StartGigo = 91 To 96
            Str1 = Str1.Replace(ChrW(StartGigo), "")
        Next
        For StartGigo = 123 To 126
            Str1 = Str1.Replace(ChrW(StartGigo), "")
        Next

        ' IsNumeric still accepts a few forms such as a leading sign removed above, so the result
        ' only means no letters or other characters remain.
        Return IsNumeric(Str1)
    End Function

    ''' <summary>
    ''' Returns True when the doctor valid on Ymd (same validity window as JinchalInfoSeek) has a
    ''' department code of "80" or above, and False when no doctor qualifies.
    ''' </summary>
    Function HanbangCheck(Jinchal As String, Ymd As String) As Boolean
        '///주어진 날짜현재 한방 진료과목이면 true
        Dim Tb As DataTable = Nothing
        Dim SqlStr As String = ""

        SqlStr = " SELECT doctor_kwamok FROM doctor "
        SqlStr &= " WHERE doctor_code = '" & SqlText(Jinchal) & "' "
        SqlStr &= " AND (( doctor_jungji = '' AND doctor_ymd <= '" & SqlText(Ymd) & "' ) "
        SqlStr &= " OR ( doctor_jungji <> '' AND doctor_ymd <= '" & SqlText(Ymd) & "' AND doctor_jungji >= '" & SqlText(Ymd) & "' )) "
        SqlStr &= " ORDER BY doctor_ymd DESC "

        Tb = My_SELECT(DbConnection, SqlStr, WSREC.DBDir)
        If Tb.Rows.Count = 0 Then
            Return False
        End If

        ' Text comparison: "81" and "9" both count as "80" or above, "23" does not.
        If Trim(Tb.Rows(0)("doctor_kwamok") & "") >= "80" Then
            Return True
        End If

        Tb = Nothing

        Return False
    End Function

    ''' <summary>
    ''' Reads the font setting string kept in ca_etc3 of the base ('1') attribute definition. It
    ''' returns "" for a blank code or when no base row has a non-empty setting.
    ''' </summary>
    Function GetFontInfo(attrCode As String) As String
        If String.IsNullOrWhiteSpace(attrCode) Then Return ""

        Dim Tb As DataTable = Nothing
        Dim SqlStr As String
        SqlStr = String.Format(
            vbCrLf & " SELECT ca_etc3 FROM certificateattr" &
            vbCrLf & " WHERE ca_attrcode = '{0}'" &
            vbCrLf & " AND ca_base = '1'" &
            vbCrLf & " AND ca_etc3 <> '' ", SqlText(attrCode))
        Tb = My_SELECT(DbConnection, SqlStr, WSREC.DBDir)
        If Tb.Rows.Count = 0 Then
            Tb = Nothing
            Return ""
        End If

        Return Trim(Tb.Rows(0)("ca_etc3") & "")
    End Function

    ''' <summary>
    ''' Applies a "useFont,size,bold" setting such as "True,12,True" to one cell: bold 12-point in
    ''' the cell's current font family. Nothing happens when the setting is blank or the sheet is
    ''' Nothing.
    ''' </summary>
    Sub FormAttrFont(sv As SheetView, font As String, row As Integer, col As Integer)
        If Not String.IsNullOrWhiteSpace(font) AndAlso sv IsNot Nothing Then
            Dim arr As String() = font.Split(","c)
            ' A setting with fewer than three parts is treated as "False,9,False", which takes the
            ' default-font branch below.
            If arr.Length < 3 Then
                arr = New String() {"False", "9", "False"}
            End If
            Dim useFont As Boolean = arr.ElementAt(0) = "True" ' inner font 사용
            ' Val turns a non-numeric size into 0, which the size check then skips, leaving the
            ' cell font as it was.
            Dim fontSize As Integer = CInt(Val(arr.ElementAt(1)))
            Dim fontBold As Boolean = arr.ElementAt(2) = "True"
            If useFont Then
                Dim style As FontStyle = If(fontBold, FontStyle.Bold, FontStyle.Regular)
                ' Only a positive size builds a new font; the family is kept from the cell.
                If fontSize > 0 Then
                    sv.Cells(row, col).Font = New Font(sv.Cells(row, col).Font.FontFamily, fontSize, style)
                End If
            Else
                ' When the custom font is off, the cell gets the font that CellX returns for the
                ' same position.
                Dim fo As Font = CellX(sv, row, col).Font
                sv.Cells(row, col).Font = fo ' 기본font
            End If
        End If
    End Sub

    ''' <summary>
    ''' Finds the sheet position of an attribute in one form version and returns True, passing the
    ''' name, row, column and type back through ByRef arguments. On a miss it returns False and
    ''' leaves every ByRef argument unchanged.
    ''' </summary>
    Function FormAttrSeek(ByVal Form As String, ByVal Version As String, ByVal AttrCode As String, ByRef AttrName As String, ByRef Row As Integer, ByRef Col As Integer, Optional ByRef dtype As String = "", Optional ByRef IndexExist As Boolean = False, Optional AttrIndex As String = "") As Boolean
        '//check해야 할 변수 form, version, attrcode indexexist   =>  attrname row col dtype
        Dim Tb As DataTable = Nothing
        Dim Rs As DataRow
        Dim SqlStr As String = ""

        FormAttrSeek = False

        SqlStr = " SELECT * FROM certificateformattr "
        SqlStr &= " WHERE cfa_attrcode = '" & SqlText(AttrCode) & "' "
        SqlStr &= " AND cfa_form = '" & SqlText(Form) & "' "
        SqlStr &= " AND cfa_version = '" & SqlText(Version) & "' "
        ' A blank AttrIndex leaves the index open, so the first row the database returns is used
        ' when one attribute appears under several indexes.
        If AttrIndex <> "" Then
            SqlStr &= " AND cfa_index = '" & SqlText(AttrIndex) & "' "
        End If

        Tb = My_SELECT(DbConnection, SqlStr, WSREC.DBDir)
        If Tb.Rows.Count = 0 Then
            Tb = Nothing
            Return False
        End If

        FormAttrSeek = True
        Rs = Tb.Rows(0)
        AttrName = Rs("cfa_attrname") & ""
        Row = Rs("cfa_row")
        Col = Rs("cfa_col")
        dtype = Trim(Rs("cfa_type") & "")
        ' IndexExist reports whether that row has a non-blank cfa_index, telling the caller that
        ' further indexed rows may exist.
        If Trim(Rs("cfa_index")) = "" Then
            IndexExist = False
        Else
            IndexExist = True
        End If

        Tb = Nothing
    End Function

    ''' <summary>
    ''' Returns a 1-point font with the cell's font name and style, keeping the family while
    ''' shrinking the size.
    ''' </summary>
    Function Font(sv As SheetView, row As Integer, col As Integer) As Font
        Return New Font(sv.Cells(row, col).Font.Name, 1, sv.Cells(row, col).Font.Style)
    End Function

    ''' <summary>
    ''' Sets Version to the newest active version of a form whose version string is today or
    ''' earlier; Version is left unchanged when none qualifies.
    ''' </summary>
    Sub FormVersionChk(Form As String, ByRef Version As String) 'connection멤버로
        Dim Tb As DataTable
        Dim Rs As DataRow
        Dim SqlStr As String

        SqlStr = " SELECT cf_version FROM certificateform "
        SqlStr &= " WHERE cf_form = '" & SqlText(Form) & "' "
        ' Versions are yyyyMMdd-style strings, so the text comparison picks versions effective by
        ' today, and cf_jungji '99991231' marks versions that have not been stopped.
        SqlStr &= " AND cf_version <= '" & Format(Date.Now, "yyyyMMdd") & "' "
        SqlStr &= " AND cf_jungji = '99991231' "
        SqlStr &= " ORDER BY cf_version DESC "

        Tb = My_SELECT(DbConnection, SqlStr, WSREC.DBDir)
        If Tb.Rows.Count = 0 Then
            Tb.Dispose()
            Exit Sub
        End If

        Rs = Tb.Rows(0)
        Version = Trim(Rs("cf_version") & "")

        Tb.Dispose()
    End Sub

    ''' <summary>
    ''' Returns the name from the doctor row with the newest start date for the code, whatever its
    ''' stop date, or "" when the code is unknown.
    ''' </summary>
    Function DoctorSeek(Code As String) As String
        Dim SqlStr As String = ""
        Dim Tb As DataTable = Nothing

        SqlStr = " SELECT doctor_name FROM doctor "
        SqlStr &= " WHERE doctor_code = '" & SqlText(Code) & "' "
        SqlStr &= " ORDER BY doctor_ymd DESC "

        Tb = My_SELECT(DbConnection, SqlStr, WSREC.DBDir)
        If Tb.Rows.Count = 0 Then
            Tb = Nothing
            Return ""
        End If

        DoctorSeek = Trim(Tb.Rows(0)("doctor_name") & "")
        Tb = Nothing
    End Function

    ''' <summary>
    ''' Sets the Text property of the passed control, late-bound, to the patient name for the chart;
    ''' on a miss the control's text is left unchanged.
    ''' </summary>
    Public Sub SuNameQuery(objtxt As Object, Chart As String)
        '//차트번호에 대한 수진자 성명을 얻는다.
        Dim Tb As DataTable = Nothing
        Dim Rs As DataRow
        Dim SqlStr As String = ""

        SqlStr = " SELECT wj_suname FROM wj "
        SqlStr &= " WHERE wj_chart = '" & SqlText(Chart) & "' "

        Tb = My_SELECT(DbConnection, SqlStr, WSREC.DBDir)
        If Tb.Rows.Count > 0 Then
            Rs = Tb.Rows(0)
            objtxt.Text = Trim(Rs("wj_suname") & "")
        End If
        Tb = Nothing
    End Sub

    ''' <summary>
    ''' Fills a combo-like object, late-bound, with an all-businesses entry followed by one entry
    ''' per distinct doctor business code, then selects the first entry.
    ''' </summary>
    Public Sub SaupGubunQuery(objSaup As Object)
        '//사업자 구분  objChart=> object , combo변수박는 것 object에서 할지, 외부에서 할지.
        Dim Tb As DataTable = Nothing
        Dim Rs As DataRow
        Dim SqlStr As String = ""

        SqlStr = " SELECT DISTINCT doctor_saup FROM doctor "
        SqlStr &= " ORDER BY doctor_saup ASC "

        Tb = My_SELECT(DbConnection, SqlStr, WSREC.DBDir)
        ' With no doctors the control is disabled and its existing items are left as they were.
        If Tb.Rows.Count = 0 Then
            Tb = Nothing
            objSaup.Enabled = False
            Exit Sub
        End If

        With objSaup.Items
            .Clear()
            ' The leading "00" lets ComboIndexSeek-style prefix matching treat the first entry as
            ' code 00.
            .Add("00 전   체")
            For Each Rs In Tb.Rows
                .Add(Rs("doctor_saup") & " 사업자")
            Next
        End With
        Tb = Nothing
        objSaup.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Returns the form's name for its active rows, or the Boolean False when none exist, so
    ''' callers receive either a String or a Boolean.
    ''' </summary>
    Public Function FormSeek(Form As String)
        '//주어진 서식의 명칭을 구한다.
        Dim Tb As DataTable = Nothing
        Dim Rs As DataRow
        Dim SqlStr As String = ""

        SqlStr = String.Format(
            " SELECT cf_formname FROM certificateform " &
            vbCrLf & "               WHERE cf_jungji = '99991231'" &
            vbCrLf & "               AND cf_form = '{0}'" &
            vbCrLf & "               GROUP BY cf_form ORDER BY cf_form ", SqlText(Form))

        Tb = My_SELECT(DbConnection, SqlStr, WSREC.DBDir)
        If Tb.Rows.Count = 0 Then
            Tb = Nothing
            Return False
        End If

        Rs = Tb.Rows(0)
        Tb = Nothing
        Return Trim(Rs("cf_formname") & "")
    End Function

    ''' <summary>
    ''' Returns the member's name for a user ID and passes back the stop date, part (user_bu) and
    ''' sub-part (user_jinchal). The ID is escaped with modCommon.SqlStr rather than SqlText.
    ''' </summary>
    Function cerUserNameSeek(ByRef User As String, Optional ByRef UserJungji As String = "", Optional ByRef UserBu As String = "", Optional ByRef UserSebu As String = "")
        '//사용자 번호로 명을 찾는다.
        Dim Tb As DataTable = Nothing
        Dim Rs As DataRow
        Dim SqlStr As String = ""

        SqlStr = " SELECT user_name, user_jinchal, user_bu, user_jungji FROM member "
        SqlStr &= " WHERE user_id = '" & modCommon.SqlStr(User, 0) & "' "

        Tb = My_SELECT(DbConnection, SqlStr, WSREC.DBDir)
        ' On a miss only UserJungji is cleared; UserBu and UserSebu keep the caller's values.
        If Tb.Rows.Count = 0 Then
            UserJungji = ""
            cerUserNameSeek = ""
            Tb = Nothing
            Exit Function
        End If

        Rs = Tb.Rows(0)
        UserJungji = Trim(Rs("user_jungji") & "")
        UserBu = Trim(Rs("user_bu") & "")
        UserSebu = Trim(Rs("user_jinchal") & "")
        cerUserNameSeek = Trim(Rs("user_name") & "")
        Tb = Nothing
    End Function


    ''' <summary>
    ''' Returns the station name for an index and station code in bsbase, or "" when no row matches.
    ''' </summary>
    Function bsBaseNameSeek(sIndex As String, sStation As String) As String
        '//수납부서 , 환자구분, 거주지 명
        Dim Tb As DataTable = Nothing
        Dim Rs As DataRow
        Dim SqlStr As String

        SqlStr = " SELECT * FROM bsbase "
        SqlStr &= " WHERE bsb_index = '" & SqlText(sIndex) & "' "
        SqlStr &= " AND bsb_station = '" & SqlText(sStation) & "' "

        Tb = My_SELECT(DbConnection, SqlStr, WSREC.DBDir)
        If Tb.Rows.Count = 0 Then
            Return ""
        End If

        Rs = Tb.Rows(0)
        Tb = Nothing

        Return Trim(Rs("bsb_stationname") & "")
    End Function

    ''' <summary>
    ''' Returns doctor_myung for the doctor valid on Ymd, with the same validity window and
    ''' newest-first order as JinchalInfoSeek, or "" when none qualifies.
    ''' </summary>
    Function JinchalMyungSeek(Jinchal As String, Ymd As String) As String
        Dim Tb As DataTable = Nothing
        Dim Rs As DataRow
        Dim SqlStr As String = ""

        SqlStr = " SELECT doctor_myung FROM doctor "
        SqlStr &= " WHERE doctor_code = '" & SqlText(Jinchal) & "' "
        SqlStr &= " AND (( doctor_jungji = '' AND doctor_ymd <= '" & SqlText(Ymd) & "' ) "
        SqlStr &= " OR ( doctor_jungji <> '' AND doctor_ymd <= '" & SqlText(Ymd) & "' AND doctor_jungji >= '" & SqlText(Ymd) & "' )) "
        SqlStr &= " ORDER BY doctor_ymd DESC "

        Tb = My_SELECT(DbConnection, SqlStr, WSREC.DBDir)
        If Tb.Rows.Count = 0 Then
            Return ""
        End If
        Rs = Tb.Rows(0)
        Tb = Nothing
        Return Trim(Rs("doctor_myung") & "")
    End Function

    ''' <summary>
    ''' Turns a sub-department code into a name depending on the part code: part "06" resolves a
    ''' doctor valid today; part "11" resolves a ward through bsbase index "1", with "00" meaning
    ''' all wards; any other part uses kt group "19", with "99" meaning all departments.
    ''' </summary>
    Function SebuCodeNameSeek(BuCode As String, SebuCode As String) As String
        Dim Ymd As String = Format(Date.Now, "yyyyMMdd")
        Select Case Trim(BuCode)
            Case "06"
                SebuCodeNameSeek = JinchalMyungSeek(SebuCode, Ymd)
            Case "11" '병동이면
                If SebuCode = "00" Then
                    SebuCodeNameSeek = "전 병동"
                Else
                    SebuCodeNameSeek = bsBaseNameSeek("1", SebuCode)
                End If
            Case Else
                If SebuCode = "99" Then
                    SebuCodeNameSeek = "전 부서"
                Else
                    SebuCodeNameSeek = ktSeek("19" & SebuCode)
                End If
        End Select
    End Function
    ''' <summary>
    ''' True when the user has at least one certificate permission row that is not marked cua_dc =
    ''' '1'; LIMIT 1 stops after the first.
    ''' </summary>
    Function CerUserFormsExist(tUser As String) As Boolean
        Dim Tb As DataTable = Nothing
        Dim SqlStr As String = ""

        SqlStr = " SELECT cua_id FROM ceruserauth "
        SqlStr &= " WHERE cua_id = '" & SqlText(tUser) & "' "
        SqlStr &= " AND cua_dc <> '1' "
        SqlStr &= " LIMIT 1 "

        Tb = My_SELECT(DbConnection, SqlStr, WSREC.DBDir)
        If Tb.Rows.Count = 0 Then
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' True when a member row exists for the ID, whatever its stop date.
    ''' </summary>
    Function UserExist(tUser As String) As Boolean
        Dim Tb As DataTable = Nothing
        Dim SqlStr As String = ""

        SqlStr = " SELECT user_id FROM member "
        SqlStr &= " WHERE user_id = '" & SqlText(tUser) & "' "

        Tb = My_SELECT(DbConnection, SqlStr, WSREC.DBDir)
        If Tb.Rows.Count = 0 Then
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' Creates the temp and tmp folders under the startup path when Dir reports them missing.
    ''' </summary>
    Sub MakeDirectory()
        If Dir(Application.StartupPath & "\temp", FileAttribute.Directory) = "" Then
            MkDir(Application.StartupPath & "\temp")
        End If

        If Dir(Application.StartupPath & "\tmp", FileAttribute.Directory) = "" Then
            MkDir(Application.StartupPath & "\tmp")
        End If

    End Sub

    ''' <summary>
    ''' Finds the patient's admission (Ibymd) and discharge (Teymd) dates. With no JinryoIbymd it
    ''' uses the it row with the newest admission date; otherwise it asks GetIbwonData for the stay
    ''' beginning on JinryoIbymd.
    ''' </summary>
    Function ItSearch(ByVal Chart As String, ByRef Ibymd As String, ByRef Teymd As String, Optional ByVal JinryoIbymd As String = "")
        '; // 최종외래 입력일을 찾는다.   :limit 1 안걸음
        If JinryoIbymd = "" Then

            Dim Itm = ItData.GetModel("it_ibymd, it_teymd, it_fymd, it_etc10", $"AND it_chart = '{SqlText(Chart)}' ORDER BY it_ibymd DESC")
            ' An empty admission date from GetModel means the chart has no it rows, the only case
            ' that returns False.
            If Itm.ibymd = "" Then Return False '; // 데이타 하나도 없으면 false
            ' When it_etc10 is "2", the it_fymd date is reported as the admission date instead of
            ' it_ibymd.
            Ibymd = If(Itm.etc10 = "2", Itm.fymd, Itm.ibymd)
            Teymd = Itm.teymd
        Else
            ' This branch returns True whatever GetIbwonData finds, so empty dates can come back
            ' with True.
            Dim tmpIt = GetIbwonData(Chart, JinryoIbymd, "it_ibymd, it_teymd, it_fymd, it_etc10")
            Ibymd = If(tmpIt.etc10 = "2", tmpIt.fymd, tmpIt.ibYmd)
            Teymd = tmpIt.teYmd
        End If
        Return True
    End Function

    ''' <summary>
    ''' Loads the converter assembly from the startup folder and creates an instance of the exported
    ''' type at position Gubun, e.g. "0" gives the first exported type. Returns Nothing when the
    ''' file is missing.
    ''' </summary>
    Public Function Conv(Gubun As String)
        Dim MyFile As String = ""
        MyFile = Application.StartupPath & "\csp제증명Conv.exe"

        Dim MokData As Object
        If Not File.Exists(MyFile) Then
            Return Nothing
        End If

        Dim ChartAsmbl As System.Reflection.Assembly = System.Reflection.Assembly.LoadFile(MyFile)
        If IsNothing(ChartAsmbl) Then
            Return Nothing
        End If

        Dim frmsObtype As Type() = ChartAsmbl.GetExportedTypes
        ' Gubun is a string converted to an integer index; a non-numeric or out-of-range value
        ' raises an exception here.
        MokData = Activator.CreateInstance(frmsObtype(Gubun))
        Return MokData
    End Function

    ''' <summary>
    ''' For the doctor valid on Ymd, passes back the business code and "Y", or "H" when the
    ''' department code is "80" or above, and returns True. On a miss it returns False and leaves
    ''' both ByRef arguments unchanged.
    ''' </summary>
    Function DoctorSearch(Jinchal As String, Ymd As String, ByRef Saup As String, ByRef YHGubun As String)
        Dim SqlStr As String = ""
        Dim Tb As DataTable = Nothing
        Dim Rs As DataRow
        DoctorSearch = False

        SqlStr = " SELECT doctor_saup, doctor_kwamok FROM doctor "
        SqlStr &= " WHERE (( doctor_jungji = '' AND doctor_ymd <= '" & SqlText(Ymd) & "' ) "
        SqlStr &= " OR ( doctor_jungji <> '' AND doctor_ymd <= '" & SqlText(Ymd) & "' AND doctor_jungji >= '" & SqlText(Ymd) & "' ))"
        SqlStr &= " AND doctor_code = '" & SqlText(Jinchal) & "'"
        SqlStr &= " ORDER BY doctor_code ASC, doctor_ymd DESC "

        Tb = My_SELECT(DbConnection, SqlStr, WSREC.DBDir)
        If Tb.Rows.Count > 0 Then
            DoctorSearch = True
            Rs = Tb.Rows(0)
            Saup = Trim(Rs("doctor_saup") & "")
            YHGubun = "Y"
            If Trim(Rs("doctor_kwamok") & "") >= "80" Then
                YHGubun = "H"
            End If
        End If
        Tb = Nothing
    End Function

    ''' <summary>
    ''' Works out the per-chart history table name into DbName and returns whether it exists. Gubun
    ''' "Y" checks the d-prefixed table in history; any other value checks the hd-prefixed table in
    ''' hhistory.
    ''' </summary>
    Public Function FindTable(cChart As String, ByRef DbName As String, Gubun As String) As Boolean
        FindTable = True
        If IsNumeric(cChart) Then
            ' Numeric charts are grouped in blocks of 1000 named by the block's upper bound: chart
            ' 12345 gives 13000, formatted "00013000". Chart 12000 also gives 13000, because exact
            ' multiples go to the next block.
            DbName = ((CLng(cChart) \ 1000) + 1) * 1000
            DbName = Format(Val(DbName), "00000000")
        Else
            DbName = cChart
        End If
        If Gubun = "Y" Then
            DbName = "d" & DbName
            If Not TableExist(DbConnection, "history", WSREC.DBDir, DbName, False) Then
                FindTable = False
                Exit Function
            End If
        Else
            DbName = "hd" & DbName
            If Not TableExist(DbConnection, "hhistory", WSREC.DBDir, DbName, False) Then
                FindTable = False
                Exit Function
            End If
        End If
    End Function

    ''' <summary>
    ''' Returns the user_part of the current user when the member's stop date is today or later, and
    ''' "" otherwise.
    ''' </summary>
    Function AdminCheck() As String
        Dim SqlStr As String = ""
        Dim Tb As DataTable = Nothing
        Dim Rs As DataRow

        AdminCheck = ""

        SqlStr = " SELECT * FROM member "
        SqlStr &= " WHERE user_id = '" & SqlText(CerUserRecord.ID) & "' "
        ' user_jungji is compared as a yyyymmdd string against today's date formatted the same way
        ' by MySQL.
        SqlStr &= " AND user_jungji >= date_format(now(),'%Y%m%d') "

        Tb = My_SELECT(DbConnection, SqlStr, WSREC.DBDir)
        If Tb.Rows.Count > 0 Then
            Rs = Tb.Rows(0)
            AdminCheck = Rs("user_part") & ""
        End If
        Tb = Nothing
    End Function


    ''' <summary>
    ''' Builds one of ten embedded icons by index. The hex text is turned into bytes by Hex_To_Bytes
    ''' and loaded by ImgLoad.
    ''' </summary>
    Friend Function Make_Image(Index As Integer) As Image
        Dim imgStr As String = ""

        Select Case Index
            Case 0 ' checkedt-dot
                imgStr = "89504E470D0A1A0A0000000D49484452000000140000001408060000008D891D0D000000017352474200AECE1CE90000000467414D410000B18F0BFC61050000002D49444154384F631805A3603082B7322AFF49C1506DB80148D1FF7A75A2F0C019480A866A1B05A36010010606009FA971A13F94BC3D0000000049454E44AE426082"
            Case 1 ' active-point
                imgStr = "89504E470D0A1A0A0000000D49484452000000140000001408060000008D891D0D000000017352474200AECE1CE90000000467414D410000B18F0BFC61050000004F49444154384F631805B4074A1B7DFE2363A830F90064C8D667B2603C4C0D046942C7C806A263A836DC00A4086600213C7006A2636403D031541BF100A4892417110243C340640C151E0534030C0C00F54BBEE5CF89779B0000000049454E44AE426082"
            Case 2 ' icon-check
                imgStr = "89504E470D0A1A0A0000000D494844520000000F0000000F08060000003BD6954A000000017352474200AECE1CE90000000467414D410000B18F0BFC61050000001974455874536F6674776172650041646F626520496D616765526561647971C9653C0000007449444154384F63F8FFFF3FD918C2C8F363F89F68FBFF7F88EE7F308D0B83E4F3FC406C14CDFFFF6F9807920419821B83E441EA4006C135834CDC300F22894D130C433443D4C335439C85A918371ED58C264908534B33C5F14C4A0A03A54824CD90240A3211E205EC18260FCA0B70CD64E1FF0C00E4D1EC41658EE34B0000000049454E44AE426082"
            Case 3 ' jijum-check
                imgStr = "89504E470D0A1A0A0000000D494844520000000F0000000F08060000003BD6954A000000017352474200AECE1CE90000000467414D410000B18F0BFC61050000001974455874536F6674776172650041646F626520496D616765526561647971C9653C000000D949444154384F63F8FFFF3FD9184200C1FF44DBFFFF4374FF83695C18249FE707D600D70C12F8BF611EC4140200A40E6C105C33D044A81C5100EC02B866A0495071A200AACD0434FF5FD8F3FFBF29FBFFFFE70E83D5E1D4FCFFD43E1483FE77E5FDFFA30F5496648750834DF3FF937B200A811AFE5F3DFDFF7FB6F7FFBF7A407E55DCFFFF2F5F8B837502016E9B136C201A7C94210675E7C3E56000B7E6C7372BFE87EAFDFF6FC0F8FFFF9685181A4100A766184076263A40D54C693C9394C2402912A6192C081200990832081786CA83D5C36D260BFF6700009D9D6C82370D1DC40000000049454E44AE426082"
            Case 4 ' jijum-uncheck
                imgStr = "89504E470D0A1A0A0000000D494844520000000F0000000F08060000003BD6954A000000017352474200AECE1CE90000000467414D410000B18F0BFC61050000001974455874536F6674776172650041646F626520496D616765526561647971C9653C0000006B49444154384F63F8FFFF3FD9184200C1FF35FEFFFF2F75F80FA6716190FCE638B006B86690C0FFABCB21A6100020756083E09A812642E588026017C035034D828A1305506D1ED54C10505133A5F14C520A03A5489866B02048006422C8205C182A0F560FB7992CFC9F01008C7A37C4C6E9874E0000000049454E44AE426082"
            Case 5 ' test
                imgStr = "89504E470D0A1A0A0000000D494844520000000F0000000F08060000003BD6954A000000017352474200AECE1CE90000000467414D410000B18F0BFC61050000001974455874536F6674776172650041646F626520496D616765526561647971C9653C0000010A49444154384F9DD33F4A035110C7F1B9848A8567B0B5D42E8D682FE4045E41EFA008F68249111B2195E523451A214DB0B330224925165A095FE7B793AC9BF09E608A616777E6336FFFBC3560ED88A4DF36EE8EE0769FEA580AD5FB6DE54B18C65D1535A41CAAAB4F836AAC89E36E1473E8F1DAF87C335E87C2D15FE3B8AD689C0C8C74664C470194076E5538FA3278924A18AE7670BC58A48869E096E770B1E1F563E1C2CA154CD128301DC1FD899F6FC2C3297CBC248F02FE9A99C72EBDC300377BF341E7F03DDBAA6011EBA206BC3F43E7002EB7E1A9276C8E9BF04F6C8ED59C1CFB0B9BE35FB88273DF7979A588D82499EFFC9F1DA61DD9C0B14535311E211F8BBAFE851AAF15D80F6F65611E2CD6CCDE0000000049454E44AE426082"
            Case 6 ' location-chart-pie
                imgStr = "89504E470D0A1A0A0000000D494844520000000F0000000F08060000003BD6954A000000017352474200AECE1CE90000000467414D410000B18F0BFC61050000005C49444154384F63A00A08581EF0DF7181E37F108D0B83E4E3D6C7FD876A810090C0F2CBCB51057100903A9041502E0303C84428932880A21EC52422008AFA51CD8401F534531CCFA4A430AC49146422C8205C18260FD5420960600000F2FC6FF1A306916F0000000049454E44AE426082"
            Case 7 ' location-chart-bar
                imgStr = "89504E470D0A1A0A0000000D494844520000000F0000000F08060000003BD6954A000000017352474200AECE1CE90000000467414D410000B18F0BFC6105000000C349444154384F63A00A08581EF0DF7181E37F108D0B83E4E3D6C7FD876A810090C0F2CBCB51057100903A9041502E0303C84428932880A21EC52422008A7A429AA79F9EFE5FAE5FEEFF89C727C0EA706A3EF2E8088A4175FBEAFE8B7589FD0F5C110817C7AAF9D0C3436085200DE79F9FBF15B336E6BF78B7F8FF9C6D392806E2B4D96F991F5883E51C4BB041F5FBEB513482004ECD20E0B4C0E9BF548FD4FFD5575763680401BC9A090114F514C73329290C6B1205990832081786C943B550021818007598A5A21012E32B0000000049454E44AE426082"
            Case 8 ' +
                imgStr = "89504E470D0A1A0A0000000D494844520000000F0000000F08060000003BD6954A000000017352474200AECE1CE90000000467414D410000B18F0BFC61050000001974455874536F6674776172650041646F626520496D616765526561647971C9653C0000003949444154384F63F8FFFF3FD9184CAC5FBF1E84FF93805134830548C0406DA39AD115E0C3A39AD124096114CD60011230581F98200FFF670000C1A02DE030A3A1270000000049454E44AE426082"
            Case 9 ' trash
                imgStr = "89504E470D0A1A0A0000000D494844520000000F0000000F08060000003BD6954A000000017352474200AECE1CE90000000467414D410000B18F0BFC61050000001974455874536F6674776172650041646F626520496D616765526561647971C9653C0000005B49444154384FD58BC10DC03008033376D7E824EC93655C8C424423350D79B58F43607C05C03636448420C14DB620816A7F916367593E15FE9764EE147C27B5DDBD33932387E2BFDE7992FD1EB3C8547EE323B20509CCB3B107CA0584C83C48FA1AB9350000000049454E44AE426082"
        End Select

        ' Any index outside 0–9 leaves the string empty and returns Nothing.
        Return If(imgStr = "", Nothing, ImgLoad(Hex_To_Bytes(imgStr)))
    End Function


    ''' <summary>
    ''' Copies every attribute definition from the remote certificateattr table into the local one.
    ''' When the remote table is empty it returns before deleting, so local data is never wiped
    ''' without replacement.
    ''' </summary>
    Friend Sub AttrDownLoad(ByVal sVcon As MySql.Data.MySqlClient.MySqlConnection,
                     Optional AutoBaePo As Boolean = False)
        Dim tmpSetSql As String = ""
        Dim Tb As DataTable = Nothing
        Dim Rs As DataRow
        Dim SqlStr As String = ""

        tmpSetSql = " SELECT * FROM certificateattr"
        Tb = My_SELECT(sVcon, tmpSetSql, "certification")
        If Tb.Rows.Count = 0 Then
            Tb = Nothing
            Exit Sub
        End If

        '//attr 전체삭제
        If AutoBaePo = False Then
            ' Unless AutoBaePo is set, the whole local table is emptied first, so the local table
            ' ends up matching the remote one exactly.
            SqlStr = " DELETE FROM certificateattr"

            My_EXECUTE(DbConnection, SqlStr, WSREC.DBDir)
        End If

        '; // certificateattr 자료 온라인으로부터 다운로드
        Dim ca_attrcode As String
        Dim ca_attrname As String
        Dim ca_type As String
        Dim ca_encoding As String
        Dim ca_base As String
        Dim ca_length As Integer
        Dim ca_basetext As String
        Dim ca_button As String
        Dim ca_multiline As String
        Dim ca_negdigit As Integer
        Dim ca_textinput As String
        Dim ca_width As Integer
        Dim ca_height As Integer
        Dim ca_etc1 As String
        Dim ca_etc2 As String

        For Each Rs In Tb.Rows  '; // 전 항목 복사
            ca_attrcode = Trim(Rs("ca_attrcode") & "")
            ca_attrname = Trim(Rs("ca_attrname") & "")
            ca_type = Trim(Rs("ca_type") & "")
            ca_encoding = Trim(Rs("ca_encoding") & "")
            ca_base = Trim(Rs("ca_base") & "")
            ca_length = Trim(Rs("ca_length"))
            ca_basetext = Trim(Rs("ca_basetext") & "")
            ca_button = Trim(Rs("ca_button") & "")
            ca_multiline = Trim(Rs("ca_multiline") & "")
            ca_negdigit = Trim(Rs("ca_negdigit"))
            ca_textinput = Trim(Rs("ca_textinput") & "")
            ca_width = Trim(Rs("ca_width"))
            ca_height = Trim(Rs("ca_height"))
            ca_etc1 = Trim(Rs("ca_etc1") & "")
            ca_etc2 = Trim(Rs("ca_etc2") & "")

            ' REPLACE INTO overwrites rows whose key collides, so with AutoBaePo set, matching
            ' rows are updated and other local rows stay.
            SqlStr = " REPLACE INTO certificateattr"
            SqlStr &= " ( ca_attrcode, ca_attrname, ca_type, ca_encoding, ca_base, ca_length, ca_basetext, ca_button, ca_multiline, ca_negdigit, "
            SqlStr &= " ca_textinput, ca_width, ca_height, ca_etc1, ca_etc2, ca_etc3, ca_etc4, ca_etc5 ) "
            SqlStr &= " VALUES ( "
            SqlStr &= " '" & SqlText(ca_attrcode) & "' , '" & SqlText(ca_attrname) & "' , '" & SqlText(ca_type) & "' , '" & SqlText(ca_encoding) & "' , '" & SqlText(ca_base) & "' , " & ca_length & " , '" & SqlText(ca_basetext) & "' , '" & SqlText(ca_button) & "' , '" & SqlText(ca_multiline) & "' , " & ca_negdigit & " , "
            ' ca_etc3 to ca_etc5 are written as empty strings, so GetFontInfo finds no font
            ' setting for downloaded rows until ca_etc3 is filled again.
            SqlStr &= " '" & SqlText(ca_textinput) & "' , " & ca_width & " , " & ca_height & " , '" & SqlText(ca_etc1) & "' , '" & SqlText(ca_etc2) & "' , '' , '' , '' ) "

            My_EXECUTE(DbConnection, SqlStr, WSREC.DBDir)
        Next

        Tb = Nothing
    End Sub

    ''' <summary>
    ''' Copies the attribute item lists from the remote certificateattrsitem table. It keeps the
    ''' same rules as AttrDownLoad: nothing is deleted when the source is empty, and the local table
    ''' is wiped first unless AutoBaePo is set.
    ''' </summary>
    Friend Sub AttrItemDownLoad(ByVal sVcon As MySql.Data.MySqlClient.MySqlConnection,
                         Optional AutoBaePo As Boolean = False)
        Dim tmpSetSql As String = ""
        Dim Tb As DataTable = Nothing
        Dim Rs As DataRow
        Dim SqlStr As String = ""

        tmpSetSql = " SELECT * FROM certificateattrsitem"

        Tb = My_SELECT(sVcon, tmpSetSql, "certification")
        If Tb.Rows.Count = 0 Then
            Tb = Nothing
            Exit Sub
        End If

        '//attr items 전체삭제
        If AutoBaePo = False Then
            SqlStr = " DELETE FROM certificateattrsitem"
            My_EXECUTE(DbConnection, SqlStr, WSREC.DBDir)
        End If

        Dim cai_attrcode As String
        Dim cai_seq As Integer
        Dim cai_item As String

        For Each Rs In Tb.Rows  '; // 전 항목 복사
            cai_attrcode = Trim(Rs("cai_attrcode") & "")
            cai_seq = Trim(Rs("cai_seq"))
            cai_item = Trim(Rs("cai_item"))

            SqlStr = " REPLACE INTO certificateattrsitem"
            SqlStr &= " ( cai_attrcode, cai_seq, cai_item, cai_etc1, cai_etc2, cai_etc3, cai_etc4, cai_etc5 ) "
            SqlStr &= " VALUES ( "
            SqlStr &= " '" & SqlText(cai_attrcode) & "' , " & cai_seq & " , '" & SqlText(cai_item) & "' , '' , '' , '' , '' , '' ) "

            My_EXECUTE(DbConnection, SqlStr, WSREC.DBDir)
        Next

        Tb = Nothing
    End Sub


    ''' <summary>
    ''' Copies one form version's attribute placements from the remote database in cfa_seq order.
    ''' Returns True when the source had rows, or False with the local rows untouched; progress goes
    ''' to the optional label and bar.
    ''' </summary>
    Friend Function FormAttrDownLoad(ByVal Form As String, ByVal Version As String,
                              ByVal sVcon As MySql.Data.MySqlClient.MySqlConnection, ByVal lblInfo As LabelX, ByVal Bar As ProgressBarX, Optional AutoBaePo As Boolean = False)
        Dim tmpSetSql As String = ""
        Dim Tb As DataTable = Nothing
        Dim Rs As DataRow
        Dim SqlStr As String = ""
        Dim cfa_formname As String
        Dim cfa_seq As Integer
        Dim cfa_attrcode As String
        Dim cfa_index As String
        Dim cfa_attrname As String
        Dim cfa_type As String
        Dim cfa_encoding As String
        Dim cfa_row As Integer
        Dim cfa_col As Integer
        Dim cfa_size As Integer
        Dim cfa_maxrows As Integer
        Dim cfa_caltype As String
        Dim cfa_calculation As String
        Dim Index As Integer = 0
        Dim recCount As Integer

        tmpSetSql = " SELECT * FROM certificateformattr "
        tmpSetSql &= " WHERE cfa_form = '" & SqlText(Form) & "' "
        tmpSetSql &= " AND cfa_version = '" & SqlText(Version) & "' "
        tmpSetSql &= " ORDER BY cfa_seq ASC "

        Tb = My_SELECT(sVcon, tmpSetSql, "certification")
        ' Returning before the delete keeps the local rows when the remote version has no
        ' attributes.
        If Tb.Rows.Count = 0 Then
            Tb = Nothing
            Return False
        End If

        '//'또는 지정된 서식의 속성 자료를 자료실에서 받는다.
        FormAttrDownLoad = True

        '//;  폼의 해당 버전 속성들 전체삭제
        If AutoBaePo = False Then
            SqlStr = " DELETE FROM certificateformattr "
            SqlStr &= " WHERE cfa_form = '" & SqlText(Form) & "' "
            SqlStr &= " AND cfa_version =  '" & SqlText(Version) & "' "
            My_EXECUTE(DbConnection, SqlStr, WSREC.DBDir)
        End If

        '; // CertificateFormAttr 자료 온라인으로부터 다운로드
        recCount = Tb.Rows.Count

        For Each Rs In Tb.Rows  '; // 전 항목 복사
            Index = Index + 1
            If lblInfo IsNot Nothing Then
                lblInfo.Text = " " & Trim(Rs("cfa_formname") & "") & " 변환 중입니다. "
            End If
            If Bar IsNot Nothing Then
                ' Percentage of rows processed, e.g. the 3rd of 12 rows sets 25.
                Bar.Value = (Index / recCount) * 100
            End If
            cfa_seq = Trim(Rs("cfa_seq"))
            cfa_formname = Trim(Rs("cfa_formname") & "")
            cfa_attrcode = Trim(Rs("cfa_attrcode") & "")
            cfa_index = Trim(Rs("cfa_index") & "")
            cfa_attrname = Trim(Rs("cfa_attrname") & "")
            cfa_type = Trim(Rs("cfa_type") & "")
            cfa_encoding = Trim(Rs("cfa_encoding") & "")
            cfa_row = Trim(Rs("cfa_row"))
            cfa_col = Trim(Rs("cfa_col"))
            cfa_size = Trim(Rs("cfa_size"))
            cfa_maxrows = Trim(Rs("cfa_maxrows"))
            cfa_caltype = Trim(Rs("cfa_caltype") & "")
            cfa_calculation = Trim(Rs("cfa_calculation") & "")

            SqlStr = " REPLACE INTO certificateformattr"
            SqlStr &= " ( cfa_form, cfa_version, cfa_seq, cfa_formname, cfa_attrcode, cfa_index, cfa_attrname, cfa_type, cfa_encoding, cfa_row, "
            SqlStr &= " cfa_col, cfa_size, cfa_maxrows, cfa_caltype, cfa_calculation, cfa_etc1, cfa_etc2, cfa_etc3, cfa_etc4, cfa_etc5 ) "
            SqlStr &= " VALUES ( "
            SqlStr &= " '" & SqlText(Form) & "' , '" & SqlText(Version) & "' , " & cfa_seq & " , '" & SqlText(cfa_formname) & "' , '" & SqlText(cfa_attrcode) & "' , '" & SqlText(cfa_index) & "' , '" & SqlText(cfa_attrname) & "' , '" & SqlText(cfa_type) & "' , '" & SqlText(cfa_encoding) & "' , " & cfa_row & " , "
            SqlStr &= " " & cfa_col & " , " & cfa_size & " , " & cfa_maxrows & " , '" & SqlText(cfa_caltype) & "' , '" & SqlText(cfa_calculation) & "' , '' , '' , '' , '' , '' ) "
            My_EXECUTE(DbConnection, SqlStr, WSREC.DBDir)
        Next

        Tb = Nothing
        If lblInfo IsNot Nothing Then
            lblInfo.Text = " 변환이 완료되었습니다.!!!"
        End If
    End Function

    ''' <summary>
    ''' Downloads one form version: it writes the form's stored file to BasePath\temp\F{Form}.xml,
    ''' then inserts or updates the local certificateform row. Returns False when the remote version
    ''' is missing and True otherwise.
    ''' </summary>
    Friend Function FormDownLoad(svCon As MySql.Data.MySqlClient.MySqlConnection, Form As String, Version As String)
        Dim Tb As DataTable = Nothing
        Dim Rs As DataRow
        Dim SqlStr As String = ""
        Dim tmp1 As String = ""
        Dim cf_file As String = ""
        Dim MyFile As String = ""
        Dim cf_jungji As String = ""
        Dim cf_formname As String = ""
        Dim cf_class As String = ""

        SqlStr = " SELECT * FROM certificateform"
        SqlStr &= " WHERE cf_form = '" & SqlText(Form) & "' "
        SqlStr &= " AND cf_version = '" & SqlText(Version) & "' "

        Tb = My_SELECT(svCon, SqlStr, "certification")
        If Tb.Rows.Count = 0 Then
            Tb = Nothing
            Return False
        End If

        '//form의 내용을 다운로드
        FormDownLoad = True

        For Each Rs In Tb.Rows  '; // 해당 Form 의 Version 찾기
            '; // 첨부파일 취득하여 파일탐색기상에 기록하기
            cf_formname = Trim(Rs("cf_formname") & "")
            cf_class = Trim(Rs("cf_class") & "")
            cf_jungji = Trim(Rs("cf_jungji") & "")
            '; // 기존에 있던 파일 삭제.

            MyFile = pelnodexModCommon.modCommon.BasePath & "\temp\F" & Form & ".xml"
            ' The old file is deleted first because FileMode.OpenOrCreate writes over an existing
            ' file in place, which would leave trailing bytes from a longer earlier file.
            If Dir(MyFile) <> "" Then
                Kill(MyFile)
            End If

            MyFile = pelnodexModCommon.modCommon.BasePath & "\temp\F" & Form & ".xml"

            Dim aData As Byte() = Rs("cf_file")
            ' The blob is decoded with ks_c_5601-1987, the code page the editor writes. The StreamWriter
            ' below writes that text as UTF-8, and the same decoded text is what goes into the
            ' local cf_file column.
            cf_file = System.Text.Encoding.GetEncoding("ks_c_5601-1987").GetString(aData)

            Dim aStream As FileStream
            ' When several remote rows match, each one overwrites the same file, and the local row
            ' below takes the last row's values.
            aStream = New FileStream(MyFile, FileMode.OpenOrCreate, FileAccess.Write)

            Dim aWrite As StreamWriter = New StreamWriter(aStream)
            aWrite.Write(cf_file)
            aWrite.Flush()
            aWrite.Close()
            aStream.Close()
        Next

        Tb = Nothing
        '; // 해당문서 form 존재여부 체크 후 없으면 추가하기
        SqlStr = " SELECT 1 FROM certificateform "
        SqlStr &= " WHERE cf_form = '" & SqlText(Form) & "' "
        SqlStr &= " AND cf_version = '" & SqlText(Version) & "' "

        ' An existing local row is updated and a missing one inserted, both keyed on form and
        ' version.
        Tb = My_SELECT(DbConnection, SqlStr, WSREC.DBDir)
        If Tb.Rows.Count = 0 Then
            tmp1 = " REPLACE INTO certificateform "
            tmp1 &= " ( cf_form, cf_version, cf_formname, cf_class, cf_file, cf_jungji, cf_etc1, cf_etc2, cf_etc3, cf_etc4, cf_etc5 ) "
            tmp1 &= " VALUES ( "
            tmp1 &= " '" & SqlText(Form) & "' , '" & SqlText(Version) & "' , '" & SqlText(cf_formname) & "' , '" & SqlText(cf_class) & "' , '" & SqlText(cf_file) & "' , '" & SqlText(cf_jungji) & "' , '' , '' , '' , '' , '' ) "
            My_EXECUTE(DbConnection, tmp1, WSREC.DBDir)
        Else 'upload
            tmp1 = "UPDATE certificateform SET"
            tmp1 &= " cf_form = '" & SqlText(Form) & "' , "
            tmp1 &= " cf_version = '" & SqlText(Version) & "' , "
            tmp1 &= " cf_formname = '" & SqlText(cf_formname) & "' , "
            tmp1 &= " cf_class = '" & SqlText(cf_class) & "' , "
            tmp1 &= " cf_jungji = '" & SqlText(cf_jungji) & "' , "
            tmp1 &= " cf_file = '" & SqlText(cf_file) & "' "
            tmp1 &= " WHERE cf_form = '" & SqlText(Form) & "' "
            tmp1 &= " AND cf_version = '" & SqlText(Version) & "' "
            My_EXECUTE(DbConnection, tmp1, WSREC.DBDir)

        End If
        Tb = Nothing
    End Function

    ''' <summary>
    ''' Returns the highest permission sequence for the user among rows not marked cua_dc = '1';
    ''' IFNULL makes a user with no rows return 0, so the next sequence is the result plus one.
    ''' </summary>
    Friend Function MaxSeqSeek(ByVal UsId As String) As Long
        Dim Tb As DataTable = Nothing
        Dim Rs As DataRow
        Dim SqlStr As String = ""

        SqlStr = " SELECT IFNULL(MAX(cua_seq), 0) AS MAXSEQ FROM ceruserauth "
        SqlStr &= " WHERE cua_id = '" & SqlText(UsId) & "' "
        SqlStr &= " AND cua_dc <> '1' "

        Tb = My_SELECT(DbConnection, SqlStr, WSREC.DBDir)
        If Tb.Rows.Count = 0 Then
            Return 0
        End If

        Rs = Tb.Rows(0)
        Return CLng(Rs("MAXSEQ") & "")

    End Function

    ''' <summary>
    ''' True when the user holds a permission row for the form that is not marked cua_dc = '1'.
    ''' </summary>
    Friend Function UserFormExist(ByVal UsID As String, ByVal Form As String) As Boolean
        Dim Tb As DataTable = Nothing
        Dim SqlStr As String = ""

        SqlStr = " SELECT * FROM ceruserauth "
        SqlStr &= " WHERE cua_id = '" & SqlText(UsID) & "' "
        SqlStr &= " AND cua_form = '" & SqlText(Form) & "' "
        SqlStr &= " AND cua_dc <> '1' "

        Tb = My_SELECT(DbConnection, SqlStr, WSREC.DBDir)
        If Tb.Rows.Count = 0 Then
            Return False
        Else
            Return True
        End If

    End Function

    '//다양한 폼의 날자구간을 퀴리하기 위하여
    Public Sub FirstDtiSetting(ByVal dtiSymd As DateTimeInput, ByVal dtiEymd As DateTimeInput, Optional Weibgubun As Boolean = True)
        ' Sets the two date pickers to the patient's first and last treatment dates. It needs
        ' CertAttrRecord.Chart and Kwamok to be set first (by InjukSeek and JinchalInfoSeek) and
        ' does nothing for a blank chart.
        If Trim(CertAttrRecord.Chart) = "" Then Exit Sub


        Dim lTable As String
        ' A department code of "80" or above selects the hanbang history table for the chart.
        lTable = HistoryTableNameSeek(CertAttrRecord.Chart, IIf(CertAttrRecord.Kwamok >= "80", True, False))
        If TableExist(DbConnection, "", WSREC.DBDir, lTable, False) = True Then
            Dim Sqlstr As String = " SELECT MIN(dd_ymd) minymd, MAX(dd_ymd) maxymd FROM " & lTable & " "
            Sqlstr &= " WHERE dd_chart = '" & SqlText(CertAttrRecord.Chart) & "' "
            ' With Weibgubun, rows of gubun 'C' or blank that have weibgu '2' are counted;
            ' otherwise only gubun 'C' rows are counted.
            If Weibgubun = True Then
                Sqlstr &= " AND (dd_gubun = 'C' or dd_gubun = '' ) "
                Sqlstr &= " AND dd_weibgu = '2' "
            Else
                Sqlstr &= " AND dd_gubun = 'C' "
            End If
            Sqlstr &= " AND dd_ymd <> '' "
            Dim rsTmp As DataTable = My_SELECT(DbConnection, Sqlstr, WSREC.DBDir)

            If rsTmp.Rows.Count > 0 Then
                Dim minYmd As String = Trim(rsTmp.Rows(0)(0) & "")
                Dim maxYmd As String = Trim(rsTmp.Rows(0)(1) & "")

                ' MIN and MAX over no rows come back as NULL, which becomes "", then Val 0 and
                ' "0000-00-00"; that is not a date, so the picker falls back to the current date.
                Dim ToDate = Function(Value As String) As Date
                                 If IsDate(Format(Val(Value), "0000-00-00")) Then
                                     Return CDate(Format(Val(Value), "0000-00-00"))
                                 Else
                                     Return Date.Now
                                 End If
                             End Function

                dtiSymd.Value = ToDate(minYmd)
                dtiEymd.Value = ToDate(maxYmd)
            End If
            rsTmp.Dispose()
        End If

    End Sub

    '//gcTextBox를 만드는  이유 :  셀크릭시 내용을 중앙에 출력되나 스프레드의 내용을 세로 가운데
    Public Sub GcTextBoxConvert(SprObj As FarPoint.Win.Spread.FpSpread, taRow As Integer, taCol As Integer)
        Dim SprSheet As FarPoint.Win.Spread.SheetView = SprObj.Sheets(0)

        ' Static, so one multi-line text box cell type is created once and shared by every cell
        ' this method converts.
        Static myCell As New GrapeCity.Win.Spread.InputMan.CellType.GcTextBoxCellType With {.Multiline = True}
        SprSheet.Cells(taRow, taCol).CellType = myCell
        SprSheet = Nothing
    End Sub

    ''' <summary>
    ''' Puts an image behind a cell's text, turning the cell into a text cell first when it is
    ''' another type. Passing Nothing removes the current image.
    ''' </summary>
    Public Sub CellSetting_backSign(Cell As FarPoint.Win.Spread.Cell, Img As Image)
        Dim CellType As TextCellType = TryCast(Cell.CellType, TextCellType)
        If CellType Is Nothing Then
            CellType = New TextCellType
            Cell.CellType = CellType
        End If
        ' The previous background picture is disposed before being replaced, so repeated calls do
        ' not hold old bitmaps.
        If CellType.BackgroundImage IsNot Nothing Then
            CellType.BackgroundImage.Image.Dispose()
        End If
        CellType.BackgroundImage = Nothing
        If Img IsNot Nothing Then
            ' The image is copied into a new Bitmap, so the cell's picture stays independent of
            ' the caller's Image, which the caller may dispose.
            CellType.BackgroundImage = New FarPoint.Win.Picture(New Bitmap(Img))
            CellType.BackgroundImage.Style = FarPoint.Win.RenderStyle.Stretch
            CellType.BackgroundImage.AlignHorz = FarPoint.Win.HorizontalAlignment.Left
            CellType.BackgroundImage.AlignVert = FarPoint.Win.VerticalAlignment.Top
        End If
        ' The cell's parent chain reaches the owning sheet, and its spread is refreshed so the
        ' change draws immediately.
        CType(Cell.Parent.Parent, SheetView).FpSpread.Refresh()
    End Sub

    ''' <summary>
    ''' Registers the nine certificate tables for the local database and lets TableCreate create
    ''' them.
    ''' </summary>
    Public Sub CreateTables()
        Dim TBLREC As New List(Of pelnodexVarSetup.clsVarSetup.CreateTableRecord)

        TBLREC.Add(New pelnodexVarSetup.clsVarSetup.CreateTableRecord(WSREC.DBDir, "CertificateList", ""))
        TBLREC.Add(New pelnodexVarSetup.clsVarSetup.CreateTableRecord(WSREC.DBDir, "CertificateListAttr", ""))

        TBLREC.Add(New pelnodexVarSetup.clsVarSetup.CreateTableRecord(WSREC.DBDir, "CerList", ""))
        TBLREC.Add(New pelnodexVarSetup.clsVarSetup.CreateTableRecord(WSREC.DBDir, "CertificateForm", ""))
        TBLREC.Add(New pelnodexVarSetup.clsVarSetup.CreateTableRecord(WSREC.DBDir, "CertificateFormAttr", ""))
        TBLREC.Add(New pelnodexVarSetup.clsVarSetup.CreateTableRecord(WSREC.DBDir, "CerUserAuth", ""))
        TBLREC.Add(New pelnodexVarSetup.clsVarSetup.CreateTableRecord(WSREC.DBDir, "CertificateAttr", ""))
        TBLREC.Add(New pelnodexVarSetup.clsVarSetup.CreateTableRecord(WSREC.DBDir, "CertificateAttrsItem", ""))
        TBLREC.Add(New pelnodexVarSetup.clsVarSetup.CreateTableRecord(WSREC.DBDir, "CertificateSo", ""))

        TableCreate(DbConnection, TBLREC)
    End Sub

    ''' <summary>
    ''' Reads the bl_etc1 setting stored for a code in baselist group 'JJM', or "" when no row
    ''' exists.
    ''' </summary>
    Public Function GetCertSetList(ByVal Gubun As String) As String
        Dim sql As String
        sql = $" SELECT bl_etc1 FROM baselist WHERE bl_gubun = 'JJM' AND bl_code = '{SqlText(Gubun)}' "
        Dim tb As DataTable = My_SELECT(DbConnection, sql, WSREC.DBDir)
        If tb.Rows.Count = 0 Then
            tb.Dispose()
            Return ""
        End If

        Dim setList As String = tb.Rows(0)("bl_etc1")
        tb.Dispose()
        tb = Nothing

        Return setList
    End Function

    ''' <summary>
    ''' Maps a Korean option label to its baselist code and stores the fetched setting in the
    ''' matching CerSetList field. Any other label changes nothing.
    ''' </summary>
    Public Sub CertSetLoad(ByVal Gubun As String)
        Dim setName As String = ""
        Select Case Gubun
            Case "원본대조필인" : setName = "wonbonset"
            Case "주민번호" : setName = "juminset"
            Case "병원직인" : setName = "hosjikset"
        End Select

        Select Case Gubun
            Case "원본대조필인" : CerSetList.wonbonSetList = GetCertSetList(setName)
            Case "주민번호" : CerSetList.juminSetList = GetCertSetList(setName)
            Case "병원직인" : CerSetList.hosJikSetList = GetCertSetList(setName)
        End Select

    End Sub

    ''' <summary>
    ''' True when the user has an auth_index '1' permission row for the program code, passing back
    ''' its flags as a string from uaReadFromRs; on a miss oldAuth is "".
    ''' </summary>
    Public Function userAuthExist(uID As String, code As String, Optional ByRef oldAuth As String = "") As Boolean
        Dim sql As String
        sql = " SELECT * FROM authnew "
        sql &= " WHERE auth_index = '1' "
        sql &= $" AND auth_user = '{SqlText(uID)}' "
        sql &= $" AND auth_procode = '{SqlText(code)}' "

        Dim tbl As DataTable = My_SELECT(DbConnection, sql, WSREC.DBDir)

        If tbl.Rows.Count = 0 Then
            oldAuth = ""
            Return False
        Else
            Dim ua As UserAuthModel = uaReadFromRs(tbl.Select()(0))
            oldAuth = ua.oldAuth
            Return True
        End If
    End Function

    ''' <summary>
    ''' Builds a permission model from an authnew row, normalising each flag to "1" or "0".
    ''' </summary>
    Public Function uaReadFromRs(dR As DataRow) As UserAuthModel
        Dim tmpRec As UserAuthModel = New UserAuthModel()
        With tmpRec
            .Index = Trim(dR("auth_index") & "")
            .User = Trim(dR("auth_user") & "")
            .ProCode = Trim(dR("auth_procode") & "")
            .ProMyung = Trim(dR("auth_promyung") & "")
            .ProSeq = Val(dR("auth_proseq"))

            .Auth = Trim(dR("auth_auth") & "")
            ' Auth accepts "YES" in any case or "1"; every other flag accepts only "1".
            If UCase(.Auth) = "YES" Or Trim(.Auth) = "1" Then
                .Auth = "1"
            Else
                .Auth = "0"
            End If

            .Search = Trim(dR("auth_select") & "")
            If Trim(.Search) <> "1" Then .Search = "0"

            .Insert = Trim(dR("auth_insert") & "")
            If Trim(.Insert) <> "1" Then .Insert = "0"

            .Update = Trim(dR("auth_update") & "")
            If Trim(.Update) <> "1" Then .Update = "0"

            .Delete = Trim(dR("auth_delete") & "")
            If Trim(.Delete) <> "1" Then .Delete = "0"

            .Printed = Trim(dR("auth_print") & "")
            If Trim(.Printed) <> "1" Then .Printed = "0"

            .InUser = Trim(dR("auth_inuser") & "")

            .Etc1 = Trim(dR("auth_etc1") & "")
            .Etc2 = Trim(dR("auth_etc2") & "")
            .Etc3 = Trim(dR("auth_etc3") & "")

            ' proAuth keeps slot 0 empty so slots 1–6 hold the flags, and oldAuth joins them, e.g.
            ' Auth and Printed on with the rest off gives "100001".
            .proAuth(0) = ""
            .proAuth(1) = .Auth
            .proAuth(2) = .Search
            .proAuth(3) = .Insert
            .proAuth(4) = .Update
            .proAuth(5) = .Delete
            .proAuth(6) = .Printed
            .oldAuth = Join(.proAuth, "")
        End With
        Return tmpRec
    End Function

    ''' <summary>
    ''' True when any slot from index 1 up is "1"; slot 0 is skipped to match the layout built by
    ''' uaReadFromRs.
    ''' </summary>
    Public Function progAuthChecked(progAuth() As String) As Boolean
        Dim ReturnTrue As Boolean = False
        Dim Index As Integer
        For Index = 1 To UBound(progAuth)
            If Trim(progAuth(Index)) = "1" Then
                ReturnTrue = True
                Exit For
            End If
        Next
        Return ReturnTrue
    End Function

    ''' <summary>
    ''' Replaces the cell's type with a plain text cell so the value is shown as text instead of
    ''' through a date-time editor.
    ''' </summary>
    Public Sub ChangeDateTimeToTextCelltype(sv As SheetView, row As Integer, col As Integer)
        '  8월 spread  dateTime cellType  없앨  수 있음(frmApprove, 금액확정, 일계관리(차트퇴원))

        Dim [cType] As New TextCellType
        sv.Cells(row, col).CellType = [cType]

    End Sub

    ''' <summary>
    ''' Returns the most recent treatment date in the chart's history table before or around Ymd, or
    ''' "" when there is none. Mansung selects the window; otherwise Weibgu decides how the range is
    ''' built.
    ''' </summary>
    Public Function prevYmdSeek(Saup As String, Weibgu As String, Chart As String, Yuhyung As String,
                                Ymd As String, it10 As String, tHanbang As Boolean, Optional Mansung As String = "") As String
        Dim ResultYmd As String = ""
        Dim tStartYmd As String = ""
        Dim tLtable As String
        Dim sql As String
        Dim rec As MySql.Data.MySqlClient.MySqlDataReader

        '; // '만성치환관리에서는 최근 10개에 대한 날짜를 조출한다.
        If Trim(Mansung) = "0" Then     ''; // 1개월
            ' Mansung "0" starts 29 days before Ymd, covering 30 days including Ymd's day; "1"
            ' below starts 89 days before, covering 90 days.
            Dim tmpdblYmd As Double = Val(Ymd)
            Dim tmpdtYmd As Date = CType(tmpdblYmd.ToString("0000-00-00"), Date)
            tmpdtYmd = tmpdtYmd.AddDays(-29)
            ResultYmd = tmpdtYmd.ToString("yyyyMMdd")
        ElseIf Trim(Mansung) = "1" Then '; // 3개월
            Dim tmpdblYmd As Double = Val(Ymd)
            Dim tmpdtYmd As Date = CType(tmpdblYmd.ToString("0000-00-00"), Date)
            tmpdtYmd = tmpdtYmd.AddDays(-89)
            ResultYmd = tmpdtYmd.ToString("yyyyMMdd")
        Else
            ' For Weibgu "1" the lower bound is it10 when given and Ymd otherwise; for other
            ' Weibgu values ResultYmd stays "", so the lower bound below matches every date.
            If Trim(Weibgu) = "1" Then '; // 외래 최종입원일자 ~ 최종퇴원일자

                ResultYmd = If(Trim(it10) = "", Ymd, it10)
            End If
        End If
        '; // 최종입원일자 ~ 퇴원일자  찾기

        tLtable = DDTABLESeek(Chart, tHanbang)
        ' Backticks inside the table name are doubled so the computed name stays one quoted
        ' identifier.
        sql = $"SELECT dd_ymd FROM `{tLtable.Replace("`", "``")}` " &
              vbCrLf & $"                WHERE dd_saup = '{SqlText(Saup)}' " &
              vbCrLf & $"                AND dd_weibgu = '{SqlText(Weibgu)}' " &
              vbCrLf & $"                AND dd_chart = '{SqlText(Chart)}' " &
              vbCrLf & $"                AND dd_yuhyung = '{SqlText(Yuhyung)}' " &
              vbCrLf & "                AND dd_gubun = 'C' "
        ' The Mansung windows run from ResultYmd up to, but not including, Ymd; Mansung "2" only
        ' requires dates before Ymd.
        If Trim(Mansung) = "0" Or Trim(Mansung) = "1" Then
            sql &= $" AND dd_ymd >= '{SqlText(ResultYmd)}' " &
                   vbCrLf & $"                      AND dd_ymd < '{SqlText(Ymd)}' "
        ElseIf Trim(Mansung) = "2" Then
            sql &= $" AND dd_ymd < '{SqlText(Ymd)}' "
        Else
            sql &= $" AND dd_ymd >= '{SqlText(ResultYmd)}' "
            ' Weibgu "2" excludes Ymd itself; otherwise any date up to the end of Ymd's month (its
            ' first six characters) is accepted.
            If Trim(Weibgu) = "2" Then
                sql &= $" AND dd_ymd < '{SqlText(Ymd)}' "
            Else
                sql &= $" AND mid(dd_ymd,1, 6) <= '{SqlText(Mid(Ymd, 1, 6))}' "
            End If
        End If

        sql &= " ORDER BY dd_ymd DESC "

        ' Rows are newest first, so reading one row gives the latest matching date.
        rec = pelnodexModCommon.modCommon.MyReader(DbConnection, sql, WSREC.DBDir)
        If rec.HasRows Then
            rec.Read()

            tStartYmd = Trim(rec("dd_ymd") & "")
        End If
        rec.Close()
        rec.Dispose()

        Return tStartYmd
    End Function

    ''' <summary>
    ''' Returns the per-chart history table name using the same 1000-block rule as FindTable, e.g.
    ''' chart 999 gives "d00001000", or "hd00001000" when tHanbang is set. Non-numeric charts are
    ''' used as they are.
    ''' </summary>
    Public Function DDTABLESeek(Chart As String, Optional tHanbang As Boolean = False) As String
        Dim DbName As String = ""
        If IsNumeric(Chart) Then
            DbName = ((CLng(Chart) \ 1000) + 1) * 1000
            DbName = Format(CInt(DbName), "00000000")
        Else
            DbName = Chart
        End If

        If tHanbang Then
            Return "hd" & DbName
        Else
            Return "d" & DbName
        End If
    End Function

    ''' <summary>
    ''' Returns the discharge date of the stay that began on Ibymd for the chart, or "" when no such
    ''' stay exists.
    ''' </summary>
    Function tewonDateSeek(ByVal Chart As String, ByVal Ibymd As String) As String
        '//파라메타 : 차트번호, 입원일자
        '//반환    : 퇴원일
        Dim SqlStr As String = ""
        Dim Tb As DataTable = Nothing
        Dim Rs As DataRow
        SqlStr = " SELECT it_teymd FROM it "
        SqlStr &= " WHERE it_chart = '" & SqlText(Chart) & "' "
        SqlStr &= " AND it_ibymd = '" & SqlText(Ibymd) & "' "
        Tb = My_SELECT(DbConnection, SqlStr, WSREC.DBDir)

        If Tb.Rows.Count = 0 Then
            Return ""
        End If

        Rs = Tb.Rows(0)
        Return Trim(Rs("it_teymd") & "")
    End Function

End Module
