Imports System.Diagnostics
Imports System.IO

' The main window's jobs through its own controls: the back, the envelope, the address lists, the
' custom page and the settings menus.
Public Class MainWindowTests

    ' Output of a poppler tool (pdfinfo, pdfimages) on the PDF the printer wrote last.
    Private Shared Function Pdf(tool As String, Optional args As String = "") As String
        ' The folder is the PDF directory in the home of the user the tests run as, found from the
        ' user id; Ui.PrintedAlone watches the same folder for new files.
        Dim dir = Path.Combine(New Mono.Unix.UnixUserInfo(Mono.Unix.Native.Syscall.getuid()).HomeDirectory, "PDF")
        ' Takes the most recently written PDF. First throws when the folder holds none, so call
        ' this only after Ui.Printed has returned.
        Dim last = New DirectoryInfo(dir).GetFiles("*.pdf").OrderByDescending(Function(x) x.LastWriteTime).First()
        ' Quotes keep a path with spaces as one argument. Any options in args come before the file
        ' name, as in "pdfimages -list".
        Dim p = Process.Start(New ProcessStartInfo(tool, args & " """ & last.FullName & """") With {.UseShellExecute = False, .RedirectStandardOutput = True})
        ' ReadToEnd returns once the tool closes its output, so the whole report is returned.
        Return p.StandardOutput.ReadToEnd()
    End Function

    ''' <summary>
    ''' Prints the back twice, setting impVERT to 1 and then to 0 before each click. The text
    ''' checked differs: "Titulaire :" with 1, and with 0 the account label followed by the typed
    ''' number.
    ''' </summary>
    <Test> Public Sub BackPrintsPortraitAndLandscape()
        Dim f = Ui.Main()
        f.TabControl1.SelectedTab = f.TabPage2
        f.CBNumCompte.Text = "12-345"
        ' The value is written before the click so that the print reads it.
        SaveSetting("AppCan", "ReglDos", "impVERT", "1")
        StringAssert.Contains("Titulaire :", Ui.Printed(Sub() f.Button10.PerformClick()))
        SaveSetting("AppCan", "ReglDos", "impVERT", "0")
        Dim text = Ui.Printed(Sub() f.Button10.PerformClick())
        StringAssert.Contains("Numéro de compte :", text)
        StringAssert.Contains("12-345", text)
    End Sub

    ''' <summary>
    ''' Prints the envelope twice: first with ComboBox3 at index 1 and
    ''' IMPRESSION_ENVELOPPE_VERTICALE at 0, then index 0 and 1. pdfinfo then reads each PDF's page
    ''' size in points.
    ''' </summary>
    <Test> Public Sub EnvelopeTakesItsFormatInEachOrientation()
        Dim f = Ui.Main()
        f.TabControl1.SelectedTab = f.TabPage3
        f.CheckBox11.Checked = True
        f.ComboDest1.Text = "Jean Tremblay"
        f.ComboBox3.SelectedIndex = 1
        f.IMPRESSION_ENVELOPPE_VERTICALE = 0
        StringAssert.Contains("Jean Tremblay", Ui.Printed(Sub() f.Button16.PerformClick()))
        ' Pdf reads the newest file, which is the one Printed has just waited for.
        StringAssert.Contains("655 x 464 pts", Pdf("pdfinfo"))
        f.ComboBox3.SelectedIndex = 0
        f.IMPRESSION_ENVELOPPE_VERTICALE = 1
        StringAssert.Contains("Jean Tremblay", Ui.Printed(Sub() f.Button16.PerformClick()))
        StringAssert.Contains("315 x 630 pts", Pdf("pdfinfo"))
        ' The expected "0" is the last SelectedIndex set, so the choice is expected to be saved
        ' under PersoEnv/for.
        Assert.AreEqual("0", GetSetting("AppCan", "PersoEnv", "for"))
    End Sub

    ''' <summary>
    ''' The name is typed into ComboDest2 and saved once focus leaves it. A second Form1 then stands
    ''' for the next launch, and Delete, confirmed with Yes, clears both the stored key and the list
    ''' item.
    ''' </summary>
    <Test> Public Sub AddressIsStoredThenDeleted()
        Dim f = Ui.Main()
        f.TabControl1.SelectedTab = f.TabPage3
        f.ComboDest2.Focus()
        f.ComboDest2.Text = "Marie Curie"
        ' Focus moves away only after the text is set, so leaving ComboDest2 is what stores it.
        ' Pump lets those focus events run.
        f.ComboDest3.Focus()
        Ui.Pump(200)
        Assert.AreEqual("Marie Curie", GetSetting("AppCan", "PersoEnv", "dest2 1"))
        ' Next launch: the list holds it, and Delete removes it once confirmed; so does the order list
        ' an order past its 30th slot.
        SaveSetting("AppCan", "nor", Str(40), "Jean Tremblay")
        ' A new instance, not the shared My.Forms one, so its lists load from the settings written
        ' above.
        Dim g As New Form1
        g.Show()
        ' Selects the item and queues Yes for the confirmation that Ui's watcher will answer. It
        ' then calls the protected OnKeyDown through reflection, as the Delete key would.
        Dim supprime = Sub(c As ComboBox, item As String)
                           c.SelectedItem = item
                           Ui.Answers.Enqueue(DialogResult.Yes)
                           GetType(Control).GetMethod("OnKeyDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c, {New KeyEventArgs(Keys.Delete)})
                       End Sub
        supprime(g.ComboDest2, "Marie Curie")
        ' GetSetting with no default returns an empty string for a key that no longer exists.
        Assert.AreEqual("", GetSetting("AppCan", "PersoEnv", "dest2 1"))
        Assert.IsFalse(g.ComboDest2.Items.Contains("Marie Curie"))
        supprime(g.ComboOrdre, "Jean Tremblay")
        Assert.AreEqual("", GetSetting("AppCan", "nor", Str(40)))
    End Sub

    ''' <summary>
    ''' Fills both text fields and gives PictureBox6 a 60 by 30 red bitmap. It then checks the
    ''' printed text and that the PDF contains an image.
    ''' </summary>
    <Test> Public Sub CustomPagePrintsFieldsAndLogo()
        Dim f = Ui.Main()
        f.TabControl1.SelectedTab = f.TabPage4
        f.TextBox6.Text = "Premier champ"
        f.TextBox7.Text = "Second champ"
        Dim logo As New Bitmap(60, 30)
        Graphics.FromImage(logo).Clear(Color.Red)
        f.PictureBox6.Image = logo
        Dim text = Ui.Printed(Sub() f.Button21.PerformClick())
        StringAssert.Contains("Premier champ", text)
        StringAssert.Contains("Second champ", text)
        ' pdfimages -list prints two header lines and then one row per image. Skip(2).First()
        ' takes the first image's row, and throws if there is none.
        StringAssert.Contains("image", Pdf("pdfimages", "-list").Split(CChar(vbLf)).Skip(2).First())
    End Sub

    ' The back's preview window, after a back and a custom page previewed, draws the back's page.
    <Test> Public Sub BackPreviewWindowDrawsItsPage()
        Dim f = Ui.Main()
        ' Previews the back, then the custom page, then the back again, each from its own tab. The
        ' watcher closes each preview after it has drawn.
        For Each b In {f.Button9, f.Button19, f.Button9}
            f.TabControl1.SelectedTab = If(b Is f.Button9, f.TabPage2, f.TabPage4)
            b.PerformClick()
        Next
        ' Reaches the private "controller" field of PrintPreviewControl to read the pages of the
        ' last preview drawn. This depends on that field's name in the Windows Forms
        ' implementation in use.
        Dim fenetre = GetType(PrintPreviewControl).GetField("controller", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f.PrintPreviewDialog1.PrintPreviewControl)
        ' Single requires exactly one page. Its size must be the back's, not that of the custom
        ' page previewed in between.
        Assert.AreEqual(New Size(318, 696), CType(fenetre, Printing.PreviewPrintController).GetPreviewPageInfo().Single().PhysicalSize)
        ' Ui.Dialogs holds "caption: text" for each dialog answered, so no caption may begin with
        ' "Error".
        Assert.That(Ui.Dialogs, Has.None.StartsWith("Error"))
    End Sub

End Class
