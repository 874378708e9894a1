Public Class HistoriqueTests

    ' Form1 up (its Load makes the user's history database), n cheques recorded, the window open.
    Private Function Fenetre(n As Integer) As historique
        Dim f = Ui.Main()
        For i = 1 To n
            f.EnregistrerHistoriqueCheque(i & ",00", "Payé " & i, "Mémo " & i)
        Next
        Dim h As New historique
        h.Show()
        Ui.Pump(300)
        Return h
    End Function

    ' Closed, so that no window is left for Mono's finalizers, which fail on a closed display.
    <TearDown> Public Sub Ferme()
        ' ToList copies the forms first, because closing one removes it from OpenForms and would
        ' change the collection during the loop.
        For Each h In Application.OpenForms.OfType(Of historique)().ToList()
            h.Close()
        Next
    End Sub

    Private Function Ligne(h As historique, i As Integer) As String
        ' Columns 2, 3 and 4 hold amount, payee and memo, as the expected texts show; column 0 is
        ' the Id and column 1 the date.
        Return String.Join("|", From c In {2, 3, 4} Select CStr(h.DataGridView1.Item(c, i).Value))
    End Function

    <Test> Public Sub PrintedChequeAddsItsRow()
        Dim f = Ui.Main()
        f.TextChiffre.Text = "125,50"
        f.ComboOrdre.Text = "Jean Tremblay"
        f.ComboMemo.Text = "Loyer janvier"
        Ui.Printed(Sub() f.Button4.PerformClick())
        Dim h = Fenetre(0)
        Assert.AreEqual(1, h.DataGridView1.RowCount)
        Assert.AreEqual("125,50|Jean Tremblay|Loyer janvier", Ligne(h, 0))
        ' The printed cheque's row carries the day it was printed.
        Assert.AreEqual(Today, CDate(h.DataGridView1.Item(1, 0).Value))
    End Sub

    <Test> Public Sub WindowLoadsDeletesAndPurges()
        Dim h = Fenetre(3)
        Assert.AreEqual(3, h.DataGridView1.RowCount)
        Assert.IsFalse(h.DataGridView1.Columns("Id").Visible)
        ' Position 1 is the second of the three rows, "2,00", which the next assertion finds gone.
        h.HistoriqueBindingSource.Position = 1
        h.BindingNavigatorDeleteItem.PerformClick()
        Assert.AreEqual("1,00|Payé 1|Mémo 1 3,00|Payé 3|Mémo 3", Ligne(h, 0) & " " & Ligne(h, 1))
        Ui.Answers.Enqueue(DialogResult.No)
        h.ToolStripButton3.PerformClick()
        Assert.AreEqual(2, h.DataGridView1.RowCount, "No keeps the rows")
        Ui.Answers.Enqueue(DialogResult.Yes)
        h.ToolStripButton3.PerformClick()
        h.BindingNavigatorDeleteItem.PerformClick()
        StringAssert.EndsWith("Aucune ligne à supprimer", Ui.Dialogs.Last())
        Ferme()
        ' A fresh window reading the database shows no rows, so the purge reached the table and
        ' not only the grid.
        Assert.AreEqual(0, Fenetre(0).DataGridView1.RowCount)
    End Sub

    ' The second row's cell in column c, edited as a user types in it.
    Private Sub Tape(h As historique, c As Integer, texte As String)
        h.DataGridView1.CurrentCell = h.DataGridView1.Item(c, 1)
        ' BeginEdit(False) opens the cell's editor without selecting its text; the edit is checked
        ' only when CurrentCell moves away.
        h.DataGridView1.BeginEdit(False)
        h.DataGridView1.EditingControl.Text = texte
    End Sub

    <Test> Public Sub AddedRowIsSavedWithItsId()
        Dim h = Fenetre(1)
        h.BindingNavigatorAddNewItem.PerformClick()
        Assert.AreEqual(1, h.DataGridView1.CurrentCell.RowIndex)
        ' Month 31 does not parse, so leaving the cell must raise one message and keep the current
        ' cell in the date column.
        Tape(h, 1, "31/31/2026")
        h.DataGridView1.CurrentCell = h.DataGridView1.Item(2, 1)
        StringAssert.EndsWith(": Date non valide", Ui.Dialogs.Single())
        Assert.AreEqual(1, h.DataGridView1.CurrentCell.ColumnIndex, "kept in the date")
        h.DataGridView1.EditingControl.Text = ""
        h.DataGridView1.CurrentCell = h.DataGridView1.Item(2, 1)
        ' Clearing the editor lets the move succeed and stores DBNull rather than a date.
        Assert.AreEqual(DBNull.Value, h.DataGridView1.Item(1, 1).Value, "an empty date stays empty")
        Tape(h, 1, "20/11/2026")
        Tape(h, 2, "99,00")
        h.EnregistrerToolStripButton.PerformClick()
        ' The saved row gets Id 2 after the one recorded cheque, and its date shows in
        ' day/month/year form.
        Assert.AreEqual("2 20/11/2026 99,00", h.DataGridView1.Item(0, 1).Value & " " & h.DataGridView1.Item(1, 1).FormattedValue & " " & h.DataGridView1.Item(2, 1).Value)
        Tape(h, 1, "31/31/2026")
        h.Close()
        ' The first message came at the invalid date above; the second is the one raised by
        ' closing with a bad date pending.
        Assert.AreEqual(2, Ui.Dialogs.Count, "closing says it once")
        ' A save the database refuses (the row purged meanwhile) says so and keeps the edit.
        h = Fenetre(0)
        Dim a As New historiqueDataSetTableAdapters.HistoriqueTableAdapter
        ' The window's connection string points this adapter at the same database file, so the
        ' purge empties the table behind the open window.
        a.Connection.ConnectionString = CHEQUE_EXPRESS.My.MyProject.Forms.Form1.CNXSTRING
        a.DeleteHistorique()
        Tape(h, 2, "88,00")
        ' The edited row no longer exists in the table, so the save fails and the grid keeps the
        ' typed amount.
        h.EnregistrerToolStripButton.PerformClick()
        StringAssert.Contains("Impossible d'enregistrer", Ui.Dialogs.Last())
        Assert.AreEqual("88,00", h.DataGridView1.Item(2, 1).Value)
    End Sub

    ' Each stand-in says on standard output where it wrote the sheet.
    Private Function Exporte(h As historique, clic As Action) As String()
        Dim sortie As New IO.StringWriter, avant = Console.Out
        Console.SetOut(sortie)
        clic()
        Console.SetOut(avant)
        ' The path is the text after " dans ", trimmed of the line break; an export that prints
        ' nothing leaves no second part and the index fails.
        Return IO.File.ReadAllLines(sortie.ToString().Split({" dans "}, StringSplitOptions.None)(1).Trim())
    End Function

    <Test> Public Sub ExportsWriteRowsInDisplayOrder()
        Ui.Main().TextDate.Text = "15/12/2026" ' past the 12th: read in en-US, the day would be the month
        Dim h = Fenetre(2)
        ' Moving the payee column to display position 1 checks that the exports follow display
        ' order, not column order; the hidden Id column is not exported.
        h.DataGridView1.Columns("DestinataireDataGridViewTextBoxColumn").DisplayIndex = 1
        Dim attendu = {"Date" & vbTab & "Bénéficiaire" & vbTab & "Montant" & vbTab & "Mémo" & vbTab & "N° Chèque",
                       "15/12/2026" & vbTab & "Payé 2" & vbTab & "2,00" & vbTab & "Mémo 2" & vbTab}
        For Each clic As Action In {Sub() h.ToolStripButton1.PerformButtonClick(), Sub() h.ExporterVersOpenOfficeCalcToolStripMenuItem.PerformClick()}
            Dim lignes = Exporte(h, clic)
            ' A header line plus one line per recorded cheque; the second row's last field, N°
            ' Chèque, is empty.
            Assert.AreEqual(3, lignes.Length)
            Assert.AreEqual(attendu, {lignes(0), lignes(2)})
        Next
    End Sub

    <Test> Public Sub PrinterSpreadsRowsOverTwoPages()
        Dim h = Fenetre(60)
        Dim pages = 0
        ' The count restarts at each BeginPrint, so a preview that renders the document more than
        ' once still reports one run's pages.
        AddHandler h.MyPrintDocument.BeginPrint, Sub() pages = 0
        AddHandler h.MyPrintDocument.PrintPage, Sub() pages += 1
        h.AperçuAvantImpressionToolStripMenuItem.PerformClick()
        ' Sixty rows must fill two pages of the history printout.
        Assert.AreEqual(2, pages, "aperçu")
        Dim texte = Ui.Printed(Sub() h.ToolStripButton2.PerformButtonClick())
        StringAssert.Contains("Page 2", texte)
        ' The printout must end on page 2 and still reach the last row, "Payé 60".
        StringAssert.DoesNotContain("Page 3", texte)
        StringAssert.Contains("Payé 60", texte)
    End Sub

End Class
