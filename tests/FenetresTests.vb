Imports Microsoft.Win32

''' <summary>The windows that Form1 opens for withdrawals, the popup, preferences, lines per page and registration.</summary>
Public Class FenetresTests

    ''' <summary>
    ''' These are the same My forms default instances, which are recreated after each Close.
    ''' </summary>
    Private Shared ReadOnly Fenetres As Global.Budget.My.MyProject.MyForms = Global.Budget.My.MyProject.Forms

    <Fact>
    Public Sub FutureWithdrawalsAreTotalledSavedAndReadBack()
        Demarrer()
        Dim W = Fenetres.FormPrelevementsAvenir
        W.Show(F)
        ' Column 0 is left empty, column 1 holds the label and column 2 holds the amount.
        Dim r = W.DataGridViewAvenir.Rows.Add()
        Saisir(W.DataGridViewAvenir, 1, r, "Car tax")
        Saisir(W.DataGridViewAvenir, 2, r, "12,5")
        Assert.Equal("$12.50", W.LabelTotal.Text)
        ' The tooltip on Form1's button is expected to follow the total while the grid is being
        ' edited, before anything is saved.
        Assert.Equal("Total future withdrawals: $12.50", Module1.ToolTip1.GetToolTip(F.ButtonPrelevementsAvenir))
        Assert.True(W.ButtonRec.Enabled)

        W.ButtonRec.PerformClick()
        W.Close()
        ' The saved total is read back from Prélèvements.ini.
        Assert.Equal("$12.50", ModuleINI.GetValue("DEPENSES", "Total", Fichier("Prélèvements.ini")))
        Assert.True(F.Enabled)

        W = Fenetres.FormPrelevementsAvenir
        W.Show(F)
        Assert.Equal("Car tax", W.DataGridViewAvenir(1, 0).Value)
        Assert.Equal("$12.50", W.LabelTotal.Text)
        W.Close()
        ' The file is deleted so that later tests start with no future withdrawals.
        File.Delete(Fichier("Prélèvements.ini"))
    End Sub

    <Fact>
    Public Sub PopupShowsTheTotalAndAsksForItsSound()
        Demarrer()
        ' These shared values are set before showing the window, because the popup is expected to
        ' read them when it opens.
        Module1.PrelementsAvenir = "$12.50"
        Module1.Wav = "Caisse"
        Dim P = Fenetres.FormInfobulle
        P.Show(F)
        Assert.Contains("$12.50", P.LabelMessage.Text)
        ' The popup is expected to append "Infobulle" to the sound name it was given.
        Assert.Equal("CaisseInfobulle", Module1.Wav)
        P.Close()
        ' The name is cleared so no sound carries over into later tests.
        Module1.Wav = ""
    End Sub

    <Fact>
    Public Sub PreferencesAreWrittenWhereTheCodeReadsThem()
        ' Vider leaves the settings untouched, so the currency is still the default "$".
        Vider()
        Dim O = Fenetres.FormOptions
        O.Show(F)
        Assert.Equal("$", O.TextBoxDevise.Text)
        O.TextBoxDevise.Text = "€"
        O.NumericUpDownAnnee.Value = 2015
        ' The colour is set directly on the button, as a colour choice would leave it.
        O.ButtonCouleurDepenses.BackColor = Color.LightBlue
        O.ButtonOK.PerformClick()
        Try
            Assert.Equal("€", ModuleINI.GetValue("OPTIONS", "Devise"))
            Assert.Equal("2015", ModuleINI.GetValue("OPTIONS", "Annee"))
            F.DGVVentilations.Rows.Add("01", "Rent", "$5.00")
            ' The expense label differs from the ventilation label only by case, and Colorie is
            ' expected to still give that expense row the chosen colour.
            F.DGVDepenses.Rows.Add("01", "rent", "$5.00")
            ModuleDepenses.Colorie()
            Assert.Equal(Color.LightBlue.ToArgb, F.DGVDepenses.Rows(0).DefaultCellStyle.BackColor.ToArgb)
        Finally
            ' Deleting both sections restores the default currency, year and colours for later
            ' tests.
            ModuleINI.DelSection("OPTIONS")
            ModuleINI.DelSection("COULEURS")
        End Try
    End Sub

    <Fact>
    Public Sub LinesPerPageAreKeptWithinOneToThirtySeven()
        Demarrer()
        Dim I = Fenetres.FormImpression
        I.Show(F)
        ' The dialog opens on the current lines-per-page value and allows only 1 to 37.
        Assert.Equal(Module1.NouvellePage, CInt(I.NumericUpDownLignes.Value))
        Assert.Equal(1D, I.NumericUpDownLignes.Minimum)
        Assert.Equal(37D, I.NumericUpDownLignes.Maximum)
        I.NumericUpDownLignes.Value = 20
        I.ButtonOK.PerformClick()
        Assert.Equal(20, Module1.NouvellePage)
        ' The key is spelled "NouvellePages", as the code writes and reads it.
        Assert.Equal("20", ModuleINI.GetValue("OPTIONS", "NouvellePages"))
        ' Both the shared value and the stored key are reset, so printing tests keep 37 lines per
        ' page.
        Module1.NouvellePage = 37
        ModuleINI.DelValue("OPTIONS", "NouvellePages")
    End Sub

    <Fact>
    Public Sub RegistrationIsStoredForVerificationAndAWrongSerialIsRefused()
        Demarrer()
        Const Cle As String = "HKEY_CURRENT_USER\Software\AltaFen\Budget"
        Dim L = Fenetres.FormLicence
        L.Show(F)
        L.TextBoxNom.Text = "Jane Doe"
        L.TextBoxSerial.Text = "12345"
        ' Registering is expected to close and dispose the window.
        L.ButtonEnregistrer.PerformClick()
        Try
            Assert.True(L.IsDisposed)
            ' The stored values are loaded into ModuleLicence as the program would load them.
            ' Comparaison is then expected to reject the serial "12345".
            ModuleLicence.PrName = Registry.GetValue(Cle, "Name", Nothing)
            ModuleLicence.Serial = Registry.GetValue(Cle, "Serial", Nothing)
            Assert.Equal("Jane Doe", ModuleLicence.PrName)
            Assert.Equal("12345", ModuleLicence.Serial)
            Assert.False(ModuleLicence.Comparaison())
        Finally
            ' The registry values are blanked rather than deleted, and the fields are reset so
            ' later tests see an unregistered user.
            Registry.SetValue(Cle, "Name", "")
            Registry.SetValue(Cle, "Serial", "")
            ModuleLicence.PrName = Nothing
            ModuleLicence.Serial = Nothing
        End Try
    End Sub

End Class
