<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormOptions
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TextBoxDevise = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.NumericUpDownAnnee = New System.Windows.Forms.NumericUpDown()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.ButtonCouleurDepenses = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.ButtonCouleurVentilations = New System.Windows.Forms.Button()
        Me.LabelInfo = New System.Windows.Forms.Label()
        Me.ButtonOK = New System.Windows.Forms.Button()
        Me.ButtonAnnuler = New System.Windows.Forms.Button()
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog()
        CType(Me.NumericUpDownAnnee, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 17)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(88, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Currency symbol:"
        '
        'TextBoxDevise
        '
        Me.TextBoxDevise.Location = New System.Drawing.Point(230, 14)
        Me.TextBoxDevise.MaxLength = 5
        Me.TextBoxDevise.Name = "TextBoxDevise"
        Me.TextBoxDevise.Size = New System.Drawing.Size(60, 20)
        Me.TextBoxDevise.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 47)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(143, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "First year of the Year menu:"
        '
        'NumericUpDownAnnee
        '
        Me.NumericUpDownAnnee.Location = New System.Drawing.Point(230, 45)
        Me.NumericUpDownAnnee.Maximum = New Decimal(New Integer() {2011, 0, 0, 0})
        Me.NumericUpDownAnnee.Minimum = New Decimal(New Integer() {2011, 0, 0, 0})
        Me.NumericUpDownAnnee.Name = "NumericUpDownAnnee"
        Me.NumericUpDownAnnee.Size = New System.Drawing.Size(60, 20)
        Me.NumericUpDownAnnee.TabIndex = 3
        Me.NumericUpDownAnnee.Value = New Decimal(New Integer() {2011, 0, 0, 0})
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 80)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(160, 13)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Colour of the matched expenses:"
        '
        'ButtonCouleurDepenses
        '
        Me.ButtonCouleurDepenses.BackColor = System.Drawing.Color.PeachPuff
        Me.ButtonCouleurDepenses.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonCouleurDepenses.Location = New System.Drawing.Point(230, 75)
        Me.ButtonCouleurDepenses.Name = "ButtonCouleurDepenses"
        Me.ButtonCouleurDepenses.Size = New System.Drawing.Size(60, 23)
        Me.ButtonCouleurDepenses.TabIndex = 5
        Me.ButtonCouleurDepenses.UseVisualStyleBackColor = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(12, 112)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(170, 13)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Colour of the coming ventilations:"
        '
        'ButtonCouleurVentilations
        '
        Me.ButtonCouleurVentilations.BackColor = System.Drawing.Color.Gold
        Me.ButtonCouleurVentilations.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonCouleurVentilations.Location = New System.Drawing.Point(230, 107)
        Me.ButtonCouleurVentilations.Name = "ButtonCouleurVentilations"
        Me.ButtonCouleurVentilations.Size = New System.Drawing.Size(60, 23)
        Me.ButtonCouleurVentilations.TabIndex = 7
        Me.ButtonCouleurVentilations.UseVisualStyleBackColor = False
        '
        'LabelInfo
        '
        Me.LabelInfo.ForeColor = System.Drawing.Color.DarkRed
        Me.LabelInfo.Location = New System.Drawing.Point(12, 142)
        Me.LabelInfo.Name = "LabelInfo"
        Me.LabelInfo.Size = New System.Drawing.Size(278, 30)
        Me.LabelInfo.TabIndex = 8
        Me.LabelInfo.Text = "The currency and the first year apply at the next start of the program."
        '
        'ButtonOK
        '
        Me.ButtonOK.Location = New System.Drawing.Point(134, 180)
        Me.ButtonOK.Name = "ButtonOK"
        Me.ButtonOK.Size = New System.Drawing.Size(75, 25)
        Me.ButtonOK.TabIndex = 9
        Me.ButtonOK.Text = "OK"
        Me.ButtonOK.UseVisualStyleBackColor = True
        '
        'ButtonAnnuler
        '
        Me.ButtonAnnuler.Location = New System.Drawing.Point(215, 180)
        Me.ButtonAnnuler.Name = "ButtonAnnuler"
        Me.ButtonAnnuler.Size = New System.Drawing.Size(75, 25)
        Me.ButtonAnnuler.TabIndex = 10
        Me.ButtonAnnuler.Text = "Cancel"
        Me.ButtonAnnuler.UseVisualStyleBackColor = True
        '
        'ColorDialog1
        '
        Me.ColorDialog1.FullOpen = True
        '
        'FormOptions
        '
        Me.AcceptButton = Me.ButtonOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.ButtonAnnuler
        Me.ClientSize = New System.Drawing.Size(302, 217)
        Me.Controls.Add(Me.ButtonAnnuler)
        Me.Controls.Add(Me.ButtonOK)
        Me.Controls.Add(Me.LabelInfo)
        Me.Controls.Add(Me.ButtonCouleurVentilations)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.ButtonCouleurDepenses)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.NumericUpDownAnnee)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.TextBoxDevise)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormOptions"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Preferences"
        CType(Me.NumericUpDownAnnee, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TextBoxDevise As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownAnnee As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ButtonCouleurDepenses As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents ButtonCouleurVentilations As System.Windows.Forms.Button
    Friend WithEvents LabelInfo As System.Windows.Forms.Label
    Friend WithEvents ButtonOK As System.Windows.Forms.Button
    Friend WithEvents ButtonAnnuler As System.Windows.Forms.Button
    Friend WithEvents ColorDialog1 As System.Windows.Forms.ColorDialog

End Class
