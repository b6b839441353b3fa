' Stands in for kernel32's private-profile functions, GetPrivateProfileStringW and
' WritePrivateProfileStringW, which basLIBRARY declared and which are not to be had here. It reads
' and writes the INI file the way Windows does for INI_GET, INI_SAVE and INIDelete: sections and
' keys matched without regard to case, a "\" in the path taken as "/".
Module PrivateProfile

    ''' <summary>
    ''' Copies the key's value (or the default) into lpReturnedString, cut at nSize - 1 characters.
    ''' Nothing as key lists the section's key names, Nothing as section the section names, each
    ''' ended by a NUL, plus a final NUL. Returns the characters copied, the last NUL not counted.
    ''' </summary>
    Public Function GetPrivateProfileString(ByVal lpApplicationName As String, ByVal lpKeyName As String, ByVal lpDefault As String, ByRef lpReturnedString As String, ByVal nSize As Integer, ByVal lpFileName As String) As Integer
        Dim lines As Collections.Generic.List(Of String) = ReadLines(lpFileName)
        Dim list As String = ""
        Dim value As String = Nothing
        Dim s As Integer = FindSection(lines, lpApplicationName)
        If lpApplicationName Is Nothing Then
            For Each line As String In lines
                If SectionOf(line) IsNot Nothing Then list = list & SectionOf(line) & vbNullChar
            Next
        ElseIf s >= 0 Then
            For i As Integer = s + 1 To SectionEnd(lines, s) - 1
                Dim k As String = KeyOf(lines(i))
                If k Is Nothing Then Continue For
                If lpKeyName Is Nothing Then
                    list = list & k & vbNullChar
                ElseIf value Is Nothing AndAlso String.Equals(k, lpKeyName, StringComparison.OrdinalIgnoreCase) Then
                    value = lines(i).Substring(lines(i).IndexOf("=") + 1).Trim()
                End If
            Next
        End If

        If lpApplicationName Is Nothing OrElse lpKeyName Is Nothing Then
            ' A list too long for the buffer is cut and ended by two NULs.
            If list.Length >= nSize Then
                lpReturnedString = list.Substring(0, nSize - 2) & vbNullChar & vbNullChar
                Return nSize - 2
            End If
            lpReturnedString = list & vbNullChar
            Return list.Length
        End If

        ' Windows drops the trailing blanks of the default.
        If value Is Nothing Then value = If(lpDefault, "").TrimEnd(" "c)
        If value.Length >= nSize Then value = value.Substring(0, nSize - 1)
        lpReturnedString = value & vbNullChar
        Return value.Length
    End Function

    ''' <summary>
    ''' Sets the key's value, adding a new key at the end of its section and a new section at the
    ''' end of the file (made when first written). Nothing as key deletes the section, Nothing as
    ''' value the key. Returns 1, or 0 when the file cannot be written.
    ''' </summary>
    Public Function WritePrivateProfileString(ByVal lpApplicationName As String, ByVal lpKeyName As String, ByVal lpString As String, ByVal lpFileName As String) As Integer
        Dim lines As Collections.Generic.List(Of String) = ReadLines(lpFileName)
        Dim s As Integer = FindSection(lines, lpApplicationName)
        If s < 0 Then
            If lpKeyName Is Nothing OrElse lpString Is Nothing Then Return 1
            lines.Add("[" & lpApplicationName & "]")
            lines.Add(lpKeyName & "=" & lpString)
        ElseIf lpKeyName Is Nothing Then
            lines.RemoveRange(s, SectionEnd(lines, s) - s)
        Else
            Dim found As Boolean = False
            Dim last As Integer = s
            For i As Integer = s + 1 To SectionEnd(lines, s) - 1
                Dim k As String = KeyOf(lines(i))
                If String.Equals(k, lpKeyName, StringComparison.OrdinalIgnoreCase) Then
                    found = True
                    If lpString Is Nothing Then lines.RemoveAt(i) Else lines(i) = k & "=" & lpString
                    Exit For
                End If
                If lines(i).Trim() <> "" Then last = i
            Next
            If Not found AndAlso lpString IsNot Nothing Then lines.Insert(last + 1, lpKeyName & "=" & lpString)
        End If
        Try
            IO.File.WriteAllText(lpFileName.Replace("\", "/"), String.Join(vbCrLf, lines) & vbCrLf)
            Return 1
        Catch ex As IO.IOException
            Return 0
        End Try
    End Function

    ' The file's lines; a file that is not there has none.
    Private Function ReadLines(ByVal lpFileName As String) As Collections.Generic.List(Of String)
        Dim path As String = lpFileName.Replace("\", "/")
        If Not IO.File.Exists(path) Then Return New Collections.Generic.List(Of String)
        Return New Collections.Generic.List(Of String)(IO.File.ReadAllLines(path))
    End Function

    ' The name in a "[name]" line, or Nothing for any other line.
    Private Function SectionOf(ByVal line As String) As String
        line = line.Trim()
        If Not line.StartsWith("[") OrElse line.IndexOf("]") < 0 Then Return Nothing
        Return line.Substring(1, line.IndexOf("]") - 1).Trim()
    End Function

    ' The name left of "=" in a key line, or Nothing for any other line.
    Private Function KeyOf(ByVal line As String) As String
        If SectionOf(line) IsNot Nothing OrElse line.IndexOf("=") < 0 Then Return Nothing
        Return line.Substring(0, line.IndexOf("=")).Trim()
    End Function

    ' The index of the section's "[name]" line, or -1.
    Private Function FindSection(ByVal lines As Collections.Generic.List(Of String), ByVal section As String) As Integer
        For i As Integer = 0 To lines.Count - 1
            If section IsNot Nothing AndAlso String.Equals(SectionOf(lines(i)), section, StringComparison.OrdinalIgnoreCase) Then Return i
        Next
        Return -1
    End Function

    ' The index of the line after the section's last line.
    Private Function SectionEnd(ByVal lines As Collections.Generic.List(Of String), ByVal s As Integer) As Integer
        Dim i As Integer = s + 1
        While i < lines.Count AndAlso SectionOf(lines(i)) Is Nothing
            i = i + 1
        End While
        Return i
    End Function
End Module
