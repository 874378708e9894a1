Imports System.Globalization.CultureInfo

Imports Excel = Microsoft.Office.Interop.Excel      'Important d'avoir ces 2 lignes, voir rubrique pour cÃ´tÃ© VB
Imports System.Threading 'pour création de thread


Public Class historique

    ''' <summary>
    ''' Closing the form saves pending edits. A failed save does not cancel the close.
    ''' </summary>
    Private Sub historique_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        EnregistrerEnregistrement()
    End Sub
    Private Sub historique_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' This must run before Fill, or Fill would use whatever connection the adapter already
        ' had.
        Me.HistoriqueTableAdapter.Connection.ConnectionString = Form1.CNXSTRING
        Me.HistoriqueTableAdapter.Fill(Me.HistoriqueDataSet.Historique)
        Me.DataGridView1.Columns("Id").Visible = False

    End Sub

    Private Sub BindingNavigatorAddNewItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BindingNavigatorAddNewItem.Click
        NouvelEnregistrement()

    End Sub

    Private Sub NouvelEnregistrement()
        Me.HistoriqueBindingSource.AddNew()
        ' Mono's AddNew stays on the current row: go to the new one, as .NET does.
        Me.HistoriqueBindingSource.MoveLast()

    End Sub

    Private Sub EnregistrerToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EnregistrerToolStripButton.Click
        EnregistrerEnregistrement()
    End Sub

    Private Sub BindingNavigatorDeleteItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BindingNavigatorDeleteItem.Click
        Dim message As String

        If Me.DataGridView1.RowCount > 0 Then
            message = "Désirez-vous supprimer la ligne sélectionnée ?"
            If MessageBox.Show(message, "Confirmation", MessageBoxButtons.OKCancel, MessageBoxIcon.Question) = DialogResult.OK Then
                Try
                    'Avec suppression totale
                    Me.HistoriqueBindingSource.RemoveCurrent()
                    Me.Validate()
                    Me.HistoriqueBindingSource.EndEdit()
                    Me.HistoriqueTableAdapter.Update(Me.HistoriqueDataSet.Historique)
                Catch ex As Exception
                    MsgBox("Impossible d'enregistrer : " & ex.Message)
                End Try
            End If
        Else
            MsgBox("Aucune ligne à supprimer")
        End If


    End Sub
    ''' <summary>
    ''' Validate commits the cell being edited and EndEdit commits the pending row. Both must run
    ''' before Update, or the last change is not written. The Fill afterwards reloads the table so
    ''' rows carry the Ids the database assigned. ClearBeforeFill is True, so the reload replaces
    ''' rows rather than appending them. A failed save is shown and the reload skipped, so the edits
    ''' stay in the grid; a failed reload is ignored.
    ''' </summary>
    Private Sub EnregistrerEnregistrement()
        ' mis 2 fois ici pour avoir la 2eme fois les ID automatique de la base (il y a des times qui changent par rapport Ã  la grille, je sais pas pourquoi 
        Try
            ' Enregistrement de la dataset dans la database
            ' Mono's Validate does nothing: the cell being edited is committed here. A text it
            ' refuses (already said) is dropped, or the reload below would refuse it again.
            If Not Me.DataGridView1.EndEdit() Then Me.DataGridView1.CancelEdit()
            Me.Validate()
            Me.HistoriqueBindingSource.EndEdit()
            Me.HistoriqueTableAdapter.Update(Me.HistoriqueDataSet.Historique)


        Catch ex As Exception
            MsgBox("Impossible d'enregistrer : " & ex.Message)
            Exit Sub
        End Try

        ' Si n'est pas placé ici toute les fenetres ouvertes par ex Ã  coté de   cette zone (avant ou apres) efface ces additions avec les nouveaux ID !!
        Try
            Me.HistoriqueTableAdapter.Fill(Me.HistoriqueDataSet.Historique)
            Me.HistoriqueTableAdapter.Dispose()

        Catch ex As Exception
            ' ignorer l'erreur (car Ã  ce stade c'est normal : impression normale)
        End Try

    End Sub

    Private Sub historique_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' Keeps the grid's bottom edge 40 pixels and its right edge 15 pixels inside the form's
        ' outer size, which includes the border and title bar.
        DataGridView1.Height = Me.Height - DataGridView1.Top - 40
        DataGridView1.Width = Me.Width - DataGridView1.Left - 15

    End Sub

    Private Sub ToolStripButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton3.Click
        Dim reponse As DialogResult
        If Me.DataGridView1.RowCount > 0 Then
            reponse = MessageBox.Show("Etes-vous sûr de vouloir effacer le tableau complet ?", "PURGER LE TABLEAU COMPLET", MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2, CType(0, MessageBoxOptions), False)
            ' No is also the default button. With an empty grid the purge runs without asking.
            If reponse = DialogResult.No Then Exit Sub
        End If

        Me.HistoriqueTableAdapter.DeleteHistorique()
        ' Reloads so the grid shows the table as it stands after the purge.
        Me.HistoriqueTableAdapter.Fill(Me.HistoriqueDataSet.Historique)
        Me.HistoriqueTableAdapter.Dispose()
        MsgBox("tableau effacé avec succès")


    End Sub

    Private Sub export_excel()
        Dim appExcel As Excel.Application
        Dim classeur As Excel.Workbook
        Dim feuille As Excel.Worksheet
        Dim i As Integer
        Dim j As Integer
        Dim ja As Integer
        Dim valeur As String
        Dim colId As Integer

        ' The thread stays en-US for the whole Excel session. Every exit path below sets it to
        ' fr-FR, whatever culture it had before.
        Thread.CurrentThread.CurrentCulture = CreateSpecificCulture("en-US")

        Try
            appExcel = New Excel.ApplicationClass
        Catch ex As Exception
            Thread.CurrentThread.CurrentCulture = CreateSpecificCulture("fr-FR")
            MsgBox("Cette fonction nécessite Excel." & vbCrLf & "Vérifiez que cette application est correctement installée.")
            Exit Sub
        End Try
        Try
            appExcel.Visible = True
            ' on ajoute une nouvelle feuille
            classeur = appExcel.Workbooks.Add
            feuille = CType(classeur.ActiveSheet, Excel.Worksheet)
            'entetes
            ja = 0

            ' Walks display positions 1 to Count-1, so headers come out in the order the user
            ' sees, with position 0 left out.
            For i = 1 To DataGridView1.Columns.Count - 1
                colId = OrdreChamp(i)
                feuille.Cells.Item(1, ja + 1).Value = Me.DataGridView1.Columns(colId).HeaderText
                feuille.Cells.Item(1, ja + 1).font.bold = True
                ja += 1
            Next
            feuille.Columns.AutoFit()

            ' Enregistrements
            feuille.Rows(2, Type.Missing).select()
            For i = 0 To DataGridView1.Rows.Count - 1
                ja = 0
                For j = 1 To DataGridView1.Columns.Count - 1
                    colId = OrdreChamp(j)
                    ' ToString and Convert.ToDateTime both use the current thread culture, so the
                    ' date round trip holds whichever culture is active. A cell that does not
                    ' parse is written empty.
                    valeur = DataGridView1.Item(colId, i).Value.ToString
                    ' Index 1 is the Date column, bound to DateC. It is rewritten as dd/MM/yyyy.
                    If colId = 1 Then
                        Try
                            Dim momentADate As DateTime
                            momentADate = Convert.ToDateTime(valeur)
                            valeur = momentADate.ToString("dd/MM/yyyy")
                        Catch ex As Exception
                            valeur = ""
                        End Try

                    End If

                    ' Excel cells are 1-based and row 1 holds the headers, so grid row 0 lands on
                    ' sheet row 2.
                    feuille.Cells.Item(i + 2, ja + 1).value = valeur
                    ja += 1
                Next
            Next
            feuille.Columns.AutoFit()


            appExcel.Visible = True
            ' UserControl True leaves Excel running for the user once this method's references go
            ' away.
            appExcel.UserControl = True
        Catch ex As Exception
        End Try
        Thread.CurrentThread.CurrentCulture = CreateSpecificCulture("fr-FR")
    End Sub

    ''' <summary>
    ''' Maps a display position to the index of the column shown there, since users may reorder
    ''' columns. The search starts at 1, so the Id column is never returned, and 0 comes back when
    ''' no column has that position. Example: if Montant (index 2) is dragged to position 1,
    ''' OrdreChamp(1) returns 2.
    ''' </summary>
    Public Function OrdreChamp(ByVal numColonne As Integer) As Integer
        'Retourne le numéro de la colonne pointée
        Dim colonne As Integer = 0
        For i = 1 To Me.DataGridView1.ColumnCount - 1
            If Me.DataGridView1.Columns(i).DisplayIndex = numColonne Then
                colonne = i
                Exit For
            End If
        Next
        Return colonne
    End Function

    Private Sub Export_OpenOffice()
        Dim documentCalc, bureau, gestionnaireServices As Object
        Dim i, j As Integer
        Dim ja As Integer
        Dim valeur As String
        Dim colID As Integer
        ' A bound of -1 gives a zero-length array, the empty property list passed to
        ' loadComponentFromURL.
        Dim m_args(-1) As Object
        Dim classname = "com.sun.star.frame.Desktop"
        Try
            gestionnaireServices = CreateObject("com.sun.star.ServiceManager")
            bureau = gestionnaireServices.createInstance(classname)
            ' private:factory/scalc with target _blank opens a new empty Calc document in its own
            ' frame.
            documentCalc = bureau.loadComponentFromURL("private:factory/scalc", "_blank", 0, m_args)

        Catch ex As Exception
            MsgBox("Cette fonction nécessite OpenOffice Calc." & vbCrLf & "Vérifiez que cette application est correctement installée.")
            Exit Sub
        End Try
        Try
            Dim sheet = documentCalc.getsheets.getbyindex(0)

            'entetes
            ja = 0
            For i = 1 To DataGridView1.Columns.Count - 1
                colID = OrdreChamp(i)
                sheet.getCellByPosition(ja, 0).SetString(DataGridView1.Columns(colID).HeaderText) 'arial 10  par defaut
                sheet.getCellByPosition(ja, 0).CharWeight = 150   'sans ce paramètre on a du gras verticaux, du 150 au lieu de 100 pour avoir du gras
                ja += 1
            Next


            ' Enregistrements
            For i = 0 To DataGridView1.Rows.Count - 1
                ja = 0
                For j = 1 To DataGridView1.Columns.Count - 1
                    colID = OrdreChamp(j)
                    valeur = DataGridView1.Item(colID, i).Value.ToString
                    If colID = 1 Then
                        Try
                            Dim momentADate As DateTime
                            momentADate = Convert.ToDateTime(valeur)
                            valeur = momentADate.ToString("dd/MM/yyyy")
                        Catch ex As Exception
                            valeur = ""
                        End Try

                    End If

                    ' Calc positions are zero-based (column, row) with headers on row 0, so grid
                    ' row 0 lands on row 1.
                    sheet.getCellByPosition(ja, i + 1).SetString(valeur)
                    ja += 1

                Next
            Next

        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Excel is tried first. The OpenOffice service manager is tried only when creating Excel
    ''' fails. The probe instance is not the one that gets filled, because export_excel creates its
    ''' own.
    ''' </summary>
    Private Sub ToolStripButton1_ButtonClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.ButtonClick
        Dim avecExcel As Boolean = False
        Dim avecOpenOffice As Boolean = False

        Thread.CurrentThread.CurrentCulture = CreateSpecificCulture("en-US")
        Try
            Dim ExcelApp As New Excel.ApplicationClass
            avecExcel = True
        Catch ex As Exception
            'pas excel, (ou japon, arab : besoin de HKCU compatible driver)
            Dim bureau, gestionnaireServices As Object
            Dim classname = "com.sun.star.frame.Desktop"
            Try
                gestionnaireServices = CreateObject("com.sun.star.ServiceManager")
                bureau = gestionnaireServices.createInstance(classname)
                avecOpenOffice = True
            Catch exx As Exception
                Thread.CurrentThread.CurrentCulture = CreateSpecificCulture("fr-FR")
                MsgBox("Cette fonction nécessite excel ou OpenOffice Calc.")
                Exit Sub
            End Try
        End Try

        If avecExcel = True Then
            export_excel()
        ElseIf avecOpenOffice = True Then
            Export_OpenOffice()

        End If

        Thread.CurrentThread.CurrentCulture = CreateSpecificCulture("fr-FR")
    End Sub

    Private Sub ExporterVersOpenOfficeCalcToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExporterVersOpenOfficeCalcToolStripMenuItem.Click
        Export_OpenOffice()
    End Sub

    Private Sub ExporterVersExcelToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExporterVersExcelToolStripMenuItem.Click
        export_excel()
    End Sub

    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click


    End Sub

#Region " Methodes liées avec l'aperçu "

    Dim MyDataGridViewPrinter As DataGridViewPrinter

    Private Sub MyPrintDocument_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles MyPrintDocument.PrintPage
        ' DrawDataGridView returns True while rows remain. Setting HasMorePages makes PrintPage
        ' fire again for the next page.
        Dim more As Boolean = MyDataGridViewPrinter.DrawDataGridView(e.Graphics)
        If more = True Then e.HasMorePages = True

    End Sub

    ''' <summary>
    ''' Returns False when the printer dialog is cancelled, so callers print nothing.
    ''' </summary>
    Private Function SetupThePrinting() As Boolean
        Dim MyPrintDialog As PrintDialog = New PrintDialog
        MyPrintDialog.AllowCurrentPage = False
        MyPrintDialog.AllowPrintToFile = False
        MyPrintDialog.AllowSelection = False
        MyPrintDialog.AllowSomePages = False
        MyPrintDialog.PrintToFile = False
        MyPrintDialog.ShowHelp = False
        MyPrintDialog.ShowNetwork = False

        If MyPrintDialog.ShowDialog <> DialogResult.OK Then Return False

        MyPrintDocument.DocumentName = "Historique des chèques imprimés"
        MyPrintDocument.PrinterSettings = MyPrintDialog.PrinterSettings
        MyPrintDocument.DefaultPageSettings = MyPrintDialog.PrinterSettings.DefaultPageSettings
        ' Margins are in hundredths of an inch, 40 on each side.
        MyPrintDocument.DefaultPageSettings.Margins = New System.Drawing.Printing.Margins(40, 40, 40, 40)

        ' Définition de la classe DataGridViewPrinter
        MyDataGridViewPrinter = New DataGridViewPrinter(DataGridView1, MyPrintDocument, True, True, "Historique des chèques imprimés", New Font("Tahoma", 16, FontStyle.Bold, GraphicsUnit.Point), Color.Black, True)
        'Pour paraméter le tableau à l'impression
        '1 - Le DataGridView
        '2 - Le document à imprimer
        '3 - Indique si le format du DataGridView est conservé (RowsHeight, ColumnsWidth, ColumnsDisplayIndex, ...)
        '4 - Indique si le style des lignes est conservé (Background, ForeColor, Font, ...)
        '5 - Texte affiché dans l'entête de page
        '6 - Définition de la police de l'entête de page
        '7 - Définition de la couleur de l'entête de page
        '8 - Indique si l'on affiche ou non le numéro de page
        Return True

    End Function

    ''' <summary>
    ''' Preview skips the printer dialog and uses the document's current printer settings.
    ''' </summary>
    Private Sub AperçuAvantImpressionToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AperçuAvantImpressionToolStripMenuItem.Click

        MyPrintDocument.DocumentName = "Historique des chèques imprimés"
        MyPrintDocument.DefaultPageSettings.Margins = New System.Drawing.Printing.Margins(40, 40, 40, 40)

        ' Définition de la classe DataGridViewPrinter
        MyDataGridViewPrinter = New DataGridViewPrinter(DataGridView1, MyPrintDocument, True, True, "Historique des chèques imprimés", New Font("Tahoma", 16, FontStyle.Bold, GraphicsUnit.Point), Color.Black, True)
        'Pour paraméter le tableau à l'impression
        '1 - Le DataGridView
        '2 - Le document à imprimer
        '3 - Indique si le format du DataGridView est conservé (RowsHeight, ColumnsWidth, ColumnsDisplayIndex, ...)
        '4 - Indique si le style des lignes est conservé (Background, ForeColor, Font, ...)
        '5 - Texte affiché dans l'entête de page
        '6 - Définition de la police de l'entête de page
        '7 - Définition de la couleur de l'entête de page
        '8 - Indique si l'on affiche ou non le numéro de page


        Dim MyPrintPreviewDialog As PrintPreviewDialog = New PrintPreviewDialog

        MyPrintPreviewDialog.Height = 600
        MyPrintPreviewDialog.Width = 850
        MyPrintPreviewDialog.Document = MyPrintDocument
        MyPrintPreviewDialog.PrintPreviewControl.Zoom = 1
        MyPrintPreviewDialog.ShowIcon = False
        MyPrintPreviewDialog.ShowDialog()
        ' Mono leaves the preview's controller on the document: print to the printer again.
        MyPrintDocument.PrintController = New System.Drawing.Printing.StandardPrintController
    End Sub
    Private Sub ToolStripButton2_ButtonClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.ButtonClick

        If SetupThePrinting() Then MyPrintDocument.Print()
        ' permet de sélectionner d'abbord l'imprimante
        'puis démarre l'impression
    End Sub

    Private Sub ImprimerToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImprimerToolStripMenuItem.Click
        If SetupThePrinting() Then MyPrintDocument.Print()
        ' permet de sélectionner d'abbord l'imprimante
        'puis démarre l'impression

    End Sub


#End Region

    Private Sub DataGridView1_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick

    End Sub

    Private Sub DataGridView1_CellValidating(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellValidatingEventArgs) Handles DataGridView1.CellValidating

        ' Column 1 is the date. An empty cell is accepted, and anything IsDate rejects keeps the
        ' user in the cell.
        If e.ColumnIndex = 1 Then
            If e.FormattedValue.ToString().Length > 0 Then

                If IsDate(e.FormattedValue) = False Then
                    MsgBox("Date non valide")
                    e.Cancel = True
                End If
            End If

        End If

    End Sub

    ' Mono's grid parses the typed text into the Date column before CellValidating, and a text
    ' that is no date ends here instead; the user stays in the cell.
    Private Sub DataGridView1_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles DataGridView1.DataError
        If e.ColumnIndex = 1 Then MsgBox("Date non valide")
    End Sub

    ' Mono's grid reads an emptied date as 01/01/0001: it stays empty, as CellValidating accepts.
    Private Sub DataGridView1_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellEndEdit
        If e.ColumnIndex = 1 AndAlso Date.MinValue.Equals(DataGridView1.Item(1, e.RowIndex).Value) Then DataGridView1.Item(1, e.RowIndex).Value = DBNull.Value
    End Sub

    Private Sub DataGridView1_RowLeave(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.RowLeave


    End Sub

    Private Sub ToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton.Click
        Help.ShowHelp(Me, "aide-Chèque-Express.chm", HelpNavigator.Topic, "html/Historique.htm")

    End Sub


End Class
