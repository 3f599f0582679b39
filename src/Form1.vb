Partial Public Class Form1

#Region "Déclarations des variables"

    Private LimitePage As Integer ' contient la position de la dernière ligne dans une page à imprimer
    Private Page As Integer = 1 ' sera substitué par un numéro de page
    Private TotalPages As Integer = 1 ' idem
    Private PrintRessources As Boolean ' contient l'info sur le datagridview concerné
#End Region

#Region "Form1 Region"
    ''' <summary>
    ''' InitializeComponent creates the grids, menus and print components, so it must run first.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub
#End Region


End Class
