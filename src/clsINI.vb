''' <summary>
''' Reads and writes keys of an INI file: "[SECTION]" lines, each followed by its "KEY=value"
''' lines. Section and key names match without regard to case.
''' </summary>
Public Class clsINI

    ''' <summary>
    ''' The stored value, or def when the file, the section or the key is missing.
    ''' </summary>
    Public Shared Function INI_LEGGI(ByVal file As String, ByVal section As String, ByVal key As String, ByVal def As String) As String
        If Not System.IO.File.Exists(file) Then Return def
        Dim lines() As String = System.IO.File.ReadAllLines(file)
        Dim i As Integer = FindKey(lines, section, key)
        If i < 0 Then Return def
        Return lines(i).Substring(lines(i).IndexOf("=") + 1).Trim()
    End Function

    ''' <summary>
    ''' Writes or replaces that one key and keeps every other line. The file, its folder and the
    ''' section are created when missing.
    ''' </summary>
    Public Shared Sub INI_SCRIVI(ByVal file As String, ByVal section As String, ByVal key As String, ByVal value As String)
        Dim lines As New List(Of String)
        If System.IO.File.Exists(file) Then
            lines.AddRange(System.IO.File.ReadAllLines(file))
        Else
            Directory.CreateDirectory(Path.GetDirectoryName(Path.GetFullPath(file)))
        End If
        Dim entry As String = key & "=" & value
        Dim i As Integer = FindKey(lines.ToArray(), section, key)
        If i >= 0 Then
            lines(i) = entry
        Else
            Dim s As Integer = lines.FindIndex(Function(l) IsSection(l, section))
            If s < 0 Then
                lines.Add("[" & section & "]")
                lines.Add(entry)
            Else
                ' The key goes after the last line of its section.
                Dim e As Integer = s + 1
                While e < lines.Count AndAlso Not lines(e).Trim().StartsWith("[")
                    e += 1
                End While
                lines.Insert(e, entry)
            End If
        End If
        System.IO.File.WriteAllLines(file, lines)
    End Sub

    Private Shared Function IsSection(ByVal line As String, ByVal section As String) As Boolean
        Return String.Equals(line.Trim(), "[" & section & "]", StringComparison.OrdinalIgnoreCase)
    End Function

    ''' <summary>
    ''' The index of the key's line in the section, or -1.
    ''' </summary>
    Private Shared Function FindKey(ByVal lines() As String, ByVal section As String, ByVal key As String) As Integer
        Dim inSection As Boolean = False
        For i As Integer = 0 To lines.Length - 1
            Dim l As String = lines(i).Trim()
            If l.StartsWith("[") Then
                inSection = IsSection(l, section)
            ElseIf inSection AndAlso l.Contains("=") AndAlso
                String.Equals(l.Substring(0, l.IndexOf("=")).Trim(), key, StringComparison.OrdinalIgnoreCase) Then
                Return i
            End If
        Next
        Return -1
    End Function
End Class
