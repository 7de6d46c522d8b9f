// Stand-in for the DAO database engine, which cannot be had here: the members that the
// add-in and the host call, over a SQLite file through Debian's Mono.Data.Sqlite.
using System;
using System.Collections.Generic;
using Mono.Data.Sqlite;

namespace DAO
{
    public class Database
    {
        private readonly SqliteConnection mConnection;

        /// <summary>
        /// A missing file is created empty here, whereas DAO's OpenDatabase raises an error for a
        /// path that does not exist.
        /// </summary>
        public Database(string path)
        {
            mConnection = new SqliteConnection("Data Source=" + path);
            mConnection.Open();
        }

        public Recordset OpenRecordset(string sql)
        {
            return CreateQueryDef("", sql).OpenRecordset();
        }

        public void Execute(string sql)
        {
            // Here a script of several statements runs whole, as the host's project setup needs,
            // whereas DAO's Execute takes one statement.
            CreateQueryDef("", sql).Execute();
        }

        /// <summary>The name is not kept: every query definition here is a temporary one.</summary>
        public QueryDef CreateQueryDef(string name, string sql)
        {
            return new QueryDef(mConnection, sql);
        }

        public void Close()
        {
            mConnection.Close();
        }
    }

    public class QueryDef
    {
        private readonly SqliteConnection mConnection;
        private readonly string mSql;

        internal QueryDef(SqliteConnection connection, string sql)
        {
            mConnection = connection;
            mSql = sql;
        }

        /// <summary>Binds the ? marks of the SQL in order.</summary>
        public Parameters Parameters { get; } = new Parameters();

        private SqliteCommand CreateCommand()
        {
            SqliteCommand command = new SqliteCommand(mSql, mConnection);
            foreach (Parameter parameter in Parameters.Items)
                command.Parameters.Add(new SqliteParameter { Value = parameter.Value ?? DBNull.Value });
            return command;
        }

        public Recordset OpenRecordset()
        {
            using (SqliteCommand command = CreateCommand())
            using (SqliteDataReader reader = command.ExecuteReader())
                return new Recordset(reader);
        }

        public void Execute()
        {
            using (SqliteCommand command = CreateCommand())
                command.ExecuteNonQuery();
        }
    }

    public class Parameters
    {
        internal readonly List<Parameter> Items = new List<Parameter>();

        /// <summary>A parameter is made when it is first reached.</summary>
        public Parameter this[int index]
        {
            get
            {
                // Any index extends the list, unlike DAO, where only the query's declared
                // parameters exist and a higher index raises an error.
                while (Items.Count <= index)
                    Items.Add(new Parameter());
                return Items[index];
            }
        }
    }

    public class Parameter
    {
        public object Value { get; set; }
    }

    /// <summary>A snapshot: the rows are read when the recordset is opened.</summary>
    public class Recordset
    {
        internal readonly List<object[]> Rows = new List<object[]>();
        internal int Position;

        internal Recordset(SqliteDataReader reader)
        {
            Fields = new Fields(this, reader);
            while (reader.Read())
            {
                object[] row = new object[reader.FieldCount];
                reader.GetValues(row);
                Rows.Add(row);
            }
        }

        public Fields Fields { get; }

        public bool EOF
        {
            get { return Position >= Rows.Count; }
        }

        public void MoveNext()
        {
            Position++;
        }

        public void Close()
        {
            Rows.Clear();
        }
    }

    public class Fields
    {
        private readonly List<Field> mItems = new List<Field>();

        internal Fields(Recordset recordset, SqliteDataReader reader)
        {
            for (int i = 0; i < reader.FieldCount; i++)
                mItems.Add(new Field(recordset, i, reader.GetName(i)));
        }

        public Field this[int index]
        {
            get { return mItems[index]; }
        }

        public int Count
        {
            get { return mItems.Count; }
        }
    }

    public class Field
    {
        private readonly Recordset mRecordset;
        private readonly int mIndex;

        internal Field(Recordset recordset, int index, string name)
        {
            mRecordset = recordset;
            mIndex = index;
            Name = name;
        }

        public string Name { get; }

        /// <summary>The value in the current row; SQL NULL is DBNull.Value.</summary>
        public object Value
        {
            get { return mRecordset.Rows[mRecordset.Position][mIndex]; }
        }
    }
}
