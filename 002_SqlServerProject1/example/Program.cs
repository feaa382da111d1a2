// Plays SQL Server's part as the host of the routines: it makes the calling session's database
// (Regioni.db beside the program) with a couple of regions, then calls TrovaRegione for each code
// given on the command line, and ContaRegioni.
using System;
using System.Data.SqlClient;
using System.IO;
using SqlServerProject1;

string database = Path.Combine(AppContext.BaseDirectory, "Regioni.db");
File.Delete(database);
SqlConnection.ContextDatabase = database;
using (SqlConnection connection = new SqlConnection("context connection=true"))
{
    SqlCommand command = new SqlCommand { Connection = connection };
    command.CommandText = File.ReadAllText(Path.Combine(AppContext.BaseDirectory, "Regioni.sql"));
    connection.Open();
    command.ExecuteNonQuery();
    command.CommandText = "INSERT INTO [dbo].[Regioni] (CodRegione, NomeRegione) VALUES (@codice, @nome)";
    foreach ((string codice, string nome) in new[] { ("01", "Piemonte"), ("12", "Lazio") })
    {
        command.Parameters.Clear();
        command.Parameters.AddWithValue("@codice", codice);
        command.Parameters.AddWithValue("@nome", nome);
        command.ExecuteNonQuery();
    }
}

foreach (string codice in args)
{
    Console.WriteLine("TrovaRegione('{0}') = {1}", codice, FunzioneSQL.TrovaRegione(codice));
}
Console.WriteLine("ContaRegioni() = {0}", StoredProcedure1.ContaRegioni());
