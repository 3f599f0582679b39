''' <summary>The start, the three grids, the ventilations, the grid menus and the month menus.</summary>
Public Class MoisTests

    <Fact>
    Public Sub StartLoadsFormForThisMonthBehindTheTrial()
        Demarrer()
        Assert.Equal(3, F.DGVDepenses.ColumnCount)
        Assert.Equal(3, F.DGVVentilations.ColumnCount)
        Assert.Equal(2, F.DGVRessources.ColumnCount)
        Assert.Equal(12, F.TSMenuItemMois.DropDownItems.Count)
        For i As Integer = 0 To 11
            ' Only the current month's menu entry carries the check image.
            Assert.Equal(i = Now.Month - 1, F.TSMenuItemMois.DropDownItems(i).Image IsNot Nothing)
        Next
        Dim Annees = F.TSMenuItemAnnee.DropDownItems
        ' The year menu runs from 2011 through the current year, and only the last year is marked.
        Assert.Equal("2011", Annees(0).Text)
        Assert.Equal(CStr(Now.Year), Annees(Annees.Count - 1).Text)
        Assert.NotNull(Annees(Annees.Count - 1).Image)
        Assert.Equal("Style 1", Module1.Style)
        Assert.NotNull(F.BackgroundImage)
        Assert.Matches("^Remaining number of uses: \d+$", Utilisations)
    End Sub

    <Fact>
    Public Sub ExpensesAreFormattedTotalledSavedAndReadBack()
        Vider()
        ' Two empty rows are added, and after saving and reloading the grid is expected to report
        ' three rows.
        F.DGVDepenses.Rows.Add(2)
        Saisir(F.DGVDepenses, 0, 0, "7")
        Saisir(F.DGVDepenses, 1, 0, "Rent")
        Saisir(F.DGVDepenses, 2, 0, "500,5")
        ' Editing a formatted amount again keeps it.
        Saisir(F.DGVDepenses, 2, 0, "$500.50")
        Saisir(F.DGVDepenses, 0, 1, "12")
        Saisir(F.DGVDepenses, 1, 1, "Bakery")
        Saisir(F.DGVDepenses, 2, 1, "20")
        Saisir(F.DGVRessources, 0, F.DGVRessources.Rows.Add(), "Salary")
        Saisir(F.DGVRessources, 1, 0, "1000")

        ' A one-digit day is padded to two digits.
        Assert.Equal("07", F.DGVDepenses(0, 0).Value)
        Assert.Equal("$500.50", F.DGVDepenses(2, 0).Value)
        ' Row headers are numbered from 1.
        Assert.Equal("2", F.DGVDepenses.Rows(1).HeaderCell.Value)
        ' 500.50 + 20.00 = 520.50, and 1000.00 − 520.50 = 479.50.
        Assert.Equal("$520.50", F.LabelTotalDepenses.Text)
        Assert.Equal("$479.50", F.LabelSolde.Text)
        Assert.True(F.ButtonRecDepenses.Enabled)

        F.ButtonRecDepenses.PerformClick()
        Assert.False(F.ButtonRecDepenses.Enabled)
        ' The month number in the file name is not padded, for example "2024 3.ini".
        Dim Mois = Fichier(Now.Year & " " & Now.Month & ".ini")
        Assert.Equal("07¶Rent¶$500.50", ModuleINI.GetValue("OBJETS", "0", Mois))
        Assert.Equal("$520.50", ModuleINI.GetValue("OBJETS", "TotalDépenses", Mois))

        F.DGVDepenses.Rows.Clear()
        ' The grid is emptied first so the reload shows only what was written to the month file.
        ModuleDepenses.Chargement()
        Assert.Equal(3, F.DGVDepenses.RowCount)
        Assert.Equal("Bakery", F.DGVDepenses(1, 1).Value)
        Assert.Equal("$520.50", F.LabelTotalDepenses.Text)
    End Sub

    <Fact>
    Public Sub VentilationsAreColouredWhenComingAndSaved()
        Vider()
        ' The test is skipped on the 31st, because the day-31 row would no longer be in the
        ' future.
        If Now.Day = 31 Then Return
        F.DGVVentilations.Rows.Add(2)
        Saisir(F.DGVVentilations, 0, 0, "1")
        Saisir(F.DGVVentilations, 1, 0, "Insurance")
        Saisir(F.DGVVentilations, 2, 0, "30")
        Saisir(F.DGVVentilations, 0, 1, "31")
        Saisir(F.DGVVentilations, 1, 1, "Phone")
        Saisir(F.DGVVentilations, 2, 1, "19.99")
        Saisir(F.DGVVentilations, 2, 1, "$19.99")
        ' The day-1 row is already past and stays white, while the day-31 row is still coming and
        ' turns gold.
        Assert.Equal(Color.White, F.DGVVentilations.Rows(0).DefaultCellStyle.BackColor)
        Assert.Equal(Color.Gold, F.DGVVentilations.Rows(1).DefaultCellStyle.BackColor)
        ' 30.00 + 19.99 = 49.99.
        Assert.Equal("$49.99", F.LabelTotalVentilations.Text)

        F.ButtonRecVentilations.PerformClick()
        F.DGVVentilations.Rows.Clear()
        ModuleVentilations.Chargement()
        Assert.Equal("31", F.DGVVentilations(0, 1).Value)
        Assert.Equal("$19.99", F.DGVVentilations(2, 1).Value)
        Assert.Equal(Color.Gold.ToArgb, F.DGVVentilations.Rows(1).DefaultCellStyle.BackColor.ToArgb)
        F.DGVVentilations.Rows.Clear()
        ' An empty grid is saved so that later tests start with no ventilations.
        F.ButtonRecVentilations.PerformClick()
    End Sub

    <Fact>
    Public Sub OnlyDueVentilationsNotYetSpentAreApplied()
        Vider()
        F.DGVVentilations.Rows.Add("01", "Insurance", "$30.00")
        F.DGVVentilations.Rows.Add("01", "Rent", "$500.00")
        ' This row falls due tomorrow, so it is not applied yet.
        F.DGVVentilations.Rows.Add(CStr(Now.Day + 1), "Phone", "$19.99")
        ' The rent already appears among the expenses, only in different case, so only Insurance
        ' is expected to be added. It goes before the day-05 row, and the total becomes 500 + 30 =
        ' 530.
        F.DGVDepenses.Rows.Add("05", "RENT", "$500.00")
        Module1.Ventilation = False

        ModuleVentilations.Ventiler()

        Assert.True(Module1.Ventilation)
        Assert.Equal(3, F.DGVDepenses.RowCount)
        Assert.Equal("Insurance", F.DGVDepenses(1, 0).Value)
        Assert.Equal("RENT", F.DGVDepenses(1, 1).Value)
        Assert.Equal("$530.00", F.LabelTotalDepenses.Text)
        Assert.True(F.ButtonRecDepenses.Enabled)

        ' Running Ventiler again finds every due entry already spent, so the flag stays False.
        Module1.Ventilation = False
        ModuleVentilations.Ventiler()
        Assert.False(Module1.Ventilation)
        ' The sound name set by Ventiler is cleared.
        Module1.Wav = ""
    End Sub

    <Fact>
    Public Sub ResourcesAreSavedForThisMonthAndInTheMonthFile()
        Vider()
        Saisir(F.DGVRessources, 0, F.DGVRessources.Rows.Add(), "Salary")
        Saisir(F.DGVRessources, 1, 0, "1200,5")
        Saisir(F.DGVRessources, 1, 0, "$1200.50")
        Assert.Equal("$1200.50", F.LabelTotalRessouces.Text)
        Assert.Equal("$1200.50", F.LabelSolde.Text)

        F.ButtonRecRessources.PerformClick()
        ' Saving income writes it both to Ressources.ini and to the RESSOURCES section of this
        ' month's file.
        Assert.Equal("Salary¶$1200.50", ModuleINI.GetValue("OBJETS", "0", Fichier("Ressources.ini")))
        Assert.Equal("Salary¶$1200.50", ModuleINI.GetValue("RESSOURCES", "0", Fichier(Now.Year & " " & Now.Month & ".ini")))
        F.DGVRessources.Rows.Clear()
        ModuleRessources.Chargement()
        Assert.Equal("Salary", F.DGVRessources(0, 0).Value)
        F.DGVRessources.Rows.Clear()
        ' An empty list is saved so later tests start with no income.
        F.ButtonRecRessources.PerformClick()
    End Sub

    <Fact>
    Public Sub GridMenusSortCopyAndPaste()
        Vider()
        F.DGVDepenses.Rows.Add("12", "Bakery", "$3.00")
        F.DGVDepenses.Rows.Add("03", "Rent", "$500.00")
        F.TSMenuItemDTrier.PerformClick()
        ' Sorting orders the rows by day, so 03 comes before 12, and the sort marks the grid as
        ' unsaved.
        Assert.Equal("03", F.DGVDepenses(0, 0).Value)
        Assert.Equal("Bakery", F.DGVDepenses(1, 1).Value)
        Assert.True(F.ButtonRecDepenses.Enabled)

        F.DGVDepenses.CurrentCell = F.DGVDepenses(2, 0)
        F.TSMenuItemDCopier.PerformClick()
        F.DGVDepenses.CurrentCell = F.DGVDepenses(2, 1)
        ' Row 0's amount, $500.00, is pasted over row 1's $3.00, which makes the total 500 + 500.
        F.TSMenuItemDColler.PerformClick()
        Assert.Equal("$500.00", F.DGVDepenses(2, 1).Value)
        Assert.Equal("$1000.00", F.LabelTotalDepenses.Text)
    End Sub

    <Fact>
    Public Sub MonthMenuLoadsThatMonthsFile()
        Vider()
        ' This is the next month, wrapping December to January: month 12 gives 12 Mod 12 + 1 = 1,
        ' and month 5 gives 6.
        Dim Autre As Integer = Now.Month Mod 12 + 1
        ModuleINI.SetValue("OBJETS", "0", "09¶Gift¶$40.00", Fichier(Now.Year & " " & Autre & ".ini"))
        ' Nbr is 0 because the file holds a single entry at index 0.
        ModuleINI.SetValue("OBJETS", "Nbr", "0", Fichier(Now.Year & " " & Autre & ".ini"))
        Try
            F.TSMenuItemMois.DropDownItems(Autre - 1).PerformClick()
            Assert.Equal(Autre, Module1.Mois)
            Assert.Equal("Gift", F.DGVDepenses(1, 0).Value)
            Assert.Equal("$40.00", F.LabelTotalDepenses.Text)
            Assert.True(F.LabelChangement.Visible)
            Assert.Equal("For " & Module1.MoisNom(Autre - 1) & " " & Now.Year & "...", F.LabelChangement.Text)
            Assert.NotNull(F.TSMenuItemMois.DropDownItems(Autre - 1).Image)
            Assert.Null(F.TSMenuItemMois.DropDownItems(Now.Month - 1).Image)
        Finally
            ' Clicking the current month reloads it and is expected to hide the change notice.
            F.TSMenuItemMois.DropDownItems(Now.Month - 1).PerformClick()
        End Try
        Assert.False(F.LabelChangement.Visible)
    End Sub

End Class
