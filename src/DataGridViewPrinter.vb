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

    Public Sub New(ByVal grille As DataGridView, ByVal document As PrintDocument, ByVal centrerSurPage As Boolean, ByVal avecTitre As Boolean,
                   ByVal titre As String, ByVal policeTitre As Font, ByVal couleurTitre As Color, ByVal avecNumeroPage As Boolean)
        Me.Grille = grille : Me.Document = document : Me.CentrerSurPage = centrerSurPage : Me.AvecTitre = avecTitre
        Me.Titre = titre : Me.PoliceTitre = policeTitre : Me.CouleurTitre = couleurTitre : Me.AvecNumeroPage = avecNumeroPage
    End Sub

    Public Function DrawDataGridView(ByVal g As Graphics) As Boolean
        Dim page As Rectangle = Document.DefaultPageSettings.Bounds, marges As Margins = Document.DefaultPageSettings.Margins
        Dim colonnes = Grille.Columns.Cast(Of DataGridViewColumn)().Where(Function(c) c.Visible).OrderBy(Function(c) c.DisplayIndex).ToList()
        Dim largeur As Integer = colonnes.Sum(Function(c) c.Width)
        Dim gauche As Single = If(CentrerSurPage, (page.Width - largeur) / 2.0F, marges.Left)
        Dim y As Single = marges.Top, bas As Single = page.Height - marges.Bottom
        Dim nbLignes As Integer = Grille.RowCount - If(Grille.AllowUserToAddRows, 1, 0)
        NumeroPage += 1

        If AvecTitre Then
            Dim taille As SizeF = g.MeasureString(Titre, PoliceTitre)
            Using pinceau As New SolidBrush(CouleurTitre)
                g.DrawString(Titre, PoliceTitre, pinceau, If(CentrerSurPage, (page.Width - taille.Width) / 2, marges.Left), y)
            End Using
            y += taille.Height + 5
        End If
        If AvecNumeroPage Then
            Dim numero As String = "Page " & NumeroPage
            bas -= g.MeasureString(numero, Grille.Font).Height + 5
            g.DrawString(numero, Grille.Font, Brushes.Black, (page.Width - g.MeasureString(numero, Grille.Font).Width) / 2, bas + 5)
        End If

        y += Cellule(g, colonnes, gauche, y, Grille.ColumnHeadersHeight, Function(c) c.HeaderText, Function(c) c.HeaderCell.InheritedStyle)
        ' A row taller than the page still goes on a page of its own.
        Dim premiere As Boolean = True
        Do While LigneSuivante < nbLignes AndAlso (premiere OrElse y + Grille.Rows(LigneSuivante).Height <= bas)
            Dim ligne As DataGridViewRow = Grille.Rows(LigneSuivante)
            y += Cellule(g, colonnes, gauche, y, ligne.Height, Function(c) CStr(ligne.Cells(c.Index).FormattedValue), Function(c) ligne.Cells(c.Index).InheritedStyle)
            LigneSuivante += 1
            premiere = False
        Loop

        If LigneSuivante < nbLignes Then Return True
        ' Ready for the next printing of the same grid (a preview, then the print).
        LigneSuivante = 0 : NumeroPage = 0
        Return False
    End Function

    ' Draws one line of cells (headers or a row) and returns its height.
    Private Function Cellule(ByVal g As Graphics, ByVal colonnes As List(Of DataGridViewColumn), ByVal x As Single, ByVal y As Single, ByVal hauteur As Integer,
                             ByVal texte As Func(Of DataGridViewColumn, String), ByVal style As Func(Of DataGridViewColumn, DataGridViewCellStyle)) As Integer
        Using trait As New Pen(Grille.GridColor)
            For Each c As DataGridViewColumn In colonnes
                Dim s As DataGridViewCellStyle = style(c), zone As New RectangleF(x, y, c.Width, hauteur)
                Using fond As New SolidBrush(s.BackColor), encre As New SolidBrush(s.ForeColor)
                    g.FillRectangle(fond, zone)
                    g.DrawString(texte(c), s.Font, encre, zone, New StringFormat With {.LineAlignment = StringAlignment.Center, .Trimming = StringTrimming.EllipsisCharacter})
                End Using
                g.DrawRectangle(trait, x, y, c.Width, hauteur)
                x += c.Width
            Next
        End Using
        Return hauteur
    End Function
End Class
