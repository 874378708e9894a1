Imports System.IO

' Batch printing (Impression_masse), the trial, the order dialog (CommanderPro) and activation (deve).
Public Class MasseLicenceTests

    ''' <summary>
    ''' Calls Ui.Main first, so the watcher timer and the main form exist. It then shows the shared
    ''' Impression_masse non-modally and gives it 300 ms to load.
    ''' </summary>
    Private Shared Function Masse() As Impression_masse
        Ui.Main()
        Dim m = CHEQUE_EXPRESS.My.MyProject.Forms.Impression_masse
        m.Show()
        Ui.Pump(300)
        Return m
    End Function

    ''' <summary>
    ''' Loads the sample batch, sets the place to Bureau and prints. It then checks the count
    ''' message, the number of jobs and pages, and the three history rows.
    ''' </summary>
    <Test> Public Sub LotImprimeChaqueChequeEtLeNote()
        Dim m = Masse()
        Ui.Choisir(m.OpenFileDialog1, "Exemple.lot") ' the sample, in the folder the dialog starts in
        m.Charger.PerformClick()
        Assert.AreEqual("3", Trim(m.LabelNb.Text))
        m.ComboLieu.Text = "Bureau"
        ' BeginPrint counts jobs and PrintPage counts pages on the batch's portrait document.
        Dim travaux = 0, pages = 0
        AddHandler m.PrintDocumentPortrait_masse.BeginPrint, Sub() travaux += 1
        AddHandler m.PrintDocumentPortrait_masse.PrintPage, Sub() pages += 1
        ' The amount 1600 comes out in French words. It matches the Montant "1 600" checked below.
        StringAssert.Contains("Mille six cents dollars", Ui.Printed(Sub() m.Button4.PerformClick()))
        Assert.That(Ui.Dialogs, Has.Some.Contains(" 3 chèques"))
        Assert.AreEqual({3, 3}, {travaux, pages}) ' one job per cheque, one page each
        ' A fresh dataset is filled through the connection string Form1 uses, so the rows come
        ' from the database the printing wrote to.
        Dim t As New historiqueDataSet, a As New historiqueDataSetTableAdapters.HistoriqueTableAdapter
        a.Connection.ConnectionString = CHEQUE_EXPRESS.My.MyProject.Forms.Form1.CNXSTRING
        a.Fill(t.Historique)
        ' Three rows means the history holds only this batch's cheques.
        Assert.AreEqual(3, t.Historique.Rows.Count)
        ' The third cheque has no memo in the file: the window's is printed and recorded.
        Assert.AreEqual("Bureau", t.Historique.Select("Destinataire = 'Marie Gagnon'")(0)("Commentaire"))
        ' Montant is compared as text: 1600 becomes "1", then Chr(160), a non-breaking space, then
        ' "600".
        Assert.AreEqual("1" & Chr(160) & "600", t.Historique.Select("Destinataire = 'Hydro Montréal'")(0)("Montant")) ' French group separator
    End Sub

    ''' <summary>
    ''' Writes a four-line batch in which cheque 1 fails its amount check and cheque 2 its payee
    ''' check. The test expects one message per bad cheque, the refusal, and an empty count label.
    ''' </summary>
    <Test> Public Sub LotFauxRefuse()
        ' A GUID file name in the temp folder keeps runs from sharing the file.
        Dim lot = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString() & ".lot")
        File.WriteAllText(lot, "abc" & vbLf & "Jean Tremblay" & vbLf & vbLf & "25" & vbLf)
        Dim m = Masse()
        Ui.Choisir(m.OpenFileDialog1, lot)
        m.Charger.PerformClick()
        m.Button4.PerformClick()
        File.Delete(lot)
        Assert.That(Ui.Dialogs, Has.Some.Contains("n° 1 : Somme incorrecte"))
        Assert.That(Ui.Dialogs, Has.Some.Contains("n° 2 : bénéficaire non renseigné"))
        Assert.That(Ui.Dialogs, Has.Some.Contains("L'impression n'est pas possible"))
        Assert.AreEqual("", m.LabelNb.Text)
    End Sub

    <Test> Public Sub OnziemeLancementExpire()
        ' Eleven launches, each disposed by Using. Launches 1 to 10 must report STATUTLICENCE 1,
        ' and launch 11 must report 2 with the title saying the trial expired.
        For i = 1 To 11
            Using f As New Form1
                f.Show()
                Ui.Pump(100)
                ' The message carries the launch number, so a failure names which launch it was.
                Assert.AreEqual(If(i = 11, 2, 1), f.STATUTLICENCE, "lancement " & i)
                If i = 11 Then StringAssert.Contains("période d'essai expirée", f.Text)
            End Using
        Next
    End Sub

    ''' <summary>
    ''' Each radio choice must give its exact total text, including the two spaces before the colon:
    ''' 39,90 $ after RadioButton2, 49,90 $ after RadioButtonCD.
    ''' </summary>
    <Test> Public Sub CommandeTotal()
        Dim c = CHEQUE_EXPRESS.My.MyProject.Forms.CommanderPro
        c.Show()
        Ui.Pump(300)
        c.RadioButton2.Checked = True
        Assert.AreEqual("Total TTC  : 39,90 $", c.LabelTotalTTC.Text)
        c.RadioButtonCD.Checked = True
        Assert.AreEqual("Total TTC  : 49,90 $", c.LabelTotalTTC.Text)
    End Sub

    <Test> Public Sub CodeActivationFauxRefuse()
        Dim f = Ui.Main()
        Dim d = CHEQUE_EXPRESS.My.MyProject.Forms.deve
        d.Show()
        Ui.Pump(300)
        ' The anchors require the whole key to be digits followed by a single C.
        StringAssert.IsMatch("^[0-9]+C$", d.Cle1.Text)
        d.cle2.Text = "123456789"
        d.Command1.PerformClick()
        Assert.That(Ui.Dialogs, Has.Some.Contains("Code non valide"))
        ' After the refused code, the status stays 1 and the title stays at evaluation.
        Assert.AreEqual(1, f.STATUTLICENCE)
        StringAssert.Contains("Version d'évaluation", f.Text)
    End Sub

End Class
