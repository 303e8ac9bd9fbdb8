''' <summary>
''' The paths that every editor reads and writes, and the Option.ini reader and writer. The INI
''' functions work on the file's text, so a key's line is replaced within its section or added
''' to it, a missing section is added at the end, and all other lines stay as they were.
''' </summary>
Module publicre
    Public save_path As String
    Public game_path As String
    ''' <summary>
    ''' The program's folder with a trailing "\", so callers join file names straight onto it.
    ''' </summary>
    Public app_path As String = System.IO.Path.GetDirectoryName(GetType(publicre).Assembly.Location) & "\"

    ''' <summary>
    ''' Returns the line of key inside section, or -1; last_line gets the section's last
    ''' non-blank line, or -1 when the section is missing.
    ''' </summary>
    Private Function FindKey(ByVal lines As List(Of String), ByVal section As String, ByVal key As String, ByRef last_line As Integer) As Integer
        Dim in_section As Boolean = False
        Dim i As Integer, t As String
        last_line = -1
        For i = 0 To lines.Count - 1
            t = lines(i).Trim()
            If t.StartsWith("[") And t.EndsWith("]") Then
                in_section = String.Equals(t.Substring(1, t.Length - 2).Trim(), section, StringComparison.OrdinalIgnoreCase)
                If in_section Then last_line = i
            ElseIf in_section And t <> "" Then
                last_line = i
                If t.IndexOf("=") > 0 AndAlso String.Equals(t.Substring(0, t.IndexOf("=")).Trim(), key, StringComparison.OrdinalIgnoreCase) Then Return i
            End If
        Next
        Return -1
    End Function

    Private Function ReadLines(ByVal file_name As String) As List(Of String)
        If System.IO.File.Exists(file_name) Then Return New List(Of String)(System.IO.File.ReadAllLines(file_name))
        Return New List(Of String)
    End Function

    Public Sub WritePrivateProfileString(ByVal section As String, ByVal key As String, ByVal value As String, ByVal file_name As String)
        Dim lines As List(Of String) = ReadLines(file_name)
        Dim last_line As Integer
        Dim key_line As Integer = FindKey(lines, section, key, last_line)
        If key_line >= 0 Then
            lines(key_line) = key & "=" & value
        Else
            If last_line < 0 Then
                lines.Add("[" & section & "]")
                last_line = lines.Count - 1
            End If
            lines.Insert(last_line + 1, key & "=" & value)
        End If
        System.IO.File.WriteAllLines(file_name, lines)
    End Sub

    ''' <summary>
    ''' Returns the value of key in section, or "" when the file, section or key is missing.
    ''' </summary>
    Public Function GetPrivateProfileString(ByVal section As String, ByVal key As String, ByVal file_name As String) As String
        Dim lines As List(Of String) = ReadLines(file_name)
        Dim key_line As Integer = FindKey(lines, section, key, 0)
        If key_line < 0 Then Return ""
        Return lines(key_line).Substring(lines(key_line).IndexOf("=") + 1).Trim()
    End Function
End Module
