' Edits two grids of forecast lines, expenses (DGVDepenses) and resources (DGVRessources), whose
' column 1 holds an amount shown with the currency symbol in Devise. While the form is open it
' keeps Form1 disabled. Loading runs ModulePrevisions.Creation and then Chargement. Amount edits
' and row removals call Calculs. Any edit, header click or removal enables ButtonRec, which
' doubles as the unsaved-changes flag: saving through it or when closing calls Enregistrements,
' and the button alone then disables itself.
Imports System.ComponentModel

Public Class FormPrevisions
    Private Sub FormPrevisions_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        Dim ToolTip1 As New ToolTip
        ' Form1 stays disabled until FormClosing re-enables it, which it skips when the user
        ' cancels the close.
        Form1.Enabled = False
        Me.Icon = Form1.Icon
        ToolTip1.SetToolTip(PictureBoxCalculatrice, "Click to view the calculator.")
        ' Centres this form over Form1; for example, with Form1 at Top 100 and Height 600 and this
        ' form 400 high, Top becomes 100 + 300 - 200 = 200.
        Me.Top = Form1.Top + Form1.Height / 2 - Me.Height / 2
        Me.Left = Form1.Left + Form1.Width / 2 - Me.Width / 2
        DGVDepenses.ContextMenuStrip = ContextMenuStripD
        DGVRessources.ContextMenuStrip = ContextMenuStripR
        '' Application des modules
        Call ModulePrevisions.Creation()
        Call ModulePrevisions.Chargement()
    End Sub
    Private Sub FormPrevisions_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        Dim FClose As MsgBoxResult
        ' A disabled ButtonRec means nothing is unsaved, so no prompt is shown and FClose keeps
        ' its default value, which is not Cancel, so Form1 is re-enabled below.
        If ButtonRec.Enabled = True Then
            FClose = MsgBox("Do you want to save before leaving this page?", MsgBoxStyle.YesNoCancel + MsgBoxStyle.Question)
            If FClose = MsgBoxResult.Yes Then
                'Enregistrement
                Call ModulePrevisions.Enregistrements()
            End If
            If FClose = MsgBoxResult.Cancel Then
                ' Cancelling keeps both this form open and Form1 disabled, because the check below
                ' also skips re-enabling.
                e.Cancel = True   'NE PAS FERMER
            End If
        End If
        If FClose <> MsgBoxResult.Cancel Then
            'Rendre Accessible
            Form1.Enabled = True
        End If
    End Sub
    Private Sub PictureBoxCalculatrice_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBoxCalculatrice.Click
        Try
            ' If calc.exe cannot be started, the exception is caught and reported instead of being
            ' raised.
            Process.Start("calc.exe") 'Calculatrice Windows
        Catch ex As Exception
            MsgBox("Windows calculator was not found." & vbNewLine & "Make sure it is installed.", MsgBoxStyle.Exclamation)
        End Try
    End Sub
    Private Sub DGVDepenses_CellEndEdit(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGVDepenses.CellEndEdit
        Dim value As Double
        If e.ColumnIndex = 1 Then
            ' The currency symbol is removed, so "$12.50" or "12,50 €" reads back. Val reads only
            ' a dot as decimal separator and stops at the first character it does not recognise,
            ' so "12,50" becomes "12.50" and yields 12.5; text with no leading number yields 0.
            value = Val(Replace(Replace(DGVDepenses(1, e.RowIndex).Value, Devise, ""), ",", "."))
            ' With "$" the symbol comes first with no space, so 12.5 shows as "$12.50"; any other
            ' symbol follows after a space, as in "12.50 €". The "0.00" part uses the current
            ' culture's decimal separator, which the comma replacement above reads back.
            If Devise = "$" Then
                DGVDepenses(1, e.RowIndex).Value = Format(value, Devise + "0.00")
            Else
                DGVDepenses(1, e.RowIndex).Value = Format(value, "0.00 " + Devise)
            End If
            Call ModulePrevisions.Calculs()
        End If
        ' Every column's edit marks the data as changed, but only amount edits recalculate.
        ButtonRec.Enabled = True
    End Sub
    Private Sub DGVRessources_CellEndEdit(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGVRessources.CellEndEdit
        Dim value As Double
        If e.ColumnIndex = 1 Then
            ' Parsed and reformatted exactly as in the expenses grid, so either symbol position or
            ' decimal separator reads back.
            value = Val(Replace(Replace(DGVRessources(1, e.RowIndex).Value, Devise, ""), ",", "."))
            If Devise = "$" Then
                DGVRessources(1, e.RowIndex).Value = Format(value, Devise + "0.00")
            Else
                DGVRessources(1, e.RowIndex).Value = Format(value, "0.00 " + Devise)
            End If
            Call ModulePrevisions.Calculs()
        End If
        ButtonRec.Enabled = True
    End Sub
    Private Sub DGVDepenses_ColumnHeaderMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles DGVDepenses.ColumnHeaderMouseClick
        ' A header click is treated as an unsaved change, as it can reorder the rows that get
        ' saved.
        ButtonRec.Enabled = True
    End Sub
    Private Sub DGVRessources_ColumnHeaderMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles DGVRessources.ColumnHeaderMouseClick
        ButtonRec.Enabled = True
    End Sub
    ''' <summary>
    ''' A right click makes the cell under the pointer current and selects it before the context menu
    ''' opens, so removal takes its row; hits outside cells are ignored.
    ''' </summary>
    Private Sub DGVDepenses_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DGVDepenses.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            Dim h As DataGridView.HitTestInfo = DGVDepenses.HitTest(e.X, e.Y)
            If h.Type = DataGridViewHitTestType.Cell Then
                DGVDepenses.CurrentCell = DGVDepenses.Rows(h.RowIndex).Cells(h.ColumnIndex)
                DGVDepenses.Rows(h.RowIndex).Cells(h.ColumnIndex).Selected = True
            End If
        End If
    End Sub
    Private Sub DGVRessources_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DGVRessources.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            Dim h As DataGridView.HitTestInfo = DGVRessources.HitTest(e.X, e.Y)
            If h.Type = DataGridViewHitTestType.Cell Then
                DGVRessources.CurrentCell = DGVRessources.Rows(h.RowIndex).Cells(h.ColumnIndex)
                DGVRessources.Rows(h.RowIndex).Cells(h.ColumnIndex).Selected = True
            End If
        End If
    End Sub
    Private Sub ButtonRec_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonRec.Click
        Call ModulePrevisions.Enregistrements()
        ' Disabling the button after saving also stops FormClosing from asking again.
        ButtonRec.Enabled = False
    End Sub
    ' Gestion des menus contextuels : trier et supprimer.
    Private Sub TSMenuItemDTrier_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSMenuItemDTrier.Click
        ' Sorts by the first column ascending; unlike a header click, this menu sort does not
        ' enable ButtonRec.
        DGVDepenses.Sort(DGVDepenses.Columns(0), System.ComponentModel.ListSortDirection.Ascending)

    End Sub
    Private Sub TSMenuItemDSupprimer_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSMenuItemDSupprimer.Click
        Try
            If MsgBox("Do you want to remove the line?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = vbYes Then
                ' The current row is the one the right-click MouseDown handler made current, so
                ' the line under the pointer is removed.
                DGVDepenses.Rows.RemoveAt(DGVDepenses.CurrentRow.Index)
                ' Recalculating right after removal keeps the totals in step with the remaining
                ' rows.
                Call ModulePrevisions.Calculs()
                ButtonRec.Enabled = True
            End If
        Catch ex As Exception
            ' A failed removal, such as with no current row, is reported here rather than raised.
            MsgBox(ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub
    Private Sub TSMenuItemRTrier_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSMenuItemRTrier.Click
        DGVRessources.Sort(DGVRessources.Columns(0), System.ComponentModel.ListSortDirection.Ascending)
    End Sub
    Private Sub TSMenuItemRSupprimer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSMenuItemRSupprimer.Click
        Try
            If MsgBox("Do you want to remove the line?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = vbYes Then
                ' Removes the row made current by the right-click handler, then recalculates and
                ' flags the change, as for expenses.
                DGVRessources.Rows.RemoveAt(DGVRessources.CurrentRow.Index)
                Call ModulePrevisions.Calculs()
                ButtonRec.Enabled = True
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub
End Class
