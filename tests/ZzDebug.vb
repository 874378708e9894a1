Public Class ZzDebug
    <Test> Public Sub Dbg()
        Dim f = Ui.Main()
        f.TextChiffre.Text = "125,50"
        f.ComboOrdre.Text = "Jean Tremblay"
        f.RadioButtonVert.Checked = True
        f.Button1.PerformClick()
        AddHandler f.PrintDocumentPortrait.PrintPage, Sub(s, e) Console.WriteLine("dpi " & e.Graphics.DpiX & " tr " & String.Join(",", e.Graphics.Transform.Elements) & " unit " & e.Graphics.PageUnit & " " & e.PageSettings.PrinterResolution.ToString & " " & e.PageBounds.ToString)
        Console.WriteLine(Ui.Printed(Sub() f.Button4.PerformClick()))
        Assert.Fail("x")
    End Sub
End Class
