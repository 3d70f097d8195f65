' Stand-in for the birth-notice service (출생통보: the hospital's report of a birth to the government's web service) that
' the program calls when birth-notice linking is on. There is no such service here: nothing is sent, Submit answers that
' nothing was sent, no notice is ever left pending, and the management screen says so.
Imports pelnodexVarSetup

Namespace pelnodexModCommon
    Public Class birthInfoListProcedure
        ' True while sent notices still wait for an answer; none are ever sent here.
        Public Shared Function notEndBabyBirthSubmitCheck(user As clsVarSetup.userRecord) As Boolean
            Return False
        End Function

        ' Would send the birth notice; nothing is sent, so the answer is False.
        Public Shared Function birthInfoSubmit(balYmd As String, motherJumin As String, motherName As String, babyJumin As String,
                                               babyName As String, babyBirthday As String, babySex As String, jinchal As String,
                                               user As clsVarSetup.userRecord, babyGubun As String, babySeq As String,
                                               birthTime As String) As Boolean
            Return False
        End Function

        ' Would open the list of sent notices.
        Public Shared Sub birthInfoManagement(user As clsVarSetup.userRecord)
            MessageBox.Show("출생통보 서비스에 연결되어 있지 않아 보낸 출생통보가 없습니다.", "출생통보", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Sub
    End Class
End Namespace
