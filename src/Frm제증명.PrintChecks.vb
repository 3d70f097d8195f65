' Sets whether two print-option checkboxes are shown and checked, based only on the form code in
' CertAttrRecord.Form and the lists in CerSetList. Both methods should be called after that code
' is set. ChkJuminPrintchk gets a default from a configured list or a settings checkbox, then
' per-code overrides. chkWonbon is shown only for a fixed set of codes.
Imports pelnodexControls.BackStageButton
Imports pelnodexCommon.세부메뉴버튼
Imports pelnodexModCommon.JJM
Imports pelnodexModCommon
Imports pelnodexModCommon.CommonModule
Imports pelnodexCommon
Imports System.Drawing.Printing
Imports pelnodexModComSpread
Imports System.Data.Odbc
Imports FarPoint.Win.Spread
Imports pelnodexModComSpread.ComSpread
Imports GrapeCity.Win.PluginInputMan
Imports pelnodexModCommon.JJM.ExpFunc
Imports System.Data.SqlClient
Imports pelnodexVarSetup.CommonVar
Imports pelnodexCommon.Common
Imports pelnodexCalculateStructure

Partial Public Class Frm제증명
    Inherits DevComponents.DotNetBar.OfficeForm

    Private Sub JuminPrintCheckBoxChk()
        ' A blank or whitespace-only code leaves ChkJuminPrintchk untouched.
        If Trim(CertAttrRecord.Form) <> "" Then
            ' When a "juminset" entry exists under "JJM", forms listed in juminSetList start
            ' unchecked and all others start checked; otherwise the default mirrors
            ' bChk주민번호뒷자리출력설정.
            If clsBaseList.Exists("JJM", "juminset") Then
                If CerSetList.juminSetList.Contains(CertAttrRecord.Form) Then
                    ChkJuminPrintchk.Checked = False
                Else
                    ChkJuminPrintchk.Checked = True
                End If
            Else
                If bChk주민번호뒷자리출력설정.Checked Then
                    ChkJuminPrintchk.Checked = True
                Else
                    ChkJuminPrintchk.Checked = False
                End If
            End If


            ' This runs after the default, so it wins. The first group is hidden and unchecked,
            ' and the second is shown and forced checked. Case Else only shows the box and keeps
            ' the default, so "0101" with no juminset entry follows the settings checkbox.
            Select Case CertAttrRecord.Form
                Case "", "0102", "0109", "0112", "0115", "0203", "0207", "0401", "0402", "0404" : ChkJuminPrintchk.Visible = False : ChkJuminPrintchk.Checked = False
                Case "0105", "0108", "0110", "0113", "0116", "0201", "0403" : ChkJuminPrintchk.Visible = True : ChkJuminPrintchk.Checked = True

                Case Else : ChkJuminPrintchk.Visible = True
            End Select
        End If

    End Sub

    Private Sub WonBonPrintCheckBoxChk()

        ' This method has no blank check, so a blank code falls to Case Else.
        Select Case CertAttrRecord.Form
            Case "0101", "0102", "0103", "0104", "0105", "0106", "0107", "0108", "0109", "0110", "0111", "0113", "0116", "0117",
                                  "0201", "0202", "0203", "0205", "0206", "0207", "0208", "0209", "0210", "0211", "0212", "0213", "0214", "0215",
                                  "0301", "0302", "0303", "0304", "0305", "0306", "0307", "0308",
                                  "0401", "0402", "0403", "0404",
                                  "0501", "0502", "0503", "0504", "0505",
                                  "0801", "0802", "0803", "0804", "0805", "0806", "0807", "0808", "0809",
                                  "0901", "0902", "0903", "0904", "0907", "0908", "0909", "0910", "0911", "0912", "0913", "0914", _
                                  "0915", "0916", "0917", "0919", "0920", "0921", "0922", "0923", "0924", "0925", "0926", "0928", _
                                  "0929", "0930", "0931", "0932", "0933", "0934", "0935", "0936", "0937", "0941", "0942", "0943", _
                                  "0944", "0945", "0946", "0947", "0948", "0949", "0950", "0951", "0952", "0953", "0954", "0955", _
                                  "0956", "0957", "0958", "0959", "0960", "0961", "0962", "0963"

                chkWonbon.Visible = True


                ' A listed "0301" is shown unchecked; an unlisted "0301" is shown checked.
                If CerSetList.wonbonSetList.Contains(CertAttrRecord.Form) Then
                    chkWonbon.Checked = False
                Else
                    chkWonbon.Checked = True
                End If

            ' Hiding does not reset Checked, so the box keeps its earlier value.
            Case Else : chkWonbon.Visible = False

        End Select

    End Sub

End Class
