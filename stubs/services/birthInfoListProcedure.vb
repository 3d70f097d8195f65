' Stand-in for the birth-notice service (출생통보: the hospital's report of a birth to the government's web service) that
' the program calls when birth-notice linking is on. Nothing leaves this machine: Submit keeps the notice as not yet sent
' in the stand-in's own table birthnotice of the hospital database (stubs/db/hospital.sql); the management dialog lists
' the user's notices and "sends" the ticked unsent ones by marking them sent; the check answers whether the user has
' unsent notices and says so.
Imports pelnodexVarSetup

Namespace pelnodexModCommon
    Public Class birthInfoListProcedure
        ' True while the user has notices that are not sent yet; the user is told how many.
        Public Shared Function notEndBabyBirthSubmitCheck(user As clsVarSetup.userRecord) As Boolean
            Dim n = CInt(My_SELECT(DbConnection, "SELECT COUNT(*) FROM birthnotice WHERE bn_user = @user AND bn_sent = 'N'", "", "@user", user.ID).Rows(0)(0))
            If n = 0 Then Return False
            Msg("전송하지 않은 출생통보가 " & n & "건 있습니다." & vbCrLf & "출산통보관리시스템에서 전송해 주십시오.", MessageBoxButtons.OK, 2, "출생통보")
            Return True
        End Function

        ' Keeps the notice, all that it is given, as not sent yet (a field the certificate left empty kept empty); True when
        ' it is kept.
        Public Shared Function birthInfoSubmit(balYmd As String, motherJumin As String, motherName As String, babyJumin As String,
                                               babyName As String, babyBirthday As String, babySex As String, jinchal As String,
                                               user As clsVarSetup.userRecord, babyGubun As String, babySeq As String,
                                               birthTime As String) As Boolean
            Return My_EXECUTE_P(DbConnection, "INSERT INTO birthnotice (bn_balymd, bn_motherjumin, bn_mothername, bn_babyjumin, bn_babyname, " &
                                "bn_babybirthday, bn_babysex, bn_jinchal, bn_user, bn_babygubun, bn_babyseq, bn_birthtime) VALUES (@bal, @mj, @mn, " &
                                "@bj, @bn, @bb, @bs, @jin, @user, @bg, @seq, @bt)", "", "@bal", balYmd & "", "@mj", motherJumin & "",
                                "@mn", motherName & "", "@bj", babyJumin & "", "@bn", babyName & "", "@bb", babyBirthday & "", "@bs", babySex & "",
                                "@jin", jinchal & "", "@user", user.ID, "@bg", babyGubun & "", "@seq", babySeq & "", "@bt", birthTime & "") = 1
        End Function

        ' The list of the user's notices; 전송 sends the ticked ones that are not sent yet.
        Public Shared Sub birthInfoManagement(user As clsVarSetup.userRecord)
            Using W As New BirthNoticeDialog(user.ID)
                W.ShowDialog()
            End Using
        End Sub
    End Class

    Friend Class BirthNoticeDialog
        Inherits Form
        Private ReadOnly userId As String
        Friend ReadOnly List As New ListView With {.Dock = DockStyle.Fill, .View = View.Details, .CheckBoxes = True, .FullRowSelect = True, .GridLines = True}

        Friend Sub New(userId As String)
            Me.userId = userId
            Text = "출생통보 관리" : Font = New Font("NanumGothic", 9) : Size = New Size(640, 400)
            StartPosition = FormStartPosition.CenterScreen : MinimizeBox = False : MaximizeBox = False : ShowInTaskbar = False
            For Each h In {"출생아", "산모", "출생일", "주민번호", "상태"}
                List.Columns.Add(h, 110)
            Next
            Dim bottom As New FlowLayoutPanel With {.Dock = DockStyle.Bottom, .AutoSize = True, .FlowDirection = FlowDirection.RightToLeft}
            Dim closeButton As New Button With {.Text = "닫기", .DialogResult = DialogResult.Cancel}
            Dim sendButton As New Button With {.Text = "전송"}
            bottom.Controls.AddRange({closeButton, sendButton})
            Controls.Add(List) : Controls.Add(bottom)
            CancelButton = closeButton
            AddHandler sendButton.Click, Sub() Send()
            Fill()
        End Sub

        Private Sub Fill()
            List.Items.Clear()
            For Each r As DataRow In My_SELECT(DbConnection, "SELECT bn_auto, bn_babyname, bn_mothername, bn_babybirthday, bn_babyjumin, bn_sent " &
                                               "FROM birthnotice WHERE bn_user = @user ORDER BY bn_auto", "", "@user", userId).Rows
                List.Items.Add(New ListViewItem({r("bn_babyname") & "", r("bn_mothername") & "", r("bn_babybirthday") & "", r("bn_babyjumin") & "",
                                                 If(r("bn_sent") & "" = "Y", "전송", "미전송")}) With {.Tag = r("bn_auto")})
            Next
        End Sub

        ' Marks the ticked unsent notices sent (nothing leaves the machine) and lists again.
        Private Sub Send()
            Dim n = 0
            For Each it As ListViewItem In List.CheckedItems
                n += Math.Max(0, My_EXECUTE_P(DbConnection, "UPDATE birthnotice SET bn_sent = 'Y' WHERE bn_auto = @id AND bn_sent = 'N'", "", "@id", it.Tag))
            Next
            Fill()
            Msg(n & "건의 출생통보를 전송했습니다.", MessageBoxButtons.OK, 1, "출생통보")
        End Sub
    End Class
End Namespace
