' Stand-in for the maker's plug-in DLL pelnodexKicho.dll, class clsKicho: the hospital system's basic-code functions.
' Kt is the code-table (kt) maintenance the program opens late-bound through DllReflection("pelnodexKicho.dll",
' "clsKicho"). The doctor look-ups the program names directly (clsKicho.GetDoctorInfo/getDoctorSign/getDoctorJik) live in
' the shared library's stand-in (pelnodexModCommon.clsKicho, stubs/pelnodex) and are inherited here.
Public Class clsKicho
    Inherits pelnodexModCommon.clsKicho

    ' Maintenance of the code table kt for the codes of group (the first two characters, "42" = 용도): lists them, lets
    ' the user add, change and delete codes and names, and writes the changes when saved.
    Public Sub Kt(wsrec As Object, conn As MySqlConnection, group As String, code As String, user As Object)
        Using dlg As New KtDialog(KichoDb.Db(wsrec), conn, Trim(group & ""))
            dlg.ShowDialog()
        End Using
    End Sub
End Class
