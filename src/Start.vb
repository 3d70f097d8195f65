Imports pelnodexModCommon.modCommon
Imports pelnodexVarSetup

''' <summary>
''' The start. The hospital's main system signs the user in, opens the hospital database, fills the maker's globals
''' and calls cls제증명; this does that part and no more. Command line: the user ID (member.user_id), and /list for
''' the issue register instead of the main screen.
''' </summary>
Module Start
    <STAThread>
    Sub Main(args As String())
        Application.EnableVisualStyles()
        Dim ListMode = args.Any(Function(a) String.Equals(a, "/list", StringComparison.OrdinalIgnoreCase))
        Dim Screen = OpenScreen(args.FirstOrDefault(Function(a) Not a.StartsWith("/")), ListMode)
        If Screen IsNot Nothing Then Application.Run(Screen)
    End Sub

    ''' <summary>Signs the user in and opens the main screen (or the issue register); Nothing after saying so when the ID is missing or unknown.</summary>
    Function OpenScreen(UserId As String, ListMode As Boolean) As Form
        Dim User As clsVarSetup.userRecord
        If Not SignIn(UserId, User) Then
            MessageBox.Show(If(Trim(UserId & "") = "", "사용자 ID를 지정하세요.", "등록되지 않은 사용자입니다: " & UserId), "제증명")
            Return Nothing
        End If
        Dim Cer As New cls제증명
        If ListMode Then
            Cer.CertificationList(DbConnection, WSREC, WKSREC, User)
            Return Application.OpenForms("Frm제증명발행대장")
        End If
        Cer.CertificationDistribution()
        Cer.Certification(User)
        Return Application.OpenForms("Frm제증명")
    End Function

    ''' <summary>Fills the user record from the user's member row; False when there is none.</summary>
    Function SignIn(UserId As String, ByRef User As clsVarSetup.userRecord) As Boolean
        If Trim(UserId & "") = "" Then Return False
        Dim dt = ParamSelect(DbConnection, WSREC.DBDir, "SELECT user_id, user_name, user_bu, user_jinchal, user_part FROM member WHERE user_id = @p0", UserId)
        If dt.Rows.Count = 0 Then Return False
        Dim Row = dt.Rows(0)
        User = New clsVarSetup.userRecord With {.ID = Row("user_id") & "", .Name = Row("user_name") & "", .Bu = Row("user_bu") & "",
                                               .Jinchal = Row("user_jinchal") & "", .Part = Row("user_part") & ""}
        Return True
    End Function
End Module
