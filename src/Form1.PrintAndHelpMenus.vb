Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "Variables au niveau du Formulaire"
    ' Pour l'impression.
#End Region

#Region "Procedures"

    '==================================================================== APERCU
    Private Sub TSMenuItemApercuD_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TSMenuItemApercuD.Click

        Dim I As Integer

        ' Calcul du nombre de pages.
        LimitePage = 0
        ' These are form-level fields shared by every print and preview, so they are reset before
        ' each job to keep it from starting with the previous job's values.
        Page = 1
        TotalPages = 0
        ' The loop body runs at least once, so TotalPages is at least 1 even when the grid has no
        ' rows. With 25 rows and NouvellePage giving 10: I = 10, 20, 30, so 3 pages.
        Do
            I = I + NouvellePage
            TotalPages = TotalPages + 1
        Loop Until I > DGVDepenses.RowCount - 1

        ' False on the D items and True on the DR items; the intro pairs the DR variants with
        ' printing income as well.
        PrintRessources = False

        With PrintPreviewDialog1
            .WindowState = FormWindowState.Maximized
            .Document = PrintDocument1
            ' Mono's preview keeps whatever controller the document holds, so it is set each time.
            PrintDocument1.PrintController = New Printing.PreviewPrintController
            .ShowDialog()
        End With

        Exit Sub

    End Sub

    '==================================================================== APERCU
    Private Sub TSMenuItemApercuDR_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TSMenuItemApercuDR.Click

        Dim I As Integer = 0

        ' Calcul du nombre de pages.
        LimitePage = 0
        Page = 1
        TotalPages = 0
        Do
            I = I + NouvellePage
            TotalPages = TotalPages + 1
        Loop Until I > DGVDepenses.RowCount - 1
        ' Income that would run past the footer under the last page's rows takes a page of its own.
        If 190 + (DGVDepenses.RowCount - (TotalPages - 1) * NouvellePage + DGVRessources.RowCount) * 25 > 1100 Then TotalPages = TotalPages + 1

        PrintRessources = True

        With PrintPreviewDialog1
            .WindowState = FormWindowState.Maximized
            .Document = PrintDocument1
            ' Mono's preview keeps whatever controller the document holds, so it is set each time.
            PrintDocument1.PrintController = New Printing.PreviewPrintController
            .ShowDialog()
        End With

        Exit Sub

    End Sub

    '==================================================================== IMPRIMER
    Private Sub TSMenuItemPrintD_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TSMenuItemPrintD.Click

        Dim I As Integer

        ' Calcul du nombre de pages.
        LimitePage = 0
        Page = 1
        TotalPages = 0
        Do
            I = I + NouvellePage
            TotalPages = TotalPages + 1
        Loop Until I > DGVDepenses.RowCount - 1

        PrintRessources = False

        With PrintDialog1
            .Document = PrintDocument1
            ' Portrait is forced before each dialog, so a landscape choice from an earlier job is
            ' not carried over.
            .Document.DefaultPageSettings.Landscape = False
            ' Only OK prints; Cancel leaves the job unprinted.
            If (.ShowDialog() = Windows.Forms.DialogResult.OK) Then
                .Document.PrintController = New Printing.StandardPrintController
                .Document.Print()
            End If
        End With

        Exit Sub

    End Sub

    '==================================================================== IMPRIMER
    Private Sub TSMenuItemPrintDR_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TSMenuItemPrintDR.Click

        Dim I As Integer

        ' Calcul du nombre de pages.
        LimitePage = 0
        Page = 1
        TotalPages = 0
        Do
            I = I + NouvellePage
            TotalPages = TotalPages + 1
        Loop Until I > DGVDepenses.RowCount - 1
        ' Income that would run past the footer under the last page's rows takes a page of its own.
        If 190 + (DGVDepenses.RowCount - (TotalPages - 1) * NouvellePage + DGVRessources.RowCount) * 25 > 1100 Then TotalPages = TotalPages + 1

        PrintRessources = True

        With PrintDialog1
            .Document = PrintDocument1
            .Document.DefaultPageSettings.Landscape = False
            If (.ShowDialog() = Windows.Forms.DialogResult.OK) Then
                .Document.PrintController = New Printing.StandardPrintController
                .Document.Print()
            End If
        End With

        Exit Sub

    End Sub

    '=========================================================================== NBR
    Private Sub TSMenuItemNbrLignes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSMenuItemNbrLignes.Click

        ' Show(Me) opens the form modeless and owned by this form, so this menu handler does not
        ' wait for it.
        FormImpression.Show(Me)

        Exit Sub

    End Sub

    '======================================================================== AFFICHE L'AIDE
    Private Sub TSMenuItemAideFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSMenuItemAideFile.Click

        ' Ouvrir opens the file with the system's program; a missing file or no program to start
        ' raises an exception, which is shown as a message instead.
        Try
            Ouvrir(Application.StartupPath & "\Aide.pdf")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation)
        End Try

        Exit Sub

    End Sub

    '======================================================================== AFFICHE LE SITE WEB
    Private Sub TSMenuItemSiteWeb_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSMenuItemSiteWeb.Click

        ' Le Web
        Ouvrir(SiteWeb)

        Exit Sub

    End Sub

    '======================================================================== AFFICHE L'HISTORIQUE
    Private Sub TSMenuItemHistorique_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSMenuItemHistorique.Click

        Try
            Ouvrir(Application.StartupPath & "\Historique.txt")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation)
        End Try

        Exit Sub

    End Sub


    '======================================================================= AFFICHE LA FORM D'ENREGISTREMENT
    Private Sub TSMenuItemEnregistrement_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSMenuItemEnregistrement.Click

        FormLicence.Show(Me)

        Exit Sub

    End Sub

    '======================================================================= AFFICHE LA FORM A PROPOS
    Private Sub TSMenuItemApropos_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TSMenuItemApropos.Click

        FormApropos.Show(Me)

        Exit Sub

    End Sub

    '======================================================================= MISE A JOUR
    Private Sub TSMenuItemUpToDate_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TSMenuItemUpToDate.Click

        ' The False argument is passed to MiseAJour as is.
        MiseAJour(False)

        Exit Sub

    End Sub

#End Region

End Class
