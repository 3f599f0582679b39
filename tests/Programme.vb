<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Starts Budget once for every test, as My.MyApplication does: the default Form1 is shown, which
''' runs Form1_Load on a fresh data folder and settings file next to Budget.exe, then the trial's
''' registration window is closed as a user would.
''' </summary>
Module Programme

    Private Demarre As Boolean

    ''' <summary>What the registration window showed at the start.</summary>
    Public Utilisations As String

    Public ReadOnly Property F As Global.Budget.Form1
        Get
            Return Global.Budget.My.MyProject.Forms.Form1
        End Get
    End Property

    Public Function Fichier(ByVal Nom As String) As String
        Return Path.Combine(Application.StartupPath, "Données", Nom)
    End Function

    Public Sub Demarrer()
        If Demarre Then Return
        Demarre = True
        If Directory.Exists(Path.Combine(Application.StartupPath, "Données")) Then Directory.Delete(Path.Combine(Application.StartupPath, "Données"), True)
        File.Delete(Path.Combine(Application.StartupPath, "Budget.ini"))
        F.Show()
        Utilisations = Global.Budget.My.MyProject.Forms.FormLicence.LabelUtilisations.Text
        Global.Budget.My.MyProject.Forms.FormLicence.Close()
    End Sub

    ''' <summary>Types a text into a cell as a user would, so the grid's CellEndEdit runs.</summary>
    Public Sub Saisir(ByVal Grille As DataGridView, ByVal Colonne As Integer, ByVal Ligne As Integer, ByVal Texte As String)
        Grille.CurrentCell = Grille(Colonne, Ligne)
        Grille.BeginEdit(True)
        Grille.EditingControl.Text = Texte
        Grille.EndEdit()
    End Sub

    ''' <summary>
    ''' Previews PrintDocument1 from its first line, as each print menu starts a job (the line
    ''' reached by the last job is a private field of Form1), and returns its pages.
    ''' </summary>
    Public Function Apercu() As Printing.PreviewPageInfo()
        GetType(Global.Budget.Form1).GetField("LimitePage", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).SetValue(F, 0)
        Dim Controleur As New Printing.PreviewPrintController
        F.PrintDocument1.PrintController = Controleur
        F.PrintDocument1.Print()
        Return Controleur.GetPreviewPageInfo()
    End Function

    ''' <summary>Empties the three grids, totals them again and marks nothing as unsaved.</summary>
    Public Sub Vider()
        Demarrer()
        F.DGVDepenses.Rows.Clear()
        F.DGVVentilations.Rows.Clear()
        F.DGVRessources.Rows.Clear()
        ModuleDepenses.Calcul()
        ModuleVentilations.Calcul()
        ModuleRessources.Calcul()
        F.ButtonRecDepenses.Enabled = False
        F.ButtonRecVentilations.Enabled = False
        F.ButtonRecRessources.Enabled = False
    End Sub

End Module
