''' <summary>
''' Popup shown by Form1_Load when the future-withdrawals total is not zero. It does not disable
''' Form1; Form1_Move keeps it at the same offset from the main window.
''' </summary>
Public Class FormInfobulle

    Private Sub FormInfobulle_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Same offset as in Form1_Move.
        Me.Left = Form1.Left + 50
        Me.Top = Form1.Top + 410

        LabelMessage.Text = "Total future withdrawals: " & PrelementsAvenir & vbNewLine & "(click to close)"

        ' Form1_Load reads Wav after showing this form: "Infobulle" alone plays Infobulle.wav,
        ' "CaisseInfobulle" (after ventilations were applied) plays "Infobulle & Caisse.wav".
        Wav += "Infobulle"
    End Sub

    Private Sub FormInfobulle_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Click, LabelMessage.Click
        Me.Close()
    End Sub

End Class
