' Builds and serves per-form permissions for certificate screens, keyed by form code. SetAuth must
' run before GetAuth, since it empties and refills the dictionary. When the id equals
' ADMINISTRATOR in any letter case, every distinct form in certificateform gets All set to "1".
' Otherwise the ceruserauth rows for CerUserRecord.ID whose cua_dc is not '1' are loaded, with
' each flag column mapped to "1" or "0". The id argument only chooses the branch. GetAuth then
' looks up a form and returns Nothing when it is absent.
Imports pelnodexModCommon
Imports MySql.Data.MySqlClient

Public Class CerUserAuthClass
    ''' <summary>
    ''' Keys are trimmed form codes; because Add is used, two rows with the same code make SetAuth
    ''' throw.
    ''' </summary>
    Private ReadOnly _authDict As Dictionary(Of String, CerAuth) = New Dictionary(Of String, CerAuth)()

    ''' <summary>
    ''' TryGetValue leaves auth as Nothing on a miss, so callers must check for Nothing before
    ''' reading flags.
    ''' </summary>
    Public Function GetAuth(form As String) As CerAuth
        Dim auth As CerAuth = Nothing
        _authDict.TryGetValue(form, auth)
        Return auth
    End Function

    Public Sub SetAuth(ByVal id As String)

        ' 화면 권한 초기화 
        _authDict.Clear()
        Dim sql As String = ""

        '권한 정보 초기화 
        If _authDict.Count > 0 Then _authDict.Clear()
        ' 사용자가 administrator 이면 모두 권한 부여 
        Dim dt As DataTable
        Dim proCode As String
        ' UCase makes "administrator" and "Administrator" both take the full-access branch.
        If UCase(id) = "ADMINISTRATOR" Then
            sql = " SELECT cf_form FROM certificateform GROUP BY cf_form "
            ' GROUP BY yields each form once, so the admin loop adds distinct keys.
            dt = modCommon.My_SELECT(modCommon.DbConnection, sql, modCommon.WSREC.DBDir)
            'dt 로우가 1개 이상이면 
            If dt.Rows.Count > 0 Then
                For Each row As DataRow In dt.Rows
                    Dim auth As CerAuth = New CerAuth()
                    ' Concatenating with "" turns a DBNull column into an empty string before
                    ' Trim.
                    proCode = Trim(row("cf_form") & "")
                    auth.All = "1"
                    _authDict.Add(proCode, auth)
                Next
            End If
        Else
            ' 관리자가 아닌 경우 
            sql = " SELECT * FROM ceruserauth"
            ' EscapeString escapes quote characters in the ID before it is spliced into the SQL
            ' text.
            sql = sql & " WHERE cua_id = '" & MySqlHelper.EscapeString(CerUserRecord.ID & "") & "' "
            sql = sql + " AND cua_dc <> '1' "
            sql = sql + " ORDER BY cua_id "

            dt = modCommon.My_SELECT(modCommon.DbConnection, sql, modCommon.WSREC.DBDir)
            If dt.Rows.Count > 0 Then
                For Each row As DataRow In dt.Rows
                    proCode = Trim(row("cua_form") & "")
                    ' Rows with a blank form code are skipped and get no entry.
                    If proCode <> "" Then
                        Dim auth As CerAuth = New CerAuth()
                        ' 화면에 설정된 모든 기능 권한 설정 (전체 선택된 경우)
                        If (row("cua_auth") & "") = "1" Then
                            auth.All = "1"
                        Else
                            auth.All = "0"
                        End If
                        ' 화면에 설정된 각각의 기능 권한을 읽어 CerAuth에 설정
                        If (row("cua_read") & "") = "1" Then
                            auth.Read = "1"
                        Else
                            auth.Read = "0"
                        End If
                        If (row("cua_insert") & "") = "1" Then
                            auth.Insert = "1"
                        Else
                            auth.Insert = "0"
                        End If
                        If (row("cua_delete") & "") = "1" Then
                            auth.Delete = "1"
                        Else
                            auth.Delete = "0"
                        End If
                        If (row("cua_print") & "") = "1" Then
                            auth.Print = "1"
                        Else
                            auth.Print = "0"
                        End If
                        ' dictionary 에 설정된 데이터 저장
                        _authDict.Add(proCode, auth)
                    End If
                Next
            End If
        End If
        ' Both branches assign dt, so it is disposed here after every call.
        dt.Dispose()
        dt = Nothing
    End Sub
End Class
