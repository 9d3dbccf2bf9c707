// Stand-in for Microsoft DAO 3.6 (a COM library, not to be had under Mono): just what the suite
// calls, over the same SQLite files as the Jet stand-in (stubs/JetEngine). A table's fields and
// their types are its real columns.
using System;
using System.Collections.Generic;
using Mono.Data.Sqlite;

namespace DAO
{
    public enum DataTypeEnum
    {
        dbBoolean = 1,
        dbLong = 4,
        dbDouble = 7,
        dbDate = 8,
        dbText = 10,
        dbMemo = 12,
    }

    public class DBEngine
    {
        public Database OpenDatabase(string name)
        {
            var connection = new JetEngine.JetConnection("Data Source=" + name);
            connection.Open();
            return new Database(connection);
        }
    }

    public class Database
    {
        private readonly JetEngine.JetConnection m_Connection;

        internal Database(JetEngine.JetConnection connection)
        {
            m_Connection = connection;
            TableDefs = new TableDefs(connection.Sqlite);
        }

        public TableDefs TableDefs { get; private set; }

        public void Close()
        {
            m_Connection.Close();
        }
    }

    public class TableDefs
    {
        private readonly SqliteConnection m_Sqlite;

        internal TableDefs(SqliteConnection sqlite)
        {
            m_Sqlite = sqlite;
        }

        /// <summary>The table's columns as they stand now; an unknown table throws, as DAO does.</summary>
        public TableDef this[string name]
        {
            get
            {
                var fields = new List<Field>();
                using (var info = new SqliteCommand("PRAGMA table_info([" + name + "])", m_Sqlite))
                using (var reader = info.ExecuteReader())
                    while (reader.Read())
                        fields.Add(new Field(reader.GetString(1), reader.GetString(2)));
                if (fields.Count == 0)
                    throw new InvalidOperationException("Item not found in this collection: " + name);
                return new TableDef(fields);
            }
        }
    }

    public class TableDef
    {
        internal TableDef(List<Field> fields)
        {
            Fields = new Fields(fields);
        }

        public Fields Fields { get; private set; }
    }

    public class Fields
    {
        private readonly List<Field> m_Fields;

        internal Fields(List<Field> fields)
        {
            m_Fields = fields;
        }

        public int Count { get { return m_Fields.Count; } }

        public Field this[int index] { get { return m_Fields[index]; } }
    }

    public class Field
    {
        internal Field(string name, string declaredType)
        {
            Name = name;
            Type = (short)TypeOf(declaredType.ToUpperInvariant());
        }

        public string Name { get; private set; }

        public short Type { get; private set; }

        /// <summary>A SQLite text column always takes an empty string, so nothing more is kept.</summary>
        public bool AllowZeroLength { get; set; }

        private static DataTypeEnum TypeOf(string declared)
        {
            if (declared.StartsWith("TEXT") || declared.StartsWith("VARCHAR") || declared.StartsWith("CHAR"))
                return DataTypeEnum.dbText;
            if (declared == "BIT" || declared == "YESNO" || declared == "BOOLEAN")
                return DataTypeEnum.dbBoolean;
            if (declared.StartsWith("DATE"))
                return DataTypeEnum.dbDate;
            if (declared == "MEMO")
                return DataTypeEnum.dbMemo;
            if (declared == "DOUBLE" || declared == "REAL")
                return DataTypeEnum.dbDouble;
            // Any declared type not matched above is reported as dbLong here, whereas DAO reports
            // the field's actual type.
            return DataTypeEnum.dbLong;
        }
    }
}
