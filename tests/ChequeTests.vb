''' <summary>
''' Drive the main cheque form through its controls and check what it shows and prints. The checks
''' cover the trial caption and licence status at start, the amount written out in French words as
''' digits are typed, and a cheque printed in both layouts after a failed image load. Each test
''' works on the form Ui.Main returns and asserts on control text, on the dialog messages in
''' Ui.Dialogs and on the text Ui.Printed gives back.
''' </summary>
Public Class ChequeTests

    <Test> Public Sub StartsInItsTrial()
        Dim f = Ui.Main()
        StringAssert.EndsWith("Version d'évaluation - 10 essais restants", f.Text)
        Assert.AreEqual(1, f.STATUTLICENCE)
        ' Closed with no activation code typed: nothing is stored, whatever the key "A" holds.
        SaveSetting("AppCan", "pers", "A", "1")
        Ui.Answers.Enqueue(DialogResult.Yes)
        f.Close()
        Assert.IsTrue(f.IsDisposed)
    End Sub

    <Test> Public Sub AmountsInWords()
        Dim f = Ui.Main()
        ' Each case is typed digits and expected opening words split on the bar: zero takes the
        ' singular dollar, 21 and 71 take "et", 80 takes the plural "s" of quatre-vingts, and the
        ' comma decimal of the last case leaves the -07 ending checked after the loop.
        For Each c In {"0|Zéro dollar-", "21|Vingt et un dollars-", "80|Quatre-vingts dollars-", "71|Soixante et onze dollars-", "1234,07|Mille deux cent trente quatre dollars-"}
            f.TextChiffre.Text = c.Split("|"c)(0)
            StringAssert.StartsWith(c.Split("|"c)(1), f.TextBoxSommeChiffre.Text)
        Next
        StringAssert.EndsWith("-07", f.TextBoxSommeChiffre.Text)
    End Sub

    ''' <summary>
    ''' Run once per layout: True ticks the horizontal radio button, False the vertical one.
    ''' </summary>
    <TestCase(True), TestCase(False)> Public Sub PrintsACheque(horizontal As Boolean)
        Dim f = Ui.Main()
        f.TextChiffre.Text = "125,50"
        f.ComboOrdre.Text = "Jean Tremblay"
        f.ComboMemo.Text = "Loyer janvier"
        If horizontal Then f.RadioButtonHoriz.Checked = True Else f.RadioButtonVert.Checked = True
        ' A file that is no image, then the signature ticked with none loaded: the cheque prints without.
        Dim texte = IO.Path.GetTempFileName()
        Ui.Choisir(f.OpenFileDialog1, texte)
        f.Charger.PerformClick()
        IO.File.Delete(texte)
        ' Single also proves that the failed load raised exactly one message.
        StringAssert.EndsWith("le format du fichier est incorrect", Ui.Dialogs.Single())
        f.CheckBox1.Checked = True
        Dim pages = 0
        ' Both print documents are counted, so the test passes whichever of the two the preview
        ' renders for the chosen layout.
        AddHandler f.PrintDocumentPaysage.PrintPage, Sub() pages += 1
        AddHandler f.PrintDocumentPortrait.PrintPage, Sub() pages += 1
        f.Button1.PerformClick()
        Assert.Greater(pages, 0, "aperçu")
        Dim text = Ui.Printed(Sub() f.Button4.PerformClick())
        ' Line feeds become spaces so that a phrase broken over two printed lines still matches;
        ' the form's own date text must appear as printed.
        For Each s In {"Cent vingt cinq dollars", "50", "Jean Tremblay", f.TextDate.Text, "Loyer janvier"}
            StringAssert.Contains(s, text.Replace(vbLf, " "))
        Next
    End Sub

End Class
