Imports System.Drawing.Printing

''' <summary>
''' Prints a DataGridView page by page within the document's margins: the title, the column
''' headers in display order with the grid's widths (visible columns only), then as many rows as
''' fit. Each call draws one page and returns True while rows remain for the next one.
''' </summary>
Public Class DataGridViewPrinter
    Private ReadOnly Grille As DataGridView, Document As PrintDocument, CentrerSurPage, AvecTitre, AvecNumeroPage As Boolean
    Private ReadOnly Titre As String, PoliceTitre As Font, CouleurTitre As Color
    Private LigneSuivante, NumeroPage As Integer
    ' Page settings (hundredths of an inch) times k, and the grid's pixels (96 an inch) times kGrille,
    ' give lengths on the page.
    Private k, kGrille As Single

    Public Sub New(ByVal grille As DataGridView, ByVal document As PrintDocument, ByVal centrerSurPage As Boolean, ByVal avecTitre As Boolean,
                   ByVal titre As String, ByVal policeTitre As Font, ByVal couleurTitre As Color, ByVal avecNumeroPage As Boolean)
        Me.Grille = grille : Me.Document = document : Me.CentrerSurPage = centrerSurPage : Me.AvecTitre = avecTitre
        Me.Titre = titre : Me.PoliceTitre = policeTitre : Me.CouleurTitre = couleurTitre : Me.AvecNumeroPage = avecNumeroPage
    End Sub

    Public Function DrawDataGridView(ByVal g As Graphics) As Boolean
        ' Mono's printer pages place text in points, with fonts sized for 96 dots an inch, whatever
        ' the page unit: there, points scaled by 0.75 give text and lines one unit, 1/96 inch.
        Dim monoImprimante As Boolean = Not Document.PrintController.IsPreview AndAlso Type.GetType("Mono.Runtime") IsNot Nothing
        If monoImprimante Then
            g.PageUnit = GraphicsUnit.Point
            g.Transform = New Drawing2D.Matrix(0.75F, 0, 0, 0.75F, 0, 0)
        End If
        k = If(monoImprimante, 0.96F, 1.0F)
        kGrille = k * 100 / 96
        Dim reglage As PageSettings = Document.DefaultPageSettings, marges As Margins = reglage.Margins
        Dim page As New Size(If(reglage.Landscape, reglage.PaperSize.Height, reglage.PaperSize.Width), If(reglage.Landscape, reglage.PaperSize.Width, reglage.PaperSize.Height))
        Dim colonnes = Grille.Columns.Cast(Of DataGridViewColumn)().Where(Function(c) c.Visible).OrderBy(Function(c) c.DisplayIndex).ToList()
        Dim largeurPage As Single = page.Width * k, largeur As Single = colonnes.Sum(Function(c) c.Width) * kGrille
        Dim gauche As Single = If(CentrerSurPage, (largeurPage - largeur) / 2, marges.Left * k)
        Dim y As Single = marges.Top * k, bas As Single = (page.Height - marges.Bottom) * k
        Dim nbLignes As Integer = Grille.RowCount - If(Grille.AllowUserToAddRows, 1, 0)
        NumeroPage += 1

        If AvecTitre Then
            Dim taille As SizeF = g.MeasureString(Titre, PoliceTitre)
            Using pinceau As New SolidBrush(CouleurTitre)
                g.DrawString(Titre, PoliceTitre, pinceau, If(CentrerSurPage, (largeurPage - taille.Width) / 2, marges.Left * k), y)
            End Using
            y += taille.Height + 5
        End If
        If AvecNumeroPage Then
            Dim numero As String = "Page " & NumeroPage
            bas -= g.MeasureString(numero, Grille.Font).Height + 5
            g.DrawString(numero, Grille.Font, Brushes.Black, (largeurPage - g.MeasureString(numero, Grille.Font).Width) / 2, bas + 5)
        End If

        y += Cellule(g, colonnes, gauche, y, Grille.ColumnHeadersHeight * kGrille, Function(c) c.HeaderText, Function(c) c.HeaderCell.InheritedStyle)
        ' A row taller than the page still goes on a page of its own.
        Dim premiere As Boolean = True
        Do While LigneSuivante < nbLignes AndAlso (premiere OrElse y + Grille.Rows(LigneSuivante).Height * kGrille <= bas)
            Dim ligne As DataGridViewRow = Grille.Rows(LigneSuivante)
            y += Cellule(g, colonnes, gauche, y, ligne.Height * kGrille, Function(c) CStr(ligne.Cells(c.Index).FormattedValue), Function(c) ligne.Cells(c.Index).InheritedStyle)
            LigneSuivante += 1
            premiere = False
        Loop

        If LigneSuivante < nbLignes Then Return True
        ' Ready for the next printing of the same grid (a preview, then the print).
        LigneSuivante = 0 : NumeroPage = 0
        Return False
    End Function

    ' Draws one line of cells (headers or a row) and returns its height.
    Private Function Cellule(ByVal g As Graphics, ByVal colonnes As List(Of DataGridViewColumn), ByVal x As Single, ByVal y As Single, ByVal hauteur As Single,
                             ByVal texte As Func(Of DataGridViewColumn, String), ByVal style As Func(Of DataGridViewColumn, DataGridViewCellStyle)) As Single
        Using trait As New Pen(Grille.GridColor)
            For Each c As DataGridViewColumn In colonnes
                Dim s As DataGridViewCellStyle = style(c), zone As New RectangleF(x, y, c.Width * kGrille, hauteur)
                Using fond As New SolidBrush(s.BackColor), encre As New SolidBrush(s.ForeColor)
                    g.FillRectangle(fond, zone)
                    g.DrawString(texte(c), s.Font, encre, zone, New StringFormat With {.LineAlignment = StringAlignment.Center, .Trimming = StringTrimming.EllipsisCharacter})
                End Using
                g.DrawRectangle(trait, x, y, zone.Width, hauteur)
                x += zone.Width
            Next
        End Using
        Return hauteur
    End Function
End Class
