<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormPrevisions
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

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormPrevisions))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.DGVRessources = New System.Windows.Forms.DataGridView()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.LabelSolde = New System.Windows.Forms.Label()
        Me.PictureBoxCalculatrice = New System.Windows.Forms.PictureBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.LabelTotalDepenses = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.LabelTotalRessouces = New System.Windows.Forms.Label()
        Me.ButtonRec = New System.Windows.Forms.Button()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.DGVDepenses = New System.Windows.Forms.DataGridView()
        Me.ContextMenuStripR = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.TSMenuItemRTrier = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripSeparator()
        Me.TSMenuItemRSupprimer = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextMenuStripD = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.TSMenuItemDTrier = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.TSMenuItemDSupprimer = New System.Windows.Forms.ToolStripMenuItem()
        Me.GroupBox1.SuspendLayout()
        CType(Me.DGVRessources, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        CType(Me.PictureBoxCalculatrice, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        CType(Me.DGVDepenses, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStripR.SuspendLayout()
        Me.ContextMenuStripD.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.DGVRessources)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(438, 141)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Your resources:"
        '
        'DGVRessources
        '
        Me.DGVRessources.BackgroundColor = System.Drawing.Color.White
        Me.DGVRessources.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGVRessources.Location = New System.Drawing.Point(19, 31)
        Me.DGVRessources.Name = "DGVRessources"
        Me.DGVRessources.Size = New System.Drawing.Size(400, 89)
        Me.DGVRessources.TabIndex = 14
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.LabelSolde)
        Me.GroupBox2.Controls.Add(Me.PictureBoxCalculatrice)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.LabelTotalDepenses)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.LabelTotalRessouces)
        Me.GroupBox2.Controls.Add(Me.ButtonRec)
        Me.GroupBox2.Location = New System.Drawing.Point(465, 12)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(338, 141)
        Me.GroupBox2.TabIndex = 29
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Appraisal:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(188, 98)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(57, 13)
        Me.Label2.TabIndex = 36
        Me.Label2.Text = "Balance:"
        '
        'LabelSolde
        '
        Me.LabelSolde.BackColor = System.Drawing.Color.Transparent
        Me.LabelSolde.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelSolde.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSolde.Location = New System.Drawing.Point(251, 94)
        Me.LabelSolde.Name = "LabelSolde"
        Me.LabelSolde.Size = New System.Drawing.Size(70, 20)
        Me.LabelSolde.TabIndex = 35
        Me.LabelSolde.Text = "0,00 €"
        Me.LabelSolde.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PictureBoxCalculatrice
        '
        Me.PictureBoxCalculatrice.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBoxCalculatrice.Image = CType(resources.GetObject("PictureBoxCalculatrice.Image"), System.Drawing.Image)
        Me.PictureBoxCalculatrice.Location = New System.Drawing.Point(26, 34)
        Me.PictureBoxCalculatrice.Name = "PictureBoxCalculatrice"
        Me.PictureBoxCalculatrice.Size = New System.Drawing.Size(62, 87)
        Me.PictureBoxCalculatrice.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBoxCalculatrice.TabIndex = 34
        Me.PictureBoxCalculatrice.TabStop = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(135, 69)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(110, 13)
        Me.Label1.TabIndex = 33
        Me.Label1.Text = "Total expenditure:"
        '
        'LabelTotalDepenses
        '
        Me.LabelTotalDepenses.BackColor = System.Drawing.Color.Transparent
        Me.LabelTotalDepenses.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelTotalDepenses.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelTotalDepenses.Location = New System.Drawing.Point(251, 65)
        Me.LabelTotalDepenses.Name = "LabelTotalDepenses"
        Me.LabelTotalDepenses.Size = New System.Drawing.Size(70, 20)
        Me.LabelTotalDepenses.TabIndex = 32
        Me.LabelTotalDepenses.Text = "0,00 €"
        Me.LabelTotalDepenses.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(146, 39)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(99, 13)
        Me.Label6.TabIndex = 31
        Me.Label6.Text = "Total resources:"
        '
        'LabelTotalRessouces
        '
        Me.LabelTotalRessouces.BackColor = System.Drawing.Color.Transparent
        Me.LabelTotalRessouces.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelTotalRessouces.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelTotalRessouces.Location = New System.Drawing.Point(251, 35)
        Me.LabelTotalRessouces.Name = "LabelTotalRessouces"
        Me.LabelTotalRessouces.Size = New System.Drawing.Size(70, 20)
        Me.LabelTotalRessouces.TabIndex = 30
        Me.LabelTotalRessouces.Text = "0,00 €"
        Me.LabelTotalRessouces.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ButtonRec
        '
        Me.ButtonRec.Enabled = False
        Me.ButtonRec.Image = CType(resources.GetObject("ButtonRec.Image"), System.Drawing.Image)
        Me.ButtonRec.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ButtonRec.Location = New System.Drawing.Point(105, 92)
        Me.ButtonRec.Name = "ButtonRec"
        Me.ButtonRec.Size = New System.Drawing.Size(61, 25)
        Me.ButtonRec.TabIndex = 29
        Me.ButtonRec.Text = "Save"
        Me.ButtonRec.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ButtonRec.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.DGVDepenses)
        Me.GroupBox3.Location = New System.Drawing.Point(12, 168)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(791, 271)
        Me.GroupBox3.TabIndex = 31
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Your expenses:"
        '
        'DGVDepenses
        '
        Me.DGVDepenses.BackgroundColor = System.Drawing.Color.White
        Me.DGVDepenses.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGVDepenses.Location = New System.Drawing.Point(19, 30)
        Me.DGVDepenses.Name = "DGVDepenses"
        Me.DGVDepenses.Size = New System.Drawing.Size(755, 221)
        Me.DGVDepenses.TabIndex = 31
        '
        'ContextMenuStripR
        '
        Me.ContextMenuStripR.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSMenuItemRTrier, Me.ToolStripMenuItem3, Me.TSMenuItemRSupprimer})
        Me.ContextMenuStripR.Name = "ContextMenuStripD"
        Me.ContextMenuStripR.Size = New System.Drawing.Size(160, 54)
        '
        'TSMenuItemRTrier
        '
        Me.TSMenuItemRTrier.Image = CType(resources.GetObject("TSMenuItemRTrier.Image"), System.Drawing.Image)
        Me.TSMenuItemRTrier.Name = "TSMenuItemRTrier"
        Me.TSMenuItemRTrier.Size = New System.Drawing.Size(159, 22)
        Me.TSMenuItemRTrier.Text = "Sort Table"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(156, 6)
        '
        'TSMenuItemRSupprimer
        '
        Me.TSMenuItemRSupprimer.Image = CType(resources.GetObject("TSMenuItemRSupprimer.Image"), System.Drawing.Image)
        Me.TSMenuItemRSupprimer.Name = "TSMenuItemRSupprimer"
        Me.TSMenuItemRSupprimer.Size = New System.Drawing.Size(159, 22)
        Me.TSMenuItemRSupprimer.Text = "Remove the line"
        '
        'ContextMenuStripD
        '
        Me.ContextMenuStripD.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSMenuItemDTrier, Me.ToolStripMenuItem1, Me.TSMenuItemDSupprimer})
        Me.ContextMenuStripD.Name = "ContextMenuStripD"
        Me.ContextMenuStripD.Size = New System.Drawing.Size(160, 54)
        '
        'TSMenuItemDTrier
        '
        Me.TSMenuItemDTrier.Image = CType(resources.GetObject("TSMenuItemDTrier.Image"), System.Drawing.Image)
        Me.TSMenuItemDTrier.Name = "TSMenuItemDTrier"
        Me.TSMenuItemDTrier.Size = New System.Drawing.Size(159, 22)
        Me.TSMenuItemDTrier.Text = "Sort Table"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(156, 6)
        '
        'TSMenuItemDSupprimer
        '
        Me.TSMenuItemDSupprimer.Image = CType(resources.GetObject("TSMenuItemDSupprimer.Image"), System.Drawing.Image)
        Me.TSMenuItemDSupprimer.Name = "TSMenuItemDSupprimer"
        Me.TSMenuItemDSupprimer.Size = New System.Drawing.Size(159, 22)
        Me.TSMenuItemDSupprimer.Text = "Remove the line"
        '
        'FormPrevisions
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(815, 452)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormPrevisions"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Your monthly forecasts"
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.DGVRessources, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.PictureBoxCalculatrice, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        CType(Me.DGVDepenses, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStripR.ResumeLayout(False)
        Me.ContextMenuStripD.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents DGVRessources As System.Windows.Forms.DataGridView
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents LabelTotalDepenses As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents LabelTotalRessouces As System.Windows.Forms.Label
    Friend WithEvents ButtonRec As System.Windows.Forms.Button
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents DGVDepenses As System.Windows.Forms.DataGridView
    Friend WithEvents PictureBoxCalculatrice As System.Windows.Forms.PictureBox
    Friend WithEvents ContextMenuStripR As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents TSMenuItemRSupprimer As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents LabelSolde As System.Windows.Forms.Label
    Friend WithEvents ContextMenuStripD As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents TSMenuItemDSupprimer As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSMenuItemDTrier As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TSMenuItemRTrier As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripSeparator
End Class
