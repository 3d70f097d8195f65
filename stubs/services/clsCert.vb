' Stand-in for the e-signature service (clsCert) that the program asks before saving or deleting a certificate and after
' it. There is no signing service here: Permission lets the user who started the program go on, as the host's sign-in
' would, and RequestE signs nothing and answers False, so no certificate is marked as signed.
Imports pelnodexVarSetup

Namespace pelnodexModCommon
    Public Enum RequestKind
        RequestCertificate
        내역삭제
    End Enum

    Public Class Cert
        ' The key of the certificate row (certificatelist.cl_auto) a request is about.
        Public Class RequestKey
            Public ReadOnly Property Key As Long
            Public Sub New(key As Long)
                Me.Key = key
            End Sub
        End Class
    End Class

    Public Class clsCert
        ' True for a signed-in user (one with an ID); False for none.
        Public Shared Function Permission(user As clsVarSetup.userRecord) As Boolean
            Return Trim(user.ID & "") <> ""
        End Function

        ' Would ask the service to sign (or withdraw) the certificate under key; nothing is sent, so nothing is signed.
        Public Shared Function RequestE(user As clsVarSetup.userRecord, kind As SaveLogKind, request As RequestKind, key As Cert.RequestKey,
                                        form As String, formName As String) As Boolean
            Return False
        End Function
    End Class
End Namespace
