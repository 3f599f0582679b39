''' <summary>
''' Holds the application-wide state shared by Form1 and its modules, and the handlers that change
''' it. Creation runs once: it fills MoisNom and sets up the columns of the three grids on Form1.
''' The year and month menu handlers switch the period shown. If any save button is enabled, they
''' first offer to save all three tables, then reload through ModuleDepenses.Chargement with
''' ChargementDGV raised. Solde, Trier and EmapgementLabels recompute the balance, re-sort a grid in
''' place and realign captions, reading and writing the controls of Form1, FormPrevisions and
''' FormSearch directly.
''' </summary>
Module Module1
    ''' <summary>
    ''' Selected year, taken from the text of the clicked year menu item.
    ''' </summary>
    Public Annee As Integer
    ''' <summary>
    ''' Selected month as 1 to 12, taken from the clicked item's position in the month menu.
    ''' </summary>
    Public Mois As Integer
    Public PrelementsAvenir As String
    Public Ventilation As Boolean
    ''' <summary>
    ''' Name of the skin folder under Skins that supplies Form.jpg.
    ''' </summary>
    Public Style As String
    ''' <summary>
    ''' True only while AnneeClick or MoisClick is running ModuleDepenses.Chargement.
    ''' </summary>
    Public ChargementDGV As Boolean
    ''' <summary>
    ''' Currency symbol. Solde strips it from the total labels before parsing and puts it back when
    ''' formatting the balance.
    ''' </summary>
    Public Devise As String
    Public NouvellePage As Integer
    Public Wav As String = ""
    ''' <summary>
    ''' English month names in calendar order, index 0 being January, added by Creation.
    ''' </summary>
    Public MoisNom As New List(Of String)
    Public ToolTip1 As New ToolTip()

    ''' <summary>
    ''' Calling this more than once would add the month names and the grid columns again, so it must
    ''' run a single time.
    ''' </summary>
    Sub Creation()
        MoisNom.Add("January") : MoisNom.Add("February") : MoisNom.Add("March") : MoisNom.Add("April") : MoisNom.Add("May") : MoisNom.Add("June") : MoisNom.Add("July") : MoisNom.Add("August") : MoisNom.Add("September") : MoisNom.Add("October") : MoisNom.Add("November") : MoisNom.Add("December")

        With Form1.DGVDepenses
            .Columns.Add("Date", "Date")
            .Columns.Add("Libellé", "Wording")
            .Columns.Add("Montant", "Amount")
            .Columns(0).Width = 39
            .Columns(1).Width = 231
            .Columns(2).Width = 69
            .ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .AllowUserToResizeColumns = False
            .AllowUserToResizeRows = False
            ' This is overridden further down by DisableResizing, so the row header width stays at
            ' the fixed 50 set there.
            .RowHeadersWidthSizeMode = DataGridViewRowHeadersWidthSizeMode.AutoSizeToAllHeaders
            .SelectionMode = DataGridViewSelectionMode.CellSelect
            ' Sorting is done by Trier, which rebuilds the rows, so header-click sorting is turned
            ' off.
            .Columns(0).SortMode = DataGridViewColumnSortMode.NotSortable
            .Columns(1).SortMode = DataGridViewColumnSortMode.NotSortable
            .Columns(2).SortMode = DataGridViewColumnSortMode.NotSortable
            .Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .Columns(0).DefaultCellStyle.ForeColor = Color.Brown
            .Columns(1).DefaultCellStyle.ForeColor = Color.Green
            .Columns(2).DefaultCellStyle.ForeColor = Color.Blue
            .MultiSelect = False
            .RowHeadersWidth = 50
            .RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .RowHeadersWidthSizeMode = DataGridViewRowHeadersWidthSizeMode.DisableResizing
        End With

        With Form1.DGVVentilations
            .Columns.Add("Date", "Date")
            .Columns.Add("Libellé", "Wording")
            .Columns.Add("Montant", "Amount")
            .Columns(0).Width = 39
            .Columns(1).Width = 231
            .Columns(2).Width = 69
            .ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .AllowUserToResizeColumns = False
            .AllowUserToResizeRows = False
            .RowHeadersWidthSizeMode = DataGridViewRowHeadersWidthSizeMode.AutoSizeToAllHeaders
            .SelectionMode = DataGridViewSelectionMode.CellSelect
            .Columns(0).SortMode = DataGridViewColumnSortMode.NotSortable
            .Columns(1).SortMode = DataGridViewColumnSortMode.NotSortable
            .Columns(2).SortMode = DataGridViewColumnSortMode.NotSortable
            .Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .Columns(0).DefaultCellStyle.ForeColor = Color.Brown
            .Columns(1).DefaultCellStyle.ForeColor = Color.Green
            .Columns(2).DefaultCellStyle.ForeColor = Color.Blue
            .MultiSelect = False
        End With

        With Form1.DGVRessources
            ' Resources have no date, so this grid has two columns, and Trier sorts it on text
            ' then amount.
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

    End Sub

    Sub AnneeClick(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim RetourMsg As Integer
        ' An enabled save button on any grid means unsaved edits. Answering No cancels the whole
        ' change of year, while Yes saves all three tables, not only the changed one.
        If Form1.ButtonRecDepenses.Enabled = True Or Form1.ButtonRecVentilations.Enabled = True Or Form1.ButtonRecRessources.Enabled = True Then
            RetourMsg = MsgBox("Do you want to save changes?", MsgBoxStyle.YesNo + MsgBoxStyle.Question)
            If RetourMsg = MsgBoxResult.No Then Exit Sub
            If RetourMsg = MsgBoxResult.Yes Then
                ModuleDepenses.Enregistre()
                ModuleVentilations.Enregistre()
                ModuleRessources.Enregistre()
            End If
        End If
        For i As Integer = 0 To Form1.TSMenuItemAnnee.DropDownItems.Count - 1
            ' Matches the clicked item by its text. The matching item gets the check image from
            ' ImageList1 and all the others lose theirs.
            If Form1.TSMenuItemAnnee.DropDownItems(i).Text = sender.ToString Then
                Form1.TSMenuItemAnnee.DropDownItems(i).Image = Form1.ImageList1.Images(0)
                ' CInt fails here if the item text is not a whole number.
                Annee = CInt(sender.ToString)
            Else
                Form1.TSMenuItemAnnee.DropDownItems(i).Image = Nothing
            End If
        Next
        ' The flag is set only around the reload, so it is False again once the grids are filled.
        ChargementDGV = True
        ModuleDepenses.Chargement()
        ChargementDGV = False
    End Sub

    Sub MoisClick(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim RetourMsg As Integer
        If Form1.ButtonRecDepenses.Enabled = True Or Form1.ButtonRecVentilations.Enabled = True Or Form1.ButtonRecRessources.Enabled = True Then
            RetourMsg = MsgBox("Do you want to save changes?", MsgBoxStyle.YesNo + MsgBoxStyle.Question)
            If RetourMsg = MsgBoxResult.No Then Exit Sub
            If RetourMsg = MsgBoxResult.Yes Then
                ModuleDepenses.Enregistre()
                ModuleVentilations.Enregistre()
                ModuleRessources.Enregistre()
            End If
        End If
        For i As Integer = 0 To Form1.TSMenuItemMois.DropDownItems.Count - 1
            If Form1.TSMenuItemMois.DropDownItems(i).Text = sender.ToString Then
                Form1.TSMenuItemMois.DropDownItems(i).Image = Form1.ImageList1.Images(0)
                ' The month number comes from menu position, not text, so the third item gives
                ' Mois = 3. The menu must list the months in calendar order.
                Mois = i + 1
            Else
                Form1.TSMenuItemMois.DropDownItems(i).Image = Nothing
            End If
        Next
        ChargementDGV = True
        ModuleDepenses.Chargement()
        ChargementDGV = False
    End Sub

    Sub Habillage(ByVal sender As Object, ByVal e As System.EventArgs)
        For i As Integer = 0 To Form1.TSMenuItemHabillage.DropDownItems.Count - 1
            If Form1.TSMenuItemHabillage.DropDownItems(i).Text = sender.ToString Then
                Form1.TSMenuItemHabillage.DropDownItems(i).Image = Form1.ImageList1.Images(0)
            Else
                Form1.TSMenuItemHabillage.DropDownItems(i).Image = Nothing
            End If
        Next
        ' The item text doubles as the skin folder name.
        Style = sender.ToString
        ' Image.FromFile throws if the skin has no Form.jpg, and then the choice is not written to
        ' the INI file below.
        Form1.BackgroundImage = Image.FromFile(IO.Path.Combine(Application.StartupPath, "Skins", Style, "Form.jpg"))
        ModuleINI.SetValue("OPTIONS", "Habillage", sender.ToString, "")
    End Sub

    ''' <summary>
    ''' Shows the balance as resources minus expenses, red when it is zero or negative and green
    ''' when positive.
    ''' </summary>
    Sub Solde()
        'Total des recettes - total des dépenses
        On Error Resume Next
        ' CDbl parses using the current culture. With On Error Resume Next, a label that does not
        ' parse leaves that total at 0.
        Dim Depenses As Double = CDbl(Trim(Form1.LabelTotalDepenses.Text.Replace(Devise, "")))
        Dim Ressouces As Double = CDbl(Trim(Form1.LabelTotalRessouces.Text.Replace(Devise, "")))

        ' The dollar sign is placed before the number and any other symbol after it. For example,
        ' 1500 minus 1200.5 with "€" gives "300.50 €", with the culture's decimal separator.
        If Devise = "$" Then
            Form1.LabelSolde.Text = Format(Ressouces - Depenses, Devise + "0.00")
        Else
            Form1.LabelSolde.Text = Format(Ressouces - Depenses, "0.00 " + Devise)
        End If
        ' Val reads only "." as a decimal point, so a comma separator is swapped first. For
        ' example, "-12,30 €" becomes "-12.30 ", which gives -12.3 and a red label.
        If Val(Form1.LabelSolde.Text.Replace(",", ".").Replace(Devise, "")) <= 0 Then
            Form1.LabelSolde.ForeColor = Color.Red
        Else
            Form1.LabelSolde.ForeColor = Color.Green
        End If
    End Sub

    ''' <summary>
    ''' Sorts one grid, chosen by Tableau, by copying its rows into a DataTable, sorting a DataView
    ''' and writing the rows back. Any other value of Tableau does nothing.
    ''' </summary>
    Sub Trier(ByVal Tableau As String)
        'Tri des colonnes de DGV
        Dim ds As New DataSet()
        Dim r, c As Integer
        Dim DV As DataView
        If Tableau = "Dépenses" Then
            ds.Tables.Add("Table0")
            ' Columns added by name only are of type String, so the sort is textual. For example,
            ' an amount of "100.00" comes before "25.00".
            ds.Tables(0).Columns.Add("Date")
            ds.Tables(0).Columns.Add("Libellé")
            ds.Tables(0).Columns.Add("Montant")
            For r = 0 To Form1.DGVDepenses.RowCount - 1
                ' The uncommitted new row is skipped. Since it is the last row, row r of the table
                ' still matches row r of the grid.
                If Not Form1.DGVDepenses.Rows(r).IsNewRow Then
                    ds.Tables(0).Rows.Add()
                    For c = 0 To Form1.DGVDepenses.ColumnCount - 1
                        ds.Tables(0).Rows(r)(c) = Form1.DGVDepenses.Rows(r).Cells(c).Value
                    Next
                End If
            Next
            DV = ds.Tables(0).DefaultView
            ' Rows are ordered by date, with ties broken by wording and then by amount.
            DV.Sort = "Date,Libellé,Montant"
            ' The grid is cleared before refilling, so the cell values are taken back from the
            ' sorted view as strings.
            Form1.DGVDepenses.Rows.Clear()
            For r = 0 To ds.Tables(0).Rows.Count - 1
                Form1.DGVDepenses.Rows.Add()
                For c = 0 To ds.Tables(0).Columns.Count - 1
                    Form1.DGVDepenses.Rows(r).Cells(c).Value = DV(r).Row(c).ToString
                Next
            Next
            Form1.DGVDepenses.ClearSelection()

            ' The row colours are lost by the clear, so they are reapplied, and the save button is
            ' enabled because the row order has changed.
            ModuleDepenses.Colorie()

            Form1.ButtonRecDepenses.Enabled = True
        End If

        If Tableau = "Ventilations" Then
            ds.Tables.Add("Table0")
            ds.Tables(0).Columns.Add("Date")
            ds.Tables(0).Columns.Add("Libellé")
            ds.Tables(0).Columns.Add("Montant")
            For r = 0 To Form1.DGVVentilations.RowCount - 1
                If Not Form1.DGVVentilations.Rows(r).IsNewRow Then
                    ds.Tables(0).Rows.Add()
                    For c = 0 To Form1.DGVVentilations.ColumnCount - 1
                        ds.Tables(0).Rows(r)(c) = Form1.DGVVentilations.Rows(r).Cells(c).Value
                    Next
                End If
            Next
            DV = ds.Tables(0).DefaultView
            DV.Sort = "Date,Libellé,Montant"
            Form1.DGVVentilations.Rows.Clear()
            For r = 0 To ds.Tables(0).Rows.Count - 1
                Form1.DGVVentilations.Rows.Add()
                For c = 0 To ds.Tables(0).Columns.Count - 1
                    Form1.DGVVentilations.Rows(r).Cells(c).Value = DV(r).Row(c).ToString
                Next
            Next
            Form1.DGVVentilations.ClearSelection()

            ModuleVentilations.Colorie()

            Form1.ButtonRecVentilations.Enabled = True
        End If

        If Tableau = "Ressources" Then
            ds.Tables.Add("Table0")
            ds.Tables(0).Columns.Add("Libellé")
            ds.Tables(0).Columns.Add("Montant")
            For r = 0 To Form1.DGVRessources.RowCount - 1
                If Not Form1.DGVRessources.Rows(r).IsNewRow Then
                    ds.Tables(0).Rows.Add()
                    For c = 0 To Form1.DGVRessources.ColumnCount - 1
                        ds.Tables(0).Rows(r)(c) = Form1.DGVRessources.Rows(r).Cells(c).Value
                    Next
                End If
            Next
            DV = ds.Tables(0).DefaultView
            DV.Sort = "Libellé,Montant"
            Form1.DGVRessources.Rows.Clear()
            For r = 0 To ds.Tables(0).Rows.Count - 1
                Form1.DGVRessources.Rows.Add()
                For c = 0 To ds.Tables(0).Columns.Count - 1
                    Form1.DGVRessources.Rows(r).Cells(c).Value = DV(r).Row(c).ToString
                Next
            Next
            Form1.DGVRessources.ClearSelection()

            ' Colorie is not called for resources, and only the save button is enabled.
            Form1.ButtonRecRessources.Enabled = True
        End If

        If Tableau = "Recherche" Then
            ds.Tables.Add("Table0")
            ds.Tables(0).Columns.Add("Date")
            ds.Tables(0).Columns.Add("Libellé")
            ds.Tables(0).Columns.Add("Montant")
            ' Every row is copied here with no new-row check, and no save button is touched
            ' afterwards.
            For r = 0 To FormSearch.DataGridView1.RowCount - 1
                ds.Tables(0).Rows.Add()
                For c = 0 To FormSearch.DataGridView1.ColumnCount - 1
                    ds.Tables(0).Rows(r)(c) = FormSearch.DataGridView1.Rows(r).Cells(c).Value
                Next
            Next
            DV = ds.Tables(0).DefaultView
            DV.Sort = "Date,Libellé,Montant"
            FormSearch.DataGridView1.Rows.Clear()
            For r = 0 To ds.Tables(0).Rows.Count - 1
                FormSearch.DataGridView1.Rows.Add()
                For c = 0 To ds.Tables(0).Columns.Count - 1
                    FormSearch.DataGridView1.Rows(r).Cells(c).Value = DV(r).Row(c).ToString
                Next
            Next
            FormSearch.DataGridView1.ClearSelection()
        End If

    End Sub

    ''' <summary>
    ''' Right-aligns each caption against its total label. For example, a total at Left 400 and a
    ''' caption 80 wide give the caption Left 320.
    ''' </summary>
    Sub EmapgementLabels()
        With Form1
            .Label4.Left = .LabelTotalDepenses.Left - .Label4.Width
            .Label6.Left = .LabelTotalRessouces.Left - .Label6.Width
        End With
        ' The same alignment is applied to the matching labels on FormPrevisions.
        With FormPrevisions
            .Label1.Left = .LabelTotalDepenses.Left - .Label1.Width
            .Label6.Left = .LabelTotalRessouces.Left - .Label6.Width
        End With
    End Sub

End Module
