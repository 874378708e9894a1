' Stand-in for the OpenOffice service manager (com.sun.star.ServiceManager, which CreateObject
' finds by its ProgId) and Calc, as the history window's export calls them: it keeps the cells of
' the new spreadsheet and, after each cell written, rewrites them as a tab-separated text file in
' the user's temporary folder, saying where on standard output when the file is first written.

Namespace OpenOffice

    <Runtime.InteropServices.ProgId("com.sun.star.ServiceManager")>
    Public Class ServiceManager
        Public Function createInstance(ByVal nom As String) As Object
            Return If(nom = "com.sun.star.frame.Desktop", New Desktop, Nothing)
        End Function
    End Class

    Public Class Desktop
        Public Function loadComponentFromURL(ByVal url As String, ByVal cible As String, ByVal options As Integer, ByVal proprietes() As Object) As Object
            Return If(url = "private:factory/scalc", New Classeur, Nothing)
        End Function
    End Class

    Public Class Classeur
        Private ReadOnly Feuille As New Feuille

        ' The document holds one sheet and serves as its own list of sheets.
        Public Function getSheets() As Object
            Return Me
        End Function

        Public Function getByIndex(ByVal index As Integer) As Object
            If index <> 0 Then Throw New IndexOutOfRangeException()
            Return Feuille
        End Function
    End Class

    Public Class Feuille
        Friend ReadOnly Texte As New FeuilleTexte("Calc")

        Public Function getCellByPosition(ByVal colonne As Integer, ByVal ligne As Integer) As Object
            Return New Cellule(Me, New Point(ligne, colonne))
        End Function
    End Class

    Public Class Cellule
        Private ReadOnly Feuille As Feuille, Position As Point
        Public Property CharWeight As Single = 100

        Friend Sub New(ByVal feuille As Feuille, ByVal position As Point)
            Me.Feuille = feuille : Me.Position = position
        End Sub

        Public Sub SetString(ByVal texte As String)
            Dim premiere As Boolean = Not IO.File.Exists(Feuille.Texte.Fichier)
            Feuille.Texte.Cellules(Position) = texte
            Feuille.Texte.Ecrire()
            If premiere Then Console.WriteLine("OpenOffice Calc : feuille écrite dans " & Feuille.Texte.Fichier)
        End Sub
    End Class
End Namespace
