Imports System.IO

''' <summary>
''' Drives the reglages dialog through its own buttons and tabs, answering its file dialogs by
''' typing a name.
''' </summary>
Public Class ReglagesTests

    ''' <summary>
    ''' Like Masse, this calls Ui.Main and then shows the shared reglages instance non-modally.
    ''' </summary>
    Private Shared Function Dialog() As CHEQUE_EXPRESS.reglages
        Ui.Main()
        Dim r = CHEQUE_EXPRESS.My.MyProject.Forms.reglages
        r.Show()
        Ui.Pump(300)
        Return r
    End Function

    ''' <summary>Clicks b on its tab, as a user would after choosing the tab.</summary>
    Private Shared Sub Click(b As Button)
        ' Walks up the parents to the nearest TabPage. A button on no tab reaches Nothing and is
        ' clicked without a tab change. The page's parent must be a TabControl, or CType throws.
        Dim p As Control = b
        Do Until TypeOf p Is TabPage OrElse p Is Nothing
            p = p.Parent
        Loop
        If p IsNot Nothing Then CType(p.Parent, TabControl).SelectedTab = p
        ' Pumping before the click lets the tab switch run its events. Pumping after lets the
        ' handlers queued by the click finish.
        Ui.Pump(100)
        b.PerformClick()
        Ui.Pump(100)
    End Sub

    ''' <summary>Acts in the next modal dialog while it is open (before Ui's watcher answers it).</summary>
    Private Shared Sub InDialog(act As Action(Of Form))
        ' Polls every 50 ms. Ui's watcher ticks every 150 ms and answers only on its tenth tick,
        ' about 1.5 s, so act runs while the dialog is still open.
        Dim t As New Windows.Forms.Timer With {.Interval = 50, .Enabled = True}
        AddHandler t.Tick, Sub()
                               Dim g = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(x) x.Modal AndAlso x.Visible)
                               ' Stops at the first visible modal form, so act runs once. If none
                               ' appears, the timer keeps polling.
                               If g IsNot Nothing Then t.Stop() : act(g)
                           End Sub
    End Sub

    ''' <summary>Types name into the next file dialog and presses its Save/Open button.</summary>
    Private Shared Sub TypeFileName(name As String)
        ' Assumes the dialog's focused control is the file-name box and that its AcceptButton is
        ' set.
        InDialog(Sub(g)
                     g.ActiveControl.Text = name
                     g.AcceptButton.PerformClick()
                 End Sub)
    End Sub

    ''' <summary>
    ''' After a first opening through Button6, opening through the envelopes menu item must leave
    ''' only the third of five pages visible.
    ''' </summary>
    <Test> Public Sub ReopenedOnAnotherTabShowsItsPage()
        Dim f = Ui.Main()
        f.Button6.PerformClick()
        Dim pages As Boolean() = Nothing
        InDialog(Sub(g) pages = (From p As TabPage In CType(g, CHEQUE_EXPRESS.reglages).TabControl1.TabPages Select p.Visible).ToArray())
        f.RèglagesEnveloppesToolStripMenuItem.PerformClick()
        Assert.AreEqual({False, False, True, False, False}, pages)
    End Sub

    <Test> Public Sub PositionSavedOnCloseMovesTheChequeText()
        Dim f = Ui.Main()
        f.RadioButtonHoriz.Checked = True
        f.TextChiffre.Text = "150"
        f.ComboOrdre.Text = "Dupont"
        ' colonne returns the character index of "Dupont" on the first line that holds it. With
        ' pdftotext -layout, a move to the right adds leading spaces and raises the index.
        Dim colonne = Function(text As String) text.Split(ChrW(10)).First(Function(l) l.Contains("Dupont")).IndexOf("Dupont")
        Dim avant = colonne(Ui.Printed(Sub() f.Button4.PerformClick()))
        InDialog(Sub(g)
                     ' Moves DestinataireGauche up by 50 and clicks Button2 while the dialog is
                     ' open. The empty Dialogs check then requires no message to have been
                     ' answered.
                     CType(g, CHEQUE_EXPRESS.reglages).DestinataireGauche.Value += 50
                     Click(CType(g, CHEQUE_EXPRESS.reglages).Button2)
                 End Sub)
        f.Button6.PerformClick()
        Assert.IsEmpty(Ui.Dialogs)
        Assert.Greater(colonne(Ui.Printed(Sub() f.Button4.PerformClick())), avant + 10)
    End Sub

    ''' <summary>
    ''' Exports bank 0 with SommeLet1Gauche 50 and DateHaut 33, then clears all settings. A fresh
    ''' dialog must default to bank index 2, and importing must restore the values in the controls
    ''' and in the stored bank settings.
    ''' </summary>
    <Test> Public Sub SavExportedThenImportedOnAFreshProfileRestoresThePositions()
        Dim sav = Path.Combine(Path.GetTempPath(), "reglages-" & Guid.NewGuid().ToString("N") & ".sav")
        Dim r = Dialog()
        r.ComboBanque.SelectedIndex = 0
        r.SommeLet1Gauche.Value = 50
        r.DateHaut.Value = 33
        TypeFileName(sav)
        Click(r.Button19)
        r.Close()
        ' Deleting the whole AppCan section stands for a fresh profile.
        DeleteSetting("AppCan")
        r = Dialog()
        Assert.AreEqual(2, r.ComboBanque.SelectedIndex)
        TypeFileName(sav)
        Click(r.Button20)
        ' The array takes Decimal as its element type, so the widened SelectedIndex compares as
        ' 0D.
        Assert.AreEqual({0D, 50D, 33D}, {r.ComboBanque.SelectedIndex, r.SommeLet1Gauche.Value, r.DateHaut.Value})
        Assert.AreEqual({50S, 33S}, {r.LireReglageBanque(0, "SL1G"), r.LireReglageBanque(0, "DAH")})
        File.Delete(sav)
    End Sub

    ''' <summary>
    ''' Each row holds a button, a control, a property name and a non-default value. The test reads
    ''' the current value, sets the new one, checks that it changed, clicks the button, and expects
    ''' the first value back.
    ''' </summary>
    <Test> Public Sub DefaultButtonsPutBackTheDefaults()
        Dim r = Dialog()
        For Each c In {({r.Button1, r.SommeLet1Gauche, "Value", 99D}), ({r.Button4, r.NumericUpDownEspacements, "Value", 3D}),
                       ({r.Button7, r.NumeroCompteGauche, "Value", 70D}), ({r.Button9, r.Exp1g, "Value", 99D}),
                       ({r.Button11, r.NumericUpDown1, "Value", 99D}), ({r.Button12, r.ComboPrintResolution, "SelectedIndex", 2}),
                       ({r.Button13, r.TextBox1, "Font", New Font(FontFamily.GenericMonospace, 20)}), ({r.Button14, r.TextcarLim, "Text", "*"}),
                       ({r.Button15, r.TextMonnaieSing, "Text", "euro"}), ({r.Button16, r.NumericUpDown27, "Value", 12D})}
            ' Comparing ToString lets Decimal, Integer, String and Font values be checked in one
            ' way.
            Dim defaut = CallByName(c(1), c(2), CallType.Get).ToString()
            CallByName(c(1), c(2), CallType.Let, c(3))
            Assert.AreNotEqual(defaut, CallByName(c(1), c(2), CallType.Get).ToString())
            Click(c(0))
            ' The button's name in the message identifies the failing row.
            Assert.AreEqual(defaut, CallByName(c(1), c(2), CallType.Get).ToString(), CType(c(0), Button).Name)
        Next
    End Sub

    <Test> Public Sub ImportingABadValueSaysTheFormatIsIncorrect()
        Dim sav = Path.Combine(Path.GetTempPath(), "reglages-" & Guid.NewGuid().ToString("N") & ".sav")
        ' The value line is not a number, so the import must reject the file.
        File.WriteAllLines(sav, {"2", "SL1G", "abc"})
        Dim r = Dialog()
        TypeFileName(sav)
        Click(r.Button20)
        ' Leaves time for the watcher to answer the message and record it in Dialogs.
        Ui.Pump(1000)
        StringAssert.Contains("Impossible d'ouvrir le fichier, le format du fichier est incorrect", String.Join(vbLf, Ui.Dialogs))
        File.Delete(sav)
    End Sub

End Class
