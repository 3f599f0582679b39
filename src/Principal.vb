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


End Module
