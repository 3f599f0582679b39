Imports System.Globalization
Imports System.Net

''' <summary>The weekly update check, against the update server's stand-in or with none.</summary>
Public Class MiseAJourTests

    Private Shared Function Semaine() As Integer
        ' Weeks start on Monday and week 1 is the one containing 1 January. The recorded value
        ' must equal this number.
        Return DateTimeFormatInfo.CurrentInfo.Calendar.GetWeekOfYear(Now, CalendarWeekRule.FirstDay, DayOfWeek.Monday)
    End Function

    Private Shared Function PortLibre() As Integer
        ' Binding to port 0 lets the system pick a free port, and stopping the listener leaves
        ' that port free with nothing listening on it.
        Dim Ecoute As New Sockets.TcpListener(IPAddress.Loopback, 0)
        Ecoute.Start()
        PortLibre = CType(Ecoute.LocalEndpoint, IPEndPoint).Port
        Ecoute.Stop()
    End Function

    <Fact>
    Public Sub WeeklyCheckAgainstTheStandInRecordsThisWeek()
        Demarrer()
        ' The stand-in must hold Budget's own version, or the check would offer a download.
        Dim Version = GetType(Global.Budget.Form1).Assembly.GetCustomAttributes(GetType(Reflection.AssemblyInformationalVersionAttribute), False)(0).InformationalVersion
        ' The data file must hold exactly one line, giving ID 8 and the version taken from
        ' Budget's own assembly attribute.
        Assert.Equal("8=" & Version, File.ReadAllText(Path.Combine(Application.StartupPath, "versions.txt")).Trim())
        Dim Port = PortLibre()
        Dim Serveur = Process.Start(New ProcessStartInfo("mono", """" & Path.Combine(Application.StartupPath, "UpdateServer.exe") & """ " & Port) With {.UseShellExecute = False, .RedirectStandardOutput = True})
        Try
            ' The server's first output line is printed only after it starts listening, so reading
            ' it prevents the check from racing the startup.
            Serveur.StandardOutput.ReadLine()
            WebRequest.DefaultWebProxy = New WebProxy("http://127.0.0.1:" & Port)
            ' Three checks in a row: each one hands its connection back.
            For Fois As Integer = 1 To 3
                ' The value is deleted on each pass, so every pass must write the week again.
                ModuleINI.DelValue("UPDATE", "Valeur")
                ModuleUpdate.MiseAJour(True)
                Assert.Equal(CStr(Semaine()), ModuleINI.GetValue("UPDATE", "Valeur"))
            Next
        Finally
            ' The server loops forever, so it is killed even when an assertion fails.
            Serveur.Kill()
        End Try
    End Sub

    <Fact>
    Public Sub WithNoServerNothingIsRecorded()
        Demarrer()
        ' Nothing listens on this port, so every request through the proxy is refused.
        WebRequest.DefaultWebProxy = New WebProxy("http://127.0.0.1:" & PortLibre())
        ModuleINI.DelValue("UPDATE", "Valeur")
        Dim Raison = ""

        ' The reason is returned through the ByRef argument and must not be empty when the check
        ' fails.
        Assert.False(Principal.IsWebConneted(Raison))
        Assert.NotEqual("", Raison)
        ModuleUpdate.MiseAJour(True)
        Assert.Equal("", ModuleINI.GetValue("UPDATE", "Valeur"))
    End Sub

End Class
