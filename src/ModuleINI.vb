''' <summary>
''' Reads and writes key/value pairs in INI files through the Windows private-profile functions.
''' When no path is given, each routine uses an INI named after the product in the startup folder.
''' GetValue reads into a 1024-character buffer, so longer values come back cut short, and a missing
''' key or file yields an empty string. DelValue removes one key by writing Nothing as its value,
''' and DelSection removes a whole section the same way.
''' </summary>
Module ModuleINI

    Private Declare Function GetFileSize Lib "kernel32" Alias "GetFileSize" (ByVal hFile As Long, ByVal lpFileSizeHigh As Long) As Long
    Private Declare Function CreateFile Lib "kernel32" Alias "CreateFileA" (ByVal lpFileName As String, ByVal dwDesiredAccess As Long, ByVal dwShareMode As Long, ByVal lpSecurityAttributes As Long, ByVal dwCreationDisposition As Long, ByVal dwFlagsAndAttributes As Long, ByVal hTemplateFile As Long) As Long
    Private Declare Function CloseHandle Lib "kernel32" Alias "CloseHandle" (ByVal hObject As Long) As Long
    Public Function GetValue(ByVal sSection As String, ByVal sKey As String, Optional ByVal FichierINI As String = "") As String
        If FichierINI = "" Then FichierINI = Application.StartupPath & "\" & Application.ProductName & ".ini"
        Dim sWert As New System.Text.StringBuilder(1024)
        GetPrivateProfileString(sSection, sKey, "", sWert, sWert.Capacity, FichierINI)
        Return sWert.ToString
    End Function

    Public Function SetValue(ByVal Section As String, ByVal Variable As String, ByVal Valeur As String, Optional ByVal FichierINI As String = "") As Long
        If FichierINI = "" Then FichierINI = Application.StartupPath & "\" & Application.ProductName & ".ini"
        WritePrivateProfileString(Section, Variable, Valeur, FichierINI)
    End Function

    Public Function DelValue(ByVal Section As String, ByVal Variable As String, Optional ByVal FichierINI As String = "") As Long
        If FichierINI = "" Then FichierINI = Application.StartupPath & "\" & Application.ProductName & ".ini"
        WritePrivateProfileString(Section, Variable, Nothing, FichierINI)
    End Function

    Public Function DelSection(ByVal Section As String, Optional ByVal FichierINI As String = "") As Long
        If FichierINI = "" Then FichierINI = Application.StartupPath & "\" & Application.ProductName & ".ini"
        WritePrivateProfileSection(Section, Nothing, FichierINI)
    End Function

End Module
