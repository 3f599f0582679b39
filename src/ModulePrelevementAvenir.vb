Option Explicit On
Module ModulePrelevementAvenir
    ''' <summary>
    ''' Builds the three columns (type, wording, amount) that Chargement, Calculs and
    ''' Enregistrements address by index 0 to 2. It must run before any rows are loaded.
    ''' </summary>
    Public Sub Creation()
        With FormPrelevementsAvenir.DataGridViewAvenir
            .Columns.Add("Type", "Type")
            .Columns.Add("Libellé", "Wording")
            .Columns.Add("Montant", "Amount")
            .Columns(0).Width = 60
            .Columns(1).Width = 425
            .Columns(2).Width = 69
            .ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .AllowUserToResizeColumns = False
            .AllowUserToResizeRows = False
            .RowHeadersWidthSizeMode = DataGridViewRowHeadersWidthSizeMode.AutoSizeToAllHeaders
            .SelectionMode = DataGridViewSelectionMode.CellSelect
            .Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns(0).DefaultCellStyle.ForeColor = Color.Brown
            .Columns(0).ReadOnly = True
            .Columns(1).DefaultCellStyle.ForeColor = Color.Green
            .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns(2).DefaultCellStyle.ForeColor = Color.Blue
            .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .MultiSelect = False
        End With
    End Sub
    ''' <summary>
    ''' Reads section DEPENSES of the INI file. "Nbr" holds the highest index, not the count, so the
    ''' loop includes it. Each entry is split on "¶" into three cells, and empty entries are
    ''' skipped. If "Nbr" is missing, Val gives 0 and only index 0 is tried.
    ''' </summary>
    Public Sub Chargement()
        Dim FichierINI As String = Application.StartupPath & "\" & "Données\Prélèvements.ini"
        Dim I As Integer
        Dim Valeurs_Lues As Object
        Dim Parametre As Integer
        For I = 0 To Val(GetValue("DEPENSES", "Nbr", FichierINI))
            If GetValue("DEPENSES", I, FichierINI) <> "" Then
                Valeurs_Lues = Split(GetValue("DEPENSES", I, FichierINI), "¶")
                ' Rows.Add returns the index of the new row, which is used to address its cells.
                Parametre = FormPrelevementsAvenir.DataGridViewAvenir.Rows.Add
                FormPrelevementsAvenir.DataGridViewAvenir(0, Parametre).Value = Valeurs_Lues(0)
                FormPrelevementsAvenir.DataGridViewAvenir(1, Parametre).Value = Valeurs_Lues(1)
                FormPrelevementsAvenir.DataGridViewAvenir(2, Parametre).Value = Valeurs_Lues(2)
            End If
        Next
        FormPrelevementsAvenir.DataGridViewAvenir.ClearSelection()
        Calculs()
    End Sub
    Public Sub Calculs()
        On Error Resume Next
        Dim Montant As Double = 0
        Dim i As Integer
        For i = 0 To FormPrelevementsAvenir.DataGridViewAvenir.RowCount - 1
            If FormPrelevementsAvenir.DataGridViewAvenir.Rows(i).IsNewRow = False Then
                ' Strips the currency symbol and converts the rest to Double. With On Error Resume
                ' Next, a cell that cannot be converted leaves the total unchanged.
                Montant = Montant + Trim(FormPrelevementsAvenir.DataGridViewAvenir.Item(2, i).Value.Replace(Devise, ""))
            End If
        Next
        ' A "$" currency goes in front ("$12.50"); any other symbol follows after a space ("12.50
        ' " and then the symbol).
        If Devise = "$" Then
            FormPrelevementsAvenir.LabelTotal.Text = Format(Montant, Devise & "0.00")
        Else
            FormPrelevementsAvenir.LabelTotal.Text = Format(Montant, "0.00 " & Devise)
        End If
        ToolTip1.SetToolTip(Form1.ButtonPrelevementsAvenir, "Total future withdrawals: " & FormPrelevementsAvenir.LabelTotal.Text)
    End Sub
    ''' <summary>
    ''' Rewrites the whole DEPENSES section from the grid. Deleting it first keeps entries from rows
    ''' that were removed from coming back. Rows are written as keys 0 to n-1, and the loop stops at
    ''' the placeholder new row.
    ''' </summary>
    Public Sub Enregistrements()
        Dim FichierINI As String = Application.StartupPath & "\" & "Données\Prélèvements.ini"
        Dim Ligne As String
        DelSection("DEPENSES", FichierINI)
        Dim NbLignes As Integer = 0
        Dim i As Integer
        For i = 0 To FormPrelevementsAvenir.DataGridViewAvenir.RowCount - 1
            If FormPrelevementsAvenir.DataGridViewAvenir.Rows(i).IsNewRow = True Then Exit For
            Ligne = FormPrelevementsAvenir.DataGridViewAvenir(0, i).Value & "¶" & FormPrelevementsAvenir.DataGridViewAvenir(1, i).Value & "¶" & FormPrelevementsAvenir.DataGridViewAvenir(2, i).Value
            SetValue("DEPENSES", i, Ligne, FichierINI)
            NbLignes = NbLignes + 1
        Next
        ' Stores the highest index, matching the inclusive loop in Chargement. With no rows this
        ' writes -1, so loading the file reads nothing.
        SetValue("DEPENSES", "Nbr", NbLignes - 1, FichierINI)
        SetValue("DEPENSES", "Total", FormPrelevementsAvenir.LabelTotal.Text, FichierINI)
        ' Disables the save button once the data has been written.
        FormPrelevementsAvenir.ButtonRec.Enabled = False
    End Sub
End Module
