// Stand-in for the Jet OLE DB provider (Microsoft.Jet.OLEDB.4.0), which Mono does not implement.
// Each .mdb is kept as a SQLite file (Mono.Data.Sqlite does the work); the Jet SQL the suite
// sends is run as it is, and only what SQLite lacks is translated. Each project's own
// System.Data.OleDb classes (stubs/Jet) derive from the classes here.
using System;
using System.Collections.Generic;
using System.Data;
using System.Text.RegularExpressions;
using Mono.Data.Sqlite;

namespace JetEngine
{
    public class JetConnection : IDisposable
    {
        private readonly SqliteConnection m_Sqlite;

        public JetConnection(string connectionString)
        {
            ConnectionString = connectionString;
            var builder = new SqliteConnectionStringBuilder();
            builder.DataSource = LocalPath(DataSource(connectionString));
            builder.FailIfMissing = true;
            m_Sqlite = new SqliteConnection(builder.ConnectionString);
        }

        public string ConnectionString { get; private set; }

        /// <summary>The Data Source of an OLE DB connection string: names in any case, values trimmed.</summary>
        public static string DataSource(string connectionString)
        {
            foreach (string part in connectionString.Split(';'))
            {
                int eq = part.IndexOf('=');
                if (eq > 0 && part.Substring(0, eq).Trim().Equals("Data Source", StringComparison.OrdinalIgnoreCase))
                    return part.Substring(eq + 1).Trim();
            }
            throw new ArgumentException("Data Source is missing: " + connectionString);
        }

        /// <summary>
        /// The file that Mono's own File calls reach for the same string: with MONO_IOMAP set,
        /// every \ is taken as /, so C:\x\y.mdb is the file y.mdb in the folder C: of the working folder.
        /// </summary>
        public static string LocalPath(string path)
        {
            if (!string.IsNullOrEmpty(Environment.GetEnvironmentVariable("MONO_IOMAP")))
                return path.Replace('\\', '/');
            return path;
        }

        public SqliteConnection Sqlite { get { return m_Sqlite; } }

        public ConnectionState State { get { return m_Sqlite.State; } }

        public void Open()
        {
            m_Sqlite.Open();
        }

        public void Close()
        {
            m_Sqlite.Close();
        }

        public void Dispose()
        {
            m_Sqlite.Dispose();
        }
    }

    public class JetCommand
    {
        public JetCommand(string commandText, JetConnection connection)
        {
            CommandText = commandText;
            Connection = connection;
            CommandType = CommandType.Text;
            Parameters = new JetParameters();
        }

        public string CommandText { get; set; }
        public JetConnection Connection { get; set; }
        public CommandType CommandType { get; set; }
        public JetParameters Parameters { get; private set; }

        /// <summary>Like OLE DB, the connection must already be open.</summary>
        public int ExecuteNonQuery()
        {
            if (Connection.State != ConnectionState.Open)
                throw new InvalidOperationException("ExecuteNonQuery requires an open and available Connection.");
            int count = 0;
            using (SqliteTransaction transaction = Connection.Sqlite.BeginTransaction())
            {
                foreach (string statement in JetSql.Translate(CommandText, Connection.Sqlite))
                    using (SqliteCommand command = Sqlite(statement))
                        count += command.ExecuteNonQuery();
                transaction.Commit();
            }
            return count;
        }

        internal SqliteCommand Sqlite(string statement)
        {
            var command = new SqliteCommand(statement, Connection.Sqlite);
            foreach (object value in Parameters)
                command.Parameters.Add(new SqliteParameter { Value = value ?? DBNull.Value });
            return command;
        }
    }

    /// <summary>Positional values for the ? marks of a command, in order.</summary>
    public class JetParameters : List<object>
    {
        public void AddWithValue(string name, object value)
        {
            Add(value);
        }
    }

    public class JetDataAdapter : IDisposable
    {
        public JetDataAdapter(JetCommand selectCommand)
        {
            SelectCommand = selectCommand;
        }

        public JetDataAdapter(string selectText, JetConnection connection)
            : this(new JetCommand(selectText, connection))
        {
        }

        public JetCommand SelectCommand { get; set; }
        public JetCommand InsertCommand { get; set; }
        public JetCommand UpdateCommand { get; set; }
        public JetCommand DeleteCommand { get; set; }

        /// <summary>Opens a closed connection for the query and closes it again, as OLE DB does.</summary>
        public int Fill(DataSet dataSet, string srcTable)
        {
            JetConnection connection = SelectCommand.Connection;
            bool wasClosed = connection.State != ConnectionState.Open;
            if (wasClosed)
                connection.Open();
            try
            {
                using (SqliteCommand command = SelectCommand.Sqlite(SelectCommand.CommandText))
                using (var adapter = new SqliteDataAdapter(command))
                    return adapter.Fill(dataSet, srcTable);
            }
            finally
            {
                if (wasClosed)
                    connection.Close();
            }
        }

        public void Dispose()
        {
        }
    }

    /// <summary>Jet SQL that SQLite lacks, turned into statements that SQLite runs.</summary>
    public static class JetSql
    {
        private static readonly Regex AlterAdd = new Regex(@"^\s*ALTER\s+TABLE\s+(\[?\w+\]?)\s+ADD\s+(?!COLUMN\b)(.+?);?\s*$", RegexOptions.IgnoreCase | RegexOptions.Singleline);
        private static readonly Regex AlterColumn = new Regex(@"^\s*ALTER\s+TABLE\s+\[?(\w+)\]?\s+ALTER\s+COLUMN\s+\[?(\w+)\]?\s+(.+?);?\s*$", RegexOptions.IgnoreCase | RegexOptions.Singleline);
        private static readonly Regex Compression = new Regex(@"\s+WITH\s+COMP(RESSION)?\b", RegexOptions.IgnoreCase);

        public static IEnumerable<string> Translate(string sql, SqliteConnection connection)
        {
            sql = Compression.Replace(sql, "");
            Match m = AlterColumn.Match(sql);
            if (m.Success)
                return RebuildWithType(m.Groups[1].Value, m.Groups[2].Value, m.Groups[3].Value.Trim(), connection);
            m = AlterAdd.Match(sql);
            if (m.Success)
            {
                // Jet adds several columns after one ADD; SQLite takes one column a statement.
                var statements = new List<string>();
                foreach (string column in m.Groups[2].Value.Split(','))
                    statements.Add("ALTER TABLE " + m.Groups[1].Value + " ADD COLUMN " + column.Trim());
                return statements;
            }
            return new[] { sql };
        }

        /// <summary>ALTER COLUMN: the table is built again with the column's new type, keeping its rows.</summary>
        private static IEnumerable<string> RebuildWithType(string table, string column, string type, SqliteConnection connection)
        {
            var definitions = new List<string>();
            var names = new List<string>();
            bool found = false;
            using (var info = new SqliteCommand("PRAGMA table_info([" + table + "])", connection))
            using (var reader = info.ExecuteReader())
                while (reader.Read())
                {
                    string name = reader.GetString(1);
                    bool match = name.Equals(column, StringComparison.OrdinalIgnoreCase);
                    found |= match;
                    names.Add("[" + name + "]");
                    definitions.Add("[" + name + "] " + (match ? type : reader.GetString(2)) + (reader.GetInt32(5) > 0 ? " PRIMARY KEY" : ""));
                }
            if (!found)
                throw new InvalidOperationException("No column " + column + " in table " + table + ".");
            string list = string.Join(", ", names);
            return new[]
            {
                "CREATE TABLE [" + table + "_jet] (" + string.Join(", ", definitions) + ")",
                "INSERT INTO [" + table + "_jet] (" + list + ") SELECT " + list + " FROM [" + table + "]",
                "DROP TABLE [" + table + "]",
                "ALTER TABLE [" + table + "_jet] RENAME TO [" + table + "]",
            };
        }
    }
}
