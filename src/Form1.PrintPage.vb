Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs once per printed page. The form fields LimitePage, Page, NouvellePage, TotalPages and
    ''' PrintRessources carry the state from one page to the next, so each call redraws the headings
    ''' and resumes the expense rows where the last page stopped.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, _
      ByVal e As System.Drawing.Printing.PrintPageEventArgs) _
      Handles PrintDocument1.PrintPage

        Dim Mois As String = ""
        Dim i As Integer
        Dim h As Integer
        Dim offset As Integer = 0
        Dim LineOffset As Integer = 0
        Dim Count As Integer = 0

        Dim intLabelWidth As Integer

        ' The printable width, taken once; Mono leaves PrintableArea empty, so there the page's own
        ' width stands in for it.
        Dim LargeurImprimable As Integer = PrintDocument1.DefaultPageSettings.PrintableArea.Width
        If LargeurImprimable = 0 Then LargeurImprimable = e.PageBounds.Width

        Count = 0


        ' A single StringFormat is shared by every DrawString below, so each call sets both
        ' alignments again rather than relying on the previous ones.
        Dim Format As New StringFormat

        e.Graphics.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias

        ' The chosen month and year are the drop-down items that carry an Image. If several items
        ' have one, the last wins. If none has one, that part of the title stays empty.
        For i = 0 To TSMenuItemMois.DropDownItems.Count - 1
            If TSMenuItemMois.DropDownItems(i).Image IsNot Nothing Then
                Mois = TSMenuItemMois.DropDownItems(i).Text
            End If
        Next
        For i = 0 To TSMenuItemAnnee.DropDownItems.Count - 1
            If TSMenuItemAnnee.DropDownItems(i).Image IsNot Nothing Then
                Mois = Mois & " " & TSMenuItemAnnee.DropDownItems(i).Text
            End If
        Next

        LabelTmp.Text = "Budget for " & Mois
        LabelTmp.Font = New Font("Times New Roman", 18, FontStyle.Bold, GraphicsUnit.Point)

        'affiche le nom du mois et l'année etc....'
        Dim rect = New Rectangle(0, 30, LargeurImprimable, LabelTmp.Height)
        ' Print coordinates are in hundredths of an inch by default, so the title is centred
        ' across the full printable width, 30 units (0.3 in) down the page.
        Format.Alignment = StringAlignment.Center
        Format.LineAlignment = StringAlignment.Center
        e.Graphics.DrawString(LabelTmp.Text, LabelTmp.Font, Brushes.Green, rect, Format)

        LabelTmp.Text = "Expenditures:"
        LabelTmp.Font = New Font("Arial", 14, FontStyle.Bold, GraphicsUnit.Point)

        'affiche le titre : Expenditures'
        rect = New Rectangle(50, 65, LargeurImprimable, LabelTmp.Height)
        Format.Alignment = StringAlignment.Near
        Format.LineAlignment = StringAlignment.Center
        e.Graphics.DrawString(LabelTmp.Text, LabelTmp.Font, Brushes.Red, rect, Format)

        'affiche la ligne horizontal
        e.Graphics.DrawLine(Pens.Black, 50, 90, LargeurImprimable - 50, 90)

        LabelTmp.Text = "Dates"
        LabelTmp.Font = New Font("Arial", 12, FontStyle.Bold, GraphicsUnit.Point)

        'affiche le titre : Dates' en bleu fonce gras
        rect = New Rectangle(54, 95, LargeurImprimable, LabelTmp.Height)
        Format.Alignment = StringAlignment.Near
        Format.LineAlignment = StringAlignment.Center
        e.Graphics.DrawString(LabelTmp.Text, LabelTmp.Font, Brushes.MediumBlue, rect, Format)


        LabelTmp.Text = "Wording"
        LabelTmp.Font = New Font("Arial", 12, FontStyle.Bold, GraphicsUnit.Point)

        'affiche le titre : wording' en bleu fonce gras
        rect = New Rectangle(0, 95, LargeurImprimable, LabelTmp.Height)
        Format.Alignment = StringAlignment.Center
        Format.LineAlignment = StringAlignment.Center
        e.Graphics.DrawString(LabelTmp.Text, LabelTmp.Font, Brushes.MediumBlue, rect, Format)

        LabelTmp.Text = "Amount"
        ' This width is read while the label still has the 12 pt bold heading font. It fixes where
        ' the amount column's left rule sits: the printable width minus (width + 62).
        intLabelWidth = LabelTmp.Width
        LabelTmp.Font = New Font("Arial", 12, FontStyle.Bold, GraphicsUnit.Point)

        'affiche le titre : montant' en bleu fonce gras
        rect = New Rectangle(0, 95, LargeurImprimable - 56, LabelTmp.Height)
        Format.Alignment = StringAlignment.Far
        Format.LineAlignment = StringAlignment.Center
        e.Graphics.DrawString(LabelTmp.Text, LabelTmp.Font, Brushes.MediumBlue, rect, Format)

        'affiche la ligne horizontal
        e.Graphics.DrawLine(Pens.Black, 50, 117, LargeurImprimable - 50, 117)

        ' The first row starts 5 units below the heading rule drawn at 117.
        Count = 122

        ' Starts at LimitePage rather than 0, so a continuation page picks up after the last row
        ' printed on the previous page.
        For h = LimitePage To DGVDepenses.RowCount - 1
            ' The grid's blank new row is where the Total line goes. Without a new row, no expense
            ' total is printed.
            If DGVDepenses.Rows(h).IsNewRow = False Then
                LabelTmp.Text = DGVDepenses(0, h).Value
                LabelTmp.Font = New Font("Arial", 12, FontStyle.Regular, GraphicsUnit.Point)

                'affiche les depenses'
                rect = New Rectangle(64, Count, LargeurImprimable, LabelTmp.Height)
                Format.Alignment = StringAlignment.Near
                Format.LineAlignment = StringAlignment.Center
                e.Graphics.DrawString(LabelTmp.Text, LabelTmp.Font, Brushes.Brown, rect, Format)

                LabelTmp.Text = DGVDepenses(1, h).Value
                LabelTmp.Font = New Font("Arial", 12, FontStyle.Regular, GraphicsUnit.Point)

                'affiche les libelle'
                rect = New Rectangle(112, Count, LargeurImprimable, LabelTmp.Height)
                Format.Alignment = StringAlignment.Near
                Format.LineAlignment = StringAlignment.Center
                e.Graphics.DrawString(LabelTmp.Text, LabelTmp.Font, Brushes.Green, rect, Format)

                LabelTmp.Text = DGVDepenses(2, h).Value
                LabelTmp.Font = New Font("Arial", 12, FontStyle.Regular, GraphicsUnit.Point)

                'affiche les montant des depenses'
                rect = New Rectangle(0, Count, LargeurImprimable - 54, LabelTmp.Height)
                Format.Alignment = StringAlignment.Far
                Format.LineAlignment = StringAlignment.Center
                e.Graphics.DrawString(LabelTmp.Text, LabelTmp.Font, Brushes.Blue, rect, Format)

                'affiche la ligne horizontal
                e.Graphics.DrawLine(Pens.Black, 50, (Count + 20), LargeurImprimable - 50, Count + 20)
                'affiche le libelle : total'
            Else
                LabelTmp.Text = "Total"
                LabelTmp.Font = New Font("Arial", 12, FontStyle.Regular, GraphicsUnit.Point)

                'affiche le texte : total''
                rect = New Rectangle(64, Count, LargeurImprimable, LabelTmp.Height)
                Format.Alignment = StringAlignment.Near
                Format.LineAlignment = StringAlignment.Center
                e.Graphics.DrawString(LabelTmp.Text, LabelTmp.Font, Brushes.Black, rect, Format)

                LabelTmp.Text = LabelTotalDepenses.Text
                LabelTmp.Font = New Font("Arial", 12, FontStyle.Regular, GraphicsUnit.Point)

                'affiche le montant total pour les depenses''
                rect = New Rectangle(0, Count, LargeurImprimable - 54, LabelTmp.Height)
                Format.Alignment = StringAlignment.Far
                Format.LineAlignment = StringAlignment.Center
                e.Graphics.DrawString(LabelTmp.Text, LabelTmp.Font, Brushes.Red, rect, Format)

                'affiche la ligne horizontal
                e.Graphics.DrawLine(Pens.Black, 50, (Count + 20), LargeurImprimable - 50, Count + 20)
                'affiche le libelle : total'
            End If
            ' Each row is 25 units tall, and its underline sits at Count + 20.
            Count = Count + 25
            offset += 1
            ' offset counts the rows on this page, the Total row included. When it reaches
            ' NouvellePage and rows remain, the page is closed and they go to the next call.
            If offset = NouvellePage And h < DGVDepenses.RowCount - 1 Then

                'affiche les lingnes verticals
                e.Graphics.DrawLine(Pens.Black, 50, 90, 50, Count - 5)
                e.Graphics.DrawLine(Pens.Black, 108, 90, 108, Count - 5)
                e.Graphics.DrawLine(Pens.Black, LargeurImprimable - (intLabelWidth + 62), 90, LargeurImprimable - (intLabelWidth + 62), Count - 5)
                e.Graphics.DrawLine(Pens.Black, LargeurImprimable - 50, 90, LargeurImprimable - 50, Count - 5)

                LabelTmp.Text = "Software Budjet : http://www.budjet-app.example"
                LabelTmp.Font = New Font("Arial", 12, FontStyle.Regular, GraphicsUnit.Point)

                'affiche le text du site dans le coin gauche de la page
                rect = New Rectangle(50, 1100, LargeurImprimable, LabelTmp.Height)
                Format.Alignment = StringAlignment.Near
                Format.LineAlignment = StringAlignment.Center
                e.Graphics.DrawString(LabelTmp.Text, LabelTmp.Font, Brushes.Black, rect, Format)

                'affiche le numero de la page
                LabelTmp.Text = "Page " & Page & "/" & TotalPages
                LabelTmp.Font = New Font("Arial", 12, FontStyle.Regular, GraphicsUnit.Point)

                'affiche le numero de la page dans le coin droit
                rect = New Rectangle(0, 1100, LargeurImprimable - 50, LabelTmp.Height)
                Format.Alignment = StringAlignment.Far
                Format.LineAlignment = StringAlignment.Center
                e.Graphics.DrawString(LabelTmp.Text, LabelTmp.Font, Brushes.Black, rect, Format)

                Page = Page + 1
                ' Setting HasMorePages makes the print system call this handler again for another
                ' page.
                e.HasMorePages = True
                ' LimitePage is advanced before leaving, so the next page begins with the
                ' following row.
                LimitePage = LimitePage + 1
                Exit Sub
            Else
                LimitePage = LimitePage + 1
            End If
        Next

        'affiche les lingnes verticals
        e.Graphics.DrawLine(Pens.Black, 50, 90, 50, Count - 5)
        ' The date rule stops at Count - 30, one row short, so the Total label can span the date
        ' and label columns.
        e.Graphics.DrawLine(Pens.Black, 108, 90, 108, Count - 30)
        e.Graphics.DrawLine(Pens.Black, LargeurImprimable - (intLabelWidth + 62), 90, LargeurImprimable - (intLabelWidth + 62), Count - 5)
        e.Graphics.DrawLine(Pens.Black, LargeurImprimable - 50, 90, LargeurImprimable - 50, Count - 5)

        ' Income is drawn under the last expense rows, unless its rows, which are not counted
        ' against NouvellePage, would run past the footer at 1100: then it goes on the next page,
        ' where no expense row is left.
        Dim RessourcesSuivantes As Boolean = PrintRessources And offset > 0 And Count + 68 + DGVRessources.RowCount * 25 > 1100
        If PrintRessources = True And Not RessourcesSuivantes Then

            LabelTmp.Text = "Resources:"
            LabelTmp.Font = New Font("Arial", 14, FontStyle.Bold, GraphicsUnit.Point)

            'affiche le titre : Ressources'
            rect = New Rectangle(50, (Count + 10), LargeurImprimable, LabelTmp.Height)
            Format.Alignment = StringAlignment.Near
            Format.LineAlignment = StringAlignment.Center
            e.Graphics.DrawString(LabelTmp.Text, LabelTmp.Font, Brushes.Red, rect, Format)

            'affiche la ligne du haut'
            e.Graphics.DrawLine(Pens.Black, 50, (Count + 33), LargeurImprimable - 50, Count + 33)

            LabelTmp.Text = "Wording"
            LabelTmp.Font = New Font("Arial", 12, FontStyle.Bold, GraphicsUnit.Point)

            'affiche le texte wording pour les ressources'
            rect = New Rectangle(54, (Count + 40), LargeurImprimable, LabelTmp.Height)
            Format.Alignment = StringAlignment.Near
            Format.LineAlignment = StringAlignment.Center
            e.Graphics.DrawString(LabelTmp.Text, LabelTmp.Font, Brushes.MediumBlue, rect, Format)

            LabelTmp.Text = "Amount"
            LabelTmp.Font = New Font("Arial", 12, FontStyle.Bold, GraphicsUnit.Point)

            'affiche le texte amount pour les ressources'
            rect = New Rectangle(0, (Count + 40), LargeurImprimable - 56, LabelTmp.Height)
            Format.Alignment = StringAlignment.Far
            Format.LineAlignment = StringAlignment.Center
            e.Graphics.DrawString(LabelTmp.Text, LabelTmp.Font, Brushes.MediumBlue, rect, Format)

            'affiche la ligne du bas'
            e.Graphics.DrawLine(Pens.Black, 50, Count + 62, LargeurImprimable - 50, Count + 62)

            ' Count moves to the lower heading rule. The first income row starts 6 units below it.
            Count = Count + 62
            LineOffset = Count + 6

            For i = 0 To DGVRessources.RowCount - 1
                If DGVRessources.Rows(i).IsNewRow = False Then
                    LabelTmp.Text = DGVRessources(0, i).Value
                    LabelTmp.Font = New Font("Arial", 12, FontStyle.Regular, GraphicsUnit.Point)

                    'affiche les libelle'
                    rect = New Rectangle(64, LineOffset, LargeurImprimable, LabelTmp.Height)
                    Format.Alignment = StringAlignment.Near
                    Format.LineAlignment = StringAlignment.Center
                    e.Graphics.DrawString(LabelTmp.Text, LabelTmp.Font, Brushes.Green, rect, Format)

                    LabelTmp.Text = DGVRessources(1, i).Value
                    LabelTmp.Font = New Font("Arial", 12, FontStyle.Regular, GraphicsUnit.Point)

                    'affiche les montant des ressources'
                    rect = New Rectangle(0, LineOffset, LargeurImprimable - 54, LabelTmp.Height)
                    Format.Alignment = StringAlignment.Far
                    Format.LineAlignment = StringAlignment.Center
                    e.Graphics.DrawString(LabelTmp.Text, LabelTmp.Font, Brushes.Blue, rect, Format)

                    'affiche la ligne horizontal
                    e.Graphics.DrawLine(Pens.Black, 50, (LineOffset + 20), LargeurImprimable - 50, LineOffset + 20)
                Else
                    LabelTmp.Text = "Total"
                    LabelTmp.Font = New Font("Arial", 12, FontStyle.Regular, GraphicsUnit.Point)

                    'affiche le texte : total''
                    rect = New Rectangle(64, LineOffset, LargeurImprimable, LabelTmp.Height)
                    Format.Alignment = StringAlignment.Near
                    Format.LineAlignment = StringAlignment.Center
                    e.Graphics.DrawString(LabelTmp.Text, LabelTmp.Font, Brushes.Black, rect, Format)

                    LabelTmp.Text = LabelTotalRessouces.Text
                    LabelTmp.Font = New Font("Arial", 12, FontStyle.Regular, GraphicsUnit.Point)

                    'affiche le montant total pour les ressources''
                    rect = New Rectangle(0, LineOffset, LargeurImprimable - 54, LabelTmp.Height)
                    Format.Alignment = StringAlignment.Far
                    Format.LineAlignment = StringAlignment.Center
                    e.Graphics.DrawString(LabelTmp.Text, LabelTmp.Font, Brushes.Red, rect, Format)

                    'affiche la ligne horizontal
                    e.Graphics.DrawLine(Pens.Black, 50, (LineOffset + 20), LargeurImprimable - 50, LineOffset + 20)
                End If
                ' Same 25-unit row pitch as the expenses.
                LineOffset = LineOffset + 25
            Next

            'affiche les lignes verticals
            e.Graphics.DrawLine(Pens.Black, 50, (Count - 29), 50, LineOffset - 5)
            e.Graphics.DrawLine(Pens.Black, LargeurImprimable - (intLabelWidth + 62), Count - 29, LargeurImprimable - (intLabelWidth + 62), LineOffset - 5)
            e.Graphics.DrawLine(Pens.Black, LargeurImprimable - 50, Count - 29, LargeurImprimable - 50, LineOffset - 5)
        End If

        ' The last page gets the same footer and page number as continued pages.
        LabelTmp.Text = "Software Budjet : http://www.budjet-app.example"
        LabelTmp.Font = New Font("Arial", 12, FontStyle.Regular, GraphicsUnit.Point)

        'affiche le text du site dans le coin gauche de la page
        rect = New Rectangle(50, 1100, LargeurImprimable, LabelTmp.Height)
        Format.Alignment = StringAlignment.Near
        Format.LineAlignment = StringAlignment.Center
        e.Graphics.DrawString(LabelTmp.Text, LabelTmp.Font, Brushes.Black, rect, Format)

        'affiche le numero de la page
        LabelTmp.Text = "Page " & Page & "/" & TotalPages
        LabelTmp.Font = New Font("Arial", 12, FontStyle.Regular, GraphicsUnit.Point)

        'affiche le numero de la page dans le coin droit
        rect = New Rectangle(0, 1100, LargeurImprimable - 50, LabelTmp.Height)
        Format.Alignment = StringAlignment.Far
        Format.LineAlignment = StringAlignment.Center
        e.Graphics.DrawString(LabelTmp.Text, LabelTmp.Font, Brushes.Black, rect, Format)

        If RessourcesSuivantes Then
            Page = Page + 1
            e.HasMorePages = True
        End If

    End Sub

End Class
