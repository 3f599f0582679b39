Imports System.IO

Public Class FormSearch

#Region "Actualisation des calculs"

    Sub Calcul()
        Dim n As Integer, TT As Double
        For n = 0 To DataGridView1.RowCount - 1
            ' A cell holding Nothing also equals "" here, so empty amounts are skipped.
            If DataGridView1.Item(2, n).Value <> "" Then
                ' The amount text loses its currency sign and spaces and is converted to Double
                ' implicitly, e.g. "3179.10 €" adds 3179.10.
                TT += Trim(DataGridView1.Item(2, n).Value.Replace(Devise, ""))
            End If
        Next
        ' The dollar sign goes before the number and other currencies after it with a space: 12.5
        ' shows "$12.50" or "12.50 €".
        If Devise = "$" Then
            LabelTotal.Text = Format(TT, Devise + "0.00")
        Else
            LabelTotal.Text = Format(TT, "0.00" + " " + Devise)
        End If

    End Sub

#End Region

#Region "Chargement - Fermeture"

    Private Sub FormRecherche_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Form1 stays disabled while this window is open and is enabled again only in FormClosing.
        Form1.Enabled = False

        Top = Form1.Top + Form1.Height / 2 - Me.Height / 2
        Left = Form1.Left + Form1.Width / 2 - Me.Width / 2

        'initialisation de la fenêtre et de la datagridview1
        BackgroundImage = Image.FromFile(Path.Combine(Application.StartupPath, "Skins", Style, "Search.jpg"))
        Icon = Form1.Icon
        Dim n As Integer
        With DataGridView1
            ' The other code reads columns by index: 0 date, 1 wording, 2 amount.
            .Columns.Add("Date", "Date")
            .Columns.Add("Libellé", "Wording")
            .Columns.Add("Montant", "Amount")
            .Columns(0).Width = 80
            .Columns(1).Width = 450
            .Columns(2).Width = 69
            .ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .AllowUserToResizeColumns = False
            .AllowUserToResizeRows = False
            ' Without the new-row placeholder, RowCount is the number of results, both in Calcul
            ' and in the answer count.
            .AllowUserToAddRows = False
            .RowHeadersWidthSizeMode = DataGridViewRowHeadersWidthSizeMode.AutoSizeToAllHeaders
            .SelectionMode = DataGridViewSelectionMode.FullRowSelect
            .Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .Columns(0).DefaultCellStyle.ForeColor = Color.Brown
            .Columns(1).DefaultCellStyle.ForeColor = Color.Green
            .Columns(2).DefaultCellStyle.ForeColor = Color.Blue
            .MultiSelect = False
            .ClearSelection()
        End With

        'initialisation de la combobox1 (années)
        ComboBox1.Items.Add("All")
        ' Index 0 is "All", so years start at index 1, from 2011 to the current year.
        For n = 2011 To Year(Now)
            ComboBox1.Items.Add(n)
        Next
        ComboBox1.SelectedIndex = 0
    End Sub

    Private Sub FormRecherche_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Form1.Enabled = True
    End Sub

#End Region

#Region "Datagridview1"

    Private Sub DataGridView1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DataGridView1.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            Dim hti As DataGridView.HitTestInfo = DataGridView1.HitTest(e.X, e.Y)
            If hti.Type = DataGridViewHitTestType.Cell Then
                DataGridView1.CurrentCell = DataGridView1.Rows(hti.RowIndex).Cells(hti.ColumnIndex)
                DataGridView1.Rows(hti.RowIndex).Cells(hti.ColumnIndex).Selected = True
            End If
        End If
    End Sub

#End Region

#Region "Textbox1"

    Private Sub TextBox1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox1.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' The handler does not use its arguments, so Nothing is passed.
            Call ButtonRechercher_Click(Nothing, Nothing)
        End If
    End Sub

#End Region

#Region "Button recherche"

    Private Sub ButtonRechercher_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonRechercher.Click

        'On vérifie si notre champ de recherche content quelque chose
        'Si tel n'est pas le cas, on sort de la sub
        If TextBox1.Text = "" Then
            ' An empty search leaves the previous results in place.
            Exit Sub
        End If

        'On déclare quelques variables dont "fichier" qui nous sera utile plus tard
        Dim tableau As List(Of String) = New List(Of String), Fichier As String, n, y, t As Integer, texte As Object, ligne As String, Trouve As Boolean, fichie As String

        'Une fois le click de recherche exécuter, on vide le datagridview1 pour ne pas avoir 
        'le contenu du précédent click "recherche"
        DataGridView1.Rows.Clear()

        'Ici, on récupère les noms de fichier ini,
        'fichie pour avoir le nom du fichier avec son extension
        'Fichier pour avoir le nom du fichier sans son extension
        For Each fichie In System.IO.Directory.GetFiles(Application.StartupPath + "\Données")
            If ComboBox1.SelectedIndex = 0 Then
                ' With "All", any file whose full path contains a "2" is kept.
                If fichie.Contains("2") Then
                    tableau.Add(fichie)
                End If
            Else
                ' The year is matched anywhere in the path, not only in the file name.
                If fichie.Contains(ComboBox1.SelectedItem) Then
                    tableau.Add(fichie)
                End If
            End If
        Next
        If tableau.Count > 0 Then
            ' The maximum is Count - 1 because the bar takes the file index y, from 0 to Count -
            ' 1.
            ProgressBar1.Maximum = tableau.Count - 1
        Else
            ProgressBar1.Value = 0
        End If

        'Boucle pour lister les fichiers ini (les dates concernées)
        For y = 0 To tableau.Count - 1
            'Boucle pour lister les lignes du datagridview1 qui contienne le texte cherché
            For t = 0 To Val(GetValue("OBJETS", "Nbr", tableau.Item(y)))
                Trouve = False
                'On splite le texte de gauche à droite avec le caractère ¶
                'texte est donc un tableau à 3 id
                '(0) = 1.5
                '(1) = Reliquat PEL BARCLAYS AX
                '(2) = 3179.10 €
                texte = Split(GetValue("OBJETS", t, tableau.Item(y)), "¶")
                ligne = texte(1)
                If CheckBox1.Checked = True Then 'CASE A COCHER - RESPECT DE LA CASSE
                    If ligne.Contains(TextBox1.Text) Then
                        Trouve = True
                    End If
                Else
                    If ligne.ToUpper.Contains(TextBox1.Text.ToUpper) Then
                        Trouve = True
                    End If
                End If
                If Trouve = True Then
                    'On supprime le ".ini" pour ne conserver que le "01 2011" par exemple
                    Fichier = tableau.Item(y)
                    ' Only the file name is kept, whatever separator GetFiles used in the path.
                    Fichier = Path.GetFileName(Fichier)
                    Fichier = Fichier.Replace(".ini", "")
                    ' A six-character name gets "-0" in place of its space, padding the part after
                    ' the space to two digits; longer names just get "-". The day from the entry
                    ' is appended below.
                    If Fichier.Length = 6 Then
                        Fichier = Fichier.Replace(" ", "-0")
                    Else
                        Fichier = Fichier.Replace(" ", "-")
                    End If
                    n = DataGridView1.Rows.Add()
                    DataGridView1.Item(0, n).Value = Fichier + "-" + texte(0)
                    DataGridView1.Item(1, n).Value = texte(1)
                    DataGridView1.Item(2, n).Value = texte(2)
                End If
            Next
            ProgressBar1.Value = y
        Next
        If DataGridView1.RowCount = 0 Then
            LabelRéponses.Text = "The search produces no result."
        End If
        If DataGridView1.RowCount = 1 Then
            LabelRéponses.Text = "One answer."
        End If
        If DataGridView1.RowCount > 1 Then
            LabelRéponses.Text = DataGridView1.RowCount & " answers."
        End If
        LabelRéponses.Visible = True
        Call Calcul()
        Trier("Recherche")
    End Sub

#End Region

#Region "Clic droit"

    Private Sub TSMenuItemCopier_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSMenuItemCopier.Click
        If DataGridView1.RowCount = 0 Then
            Exit Sub
        End If
        ' Nothing also equals "" here, so an empty wording never reaches SetText, which rejects
        ' empty text.
        If DataGridView1.Item(1, DataGridView1.CurrentRow.Index).Value <> "" Then
            Clipboard.SetText(DataGridView1.Item(1, DataGridView1.CurrentRow.Index).Value, TextDataFormat.Text)
        End If
    End Sub

    Private Sub TSMenuItemDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSMenuItemDel.Click
        If DataGridView1.RowCount = 0 Then
            Exit Sub
        End If
        If MsgBox("Do you want to remove this line of the table?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            ' Only the grid row is removed; the total is then recomputed from the remaining rows.
            DataGridView1.Rows.RemoveAt(DataGridView1.CurrentRow.Index)
            Call Calcul()
        End If
    End Sub

#End Region

End Class
