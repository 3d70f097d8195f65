Imports pelnodexVarSetup

Public Class StartTests
    ' Sub Main's path: the user signs in from member and the main screen opens with the forms of the user's rights.
    <Fact>
    Public Sub ClerkOpensTheMainScreenWithTheFormsOfHerRights()
        Prepare()
        ' With False, OpenScreen signs the user in and opens the main screen; CerUserRecord then
        ' holds that user.
        Dim F = Start.OpenScreen("clerk01", False)
        Try
            Assert.IsType(Of Frm제증명)(F)
            Assert.True(F.Visible)
            Assert.Equal("clerk01", mod제증명.CerUserRecord.ID)
            Dim List = DirectCast(F, Frm제증명).sprFormList.Sheets(0)
            ' Blank cells are dropped, leaving only form codes.
            Dim Forms = ColumnValues(List, List.Columns("Form").Index).Where(Function(v) v <> "").ToList()
            ' The rights are the forms not deleted (cua_dc not '1') that carry a read or auth
            ' right. Each listed form must be among them, though not every right has to be listed.
            Dim Rights = My_SELECT(DbConnection, "SELECT cua_form FROM ceruserauth WHERE cua_id = 'clerk01' AND cua_dc <> '1' AND (cua_read = '1' OR cua_auth = '1')", WSREC.DBDir).
                Rows.Cast(Of DataRow)().Select(Function(r) CStr(r(0) & "")).ToList()
            Assert.All(Forms, Sub(Form) Assert.Contains(Form, Rights))
        Finally
            F.Close()
        End Try
    End Sub

    <Fact>
    Public Sub AnUnknownOrMissingUserIsNotSignedIn()
        Prepare()
        Dim User As clsVarSetup.userRecord
        ' SignIn returns False for an unknown ID and for an empty one; on success it fills User.
        Assert.False(Start.SignIn("nobody", User))
        Assert.False(Start.SignIn("", User))
        Assert.True(Start.SignIn("ADMINISTRATOR", User))
        Assert.Equal("9", User.Part)
    End Sub
End Class
