' Part of the stand-ins for Excel and OpenOffice Calc (Excel.vb, OpenOffice.vb): the cells of a
' sheet, written as a tab-separated text file in the user's temporary folder.

Friend Class FeuilleTexte
    ' Key: (row, column), both from 0.
    Friend ReadOnly Cellules As New Dictionary(Of Point, String)
    Friend ReadOnly Fichier As String

    Friend Sub New(ByVal prefixe As String)
        Fichier = IO.Path.Combine(IO.Path.GetTempPath(), prefixe & "-" & Guid.NewGuid().ToString("N").Substring(0, 8) & ".txt")
    End Sub

    ' One line per row up to the last row used, one field per column up to the last column used.
    Friend Sub Ecrire()
        Dim lignes As New List(Of String)
        If Cellules.Count > 0 Then
            For r As Integer = 0 To Cellules.Keys.Max(Function(k) k.X)
                Dim champs As New List(Of String)
                For c As Integer = 0 To Cellules.Keys.Max(Function(k) k.Y)
                    champs.Add(If(Cellules.ContainsKey(New Point(r, c)), Cellules(New Point(r, c)), ""))
                Next
                lignes.Add(String.Join(vbTab, champs))
            Next
        End If
        IO.File.WriteAllLines(Fichier, lignes)
    End Sub
End Class
