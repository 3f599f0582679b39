' Sets up the main budget window and handles editing of its three grids: expenses (DGVDepenses),
' ventilations (DGVVentilations) and resources (DGVRessources). Form1_Load reads options through
' GetValue, builds the Year, Month and Style menus, and loads the three grids while ChargementDGV
' is True. It then runs the ventilation pass and shows the future-withdrawal total. Each
' CellEndEdit handler normalises the edited cell, with days padded to two digits and amounts
' reformatted with the Devise symbol, then recalculates. Enabling a grid's Rec button marks that
' grid as unsaved, and closing the form or opening the chart checks those buttons. The
' context-menu items act on the current cell, which the right-button MouseDown handlers set.
Imports System.IO

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ToolTip1.SetToolTip(PictureBoxCalculatrice, "Click to view the calculator")

        ' Clamps the page setting: anything above 37 becomes 37, and a missing, zero or negative
        ' value also becomes 37, so an empty key (Val gives 0) yields 37 and "50" yields 37.
        NouvellePage = Val(GetValue("OPTIONS", "NouvellePages", ""))
        If NouvellePage > 37 Then NouvellePage = 37
        If NouvellePage < 1 Then NouvellePage = 37

        ' Creates the Données folder under the startup path when it is absent; Prélèvements.ini is
        ' read from that folder further down.
        If Directory.Exists(Application.StartupPath & "\Données") = False Then Directory.CreateDirectory(Application.StartupPath & "\Données")

        Devise = GetValue("OPTIONS", "Devise", "")
        ' With no currency saved, "$" is used, which also picks the prefix style of amount
        ' formatting everywhere below.
        If Devise = "" Then Devise = "$"

        Module1.Creation()

        ' Shows the form during Load, so it is on screen while the rest of the loading runs and
        ' before FormInfobulle is shown with it as owner.
        Me.Show()

        '-----------------------------------------
        'Remplissage du menu ANNEE
        '-----------------------------------------
        Dim Annee As Integer = Val(GetValue("OPTIONS", "Annee", "")) 'Année enregistrée dans le fichier de configuration
        ' The Year menu runs from the saved first year up to the current year. A value below 2011,
        ' or one later than the current year, falls back to 2011, so a saved 2014 in 2016 gives
        ' 2014, 2015 and 2016.
        If Annee < 2011 Then Annee = 2011 'Aucune année enregistrée
        If Annee > Now.Year Then Annee = 2011 'Année enregistrée est supérieur à l'année en cours
        For i As Integer = Annee To Now.Year
            ' The integer is added as the item text, and every year item shares the AnneeClick
            ' handler.
            TSMenuItemAnnee.DropDownItems.Add(i, Nothing, AddressOf AnneeClick)
        Next
        'On renseigne l'année en cours
        TSMenuItemAnnee.DropDownItems.Item(TSMenuItemAnnee.DropDownItems.Count - 1).Image = ImageList1.Images(0)
        ' The last item is always the current year because the loop ends at Now.Year, so it is the
        ' one given the first ImageList1 image and red text.
        TSMenuItemAnnee.DropDownItems.Item(TSMenuItemAnnee.DropDownItems.Count - 1).ForeColor = Color.Red
        'On renseigne les variables année et mois
        Module1.Annee = Now.Year
        '-----------------------------------------

        '-----------------------------------------
        'Remplissage du menu MOIS
        '-----------------------------------------
        For i As Integer = 0 To MoisNom.Count - 1
            ' One item per MoisNom entry, all handled by MoisClick.
            TSMenuItemMois.DropDownItems.Add(MoisNom.Item(i), Nothing, AddressOf MoisClick)
        Next
        'On renseigne le mois en cours
        Mois = Now.Month
        ' Month is 1 to 12 and menu indexes start at 0, so item Mois - 1 is the current month only
        ' if MoisNom lists the months in calendar order from index 0.
        TSMenuItemMois.DropDownItems.Item(Mois - 1).Image = ImageList1.Images(0)
        TSMenuItemMois.DropDownItems.Item(Mois - 1).ForeColor = Color.Red
        '-----------------------------------------

        '-----------------------------------------
        'Remplissage du menu Habillage
        '-----------------------------------------
        For i As Integer = 0 To 3
            ' Adds four items, "Style 1" to "Style 4", all routed to Habillage.
            TSMenuItemHabillage.DropDownItems.Add("Style " & i + 1, Nothing, AddressOf Habillage)
        Next
        Style = GetValue("OPTIONS", "Habillage", "")
        ' Falls back to "Style 1" when no style is saved or its folder under Skins does not exist.
        If Style = "" Or Directory.Exists(Application.StartupPath & "\Skins\" & Style) = False Then Style = "Style 1"
        ' Calls the menu handler directly with the style name as sender, so Habillage receives a
        ' string here rather than a menu item.
        Habillage(Style, Nothing)
        '-----------------------------------------

        ChargementDGV = True

        ' ChargementDGV stays True during these three loads. DGVDepenses_CellEndEdit tests it and
        ' skips validation, formatting and the unsaved flag while it is set.
        ModuleVentilations.Chargement()
        ModuleRessources.Chargement()
        ModuleDepenses.Chargement()

        ' Cleared before any user edit, so later expense edits are validated and mark the grid as
        ' unsaved.
        ChargementDGV = False

        ' Runs only after all three grids are filled, then computes the non-ventilated amount from
        ' the result.
        ModuleVentilations.Ventiler()
        ModuleVentilations.CalculNonVentile()

        If Devise = "$" Then
            PrelementsAvenir = Devise & "0,00"
        Else
            PrelementsAvenir = "0,00 " & Devise
        End If

        ' Overwrites PrelementsAvenir with the DEPENSES Total key; this call passes the path of
        ' Prélèvements.ini as the third argument, where the OPTIONS reads pass an empty string.
        PrelementsAvenir = GetValue("DEPENSES", "Total", Application.StartupPath & "\Données\Prélèvements.ini")

        ' Nothing compared with a Double is 0, so the popup opens only for a non-zero total.
        ' "$12.50" gives Val("12.50") = 12.5 and opens it; "0,00 €" gives Val("0,00 ") = 0 and
        ' does not.
        If Val(PrelementsAvenir.Replace(Devise, "")) <> Nothing Then
            FormInfobulle.Show(Me)
            ' Lets the popup paint before the rest of Load continues.
            Application.DoEvents()
        End If
        ToolTip1.SetToolTip(ButtonPrelevementsAvenir, "Total future withdrawal: " & PrelementsAvenir)

        ' "CaisseInfobulle" maps to a fixed file name; any other non-empty Wav plays "<Wav>.wav"
        ' from the startup folder, and an empty one plays nothing.
        If Wav = "CaisseInfobulle" Then
            My.Computer.Audio.Play(Application.StartupPath & "\Infobulle & Caisse.wav")
        ElseIf Wav <> "" Then
            My.Computer.Audio.Play(Application.StartupPath & "\" & Wav & ".wav")
        End If

        MiseAJour(True)

        Verification()

    End Sub

    Private Sub Form1_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        Dim Rep As Integer 'réponse 

        ' An enabled Rec button means that grid has unsaved edits. Cancel keeps the form open, Yes
        ' saves all three grids even if only one changed, and No closes without saving.
        If ButtonRecDepenses.Enabled = True Or ButtonRecVentilations.Enabled = True Or ButtonRecRessources.Enabled = True Then

            Rep = MsgBox("Do you want to save changes?", MsgBoxStyle.YesNoCancel + MsgBoxStyle.Question)

            If Rep = MsgBoxResult.Cancel Then
                e.Cancel = True
            End If

            If Rep = MsgBoxResult.Yes Then

                ModuleDepenses.Enregistre()
                ModuleVentilations.Enregistre()
                ModuleRessources.Enregistre()

            End If

        End If

    End Sub

    Private Sub Form1_Move(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Move
        ' Keeps FormInfobulle at a fixed offset, 50 pixels right of and 410 pixels below the
        ' form's top-left corner, as the form moves.
        FormInfobulle.Left = Me.Left + 50
        FormInfobulle.Top = Me.Top + 410
    End Sub

    Private Sub PictureBoxCalculatrice_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBoxCalculatrice.Click
        Try
            ' A failure to start the calculator is turned into a message instead of an unhandled
            ' exception.
            Process.Start("calc.exe")
        Catch ex As Exception
            MsgBox("Windows calculator was not found." & vbCrLf & "Make sure it is installed.", MsgBoxStyle.Exclamation)
        End Try
    End Sub

    Private Sub DGVDepenses_CellEndEdit(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGVDepenses.CellEndEdit

        ' Only the validation, formatting and unsaved flag are guarded; Numerotation at the end
        ' runs even during loading.
        If ChargementDGV = False Then

            Dim Montant As Double
            Dim i As Integer

            If e.ColumnIndex = 0 Then

                Dim Txt As Integer = Val(DGVDepenses.Item(0, e.RowIndex).Value)

                ' The day column accepts 1 to 31; anything else, including text that Val reads as
                ' 0, is reported and replaced by 1.
                If Txt <= 0 Or Txt > 31 Then
                    MsgBox("Specify a valid date: between 1 and 31", MsgBoxStyle.Exclamation)
                    Txt = 1
                End If

                ' Days below 10 get a leading zero, so 7 is stored as "07" and 45 ends up as "01".
                If Txt < 10 Then
                    DGVDepenses.Item(0, e.RowIndex).Value = "0" & Txt
                Else
                    DGVDepenses.Item(0, e.RowIndex).Value = Txt
                End If

            End If

            If e.ColumnIndex = 1 Then

                For i = 0 To DGVVentilations.RowCount - 1

                    ' Compares the wording case-insensitively with every ventilation row, so
                    ' several matching rows produce several warnings; empty wording never warns.
                    If UCase(DGVDepenses.Item(1, e.RowIndex).Value) = UCase(DGVVentilations.Item(1, i).Value) Then

                        If DGVDepenses.Item(1, e.RowIndex).Value <> "" Then

                            MsgBox("A breakdown already bearing that wording. Check if this is not an error on your part.", MsgBoxStyle.Exclamation)

                        End If

                    End If

                Next

                'Si la ligne est jaune et ne comporte pas de ventilations, elle repasse en blanc.
                ModuleDepenses.Colorie()

            End If

            If e.ColumnIndex = 2 Then

                ' The currency symbol is removed, so an amount already formatted reads back. Val
                ' reads only a dot as the decimal separator, so "12,5" becomes "12.5" and gives
                ' 12.5 rather than 12.
                Montant = Val(Replace(Replace(DGVDepenses.Item(2, e.RowIndex).Value, Devise, ""), ",", "."))

                ' "$" goes before the amount and any other currency after it, so 12.5 becomes
                ' "$12.50" with "$" and "12.50 €" with "€".
                If Devise = "$" Then
                    DGVDepenses.Item(2, e.RowIndex).Value = Format(Montant, Devise & "0.00")
                Else
                    DGVDepenses.Item(2, e.RowIndex).Value = Format(Montant, "0.00 " & Devise)
                End If

                ' Recomputes the expense totals from the reformatted amounts.
                ModuleDepenses.Calcul()

            End If

            ' Marks the expense grid as unsaved after any edited column, not only the day, wording
            ' or amount columns.
            ButtonRecDepenses.Enabled = True

        End If

        ' Renumbers the rows after every end-edit, whether or not loading is in progress.
        ModuleDepenses.Numerotation()

    End Sub

    ''' <summary>
    ''' Same day and amount rules as the expense grid, but with no ChargementDGV test, and it also
    ''' colours rows by day.
    ''' </summary>
    Private Sub DGVVentilations_CellEndEdit(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGVVentilations.CellEndEdit

        Dim Montant As Double

        If e.ColumnIndex = 0 Then

            Dim Txt As Integer = Val(DGVVentilations.Item(0, e.RowIndex).Value)

            If Txt <= 0 Or Txt > 31 Then
                MsgBox("Specify a valid date: between 1 and 31", MsgBoxStyle.Exclamation)
                Txt = 1
            End If

            If Txt < 10 Then
                DGVVentilations.Item(0, e.RowIndex).Value = "0" & Txt
            Else
                DGVVentilations.Item(0, e.RowIndex).Value = Txt
            End If

            ' A row dated after today's day of the month is shown gold, otherwise white; on the
            ' 15th, day "20" is gold and day "10" is white.
            If Val(DGVVentilations.Item(0, e.RowIndex).Value) > DateValue(Now).Day Then
                DGVVentilations.Rows(e.RowIndex).DefaultCellStyle.BackColor = System.Drawing.Color.Gold
            Else
                DGVVentilations.Rows(e.RowIndex).DefaultCellStyle.BackColor = System.Drawing.Color.White
            End If

            ' Recomputes the non-ventilated amount, since the day decides the row's colour.
            CalculNonVentile()

        End If

        If e.ColumnIndex = 1 Then

            'Si la ligne est jaune et qu'une ventilation a été ajoutée.
            ModuleDepenses.Colorie()

        End If

        If e.ColumnIndex = 2 Then

            ' Strips the currency and turns a comma into a dot before Val, as for expenses, so
            ' "12,5" reads as 12.5.
            Montant = Val(Replace(Replace(DGVVentilations.Item(2, e.RowIndex).Value, Devise, ""), ",", "."))

            If Devise = "$" Then
                DGVVentilations.Item(2, e.RowIndex).Value = Format(Montant, Devise & "0.00")
            Else
                DGVVentilations.Item(2, e.RowIndex).Value = Format(Montant, "0.00 " & Devise)
            End If

            ModuleVentilations.Calcul()
            ' Amount changes affect both the ventilation totals and the non-ventilated remainder,
            ' so both are recomputed.
            CalculNonVentile()

        End If

        ' Any end-edit in this grid marks it as unsaved.
        ButtonRecVentilations.Enabled = True

    End Sub

    Private Sub DGVRessources_CellEndEdit(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGVRessources.CellEndEdit

        ' Errors in this handler are skipped and execution continues with the next statement.
        On Error Resume Next

        Dim Montant As Double

        ' In this grid the amount is column 1, not column 2 as in the other two grids.
        If e.ColumnIndex = 1 Then

            Montant = Val(Replace(Replace(DGVRessources.Item(1, e.RowIndex).Value, Devise, ""), ",", "."))

            If Devise = "$" Then
                DGVRessources.Item(1, e.RowIndex).Value = Format(Montant, Devise & "0.00")
            Else
                DGVRessources.Item(1, e.RowIndex).Value = Format(Montant, "0.00 " & Devise)
            End If

            ModuleRessources.Calcul()

        End If

        ButtonRecRessources.Enabled = True

    End Sub

    Private Sub DGVDepenses_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DGVDepenses.MouseDown

        If e.Button = System.Windows.Forms.MouseButtons.Right Then

            Dim i As Windows.Forms.DataGridView.HitTestInfo = DGVDepenses.HitTest(e.X, e.Y)

            ' Right-clicking a cell makes it current, as the menu's items act on the current cell,
            ' and selects it; clicks on headers or empty space leave the selection as it was.
            If i.Type = DataGridViewHitTestType.Cell Then DGVDepenses.CurrentCell = DGVDepenses.Rows(i.RowIndex).Cells(i.ColumnIndex)
            ' Same behaviour as the line above; both need the hit to be a cell, so header and
            ' empty-area clicks change nothing.
            If i.Type = DataGridViewHitTestType.Cell Then DGVDepenses.Rows(i.RowIndex).Cells(i.ColumnIndex).Selected = True

        End If

    End Sub

    Private Sub DGVVentilations_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DGVVentilations.MouseDown

        If e.Button = System.Windows.Forms.MouseButtons.Right Then

            Dim i As Windows.Forms.DataGridView.HitTestInfo = DGVVentilations.HitTest(e.X, e.Y)

            ' Same right-click selection rule as the expense grid, so the ventilation menu items
            ' act on the clicked cell.
            If i.Type = DataGridViewHitTestType.Cell Then DGVVentilations.CurrentCell = DGVVentilations.Rows(i.RowIndex).Cells(i.ColumnIndex)
            If i.Type = DataGridViewHitTestType.Cell Then DGVVentilations.Rows(i.RowIndex).Cells(i.ColumnIndex).Selected = True

        End If

    End Sub

    Private Sub DGVRessources_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DGVRessources.MouseDown

        If e.Button = System.Windows.Forms.MouseButtons.Right Then

            Dim i As Windows.Forms.DataGridView.HitTestInfo = DGVRessources.HitTest(e.X, e.Y)

            ' Same right-click selection rule for the resource grid.
            If i.Type = DataGridViewHitTestType.Cell Then DGVRessources.CurrentCell = DGVRessources.Rows(i.RowIndex).Cells(i.ColumnIndex)
            If i.Type = DataGridViewHitTestType.Cell Then DGVRessources.Rows(i.RowIndex).Cells(i.ColumnIndex).Selected = True

        End If

    End Sub

    Private Sub ButtonRecDepenses_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonRecDepenses.Click

        ' Saves only the expense grid; the other two save buttons likewise save only their own
        ' grid.
        ModuleDepenses.Enregistre()

    End Sub

    Private Sub ButtonRecVentilations_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonRecVentilations.Click

        ModuleVentilations.Enregistre()

    End Sub

    Private Sub ButtonRecRessources_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonRecRessources.Click

        ModuleRessources.Enregistre()

    End Sub

    Private Sub ButtonVentilations_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonVentilations.Click

        Dim Rep As Integer 'réponse 

        Rep = MsgBox("Do you want to apply the ventilations?", MsgBoxStyle.Question + MsgBoxStyle.YesNo)

        If Rep = vbYes Then

            ' The flag is reset before Ventiler, and the "no ventilation" message is shown only if
            ' it is still False when Ventiler returns.
            Ventilation = False

            ModuleVentilations.Ventiler()

            If Ventilation = False Then MsgBox("No ventilation has been made.", MsgBoxStyle.Information)

        End If

    End Sub

    Private Sub ButtonPrelevementsAvenir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonPrelevementsAvenir.Click

        FormPrelevementsAvenir.Show(Me)

    End Sub

    Private Sub ButtonGraphique_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonGraphique.Click

        ' Unlike closing, answering No here cancels opening the chart, and Yes saves all three
        ' grids before it opens.
        If ButtonRecDepenses.Enabled = True Or ButtonRecVentilations.Enabled = True Or ButtonRecRessources.Enabled = True Then

            Dim Rep As Integer = MsgBox("Do you want to save changes?", MsgBoxStyle.Question + MsgBoxStyle.YesNo)

            If Rep = vbNo Then Exit Sub

            If Rep = vbYes Then

                ModuleDepenses.Enregistre()
                ModuleVentilations.Enregistre()
                ModuleRessources.Enregistre()

            End If

        End If

        FormGraphic.Show(Me)

    End Sub

    Private Sub TSMenuItemDCopier_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSMenuItemDCopier.Click
        On Error Resume Next
        ' Copies the current cell as plain text only when it is not empty.
        If DGVDepenses.CurrentCell.Value <> "" Then
            Clipboard.SetText(DGVDepenses.CurrentCell.Value, TextDataFormat.Text)
        End If
    End Sub

    Private Sub TSMenuItemDColler_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSMenuItemDColler.Click

        On Error Resume Next
        Dim i As Integer
        Dim Montant As Double

        If Clipboard.GetText() <> "" Then

            ' Pasting onto the placeholder new row first adds a real row and puts the text in the
            ' same column of it; on an existing row the current cell is replaced.
            If DGVDepenses.CurrentRow.IsNewRow = True Then

                i = DGVDepenses.Rows.Add
                DGVDepenses.Item(DGVDepenses.CurrentCell.ColumnIndex, i).Value = Clipboard.GetText
                DGVDepenses.Item(DGVDepenses.CurrentCell.ColumnIndex, i).Selected = True

            Else

                DGVDepenses.CurrentCell.Value = Clipboard.GetText

            End If

            'Gestion colonne montant
            If DGVDepenses.CurrentCell.ColumnIndex = 2 Then

                ' A pasted amount is reparsed like a typed one: with Devise "€", "€12,5" becomes
                ' "12.5" and is shown as "12.50 €".
                Montant = Val(DGVDepenses.CurrentCell.Value.ToString.Replace(Devise, "").Replace(",", "."))

                If Devise = "$" Then
                    DGVDepenses.CurrentCell.Value = Format(Montant, Devise & "0.00")
                Else
                    DGVDepenses.CurrentCell.Value = Format(Montant, "0.00 " & Devise)
                End If


            End If

            'Si la ligne est jaune et qu'une ventilation a été ajoutée.
            ModuleDepenses.Colorie()

            'Recalcul
            ModuleDepenses.Calcul()

            ' A paste always marks the expense grid as unsaved, since it bypasses CellEndEdit.
            ButtonRecDepenses.Enabled = True

        End If

    End Sub

    ''' <summary>
    ''' Totals every expense whose wording matches the current row's wording.
    ''' </summary>
    Private Sub TSMenuItemDCalcul_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSMenuItemDCalcul.Click

        On Error Resume Next
        Dim i As Integer
        Dim Montant As Double

        'Gestion colonne montant
        If DGVDepenses.CurrentCell.ColumnIndex = 2 Then

            ' Sums only when the current cell is in the amount column; otherwise the loop is
            ' skipped and the message reports 0.00.
            For i = 0 To DGVDepenses.RowCount - 1

                With DGVDepenses.Item(1, DGVDepenses.CurrentRow.Index)
                    .Value = UCase(.Value)
                End With

                ' Both wordings are rewritten in upper case in the grid, so this query also
                ' changes the displayed text of the current row and of every row it visits.
                With DGVDepenses.Item(1, i)
                    .Value = UCase(.Value)
                End With


                If UCase(DGVDepenses.Item(1, DGVDepenses.CurrentRow.Index).Value) = UCase(DGVDepenses.Item(1, i).Value) Then

                    ' Rows "Rent $500.00" and "rent $500.00" both match and give a total of
                    ' $1000.00.
                    Montant = Montant + Trim(Replace(DGVDepenses.Item(2, i).Value, Devise, ""))

                End If

            Next

        End If

        If Devise = "$" Then
            MsgBox("Total amount for " & Chr(34) & DGVDepenses.Item(1, DGVDepenses.CurrentRow.Index).Value & Chr(34) & ": " & Format(Montant, Devise & "0.00"), MsgBoxStyle.Information)
        Else
            MsgBox("Total amount for " & Chr(34) & DGVDepenses.Item(1, DGVDepenses.CurrentRow.Index).Value & Chr(34) & ": " & Format(Montant, "0.00 " & Devise), MsgBoxStyle.Information)
        End If

    End Sub

    Private Sub TSMenuItemDTrier_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSMenuItemDTrier.Click

        On Error Resume Next

        ' Passes the grid's name to the shared Trier routine; the ventilation and resource menus
        ' do the same with their own names.
        Trier("Dépenses")

    End Sub

    Private Sub TSMenuItemDSupprimer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSMenuItemDSupprimer.Click

        ' The placeholder new row cannot be removed, so it only gets a warning.
        If DGVDepenses.CurrentRow.IsNewRow = False Then

            If MsgBox("Do you want to remove the line?", MsgBoxStyle.YesNo + MsgBoxStyle.Question) = vbYes Then

                DGVDepenses.Rows.RemoveAt(DGVDepenses.CurrentRow.Index)

                ' After the removal, the totals are recomputed and the rows renumbered, and the
                ' grid is marked unsaved.
                ModuleDepenses.Calcul()
                ModuleDepenses.Numerotation()

                ButtonRecDepenses.Enabled = True

            End If

        Else

            MsgBox("You can not remove this line.", MsgBoxStyle.Exclamation)

        End If

    End Sub

    Private Sub TSMenuItemVCopier_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSMenuItemVCopier.Click
        On Error Resume Next
        If DGVVentilations.CurrentCell.Value <> "" Then
            Clipboard.SetText(DGVVentilations.CurrentCell.Value, TextDataFormat.Text)
        End If
    End Sub

    ''' <summary>
    ''' Same paste rules as the expense grid, except that no recolouring is done afterwards.
    ''' </summary>
    Private Sub TSMenuItemVColler_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSMenuItemVColler.Click

        On Error Resume Next

        Dim i As Integer
        Dim Montant As Double

        If Clipboard.GetText() <> "" Then

            If DGVVentilations.CurrentRow.IsNewRow = True Then

                i = DGVVentilations.Rows.Add()
                DGVVentilations.Item(DGVVentilations.CurrentCell.ColumnIndex, i).Value = Clipboard.GetText()
                DGVVentilations.Item(DGVVentilations.CurrentCell.ColumnIndex, i).Selected = True

            Else

                DGVVentilations.CurrentCell.Value = Clipboard.GetText()

            End If

            'Gestion colonne montant
            If DGVVentilations.CurrentCell.ColumnIndex = 2 Then

                Montant = Val(DGVVentilations.CurrentCell.Value.ToString.Replace(Devise, "").Replace(",", "."))

                If Devise = "$" Then
                    DGVVentilations.CurrentCell.Value = Format(Montant, Devise & "0.00")
                Else
                    DGVVentilations.CurrentCell.Value = Format(Montant, "0.00 " & Devise)
                End If


            End If

            'Recalcul
            ModuleVentilations.Calcul()

            ' A paste always marks the ventilation grid as unsaved.
            ButtonRecVentilations.Enabled = True

        End If

    End Sub

    Private Sub TSMenuItemVTrier_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSMenuItemVTrier.Click

        On Error Resume Next

        Trier("Ventilations")

    End Sub

    Private Sub TSMenuItemVSupprimer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSMenuItemVSupprimer.Click

        If DGVVentilations.CurrentRow.IsNewRow = False Then

            If MsgBox("Do you want to remove the line?", MsgBoxStyle.YesNo + MsgBoxStyle.Question) = vbYes Then

                ' Removing a ventilation changes both its total and the non-ventilated remainder,
                ' so both are recalculated.
                DGVVentilations.Rows.RemoveAt(DGVVentilations.CurrentRow.Index)

                ModuleVentilations.Calcul()
                ModuleVentilations.CalculNonVentile()

                ButtonRecVentilations.Enabled = True

            End If

        Else

            MsgBox("You can not remove this line.", MsgBoxStyle.Exclamation)

        End If

    End Sub

    Private Sub TSMenuItemRTrier_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSMenuItemRTrier.Click

        On Error Resume Next

        Trier("Ressources")

    End Sub

    Private Sub TSMenuItemRSupprimer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSMenuItemRSupprimer.Click

        If DGVRessources.CurrentRow.IsNewRow = False Then

            If MsgBox("Do you want to remove the line?", MsgBoxStyle.YesNo + MsgBoxStyle.Question) = vbYes Then

                ' Resource rows only affect the resource total, so Calcul is the only
                ' recalculation needed.
                DGVRessources.Rows.RemoveAt(DGVRessources.CurrentRow.Index)

                ModuleRessources.Calcul()

                ButtonRecRessources.Enabled = True

            End If

        Else

            MsgBox("You can not remove this line.", MsgBoxStyle.Exclamation)

        End If

    End Sub

    Private Sub TSMenuItemVosPrevisions_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSMenuItemVosPrevisions.Click

        ' This form and the options and search forms opened below are shown modeless, with Form1
        ' as owner.
        FormPrevisions.Show(Me)

    End Sub

    Private Sub TSMenuItemPreferences_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSMenuItemPreferences.Click

        FormOptions.Show(Me)

    End Sub

    Private Sub TSMenuItemRecherche_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSMenuItemRecherche.Click

        FormSearch.Show(Me)

    End Sub

End Class
