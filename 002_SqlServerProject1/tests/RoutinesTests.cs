/*
 * Tests the TrovaRegione and ContaRegioni routines against a database file that the tests fill
 * themselves. The constructor points context connections at Regioni.db and rebuilds the Regioni
 * table. Execute runs one statement with named string parameters, and AddRegion uses it to insert
 * rows for the routines to read.
 */
using System;
using System.Data.SqlClient;
using System.IO;
using Xunit;

namespace SqlServerProject1.Tests
{
    // Plays the host: the calling session's database is Regioni.db beside the tests; each test
    // recreates the table.
    public class RoutinesTests
    {
        public RoutinesTests()
        {
            SqlConnection.ContextDatabase = Path.Combine(AppContext.BaseDirectory, "Regioni.db");
            // The drop comes first so that rows inserted by an earlier test are gone; otherwise
            // ContaRegioni would not start at 0.
            Execute("DROP TABLE IF EXISTS [dbo].[Regioni];" + File.ReadAllText(Path.Combine(AppContext.BaseDirectory, "Regioni.sql")));
        }

        private static void Execute(string sql, params (string Name, string Value)[] parameters)
        {
            // Each call opens its own context connection, which resolves to whatever
            // ContextDatabase holds at that moment, so the constructor must set it before any
            // insert.
            using (SqlConnection connection = new SqlConnection("context connection=true"))
            {
                SqlCommand command = new SqlCommand { Connection = connection, CommandText = sql };
                foreach ((string name, string value) in parameters)
                {
                    command.Parameters.AddWithValue(name, value);
                }
                connection.Open();
                command.ExecuteNonQuery();
            }
        }

        private static void AddRegion(string codice, string nome)
        {
            Execute("INSERT INTO Regioni (CodRegione, NomeRegione) VALUES (@codice, @nome)", ("@codice", codice), ("@nome", nome));
        }

        [Fact]
        public void TrovaRegione_KnownCode_GivesTheRegionName()
        {
            AddRegion("01", "Piemonte");
            AddRegion("12", "Lazio");
            Assert.Equal("Lazio", FunzioneSQL.TrovaRegione("12").Value);
        }

        [Fact]
        public void TrovaRegione_UnknownOrNullCode_GivesAnEmptyName()
        {
            AddRegion("01", "Piemonte");
            Assert.Equal("", FunzioneSQL.TrovaRegione("99").Value);
            Assert.Equal("", FunzioneSQL.TrovaRegione(null).Value);
        }

        [Fact]
        public void ContaRegioni_CountsTheRows_ZeroWhenEmpty()
        {
            // This runs before any insert, so it depends on the freshly rebuilt table being empty.
            Assert.Equal(0, StoredProcedure1.ContaRegioni());
            AddRegion("01", "Piemonte");
            AddRegion("12", "Lazio");
            Assert.Equal(2, StoredProcedure1.ContaRegioni());
        }
    }
}
