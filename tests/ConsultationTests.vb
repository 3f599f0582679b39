''' <summary>Forecasts, search, the yearly graph, printing, skins and About.</summary>
Public Class ConsultationTests

    ''' <summary>
    ''' Each read of a property on the My forms collection gives that form's default instance, and a
    ''' new one once the previous window has been closed and disposed, so the test below re-reads
    ''' the forecasts window from its saved data.
    ''' </summary>
    Private Shared ReadOnly Fenetres As Global.Budget.My.MyProject.MyForms = Global.Budget.My.MyProject.Forms

    <Fact>
    Public Sub ForecastsBalanceAndAreSavedAndReadBack()
        Demarrer()
        Dim P = Fenetres.FormPrevisions
        ' Form1 is the owner here, and closing the forecasts window is expected to leave Form1
        ' enabled again.
        P.Show(F)
        Saisir(P.DGVRessources, 0, P.DGVRessources.Rows.Add(), "Salary")
        Saisir(P.DGVRessources, 1, 0, "1000")
        Saisir(P.DGVDepenses, 0, P.DGVDepenses.Rows.Add(), "Car")
        ' A decimal comma is accepted, and the amount is expected to come back formatted as
        ' "$250.50".
        Saisir(P.DGVDepenses, 1, 0, "250,5")
        ' Editing a formatted amount again keeps it.
        Saisir(P.DGVDepenses, 1, 0, "$250.50")
        Saisir(P.DGVRessources, 1, 0, "$1000.00")
        ' 1000.00 of income minus 250.50 of expenses gives the 749.50 balance.
        Assert.Equal("$250.50", P.LabelTotalDepenses.Text)
        Assert.Equal("$749.50", P.LabelSolde.Text)
        P.ButtonRec.PerformClick()
        P.Close()
        Assert.True(F.Enabled)

        ' The window was disposed by Close, so this is a new instance whose grid and balance come
        ' only from what ButtonRec wrote.
        P = Fenetres.FormPrevisions
        P.Show(F)
        Assert.Equal("Car", P.DGVDepenses(0, 0).Value)
        Assert.Equal("$749.50", P.LabelSolde.Text)
        P.Close()
    End Sub

    <Fact>
    Public Sub SearchFindsAWordInTheChosenYearWithItsDate()
        Demarrer()
        ' Entries are "day¶label¶amount" in the file named "year month.ini".
        ModuleINI.SetValue("OBJETS", "0", "09¶Gift shop¶$40.00", Fichier("2012 3.ini"))
        ModuleINI.SetValue("OBJETS", "1", "10¶Rent¶$400.00", Fichier("2012 3.ini"))
        ' Nbr holds the highest entry index, which is 1 for entries 0 and 1.
        ModuleINI.SetValue("OBJETS", "Nbr", "1", Fichier("2012 3.ini"))
        Dim S = Fenetres.FormSearch
        S.Show(F)
        S.ComboBox1.SelectedItem = 2012
        ' The upper-case word is expected to match "Gift shop" but not "Rent".
        S.TextBox1.Text = "GIFT"
        S.ButtonRechercher.PerformClick()
        Assert.Equal(1, S.DataGridView1.RowCount)
        ' The date combines the year and month from the file name with the entry's day "09".
        Assert.Equal("2012-03-09", S.DataGridView1(0, 0).Value)
        Assert.Equal("One answer.", S.LabelRéponses.Text)
        Assert.Equal("$40.00", S.LabelTotal.Text)

        S.CheckBox1.Checked = True
        S.ButtonRechercher.PerformClick()
        Assert.Equal(0, S.DataGridView1.RowCount)
        S.Close()
    End Sub

    <Fact>
    Public Sub GraphShowsTheYearsMonthsAndBalance()
        Demarrer()
        ModuleINI.SetValue("OBJETS", "TotalRessources", "$1000.00", Fichier("2013 3.ini"))
        ModuleINI.SetValue("OBJETS", "TotalDépenses", "$400.00", Fichier("2013 3.ini"))
        Dim G = Fenetres.FormGraphic
        G.Show(F)
        G.ComboBox1.SelectedItem = 2013
        Assert.Equal("Graph of the year 2013", G.Text)
        ' Controls 0 to 11 are the income bars for each month and 12 to 23 the expense bars, so 2
        ' and 14 are March's. Income of 1000 fills the 200 pixels, and 400 scales to 400 / 1000 ×
        ' 200 = 80.
        Assert.Equal(200, G.PictureBox1.Controls(2).Height)
        Assert.Equal(80, G.PictureBox1.Controls(14).Height)
        ' 1000.00 − 400.00 = 600.00.
        Assert.Equal("$600.00", G.LabelSolde.Text)
        ' Each month's pair of bars stands over that month's label, and the full-scale bar reaches
        ' the axis' top tick, 200 pixels above the bars' base.
        Dim Mois() As Label = {G.Label1, G.Label2, G.Label3, G.Label4, G.Label5, G.Label6, G.Label7, G.Label8, G.Label9, G.Label10, G.Label11, G.Label12}
        For i = 0 To 11
            ' Adding PictureBox1.Left puts the bar's right edge in form coordinates, so it can be
            ' compared with the month label.
            Assert.InRange(G.PictureBox1.Left + G.PictureBox1.Controls(i).Right, Mois(i).Left, Mois(i).Right)
        Next
        ' Both values are vertical positions on the form, and the difference must be 200 give or
        ' take two pixels.
        Assert.InRange(G.PictureBox1.Top + G.PictureBox1.Controls(2).Bottom - (G.LabelH10.Top + G.LabelH10.Height \ 2), 198, 202)

        ' Above 3000 the scale still fits the tallest bar in the 200 pixels.
        ModuleINI.SetValue("OBJETS", "TotalRessources", "$5000.00", Fichier("2014 3.ini"))
        ' The 2014 file holds only income, so that 5000 is the tallest bar.
        G.ComboBox1.SelectedItem = 2014
        Assert.Equal(200, G.PictureBox1.Controls(2).Height)
        ' The top tick shows the scale's maximum in whole units.
        Assert.Equal("$5000", G.LabelH10.Text)
        G.Close()
    End Sub

    <Fact>
    Public Sub PrintingSplitsTheExpensesIntoPagesOfTheChosenLines()
        Vider()
        F.DGVDepenses.Rows.Add("01", "Rent", "$500.00")
        F.DGVDepenses.Rows.Add("02", "Bakery", "$3.00")
        F.DGVDepenses.Rows.Add("03", "Phone", "$19.99")
        ' With two lines per page, three expense rows need two pages. Finally puts back 37, which
        ' the other tests rely on.
        Module1.NouvellePage = 2
        Try
            Assert.Equal(2, Apercu().Length)
        Finally
            Module1.NouvellePage = 37
        End Try

        ' Income that would run past the footer under a full last page goes on a page of its own.
        For i = 4 To 30
            F.DGVDepenses.Rows.Add("04", "Bus", "$1.00")
        Next
        For i = 1 To 10
            F.DGVRessources.Rows.Add("Salary", "$100.00")
        Next
        ' The private flag is turned on to print income as well, and it is reset in Finally so
        ' later previews print expenses only.
        Dim Ressources = GetType(Global.Budget.Form1).GetField("PrintRessources", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        Ressources.SetValue(F, True)
        Try
            Assert.Equal(2, Apercu().Length)
        Finally
            Ressources.SetValue(F, False)
        End Try
    End Sub

    <Fact>
    Public Sub PrintedAmountsStandInThePagesRightPart()
        Vider()
        F.DGVDepenses.Rows.Add("01", "Rent", "$500.00")
        ' A Bitmap copy of the first preview page lets its pixels be read.
        Dim Page As New Bitmap(Apercu()(0).Image)
        ' The amounts are drawn in blue, below the headings, right-aligned against the amount column.
        Dim Encre As Integer = 0
        ' The scan covers the right half of the page between y 120 and y 150 and counts clearly
        ' blue pixels. More than 20 of them means an amount was drawn there.
        For x = Page.Width \ 2 To Page.Width - 1
            For y = 120 To 150
                Dim c = Page.GetPixel(x, y)
                If c.B > 200 And c.R < 100 And c.G < 100 Then Encre += 1
            Next
        Next
        Assert.True(Encre > 20, "No amount in the page's right half.")
    End Sub

    <Fact>
    Public Sub SkinMenuAppliesAndKeepsTheStyle()
        Demarrer()
        ' The third skin entry is expected to select "Style 3" and store it in the default
        ' settings file. Finally clicks the first entry to put back "Style 1", which the start
        ' test expects.
        F.TSMenuItemHabillage.DropDownItems(2).PerformClick()
        Try
            Assert.Equal("Style 3", Module1.Style)
            Assert.Equal("Style 3", ModuleINI.GetValue("OPTIONS", "Habillage"))
            Assert.NotNull(F.TSMenuItemHabillage.DropDownItems(2).Image)
            Assert.Null(F.TSMenuItemHabillage.DropDownItems(0).Image)
        Finally
            F.TSMenuItemHabillage.DropDownItems(0).PerformClick()
        End Try
    End Sub

    <Fact>
    Public Sub AboutShowsNameVersionAndStatus()
        Demarrer()
        Dim A = Fenetres.FormApropos
        A.Show(F)
        Assert.Equal("Budget", A.LabelName.Text)
        Assert.Equal("Version 1.0.0", A.LabelVersion.Text)
        Assert.Equal("Unregistered user", A.LabelStatut.Text)
        A.Close()
    End Sub

End Class
