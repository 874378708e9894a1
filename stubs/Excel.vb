' Stand-in for Microsoft Excel through Microsoft.Office.Interop.Excel (Excel is a host program
' that can't be had here): the members the history window calls. It keeps the cells and, when
' the program hands the workbook to the user (UserControl = True), writes them as a
' tab-separated text file in the user's temporary folder and says where on standard output.

Namespace Global.Microsoft.Office.Interop.Excel

    Public Class Application
        Private _UserControl As Boolean
        Public Property Visible As Boolean
        Public ReadOnly Property Workbooks As New Workbooks

        Public Property UserControl As Boolean
            Get
                Return _UserControl
            End Get
            Set(ByVal value As Boolean)
                _UserControl = value
                If value Then
                    For Each classeur As Workbook In Workbooks.Liste
                        classeur.Feuille.Texte.Ecrire()
                        Console.WriteLine("Excel : classeur écrit dans " & classeur.Feuille.Texte.Fichier)
                    Next
                End If
            End Set
        End Property
    End Class

    Public Class ApplicationClass
        Inherits Application
    End Class

    Public Class Workbooks
        Friend ReadOnly Liste As New List(Of Workbook)

        Public Function Add() As Workbook
            Liste.Add(New Workbook)
            Return Liste(Liste.Count - 1)
        End Function
    End Class

    Public Class Workbook
        Friend ReadOnly Feuille As New Worksheet

        Public ReadOnly Property ActiveSheet As Object
            Get
                Return Feuille
            End Get
        End Property
    End Class

    Public Class Worksheet
        Friend ReadOnly Texte As New CHEQUE_EXPRESS.FeuilleTexte("Excel")
        Public ReadOnly Property Cells As New Range(Me)
        Public ReadOnly Property Columns As New Range(Me)
        Public ReadOnly Property Rows As New Range(Me)
    End Class

    ''' <summary>
    ''' A sheet's cells, rows or columns, or the one cell that Item gives (rows and columns from 1).
    ''' </summary>
    Public Class Range
        Private ReadOnly Feuille As Worksheet, Cellule As Point?
        Public ReadOnly Property Font As New Font

        Public Sub New(ByVal feuille As Worksheet, Optional ByVal cellule As Point? = Nothing)
            Me.Feuille = feuille : Me.Cellule = cellule
        End Sub

        Default Public ReadOnly Property Item(ByVal row As Object, Optional ByVal column As Object = Nothing) As Object
            Get
                Return New Range(Feuille, New Point(CInt(row) - 1, If(column Is Nothing OrElse column Is Type.Missing, 0, CInt(column) - 1)))
            End Get
        End Property

        Public Property Value As Object
            Get
                Dim texte As String = Nothing
                Feuille.Texte.Cellules.TryGetValue(Cellule.Value, texte)
                Return texte
            End Get
            Set(ByVal value As Object)
                Feuille.Texte.Cellules(Cellule.Value) = CStr(value)
            End Set
        End Property

        Public Sub AutoFit()
        End Sub

        Public Sub [Select]()
        End Sub
    End Class

    Public Class Font
        Public Property Bold As Object
    End Class
End Namespace
