<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormApropos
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormApropos))
        Me.LabelCopyright = New System.Windows.Forms.Label()
        Me.LabelSiteWeb = New System.Windows.Forms.Label()
        Me.LabelInfos = New System.Windows.Forms.Label()
        Me.LabelVersion = New System.Windows.Forms.Label()
        Me.LabelName = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.LabelUtilisateur = New System.Windows.Forms.Label()
        Me.LabelStatut = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'LabelCopyright
        '
        Me.LabelCopyright.AutoSize = True
        Me.LabelCopyright.BackColor = System.Drawing.Color.Transparent
        Me.LabelCopyright.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelCopyright.ForeColor = System.Drawing.Color.White
        Me.LabelCopyright.Location = New System.Drawing.Point(21, 304)
        Me.LabelCopyright.Name = "LabelCopyright"
        Me.LabelCopyright.Size = New System.Drawing.Size(188, 15)
        Me.LabelCopyright.TabIndex = 0
        Me.LabelCopyright.Text = "© 2003 - 2015 Copyright AltaFen"
        '
        'LabelSiteWeb
        '
        Me.LabelSiteWeb.AutoSize = True
        Me.LabelSiteWeb.BackColor = System.Drawing.Color.Transparent
        Me.LabelSiteWeb.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LabelSiteWeb.Font = New System.Drawing.Font("Arial", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSiteWeb.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LabelSiteWeb.Location = New System.Drawing.Point(171, 280)
        Me.LabelSiteWeb.Name = "LabelSiteWeb"
        Me.LabelSiteWeb.Size = New System.Drawing.Size(126, 15)
        Me.LabelSiteWeb.TabIndex = 1
        Me.LabelSiteWeb.Text = "http://www.altafen.example"
        '
        'LabelInfos
        '
        Me.LabelInfos.BackColor = System.Drawing.Color.Transparent
        Me.LabelInfos.ForeColor = System.Drawing.Color.Yellow
        Me.LabelInfos.Location = New System.Drawing.Point(21, 220)
        Me.LabelInfos.Name = "LabelInfos"
        Me.LabelInfos.Size = New System.Drawing.Size(426, 35)
        Me.LabelInfos.TabIndex = 2
        Me.LabelInfos.Text = "Infos..."
        '
        'LabelVersion
        '
        Me.LabelVersion.AutoSize = True
        Me.LabelVersion.BackColor = System.Drawing.Color.Transparent
        Me.LabelVersion.Font = New System.Drawing.Font("Times New Roman", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelVersion.ForeColor = System.Drawing.Color.Red
        Me.LabelVersion.Location = New System.Drawing.Point(260, 171)
        Me.LabelVersion.Name = "LabelVersion"
        Me.LabelVersion.Size = New System.Drawing.Size(187, 31)
        Me.LabelVersion.TabIndex = 3
        Me.LabelVersion.Text = "Version  0.0.0.0"
        '
        'LabelName
        '
        Me.LabelName.AutoSize = True
        Me.LabelName.BackColor = System.Drawing.Color.Transparent
        Me.LabelName.Font = New System.Drawing.Font("Times New Roman", 24.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelName.Location = New System.Drawing.Point(168, 133)
        Me.LabelName.Name = "LabelName"
        Me.LabelName.Size = New System.Drawing.Size(122, 36)
        Me.LabelName.TabIndex = 4
        Me.LabelName.Text = "Logiciel"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(21, 255)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(76, 15)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "Licensed to:"
        '
        'LabelUtilisateur
        '
        Me.LabelUtilisateur.AutoSize = True
        Me.LabelUtilisateur.BackColor = System.Drawing.Color.Transparent
        Me.LabelUtilisateur.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelUtilisateur.ForeColor = System.Drawing.Color.Lime
        Me.LabelUtilisateur.Location = New System.Drawing.Point(95, 255)
        Me.LabelUtilisateur.Name = "LabelUtilisateur"
        Me.LabelUtilisateur.Size = New System.Drawing.Size(14, 15)
        Me.LabelUtilisateur.TabIndex = 6
        Me.LabelUtilisateur.Text = "#"
        '
        'LabelStatut
        '
        Me.LabelStatut.BackColor = System.Drawing.Color.Transparent
        Me.LabelStatut.Font = New System.Drawing.Font("Times New Roman", 18.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelStatut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LabelStatut.Location = New System.Drawing.Point(174, 96)
        Me.LabelStatut.Name = "LabelStatut"
        Me.LabelStatut.Size = New System.Drawing.Size(273, 36)
        Me.LabelStatut.TabIndex = 7
        Me.LabelStatut.Text = "Statut"
        Me.LabelStatut.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'FormApropos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = New System.Drawing.Size(469, 330)
        Me.Controls.Add(Me.LabelStatut)
        Me.Controls.Add(Me.LabelUtilisateur)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.LabelSiteWeb)
        Me.Controls.Add(Me.LabelName)
        Me.Controls.Add(Me.LabelVersion)
        Me.Controls.Add(Me.LabelInfos)
        Me.Controls.Add(Me.LabelCopyright)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormApropos"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "About..."
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LabelCopyright As System.Windows.Forms.Label
    Friend WithEvents LabelSiteWeb As System.Windows.Forms.Label
    Friend WithEvents LabelInfos As System.Windows.Forms.Label
    Friend WithEvents LabelVersion As System.Windows.Forms.Label
    Friend WithEvents LabelName As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents LabelUtilisateur As System.Windows.Forms.Label
    Friend WithEvents LabelStatut As System.Windows.Forms.Label

End Class
