''' <summary>
''' Registration. ModuleLicence.Verification sets LabelUtilisations before showing this form, so
''' Load leaves that label alone. The name and serial are only stored here; Verification checks
''' them at the next start.
''' </summary>
Public Class FormLicence

    Private Sub FormLicence_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Unlike the other dialogs, Form1 stays enabled: Verification shows this window from
        ' Form1_Load at every start, and under Mono an owner disabled from there ignores every click
        ' once the window has closed.
        Me.Icon = Form1.Icon
        Me.Top = Form1.Top + Form1.Height / 2 - Me.Height / 2
        Me.Left = Form1.Left + Form1.Width / 2 - Me.Width / 2
    End Sub

    Private Sub ButtonEnregistrer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonEnregistrer.Click
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\AltaFen\" & Application.ProductName, "Name", Trim(TextBoxNom.Text), Microsoft.Win32.RegistryValueKind.String)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\AltaFen\" & Application.ProductName, "Serial", Trim(TextBoxSerial.Text), Microsoft.Win32.RegistryValueKind.String)
        Me.Close()
    End Sub

    Private Sub ButtonFermer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonFermer.Click
        Me.Close()
    End Sub

End Class
