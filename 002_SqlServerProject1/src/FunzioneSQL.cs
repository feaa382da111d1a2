/*
 * SQL CLR scalar function that returns the Regioni row's NomeRegione for a given code, read
 * through the calling session's context connection, giving an empty string when no row matches.
 */
using System.Data.SqlClient;
using System.Data.SqlTypes;
using Microsoft.SqlServer.Server;

namespace SqlServerProject1
{
    public class FunzioneSQL
    {
        /// <summary>
        /// DataAccess Read is required for the function to query through the context connection.
        /// </summary>
        [SqlFunction(DataAccess = DataAccessKind.Read)]
        public static SqlString TrovaRegione(string codice)
        {
            string risultato = string.Empty;
            using (SqlConnection conn = new SqlConnection("context connection=true"))
            {
                SqlCommand cmd = new SqlCommand();
                cmd.CommandText = "SELECT NomeRegione FROM Regioni WHERE CodRegione = @codice;";
                // A null code is sent as an empty string.
                cmd.Parameters.AddWithValue("@codice", codice ?? string.Empty);
                cmd.Connection = conn;
                conn.Open();
                risultato = (cmd.ExecuteScalar() ?? string.Empty).ToString();
                conn.Close();
            }
            return new SqlString(risultato);
        }
    }

}
