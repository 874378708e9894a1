''' <summary>
''' The history database as the window binds it: the table Historique, whose Id the database
''' numbers (new rows carry negative Ids until the Fill after Update brings the real ones).
''' </summary>
Public Class historiqueDataSet
    Inherits System.Data.DataSet

    Public ReadOnly Property Historique As New System.Data.DataTable("Historique")

    Public Sub New()
        Me.DataSetName = "historiqueDataSet"
        Dim id As System.Data.DataColumn = Historique.Columns.Add("Id", GetType(Integer))
        id.AutoIncrement = True
        id.AutoIncrementSeed = -1
        id.AutoIncrementStep = -1
        ' DateC is a date, as the exports read it; the stored text is converted in the table's locale on Fill.
        For Each nom As String In {"DateC", "Montant", "Destinataire", "Commentaire", "Cheque"}
            Historique.Columns.Add(nom, If(nom = "DateC", GetType(Date), GetType(String)))
        Next
        Historique.PrimaryKey = {id}
        Me.Tables.Add(Historique)
    End Sub
End Class

Namespace historiqueDataSetTableAdapters

    ''' <summary>
    ''' Reads and writes the table Historique of the database that Connection names.
    ''' </summary>
    Public Class HistoriqueTableAdapter
        Inherits System.ComponentModel.Component

        Private ReadOnly Adapter As New System.Data.OleDb.OleDbDataAdapter
        Public ReadOnly Property Connection As New System.Data.OleDb.OleDbConnection
        Public Property ClearBeforeFill As Boolean = True

        Public Sub New()
            Adapter.SelectCommand = Commande("SELECT Id, DateC, Montant, Destinataire, Commentaire, Cheque FROM Historique")
            Adapter.InsertCommand = Commande("INSERT INTO Historique (DateC, Montant, Destinataire, Commentaire, Cheque) VALUES (?, ?, ?, ?, ?)", "DateC", "Montant", "Destinataire", "Commentaire", "Cheque")
            Adapter.UpdateCommand = Commande("UPDATE Historique SET DateC = ?, Montant = ?, Destinataire = ?, Commentaire = ?, Cheque = ? WHERE Id = ?", "DateC", "Montant", "Destinataire", "Commentaire", "Cheque", "Id")
            Adapter.DeleteCommand = Commande("DELETE FROM Historique WHERE Id = ?", "Id")
        End Sub

        ' One positional parameter per column named, in order; Id is matched on its original value.
        Private Function Commande(ByVal sql As String, ByVal ParamArray colonnes() As String) As System.Data.OleDb.OleDbCommand
            Dim cmd As New System.Data.OleDb.OleDbCommand(sql, Connection)
            For Each col As String In colonnes
                Dim p As New System.Data.OleDb.OleDbParameter(col, If(col = "Id", System.Data.OleDb.OleDbType.Integer, System.Data.OleDb.OleDbType.VarWChar), 0, col)
                If col = "Id" Then p.SourceVersion = System.Data.DataRowVersion.Original
                cmd.Parameters.Add(p)
            Next
            Return cmd
        End Function

        Public Function Fill(ByVal dataTable As System.Data.DataTable) As Integer
            If ClearBeforeFill Then dataTable.Clear()
            Return Adapter.Fill(dataTable)
        End Function

        Public Function Update(ByVal dataTable As System.Data.DataTable) As Integer
            Return Adapter.Update(dataTable)
        End Function

        Public Function DeleteHistorique() As Integer
            Dim cmd As New System.Data.OleDb.OleDbCommand("DELETE FROM Historique", Connection)
            Connection.Open()
            Try
                Return cmd.ExecuteNonQuery()
            Finally
                Connection.Close()
            End Try
        End Function
    End Class
End Namespace
