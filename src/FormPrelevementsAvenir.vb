''' <summary>
''' Future withdrawals, kept in Données\Prélèvements.ini. ModulePrelevementAvenir builds, fills,
''' totals and saves the grid; ButtonRec.Enabled marks unsaved changes.
''' </summary>
Public Class FormPrelevementsAvenir

    Private Sub FormPrelevementsAvenir_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Form1 stays disabled while this window is open and is enabled again in FormClosing.
        Form1.Enabled = False
        Me.Icon = Form1.Icon
        Me.Top = Form1.Top + Form1.Height / 2 - Me.Height / 2
        Me.Left = Form1.Left + Form1.Width / 2 - Me.Width / 2

        ' Qualified: Creation, Chargement, Calculs and Enregistrements exist in several modules.
        Call ModulePrelevementAvenir.Creation()
        Call ModulePrelevementAvenir.Chargement()
    End Sub

    Private Sub FormPrelevementsAvenir_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Form1.Enabled = True
    End Sub

    Private Sub DataGridViewAvenir_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridViewAvenir.CellEndEdit
        Dim Montant As Double
        If e.ColumnIndex = 2 Then
            ' As in Form1's grids: a comma counts as the decimal separator, "$" goes before the
            ' amount and any other symbol after it with a space.
            Montant = Val(Replace(DataGridViewAvenir.Item(2, e.RowIndex).Value, ",", "."))
            If Devise = "$" Then
                DataGridViewAvenir.Item(2, e.RowIndex).Value = Format(Montant, Devise & "0.00")
            Else
                DataGridViewAvenir.Item(2, e.RowIndex).Value = Format(Montant, "0.00 " & Devise)
            End If
            Call ModulePrelevementAvenir.Calculs()
        End If
        ButtonRec.Enabled = True
    End Sub

    Private Sub DataGridViewAvenir_UserDeletedRow(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowEventArgs) Handles DataGridViewAvenir.UserDeletedRow
        ' A row removed with the Delete key changes the total and is unsaved too.
        Call ModulePrelevementAvenir.Calculs()
        ButtonRec.Enabled = True
    End Sub

    Private Sub ButtonRec_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonRec.Click
        ' Writes the rows and DEPENSES/Total, which Form1_Load reads at the next start, and
        ' disables ButtonRec.
        Call ModulePrelevementAvenir.Enregistrements()
    End Sub

End Class
