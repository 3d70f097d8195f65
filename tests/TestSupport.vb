Imports pelnodexModCommon.modCommon

' The forms share one display and one database: the tests run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Joins the tests to the program as the start does: the program folder is the tests' folder (Tables.sql, the plug-in
''' DLLs and \temp are there), the try data is the one stubs/db/setup.sh loads (.ci/run runs it), and the maker's Msg
''' boxes are answered with Yes/OK so that no test waits on a person.
''' </summary>
Module TestSupport
    Sub Prepare()
        BasePath = AppDomain.CurrentDomain.BaseDirectory.TrimEnd("\"c, "/"c)
        MsgAnswer = Function(text, buttons, icon, caption) If(buttons = MessageBoxButtons.OK, DialogResult.OK, DialogResult.Yes)
        ShowSqlErrors = False
        For Each F In Application.OpenForms.Cast(Of Form)().ToList()
            F.Close()
        Next
    End Sub

    ''' <summary>Calls one of a form's own (private) handlers or routines by name, as its control would.</summary>
    Function Fire(Target As Object, Name As String, ParamArray Args As Object()) As Object
        Try
            Return Target.GetType().GetMethod(Name, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public).Invoke(Target, Args)
        Catch ex As Reflection.TargetInvocationException
            Throw ex.InnerException
        End Try
    End Function

    ''' <summary>The first column of the first row of a query in the hospital database ("" when there is none).</summary>
    Function Scalar(sql As String, Optional dbName As String = "") As String
        Dim dt = My_SELECT(DbConnection, sql, If(dbName = "", WSREC.DBDir, dbName))
        Return If(dt.Rows.Count = 0, "", dt.Rows(0)(0) & "")
    End Function

    ''' <summary>The values of a column of a sheet, top to bottom.</summary>
    Function ColumnValues(Sheet As FarPoint.Win.Spread.SheetView, Col As Integer) As List(Of String)
        Return Enumerable.Range(0, Sheet.RowCount).Select(Function(r) CStr(Sheet.Cells(r, Col).Value & "")).ToList()
    End Function
End Module
