Imports System.IO
Imports System.Text

''' <summary>
''' Reads and writes settings files of the form "[section]" and "key=value", one entry a line.
''' Section and key names match without regard to case. A missing file, section or key reads as
''' the default; a write creates the file, the section or the key where it is missing.
''' </summary>
Public Module clsINI

    ''' <summary>
    ''' Scans the lines in order and returns the first matching key. inSection is set again at every
    ''' header, so a section name that appears twice is searched in both blocks. Example: with
    ''' section "com" and key "port", the line "  Port = 8080 " under "[Com]" returns "8080".
    ''' </summary>
    Public Function INI_LEGGI(ByVal file As String, ByVal section As String, ByVal key As String, ByVal defaultValue As String) As String
        If String.IsNullOrEmpty(file) OrElse Not System.IO.File.Exists(file) Then Return defaultValue
        Dim inSection As Boolean = False
        For Each line As String In System.IO.File.ReadAllLines(file, Encoding.UTF8)
            Dim t As String = line.Trim()
            If t.StartsWith("[") AndAlso t.EndsWith("]") Then
                ' Each header switches inSection on or off. A header with another name stops the
                ' matching of keys until the section's name appears again.
                inSection = String.Equals(t.Substring(1, t.Length - 2).Trim(), section, StringComparison.OrdinalIgnoreCase)
            ElseIf inSection AndAlso t.Contains("=") Then
                ' The key is the text before the first "=", so a value may itself hold "=": the
                ' line "a=b=c" gives key "a" and value "b=c".
                If String.Equals(t.Substring(0, t.IndexOf("=")).Trim(), key, StringComparison.OrdinalIgnoreCase) Then
                    Return t.Substring(t.IndexOf("=") + 1).Trim()
                End If
            End If
        Next
        Return defaultValue
    End Function

    ''' <summary>
    ''' Rewrites the whole file on every call. It searches and extends only the first block whose
    ''' header matches the section.
    ''' </summary>
    Public Sub INI_SCRIVI(ByVal file As String, ByVal section As String, ByVal key As String, ByVal value As Object)
        Dim lines As New List(Of String)
        If System.IO.File.Exists(file) Then lines.AddRange(System.IO.File.ReadAllLines(file, Encoding.UTF8))
        Dim entry As String = key & "=" & CStr(value)
        Dim inSection As Boolean = False
        ' This is the index just after the last non-blank line of the matching section, where a
        ' new key is inserted. It stays -1 while the section has not been found.
        Dim sectionEnd As Integer = -1
        For i As Integer = 0 To lines.Count - 1
            Dim t As String = lines(i).Trim()
            If t.StartsWith("[") AndAlso t.EndsWith("]") Then
                ' Reaching the next header after the matching section ends the search. A later
                ' block with the same name is never read here.
                If inSection Then Exit For
                inSection = String.Equals(t.Substring(1, t.Length - 2).Trim(), section, StringComparison.OrdinalIgnoreCase)
                If inSection Then sectionEnd = i + 1
            ElseIf inSection Then
                If t.Contains("=") AndAlso String.Equals(t.Substring(0, t.IndexOf("=")).Trim(), key, StringComparison.OrdinalIgnoreCase) Then
                    ' The whole line is replaced by key=value as passed, dropping the old spacing
                    ' and the old case of the key.
                    lines(i) = entry
                    System.IO.File.WriteAllLines(file, lines.ToArray(), New UTF8Encoding(False))
                    Return
                End If
                ' Blank lines do not move sectionEnd. Example: with the lines "[A]", "x=1", "" and
                ' "[B]", writing y to A gives sectionEnd 2, so "y=2" goes before the blank line.
                If t.Length > 0 Then sectionEnd = i + 1
            End If
        Next
        ' When the section is missing, its header is appended at the end of the file and the entry
        ' goes right after it.
        If sectionEnd < 0 Then
            lines.Add("[" & section & "]")
            sectionEnd = lines.Count
        End If
        lines.Insert(sectionEnd, entry)
        ' UTF8Encoding(False) writes no byte-order mark. Encoding.UTF8 on reading accepts the file
        ' with or without one.
        System.IO.File.WriteAllLines(file, lines.ToArray(), New UTF8Encoding(False))
    End Sub

End Module
