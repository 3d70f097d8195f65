Imports pelnodexModCommon

''' <summary>
''' Static data-access helpers for certificate headers (certificatelist) and their per-cell
''' attribute rows (certificatelistattr), built as SQL text. Every insert, update and delete here is
''' followed by a CsLog.Save call keyed by the affected auto number. Deletes are soft: they set
''' cl_dc or cla_dc to '1' and keep the row.
''' </summary>
Public Class CertificatelistRepsitory

    ''' <summary>
    ''' The filter passed to CsLog.Save is a fragment that begins with AND and picks the single
    ''' header row whose cl_auto equals auto. The current CerUserRecord.ID is recorded with it.
    ''' </summary>
    Public Shared Sub SaveListLog(ByVal kind As SaveLogKind, ByVal auto As Long)
        CsLog.Save(modCommon.WSREC.DBDir, "certificatelist", kind, CerUserRecord.ID, $"AND cl_auto = {auto}")
    End Sub
    ''' <summary>
    ''' Same as SaveListLog, but for one attribute row, matched on cla_auto.
    ''' </summary>
    Public Shared Sub SaveListAttrLog(ByVal kind As SaveLogKind, ByVal auto As Long)
        CsLog.Save(modCommon.WSREC.DBDir, "certificatelistattr", kind, CerUserRecord.ID, $"AND cla_auto = {auto}")
    End Sub

    ''' <summary>
    ''' Inserts one header row and returns its generated key through clAuto2. That key is what
    ''' SaveListAttr later needs as its clAuto argument to link cells to this header.
    ''' </summary>
    Public Shared Sub SaveList(ByVal caR As CAttrRecord, ByRef clAuto2 As Long)
        ' Receives the key generated by the insert. It is copied to clAuto2 only after logging, so
        ' if My_EXECUTE or the log call throws, the caller's variable keeps its old value.
        Dim clAuto As Long

        ' The VALUES list must stay in the same order as the column list. With cl_auto given as
        ' NULL the database assigns a new key, so each call adds a row rather than overwriting
        ' one. Num, Post and Jumin lose their hyphens. Jumin goes through Encryptsql and is placed
        ' without quotes, so that call's output is used as the SQL value itself. Birth is written
        ' as yyyyMMdd: 5 March 1980 becomes 19800305. cl_indate gets a 14-digit yyyyMMddHHmmss
        ' stamp, the sign columns are NULL, Etc2 is the only etc field taken from caR, and
        ' cl_enctype comes from WSREC.Setup237.
        Dim sqlstr As String = $"
REPLACE INTO certificatelist
 ( cl_auto, cl_saup, cl_form, cl_version, cl_formname, cl_num, cl_chart, cl_yuhyung, cl_suname, cl_jumin ,  
cl_birth , cl_age, cl_sex, cl_tel, cl_post, cl_juso, cl_ymd, cl_balhang, cl_jinchal, cl_meonheo , 
cl_license, cl_doctorname, cl_kwamok, cl_kwamokname, cl_jinchal2, cl_meonheo2, cl_license2, cl_doctorname2, cl_kwamok2, cl_kwamokname2, 
cl_yoyangkiho, cl_saupno, cl_hosname, cl_daepyo, cl_hospost, cl_hosjuso, cl_hostel, cl_hosfax, cl_pagecnt, cl_certyn, 
cl_dc, cl_inuser, cl_upuser, cl_dcuser, cl_indate, cl_update, cl_dcdate, cl_insign, cl_upsign, cl_dcsign, 
cl_incert, cl_upcert, cl_dccert, cl_etc1, cl_etc2, cl_etc3, cl_etc4, cl_etc5, cl_etc6, cl_etc7, cl_etc8, cl_etc9, cl_etc10, cl_enctype ) 
VALUES ( 
NULL, '{caR.Saup}' , '{caR.Form}' , '{caR.Version}' , '{modCommon.SqlStr(caR.FormName, 0)}'  , '{modCommon.SqlStr(Replace(caR.Num, "-", ""), 0)}' , '{modCommon.SqlStr(caR.Chart, 0)}' , '{modCommon.SqlStr(caR.Yuhyung, 0)}' , '{modCommon.SqlStr(caR.Suname, 0)}' , {Encryptsql(Replace(caR.Jumin, "-", ""))} , 
    '{Format(caR.Birth, "yyyyMMdd")}' , '{caR.Age}' , '{modCommon.SqlStr(caR.Sex, 0)}' , '{modCommon.SqlStr(caR.Tel, 0)}' , '{modCommon.SqlStr(Replace(caR.Post, "-", ""), 0)}' , '{modCommon.SqlStr(caR.Juso, 0)}' , '{modCommon.SqlStr(caR.Ymd, 0)}' , '{modCommon.SqlStr(caR.Balhang, 0)}' , '{modCommon.SqlStr(caR.Jinchal, 0)}' , '{modCommon.SqlStr(caR.Meonheo, 0)}' , 
    '{modCommon.SqlStr(caR.License, 0)}' , '{modCommon.SqlStr(caR.DoctorName, 0)}' , '{modCommon.SqlStr(caR.Kwamok, 0)}' , '{modCommon.SqlStr(caR.KwamokName, 0)}' , '{modCommon.SqlStr(caR.Jinchal2, 0)}' , '{modCommon.SqlStr(caR.Meonheo2, 0)}'  , '{modCommon.SqlStr(caR.License2, 0)}' , '{modCommon.SqlStr(caR.DoctorName2, 0)}' , '{modCommon.SqlStr(caR.Kwamok2, 0)}' , '{modCommon.SqlStr(caR.KwamokName2, 0)}' , 
    '{modCommon.SqlStr(caR.Yoyangkiho, 0)}' , '{modCommon.SqlStr(caR.SaupNo, 0)}' , '{modCommon.SqlStr(caR.HosName, 0)}' , '{modCommon.SqlStr(caR.Daepyo, 0)}' , '{modCommon.SqlStr(caR.HosPost, 0)}' , '{modCommon.SqlStr(caR.HosJuso, 0)}' , '{modCommon.SqlStr(caR.HosTel, 0)}' , '{modCommon.SqlStr(caR.HosFax, 0)}' , '0'  , '' , 
    '0', '{CerUserRecord.ID}' , '' , '' , DATE_FORMAT(now(),'%Y%m%d%H%i%s') , '' , '' , NULL , NULL , NULL , 
    '' , '' , '' , '' , '{modCommon.SqlStr(caR.Etc2, 0)}' , '' , '' , '' , '' , '' , '' , '' , '' , '{WSREC.Setup237}' ) "

        ' This overload's fourth argument fills clAuto with the generated cl_auto.
        My_EXECUTE(DbConnection, sqlstr, WSREC.DBDir, clAuto)

        SaveListLog(SaveLogKind.Insert, clAuto)

        clAuto2 = clAuto
    End Sub

    ''' <summary>
    ''' Overwrites the editable fields of header row clAuto with the same normalisation as SaveList:
    ''' hyphens stripped, Jumin encrypted, Birth as yyyyMMdd. cl_form, cl_version, cl_formname,
    ''' cl_chart, cl_suname and the insert user and time are left unchanged. cl_upuser and cl_update
    ''' record who changed the row and when.
    ''' </summary>
    Public Shared Sub UpdateList(ByVal caR As CAttrRecord, ByVal clAuto As Long)
        Dim sqlstr As String = $" UPDATE certificatelist SET 
      cl_saup = '{caR.Saup}' ,
      cl_num = '{modCommon.SqlStr(Replace(caR.Num, "-", ""), 0)}',
      cl_yuhyung = '{modCommon.SqlStr(caR.Yuhyung, 0)}' ,
      cl_jumin = {Encryptsql(Replace(caR.Jumin, "-", ""))} ,
      cl_birth = '{Format(caR.Birth, "yyyyMMdd")}' ,
      cl_age = '{caR.Age}' ,
      cl_sex = '{modCommon.SqlStr(caR.Sex, 0)}' ,
      cl_tel = '{modCommon.SqlStr(caR.Tel, 0)}' ,
      cl_post = '{modCommon.SqlStr(Replace(caR.Post, "-", ""), 0)}' ,
      cl_juso = '{modCommon.SqlStr(caR.Juso, 0)}' ,
      cl_ymd = '{modCommon.SqlStr(caR.Ymd, 0)}' ,
      cl_balhang = '{modCommon.SqlStr(caR.Balhang, 0)}' ,
      cl_jinchal = '{modCommon.SqlStr(caR.Jinchal, 0)}' ,
      cl_meonheo = '{modCommon.SqlStr(caR.Meonheo, 0)}' ,
      cl_license = '{modCommon.SqlStr(caR.License, 0)}' ,
      cl_doctorname = '{modCommon.SqlStr(caR.DoctorName, 0)}' ,
      cl_kwamok = '{modCommon.SqlStr(caR.Kwamok, 0)}' ,
      cl_kwamokname = '{modCommon.SqlStr(caR.KwamokName, 0)}' ,
      cl_jinchal2 = '{modCommon.SqlStr(caR.Jinchal2, 0)}' ,
      cl_meonheo2 = '{modCommon.SqlStr(caR.Meonheo2, 0)}' ,
      cl_license2 = '{modCommon.SqlStr(caR.License2, 0)}' ,
      cl_doctorname2 = '{modCommon.SqlStr(caR.DoctorName2, 0)}' ,
      cl_kwamok2 = '{modCommon.SqlStr(caR.Kwamok2, 0)}' ,
      cl_kwamokname2 = '{modCommon.SqlStr(caR.KwamokName2, 0)}' ,
      cl_yoyangkiho = '{modCommon.SqlStr(caR.Yoyangkiho, 0)}' ,
      cl_saupno = '{modCommon.SqlStr(caR.SaupNo, 0)}' ,
      cl_hosname = '{modCommon.SqlStr(caR.HosName, 0)}' ,
      cl_daepyo =  '{modCommon.SqlStr(caR.Daepyo, 0)}' ,
      cl_hospost = '{modCommon.SqlStr(caR.HosPost, 0)}' ,
      cl_hosjuso = '{modCommon.SqlStr(caR.HosJuso, 0)}' ,
      cl_hostel = '{modCommon.SqlStr(caR.HosTel, 0)}' ,
      cl_hosfax = '{modCommon.SqlStr(caR.HosFax, 0)}' ,
      cl_upuser = '{CerUserRecord.ID}' ,
      cl_update = DATE_FORMAT(Now(),'%Y%m%d%H%i%s'),
      cl_etc2 = '{modCommon.SqlStr(caR.Etc2, 0)}'
      WHERE cl_auto = {clAuto} "


        ' No key is requested here because the row already exists.
        My_EXECUTE(DbConnection, sqlstr, WSREC.DBDir)

        SaveListLog(SaveLogKind.Update, clAuto)

    End Sub

    ''' <summary>
    ''' Soft-deletes header clAuto by setting cl_dc to '1' and recording the user and time. Its
    ''' attribute rows are not touched here; DeleteListAttr flags those using the same header key.
    ''' </summary>
    Public Shared Sub DeleteList(ByVal clAuto As Long)

        Dim sqlstr As String = $"
UPDATE certificatelist SET 
  cl_dc = '1' 
, cl_dcuser = '{CerUserRecord.ID}' 
, cl_dcdate = DATE_FORMAT(now(),'%Y%m%d%H%i%s') 
WHERE cl_auto = {clAuto} "

        My_EXECUTE(DbConnection, sqlstr, WSREC.DBDir)

        SaveListLog(SaveLogKind.Delete, clAuto)
    End Sub

    ''' <summary>
    ''' Inserts one attribute cell (Row, Col, Seq) under header clAuto. inSign is placed unquoted
    ''' into cla_insign, so the caller must pass SQL-ready text, such as NULL or an already quoted
    ''' literal. etc3 is stored in cla_etc3.
    ''' </summary>
    Public Shared Sub SaveListAttr(ByVal clAuto As Long, ByVal Row As Integer, ByVal Col As Integer, ByVal Seq As Integer,
                                   ByVal AttrCode As String, ByVal AttrName As String, ByVal AttrSeq As String, ByVal Value As String, ByVal inSign As String,
                                   ByVal Encoding As String, Optional ByVal JuminNum As String = "", Optional celltypeChange As Boolean = False, Optional ByVal etc3 As String = "")
        Dim Mcelltypechange As String

        ' Maps the flag to '1' or an empty string, the same two values UpdateListAttr writes to
        ' cla_etc1.
        Mcelltypechange = IIf(celltypeChange = True, "1", "")

        ' The numeric arguments are concatenated without quotes. The statement is left open after
        ' cla_attrseq so that the branch below can append the cla_value expression.
        Dim sqlstr As String = " REPLACE INTO certificatelistattr 
(cla_auto, cla_clauto, cla_row, cla_col, cla_seq, cla_attrcode, cla_attrname, cla_attrseq, cla_value, cla_certyn, 
cla_dc, cla_inuser, cla_upuser, cla_dcuser, cla_indate, cla_update, cla_dcdate, cla_insign, cla_upsign, cla_dcsign, 
cla_incert, cla_upcert, cla_dccert, cla_etc1, cla_etc2, cla_etc3, cla_etc4, cla_etc5 ) 
VALUES ( 
NULL, " & clAuto & ", " & Row & ", " & Col & ", " & Seq & ", '" & modCommon.SqlStr(AttrCode, 0) & "', '" & modCommon.SqlStr(AttrName, 0) & "', '" & modCommon.SqlStr(AttrSeq, 0) & "', "

        ' With Encoding "1" every value is encrypted. For "lb주민번호" the value comes from JuminNum
        ' as passed. For the two tx codes it comes from JuminNum with hyphens removed, so
        ' "123-456" becomes "123456". For any other code Value itself is encrypted.
        If Encoding = "1" Then
            If AttrCode = "lb주민번호" Then
                sqlstr = sqlstr & " " & Encryptsql(JuminNum) & ", "
            ElseIf AttrCode = "tx소득자주민번호" Or AttrCode = "tx세대주주민번호" Then
                sqlstr = sqlstr & " " & Encryptsql(Replace(JuminNum, "-", "")) & ", "
            Else
                sqlstr = sqlstr & " " & Encryptsql(Value) & ", "
            End If
        Else
            ' Without encoding, only these two codes are encrypted, using hyphen-stripped
            ' JuminNum. Every other code is stored as quoted plain text.
            If AttrCode = "tx가입자주민등록번호" Or AttrCode = "tx피보주민번호" Then
                sqlstr = sqlstr & " " & Encryptsql(Replace(JuminNum, "-", "")) & ", "
            Else
                sqlstr = sqlstr & " '" & modCommon.SqlStr(Value, 0) & "' , "
            End If
        End If

        ' Completes the row in column order: cla_certyn is empty, cla_dc is '0', cla_inuser is the
        ' current user and cla_indate is now. inSign is written raw and the other sign columns are
        ' NULL. cla_etc1 takes the cell-type flag and cla_etc3 takes etc3.
        sqlstr = sqlstr & " '' , '0' , '" & CerUserRecord.ID & "' , '' , '' , " &
"DATE_FORMAT(now(),'%Y%m%d%H%i%s') , '' , '' , 
" & inSign & ", NULL, NULL, '' , '' , '' , '" & Mcelltypechange & "' , '' , '" & modCommon.SqlStr(etc3, 0) & "' , '' , '' ) "

        ' Receives the new cla_auto, which is the key written to the log.
        Dim Auto As Long
        My_EXECUTE(DbConnection, sqlstr, WSREC.DBDir, Auto)

        SaveListAttrLog(SaveLogKind.Insert, Auto)

    End Sub

    ''' <summary>
    ''' The WHERE clause matches cla_auto, so clAuto here must be the attribute row's own key, not
    ''' the header key. Row and Col do not enter the statement.
    ''' </summary>
    Public Shared Sub UpdateListAttr(ByVal clAuto As Long, ByVal Row As Integer, ByVal Col As Integer, ByVal Attrcode As String, ByVal Value As String,
                                     ByVal inSign As String, ByVal Encoding As String, Optional ByVal JuminNum As String = "",
                                     Optional celltypeChange As Boolean = False)
        Dim Mcelltypechange As String

        Mcelltypechange = IIf(celltypeChange = True, "1", "")

        Dim sqlstr As String = " UPDATE certificatelistattr SET "

        ' The encoded branch mirrors SaveListAttr. Signature codes get no special handling here;
        ' their Value is encrypted into cla_value.
        If Encoding = "1" Then
            If Attrcode = "lb주민번호" Then
                sqlstr = sqlstr & " cla_value = " & Encryptsql(JuminNum) & ", "
            ElseIf Attrcode = "tx소득자주민번호" Or Attrcode = "tx세대주주민번호" Then
                sqlstr = sqlstr & " cla_value = " & Encryptsql(Replace(JuminNum, "-", "")) & ", "
            Else
                sqlstr = sqlstr & " cla_value = " & Encryptsql(Value) & ", "
            End If
        Else
            ' Without encoding, the four signature codes update only cla_insign, using raw inSign,
            ' and leave cla_value unchanged.
            Select Case Attrcode
                Case "txSign", "txDocSign", "txDocSignEng", "txSpeDocSign"
                    sqlstr = sqlstr & " cla_insign = " & inSign & ", "
                Case "tx가입자주민등록번호", "tx피보주민번호"
                    sqlstr = sqlstr & " cla_value = " & Encryptsql(Replace(JuminNum, "-", "")) & ", "
                Case Else
                    sqlstr = sqlstr & " cla_value = '" & modCommon.SqlStr(Value, 0) & "', "
            End Select
        End If

        ' cla_etc1 is always rewritten, so an update with celltypeChange False clears a '1' that
        ' was set earlier.
        sqlstr = sqlstr & " cla_etc1 = '" & Mcelltypechange & "', "

        ' Every earlier clause ends with ", ", so this clause must come last.
        sqlstr = sqlstr & " cla_upuser = '" & CerUserRecord.ID & "', 
cla_update = " & "DATE_FORMAT(now(),'%Y%m%d%H%i%s') 
WHERE cla_auto = " & clAuto & " "

        My_EXECUTE(DbConnection, sqlstr, WSREC.DBDir)

        SaveListAttrLog(SaveLogKind.Update, clAuto)

    End Sub

    ''' <summary>
    ''' Soft-deletes every attribute row of header clAuto by matching cla_clauto. This can affect
    ''' zero or many rows. A single log call then uses the same cla_clauto filter.
    ''' </summary>
    Public Shared Sub DeleteListAttr(ByVal clAuto As Long)
        Dim sqlstr As String

        sqlstr = $"
UPDATE certificatelistattr SET 
cla_dc = '1', 
cla_dcuser = '{CerUserRecord.ID}', 
cla_dcdate = DATE_FORMAT(now(),'%Y%m%d%H%i%s') 
WHERE cla_clauto = {clAuto} "

        My_EXECUTE(DbConnection, sqlstr, WSREC.DBDir)

        CsLog.Save(WSREC.DBDir, "certificatelistattr", SaveLogKind.Delete, CerUserRecord.ID, $"AND cla_clauto = {clAuto}")

    End Sub

    ''' <summary>
    ''' Writes one delete log entry per attribute row of header clAuto, in ascending cla_auto order.
    ''' It changes no data itself. If no rows match, the loop is skipped and nothing is logged.
    ''' </summary>
    Private Shared Sub DeleteListAttrlog(ByVal clAuto As Long)
        Dim sqlstr As String

        sqlstr = $" SELECT cla_auto FROM certificatelistattr
  WHERE cla_clauto = {clAuto} 
  ORDER BY cla_auto "

        Dim dt As DataTable
        dt = My_SELECT(DbConnection, sqlstr, WSREC.DBDir)

        If dt.Rows.Count > 0 Then
            For Each r As DataRow In dt.Rows
                ' The field value is converted implicitly to String before it is placed in the
                ' filter text.
                Dim claAuto As String = r("cla_auto")
                CsLog.Save(WSREC.DBDir, "certificatelistattr", SaveLogKind.Delete, CerUserRecord.ID, $"AND cla_auto = {claAuto}")
            Next
        End If

        dt.Dispose()
        dt = Nothing
    End Sub
End Class
