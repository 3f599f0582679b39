''' <summary>
''' Fills two DataGridView tables, income and expenses, from the forecast INI file, totals each one
''' and shows the balance, then writes the rows back. Creation must run first, because Chargement
''' adds rows into the two columns it creates and never clears the grids. Chargement ends by calling
''' Calculs, which the form can call again after edits. Enregistrements rebuilds both sections from
''' the grids. Each row is stored under its index as key, as wording and amount joined by a ¶
''' character, and an Nbr key holds the last index.
''' </summary>
Module ModulePrevisions

    Sub Creation()
        ' Both grids get the same setup except the width of the wording column (270 here, 625 for
        ' expenses). Columns and rows cannot be resized, and only one cell can be selected at a
        ' time.
        With FormPrevisions.DGVRessources
            .Columns.Add("Libellé", "Wording")
            .Columns.Add("Montant", "Amount")
            .Columns(0).Width = 270
            .Columns(1).Width = 69
            .ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .AllowUserToResizeColumns = False
            .AllowUserToResizeRows = False
            .RowHeadersWidthSizeMode = DataGridViewRowHeadersWidthSizeMode.AutoSizeToAllHeaders
            .SelectionMode = DataGridViewSelectionMode.CellSelect
            .Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .Columns(0).DefaultCellStyle.ForeColor = Color.Green
            .Columns(1).DefaultCellStyle.ForeColor = Color.Blue
            .MultiSelect = False
        End With
        With FormPrevisions.DGVDepenses
            .Columns.Add("Libellé", "Wording")
            .Columns.Add("Montant", "Amount")
            .Columns(0).Width = 625
            .Columns(1).Width = 69
            .ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .AllowUserToResizeColumns = False
            .AllowUserToResizeRows = False
            .RowHeadersWidthSizeMode = DataGridViewRowHeadersWidthSizeMode.AutoSizeToAllHeaders
            .SelectionMode = DataGridViewSelectionMode.CellSelect
            .Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .Columns(0).DefaultCellStyle.ForeColor = Color.Green
            .Columns(1).DefaultCellStyle.ForeColor = Color.Blue
            .MultiSelect = False
        End With
    End Sub
    Public Sub Chargement()
        Dim Fichier$ = Application.StartupPath & "\Données\Prévisions.ini"
        Dim Nmr%
        Dim Result%
        Dim Contenu

        ' Nbr holds the last index written, not the count, so the loop runs from 0 to Nmr
        ' inclusive. When an empty grid was saved, Nbr is -1 and the loop does not run.
        Nmr = Val(GetValue("RESSOURCES", "Nbr", Fichier))
        For i = 0 To Nmr
            ' Missing or empty keys are skipped, so gaps in the numbering do not create blank
            ' rows.
            If GetValue("RESSOURCES", i, Fichier) <> "" Then
                Contenu = Split(GetValue("RESSOURCES", i, Fichier), "¶")
                ' Rows.Add returns the index of the new row, which is then used to fill its two
                ' cells.
                Result = FormPrevisions.DGVRessources.Rows.Add
                FormPrevisions.DGVRessources.Item(0, Result).Value = Contenu(0)
                FormPrevisions.DGVRessources.Item(1, Result).Value = Contenu(1)
            End If
        Next
        ' Clears the selection left after loading, so no cell starts highlighted.
        FormPrevisions.DGVRessources.ClearSelection()

        Nmr = Val(GetValue("DEPENSES", "Nbr", Fichier))
        For i = 0 To Nmr
            If GetValue("DEPENSES", i, Fichier) <> "" Then
                Contenu = Split(GetValue("DEPENSES", i, Fichier), "¶")
                Result = FormPrevisions.DGVDepenses.Rows.Add
                FormPrevisions.DGVDepenses.Item(0, Result).Value = Contenu(0)
                FormPrevisions.DGVDepenses.Item(1, Result).Value = Contenu(1)
            End If
        Next
        FormPrevisions.DGVDepenses.ClearSelection()
        Calculs()
    End Sub

    Sub Calculs()
        ' On Error Resume Next makes a failing statement, such as summing a cell that cannot be
        ' processed, be skipped instead of stopping the totals.
        On Error Resume Next
        Dim Montant#

        Montant = 0
        For i = 0 To FormPrevisions.DGVRessources.RowCount - 1
            If Not FormPrevisions.DGVRessources.Rows(i).IsNewRow Then
                ' Amounts are stored as text that includes the currency. Removing Devise and
                ' turning the comma into a dot lets Val read the number: "12,50 €" with Devise "€"
                ' becomes "12.50 ", and Val gives 12.5. Val stops at the first character it cannot
                ' read.
                Montant = Montant + Val(Replace(Replace(FormPrevisions.DGVRessources.Item(1, i).Value, Devise, ""), ",", "."))
            End If
        Next
        ' A dollar sign goes before the number; any other currency goes after it, following a
        ' space. So 12.5 shows as "$12.50" or as "12.50 €", with the local decimal separator.
        If Devise = "$" Then
            FormPrevisions.LabelTotalRessouces.Text = Format((Montant), Devise & "0.00")
        Else
            FormPrevisions.LabelTotalRessouces.Text = Format((Montant), "0.00" & " " & Devise)
        End If

        Montant = 0
        For i = 0 To FormPrevisions.DGVDepenses.RowCount - 1
            If Not FormPrevisions.DGVDepenses.Rows(i).IsNewRow Then
                Montant = Montant + Val(Replace(Replace(FormPrevisions.DGVDepenses.Item(1, i).Value, Devise, ""), ",", "."))
            End If
        Next
        If Devise = "$" Then
            FormPrevisions.LabelTotalDepenses.Text = Format((Montant), Devise & "0.00")
        Else
            FormPrevisions.LabelTotalDepenses.Text = Format((Montant), "0.00" & " " & Devise)
        End If

        ' The balance is worked out from the two label texts, parsed the same way, so it matches
        ' the rounded totals on screen. With sums of 1000.456 and 400.2, the labels show 1000.46
        ' and 400.20, and the balance is 600.26.
        Dim Montant1# = Val(Replace(Replace(FormPrevisions.LabelTotalRessouces.Text, Devise, ""), ",", "."))
        Dim Montant2# = Val(Replace(Replace(FormPrevisions.LabelTotalDepenses.Text, Devise, ""), ",", "."))
        If Devise = "$" Then
            FormPrevisions.LabelSolde.Text = Format((Montant1 - Montant2), Devise & "0.00")
        Else
            FormPrevisions.LabelSolde.Text = Format((Montant1 - Montant2), "0.00" & " " & Devise)
        End If

        ' Red marks a deficit; green marks zero or a surplus.
        If Montant1 - Montant2 < 0 Then
            FormPrevisions.LabelSolde.ForeColor = Color.Red
        Else
            FormPrevisions.LabelSolde.ForeColor = Color.Green
        End If
    End Sub

    Sub Enregistrements()
        Dim Fichier$ = Application.StartupPath & "\Données\Prévisions.ini"
        Dim j%
        Dim Contenu$

        ' Both sections are deleted first, so rows removed from a grid do not remain under their
        ' old index keys.
        DelSection("DEPENSES", Fichier)
        DelSection("RESSOURCES", Fichier)

        j = 0
        For i = 0 To FormPrevisions.DGVRessources.RowCount - 1
            ' The placeholder row for new entries comes after the real rows, so leaving the loop
            ' there writes only real rows.
            If FormPrevisions.DGVRessources.Rows(i).IsNewRow Then Exit For
            Contenu = FormPrevisions.DGVRessources.Item(0, i).Value & "¶" & FormPrevisions.DGVRessources.Item(1, i).Value
            SetValue("RESSOURCES", i, Contenu, Fichier)
            j = j + 1
        Next
        ' j - 1 is the last index written, which is what the inclusive loop in Chargement expects.
        ' An empty grid stores -1.
        SetValue("RESSOURCES", "Nbr", CStr(j - 1), Fichier)


        j = 0
        For i = 0 To FormPrevisions.DGVDepenses.RowCount - 1
            If FormPrevisions.DGVDepenses.Rows(i).IsNewRow Then Exit For
            Contenu = FormPrevisions.DGVDepenses.Item(0, i).Value & "¶" & FormPrevisions.DGVDepenses.Item(1, i).Value
            SetValue("DEPENSES", i, Contenu, Fichier)
            j = j + 1
        Next
        SetValue("DEPENSES", "Nbr", CStr(j - 1), Fichier)
    End Sub

End Module
