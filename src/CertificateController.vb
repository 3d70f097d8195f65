' Builds certificate sheets by reading one certificate row and the matching form template from the
' database and rendering them into a FarPoint spread. GetSheetView drives the order: GetCaR loads
' the row into a CAttrRecord, then OneFormLoad writes the template blob to a temp XML file and
' opens and locks it, then CertificateList_Content and FormAttrPInfoSet fill it. The CAttrRecord
' is passed by reference through each step, so FormName, Form and Version picked in OneFormLoad
' reach the later calls.
Imports pelnodexModCommon

Partial Public Class CertificateController
    ''' <summary>
    ''' Loads the certificate row whose cl_auto matches and whose cl_dc is not '1'. If no row
    ''' matches, the default record is returned, and GetSheetView treats its Auto of 0 as not found.
    ''' </summary>
    Private Function GetCaR(ByVal caAuto As Long) As CAttrRecord
        GetCaR = Nothing
        ' caAuto is a Long, so interpolating it cannot add quotes. The expression from Decryptsql
        ' is read back below as column jumin.
        Dim sql As String = $"
        SELECT *, {modCommon.Decryptsql("cl_jumin", "jumin")} FROM certificatelist 
        WHERE cl_auto = {caAuto}
        AND cl_dc <> '1' "

        Dim dt As DataTable = modCommon.My_SELECT(modCommon.DbConnection, sql, modCommon.WSREC.DBDir)
        If dt.Rows.Count = 0 Then
            dt.Dispose : Exit Function
        Else
            Dim dr As DataRow = dt.Rows(0)

            With GetCaR
                .Auto = dr("cl_auto")
                ' Appending "" turns a DBNull column into an empty string before Trim. Every field
                ' below relies on this.
                .Saup = Trim(dr("cl_saup") & "")
                .Version = Trim(dr("cl_version") & "")
                .Num = Trim(dr("cl_num") & "")
                .Form = Trim(dr("cl_form") & "")
                .FormName = Trim(dr("cl_formname") & "")
                .Chart = Trim(dr("cl_chart") & "")
                .Yuhyung = Trim(dr("cl_yuhyung") & "")
                .Suname = Trim(dr("cl_suname") & "")
                ' The jumin value is passed through DecryptValue with an empty fallback.
                .Jumin = modCommon.DecryptValue(Trim(dr("jumin") & ""), "")
                ' An unparsable or blank birth date becomes Date.MinValue.
                .Birth = modCommon.getDate(Trim(dr("cl_birth") & ""), Date.MinValue)
                .Age = Trim(dr("cl_age") & "")
                .Sex = Trim(dr("cl_sex") & "")
                .Tel = Trim(dr("cl_tel") & "")
                .Post = Trim(dr("cl_post") & "")
                .Juso = Trim(dr("cl_juso") & "")
                .Ymd = Trim(dr("cl_ymd") & "")
                .Balhang = Trim(dr("cl_balhang") & "")
                .Jinchal = Trim(dr("cl_jinchal") & "")
                .Meonheo = Trim(dr("cl_meonheo") & "")

                .License = Trim(dr("cl_license") & "")
                .DoctorName = Trim(dr("cl_doctorname") & "")
                .Kwamok = Trim(dr("cl_kwamok") & "")
                .KwamokName = Trim(dr("cl_kwamokname") & "")
                .Yoyangkiho = Trim(dr("cl_yoyangkiho") & "")

                .SaupNo = Trim(dr("cl_saupno") & "")
                .HosName = Trim(dr("cl_hosname") & "")
                .Daepyo = Trim(dr("cl_daepyo") & "")
                .HosPost = Trim(dr("cl_hospost") & "")
                .HosJuso = Trim(dr("cl_hosjuso") & "")
                .HosTel = Trim(dr("cl_hostel") & "")
                .HosFax = Trim(dr("cl_hosfax") & "")

                .Etc2 = Trim(dr("cl_etc2") & "")
            End With
            dt.Dispose()
        End If

    End Function


    ''' <summary>
    ''' If no spread is passed in, a new one is built with a single sheet so that Sheets(0) exists.
    ''' Nothing is returned if the record, the template or the content step fails. On success caR
    ''' holds the freshly loaded record.
    ''' </summary>
    Public Function GetSheetView(ByVal clAuto As Long, ByVal wonbonView As Boolean, Optional ByVal sprObj As FarPoint.Win.Spread.FpSpread = Nothing, Optional ByRef caR As CAttrRecord = Nothing, Optional ByRef tcarLR As CertficateListAttrRecord = Nothing) As FarPoint.Win.Spread.SheetView
        If sprObj Is Nothing Then
            sprObj = New FarPoint.Win.Spread.FpSpread()
            sprObj.Sheets.Add(New FarPoint.Win.Spread.SheetView())
        End If

        Dim tcaR = GetCaR(clAuto)
        If tcaR.Auto = 0 Then Return Nothing
        caR = tcaR

        ' The template must load before any content is written, because Open replaces the spread's
        ' sheets.
        If OneFormLoad(sprObj, caR.Form, caR.FormName, caR, caR.Version, wonbonView) = False Then Return Nothing

        If CertificateList_Content(sprObj, caR, tcarLR) = False Then Return Nothing
        FormAttrPInfoSet(sprObj, caR, caR.Form, caR.Version, True, True)

        Return sprObj.Sheets(0)
    End Function

    Public Function CertificateListSet(ByRef SprObj As FarPoint.Win.Spread.FpSpread, ByRef caR As CAttrRecord, ByRef tcarLR As CertficateListAttrRecord, ByVal WonbonView As Boolean) As Boolean
        ' The ByRef caR is overwritten by the record reloaded from its own Auto key.
        If GetSheetView(caR.Auto, WonbonView, SprObj, caR, tcarLR) Is Nothing Then Return False
        Return True
    End Function

    ''' <summary>
    ''' Picks one template for Form. If Version is given, it must match exactly. Otherwise the row
    ''' that sorts first on cf_version descending is used.
    ''' </summary>
    Public Shared Function OneFormLoad(ByVal sprObj As FarPoint.Win.Spread.FpSpread, ByVal Form As String, ByRef FormName As String, ByRef tcaR As CAttrRecord, Optional ByVal Version As String = "", Optional ByVal WonbonView As Boolean = True) As Boolean
        Dim sql As String = $"
SELECT cf_formname, cf_form, cf_version, cf_file FROM certificateform 
WHERE cf_form = '{MySql.Data.MySqlClient.MySqlHelper.EscapeString(Form & "")}' "
        If Version <> "" Then
            sql &= $" 
          AND cf_version = '{MySql.Data.MySqlClient.MySqlHelper.EscapeString(Version)}' "
        End If
        sql &= " 
          ORDER BY cf_version DESC LIMIT 1 "

        Dim dt As DataTable = modCommon.My_SELECT(modCommon.DbConnection, sql, modCommon.WSREC.DBDir)
        If dt.Rows.Count = 0 Then
            dt.Dispose()
            Return False
        End If

        Dim dr As DataRow = dt.Rows(0)
        tcaR.FormName = Trim(dr("cf_formname") & "")
        tcaR.Form = Trim(dr("cf_form") & "")
        tcaR.Version = Trim(dr("cf_version") & "")

        ' The file name uses the Form argument, not the form read back from the row. An existing
        ' file is deleted first, then the blob is written and reopened.
        Dim filePath As String = modCommon.BasePath & "\temp\F" & Form & ".xml"
        If Dir(filePath, FileAttribute.Normal) <> "" Then Kill(filePath)
        filePath = modCommon.BasePath & "\temp\F" & Form & ".xml"
        modCommon.BlobToFile(CType(dr("cf_file"), Byte()), filePath)
        dt.Dispose()

        sprObj.Open(filePath)
        sprObj.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2013
        With sprObj.ActiveSheet
            ' Every cell of the active sheet is locked and the sheet protected, so the form is
            ' read-only.
            .Protect = True
            .Cells(0, 0, .RowCount - 1, .ColumnCount - 1).Locked = True
        End With

        WonbonHeaderVisible(sprObj.ActiveSheet, False, tcaR.HideHeight)

        With sprObj.ActiveSheet
            ' Outside wonbon view, the listed forms have their content span rebuilt across the
            ' full width. For example, if row 5 is the first row with a value in column 1, its
            ' RowSpan is 2, and the sheet has 10 columns, then spans on rows 5 and 6 are cleared
            ' and one span starts at (5,1), covering 2 rows and 9 columns.
            If Not WonbonView Then
                Dim rowSpan As Integer
                ' The switch uses the form code read from the database row.
                Select Case tcaR.Form
                    Case "0101", "0103", "0105", "0106", "0107", "0108", "0111", "0113", "0114", "0116", "0117",
                         "0201", "0202", "0203", "0205", "0206", "0207", "0209", "0210", "0211", "0212", "0213",
                         "0301", "0302", "0303", "0304", "0305", "0306", "0307",
                         "0401",
                         "0501", "0502", "0503", "0504", "0505",
                         "0801",
                         "0904", "0923", "0924", "0925", "0926", "0933", "0934", "0935", "0936", "0937", "0941"
                        For r As Integer = 0 To .RowCount - 1
                            If (.Cells(r, 1).Value & "") <> "" Then
                                rowSpan = .Cells(r, 1).RowSpan
                                For c As Integer = 0 To .ColumnCount - 1
                                    .RemoveSpanCell(r, c)
                                    ' The row below is cleared too, so old spans cannot overlap
                                    ' the new one.
                                    .RemoveSpanCell(r + 1, c)
                                Next
                                .AddSpanCell(r, 1, rowSpan, .ColumnCount - 1)
                                Exit For
                            End If
                        Next
                    ' For these forms, the second row with a value in column 1 gets the wide span,
                    ' not the first.
                    Case "0908", "0909", "0910", "0911", "0912", "0913", "0915", "0916", "0919", "0920", "0921"
                        Dim count As Integer = 0
                        For r As Integer = 0 To .RowCount - 1
                            If (.Cells(r, 1).Value & "") <> "" Then
                                count += 1
                                If count = 2 Then
                                    rowSpan = .Cells(r, 1).RowSpan
                                    For c As Integer = 0 To .ColumnCount - 1
                                        .RemoveSpanCell(r, c)
                                        .RemoveSpanCell(r + 1, c)
                                    Next
                                    .AddSpanCell(r, 1, rowSpan, .ColumnCount - 1)
                                    Exit For
                                End If
                            End If
                        Next
                End Select
            End If
        End With

        ' The sheet is tagged with the Form argument for later lookup.
        sprObj.ActiveSheet.Tag = Form
        ' The title check reads Etc2 from the module's shared CertAttrRecord, not from tcaR.
        SamangTitleCheck(sprObj.ActiveSheet, Form, mod제증명.CertAttrRecord.Etc2)
        ' A FormName supplied by the caller is kept. Only a blank one takes the template's name.
        If Trim(FormName) = "" Then FormName = tcaR.FormName

        Return True
    End Function

End Class
