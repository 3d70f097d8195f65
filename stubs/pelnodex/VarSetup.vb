' Stand-in for the maker's shared library pelnodexVarSetup / pelnodexCalculateStructure (called under the
' older names cspVarSetup / cspCalculateStructure too): the records the host and the program pass around.
' Written from the callers in src/.

Namespace pelnodexVarSetup
    Public Class clsVarSetup
        ''' <summary>The signed-in user (table member). ID "ADMINISTRATOR"/"@SUPER" is a super user; Part "9" an administrator.</summary>
        Public Structure userRecord
            Public ID As String
            Public Name As String
            Public Bu As String
            Public Jinchal As String
            Public Part As String
            Public aSelect As String
            Public aInsert As String
            Public aUpdate As String
            Public aDelete As String
            Public aPrint As String
        End Structure

        ''' <summary>The hospital's setup (modCommon.WSREC). Setup### come from the table surec (su_name = field name).</summary>
        Public Class SuRec
            Public DBDir As String = ""
            Public JinryoDir As String = ""
            Public MisDir As String = ""
            Public Setup79 As String = ""
            Public Setup130 As String = ""
            Public Setup141 As String = ""
            Public Setup176 As String = ""
            Public Setup205 As String = ""
            Public Setup237 As String = ""
        End Class

        ''' <summary>One business site (modCommon.WKSREC(site)), from the table kwasurec.</summary>
        Public Class KwaSuRec
            Public Saup As String = ""
            Public Myung1 As String = ""
            Public Myung2 As String = ""
            Public Address As String = ""
            Public Yoyangno As String = ""
            Public SaupNo As String = ""
            Public Daepyo As String = ""
            Public PostNo As String = ""
            Public EmailAddr As String = ""
            Public TelNo As String = ""
            Public FaxNo As String = ""
            Public kSetup16 As String = ""
            Public kSetup17 As String = ""
        End Class

        ''' <summary>A table modCommon.TableCreate makes in DBName; Template names a table to copy (LIKE), "" = from Tables.sql.</summary>
        Public Structure CreateTableRecord
            Public DBName As String
            Public TableName As String
            Public Template As String
            Public Sub New(dbName As String, tableName As String, template As String)
                Me.DBName = dbName : Me.TableName = tableName : Me.Template = template
            End Sub
        End Structure
    End Class
End Namespace

Namespace pelnodexCalculateStructure
    Public Class clsCalculateStructure
        ''' <summary>A treatment row (table js yyyyMM): disease code and names. A Structure: callers use List.Find results unchecked.</summary>
        Public Structure jsRecord
            Public skCode As String
            Public skMyung As String
            Public Part As String
            Public Etc4 As String
            Public Etc5 As String
            Public Saup As String
            Public Chart As String
            Public Yuhyung As String
            Public Ymd As String
            Public Dup As String
        End Structure
    End Class
End Namespace
