''' <summary>
''' Shows a bar chart of one year's monthly resources and expenditure, read from one INI file per
''' month. On load the form disables Form1, centres itself over it and fills the year list.
''' Selecting the last year raises SelectedIndexChanged, which does all the drawing: it reads twelve
''' pairs of totals, picks a scale so the tallest bar fits 200 pixels, labels the axis, rebuilds the
''' bar controls inside PictureBox1, sets a tooltip per month and fills the yearly totals. Closing
''' the form re-enables Form1, undoing the lock set in Load. Style and Devise are defined outside
''' this class and give the skin subfolder and the currency text.
''' </summary>
Public Class FormGraphic

    Private Sub FormGraphique_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Form1 stays disabled for as long as this form is open.
        Form1.Enabled = False

        ' Centres this window over Form1, using Form1's current position and size.
        Me.Top = Form1.Top + (Form1.Height / 2) - (Me.Height / 2)
        Me.Left = Form1.Left + (Form1.Width / 2) - (Me.Width / 2)

        ' The image is loaded from the Skins folder under the application directory, in the
        ' subfolder named by Style. A missing file makes Image.FromFile throw, and the load fails.
        Me.BackgroundImage = System.Drawing.Image.FromFile(IO.Path.Combine(Application.StartupPath, "Skins", Style, "Graphic.jpg"))

        Me.Icon = Form1.Icon

        ' Adds one item per year, from 2011 through the current year inclusive.
        For i As Integer = 2011 To Year(Now)
            ComboBox1.Items.Add(i)
        Next

        ' Selecting the last item, the current year, moves the index away from -1. That raises
        ' SelectedIndexChanged, so the chart is drawn as soon as the form opens.
        ComboBox1.SelectedIndex = ComboBox1.Items.Count - 1
    End Sub

    Private Sub FormGraphique_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' Undoes the Form1.Enabled = False from Load; without it the main window would stay locked
        ' after this one closes.
        Form1.Enabled = True
    End Sub

    ''' <summary>
    ''' Rebuilds the whole chart for the selected year. Each call reads the twelve month files
    ''' again, so nothing carries over from the previous selection except the shared ToolTip.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        Dim Info As String
        Dim TabDepenses As New List(Of String)
        Dim TabRessources As New List(Of String)
        Dim i As Integer
        ' Holds the largest monthly resource or expenditure figure of the year. It starts at 0 and
        ' only grows, so a year with no figures leaves it at 0.
        Dim MaxiT As Integer

        ' One ToolTip per window, created on the first year shown; later changes replace its texts
        ' on the twelve month labels.
        Static mon_infobulle As New ToolTip
        Dim MontantEnCours As Double

        Me.Text = "Graph of the year " & ComboBox1.SelectedItem

        For i = 0 To 11
            ' Month files are named by year, a space and the month number 1 to 12, with an .ini
            ' extension, in the Données folder. GetValue is given section OBJETS and key
            ' TotalRessources.
            Info = GetValue("OBJETS", "TotalRessources", Application.StartupPath & "\Données\" & ComboBox1.SelectedItem & " " & i + 1 & ".ini")
            ' The currency text Devise is removed and spaces are trimmed, so the value can be
            ' parsed as a number later.
            TabRessources.Add(Trim(Info.Replace(Devise, "")))

            ' An empty value becomes the string "0". This gives Val, CDbl and the tooltip
            ' subtraction a number for months with no figure.
            If TabRessources.Item(i) = "" Then TabRessources.Item(i) = 0

            Info = GetValue("OBJETS", "TotalDépenses", Application.StartupPath & "\Données\" & ComboBox1.SelectedItem & " " & i + 1 & ".ini")
            TabDepenses.Add(Trim(Info.Replace(Devise, "")))

            If TabDepenses.Item(i) = "" Then TabDepenses.Item(i) = 0

            ' Val returns a Double, and storing it in the Integer MaxiT rounds it, so 1499.6
            ' becomes 1500. MaxiT ends as the whole-number maximum over both series.
            If Val(TabRessources.Item(i)) > MaxiT Then MaxiT = Val(TabRessources.Item(i))
            If Val(TabDepenses.Item(i)) > MaxiT Then MaxiT = Val(TabDepenses.Item(i))
        Next

        ' The checks run from high to low, so the smallest threshold at or above MaxiT wins. Coeff
        ' is the amount per pixel: MaxiT 1500 gives Coeff 8, a tallest bar of 1500 / 8 = 187 px
        ' and an axis top of 200 * 8 = 1600. Above 3000, Coeff is MaxiT / 200 rounded up, so the
        ' tallest bar still fits the 200 pixels.
        Dim Coeff As Integer = Math.Ceiling(MaxiT / 200)
        If MaxiT <= 3000 Then Coeff = 15
        If MaxiT <= 2800 Then Coeff = 14
        If MaxiT <= 2600 Then Coeff = 13
        If MaxiT <= 2400 Then Coeff = 12
        If MaxiT <= 2200 Then Coeff = 11
        If MaxiT <= 2000 Then Coeff = 10
        If MaxiT <= 1800 Then Coeff = 9
        If MaxiT <= 1600 Then Coeff = 8
        If MaxiT <= 1400 Then Coeff = 7
        If MaxiT <= 1200 Then Coeff = 6
        If MaxiT <= 1000 Then Coeff = 5
        If MaxiT <= 800 Then Coeff = 4
        If MaxiT <= 600 Then Coeff = 3
        If MaxiT <= 400 Then Coeff = 2
        ' Because MaxiT is never below 0, an empty year falls into the 200 case, so Coeff is at
        ' least 1. The bar heights below therefore never divide by zero.
        If MaxiT <= 200 Then Coeff = 1

        ' LabelH0 to LabelH10 mark every 20 pixels of bar height, so label n shows 20 * n * Coeff;
        ' with Coeff 8, LabelH5 reads 800. A dollar sign goes before the number, and any other
        ' Devise goes after it with a space.
        If Devise = "$" Then
            LabelH0.Text = Devise & "0"
            LabelH1.Text = Devise & 20 * Coeff
            LabelH2.Text = Devise & 40 * Coeff
            LabelH3.Text = Devise & 60 * Coeff
            LabelH4.Text = Devise & 80 * Coeff
            LabelH5.Text = Devise & 100 * Coeff
            LabelH6.Text = Devise & 120 * Coeff
            LabelH7.Text = Devise & 140 * Coeff
            LabelH8.Text = Devise & 160 * Coeff
            LabelH9.Text = Devise & 180 * Coeff
            LabelH10.Text = Devise & 200 * Coeff
        Else
            LabelH0.Text = "0 " & Devise
            LabelH1.Text = 20 * Coeff & " " & Devise
            LabelH2.Text = 40 * Coeff & " " & Devise
            LabelH3.Text = 60 * Coeff & " " & Devise
            LabelH4.Text = 80 * Coeff & " " & Devise
            LabelH5.Text = 100 * Coeff & " " & Devise
            LabelH6.Text = 120 * Coeff & " " & Devise
            LabelH7.Text = 140 * Coeff & " " & Devise
            LabelH8.Text = 160 * Coeff & " " & Devise
            LabelH9.Text = 180 * Coeff & " " & Devise
            LabelH10.Text = 200 * Coeff & " " & Devise
        End If

        ' The previous year's bars are disposed, so their window handles are released.
        Do While PictureBox1.Controls.Count > 0
            PictureBox1.Controls(0).Dispose()
        Loop
        PictureBox1.Controls.Clear()

        ' Resource bars are added first, so they hold indices 0 to 11 of PictureBox1.Controls. The
        ' expenditure loop relies on index i - 12 being the same month's resource bar.
        For i = 0 To 11
            Dim Barre = New PictureBox
            PictureBox1.Controls.Add(Barre)

            With Barre
                ' Each bar stays hidden while its size and position are set, then is shown at the
                ' end.
                .Visible = False
                .BorderStyle = BorderStyle.Fixed3D
                ' The height is the amount divided by Coeff, truncated: 1500 with Coeff 8 gives
                ' 187 pixels.
                .Height = Int(Val(TabRessources.Item(i)) / Coeff)
                .Width = 16

                ' The first bar starts at x = 6, and each month's resource bar sits 46 pixels
                ' right of the previous one, leaving room for the expenditure bar beside it.
                If i = 0 Then
                    .Location = New Size(6, 0)
                Else
                    .Location = New Size(PictureBox1.Controls.Item(i - 1).Left + 46, 0)
                End If

                ' Top is set after Height, so every bar's bottom edge lands at Label1.Top - 25,
                ' giving a common baseline.
                .Top = Label1.Top - .Height - 25
                .BackColor = Color.Black
                .Visible = True
            End With

        Next

        For i = 12 To 12 + 11
            Dim Barre = New PictureBox
            PictureBox1.Controls.Add(Barre)

            With Barre
                .Visible = False
                .BorderStyle = BorderStyle.Fixed3D
                .Height = Int(Val(TabDepenses.Item(i - 12)) / Coeff)
                .Width = 16
                ' Width is set on the line above, so the expenditure bar starts 16 pixels right of
                ' its month's resource bar and touches it.
                .Location = New Size(PictureBox1.Controls.Item(i - 12).Left + .Width, 0)
                .Top = Label1.Top - .Height - 25

                ' The colour depends on how many pixels taller the resource bar is than the
                ' expenditure bar. The checks run from loose to strict, and each later match
                ' overwrites the earlier one, so the narrowest band wins. A difference of 35
                ' passes <= 90 down to <= 40, fails <= 30, and keeps the <= 40 colour. A
                ' difference of 0 or less, where spending reaches resources, takes the last
                ' colour.
                If PictureBox1.Controls.Item(i - 12).Height - .Height > 90 Then .BackColor = Color.FromArgb(-14462259)
                ' The difference is measured in pixels, so the same money gap can fall in
                ' different bands in different years. Resources 1000 and expenditure 700 with
                ' Coeff 5 give 200 - 140 = 60, the <= 60 colour. With Coeff 10 they give 100 - 70
                ' = 30, the <= 30 colour.
                If PictureBox1.Controls.Item(i - 12).Height - .Height <= 90 Then .BackColor = Color.FromArgb(-9394204)
                If PictureBox1.Controls.Item(i - 12).Height - .Height <= 80 Then .BackColor = Color.FromArgb(-14375988)
                If PictureBox1.Controls.Item(i - 12).Height - .Height <= 70 Then .BackColor = Color.FromArgb(-14496058)
                If PictureBox1.Controls.Item(i - 12).Height - .Height <= 60 Then .BackColor = Color.FromArgb(-14626661)
                If PictureBox1.Controls.Item(i - 12).Height - .Height <= 50 Then .BackColor = Color.FromArgb(-15018182)
                If PictureBox1.Controls.Item(i - 12).Height - .Height <= 40 Then .BackColor = Color.FromArgb(-8596707)
                If PictureBox1.Controls.Item(i - 12).Height - .Height <= 30 Then .BackColor = Color.FromArgb(-3354592)
                If PictureBox1.Controls.Item(i - 12).Height - .Height <= 20 Then .BackColor = Color.FromArgb(-1185789)
                If PictureBox1.Controls.Item(i - 12).Height - .Height <= 10 Then .BackColor = Color.FromArgb(-1081855)
                If PictureBox1.Controls.Item(i - 12).Height - .Height <= 0 Then .BackColor = Color.FromArgb(-1112319)

                .Visible = True

            End With
        Next

        ' Each month label, Label1 to Label12, gets a tooltip with that month's two figures and
        ' their difference. The list items are strings, and subtracting them converts both to
        ' Double, which works because empty values were replaced by "0".
        If Devise = "$" Then
            MontantEnCours = (TabRessources.Item(0)) - (TabDepenses.Item(0))
            ' Format takes Devise & "0.00" as a custom pattern, so a balance of 250 shows with the
            ' dollar sign first and two decimals, as $250.00.
            mon_infobulle.SetToolTip(Label1, "Resources: " & Devise & TabRessources.Item(0) & vbNewLine & "Expenditure: " & Devise & TabDepenses.Item(0) & vbNewLine & "Balance: " & Format(MontantEnCours, Devise & "0.00"))
            MontantEnCours = (TabRessources.Item(1)) - (TabDepenses.Item(1))
            mon_infobulle.SetToolTip(Label2, "Resources: " & Devise & TabRessources.Item(1) & vbNewLine & "Expenditure: " & Devise & TabDepenses.Item(1) & vbNewLine & "Balance: " & Format(MontantEnCours, Devise & "0.00"))
            MontantEnCours = (TabRessources.Item(2)) - (TabDepenses.Item(2))
            mon_infobulle.SetToolTip(Label3, "Resources: " & Devise & TabRessources.Item(2) & vbNewLine & "Expenditure: " & Devise & TabDepenses.Item(2) & vbNewLine & "Balance: " & Format(MontantEnCours, Devise & "0.00"))
            MontantEnCours = (TabRessources.Item(3)) - (TabDepenses.Item(3))
            mon_infobulle.SetToolTip(Label4, "Resources: " & Devise & TabRessources.Item(3) & vbNewLine & "Expenditure: " & Devise & TabDepenses.Item(3) & vbNewLine & "Balance: " & Format(MontantEnCours, Devise & "0.00"))
            MontantEnCours = (TabRessources.Item(4)) - (TabDepenses.Item(4))
            mon_infobulle.SetToolTip(Label5, "Resources: " & Devise & TabRessources.Item(4) & vbNewLine & "Expenditure: " & Devise & TabDepenses.Item(4) & vbNewLine & "Balance: " & Format(MontantEnCours, Devise & "0.00"))
            MontantEnCours = (TabRessources.Item(5)) - (TabDepenses.Item(5))
            mon_infobulle.SetToolTip(Label6, "Resources: " & Devise & TabRessources.Item(5) & vbNewLine & "Expenditure: " & Devise & TabDepenses.Item(5) & vbNewLine & "Balance: " & Format(MontantEnCours, Devise & "0.00"))
            MontantEnCours = (TabRessources.Item(6)) - (TabDepenses.Item(6))
            mon_infobulle.SetToolTip(Label7, "Resources: " & Devise & TabRessources.Item(6) & vbNewLine & "Expenditure: " & Devise & TabDepenses.Item(6) & vbNewLine & "Balance: " & Format(MontantEnCours, Devise & "0.00"))
            MontantEnCours = (TabRessources.Item(7)) - (TabDepenses.Item(7))
            mon_infobulle.SetToolTip(Label8, "Resources: " & Devise & TabRessources.Item(7) & vbNewLine & "Expenditure: " & Devise & TabDepenses.Item(7) & vbNewLine & "Balance: " & Format(MontantEnCours, Devise & "0.00"))
            MontantEnCours = (TabRessources.Item(8)) - (TabDepenses.Item(8))
            mon_infobulle.SetToolTip(Label9, "Resources: " & Devise & TabRessources.Item(8) & vbNewLine & "Expenditure: " & Devise & TabDepenses.Item(8) & vbNewLine & "Balance: " & Format(MontantEnCours, Devise & "0.00"))
            MontantEnCours = (TabRessources.Item(9)) - (TabDepenses.Item(9))
            mon_infobulle.SetToolTip(Label10, "Resources: " & Devise & TabRessources.Item(9) & vbNewLine & "Expenditure: " & Devise & TabDepenses.Item(9) & vbNewLine & "Balance: " & Format(MontantEnCours, Devise & "0.00"))
            MontantEnCours = (TabRessources.Item(10)) - (TabDepenses.Item(10))
            mon_infobulle.SetToolTip(Label11, "Resources: " & Devise & TabRessources.Item(10) & vbNewLine & "Expenditure: " & Devise & TabDepenses.Item(10) & vbNewLine & "Balance: " & Format(MontantEnCours, Devise & "0.00"))
            MontantEnCours = (TabRessources.Item(11)) - (TabDepenses.Item(11))
            mon_infobulle.SetToolTip(Label12, "Resources: " & Devise & TabRessources.Item(11) & vbNewLine & "Expenditure: " & Devise & TabDepenses.Item(11) & vbNewLine & "Balance: " & Format(MontantEnCours, Devise & "0.00"))
        Else
            ' These are the same tooltips as above, with the currency text placed after each
            ' amount instead of before.
            MontantEnCours = (TabRessources.Item(0)) - (TabDepenses.Item(0))
            mon_infobulle.SetToolTip(Label1, "Resources: " & TabRessources.Item(0) & " " & Devise & vbNewLine & "Expenditure: " & TabDepenses.Item(0) & " " & Devise & vbNewLine & "Balance: " & Format(MontantEnCours, "0.00 " & Devise))
            MontantEnCours = (TabRessources.Item(1)) - (TabDepenses.Item(1))
            mon_infobulle.SetToolTip(Label2, "Resources: " & TabRessources.Item(1) & " " & Devise & vbNewLine & "Expenditure: " & TabDepenses.Item(1) & " " & Devise & vbNewLine & "Balance: " & Format(MontantEnCours, "0.00 " & Devise))
            MontantEnCours = (TabRessources.Item(2)) - (TabDepenses.Item(2))
            mon_infobulle.SetToolTip(Label3, "Resources: " & TabRessources.Item(2) & " " & Devise & vbNewLine & "Expenditure: " & TabDepenses.Item(2) & " " & Devise & vbNewLine & "Balance: " & Format(MontantEnCours, "0.00 " & Devise))
            MontantEnCours = (TabRessources.Item(3)) - (TabDepenses.Item(3))
            mon_infobulle.SetToolTip(Label4, "Resources: " & TabRessources.Item(3) & " " & Devise & vbNewLine & "Expenditure: " & TabDepenses.Item(3) & " " & Devise & vbNewLine & "Balance: " & Format(MontantEnCours, "0.00 " & Devise))
            MontantEnCours = (TabRessources.Item(4)) - (TabDepenses.Item(4))
            mon_infobulle.SetToolTip(Label5, "Resources: " & TabRessources.Item(4) & " " & Devise & vbNewLine & "Expenditure: " & TabDepenses.Item(4) & " " & Devise & vbNewLine & "Balance: " & Format(MontantEnCours, "0.00 " & Devise))
            MontantEnCours = (TabRessources.Item(5)) - (TabDepenses.Item(5))
            mon_infobulle.SetToolTip(Label6, "Resources: " & TabRessources.Item(5) & " " & Devise & vbNewLine & "Expenditure: " & TabDepenses.Item(5) & " " & Devise & vbNewLine & "Balance: " & Format(MontantEnCours, "0.00 " & Devise))
            MontantEnCours = (TabRessources.Item(6)) - (TabDepenses.Item(6))
            mon_infobulle.SetToolTip(Label7, "Resources: " & TabRessources.Item(6) & " " & Devise & vbNewLine & "Expenditure: " & TabDepenses.Item(6) & " " & Devise & vbNewLine & "Balance: " & Format(MontantEnCours, "0.00 " & Devise))
            MontantEnCours = (TabRessources.Item(7)) - (TabDepenses.Item(7))
            mon_infobulle.SetToolTip(Label8, "Resources: " & TabRessources.Item(7) & " " & Devise & vbNewLine & "Expenditure: " & TabDepenses.Item(7) & " " & Devise & vbNewLine & "Balance: " & Format(MontantEnCours, "0.00 " & Devise))
            MontantEnCours = (TabRessources.Item(8)) - (TabDepenses.Item(8))
            mon_infobulle.SetToolTip(Label9, "Resources: " & TabRessources.Item(8) & " " & Devise & vbNewLine & "Expenditure: " & TabDepenses.Item(8) & " " & Devise & vbNewLine & "Balance: " & Format(MontantEnCours, "0.00 " & Devise))
            MontantEnCours = (TabRessources.Item(9)) - (TabDepenses.Item(9))
            mon_infobulle.SetToolTip(Label10, "Resources: " & TabRessources.Item(9) & " " & Devise & vbNewLine & "Expenditure: " & TabDepenses.Item(9) & " " & Devise & vbNewLine & "Balance: " & Format(MontantEnCours, "0.00 " & Devise))
            MontantEnCours = (TabRessources.Item(10)) - (TabDepenses.Item(10))
            mon_infobulle.SetToolTip(Label11, "Resources: " & TabRessources.Item(10) & " " & Devise & vbNewLine & "Expenditure: " & TabDepenses.Item(10) & " " & Devise & vbNewLine & "Balance: " & Format(MontantEnCours, "0.00 " & Devise))
            MontantEnCours = (TabRessources.Item(11)) - (TabDepenses.Item(11))
            mon_infobulle.SetToolTip(Label12, "Resources: " & TabRessources.Item(11) & " " & Devise & vbNewLine & "Expenditure: " & TabDepenses.Item(11) & " " & Devise & vbNewLine & "Balance: " & Format(MontantEnCours, "0.00 " & Devise))
        End If

        ' The yearly resource total is the sum of the twelve monthly strings converted with CDbl,
        ' shown with two decimals.
        MontantEnCours = 0
        For i = 0 To 11
            MontantEnCours = MontantEnCours + CDbl(TabRessources.Item(i))
        Next
        If Devise = "$" Then
            LabelRessources.Text = Format(MontantEnCours, Devise & "0.00")
        Else
            LabelRessources.Text = Format(MontantEnCours, "0.00 " & Devise)
        End If

        ' The yearly expenditure total is built the same way from the twelve expenditure strings.
        MontantEnCours = 0
        For i = 0 To 11
            MontantEnCours = MontantEnCours + CDbl(TabDepenses.Item(i))
        Next
        If Devise = "$" Then
            LabelDepenses.Text = Format(MontantEnCours, Devise & "0.00")
            ' The yearly balance is parsed back from the two label texts with Devise stripped. It
            ' therefore uses the totals as rounded to two decimals: 1200.00 and 1350.50 give a
            ' balance of -150.50.
            LabelSolde.Text = Format(CDbl(Trim(LabelRessources.Text.Replace(Devise, ""))) - CDbl(Trim(LabelDepenses.Text.Replace(Devise, ""))), Devise & "0.00")
        Else
            LabelDepenses.Text = Format(MontantEnCours, "0.00 " & Devise)
            LabelSolde.Text = Format(CDbl(Trim(LabelRessources.Text.Replace(Devise, ""))) - CDbl(Trim(LabelDepenses.Text.Replace(Devise, ""))), "0.00 " & Devise)
        End If

        ' The sign is read back the same way from LabelSolde's text. A balance of exactly zero
        ' counts as non-negative and is shown in green.
        If CDbl(Trim(LabelSolde.Text.Replace(Devise, ""))) < 0 Then
            LabelSolde.ForeColor = Color.Red
        Else
            LabelSolde.ForeColor = Color.Green
        End If
    End Sub

End Class
