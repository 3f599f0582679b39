<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents TSMenuItemAnnee As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ButtonRecDepenses As System.Windows.Forms.Button
    Friend WithEvents ButtonRecVentilations As System.Windows.Forms.Button
    Friend WithEvents ButtonRecRessources As System.Windows.Forms.Button
    Friend WithEvents ButtonGraphique As System.Windows.Forms.Button
    Friend WithEvents ButtonVentilations As System.Windows.Forms.Button
    Friend WithEvents LabelTotalDepenses As System.Windows.Forms.Label
    Friend WithEvents LabelSolde As System.Windows.Forms.Label
    Friend WithEvents LabelTotalRessouces As System.Windows.Forms.Label
    Friend WithEvents LabelTotalVentilations As System.Windows.Forms.Label
    Friend WithEvents DGVDepenses As System.Windows.Forms.DataGridView
    Friend WithEvents ContextMenuStripD As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents TSMenuItemDCopier As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSMenuItemDColler As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TSMenuItemDCalcul As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSMenuItemDTrier As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TSMenuItemDSupprimer As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DGVVentilations As System.Windows.Forms.DataGridView
    Friend WithEvents DGVRessources As System.Windows.Forms.DataGridView
    Friend WithEvents ContextMenuStripR As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents TSMenuItemRTrier As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TSMenuItemRSupprimer As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenuStripV As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents TSMenuItemVCopier As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSMenuItemVColler As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TSMenuItemVTrier As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TSMenuItemVSupprimer As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSMenuItemMois As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSMenuItemOptions As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSMenuItemAide As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSMenuItemAideFile As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSMenuItemSiteWeb As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSMenuItemHistorique As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSMenuItemApropos As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TSMenuItemUpToDate As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents LabelChangement As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents TSMenuItemPreferences As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TSMenuItemRecherche As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents TSMenuItemHabillage As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSMenuItemBudget As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSMenuItemVosPrevisions As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ButtonPrelevementsAvenir As System.Windows.Forms.Button
    Friend WithEvents TSMenuItemEnregistrement As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PictureBoxCalculatrice As System.Windows.Forms.PictureBox
    Friend WithEvents LabelTmp As System.Windows.Forms.Label
    Friend WithEvents PrintToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSMenuItemApercu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSMenuItemApercuD As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSMenuItemImprimer As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TSMenuItemNbrLignes As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSMenuItemApercuDR As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSMenuItemPrintD As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSMenuItemPrintDR As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
End Class
