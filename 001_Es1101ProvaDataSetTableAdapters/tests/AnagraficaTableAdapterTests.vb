' The adapter reaches Prova.db beside the tests through its own setting; each test recreates the table.
Public Class AnagraficaTableAdapterTests

    ''' <summary>
    ''' xUnit builds a new instance for each test, so every test gets its own adapter and a freshly
    ''' recreated table.
    ''' </summary>
    Private ReadOnly adapter As New AnagraficaTableAdapter()

    Public Sub New()
        Using connection As New SqlConnection("Initial Catalog=Prova"), command As New SqlCommand()
            command.Connection = connection
            ' Dropping the table before running the script starts the identity from 1 again, which
            ' the tests need when they expect IDs 1 and 2.
            command.CommandText = "DROP TABLE IF EXISTS [dbo].[Anagrafica];" &
                IO.File.ReadAllText(IO.Path.Combine(AppContext.BaseDirectory, "Anagrafica.sql"))
            connection.Open()
            command.ExecuteNonQuery()
        End Using
    End Sub

    <Fact>
    Public Sub Fill_EmptiesTheTableFirstUnlessClearBeforeFillIsFalse()
        adapter.Insert("Rossi", "Mario", "RSSMRA80A01H501U", #1/15/1980#, Nothing)
        Dim people As New ProvaDataSet.AnagraficaDataTable()
        ' The row gets five values, so Note stays null; ID is given Nothing, so it takes the local
        ' auto-increment value -1.
        people.Rows.Add(Nothing, "Verdi", "Luca", "VRDLCU90C03L219K", #3/3/1990#)
        adapter.ClearBeforeFill = False
        ' Fill returns the number of rows read, here only Rossi. With ClearBeforeFill False, the
        ' local Verdi row stays, so the table holds 2 rows.
        Assert.Equal(1, adapter.Fill(people))
        Assert.Equal(2, people.Rows.Count)
        adapter.ClearBeforeFill = True
        ' With ClearBeforeFill True, the table is emptied first, so Rossi is the only row left.
        Assert.Equal(1, adapter.Fill(people))
        Assert.Equal(Of Object)("Rossi", Assert.Single(people.Rows.Cast(Of DataRow)())("Cognome"))
    End Sub

    <Fact>
    Public Sub GetData_ReturnsEveryRowWithItsDateAndNullNote()
        adapter.Insert("Rossi", "Mario", "RSSMRA80A01H501U", #1/15/1980#, Nothing)
        adapter.Insert("Bianchi", "Anna", "BNCNNA85M41F205X", #8/1/1985#, "Cliente")
        Dim people As ProvaDataSet.AnagraficaDataTable = adapter.GetData()
        Assert.Equal(2, people.Rows.Count)
        Assert.Equal(#1/15/1980#, people.Rows(0)("DataNascita"))
        ' A null Note comes back as DBNull.Value, not Nothing.
        Assert.Equal(DBNull.Value, people.Rows(0)("Note"))
        Assert.Equal(Of Object)("Cliente", people.Rows(1)("Note"))
    End Sub

    <Fact>
    Public Sub UpdateOverloads_SaveAddedChangedAndDeletedRowsAndGetTheirIDs()
        Dim data As New ProvaDataSet()
        Dim people As DataTable = data.Tables("Anagrafica")
        Dim rossi As DataRow = people.Rows.Add(Nothing, "Rossi", "Mario", "RSSMRA80A01H501U", #1/15/1980#)
        ' Saving the one added row replaces its local ID -1 with the identity 1 that the database
        ' generated.
        Assert.Equal(1, adapter.Update(rossi))
        Assert.Equal(1, rossi("ID"))
        Dim bianchi As DataRow = people.Rows.Add(Nothing, "Bianchi", "Anna", "BNCNNA85M41F205X", #8/1/1985#, "Cliente")
        ' Rossi has already been saved, so only Bianchi is sent and the count is 1.
        Assert.Equal(1, adapter.Update(data))
        Assert.Equal(2, bianchi("ID"))
        rossi("Nome") = "Marco"
        rossi("CodiceFiscale") = "RSSMRC80A01H501U"
        ' The cast picks the overload that takes the typed table.
        Assert.Equal(1, adapter.Update(CType(people, ProvaDataSet.AnagraficaDataTable)))
        Assert.Equal(Of Object)("RSSMRC80A01H501U", rossi("CodiceFiscale"))
        bianchi.Delete()
        Assert.Equal(1, adapter.Update(New DataRow() {bianchi}))
        Dim saved As DataRow = Assert.Single(adapter.GetData().Rows.Cast(Of DataRow)())
        Assert.Equal(Of Object)("Marco", saved("Nome"))
        Assert.Equal(Of Object)("RSSMRC80A01H501U", saved("CodiceFiscale"))
    End Sub

    <Fact>
    Public Sub UpdateTable_RowChangedMeanwhile_ThrowsDBConcurrencyException()
        adapter.Insert("Rossi", "Mario", "RSSMRA80A01H501U", #1/15/1980#, Nothing)
        Dim people As ProvaDataSet.AnagraficaDataTable = adapter.GetData()
        Dim meanwhile As ProvaDataSet.AnagraficaDataTable = adapter.GetData()
        meanwhile.Rows(0)("Nome") = "Luigi"
        ' After this save, the database no longer holds the original Nome Mario that people still
        ' keeps.
        adapter.Update(meanwhile)
        people.Rows(0)("Nome") = "Marco"
        ' The update's original values don't match the saved row, so it changes no rows, and the
        ' adapter reports this as a concurrency exception.
        Assert.Throws(Of DBConcurrencyException)(Function() adapter.Update(people))
    End Sub

    <Fact>
    Public Sub Insert_AddsThePerson()
        Assert.Equal(1, adapter.Insert("Rossi", "Mario", "RSSMRA80A01H501U", #1/15/1980#, "Cliente"))
        Dim saved As DataRow = Assert.Single(adapter.GetData().Rows.Cast(Of DataRow)())
        ' ItemArray follows the column order ID, Cognome, Nome, CodiceFiscale, DataNascita, Note.
        Assert.Equal({1, "Rossi", "Mario", "RSSMRA80A01H501U", #1/15/1980#, "Cliente"}, saved.ItemArray)
    End Sub

    <Fact>
    Public Sub Insert_NothingInARequiredValue_ThrowsArgumentNullException()
        ' Each exception's ParamName is the column name of the argument that was missing.
        Assert.Equal("Cognome", Assert.Throws(Of ArgumentNullException)(Function() adapter.Insert(Nothing, "Mario", "RSSMRA80A01H501U", #1/15/1980#, Nothing)).ParamName)
        Assert.Equal("Nome", Assert.Throws(Of ArgumentNullException)(Function() adapter.Insert("Rossi", Nothing, "RSSMRA80A01H501U", #1/15/1980#, Nothing)).ParamName)
        Assert.Equal("CodiceFiscale", Assert.Throws(Of ArgumentNullException)(Function() adapter.Insert("Rossi", "Mario", Nothing, #1/15/1980#, Nothing)).ParamName)
    End Sub

    <Fact>
    Public Sub UpdateWithValues_ChangesThePersonWhoseOriginalsMatch_ElseReturnsZero()
        adapter.Insert("Rossi", "Mario", "RSSMRA80A01H501U", #1/15/1980#, Nothing)
        ' The arguments are the five new values, then the ID and the original values. These
        ' originals match the inserted row, so one row changes.
        Assert.Equal(1, adapter.Update("Rossi", "Marco", "RSSMRA80A01H501U", #1/16/1980#, "Cliente", 1, "Rossi", "Mario", "RSSMRA80A01H501U", #1/15/1980#))
        ' The first call changed Nome to Marco and DataNascita to 16 January, so the originals
        ' given here no longer match and nothing changes.
        Assert.Equal(0, adapter.Update("Rossi", "Luca", "RSSMRA80A01H501U", #1/15/1980#, Nothing, 1, "Rossi", "Mario", "RSSMRA80A01H501U", #1/15/1980#, 1))
        Dim saved As DataRow = Assert.Single(adapter.GetData().Rows.Cast(Of DataRow)())
        Assert.Equal({1, "Rossi", "Marco", "RSSMRA80A01H501U", #1/16/1980#, "Cliente"}, saved.ItemArray)
    End Sub

    <Fact>
    Public Sub Delete_RemovesThePersonWhoseOriginalsMatch_ElseReturnsZero()
        adapter.Insert("Rossi", "Mario", "RSSMRA80A01H501U", #1/15/1980#, Nothing)
        ' The original Nome Luigi differs from the saved Mario, so no row is deleted.
        Assert.Equal(0, adapter.Delete(1, "Rossi", "Luigi", "RSSMRA80A01H501U", #1/15/1980#))
        Assert.Equal(1, adapter.Delete(1, "Rossi", "Mario", "RSSMRA80A01H501U", #1/15/1980#))
        Assert.Empty(adapter.GetData().Rows)
    End Sub
End Class
