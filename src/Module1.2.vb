Module Module1

    Public Devise$
    Public Mois%
    Public Annee%

    ''' <summary>
    ''' Right-aligns each caption label against its total label in both forms: the caption's right
    ''' edge lands on the total's left edge.
    ''' </summary>
    Sub EmapgementLabels()
        With Form1
            .LabelDepToT.Left = .LabelTotalDepenses.Left - .LabelDepToT.Width
            .LabelResToT.Left = .LabelTotalRessouces.Left - .LabelResToT.Width
        End With
        With FormPrevisions
            .LabelDepToT.Left = .LabelTotalDepenses.Left - .LabelDepToT.Width
            .LabelResToT.Left = .LabelTotalRessouces.Left - .LabelResToT.Width
        End With
    End Sub

    Sub Solde()
        ' Val only accepts '.' as the decimal separator, so commas are swapped first. Val stops at
        ' the first non-numeric character, so a trailing " €" is ignored.
        Dim Montant# = Val(Replace(Form1.LabelTotalRessouces.Text, ",", "."))
        Dim Montant1# = Val(Replace(Form1.LabelTotalDepenses.Text, ",", "."))
        ' A dollar sign goes before the number. Any other currency goes after it, separated by a
        ' space.
        If Devise = "$" Then
            Form1.LabelTotal.Text = Format((Montant - Montant1), Devise & "0.00")
        Else
            Form1.LabelTotal.Text = Format((Montant - Montant1), "0.00" & " " & Devise)
        End If

        If Montant - Montant1 < 0 Then
            Form1.LabelTotal.ForeColor = Color.Red
        Else
            Form1.LabelTotal.ForeColor = Color.Green
        End If
    End Sub


End Module
