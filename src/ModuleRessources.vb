''' <summary>
''' Loads, totals and saves the income rows of the main form's grid. Chargement empties the grid,
''' refills it from Ressources.ini, and calls Calcul, which writes the total label and then calls
''' Solde. Enregistre saves the rows and that total to a file named from Annee and Mois. It also
''' writes Ressources.ini, but only when the period shown is the current month.
''' </summary>
Module ModuleRessources

    Sub Calcul()
        On Error Resume Next
        Dim Montant#
        Dim l%

        Montant = 0
        For l = 0 To Form1.DGVRessources.RowCount - 1
            ' Empty amount cells are skipped. For other cells, Devise is removed and the rest is
            ' converted implicitly when added to the Double; a value that cannot convert is passed
            ' over by On Error Resume Next.
            If Form1.DGVRessources.Item(1, l).Value <> "" Then
                Montant = Montant + Trim(Form1.DGVRessources.Item(1, l).Value.Replace(Devise, ""))
            End If
        Next

        If Devise = "$" Then
            Form1.LabelTotalRessouces.Text = Format(Montant, Devise & "0.00")
        Else
            Form1.LabelTotalRessouces.Text = Format(Montant, "0.00" & " " & Devise)
        End If
        Solde()
    End Sub

    Sub Chargement()
        Dim Fichier$ = Application.StartupPath & "\Données\Ressources.ini"
        Dim Nmr%
        Dim Result%
        Dim Contenu

        ' Clearing first means Chargement can run again without duplicating rows. The Nbr and
        ' index layout is the same one used by ModulePrevisions.
        Form1.DGVRessources.Rows.Clear()

        Nmr = Val(GetValue("OBJETS", "Nbr", Fichier))
        For i = 0 To Nmr
            If GetValue("OBJETS", i, Fichier) <> "" Then
                Contenu = Split(GetValue("OBJETS", i, Fichier), "¶")
                Result = Form1.DGVRessources.Rows.Add
                Form1.DGVRessources.Item(0, Result).Value = Contenu(0)
                Form1.DGVRessources.Item(1, Result).Value = Contenu(1)
            End If
        Next
        Form1.DGVRessources.ClearSelection()
        Calcul()
    End Sub

    Sub Enregistre()
        Dim Fichier$
        Dim j%
        Dim Contenu$

        ' Ressources.ini is overwritten only while the current month and year are shown. A past
        ' period updates only its own monthly file.
        If Mois = Month(Now) And Annee = Year(Now) Then
            Fichier = Application.StartupPath & "\Données\Ressources.ini"
            DelSection("OBJETS", Fichier)
            j = 0
            For i = 0 To Form1.DGVRessources.RowCount - 1
                If Form1.DGVRessources.Rows(i).IsNewRow Then Exit For
                Contenu = Form1.DGVRessources.Item(0, i).Value & "¶" & Form1.DGVRessources.Item(1, i).Value
                SetValue("OBJETS", i, Contenu, Fichier)
                j = j + 1
            Next
            SetValue("OBJETS", "Nbr", CStr(j - 1), Fichier)
        End If

        ' The monthly file name is Annee, a space and Mois. Its RESSOURCES section uses the same
        ' index and Nbr layout as Ressources.ini.
        Fichier = (Application.StartupPath & "\Données\" & Annee & " " & Mois & ".ini")
        ' The total is saved as the label's formatted text, with the currency symbol included.
        SetValue("OBJETS", "TotalRessources", Form1.LabelTotalRessouces.Text, Fichier)

        DelSection("RESSOURCES", Fichier)
        j = 0
        For i = 0 To Form1.DGVRessources.RowCount - 1
            If Form1.DGVRessources.Rows(i).IsNewRow Then Exit For
            Contenu = Form1.DGVRessources.Item(0, i).Value & "¶" & Form1.DGVRessources.Item(1, i).Value
            SetValue("RESSOURCES", i, Contenu, Fichier)
            j = j + 1
        Next
        SetValue("RESSOURCES", "Nbr", CStr(j - 1), Fichier)

        Form1.ButtonRecRessources.Enabled = False
    End Sub

End Module
