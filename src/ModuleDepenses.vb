' Loads, totals, colours, saves and numbers the expense grid of Form1 for the month selected by
' the shared Annee and Mois values, using one INI file per month. Chargement rebuilds the grid
' from that month's file, then runs Colorie, Calcul and Numerotation. It also loads the resources
' grid, either through ModuleRessources for the current month or from the same file for other
' months. Enregistre writes both grids back in the index layout that Chargement reads.
Imports System.io
Module ModuleDepenses
    Public Sub Calcul()
        ' A row whose amount cannot be converted to a number fails its addition, and that addition
        ' is skipped instead of stopping the total.
        On Error Resume Next

        Dim i As Integer
        Dim Total As Double

        For i = 0 To Form1.DGVDepenses.RowCount - 1
            If Form1.DGVDepenses.Item(2, i).Value <> "" Then
                ' The currency symbol is stripped before conversion: with Devise "$", cells
                ' "$10.00" and "$2.50" give 12.5, shown as "$12.50".
                Total += Trim(Form1.DGVDepenses.Item(2, i).Value.Replace(Devise, ""))
            End If
        Next
        ' Dollar amounts put the symbol in front; any other currency follows the number after a
        ' space.
        If Devise = "$" Then Form1.LabelTotalDepenses.Text = Format(Total, Devise & "0.00") Else Form1.LabelTotalDepenses.Text = Format(Total, "0.00" & " " & Devise)
        Solde()
    End Sub
    Public Sub Chargement()

        ' Each month has its own file in the Données folder, named from the year and month, for
        ' example "2024 3.ini".
        Dim Fichier As String = Application.StartupPath & "\Données\" & Annee & " " & Mois & ".ini"
        Dim i As Integer
        Dim Row As Integer
        Dim Div As Object
        Form1.DGVDepenses.Rows.Clear()
        ' Nbr holds the last index rather than the row count, so the loop is inclusive. A missing
        ' Nbr reads as 0, so only index 0 is tried.
        For i = 0 To Val(GetValue("OBJETS", "Nbr", Fichier))
            If GetValue("OBJETS", i, Fichier) <> "" Then
                ' Each stored entry holds the grid's columns joined by ¶, in the order Enregistre
                ' wrote them.
                Div = Split(GetValue("OBJETS", i, Fichier), "¶")
                Row = Form1.DGVDepenses.Rows.Add()
                Form1.DGVDepenses.Item(0, Row).Value = Div(0)
                Form1.DGVDepenses.Item(1, Row).Value = Div(1)
                Form1.DGVDepenses.Item(2, Row).Value = Div(2)
            End If
        Next
        Form1.DGVDepenses.ClearSelection()
        Colorie()
        Calcul()
        ' MoisNom is indexed from zero, so month 1 uses entry 0.
        Form1.Text = "Budget - " & MoisNom(Mois - 1) & " " & Annee
        If Mois <> Month(Now) Or Annee <> Year(Now) Then
            Form1.LabelChangement.Text = "For " & MoisNom(Mois - 1) & " " & Annee & "..."
            Form1.LabelChangement.Visible = True
        Else
            Form1.LabelChangement.Visible = False
        End If
        Solde()

        If Mois = Month(Now) And Annee = Year(Now) Then
            ' ChargementDGV is raised only while ModuleRessources loads its grid and is cleared
            ' before its total is recalculated.
            ChargementDGV = True
            ModuleRessources.Chargement()
            ChargementDGV = False
            ModuleRessources.Calcul()
        Else
            Form1.DGVRessources.Rows.Clear()
            For i = 0 To Val(GetValue("RESSOURCES", "Nbr", Fichier))
                If GetValue("RESSOURCES", i, Fichier) <> "" Then
                    Div = Split(GetValue("RESSOURCES", i, Fichier), "¶")
                    Row = Form1.DGVRessources.Rows.Add()
                    Form1.DGVRessources.Item(0, Row).Value = Div(0)
                    Form1.DGVRessources.Item(1, Row).Value = Div(1)
                End If
            Next
            ' For past or future months, the resources total is restored as the formatted text
            ' saved with that month, not recomputed.
            Form1.LabelTotalRessouces.Text = GetValue("OBJETS", "TotalRessources", Fichier)
            Form1.DGVRessources.ClearSelection()
            ModuleRessources.Calcul()
        End If

        Numerotation()
    End Sub
    Public Sub Colorie()

        ' The colour comes from the program's main INI file. A missing value reads as 0 and falls
        ' back to PeachPuff.
        Dim DGVCouleur As Long = Val(GetValue("COULEURS", "Depenses"))
        Dim i As Integer
        Dim j As Integer

        If DGVCouleur = 0 Then DGVCouleur = Color.PeachPuff.ToArgb
        For i = 0 To Form1.DGVDepenses.RowCount - 1
            ' Rows with an empty category keep whatever colour they already had.
            If Form1.DGVDepenses.Item(1, i).Value <> "" Then
                For j = 0 To Form1.DGVVentilations.RowCount - 1
                    ' The comparison ignores case, and the first matching allocation row stops the
                    ' search. If no allocation rows exist, the row's colour is left unchanged.
                    If UCase(Form1.DGVDepenses.Item(1, i).Value) = UCase(Form1.DGVVentilations.Item(1, j).Value) Then
                        Form1.DGVDepenses.Rows.Item(i).DefaultCellStyle.BackColor = Color.FromArgb(DGVCouleur)
                        Exit For
                    Else
                        Form1.DGVDepenses.Rows.Item(i).DefaultCellStyle.BackColor = Color.White
                    End If
                Next
            End If
        Next

    End Sub
    Public Sub Enregistre()

        Dim Fichier As String = Application.StartupPath & "\Données\" & Annee & " " & Mois & ".ini"
        Dim i As Integer
        Dim j As Integer
        Dim Ligne As String

        ' The old section is cleared first so that entries from a longer previous save do not
        ' remain above the new indices.
        DelSection("OBJETS", Fichier)
        For i = 0 To Form1.DGVDepenses.RowCount - 1
            If Form1.DGVDepenses.Rows(i).IsNewRow Then Exit For
            Ligne = Form1.DGVDepenses.Item(0, i).Value & "¶" & Form1.DGVDepenses.Item(1, i).Value & "¶" & Form1.DGVDepenses.Item(2, i).Value
            SetValue("OBJETS", i, Ligne, Fichier)
            j += 1
        Next
        ' Saving 3 rows writes keys 0 to 2 with Nbr = 2. An empty grid writes Nbr = -1, so
        ' Chargement's loop reads nothing.
        SetValue("OBJETS", "Nbr", j - 1, Fichier)
        SetValue("OBJETS", "TotalDépenses", Form1.LabelTotalDepenses.Text, Fichier)
        SetValue("OBJETS", "TotalRessources", Form1.LabelTotalRessouces.Text, Fichier)

        j = 0
        DelSection("RESSOURCES", Fichier)
        For i = 0 To Form1.DGVRessources.RowCount - 1
            If Form1.DGVRessources.Rows(i).IsNewRow Then Exit For
            Ligne = Form1.DGVRessources.Item(0, i).Value & "¶" & Form1.DGVRessources.Item(1, i).Value
            SetValue("RESSOURCES", i, Ligne, Fichier)
            j += 1
        Next
        SetValue("RESSOURCES", "Nbr", j - 1, Fichier)

        Form1.ButtonRecDepenses.Enabled = False

    End Sub

    Public Sub Numerotation()

        Dim i As Integer

        For i = 0 To Form1.DGVDepenses.RowCount - 1
            If Form1.DGVDepenses.Rows(i).IsNewRow = False Then
                ' Header numbers start at 1; the placeholder new row gets no number.
                Form1.DGVDepenses.Rows(i).HeaderCell.Value = CStr(i + 1)
            End If
        Next

    End Sub

End Module
