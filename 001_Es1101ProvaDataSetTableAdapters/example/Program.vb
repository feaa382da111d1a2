' Uses AnagraficaTableAdapter as a caller would, on database Prova (Prova.db beside the program).
Module Program

    Sub Main()
        ' Runs the table script from Anagrafica.sql only when Prova.db is not beside the program,
        ' so later runs keep the rows saved before and the script is not run again.
        If Not IO.File.Exists(IO.Path.Combine(AppContext.BaseDirectory, "Prova.db")) Then
            Using connection As New SqlConnection("Initial Catalog=Prova"), command As New SqlCommand()
                command.Connection = connection
                command.CommandText = IO.File.ReadAllText(IO.Path.Combine(AppContext.BaseDirectory, "Anagrafica.sql"))
                connection.Open()
                command.ExecuteNonQuery()
            End Using
        End If

        Dim adapter As New AnagraficaTableAdapter()
        ' Nothing for Note is stored as a null, which Show prints as "-".
        adapter.Insert("Rossi", "Mario", "RSSMRA80A01H501U", #1/15/1980#, Nothing)
        adapter.Insert("Bianchi", "Anna", "BNCNNA85M41F205X", #8/1/1985#, "Cliente")
        Dim people As ProvaDataSet.AnagraficaDataTable = adapter.GetData()
        Show("Saved", people)

        ' The table also holds rows from earlier runs, so the rows are counted from the end: with
        ' four rows, index 2 is changed and index 3 is deleted.
        Dim changed As DataRow = people.Rows(people.Rows.Count - 2)
        changed("Nome") = "Marco"
        adapter.Update(changed)
        Dim deleted As DataRow = people.Rows(people.Rows.Count - 1)
        Console.WriteLine("Deleted: {0} {1}", deleted("Cognome"), deleted("Nome"))
        ' Delete only marks the row; it leaves the database when Update(people) sends the table's
        ' pending changes.
        deleted.Delete()
        adapter.Update(people)
        Show("After the change and the delete", adapter.GetData())
    End Sub

    Private Sub Show(title As String, people As ProvaDataSet.AnagraficaDataTable)
        Console.WriteLine(title & ":")
        For Each person As DataRow In people.Rows
            ' The {4:d} format prints DataNascita as a short date without the time.
            Console.WriteLine("  {0} {1} {2} {3} {4:d} {5}", person("ID"), person("Cognome"), person("Nome"),
                              person("CodiceFiscale"), person("DataNascita"), If(person.IsNull("Note"), "-", person("Note")))
        Next
    End Sub
End Module
