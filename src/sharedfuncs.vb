Option Strict Off
Option Explicit On
''' <summary>
''' Shared helpers for the web favourites. WritePrivateProfileString writes one key of an
''' INI-style file, as Internet shortcut (.url) files are, creating the file or section when missing.
''' </summary>
Module sharedfuncs
    ''' <summary>
    ''' Rebuilds the whole file in memory and writes it back. It returns 1 on success and 0 if
    ''' reading or writing throws. Section and key names match without regard to case.
    ''' </summary>
    Public Function WritePrivateProfileString(ByVal section As String, ByVal key As String, ByVal value As String, ByVal filename As String) As Int64
        Try
            Dim lines As New List(Of String)
            If System.IO.File.Exists(filename) Then lines.AddRange(System.IO.File.ReadAllLines(filename))
            Dim header As String = "[" & section & "]"
            Dim start As Integer = lines.FindIndex(Function(l) l.Trim.Equals(header, StringComparison.OrdinalIgnoreCase))
            If start < 0 Then
                lines.Add(header)
                lines.Add(key & "=" & value)
            Else
                Dim i As Integer = start + 1
                ' The scan stops at the next line starting with "[", so only keys of this section
                ' are matched. A line without "=" is compared whole as the key.
                Do While i < lines.Count AndAlso Not lines(i).TrimStart.StartsWith("[")
                    If lines(i).Split("="c)(0).Trim.Equals(key, StringComparison.OrdinalIgnoreCase) Then Exit Do
                    i += 1
                Loop
                If i < lines.Count AndAlso Not lines(i).TrimStart.StartsWith("[") Then
                    lines(i) = key & "=" & value
                Else
                    ' Here i is the next header or the file end, so a new key goes last in its own
                    ' section, before any section that follows.
                    lines.Insert(i, key & "=" & value)
                End If
            End If
            System.IO.File.WriteAllLines(filename, lines)
            Return 1
        Catch ex As Exception
            Return 0
        End Try
    End Function
End Module
