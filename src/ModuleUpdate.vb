''' <summary>
''' Checks online for a newer program version, either on request or automatically at most once per
''' week number. MiseAJour works out the current week of the year, calls Verif and records that week
''' with SetValue. In automatic mode it calls Verif only when the stored week differs. Verif sends a
''' request carrying ID and compares the returned text with the running version.
''' </summary>
Module ModuleUpdate

    Public SiteWeb$ = "http://www.example-publisher.example"

    Public Sub MiseAJour(AutoUpdate As Boolean)
        Try
            Dim msg$ = ""
            ' Without a connection, only a manual check reports the problem; the automatic check
            ' stays silent.
            If IsWebConneted(msg) = False Then
                If AutoUpdate = False Then
                    MsgBox("You are not connected to the Internet.", vbExclamation)
                End If
            Else
                'Auto Update
                Dim Dfi As System.Globalization.DateTimeFormatInfo = System.Globalization.DateTimeFormatInfo.CurrentInfo
                Dim DateCourante As DateTime = Now()
                Dim Calendrier As System.Globalization.Calendar = Dfi.Calendar
                Dim NoSemaine As Int32
                ' With CalendarWeekRule.FirstDay and Monday as the first day, week 1 is the week
                ' that contains January 1, and later weeks start on Mondays.
                NoSemaine = Calendrier.GetWeekOfYear(DateCourante, Globalization.CalendarWeekRule.FirstDay, DayOfWeek.Monday)

                'Lecture
                If AutoUpdate = False Then
                    Verif(True)
                    SetValue("UPDATE", "Valeur", NoSemaine, "")
                Else
                    ' Week numbers start at 1, so a stored value that Val reads as 0 never
                    ' matches, and the check runs.
                    If Val(GetValue("UPDATE", "Valeur", "")) <> NoSemaine Then

                        If AutoUpdate Then
                            Verif(False)
                        Else
                            Verif(True)
                        End If

                        'Ecriture
                        SetValue("UPDATE", "Valeur", NoSemaine, "")
                    End If
                End If
            End If
        Catch ex As Exception
            ' Errors thrown inside Verif, such as a failed request, end up here and are shown only
            ' for a manual check.
            If AutoUpdate = False Then MsgBox(ex.Message, vbCritical)
        End Try
        AutoUpdate = False
    End Sub

    Private Sub Verif(AfficheMsg As Boolean)
        Dim Request As Net.HttpWebRequest = Net.WebRequest.Create(SiteWeb & "/update/index.php?ID=" & ID)
        Dim Reponse As Net.HttpWebResponse = Request.GetResponse

        Dim fluxPrincipal As New IO.StreamReader(Reponse.GetResponseStream)
        Dim web = fluxPrincipal.ReadToEnd
        Reponse.Close()

        ' The reply is first searched for "Erreur", then compared exactly with
        ' Application.ProductVersion. Any other text counts as a newer version.
        If web.Contains("Erreur") Then
            If AfficheMsg Then MsgBox("A connection error has occurred. Please wait and try again later.", vbInformation)
        ElseIf web = Application.ProductVersion Then
            If AfficheMsg Then MsgBox("The program is updated.", vbInformation)
        Else
            ' This prompt does not depend on AfficheMsg, so an automatic check also asks when the
            ' versions differ. Answering Yes passes the site address to Ouvrir.
            If MsgBox("An update is available. Do you want to download it?", vbYesNo + vbInformation) = MsgBoxResult.Yes Then
                Ouvrir(SiteWeb)
            End If
        End If
    End Sub

End Module
