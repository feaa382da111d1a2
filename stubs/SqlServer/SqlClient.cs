// Stand-in for SQL Server, which can't be had on these machines: the System.Data.SqlClient
// classes that this project calls, and the SqlProcedure attribute, handing every command to
// SQLite through Microsoft.Data.Sqlite. Initial Catalog X opens the file X.db beside the
// program; "context connection=true" opens SqlConnection.ContextDatabase, which the host sets.
using System;
using System.Data;
using System.Data.Common;
using System.IO;
using System.Text.RegularExpressions;
using Microsoft.Data.Sqlite;

namespace System.Data.SqlClient
{
    public class SqlConnection : SqliteConnection
    {
        /// <summary>The database file of the session that calls a routine; the host sets it.</summary>
        public static string ContextDatabase { get; set; }

        public SqlConnection() { }

        public SqlConnection(string connectionString) : base(connectionString) { }

        public override string ConnectionString
        {
            get => base.ConnectionString;
            set
            {
                var sql = new DbConnectionStringBuilder { ConnectionString = value };
                string file = sql.TryGetValue("context connection", out object context) && Convert.ToBoolean(context)
                    ? ContextDatabase
                    : sql.TryGetValue("Initial Catalog", out object catalog) ? Path.Combine(AppContext.BaseDirectory, catalog + ".db") : null;
                base.ConnectionString = file == null ? value : new SqliteConnectionStringBuilder { DataSource = file }.ToString();
            }
        }
    }

    public class SqlCommand : SqliteCommand
    {
        public SqlCommand()
        {
            UpdatedRowSource = UpdateRowSource.Both;
        }

        /// <summary>T-SQL that SQLite lacks is rewritten: the dbo schema, SCOPE_IDENTITY() and IDENTITY(1,1).</summary>
        public override string CommandText
        {
            get => base.CommandText;
            set
            {
                string text = Regex.Replace(value ?? "", @"\[dbo\]\.|\bdbo\.", "", RegexOptions.IgnoreCase);
                text = Regex.Replace(text, @"\bSCOPE_IDENTITY\(\)", "last_insert_rowid()", RegexOptions.IgnoreCase);
                base.CommandText = Regex.Replace(text, @"\bint\s+IDENTITY\s*\(\s*1\s*,\s*1\s*\)", "INTEGER", RegexOptions.IgnoreCase);
            }
        }

        public new SqlTransaction Transaction { get; set; }
    }

    public class SqlParameter : SqliteParameter
    {
        private DataRowVersion sourceVersion;

        /// <summary>Size is not handed on: SQLite would cut every value to it.</summary>
        public SqlParameter(string parameterName, SqlDbType dbType, int size, ParameterDirection direction,
            byte precision, byte scale, string sourceColumn, DataRowVersion sourceVersion,
            bool sourceColumnNullMapping, object value, string xmlSchemaCollectionDatabase,
            string xmlSchemaCollectionOwningSchema, string xmlSchemaCollectionName)
        {
            ParameterName = parameterName;
            Direction = direction;
            SourceColumn = sourceColumn;
            SourceVersion = sourceVersion;
            SourceColumnNullMapping = sourceColumnNullMapping;
            Value = value;
        }

        public override DataRowVersion SourceVersion
        {
            get => sourceVersion;
            set => sourceVersion = value;
        }
    }

    /// <summary>Only the type that the commands' Transaction property holds; nothing here begins one.</summary>
    public sealed class SqlTransaction
    {
        private SqlTransaction() { }
    }

    public sealed class SqlDataAdapter : DbDataAdapter
    {
        public new SqlCommand SelectCommand { get => (SqlCommand)base.SelectCommand; set => base.SelectCommand = value; }
        public new SqlCommand InsertCommand { get => (SqlCommand)base.InsertCommand; set => base.InsertCommand = value; }
        public new SqlCommand UpdateCommand { get => (SqlCommand)base.UpdateCommand; set => base.UpdateCommand = value; }
        public new SqlCommand DeleteCommand { get => (SqlCommand)base.DeleteCommand; set => base.DeleteCommand = value; }
    }
}

namespace Microsoft.SqlServer.Server
{
    [AttributeUsage(AttributeTargets.Method)]
    public sealed class SqlProcedureAttribute : Attribute { }
}
