''' <summary>
''' Shows an about box centred over Form1, which stays disabled until the box closes. Labels show
''' PrName, a registered status chosen by whether PrName is empty, and the product name and version;
''' the web label opens SiteWeb through Ouvrir.
''' </summary>
Public Class FormApropos

    Private Sub FormApropos_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Bloque la form à propos sur la mère
        Form1.Enabled = False
        ' Centres on Form1: a 600-high Form1 at Top 100 and a 200-high box give Top 100 + 300 -
        ' 100 = 300.
        Me.Top = CInt(Form1.Top + (Form1.Height / 2) - (Me.Height / 2))
        Me.Left = CInt(Form1.Left + (Form1.Width / 2) - (Me.Width / 2))

        ' Icone
        Me.Icon = Form1.Icon

        'Utilisateur et sont statut
        LabelUtilisateur.Text = PrName
        If Not PrName = "" Then
            LabelStatut.Text = "Registered user"
        Else
            LabelStatut.Text = "Unregistered user"
        End If

        LabelName.Text = Application.ProductName
        LabelVersion.Text = "Version " & Application.ProductVersion
        LabelInfos.Text = "Thank you for using my software. If you have questions, you can contact me on the site below. You will find other programs and possible updates."

        Exit Sub

    End Sub

    '======================================================================================= CLOSING
    Private Sub FormApropos_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' Undoes the Enabled = False from the load handler; without it Form1 stays locked.
        Form1.Enabled = True
        Exit Sub
    End Sub


    Private Sub LabelSiteWeb_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelSiteWeb.Click
        Ouvrir(SiteWeb)
        Exit Sub
    End Sub
End Class
