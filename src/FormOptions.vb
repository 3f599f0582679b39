''' <summary>
''' Preferences kept in Budget.ini: OPTIONS/Devise, OPTIONS/Annee, COULEURS/Depenses and
''' COULEURS/Ventilations. Only Form1_Load reads the currency and the first year, so those two
''' apply at the next start; the colours are read each time the grids are coloured.
''' </summary>
Public Class FormOptions

    Private Sub FormOptions_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Form1 stays disabled while this window is open and is enabled again in FormClosing.
        Form1.Enabled = False
        Me.Icon = Form1.Icon
        Me.Top = Form1.Top + Form1.Height / 2 - Me.Height / 2
        Me.Left = Form1.Left + Form1.Width / 2 - Me.Width / 2

        ' Shows the stored values with the same fallbacks as the code that reads them.
        TextBoxDevise.Text = GetValue("OPTIONS", "Devise", "")
        If TextBoxDevise.Text = "" Then TextBoxDevise.Text = "$"

        Dim Premiere As Integer = Val(GetValue("OPTIONS", "Annee", ""))
        If Premiere < 2011 Or Premiere > Now.Year Then Premiere = 2011
        NumericUpDownAnnee.Maximum = Now.Year
        NumericUpDownAnnee.Value = Premiere

        ButtonCouleurDepenses.BackColor = LireCouleur("Depenses", Color.PeachPuff)
        ButtonCouleurVentilations.BackColor = LireCouleur("Ventilations", Color.Gold)
    End Sub

    Private Sub FormOptions_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Form1.Enabled = True
    End Sub

    ''' <summary>
    ''' Reads an ARGB integer under COULEURS as Colorie does; 0 or a missing key gives the default
    ''' colour.
    ''' </summary>
    Private Function LireCouleur(ByVal Cle As String, ByVal Defaut As Color) As Color
        Dim Valeur As Long = Val(GetValue("COULEURS", Cle, ""))
        If Valeur = 0 Then Return Defaut
        Return Color.FromArgb(Valeur)
    End Function

    Private Sub ButtonCouleur_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonCouleurDepenses.Click, ButtonCouleurVentilations.Click
        Dim Bouton As Button = CType(sender, Button)
        ColorDialog1.Color = Bouton.BackColor
        If ColorDialog1.ShowDialog(Me) = DialogResult.OK Then
            Bouton.BackColor = ColorDialog1.Color
        End If
    End Sub

    Private Sub ButtonOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonOK.Click
        ' An empty currency is stored empty, which Form1_Load reads as "$".
        SetValue("OPTIONS", "Devise", Trim(TextBoxDevise.Text), "")
        SetValue("OPTIONS", "Annee", CStr(NumericUpDownAnnee.Value), "")
        SetValue("COULEURS", "Depenses", CStr(ButtonCouleurDepenses.BackColor.ToArgb), "")
        SetValue("COULEURS", "Ventilations", CStr(ButtonCouleurVentilations.BackColor.ToArgb), "")

        Me.Close()
    End Sub

    Private Sub ButtonAnnuler_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonAnnuler.Click
        Me.Close()
    End Sub

End Class
