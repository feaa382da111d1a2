'''<summary>
'''The typed DataSet of database Prova: the table Anagrafica that AnagraficaTableAdapter fills and saves.
'''</summary>
Public Class ProvaDataSet
    Inherits Global.System.Data.DataSet

    Public Sub New()
        MyBase.New("ProvaDataSet")
        ' The table is registered under the name "Anagrafica", so Tables("Anagrafica") finds it.
        Me.Tables.Add(New AnagraficaDataTable())
    End Sub

    Public Class AnagraficaDataTable
        Inherits Global.System.Data.DataTable

        Public Sub New()
            MyBase.New("Anagrafica")
            Dim columnID As Global.System.Data.DataColumn = Me.Columns.Add("ID", GetType(Integer))
            ' A seed and step of -1 give rows added locally the IDs -1, -2, … so they can't clash
            ' with saved IDs; after a save, the tests read the real ID (1, 2) back into the row.
            columnID.AutoIncrement = True
            columnID.AutoIncrementSeed = -1
            columnID.AutoIncrementStep = -1
            Me.PrimaryKey = New Global.System.Data.DataColumn() {columnID}
            ' Cognome, Nome, CodiceFiscale and DataNascita reject DBNull, and Note is the only
            ' optional column.
            Me.Columns.Add("Cognome", GetType(String)).AllowDBNull = False
            Me.Columns.Add("Nome", GetType(String)).AllowDBNull = False
            Me.Columns.Add("CodiceFiscale", GetType(String)).AllowDBNull = False
            Me.Columns.Add("DataNascita", GetType(Date)).AllowDBNull = False
            Me.Columns.Add("Note", GetType(String))
        End Sub
    End Class
End Class
