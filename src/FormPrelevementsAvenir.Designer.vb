<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormPrelevementsAvenir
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
        Me.DataGridViewAvenir = New System.Windows.Forms.DataGridView()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.LabelTotal = New System.Windows.Forms.Label()
        Me.ButtonRec = New System.Windows.Forms.Button()
        CType(Me.DataGridViewAvenir, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DataGridViewAvenir
        '
        Me.DataGridViewAvenir.BackgroundColor = System.Drawing.Color.White
        Me.DataGridViewAvenir.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridViewAvenir.Location = New System.Drawing.Point(12, 12)
        Me.DataGridViewAvenir.Name = "DataGridViewAvenir"
        Me.DataGridViewAvenir.Size = New System.Drawing.Size(640, 320)
        Me.DataGridViewAvenir.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 347)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(136, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Total future withdrawals:"
        '
        'LabelTotal
        '
        Me.LabelTotal.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelTotal.ForeColor = System.Drawing.Color.Blue
        Me.LabelTotal.Location = New System.Drawing.Point(154, 345)
        Me.LabelTotal.Name = "LabelTotal"
        Me.LabelTotal.Size = New System.Drawing.Size(100, 17)
        Me.LabelTotal.TabIndex = 2
        Me.LabelTotal.Text = "0.00"
        Me.LabelTotal.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ButtonRec
        '
        Me.ButtonRec.Enabled = False
        Me.ButtonRec.Location = New System.Drawing.Point(577, 341)
        Me.ButtonRec.Name = "ButtonRec"
        Me.ButtonRec.Size = New System.Drawing.Size(75, 25)
        Me.ButtonRec.TabIndex = 3
        Me.ButtonRec.Text = "Save"
        Me.ButtonRec.UseVisualStyleBackColor = True
        '
        'FormPrelevementsAvenir
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(664, 378)
        Me.Controls.Add(Me.ButtonRec)
        Me.Controls.Add(Me.LabelTotal)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.DataGridViewAvenir)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormPrelevementsAvenir"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Future withdrawals"
        CType(Me.DataGridViewAvenir, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents DataGridViewAvenir As System.Windows.Forms.DataGridView
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents LabelTotal As System.Windows.Forms.Label
    Friend WithEvents ButtonRec As System.Windows.Forms.Button

End Class
