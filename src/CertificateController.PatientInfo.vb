' Fills the active sheet of a spreadsheet form with values from a patient record, driven by an
' attribute table stored per form and version. The one shared method reads every attribute code
' with its target row and column, then walks those rows and writes the matching CAttrRecord field
' into each cell. Some codes apply only to certain form codes, keep values or error text already
' in the cell, or hand off to helpers for date ranges, insurer lists and death-date lookups. If
' the form has no attributes, the sheet is left untouched.
Imports pelnodexModCommon
Imports pelnodexModCommon.modCommon
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType

Partial Public Class CertificateController

    ''' <summary>
    ''' NoDataInsert keeps an already checked co나이 cell as it is, and SodeukjaJumin set to True
    ''' stops the full number being written into ErrorText for tx소득자주민번호.
    ''' </summary>
    Shared Sub FormAttrPInfoSet(ByRef sprObj As FarPoint.Win.Spread.FpSpread, tcaR As CAttrRecord, Form As String, Version As String, Optional NoDataInsert As Boolean = False, Optional SodeukjaJumin As Boolean = False) '폼의 속성이 환자의 기본 정보와 맞는 속성
        Dim sAttr As String
        Dim rsAttr As DataTable
        Dim sSql As String

        ' Backslashes are doubled first and single quotes second, so a form value of 01'2 is sent
        ' as 01''2.
        sSql = String.Format(" 
        SELECT cfa_attrcode, cfa_row, cfa_col FROM certificateformattr 
        WHERE cfa_form = '{0}' 
        AND cfa_version = '{1}' ", Replace(Replace(Form, "\", "\\"), "'", "''"), Replace(Replace(Version, "\", "\\"), "'", "''"))

        ' Each returned row names one attribute code and the sheet cell that code fills.
        rsAttr = My_SELECT(DbConnection, sSql, WSREC.DBDir)

        ' With no attribute rows for this form and version, the table is released and the method
        ' returns before touching the sheet.
        If rsAttr.Rows.Count = 0 Then
            rsAttr.Dispose()
            Exit Sub
        End If

        For Each RawAttr As DataRow In rsAttr.Rows
            ' Appending an empty string turns a DBNull code into text, so a null code matches no
            ' Case and is skipped.
            sAttr = Trim(RawAttr("cfa_attrcode") & "")
            ' Row and column are converted directly, so a null in either column would raise an
            ' error here.
            Dim RAttrRow As Integer = RawAttr("cfa_row")
            Dim RAttrCol As Integer = RawAttr("cfa_col")

            With sprObj.ActiveSheet

                ' Codes not listed below are ignored, so any cell not named in the attribute table
                ' keeps its content.
                Select Case sAttr
                    Case "lb차트번호"
                        .Cells(RAttrRow, RAttrCol).Text = tcaR.Chart
                    Case "tx수진자명", "tx수진자명1", "tx소득자성명"
                        ' ShrinkToFit makes long names shrink to fit the cell width instead of
                        ' being clipped.
                        Dim tp As New TextCellType
                        tp.ShrinkToFit = True

                        .Cells(RAttrRow, RAttrCol).CellType = tp
                        .Cells(RAttrRow, RAttrCol).Text = tcaR.Suname
                    Case "tx가입자또는세대주"
                        Dim tp As New TextCellType
                        tp.ShrinkToFit = True

                        .Cells(RAttrRow, RAttrCol).CellType = tp
                        .Cells(RAttrRow, RAttrCol).Text = tcaR.PiboName
                    Case "tx유형"
                        .Cells(RAttrRow, RAttrCol).Text = tcaR.Yuhyung
                    Case "lb주민번호", "tx소득자주민번호"
                        ' Only the first seven characters are kept and Val stops at the first
                        ' non-digit, so 8001011234567 becomes 800101-1******.
                        .Cells(RAttrRow, RAttrCol).Text = Format(Val(Left(Trim(tcaR.Jumin), 7)), "000000-0******")
                        If sAttr = "tx소득자주민번호" Then
                            If SodeukjaJumin = False Then
                                ' The full number goes into the cell's ErrorText while the visible
                                ' text stays masked.
                                .Cells(RAttrRow, RAttrCol).ErrorText = Format(Val(Trim(tcaR.Jumin)), "000000-0000000")
                            End If
                        End If
                    Case "tx세대주주민번호"
                        ' A cell that already holds ErrorText is left alone, and an empty
                        ' PiboJumin clears the cell through Value.
                        If .Cells(RAttrRow, RAttrCol).ErrorText = "" Then
                            If tcaR.PiboJumin = "" Then
                                .Cells(RAttrRow, RAttrCol).Value = ""
                            Else
                                .Cells(RAttrRow, RAttrCol).Text = Format(Val(Left(Trim(tcaR.PiboJumin), 7)), "000000-0******")
                            End If
                        End If

                    Case "tx나이"
                        .Cells(RAttrRow, RAttrCol).Text = tcaR.Age
                    Case "co나이"

                        If Trim(Form) = "0205" Then
                            ' When NoDataInsert is True, a cell that is already True is not
                            ' rewritten.
                            If NoDataInsert = False OrElse .Cells(RAttrRow, RAttrCol).Value <> True Then
                                ' The first three Tag characters pick the box: with Age 70 a 000
                                ' cell is set True and a 001 cell False, while Age 65 takes the
                                ' else branch and sets the 001 cell True. Any other prefix leaves
                                ' the cell unchanged.
                                If tcaR.Age > 65 Then
                                    Select Case Left(.Cells(RAttrRow, RAttrCol).Tag, 3)
                                        Case "000"
                                            .Cells(RAttrRow, RAttrCol).Value = True
                                        Case "001"
                                            .Cells(RAttrRow, RAttrCol).Value = False
                                    End Select
                                Else
                                    Select Case Left(.Cells(RAttrRow, RAttrCol).Tag, 3)
                                        Case "000"
                                            .Cells(RAttrRow, RAttrCol).Value = False
                                        Case "001"
                                            .Cells(RAttrRow, RAttrCol).Value = True
                                    End Select
                                End If
                            End If
                        End If
                    Case "dt생년월일", "dt영문생년월일"
                        ' A Birth equal to the default midnight date counts as missing, and
                        ' nothing is written.
                        If tcaR.Birth <> #12:00:00 AM# Then
                            ' The date layout depends on the form code, with a Korean
                            ' year-month-day layout for every form not named here.
                            If Trim(Form) = "0102" Or Trim(Form) = "0115" Then
                                .Cells(RAttrRow, RAttrCol).Text = tcaR.Birth.ToString("MM/dd/yyyy")
                            ElseIf Trim(Form) = "0402" Then
                                .Cells(RAttrRow, RAttrCol).Text = tcaR.Birth.ToString("yyyy/MM/dd")
                            Else
                                .Cells(RAttrRow, RAttrCol).Text = tcaR.Birth.ToString("yyyy년 MM월 dd일")
                            End If
                        End If
                    Case "tx주소", "tx주소AREA"
                        .Cells(RAttrRow, RAttrCol).Text = tcaR.Juso
                    Case "tx전화번호"
                        ' A cell tagged NullTel keeps the telephone number out.
                        If Trim(.Cells(RAttrRow, RAttrCol).Tag & "") <> "NullTel" Then
                            .Cells(RAttrRow, RAttrCol).Text = tcaR.Tel
                        End If
                    Case "tx휴대폰번호"
                        .Cells(RAttrRow, RAttrCol).Text = tcaR.HpTel
                    Case "tx우편번호"
                        .Cells(RAttrRow, RAttrCol).Text = tcaR.Post
                    Case "lb성별"
                        ' For these forms the sex is written as M or F, and any other Sex value
                        ' leaves the cell unchanged. Form is compared here without Trim.
                        If Form = "0102" Or Form = "0112" Or Form = "0115" Or Form = "0116" Or Form = "0402" Then
                            Select Case tcaR.Sex
                                Case "남"
                                    .Cells(RAttrRow, RAttrCol).Text = "M"
                                Case "여"
                                    .Cells(RAttrRow, RAttrCol).Text = "F"
                            End Select
                        Else
                            .Cells(RAttrRow, RAttrCol).Text = tcaR.Sex
                        End If
                    Case "tx피보성명"
                        .Cells(RAttrRow, RAttrCol).Text = tcaR.PiboName
                    Case "tx피보주민번호", "tx가입자주민등록번호"
                        If .Cells(RAttrRow, RAttrCol).ErrorText = "" Then
                            If tcaR.PiboJumin = "" Then
                                .Cells(RAttrRow, RAttrCol).Value = ""
                            Else
                                .Cells(RAttrRow, RAttrCol).Text = Format(Val(Left(Trim(tcaR.PiboJumin), 7)), "000000-0******")
                            End If
                        End If
                    Case "lb종별"
                        .Cells(RAttrRow, RAttrCol).Text = tcaR.Jongbl
                    Case "tx보장기관기호"
                        .Cells(RAttrRow, RAttrCol).Text = tcaR.BoKiho
                    Case "tx보장기관명칭"
                        .Cells(RAttrRow, RAttrCol).Text = tcaR.BoMyung
                    ' In this branch only dt입원일 writes to its cell. The other three codes pass the
                    ' form check but leave their cells as they are.
                    Case "dt입원일", "tx진단년", "tx진단월", "tx진단일"
                        If Form = "0301" Or Form = "0302" Or Form = "0305" Or Form = "0306" Or Form = "0307" Or Form = "0101" Then
                            ' Digits in yyyymmdd form become yyyy-MM-dd. An empty Ibymd gives
                            ' 0000-00-00, which fails IsDate and becomes empty.
                            Dim sIbwon As String = Format(Val(tcaR.Ibymd), "0000-00-00")

                            If IsDate(sIbwon) = False Then
                                sIbwon = ""
                            End If

                            If sAttr = "dt입원일" Then
                                ' With a nonzero Auto, IbTeValueChk decides whether the date is
                                ' written or the cell is cleared. With Auto equal to 0, only a
                                ' valid date is written and an existing value otherwise stays.
                                If tcaR.Auto <> 0 Then
                                    If IbTeValueChk(tcaR.Auto, sAttr) = True Then
                                        .Cells(RAttrRow, RAttrCol).Text = sIbwon
                                    Else
                                        .Cells(RAttrRow, RAttrCol).Value = ""
                                    End If
                                Else
                                    If sIbwon <> "" Then
                                        .Cells(RAttrRow, RAttrCol).Text = sIbwon
                                    End If
                                End If
                            End If


                        End If
                    Case "dt퇴원일"
                        If Form = "0301" Or Form = "0302" Or Form = "0305" Or Form = "0306" Or Form = "0307" Or Form = "0101" Then
                            ' The discharge date follows the same rules as the admission date
                            ' above, using Teymd.
                            Dim sTewon As String = Format(Val(tcaR.Teymd), "0000-00-00")

                            If IsDate(sTewon) = False Then sTewon = ""
                            If tcaR.Auto <> 0 Then
                                If IbTeValueChk(tcaR.Auto, sAttr) = True Then
                                    .Cells(RAttrRow, RAttrCol).Text = sTewon
                                Else
                                    .Cells(RAttrRow, RAttrCol).Value = ""
                                End If
                            Else
                                If sTewon <> "" Then
                                    .Cells(RAttrRow, RAttrCol).Text = sTewon
                                End If
                            End If
                        End If
                    Case "cb입원확인여부"

                        If Form = "0301" Or Form = "0305" Or Form = "0306" Or Form = "0307" Then
                            ' A Tag of 입원확인여부 keeps this cell from being overwritten.
                            If .Cells(RAttrRow, RAttrCol).Tag <> "입원확인여부" Then

                                Dim sTewon As String = ""
                                ' 중임 is chosen only when IbwonExists returns True and tcaR.Ymd
                                ' differs from sTewon after the call. Otherwise the value is 하였음.
                                .Cells(RAttrRow, RAttrCol).Value = IIf(IbwonRegistry.IbwonExists(tcaR.Chart, tcaR.Ymd, "", sTewon) = True AndAlso tcaR.Ymd <> sTewon, "중임", "하였음")
                            End If
                        End If
                    Case "dt진료기간4", "dt진료기간5"
                        If Form = "0109" Or Form = "0502" Then
                            ' If a JJM entry named dontdate exists in clsBaseList, the automatic
                            ' date range is skipped.
                            If clsBaseList.Exists("JJM", "dontdate") = False Then
                                ' Unlike dt진료기간 below, these cells are filled even if they already
                                ' hold a value.
                                IbTeDateAdd(sprObj, RAttrRow, RAttrCol, tcaR.Chart, tcaR.Ymd, sAttr, "dt진료기간4", "dt진료기간5", tcaR.Auto)
                            End If
                        End If
                    Case "dt진료기간", "dt진료기간1"
                        If Form = "0108" Or Form = "0201" Or Form = "0202" Or Form = "0206" Or Form = "0501" Or Form = "0503" Or Form = "0504" Or Form = "0505" Then
                            If clsBaseList.Exists("JJM", "dontdate") = False Then
                                ' Only an empty cell is filled, so a range the user entered is
                                ' kept.
                                If Trim(.Cells(RAttrRow, RAttrCol).Value & "") = "" Then
                                    IbTeDateAdd(sprObj, RAttrRow, RAttrCol, tcaR.Chart, tcaR.Ymd, sAttr, "dt진료기간", "dt진료기간1", tcaR.Auto)
                                End If
                            End If
                        End If
                    Case "cb보험회사명"
                        If Form = "0504" Or Form = "0505" Then
                            ' For forms 0504 and 0505, BhCodeRead fills the insurer cell from the
                            ' sheet position.
                            BhCodeRead(sprObj, sAttr, RAttrRow, RAttrCol)
                        End If
                    Case "dt사고일"
                        If (Trim(Form) = "0504" Or Form = "0505") And Trim(tcaR.SagoYmd & "") <> "" Then
                            ' A yyyymmdd value is written as 0000년 00월 00일 digits. An empty
                            ' SagoYmd leaves the cell unchanged.
                            .Cells(RAttrRow, RAttrCol).Value = Format(Val(tcaR.SagoYmd), "0000년 00월 00일")
                        End If
                    Case "tx사건접수번호"
                        If (Trim(Form) = "0504" Or Form = "0505") And Trim(tcaR.Acceptno & "") <> "" Then
                            .Cells(RAttrRow, RAttrCol).Value = Trim(tcaR.Acceptno & "")
                        End If
                    Case "tx건강보험증번호"
                        ' This is written for every form, and a null JungNo becomes an empty cell.
                        .Cells(RAttrRow, RAttrCol).Value = Trim(tcaR.JungNo & "")

                    Case "dt사망일"
                        If Form = "0105" Then
                            ' The death date is filled through InfectRead only on form 0105.
                            InfectRead(sprObj, sAttr, RAttrRow, RAttrCol)
                        End If
                End Select

            End With
        Next

        ' The attribute table is released once every row has been applied.
        rsAttr.Dispose()

    End Sub
End Class
