' Lets the user pick a doctor, shows that doctor's name, department name and stored signature
' image, and passes those values back to the owning Frm제증명 form. On load, the combo box is filled
' with one "code name" entry per doctor code. Choosing an entry takes its first two characters as
' the code and loads that doctor's record into the text boxes and picture box. Save reads the
' values back out of those controls and hands them to the owner's SurgeonInfoAdd. Every query goes
' through My_SELECT with DbConnection and WSREC.DBDir.
Imports pelnodexModCommon.modCommon
Imports DevComponents.DotNetBar

Public Class FrmSurgeonLoad

    ''' <summary>
    ''' Owner form supplied to the constructor; BtnSave_Click uses it to return the selection and to
    ''' give focus back.
    ''' </summary>
    Private WithEvents Public_Main As Frm제증명

    Public Sub New(frm제증명 As Frm제증명)

        ' 디자이너에서 이 호출이 필요합니다.
        InitializeComponent()

        ' InitializeComponent() 호출 뒤에 초기화 코드를 추가하세요.
        Public_Main = frm제증명

    End Sub

    Private Sub FrmSurgeonLoad_Load(sender As Object, e As EventArgs) Handles Me.Load

        Call cmbCodeSet()

    End Sub
    Private Sub cmbCodeSet()

        Dim strMyCode As String = ""
        ' The eight-digit yyyyMMdd form makes the string comparison with doctor_jungji follow
        ' calendar order, assuming that column uses the same format; empty doctor_jungji also
        ' qualifies.
        Dim strToday As String = Date.Now.ToString("yyyyMMdd")

        cmbCode.Items.Clear()

        '전문의 성명 가져오기
        Dim sql As String = String.Format(" " & vbNewLine _
            & "SELECT doctor_code, doctor_myung FROM doctor " & vbNewLine _
            & "WHERE doctor_jungji >= '{0}' OR doctor_jungji = ''" & vbNewLine _
            & "ORDER BY doctor_code ASC, doctor_ymd DESC ", strToday)
        Dim DrOwner As DataTable = My_SELECT(DbConnection, sql, WSREC.DBDir)

        If DrOwner.Rows.Count > 0 Then
            For Each DrCea As DataRow In DrOwner.Rows
                Try
                    Dim doctorCode As String = Trim(DrCea.Item("doctor_code") & "")        '전문의 코드
                    Dim doctorName As String = Trim(DrCea.Item("doctor_myung") & "")       '전문의 이름
                    ' Rows arrive sorted by code, so repeated codes are adjacent and only the
                    ' first row of each code is added; codes 01, 01, 02 give two items.
                    If Trim(strMyCode) <> doctorCode Then
                        cmbCode.Items.Add(doctorCode & " " & doctorName)
                        strMyCode = Trim(doctorCode)
                    End If
                Catch ex As Exception

                End Try
            Next
        End If
        DrOwner.Dispose()
    End Sub

    Private Sub cmbCode_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbCode.SelectedIndexChanged
        If cmbCode.SelectedIndex = -1 Then Exit Sub

        Dim Code As String
        Try
            ' Only the first two characters are treated as the code, so "07 name" yields "07";
            ' entries are assumed to start with a two-character code.
            Code = Strings.Left(cmbCode.Text?.Trim(), 2)

            If Code <> "" Then
                GetDoctorInfo(Code)
            End If
        Catch ex As Exception
            txtDocName.Text = ""
            txtKwamok.Text = ""
            txtKwamok.Tag = ""
            Call imgReset(pbSign)
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub GetDoctorInfo(Code As String)
        Dim sql As String = String.Format(" " & vbNewLine _
            & "SELECT doctor_name, doctor_myung, doctor_kwamok, doctor_sign, doctor_etc4 FROM doctor WHERE doctor_code = '{0}' " & vbNewLine _
            & "ORDER BY doctor_code ASC, doctor_ymd DESC ", SqlText(Code))

        Dim doctor As DataTable = My_SELECT(DbConnection, sql, WSREC.DBDir)

        If doctor.Rows.Count > 0 Then
            ' Only the first row is used, which the ordering makes the one with the latest
            ' doctor_ymd.
            Dim Dt As DataRow = doctor.Rows(0)
            Call imgReset(pbSign)
            If Len(Code) = 2 Then
                cmbCode.SelectedValue = Code & " " & Trim(Dt.Item("doctor_myung") & "")
            End If

            Dim strKwamok As String = Trim(Dt.Item("doctor_kwamok") & "")

            ' The department name is looked up in kt by prefixing "16" to the department code, so
            ' department 03 becomes kt_code 1603; an unmatched code gives an empty name.
            txtKwamok.Text = ktNameSeek("16" & strKwamok)
            txtKwamok.Tag = Trim(Dt.Item("doctor_etc4") & "")
            txtDocName.Text = Trim(Dt.Item("doctor_name") & "")

            ' When the signature is null, the picture stays cleared from the imgReset call above.
            If Not TypeOf (Dt.Item("doctor_sign")) Is System.DBNull Then
                Dim img As Image = ImgLoad(Dt.Item("doctor_sign"))
                pbSign.Image = img
            End If
        End If
        doctor.Dispose()
    End Sub

    Private Function ktNameSeek(ByVal KtCode As String, Optional ByVal tableNm As String = "kt") As String
        Dim sql As String = " SELECT kt_myung FROM " & tableNm
        sql = sql & " WHERE kt_code =  '" & SqlText(KtCode) & "' "
        Dim DrOwner As DataTable = My_SELECT(DbConnection, sql, WSREC.DBDir)

        If DrOwner.Rows.Count = 0 Then
            ktNameSeek = ""
        Else
            ktNameSeek = Trim(DrOwner.Rows(0).Item("kt_myung") & "")
        End If
        DrOwner = Nothing
    End Function

    Private Function SqlText(ByVal value As String) As String
        ' Doubles backslashes and single quotes so the value can sit inside a quoted SQL literal,
        ' so O'Neil becomes O''Neil; appending "" turns Nothing into an empty string.
        Return Replace(Replace(value & "", "\", "\\"), "'", "''")
    End Function

    Private Sub imgReset(Pb As PictureBox)
        Try
            Pb.Image = Nothing
        Catch ex As Exception

        End Try
    End Sub
    Private Function ImgLoad(ByVal ImageByteArray() As Byte) As Image
        Dim returnImage As Image = Nothing
        Try
            ' An empty array, or any error (which is shown in a message box), returns Nothing.
            If ImageByteArray.Length > 0 Then
                Dim memStream As System.IO.MemoryStream = New System.IO.MemoryStream(ImageByteArray, True)
                memStream.Write(ImageByteArray, 0, ImageByteArray.Length)
                returnImage = CType(New Bitmap(memStream), Image)
                memStream.Close()
            End If
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
        Return returnImage
    End Function
    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click
        Dim SurName As String = Trim(txtDocName.Text & "")
        Dim SurGwamok As String = Trim(txtKwamok.Text & "")
        Dim SurCode As String = Trim(txtKwamok.Tag & "")
        Dim SurSign As Image = pbSign.Image

        ' Arguments go in the order name, department text, signature image, then the tag value
        ' read from doctor_etc4.
        Public_Main.SurgeonInfoAdd(SurName, SurGwamok, SurSign, SurCode)
        Me.Close()
        Public_Main.Activate()
        Public_Main.sprForm.Focus()
    End Sub

    Private Sub BtnClose_Click(sender As Object, e As EventArgs) Handles BtnClose.Click
        ' Closes without passing anything back to the owner.
        Me.Close()
    End Sub
End Class
