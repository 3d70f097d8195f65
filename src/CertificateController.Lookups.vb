' Fills cells of a certificate form sheet from database lookups, and checks whether stored
' attribute values are blank. The fill routines take a spread control and a target cell. They read
' the newest matching rows through My_SELECT on the shared DbConnection, keyed by
' CertAttrRecord.Chart or by a chart passed in, and write a value only where their rules allow.
' InfectRead and BhCodeRead fill only blank cells, while IbTeDateAdd overwrites when Auto is 0.
' IbTeValueChk reads a saved certificatelistattr value instead and reports whether it is
' non-blank.
Imports System.Data.OleDb
Imports System.Management.Instrumentation
Imports ralrito.mod제증명
Imports ralrito.frm제증명Setup
Imports pelnodexCalculateStructure.cInfo
Imports pelnodexCalculateStructure.clsAmt
Imports pelnodexCalculateStructure.clsDept
Imports pelnodexCalculateStructure.clsSayu
Imports pelnodexControls
Imports pelnodexModCommon
Imports pelnodexModCommon.modCommon
Imports DevExpress.Data
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
Imports MySql.Data.MySqlClient


Partial Public Class CertificateController

    ''' <summary>
    ''' 최초 발병일 자동 입력 
    ''' </summary>
    Private Shared Sub InfectRead(ByVal SprObj As Object, ByVal AttrCode As String, ByVal Row As Integer, ByVal Col As Integer)
        Dim ActiveSheet As Object = SprObj.ActiveSheet
        ' Only the newest infectlist row by il_ymd is used, and only when both il_etc3 and il_etc4
        ' are non-empty, so a half-filled later record never hides a complete earlier one.
        Dim sql = $"
SELECT il_etc3, il_etc4 FROM infectlist WHERE il_chart = '{MySqlHelper.EscapeString(CertAttrRecord.Chart & "")}' AND il_etc3 <> '' AND il_etc4 <> '' ORDER BY il_ymd DESC LIMIT 1 "
        Dim Tmp = My_SELECT(DbConnection, sql, WSREC.DBDir)
        Dim iRow As Integer = 0, iCol As Integer = 0
        If Tmp.Rows.Count > 0 Then
            Dim dr = Tmp.Rows(0)

            Dim InfLe = Trim(dr("il_etc3") & "")
            Dim InfDt = Trim(dr("il_etc4") & "")

            ' Val turns the stored digits into a number, and Format lays them out as year, month
            ' and day groups. IsDate gates the write, and text already in the cell is never
            ' overwritten.
            If IsDate(Format(Val(InfDt), "0000년 00월 00일")) And ActiveSheet.Cells(Row, Col).Value = "" Then
                ActiveSheet.Cells(Row, Col).Value = Format(Val(InfDt), "0000년 00월 00일")
            End If

            Dim sForm = CertAttrRecord.Form
            Dim sVersion = CertAttrRecord.Version
            Dim sAttrCode = "ta직접사인"
            Dim sLblAttrCode = ""
            Dim sCellAttr = ""
            Dim iTarget = False
            ' FormAttrSeek locates the ta직접사인 attribute for the current form and version. iRow and
            ' iCol start at 0, so the check below skips the write unless the lookup fills them.
            FormAttrSeek(sForm, sVersion, sAttrCode, sLblAttrCode, iRow, iCol, sCellAttr, iTarget, "")

            ' il_etc3 goes into that second cell only when the attribute was found and the cell is
            ' still blank.
            If iRow > 0 And iCol > 0 And ActiveSheet.Cells(iRow, iCol).Value = "" Then
                ActiveSheet.Cells(iRow, iCol).Value = InfLe
            End If
        End If

        Tmp.Dispose()
        ActiveSheet = Nothing
    End Sub

    ''' <summary>
    ''' 콤보박스 속성 읽기
    ''' </summary>
    Private Shared Sub BhCodeRead(ByVal SprObj As Object, ByVal AttrCode As String, ByVal Row As Integer, ByVal Col As Integer)
        Dim ActiveSheet As Object = SprObj.ActiveSheet

        ' Any attribute code starting with "cb" gets an editable combo box, so text outside the
        ' list can be typed or filled in.
        If Left(AttrCode, 2) = "cb" Then
            '//콤보박스 속성
            If TypeOf (ActiveSheet.Cells(Row, Col).CellType) Is ComboBoxCellType Then
                CType(ActiveSheet.Cells(Row, Col).CellType, ComboBoxCellType).Editable = True
            End If
        End If

        Select Case AttrCode
            Case "cb보험회사명"
                ' The first step takes bh_saupkiho from the chart's newest bh row, by bh_chymd,
                ' among rows whose bh_yuhyung is '07'.
                Dim sql = $" SELECT bh_saupkiho FROM bh WHERE bh_chart = '{MySqlHelper.EscapeString(CertAttrRecord.Chart & "")}' AND bh_yuhyung = '07' ORDER BY bh_chymd DESC LIMIT 1 "
                Dim Tmp = My_SELECT(DbConnection, sql, WSREC.DBDir)

                ' With no bh row there is nothing to resolve, so the table is released before
                ' leaving early.
                If Tmp.Rows.Count = 0 Then
                    Tmp.Dispose()
                    Tmp = Nothing
                    Exit Sub
                Else
                    Dim bhSaupKiho = Trim(Tmp.Rows(0)("bh_saupkiho") & "")
                    If bhSaupKiho <> "" Then
                        ' The second step maps that key to jh_saupmyung, again with yuhyung '07'
                        ' and a non-empty jh_etc1. The first row returned is used.
                        Dim tSql = $" 
SELECT jh_saupmyung FROM jh 
WHERE jh_saupkiho = '{MySqlHelper.EscapeString(bhSaupKiho)}' AND jh_yuhyung  = '07' AND jh_etc1 <> '' "
                        Dim tmpTbl = My_SELECT(DbConnection, tSql, WSREC.DBDir)

                        If tmpTbl.Rows.Count > 0 Then
                            Dim drTbl = tmpTbl.Rows(0)
                            Dim saupmyung As String = CStr(drTbl("jh_saupmyung"))
                            If ActiveSheet.Cells(Row, Col).Value = "" Then
                                ActiveSheet.Cells(Row, Col).Value = saupmyung
                            End If
                        End If
                        tmpTbl.Dispose()
                        tmpTbl = Nothing
                    End If
                End If
                Tmp.Dispose()
                Tmp = Nothing
        End Select

        ActiveSheet = Nothing
    End Sub

    ''' <summary>
    ''' 화일 , 임대 공란확인
    ''' </summary>
    Private Shared Function IbTeValueChk(ByVal clAuto As String, Attrcode As String) As Boolean
        ' A missing row returns False, the same as a blank stored value.
        IbTeValueChk = False

        Dim sql = $"
        SELECT cla_value FROM certificatelistattr 
        WHERE cla_clauto = '{MySqlHelper.EscapeString(clAuto & "")}' 
        AND cla_attrcode = '{MySqlHelper.EscapeString(Attrcode & "")}' "

        Dim tmp = My_SELECT(DbConnection, sql, WSREC.DBDir)

        If tmp.Rows.Count = 0 Then
            tmp.Dispose()
            Exit Function
        End If

        ' Trim makes a whitespace-only value count as blank.
        IbTeValueChk = Trim(tmp.Rows(0)("cla_value") & "") <> ""

        tmp.Dispose()
    End Function

    ''' <summary>
    ''' 회사 제증명일 경우 값을 입력한다.
    ''' </summary>
    Private Shared Sub IbTeDateAdd(ByVal sprObj As Object, ByVal Row As Integer, ByVal Col As Integer, ByVal Chart As String, ByVal Ymd As String, ByVal AttrCode As String, ByVal AttrIb As String, ByVal AttrTe As String, ByVal Auto As Integer)
        Dim Ibwon = "", Tewon = ""
        Dim act As Object = sprObj.ActiveSheet

        ' Only when IbwonExists returns True are Ibwon and Tewon used. Otherwise the cell is left
        ' untouched.
        If IbwonRegistry.IbwonExists(Chart, Ymd, Ibwon, Tewon) Then
            ' sFormat shapes the raw digit strings as 0000-00-00 so that IsDate and CDate can read
            ' them.
            Dim A As String = sFormat(Ibwon, "0000-00-00")
            Dim B As String = sFormat(Tewon, "0000-00-00")

            Dim v As String = Trim(act.Cells(Row, Col).Value & "")

            ' AttrIb is checked first, then AttrTe. When Auto is 0, the matching cell gets its
            ' parsed date, and any other case, including an unparseable date, gets the current
            ' date and time.
            If IsDate(A) AndAlso AttrCode = AttrIb Then
                If Auto = 0 Then
                    act.Cells(Row, Col).Value = CDate(A)
                End If

            ElseIf IsDate(B) AndAlso AttrCode = AttrTe Then
                If Auto = 0 Then
                    act.Cells(Row, Col).Value = CDate(B)
                End If
            Else
                If Auto = 0 Then
                    act.Cells(Row, Col).Value = Now
                Else
                    ' When Auto is non-zero, existing content is kept and a blank cell stays
                    ' blank.
                    If v = "" Then
                        act.Cells(Row, Col).Value = ""
                    End If
                End If
            End If
        End If
        act = Nothing

    End Sub

End Class
