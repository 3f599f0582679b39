''' <summary>
''' Keeps a grid of scheduled entries (day of month, label, amount) in step with the
''' Ventilations.ini file and with the expenses grid on Form1. Chargement fills the grid from the
''' file, colours the rows still to come and updates the total. Enregistre rewrites the file from
''' the grid. Ventiler copies each entry whose day has arrived into the expenses grid when no
''' expense with the same label exists. Every routine works on Form1's grids and formats amounts
''' with the shared Devise symbol.
''' </summary>
Module ModuleVentilations

    Sub Calcul()
        ' If a cell cannot be converted, the failing addition is skipped, so that row adds nothing
        ' to the total.
        On Error Resume Next
        Dim ligne As Integer = 0

        Dim total As Double
        For ligne = 0 To Form1.DGVVentilations.RowCount - 1
            If Form1.DGVVentilations.Item(2, ligne).Value <> "" Then
                ' The currency symbol is removed and the rest is converted implicitly, so "12.50
                ' €" with Devise "€" adds 12.5.
                total = total + Trim(Form1.DGVVentilations.Item(2, ligne).Value.Replace(Devise, ""))
            End If
        Next

        ' The dollar sign goes before the number and other symbols go after it: 12.5 shows as
        ' "$12.50" or "12.50 €".
        If Devise = "$" Then
            Form1.LabelTotalVentilations.Text = Format(total, Devise & "0.00")
        Else
            Form1.LabelTotalVentilations.Text = Format(total, "0.00 " & Devise)
        End If
    End Sub

    Sub Colorie()
        Dim couleur As Long = Val(GetValue("COULEURS", "Ventilations", ""))
        ' Val returns 0 for a missing or non-numeric setting, so Gold is used instead.
        If couleur = 0 Then couleur = Color.Gold.ToArgb

        Dim ligne As Integer = 0

        For ligne = 0 To Form1.DGVVentilations.RowCount - 1
            Dim jourVentilation As Double = Val(Form1.DGVVentilations.Item(0, ligne).Value)
            Dim jourtd As Integer = DateValue(Now).Day 'td = trie date
            ' A row is coloured when its day is later than today's day of month, so day 20 is
            ' coloured on the 15th. Colours are only set here, never reset.
            If jourVentilation > jourtd Then Form1.DGVVentilations.Rows(ligne).DefaultCellStyle.BackColor = Color.FromArgb(couleur)
        Next

    End Sub

    Sub Chargement()
        Dim le_fichier As String = Application.StartupPath + "\Données\Ventilations.ini"

        Dim ligne As Integer = 0
        ' Nbr holds the last index written by Enregistre, not a count, which is why the loop below
        ' includes it.
        Dim Nbr As Integer = Val(GetValue("OBJETS", "Nbr", le_fichier))

        Dim champs As Object
        Dim index As Integer

        For ligne = 0 To Nbr
            If GetValue("OBJETS", ligne, le_fichier) <> "" Then
                ' Fields are joined with ¶, and three fields are expected.
                champs = Split(GetValue("OBJETS", ligne, le_fichier), "¶")
                index = Form1.DGVVentilations.Rows.Add()
                Form1.DGVVentilations.Item(0, index).Value = champs(0)
                Form1.DGVVentilations.Item(1, index).Value = champs(1)
                Form1.DGVVentilations.Item(2, index).Value = champs(2)
                Colorie()
            End If
        Next

        Form1.DGVVentilations.ClearSelection()

        'Totaux
        Calcul()
    End Sub

    Sub Enregistre()
        Dim le_fichier As String = Application.StartupPath + "\Données\Ventilations.ini"
        ' The section is cleared first so that rows removed from the grid leave no stale keys.
        DelSection("OBJETS", le_fichier)

        Dim ligne As Integer = 0
        Dim Result As String
        Dim Indice As Integer
        For ligne = 0 To Form1.DGVVentilations.RowCount - 1
            ' The loop stops at the grid's placeholder row for new entries.
            If Form1.DGVVentilations.Rows(ligne).IsNewRow Then Exit For
            Result = Form1.DGVVentilations.Item(0, ligne).Value & "¶" & Form1.DGVVentilations.Item(1, ligne).Value & "¶" & Form1.DGVVentilations.Item(2, ligne).Value
            SetValue("OBJETS", ligne, Result, le_fichier)
            Indice = Indice + 1
        Next
        ' The last index is stored. With no rows this is -1, so Chargement then reads nothing.
        SetValue("OBJETS", "Nbr", Indice - 1, le_fichier)

        Form1.ButtonRecVentilations.Enabled = False
    End Sub

    Sub Ventiler()

        Dim ligne As Integer = 0
        Dim ligne2 As Integer = 0
        Dim encours As Boolean

        For ligne = 0 To Form1.DGVVentilations.RowCount - 1

            Dim jourVentilation As Double = Val(Form1.DGVVentilations.Item(0, ligne).Value)
            Dim temp As Boolean = False

            If jourVentilation > 0 Then
                For ligne2 = 0 To Form1.DGVDepenses.RowCount - 1
                    ' Labels are compared without regard to case, and any match counts as already
                    ' booked.
                    If UCase(Form1.DGVVentilations.Item(1, ligne).Value) = UCase(Form1.DGVDepenses.Item(1, ligne2).Value) Then
                        temp = True
                        Exit For
                    End If
                Next
                If temp = False Then

                    ' An entry for day 5 is copied on the 12th, but day 20 is not.
                    If Form1.DGVVentilations.Item(0, ligne).Value <= DateValue(Now).Day Then

                        ligne2 = Form1.DGVDepenses.Rows.Add()
                        Form1.DGVDepenses.Item(0, ligne2).Value = Form1.DGVVentilations.Item(0, ligne).Value
                        Form1.DGVDepenses.Item(1, ligne2).Value = Form1.DGVVentilations.Item(1, ligne).Value
                        Form1.DGVDepenses.Item(2, ligne2).Value = Form1.DGVVentilations.Item(2, ligne).Value
                        Form1.ButtonRecDepenses.Enabled = True

                        encours = True
                    End If
                End If
            End If
        Next

        ' The expenses are recalculated and sorted only when at least one row was copied.
        If encours = True Then
            ModuleDepenses.Calcul()
            Trier("Dépenses")
            Wav += "Caisse"
            Ventilation = True
        End If

        ' Numbering runs whether or not anything was copied.
        ModuleDepenses.Numerotation()
    End Sub

    Sub CalculNonVentile()
        On Error Resume Next
        Dim ligne As Integer = 0
        Dim total As Double
        ' Because the ToolTip is Static, one instance is shared across calls, and each call
        ' replaces its text.
        Static infobulle As New ToolTip

        For ligne = 0 To Form1.DGVVentilations.RowCount - 1
            If Form1.DGVVentilations.Item(2, ligne).Value <> "" Then
                Dim jourVentilation As Double = Val(Form1.DGVVentilations.Item(0, ligne).Value)
                Dim jour As Integer = DateValue(Now).Day
                ' This uses the same future-day rule as Colorie.
                If jourVentilation > jour Then total = total + Trim(Form1.DGVVentilations.Item(2, ligne).Value.Replace(Devise, ""))
            End If
        Next

        If Devise = "$" Then
            infobulle.SetToolTip(Form1.ButtonVentilations, "Total unventilated: " & Format(total, Devise & "0.00"))
        Else
            infobulle.SetToolTip(Form1.ButtonVentilations, "Total unventilated: " & Format(total, "0.00 " & Devise))
        End If

    End Sub

End Module
