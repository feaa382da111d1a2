/*
 * A SQL CLR stored procedure that counts the rows of the Regioni table and returns that count as
 * the procedure's integer return value.
 */
using System.Data.SqlClient;
using Microsoft.SqlServer.Server;

namespace SqlServerProject1
{
    public class StoredProcedure1
    {
        [Microsoft.SqlServer.Server.SqlProcedure]
        public static int ContaRegioni()
        {
            // The context connection runs the query inside the calling session instead of opening
            // a new connection.
            using (SqlConnection connection = new SqlConnection("context connection=true"))
            {
                SqlCommand command = new SqlCommand
                {
                    CommandText = "SELECT COUNT(*) FROM Regioni",
                    Connection = connection
                };

                int result = 0;

                connection.Open();
                result = int.Parse(command.ExecuteScalar().ToString());
                connection.Close();

                return result;
            }
        }
    }
}
