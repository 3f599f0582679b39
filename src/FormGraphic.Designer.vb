<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormGraphic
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
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.LabelH10 = New System.Windows.Forms.Label()
        Me.LabelH9 = New System.Windows.Forms.Label()
        Me.LabelH8 = New System.Windows.Forms.Label()
        Me.LabelH7 = New System.Windows.Forms.Label()
        Me.LabelH6 = New System.Windows.Forms.Label()
        Me.LabelH5 = New System.Windows.Forms.Label()
        Me.LabelH4 = New System.Windows.Forms.Label()
        Me.LabelH3 = New System.Windows.Forms.Label()
        Me.LabelH2 = New System.Windows.Forms.Label()
        Me.LabelH1 = New System.Windows.Forms.Label()
        Me.LabelH0 = New System.Windows.Forms.Label()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.LabelSolde = New System.Windows.Forms.Label()
        Me.LabelDepenses = New System.Windows.Forms.Label()
        Me.LabelRessources = New System.Windows.Forms.Label()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Location = New System.Drawing.Point(486, 259)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(66, 13)
        Me.Label16.TabIndex = 63
        Me.Label16.Text = "For the year:"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Location = New System.Drawing.Point(333, 259)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(49, 13)
        Me.Label15.TabIndex = 62
        Me.Label15.Text = "Balance:"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Location = New System.Drawing.Point(177, 259)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(66, 13)
        Me.Label14.TabIndex = 61
        Me.Label14.Text = "Expenditure:"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Location = New System.Drawing.Point(15, 259)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(61, 13)
        Me.Label13.TabIndex = 60
        Me.Label13.Text = "Resources:"
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.Location = New System.Drawing.Point(53, 22)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(561, 200)
        Me.PictureBox1.TabIndex = 59
        Me.PictureBox1.TabStop = False
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.ForeColor = System.Drawing.Color.White
        Me.Label12.Location = New System.Drawing.Point(561, 228)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(36, 18)
        Me.Label12.TabIndex = 58
        Me.Label12.Text = "Dec."
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.ForeColor = System.Drawing.Color.White
        Me.Label11.Location = New System.Drawing.Point(515, 228)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(36, 18)
        Me.Label11.TabIndex = 57
        Me.Label11.Text = "Nov."
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.ForeColor = System.Drawing.Color.White
        Me.Label10.Location = New System.Drawing.Point(467, 228)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(36, 18)
        Me.Label10.TabIndex = 56
        Me.Label10.Text = "Oct."
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.ForeColor = System.Drawing.Color.White
        Me.Label9.Location = New System.Drawing.Point(423, 228)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(36, 18)
        Me.Label9.TabIndex = 55
        Me.Label9.Text = "Sep."
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.ForeColor = System.Drawing.Color.White
        Me.Label8.Location = New System.Drawing.Point(376, 228)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(36, 18)
        Me.Label8.TabIndex = 54
        Me.Label8.Text = "Aug."
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.ForeColor = System.Drawing.Color.White
        Me.Label7.Location = New System.Drawing.Point(330, 228)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(36, 18)
        Me.Label7.TabIndex = 53
        Me.Label7.Text = "July"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Location = New System.Drawing.Point(286, 228)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(36, 18)
        Me.Label6.TabIndex = 52
        Me.Label6.Text = "June"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(239, 228)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(36, 18)
        Me.Label5.TabIndex = 51
        Me.Label5.Text = "May"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(192, 228)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(36, 18)
        Me.Label4.TabIndex = 50
        Me.Label4.Text = "April"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(147, 228)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(39, 18)
        Me.Label3.TabIndex = 49
        Me.Label3.Text = "March"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(102, 228)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(36, 18)
        Me.Label2.TabIndex = 48
        Me.Label2.Text = "Feb."
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(53, 228)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(36, 18)
        Me.Label1.TabIndex = 47
        Me.Label1.Text = "Jan."
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabelH10
        '
        Me.LabelH10.BackColor = System.Drawing.Color.Transparent
        Me.LabelH10.ForeColor = System.Drawing.Color.White
        Me.LabelH10.Location = New System.Drawing.Point(7, 16)
        Me.LabelH10.Name = "LabelH10"
        Me.LabelH10.Size = New System.Drawing.Size(40, 18)
        Me.LabelH10.TabIndex = 46
        Me.LabelH10.Text = "0"
        Me.LabelH10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabelH9
        '
        Me.LabelH9.BackColor = System.Drawing.Color.Transparent
        Me.LabelH9.ForeColor = System.Drawing.Color.White
        Me.LabelH9.Location = New System.Drawing.Point(7, 35)
        Me.LabelH9.Name = "LabelH9"
        Me.LabelH9.Size = New System.Drawing.Size(40, 18)
        Me.LabelH9.TabIndex = 45
        Me.LabelH9.Text = "0"
        Me.LabelH9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabelH8
        '
        Me.LabelH8.BackColor = System.Drawing.Color.Transparent
        Me.LabelH8.ForeColor = System.Drawing.Color.White
        Me.LabelH8.Location = New System.Drawing.Point(7, 56)
        Me.LabelH8.Name = "LabelH8"
        Me.LabelH8.Size = New System.Drawing.Size(40, 18)
        Me.LabelH8.TabIndex = 44
        Me.LabelH8.Text = "0"
        Me.LabelH8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabelH7
        '
        Me.LabelH7.BackColor = System.Drawing.Color.Transparent
        Me.LabelH7.ForeColor = System.Drawing.Color.White
        Me.LabelH7.Location = New System.Drawing.Point(7, 75)
        Me.LabelH7.Name = "LabelH7"
        Me.LabelH7.Size = New System.Drawing.Size(40, 18)
        Me.LabelH7.TabIndex = 43
        Me.LabelH7.Text = "0"
        Me.LabelH7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabelH6
        '
        Me.LabelH6.BackColor = System.Drawing.Color.Transparent
        Me.LabelH6.ForeColor = System.Drawing.Color.White
        Me.LabelH6.Location = New System.Drawing.Point(7, 96)
        Me.LabelH6.Name = "LabelH6"
        Me.LabelH6.Size = New System.Drawing.Size(40, 18)
        Me.LabelH6.TabIndex = 42
        Me.LabelH6.Text = "0"
        Me.LabelH6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabelH5
        '
        Me.LabelH5.BackColor = System.Drawing.Color.Transparent
        Me.LabelH5.ForeColor = System.Drawing.Color.White
        Me.LabelH5.Location = New System.Drawing.Point(7, 115)
        Me.LabelH5.Name = "LabelH5"
        Me.LabelH5.Size = New System.Drawing.Size(40, 18)
        Me.LabelH5.TabIndex = 41
        Me.LabelH5.Text = "0"
        Me.LabelH5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabelH4
        '
        Me.LabelH4.BackColor = System.Drawing.Color.Transparent
        Me.LabelH4.ForeColor = System.Drawing.Color.White
        Me.LabelH4.Location = New System.Drawing.Point(7, 136)
        Me.LabelH4.Name = "LabelH4"
        Me.LabelH4.Size = New System.Drawing.Size(40, 18)
        Me.LabelH4.TabIndex = 40
        Me.LabelH4.Text = "0"
        Me.LabelH4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabelH3
        '
        Me.LabelH3.BackColor = System.Drawing.Color.Transparent
        Me.LabelH3.ForeColor = System.Drawing.Color.White
        Me.LabelH3.Location = New System.Drawing.Point(7, 155)
        Me.LabelH3.Name = "LabelH3"
        Me.LabelH3.Size = New System.Drawing.Size(40, 18)
        Me.LabelH3.TabIndex = 39
        Me.LabelH3.Text = "0"
        Me.LabelH3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabelH2
        '
        Me.LabelH2.BackColor = System.Drawing.Color.Transparent
        Me.LabelH2.ForeColor = System.Drawing.Color.White
        Me.LabelH2.Location = New System.Drawing.Point(7, 176)
        Me.LabelH2.Name = "LabelH2"
        Me.LabelH2.Size = New System.Drawing.Size(40, 18)
        Me.LabelH2.TabIndex = 38
        Me.LabelH2.Text = "0"
        Me.LabelH2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabelH1
        '
        Me.LabelH1.BackColor = System.Drawing.Color.Transparent
        Me.LabelH1.ForeColor = System.Drawing.Color.White
        Me.LabelH1.Location = New System.Drawing.Point(7, 195)
        Me.LabelH1.Name = "LabelH1"
        Me.LabelH1.Size = New System.Drawing.Size(40, 18)
        Me.LabelH1.TabIndex = 37
        Me.LabelH1.Text = "0"
        Me.LabelH1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabelH0
        '
        Me.LabelH0.BackColor = System.Drawing.Color.Transparent
        Me.LabelH0.ForeColor = System.Drawing.Color.White
        Me.LabelH0.Location = New System.Drawing.Point(7, 213)
        Me.LabelH0.Name = "LabelH0"
        Me.LabelH0.Size = New System.Drawing.Size(40, 18)
        Me.LabelH0.TabIndex = 36
        Me.LabelH0.Text = "0"
        Me.LabelH0.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ComboBox1
        '
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(558, 256)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(49, 21)
        Me.ComboBox1.TabIndex = 35
        '
        'LabelSolde
        '
        Me.LabelSolde.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LabelSolde.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelSolde.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSolde.Location = New System.Drawing.Point(388, 255)
        Me.LabelSolde.Name = "LabelSolde"
        Me.LabelSolde.Size = New System.Drawing.Size(70, 20)
        Me.LabelSolde.TabIndex = 34
        Me.LabelSolde.Text = "0,00 €"
        Me.LabelSolde.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabelDepenses
        '
        Me.LabelDepenses.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LabelDepenses.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelDepenses.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelDepenses.Location = New System.Drawing.Point(249, 255)
        Me.LabelDepenses.Name = "LabelDepenses"
        Me.LabelDepenses.Size = New System.Drawing.Size(70, 20)
        Me.LabelDepenses.TabIndex = 33
        Me.LabelDepenses.Text = "0,00 €"
        Me.LabelDepenses.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabelRessources
        '
        Me.LabelRessources.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LabelRessources.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelRessources.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelRessources.ForeColor = System.Drawing.Color.Black
        Me.LabelRessources.Location = New System.Drawing.Point(82, 255)
        Me.LabelRessources.Name = "LabelRessources"
        Me.LabelRessources.Size = New System.Drawing.Size(70, 20)
        Me.LabelRessources.TabIndex = 32
        Me.LabelRessources.Text = "0,00 €"
        Me.LabelRessources.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'FormGraphic
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.SystemColors.ControlDark
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ClientSize = New System.Drawing.Size(620, 285)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.LabelH10)
        Me.Controls.Add(Me.LabelH9)
        Me.Controls.Add(Me.LabelH8)
        Me.Controls.Add(Me.LabelH7)
        Me.Controls.Add(Me.LabelH6)
        Me.Controls.Add(Me.LabelH5)
        Me.Controls.Add(Me.LabelH4)
        Me.Controls.Add(Me.LabelH3)
        Me.Controls.Add(Me.LabelH2)
        Me.Controls.Add(Me.LabelH1)
        Me.Controls.Add(Me.LabelH0)
        Me.Controls.Add(Me.ComboBox1)
        Me.Controls.Add(Me.LabelSolde)
        Me.Controls.Add(Me.LabelDepenses)
        Me.Controls.Add(Me.LabelRessources)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormGraphic"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "FormGraphic"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents LabelH10 As System.Windows.Forms.Label
    Friend WithEvents LabelH9 As System.Windows.Forms.Label
    Friend WithEvents LabelH8 As System.Windows.Forms.Label
    Friend WithEvents LabelH7 As System.Windows.Forms.Label
    Friend WithEvents LabelH6 As System.Windows.Forms.Label
    Friend WithEvents LabelH5 As System.Windows.Forms.Label
    Friend WithEvents LabelH4 As System.Windows.Forms.Label
    Friend WithEvents LabelH3 As System.Windows.Forms.Label
    Friend WithEvents LabelH2 As System.Windows.Forms.Label
    Friend WithEvents LabelH1 As System.Windows.Forms.Label
    Friend WithEvents LabelH0 As System.Windows.Forms.Label
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents LabelSolde As System.Windows.Forms.Label
    Friend WithEvents LabelDepenses As System.Windows.Forms.Label
    Friend WithEvents LabelRessources As System.Windows.Forms.Label
End Class
