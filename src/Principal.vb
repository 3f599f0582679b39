Imports Microsoft.Win32
Imports System.Threading.Thread

Module Principal

    ''' <summary>
    ''' Nothing until assigned; elements of System.Array read back as Object.
    ''' </summary>
    Public IpAddressArray As System.Array


End Module
