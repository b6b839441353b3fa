Option Strict Off
Option Explicit On
Module basLIBRARY
    'retrieves strings from ini files
    Public Function INI_GET(ByVal INIPath As String, ByVal SectionName As String, ByVal KeyName As String, ByVal DefaultValue As String) As String
        Dim BufferArray As String
        Dim RetLength As Integer

        ' Longer values are cut off at this buffer size.
        BufferArray = Space(1024) 'space() fills the returned string with all spaces - this initializes the value

        'gets the value from the ini file and puts it into the bufferarray
        'the return length is the number of characters copied
        RetLength = GetPrivateProfileString(SectionName, KeyName, DefaultValue, BufferArray, BufferArray.Length, INIPath) ' INIPath is the path to the ini file

        ' A missing key yields the default, so an empty result means the default was empty too.
        If RetLength > 0 Then ' If the return length of the the value is greater than 0 then proceed to trim the returned value
            Return BufferArray.Substring(0, RetLength)
        Else
            Return ""
        End If
    End Function

    'fills in the default value as nothing
    Public Function INI_GET(ByVal INIPath As String, ByVal SectionName As String, ByVal KeyName As String) As String
        Return INI_GET(INIPath, SectionName, KeyName, "")
    End Function

    'doesn't require keyname or default value
    Public Function INI_GET(ByVal INIPath As String, ByVal SectionName As String) As String
        ' With no key name the result lists every key in the section, separated by null
        ' characters.
        Return INI_GET(INIPath, SectionName, Nothing, "")
    End Function

    'doesn't require section, keyname, or default value
    Public Function INI_GET(ByVal INIPath As String) As String
        ' With no section the result lists every section name the same way.
        Return INI_GET(INIPath, Nothing, Nothing, "")
    End Function


    'saves a value to an ini file
    Public Sub INI_SAVE(ByVal INIPath As String, ByVal SectionName As String, ByVal KeyName As String, ByVal TheValue As String)

        'writes to an ini file (this line calls a windows api that is dissected below)

        'the writeprivateprofilestring windows api writes to ini files
        'parameter 1: name of section in the ini file
        'parameter 2: name of key in the ini file
        'parameter 3: value of the key in the ini file
        'parameter 4: path to the ini file we are writing to
        WritePrivateProfileString(SectionName, KeyName, TheValue, INIPath)

    End Sub

    'deletes a key from an ini file
    Public Sub INIDelete(ByVal INIPath As String, ByVal SectionName As String, ByVal KeyName As String)

        'the writeprivateprofilestring windows api writes to ini files


        WritePrivateProfileString(SectionName, KeyName, Nothing, INIPath)

    End Sub

    'deletes a section from an ini file
    Public Sub INIDelete(ByVal INIPath As String, ByVal SectionName As String)

        'the writeprivateprofilestring windows api writes to ini files

        WritePrivateProfileString(SectionName, Nothing, Nothing, INIPath)

    End Sub

    'trims and returns length
    Public Function TLEN(ByVal st As String)
        TLEN = Len(Trim(st))
    End Function

    ''' <summary>
    ''' DBNull becomes an empty string; any other value, Nothing included, is returned unchanged.
    ''' </summary>
    Public Function FN(ByVal X)
        If IsDBNull(X) Then
            FN = ""
        Else
            FN = X
        End If
    End Function

    'delete records from tables in sql server
    Public Sub DELETE_FROM_TABLE( _
            ByVal p_tablename As String, _
            ByVal p_fieldname As String, _
            ByVal p_fieldvalue As Long)

        Dim da As New System.Data.OleDb.OleDbDataAdapter("", "")
        Dim dt As New DataTable
        Dim SQL As String
        Try
            ' Only the key value is bound; table and field names go into the text as given. OleDb
            ' matches the ? by position, not by parameter name.
            SQL = _
            "DELETE FROM " & p_tablename & _
            " WHERE " & p_fieldname & _
            " = ?"
            dt.Clear()
            da.SelectCommand.Connection.ConnectionString = g_database_name
            da.SelectCommand.CommandText = SQL
            da.SelectCommand.Parameters.AddWithValue("@fieldvalue", p_fieldvalue)
            da.Fill(dt)
        Catch ex As Exception
            ' The error is shown and swallowed, so the caller cannot tell a failed delete from a
            ' successful one.
            MsgBox(ex.Message, MsgBoxStyle.OkOnly, "Error: Cannot Delete Records from Table: " + p_tablename)
            Exit Sub
        End Try
    End Sub

    'returns the text left of the first match
    Public Function INSTR_LF(ByVal st As String, ByVal cmp As String) As String
        Dim pos As Long
        INSTR_LF = st
        pos = InStr(st, cmp, CompareMethod.Binary)
        ' Binary compare is case-sensitive. "a = b" with "=" gives "a"; with no match the input
        ' comes back untrimmed.
        If pos > 0 Then
            INSTR_LF = Trim(Left(st, pos - 1))
        End If

    End Function

    'returns the text right of the first match
    Public Function INSTR_RT(ByVal st As String, ByVal cmp As String) As String
        Dim pos As Long
        INSTR_RT = ""
        pos = InStr(st, cmp, CompareMethod.Binary)
        If pos > 0 Then
            ' The result starts just after the match, so "a = b" with "=" gives "b".
            INSTR_RT = Trim(Mid(st, pos + Len(cmp), Len(st)))
        End If

    End Function

    'file extraction from string functions (reverse search)
    Public Function GET_FILE_FROM_PATH(ByVal p_path As String) As String
        Dim i As Long
        Dim ch As String
        GET_FILE_FROM_PATH = ""
        ' Backslashes and this machine's separator count: "C:\jobs\a.ini" gives "a.ini", while no
        ' separator or a trailing one gives "".
        If Len(p_path) > 0 Then
            i = Len(p_path)
            While i >= 1
                ch = Mid(p_path, i, 1)
                If ch = "\" Or ch = IO.Path.DirectorySeparatorChar Then
                    GET_FILE_FROM_PATH = Mid(p_path, i + 1, Len(p_path))
                    Exit While
                End If
                i = i - 1
            End While
        End If
    End Function

End Module
