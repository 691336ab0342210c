''' <summary>
''' The profile-string calls in managed code: plain [section] and key=value lines, with section
''' and key names matched ignoring case, so "Sonic" and "SONIC" are the one [SONIC] section.
''' </summary>
Module IniFile

    ''' <summary>
    ''' The value of the first matching key, trimmed. DefaultValue when the file, the section or the
    ''' key is missing.
    ''' </summary>
    Public Function ReadIni(ByVal FileName As String, ByVal Section As String, ByVal Key As String, ByVal DefaultValue As String) As String
        If Not IO.File.Exists(FileName) Then Return DefaultValue
        Dim inSection As Boolean = False
        For Each line As String In IO.File.ReadAllLines(FileName)
            If IsHeader(line) Then
                inSection = IsHeader(line, Section)
            ElseIf inSection And IsKey(line, Key) Then
                Return line.Substring(line.IndexOf("=") + 1).Trim()
            End If
        Next
        Return DefaultValue
    End Function

    ''' <summary>
    ''' Replaces the key's value in place, or adds the key after the last line of its section, or
    ''' adds the section and the key at the end of the file. Every other line stays as it was.
    ''' </summary>
    Public Sub writeIni(ByVal FileName As String, ByVal Section As String, ByVal Key As String, ByVal Value As String)
        Dim lines As New List(Of String)
        If IO.File.Exists(FileName) Then lines.AddRange(IO.File.ReadAllLines(FileName))
        Dim sectionAt As Integer = -1
        Dim lastAt As Integer = -1
        For i As Integer = 0 To lines.Count - 1
            If IsHeader(lines(i)) Then
                If sectionAt >= 0 Then Exit For
                If IsHeader(lines(i), Section) Then sectionAt = i : lastAt = i
            ElseIf sectionAt >= 0 And IsKey(lines(i), Key) Then
                lines(i) = lines(i).Substring(0, lines(i).IndexOf("=") + 1) & Value
                IO.File.WriteAllLines(FileName, lines)
                Exit Sub
            ElseIf sectionAt >= 0 And lines(i).Trim() <> "" Then
                lastAt = i
            End If
        Next
        If sectionAt < 0 Then
            lines.Add("[" & Section & "]")
            lines.Add(Key & "=" & Value)
        Else
            lines.Insert(lastAt + 1, Key & "=" & Value)
        End If
        IO.File.WriteAllLines(FileName, lines)
    End Sub

    ''' <summary>
    ''' True for a [section] line, or with Section given, for that section's line only.
    ''' </summary>
    Private Function IsHeader(ByVal line As String, Optional ByVal Section As String = Nothing) As Boolean
        Dim t As String = line.Trim()
        If Not (t.StartsWith("[") And t.EndsWith("]")) Then Return False
        Return Section Is Nothing OrElse String.Equals(t.Substring(1, t.Length - 2).Trim(), Section, StringComparison.OrdinalIgnoreCase)
    End Function

    Private Function IsKey(ByVal line As String, ByVal Key As String) As Boolean
        Return line.Contains("=") AndAlso String.Equals(line.Substring(0, line.IndexOf("=")).Trim(), Key, StringComparison.OrdinalIgnoreCase)
    End Function

End Module
