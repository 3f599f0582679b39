Imports Microsoft.Win32
Imports System.Threading.Thread

Module Principal

    ''' <summary>
    ''' Nothing until assigned; elements of System.Array read back as Object.
    ''' </summary>
    Public IpAddressArray As System.Array

    ''' <summary>
    ''' True when the publisher's site answers, through the proxy the system names if any. Any
    ''' answer counts, an error page too; otherwise msg gets the reason and the result is False.
    ''' </summary>
    Public Function IsWebConneted(ByRef msg As String) As Boolean
        Try
            Dim Request As Net.HttpWebRequest = Net.WebRequest.Create(SiteWeb)
            Request.Timeout = 10000
            Request.GetResponse().Close()
            Return True
        Catch ex As Net.WebException When ex.Response IsNot Nothing
            ex.Response.Close()
            Return True
        Catch ex As Exception
            msg = ex.Message
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Opens a file or an address with the system's program. Mono cannot shell-open one on Unix,
    ''' so there xdg-open is started with it, a path's backslashes turned into the system's separator.
    ''' xdg-open only writes that a file is missing, so a missing file raises here, as Process.Start does.
    ''' </summary>
    Public Sub Ouvrir(ByVal Cible As String)
        If Environment.OSVersion.Platform = PlatformID.Unix Then
            Dim Chemin As String = Cible.Replace("\", IO.Path.DirectorySeparatorChar)
            If IO.Path.IsPathRooted(Chemin) AndAlso Not IO.File.Exists(Chemin) Then Throw New IO.FileNotFoundException("Could not find file '" & Chemin & "'.", Chemin)
            Process.Start("xdg-open", """" & Chemin & """")
        Else
            Process.Start(Cible)
        End If
    End Sub


End Module
