Public Class ChequeTests

    <Test> Public Sub AmountsInWords()
        Dim f As New Form1
        Assert.AreEqual("Zéro", f.NBLT(0))
        Assert.AreEqual("vingt et un", f.NBLT(21))
    End Sub

End Class
