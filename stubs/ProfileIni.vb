' Stand-in for the three kernel32 functions that ModuleINI declared (GetPrivateProfileStringA,
' WritePrivateProfileStringA and WritePrivateProfileSectionA): a Windows DLL that can't be had
' here. The same calls do the same work on the INI file itself, kept in UTF-8.
Imports System.IO

Module ProfileIni

    Private ReadOnly Codage As New System.Text.UTF8Encoding(False)

    Private Function Lire(ByVal lpFileName As String) As List(Of String)
        If File.Exists(lpFileName) Then Return New List(Of String)(File.ReadAllLines(lpFileName, Codage))
        Return New List(Of String)
    End Function

    ''' <summary>Index of the section's header line, or -1; names are compared ignoring case.</summary>
    Private Function Entete(ByVal Lignes As List(Of String), ByVal Section As String) As Integer
        For i As Integer = 0 To Lignes.Count - 1
            Dim t As String = Lignes(i).Trim()
            If t.StartsWith("[") AndAlso t.EndsWith("]") AndAlso String.Equals(t.Substring(1, t.Length - 2).Trim(), Section, StringComparison.OrdinalIgnoreCase) Then Return i
        Next
        Return -1
    End Function

    ''' <summary>Index just past the last line of the section whose header is at h.</summary>
    Private Function Fin(ByVal Lignes As List(Of String), ByVal h As Integer) As Integer
        Dim i As Integer = h + 1
        While i < Lignes.Count AndAlso Not Lignes(i).TrimStart().StartsWith("[")
            i += 1
        End While
        Return i
    End Function

    ''' <summary>Index of the key's line in the section whose header is at h, or -1.</summary>
    Private Function Cle(ByVal Lignes As List(Of String), ByVal h As Integer, ByVal Key As String) As Integer
        For i As Integer = h + 1 To Fin(Lignes, h) - 1
            Dim p As Integer = Lignes(i).IndexOf("="c)
            If p > 0 AndAlso Not Lignes(i).TrimStart().StartsWith(";") AndAlso String.Equals(Lignes(i).Substring(0, p).Trim(), Key, StringComparison.OrdinalIgnoreCase) Then Return i
        Next
        Return -1
    End Function

    ''' <summary>
    ''' Copies the key's value, or lpDefault when the file, section or key is missing, into
    ''' lpReturnedString, cut to nSize - 1 characters; returns the number of characters copied.
    ''' </summary>
    Public Function GetPrivateProfileString(ByVal lpApplicationName As String, ByVal lpKeyName As String, ByVal lpDefault As String, ByVal lpReturnedString As System.Text.StringBuilder, ByVal nSize As Integer, ByVal lpFileName As String) As Integer
        Dim Valeur As String = If(lpDefault, "")
        Dim Lignes As List(Of String) = Lire(lpFileName)
        Dim h As Integer = Entete(Lignes, lpApplicationName)
        If h >= 0 Then
            Dim k As Integer = Cle(Lignes, h, lpKeyName)
            If k >= 0 Then Valeur = Lignes(k).Substring(Lignes(k).IndexOf("="c) + 1).Trim()
        End If
        If Valeur.Length > nSize - 1 Then Valeur = Valeur.Substring(0, Math.Max(nSize - 1, 0))
        lpReturnedString.Length = 0
        lpReturnedString.Append(Valeur)
        Return Valeur.Length
    End Function

    ''' <summary>
    ''' Writes the key in the section, adding the section, the key or the file as needed; a Nothing
    ''' lpString deletes the key. Returns 1 once written.
    ''' </summary>
    Public Function WritePrivateProfileString(ByVal lpApplicationName As String, ByVal lpKeyName As String, ByVal lpString As String, ByVal lpFileName As String) As Long
        Dim Lignes As List(Of String) = Lire(lpFileName)
        Dim h As Integer = Entete(Lignes, lpApplicationName)
        If h < 0 Then
            If lpString Is Nothing Then Return 1
            Lignes.Add("[" & lpApplicationName & "]")
            h = Lignes.Count - 1
        End If
        Dim k As Integer = Cle(Lignes, h, lpKeyName)
        If lpString Is Nothing Then
            If k >= 0 Then Lignes.RemoveAt(k)
        ElseIf k >= 0 Then
            Lignes(k) = lpKeyName & "=" & lpString
        Else
            ' After the section's last line that isn't blank.
            Dim i As Integer = Fin(Lignes, h)
            While i - 1 > h AndAlso Lignes(i - 1).Trim() = ""
                i -= 1
            End While
            Lignes.Insert(i, lpKeyName & "=" & lpString)
        End If
        File.WriteAllLines(lpFileName, Lignes, Codage)
        Return 1
    End Function

    ''' <summary>
    ''' Replaces the section's keys with the "key=value" lines of lpString, separated by NUL
    ''' characters; a Nothing lpString leaves the section empty. Returns 1 once written.
    ''' </summary>
    Public Function WritePrivateProfileSection(ByVal lpAppName As String, ByVal lpString As String, ByVal lpFileName As String) As Long
        Dim Lignes As List(Of String) = Lire(lpFileName)
        Dim h As Integer = Entete(Lignes, lpAppName)
        If h < 0 Then
            Lignes.Add("[" & lpAppName & "]")
            h = Lignes.Count - 1
        End If
        Lignes.RemoveRange(h + 1, Fin(Lignes, h) - h - 1)
        If lpString IsNot Nothing Then
            Lignes.InsertRange(h + 1, lpString.Split(New Char() {ChrW(0)}, StringSplitOptions.RemoveEmptyEntries))
        End If
        File.WriteAllLines(lpFileName, Lignes, Codage)
        Return 1
    End Function

End Module
