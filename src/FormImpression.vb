''' <summary>
''' Number of lines per printed page: Module1.NouvellePage, stored as OPTIONS/NouvellePages.
''' </summary>
Public Class FormImpression

    Private Sub FormImpression_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Form1 stays disabled while this window is open and is enabled again in FormClosing.
        Form1.Enabled = False
        Me.Icon = Form1.Icon
        Me.Top = Form1.Top + Form1.Height / 2 - Me.Height / 2
        Me.Left = Form1.Left + Form1.Width / 2 - Me.Width / 2

        ' Form1_Load keeps NouvellePage between 1 and 37, the range of the control.
        NumericUpDownLignes.Value = NouvellePage
    End Sub

    Private Sub FormImpression_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Form1.Enabled = True
    End Sub

    Private Sub ButtonOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonOK.Click
        NouvellePage = CInt(NumericUpDownLignes.Value)
        SetValue("OPTIONS", "NouvellePages", CStr(NouvellePage), "")
        Me.Close()
    End Sub

    Private Sub ButtonAnnuler_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonAnnuler.Click
        Me.Close()
    End Sub

End Class
