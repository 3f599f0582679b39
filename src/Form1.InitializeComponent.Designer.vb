Partial Class Form1
    Inherits System.Windows.Forms.Form

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.TSMenuItemAnnee = New System.Windows.Forms.ToolStripMenuItem
        Me.TSMenuItemMois = New System.Windows.Forms.ToolStripMenuItem
        Me.TSMenuItemBudget = New System.Windows.Forms.ToolStripMenuItem
        Me.TSMenuItemVosPrevisions = New System.Windows.Forms.ToolStripMenuItem
        Me.TSMenuItemOptions = New System.Windows.Forms.ToolStripMenuItem
        Me.TSMenuItemHabillage = New System.Windows.Forms.ToolStripMenuItem
        Me.TSMenuItemPreferences = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator
        Me.TSMenuItemRecherche = New System.Windows.Forms.ToolStripMenuItem
        Me.PrintToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TSMenuItemApercu = New System.Windows.Forms.ToolStripMenuItem
        Me.TSMenuItemApercuD = New System.Windows.Forms.ToolStripMenuItem
        Me.TSMenuItemApercuDR = New System.Windows.Forms.ToolStripMenuItem
        Me.TSMenuItemImprimer = New System.Windows.Forms.ToolStripMenuItem
        Me.TSMenuItemPrintD = New System.Windows.Forms.ToolStripMenuItem
        Me.TSMenuItemPrintDR = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem7 = New System.Windows.Forms.ToolStripSeparator
        Me.TSMenuItemNbrLignes = New System.Windows.Forms.ToolStripMenuItem
        Me.TSMenuItemAide = New System.Windows.Forms.ToolStripMenuItem
        Me.TSMenuItemAideFile = New System.Windows.Forms.ToolStripMenuItem
        Me.TSMenuItemSiteWeb = New System.Windows.Forms.ToolStripMenuItem
        Me.TSMenuItemHistorique = New System.Windows.Forms.ToolStripMenuItem
        Me.TSMenuItemEnregistrement = New System.Windows.Forms.ToolStripMenuItem
        Me.TSMenuItemApropos = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem8 = New System.Windows.Forms.ToolStripSeparator
        Me.TSMenuItemUpToDate = New System.Windows.Forms.ToolStripMenuItem
        Me.ButtonRecDepenses = New System.Windows.Forms.Button
        Me.ButtonRecVentilations = New System.Windows.Forms.Button
        Me.ButtonRecRessources = New System.Windows.Forms.Button
        Me.ButtonGraphique = New System.Windows.Forms.Button
        Me.ButtonVentilations = New System.Windows.Forms.Button
        Me.LabelTotalDepenses = New System.Windows.Forms.Label
        Me.LabelSolde = New System.Windows.Forms.Label
        Me.LabelTotalRessouces = New System.Windows.Forms.Label
        Me.LabelTotalVentilations = New System.Windows.Forms.Label
        Me.DGVDepenses = New System.Windows.Forms.DataGridView
        Me.ContextMenuStripD = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.TSMenuItemDCopier = New System.Windows.Forms.ToolStripMenuItem
        Me.TSMenuItemDColler = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator
        Me.TSMenuItemDCalcul = New System.Windows.Forms.ToolStripMenuItem
        Me.TSMenuItemDTrier = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripSeparator
        Me.TSMenuItemDSupprimer = New System.Windows.Forms.ToolStripMenuItem
        Me.DGVVentilations = New System.Windows.Forms.DataGridView
        Me.ContextMenuStripV = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.TSMenuItemVCopier = New System.Windows.Forms.ToolStripMenuItem
        Me.TSMenuItemVColler = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripSeparator
        Me.TSMenuItemVTrier = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem6 = New System.Windows.Forms.ToolStripSeparator
        Me.TSMenuItemVSupprimer = New System.Windows.Forms.ToolStripMenuItem
        Me.DGVRessources = New System.Windows.Forms.DataGridView
        Me.ContextMenuStripR = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.TSMenuItemRTrier = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripSeparator
        Me.TSMenuItemRSupprimer = New System.Windows.Forms.ToolStripMenuItem
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.LabelChangement = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.ButtonPrelevementsAvenir = New System.Windows.Forms.Button
        Me.PictureBoxCalculatrice = New System.Windows.Forms.PictureBox
        Me.LabelTmp = New System.Windows.Forms.Label
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog
        Me.MenuStrip1.SuspendLayout()
        CType(Me.DGVDepenses, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStripD.SuspendLayout()
        CType(Me.DGVVentilations, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStripV.SuspendLayout()
        CType(Me.DGVRessources, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStripR.SuspendLayout()
        CType(Me.PictureBoxCalculatrice, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSMenuItemAnnee, Me.TSMenuItemMois, Me.TSMenuItemBudget, Me.TSMenuItemOptions, Me.PrintToolStripMenuItem, Me.TSMenuItemAide})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(907, 24)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'TSMenuItemAnnee
        '
        Me.TSMenuItemAnnee.Name = "TSMenuItemAnnee"
        Me.TSMenuItemAnnee.Size = New System.Drawing.Size(41, 20)
        Me.TSMenuItemAnnee.Text = "Year"
        '
        'TSMenuItemMois
        '
        Me.TSMenuItemMois.Name = "TSMenuItemMois"
        Me.TSMenuItemMois.Size = New System.Drawing.Size(55, 20)
        Me.TSMenuItemMois.Text = "Month"
        '
        'TSMenuItemBudget
        '
        Me.TSMenuItemBudget.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSMenuItemVosPrevisions})
        Me.TSMenuItemBudget.Name = "TSMenuItemBudget"
        Me.TSMenuItemBudget.Size = New System.Drawing.Size(57, 20)
        Me.TSMenuItemBudget.Text = "Budget"
        '
        'TSMenuItemVosPrevisions
        '
        Me.TSMenuItemVosPrevisions.Image = CType(resources.GetObject("TSMenuItemVosPrevisions.Image"), System.Drawing.Image)
        Me.TSMenuItemVosPrevisions.Name = "TSMenuItemVosPrevisions"
        Me.TSMenuItemVosPrevisions.Size = New System.Drawing.Size(191, 22)
        Me.TSMenuItemVosPrevisions.Text = "Your monthly forecast"
        '
        'TSMenuItemOptions
        '
        Me.TSMenuItemOptions.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSMenuItemHabillage, Me.TSMenuItemPreferences, Me.ToolStripMenuItem1, Me.TSMenuItemRecherche})
        Me.TSMenuItemOptions.Name = "TSMenuItemOptions"
        Me.TSMenuItemOptions.Size = New System.Drawing.Size(61, 20)
        Me.TSMenuItemOptions.Text = "Options"
        '
        'TSMenuItemHabillage
        '
        Me.TSMenuItemHabillage.Image = CType(resources.GetObject("TSMenuItemHabillage.Image"), System.Drawing.Image)
        Me.TSMenuItemHabillage.Name = "TSMenuItemHabillage"
        Me.TSMenuItemHabillage.Size = New System.Drawing.Size(116, 22)
        Me.TSMenuItemHabillage.Text = "Skins"
        '
        'TSMenuItemPreferences
        '
        Me.TSMenuItemPreferences.Image = CType(resources.GetObject("TSMenuItemPreferences.Image"), System.Drawing.Image)
        Me.TSMenuItemPreferences.Name = "TSMenuItemPreferences"
        Me.TSMenuItemPreferences.Size = New System.Drawing.Size(116, 22)
        Me.TSMenuItemPreferences.Text = "Settings"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(113, 6)
        '
        'TSMenuItemRecherche
        '
        Me.TSMenuItemRecherche.Image = CType(resources.GetObject("TSMenuItemRecherche.Image"), System.Drawing.Image)
        Me.TSMenuItemRecherche.Name = "TSMenuItemRecherche"
        Me.TSMenuItemRecherche.Size = New System.Drawing.Size(116, 22)
        Me.TSMenuItemRecherche.Text = "Search"
        '
        'PrintToolStripMenuItem
        '
        Me.PrintToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSMenuItemApercu, Me.TSMenuItemImprimer, Me.ToolStripMenuItem7, Me.TSMenuItemNbrLignes})
        Me.PrintToolStripMenuItem.Name = "PrintToolStripMenuItem"
        Me.PrintToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.PrintToolStripMenuItem.Text = "Print"
        '
        'TSMenuItemApercu
        '
        Me.TSMenuItemApercu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSMenuItemApercuD, Me.TSMenuItemApercuDR})
        Me.TSMenuItemApercu.Image = CType(resources.GetObject("TSMenuItemApercu.Image"), System.Drawing.Image)
        Me.TSMenuItemApercu.Name = "TSMenuItemApercu"
        Me.TSMenuItemApercu.Size = New System.Drawing.Size(235, 22)
        Me.TSMenuItemApercu.Text = "Print preview"
        '
        'TSMenuItemApercuD
        '
        Me.TSMenuItemApercuD.Name = "TSMenuItemApercuD"
        Me.TSMenuItemApercuD.Size = New System.Drawing.Size(217, 22)
        Me.TSMenuItemApercuD.Text = "Expenditures"
        '
        'TSMenuItemApercuDR
        '
        Me.TSMenuItemApercuDR.Name = "TSMenuItemApercuDR"
        Me.TSMenuItemApercuDR.Size = New System.Drawing.Size(217, 22)
        Me.TSMenuItemApercuDR.Text = "Expenditures and resources"
        '
        'TSMenuItemImprimer
        '
        Me.TSMenuItemImprimer.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSMenuItemPrintD, Me.TSMenuItemPrintDR})
        Me.TSMenuItemImprimer.Image = CType(resources.GetObject("TSMenuItemImprimer.Image"), System.Drawing.Image)
        Me.TSMenuItemImprimer.Name = "TSMenuItemImprimer"
        Me.TSMenuItemImprimer.Size = New System.Drawing.Size(235, 22)
        Me.TSMenuItemImprimer.Text = "Print"
        '
        'TSMenuItemPrintD
        '
        Me.TSMenuItemPrintD.Name = "TSMenuItemPrintD"
        Me.TSMenuItemPrintD.Size = New System.Drawing.Size(217, 22)
        Me.TSMenuItemPrintD.Text = "Expenditures"
        '
        'TSMenuItemPrintDR
        '
        Me.TSMenuItemPrintDR.Name = "TSMenuItemPrintDR"
        Me.TSMenuItemPrintDR.Size = New System.Drawing.Size(217, 22)
        Me.TSMenuItemPrintDR.Text = "Expenditures and resources"
        '
        'ToolStripMenuItem7
        '
        Me.ToolStripMenuItem7.Name = "ToolStripMenuItem7"
        Me.ToolStripMenuItem7.Size = New System.Drawing.Size(232, 6)
        '
        'TSMenuItemNbrLignes
        '
        Me.TSMenuItemNbrLignes.Name = "TSMenuItemNbrLignes"
        Me.TSMenuItemNbrLignes.Size = New System.Drawing.Size(235, 22)
        Me.TSMenuItemNbrLignes.Text = "Determine the number of lines"
        '
        'TSMenuItemAide
        '
        Me.TSMenuItemAide.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSMenuItemAideFile, Me.TSMenuItemSiteWeb, Me.TSMenuItemHistorique, Me.TSMenuItemEnregistrement, Me.TSMenuItemApropos, Me.ToolStripMenuItem8, Me.TSMenuItemUpToDate})
        Me.TSMenuItemAide.Name = "TSMenuItemAide"
        Me.TSMenuItemAide.Size = New System.Drawing.Size(24, 20)
        Me.TSMenuItemAide.Text = "?"
        '
        'TSMenuItemAideFile
        '
        Me.TSMenuItemAideFile.Image = CType(resources.GetObject("TSMenuItemAideFile.Image"), System.Drawing.Image)
        Me.TSMenuItemAideFile.Name = "TSMenuItemAideFile"
        Me.TSMenuItemAideFile.Size = New System.Drawing.Size(170, 22)
        Me.TSMenuItemAideFile.Text = "Help"
        '
        'TSMenuItemSiteWeb
        '
        Me.TSMenuItemSiteWeb.Image = CType(resources.GetObject("TSMenuItemSiteWeb.Image"), System.Drawing.Image)
        Me.TSMenuItemSiteWeb.Name = "TSMenuItemSiteWeb"
        Me.TSMenuItemSiteWeb.Size = New System.Drawing.Size(170, 22)
        Me.TSMenuItemSiteWeb.Text = "Website"
        '
        'TSMenuItemHistorique
        '
        Me.TSMenuItemHistorique.Name = "TSMenuItemHistorique"
        Me.TSMenuItemHistorique.Size = New System.Drawing.Size(170, 22)
        Me.TSMenuItemHistorique.Text = "Release notes"
        '
        'TSMenuItemEnregistrement
        '
        Me.TSMenuItemEnregistrement.Image = CType(resources.GetObject("TSMenuItemEnregistrement.Image"), System.Drawing.Image)
        Me.TSMenuItemEnregistrement.Name = "TSMenuItemEnregistrement"
        Me.TSMenuItemEnregistrement.Size = New System.Drawing.Size(170, 22)
        Me.TSMenuItemEnregistrement.Text = "Registration"
        '
        'TSMenuItemApropos
        '
        Me.TSMenuItemApropos.Name = "TSMenuItemApropos"
        Me.TSMenuItemApropos.Size = New System.Drawing.Size(170, 22)
        Me.TSMenuItemApropos.Text = "About..."
        '
        'ToolStripMenuItem8
        '
        Me.ToolStripMenuItem8.Name = "ToolStripMenuItem8"
        Me.ToolStripMenuItem8.Size = New System.Drawing.Size(167, 6)
        '
        'TSMenuItemUpToDate
        '
        Me.TSMenuItemUpToDate.Image = CType(resources.GetObject("TSMenuItemUpToDate.Image"), System.Drawing.Image)
        Me.TSMenuItemUpToDate.Name = "TSMenuItemUpToDate"
        Me.TSMenuItemUpToDate.Size = New System.Drawing.Size(170, 22)
        Me.TSMenuItemUpToDate.Text = "Check for updates"
        '
        'ButtonRecDepenses
        '
        Me.ButtonRecDepenses.Enabled = False
        Me.ButtonRecDepenses.Image = CType(resources.GetObject("ButtonRecDepenses.Image"), System.Drawing.Image)
        Me.ButtonRecDepenses.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ButtonRecDepenses.Location = New System.Drawing.Point(28, 463)
        Me.ButtonRecDepenses.Name = "ButtonRecDepenses"
        Me.ButtonRecDepenses.Size = New System.Drawing.Size(59, 25)
        Me.ButtonRecDepenses.TabIndex = 1
        Me.ButtonRecDepenses.Text = "Save"
        Me.ButtonRecDepenses.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ButtonRecDepenses.UseVisualStyleBackColor = True
        '
        'ButtonRecVentilations
        '
        Me.ButtonRecVentilations.Enabled = False
        Me.ButtonRecVentilations.Image = CType(resources.GetObject("ButtonRecVentilations.Image"), System.Drawing.Image)
        Me.ButtonRecVentilations.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ButtonRecVentilations.Location = New System.Drawing.Point(476, 221)
        Me.ButtonRecVentilations.Name = "ButtonRecVentilations"
        Me.ButtonRecVentilations.Size = New System.Drawing.Size(58, 25)
        Me.ButtonRecVentilations.TabIndex = 2
        Me.ButtonRecVentilations.Text = "Save"
        Me.ButtonRecVentilations.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ButtonRecVentilations.UseVisualStyleBackColor = True
        '
        'ButtonRecRessources
        '
        Me.ButtonRecRessources.Enabled = False
        Me.ButtonRecRessources.Image = CType(resources.GetObject("ButtonRecRessources.Image"), System.Drawing.Image)
        Me.ButtonRecRessources.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ButtonRecRessources.Location = New System.Drawing.Point(476, 408)
        Me.ButtonRecRessources.Name = "ButtonRecRessources"
        Me.ButtonRecRessources.Size = New System.Drawing.Size(58, 25)
        Me.ButtonRecRessources.TabIndex = 3
        Me.ButtonRecRessources.Text = "Save"
        Me.ButtonRecRessources.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ButtonRecRessources.UseVisualStyleBackColor = True
        '
        'ButtonGraphique
        '
        Me.ButtonGraphique.Image = CType(resources.GetObject("ButtonGraphique.Image"), System.Drawing.Image)
        Me.ButtonGraphique.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ButtonGraphique.Location = New System.Drawing.Point(476, 463)
        Me.ButtonGraphique.Name = "ButtonGraphique"
        Me.ButtonGraphique.Size = New System.Drawing.Size(147, 25)
        Me.ButtonGraphique.TabIndex = 41
        Me.ButtonGraphique.Text = "Graphical representation"
        Me.ButtonGraphique.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ButtonGraphique.UseVisualStyleBackColor = True
        '
        'ButtonVentilations
        '
        Me.ButtonVentilations.Location = New System.Drawing.Point(568, 221)
        Me.ButtonVentilations.Name = "ButtonVentilations"
        Me.ButtonVentilations.Size = New System.Drawing.Size(142, 25)
        Me.ButtonVentilations.TabIndex = 5
        Me.ButtonVentilations.Text = "Apportion the operations"
        Me.ButtonVentilations.UseVisualStyleBackColor = True
        '
        'LabelTotalDepenses
        '
        Me.LabelTotalDepenses.BackColor = System.Drawing.Color.Transparent
        Me.LabelTotalDepenses.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelTotalDepenses.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelTotalDepenses.Location = New System.Drawing.Point(345, 465)
        Me.LabelTotalDepenses.Name = "LabelTotalDepenses"
        Me.LabelTotalDepenses.Size = New System.Drawing.Size(70, 20)
        Me.LabelTotalDepenses.TabIndex = 6
        Me.LabelTotalDepenses.Text = "0,00 €"
        Me.LabelTotalDepenses.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabelSolde
        '
        Me.LabelSolde.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LabelSolde.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelSolde.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSolde.Location = New System.Drawing.Point(788, 465)
        Me.LabelSolde.Name = "LabelSolde"
        Me.LabelSolde.Size = New System.Drawing.Size(70, 20)
        Me.LabelSolde.TabIndex = 7
        Me.LabelSolde.Text = "0,00 €"
        Me.LabelSolde.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabelTotalRessouces
        '
        Me.LabelTotalRessouces.BackColor = System.Drawing.Color.Transparent
        Me.LabelTotalRessouces.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelTotalRessouces.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelTotalRessouces.Location = New System.Drawing.Point(788, 410)
        Me.LabelTotalRessouces.Name = "LabelTotalRessouces"
        Me.LabelTotalRessouces.Size = New System.Drawing.Size(70, 20)
        Me.LabelTotalRessouces.TabIndex = 8
        Me.LabelTotalRessouces.Text = "0,00 €"
        Me.LabelTotalRessouces.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabelTotalVentilations
        '
        Me.LabelTotalVentilations.BackColor = System.Drawing.Color.Transparent
        Me.LabelTotalVentilations.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelTotalVentilations.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelTotalVentilations.ForeColor = System.Drawing.Color.White
        Me.LabelTotalVentilations.Location = New System.Drawing.Point(788, 223)
        Me.LabelTotalVentilations.Name = "LabelTotalVentilations"
        Me.LabelTotalVentilations.Size = New System.Drawing.Size(70, 20)
        Me.LabelTotalVentilations.TabIndex = 9
        Me.LabelTotalVentilations.Text = "0,00 €"
        Me.LabelTotalVentilations.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'DGVDepenses
        '
        Me.DGVDepenses.BackgroundColor = System.Drawing.Color.White
        Me.DGVDepenses.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGVDepenses.ContextMenuStrip = Me.ContextMenuStripD
        Me.DGVDepenses.Location = New System.Drawing.Point(24, 60)
        Me.DGVDepenses.Name = "DGVDepenses"
        Me.DGVDepenses.Size = New System.Drawing.Size(408, 397)
        Me.DGVDepenses.TabIndex = 10
        '
        'ContextMenuStripD
        '
        Me.ContextMenuStripD.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSMenuItemDCopier, Me.TSMenuItemDColler, Me.ToolStripMenuItem2, Me.TSMenuItemDCalcul, Me.TSMenuItemDTrier, Me.ToolStripMenuItem3, Me.TSMenuItemDSupprimer})
        Me.ContextMenuStripD.Name = "ContextMenuStripD"
        Me.ContextMenuStripD.Size = New System.Drawing.Size(222, 126)
        '
        'TSMenuItemDCopier
        '
        Me.TSMenuItemDCopier.Image = CType(resources.GetObject("TSMenuItemDCopier.Image"), System.Drawing.Image)
        Me.TSMenuItemDCopier.Name = "TSMenuItemDCopier"
        Me.TSMenuItemDCopier.Size = New System.Drawing.Size(221, 22)
        Me.TSMenuItemDCopier.Text = "Copy"
        '
        'TSMenuItemDColler
        '
        Me.TSMenuItemDColler.Image = CType(resources.GetObject("TSMenuItemDColler.Image"), System.Drawing.Image)
        Me.TSMenuItemDColler.Name = "TSMenuItemDColler"
        Me.TSMenuItemDColler.Size = New System.Drawing.Size(221, 22)
        Me.TSMenuItemDColler.Text = "Paste"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(218, 6)
        '
        'TSMenuItemDCalcul
        '
        Me.TSMenuItemDCalcul.Name = "TSMenuItemDCalcul"
        Me.TSMenuItemDCalcul.Size = New System.Drawing.Size(221, 22)
        Me.TSMenuItemDCalcul.Text = "Calculation for this wording"
        '
        'TSMenuItemDTrier
        '
        Me.TSMenuItemDTrier.Image = CType(resources.GetObject("TSMenuItemDTrier.Image"), System.Drawing.Image)
        Me.TSMenuItemDTrier.Name = "TSMenuItemDTrier"
        Me.TSMenuItemDTrier.Size = New System.Drawing.Size(221, 22)
        Me.TSMenuItemDTrier.Text = "Sort the array"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(218, 6)
        '
        'TSMenuItemDSupprimer
        '
        Me.TSMenuItemDSupprimer.Image = CType(resources.GetObject("TSMenuItemDSupprimer.Image"), System.Drawing.Image)
        Me.TSMenuItemDSupprimer.Name = "TSMenuItemDSupprimer"
        Me.TSMenuItemDSupprimer.Size = New System.Drawing.Size(221, 22)
        Me.TSMenuItemDSupprimer.Text = "Delete this line"
        '
        'DGVVentilations
        '
        Me.DGVVentilations.BackgroundColor = System.Drawing.Color.White
        Me.DGVVentilations.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGVVentilations.ContextMenuStrip = Me.ContextMenuStripV
        Me.DGVVentilations.Location = New System.Drawing.Point(476, 60)
        Me.DGVVentilations.Name = "DGVVentilations"
        Me.DGVVentilations.Size = New System.Drawing.Size(400, 155)
        Me.DGVVentilations.TabIndex = 12
        '
        'ContextMenuStripV
        '
        Me.ContextMenuStripV.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSMenuItemVCopier, Me.TSMenuItemVColler, Me.ToolStripMenuItem5, Me.TSMenuItemVTrier, Me.ToolStripMenuItem6, Me.TSMenuItemVSupprimer})
        Me.ContextMenuStripV.Name = "ContextMenuStripV"
        Me.ContextMenuStripV.Size = New System.Drawing.Size(152, 104)
        '
        'TSMenuItemVCopier
        '
        Me.TSMenuItemVCopier.Image = CType(resources.GetObject("TSMenuItemVCopier.Image"), System.Drawing.Image)
        Me.TSMenuItemVCopier.Name = "TSMenuItemVCopier"
        Me.TSMenuItemVCopier.Size = New System.Drawing.Size(151, 22)
        Me.TSMenuItemVCopier.Text = "Copy"
        '
        'TSMenuItemVColler
        '
        Me.TSMenuItemVColler.Image = CType(resources.GetObject("TSMenuItemVColler.Image"), System.Drawing.Image)
        Me.TSMenuItemVColler.Name = "TSMenuItemVColler"
        Me.TSMenuItemVColler.Size = New System.Drawing.Size(151, 22)
        Me.TSMenuItemVColler.Text = "Paste"
        '
        'ToolStripMenuItem5
        '
        Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        Me.ToolStripMenuItem5.Size = New System.Drawing.Size(148, 6)
        '
        'TSMenuItemVTrier
        '
        Me.TSMenuItemVTrier.Image = CType(resources.GetObject("TSMenuItemVTrier.Image"), System.Drawing.Image)
        Me.TSMenuItemVTrier.Name = "TSMenuItemVTrier"
        Me.TSMenuItemVTrier.Size = New System.Drawing.Size(151, 22)
        Me.TSMenuItemVTrier.Text = "Sort the array"
        '
        'ToolStripMenuItem6
        '
        Me.ToolStripMenuItem6.Name = "ToolStripMenuItem6"
        Me.ToolStripMenuItem6.Size = New System.Drawing.Size(148, 6)
        '
        'TSMenuItemVSupprimer
        '
        Me.TSMenuItemVSupprimer.Image = CType(resources.GetObject("TSMenuItemVSupprimer.Image"), System.Drawing.Image)
        Me.TSMenuItemVSupprimer.Name = "TSMenuItemVSupprimer"
        Me.TSMenuItemVSupprimer.Size = New System.Drawing.Size(151, 22)
        Me.TSMenuItemVSupprimer.Text = "Delete this line"
        '
        'DGVRessources
        '
        Me.DGVRessources.BackgroundColor = System.Drawing.Color.White
        Me.DGVRessources.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGVRessources.ContextMenuStrip = Me.ContextMenuStripR
        Me.DGVRessources.Location = New System.Drawing.Point(476, 291)
        Me.DGVRessources.Name = "DGVRessources"
        Me.DGVRessources.Size = New System.Drawing.Size(400, 111)
        Me.DGVRessources.TabIndex = 13
        '
        'ContextMenuStripR
        '
        Me.ContextMenuStripR.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSMenuItemRTrier, Me.ToolStripMenuItem4, Me.TSMenuItemRSupprimer})
        Me.ContextMenuStripR.Name = "ContextMenuStripR"
        Me.ContextMenuStripR.Size = New System.Drawing.Size(152, 54)
        '
        'TSMenuItemRTrier
        '
        Me.TSMenuItemRTrier.Image = CType(resources.GetObject("TSMenuItemRTrier.Image"), System.Drawing.Image)
        Me.TSMenuItemRTrier.Name = "TSMenuItemRTrier"
        Me.TSMenuItemRTrier.Size = New System.Drawing.Size(151, 22)
        Me.TSMenuItemRTrier.Text = "Sort the array"
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(148, 6)
        '
        'TSMenuItemRSupprimer
        '
        Me.TSMenuItemRSupprimer.Image = CType(resources.GetObject("TSMenuItemRSupprimer.Image"), System.Drawing.Image)
        Me.TSMenuItemRSupprimer.Name = "TSMenuItemRSupprimer"
        Me.TSMenuItemRSupprimer.Size = New System.Drawing.Size(151, 22)
        Me.TSMenuItemRSupprimer.Text = "Delete this line"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(463, 266)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(61, 13)
        Me.Label1.TabIndex = 16
        Me.Label1.Text = "Resources:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(463, 34)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(64, 13)
        Me.Label2.TabIndex = 17
        Me.Label2.Text = "Ventilations:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(18, 34)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(66, 13)
        Me.Label3.TabIndex = 18
        Me.Label3.Text = "Expenditure:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(299, 469)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(40, 13)
        Me.Label4.TabIndex = 19
        Me.Label4.Text = "Total:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(742, 227)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(40, 13)
        Me.Label5.TabIndex = 20
        Me.Label5.Text = "Total:"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(742, 414)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(40, 13)
        Me.Label6.TabIndex = 21
        Me.Label6.Text = "Total:"
        '
        'LabelChangement
        '
        Me.LabelChangement.AutoSize = True
        Me.LabelChangement.BackColor = System.Drawing.Color.Transparent
        Me.LabelChangement.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelChangement.Location = New System.Drawing.Point(577, 414)
        Me.LabelChangement.Name = "LabelChangement"
        Me.LabelChangement.Size = New System.Drawing.Size(89, 13)
        Me.LabelChangement.TabIndex = 22
        Me.LabelChangement.Text = "Pour X 2010..."
        Me.LabelChangement.Visible = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(725, 469)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(57, 13)
        Me.Label8.TabIndex = 23
        Me.Label8.Text = "Balance:"
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "27.ico")
        '
        'ButtonPrelevementsAvenir
        '
        Me.ButtonPrelevementsAvenir.Image = CType(resources.GetObject("ButtonPrelevementsAvenir.Image"), System.Drawing.Image)
        Me.ButtonPrelevementsAvenir.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ButtonPrelevementsAvenir.Location = New System.Drawing.Point(136, 463)
        Me.ButtonPrelevementsAvenir.Name = "ButtonPrelevementsAvenir"
        Me.ButtonPrelevementsAvenir.Size = New System.Drawing.Size(134, 25)
        Me.ButtonPrelevementsAvenir.TabIndex = 24
        Me.ButtonPrelevementsAvenir.Text = "Upcoming withdrawal"
        Me.ButtonPrelevementsAvenir.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ButtonPrelevementsAvenir.UseVisualStyleBackColor = True
        '
        'PictureBoxCalculatrice
        '
        Me.PictureBoxCalculatrice.BackColor = System.Drawing.Color.Transparent
        Me.PictureBoxCalculatrice.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBoxCalculatrice.Image = CType(resources.GetObject("PictureBoxCalculatrice.Image"), System.Drawing.Image)
        Me.PictureBoxCalculatrice.Location = New System.Drawing.Point(663, 460)
        Me.PictureBoxCalculatrice.Name = "PictureBoxCalculatrice"
        Me.PictureBoxCalculatrice.Size = New System.Drawing.Size(31, 44)
        Me.PictureBoxCalculatrice.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBoxCalculatrice.TabIndex = 42
        Me.PictureBoxCalculatrice.TabStop = False
        '
        'LabelTmp
        '
        Me.LabelTmp.AutoSize = True
        Me.LabelTmp.Location = New System.Drawing.Point(385, 494)
        Me.LabelTmp.Name = "LabelTmp"
        Me.LabelTmp.Size = New System.Drawing.Size(139, 13)
        Me.LabelTmp.TabIndex = 46
        Me.LabelTmp.Text = "Label TMP pour l'impression"
        Me.LabelTmp.Visible = False
        '
        'PrintPreviewDialog1
        '
        Me.PrintPreviewDialog1.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.ClientSize = New System.Drawing.Size(400, 300)
        Me.PrintPreviewDialog1.Enabled = True
        Me.PrintPreviewDialog1.Icon = CType(resources.GetObject("PrintPreviewDialog1.Icon"), System.Drawing.Icon)
        Me.PrintPreviewDialog1.Name = "PrintPreviewDialog1"
        Me.PrintPreviewDialog1.Visible = False
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(907, 516)
        Me.Controls.Add(Me.LabelTmp)
        Me.Controls.Add(Me.ButtonPrelevementsAvenir)
        Me.Controls.Add(Me.LabelChangement)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.PictureBoxCalculatrice)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.DGVRessources)
        Me.Controls.Add(Me.DGVVentilations)
        Me.Controls.Add(Me.DGVDepenses)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.LabelTotalVentilations)
        Me.Controls.Add(Me.LabelTotalRessouces)
        Me.Controls.Add(Me.LabelSolde)
        Me.Controls.Add(Me.LabelTotalDepenses)
        Me.Controls.Add(Me.ButtonGraphique)
        Me.Controls.Add(Me.ButtonRecRessources)
        Me.Controls.Add(Me.ButtonRecVentilations)
        Me.Controls.Add(Me.ButtonRecDepenses)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.ButtonVentilations)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Budget"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        CType(Me.DGVDepenses, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStripD.ResumeLayout(False)
        CType(Me.DGVVentilations, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStripV.ResumeLayout(False)
        CType(Me.DGVRessources, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStripR.ResumeLayout(False)
        CType(Me.PictureBoxCalculatrice, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
