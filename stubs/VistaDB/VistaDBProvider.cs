// A plain stand-in for the VistaDB provider, not the real thing. It has only the members the
// time clock's libraries call and hands every call to SQLite through Mono.Data.Sqlite.
using System;
using System.Collections.Generic;
using System.Data;
using Mono.Data.Sqlite;

namespace VistaDB
{
    public enum VistaDBType { Int }
}

namespace VistaDB.Provider
{
    public class VistaDBConnection
    {
        internal SqliteConnection Sqlite;

        public string ConnectionString { get; set; }

        public void Open()
        {
            // The program writes "Data Source = <path>" with Windows backslashes; native SQLite
            // needs a real path, and a missing file is an error as with the real product.
            string path = ConnectionString.Substring(ConnectionString.IndexOf('=') + 1).Trim().Replace('\\', '/');
            SqliteConnectionStringBuilder b = new SqliteConnectionStringBuilder();
            b.DataSource = path;
            b.FailIfMissing = true;
            SqliteConnection c = new SqliteConnection(b.ConnectionString);
            c.Open();
            Sqlite = c;
        }

        public void Close()
        {
            if (Sqlite != null) Sqlite.Dispose();
            Sqlite = null;
        }
    }

    public class VistaDBParameter
    {
        internal string Name;
        public object Value { get; set; }
        public ParameterDirection Direction { get; set; } = ParameterDirection.Input;
    }

    public class VistaDBParameterCollection
    {
        internal readonly List<VistaDBParameter> List = new List<VistaDBParameter>();

        /// <summary>
        /// The type argument is ignored in this stub, unlike VistaDB, where Add gives the new
        /// parameter that type.
        /// </summary>
        public VistaDBParameter Add(string name, SqlDbType type) { return Add(name); }
        public VistaDBParameter Add(string name, VistaDBType type) { return Add(name); }

        public VistaDBParameter this[string name]
        {
            get { return List.Find(p => string.Equals(p.Name, name, StringComparison.OrdinalIgnoreCase)); }
        }

        VistaDBParameter Add(string name)
        {
            VistaDBParameter p = new VistaDBParameter();
            p.Name = name;
            List.Add(p);
            return p;
        }
    }

    public class VistaDBCommand
    {
        string returnExpr;

        public VistaDBCommand(string text, VistaDBConnection conn)
        {
            CommandText = text;
            Connection = conn;
        }

        public VistaDBConnection Connection { get; set; }
        public string CommandText { get; set; }
        public CommandType CommandType { get; set; } = CommandType.Text;
        public VistaDBParameterCollection Parameters { get; } = new VistaDBParameterCollection();

        public int ExecuteNonQuery()
        {
            using (SqliteCommand c = Run())
            {
                int n = c.ExecuteNonQuery();
                SetReturnValue();
                return n;
            }
        }

        public VistaDBDataReader ExecuteReader()
        {
            SqliteCommand c = Run();
            VistaDBDataReader r = new VistaDBDataReader(c, c.ExecuteReader());
            SetReturnValue();
            return r;
        }

        /// <summary>
        /// Runs all but the last statement of the call and returns the last one, bound and ready.
        /// </summary>
        internal SqliteCommand Run()
        {
            Dictionary<string, object> args = new Dictionary<string, object>(StringComparer.OrdinalIgnoreCase);
            foreach (VistaDBParameter p in Parameters.List)
                if (p.Direction != ParameterDirection.ReturnValue)
                    args[p.Name.StartsWith("@") ? p.Name : "@" + p.Name] = VistaSql.Bindable(p.Value);
            List<string> statements = VistaSql.Resolve(Connection.Sqlite, CommandText, CommandType == CommandType.StoredProcedure, args, out returnExpr);
            for (int i = 0; i < statements.Count - 1; i++)
                using (SqliteCommand c = Make(statements[i], args)) c.ExecuteNonQuery();
            return Make(statements[statements.Count - 1], args);
        }

        SqliteCommand Make(string sql, Dictionary<string, object> args)
        {
            SqliteCommand c = new SqliteCommand(sql, Connection.Sqlite);
            foreach (KeyValuePair<string, object> a in args) c.Parameters.AddWithValue(a.Key, a.Value);
            return c;
        }

        void SetReturnValue()
        {
            VistaDBParameter rp = Parameters.List.Find(p => p.Direction == ParameterDirection.ReturnValue);
            if (rp == null || string.IsNullOrEmpty(returnExpr)) return;
            using (SqliteCommand c = new SqliteCommand("SELECT " + returnExpr, Connection.Sqlite))
                rp.Value = Convert.ToInt32(c.ExecuteScalar());
        }
    }

    public class VistaDBDataReader : IDisposable
    {
        readonly SqliteCommand cmd;
        readonly SqliteDataReader reader;

        internal VistaDBDataReader(SqliteCommand c, SqliteDataReader r)
        {
            cmd = c;
            reader = r;
        }

        public int FieldCount { get { return reader.FieldCount; } }
        public bool Read() { return reader.Read(); }
        public object GetValue(int i) { return reader.GetValue(i); }
        public DataTable GetSchemaTable() { return reader.GetSchemaTable(); }

        /// <summary>
        /// Disposing the reader here also disposes the command that produced it, which a VistaDB
        /// data reader does not do.
        /// </summary>
        public void Dispose()
        {
            reader.Dispose();
            cmd.Dispose();
        }
    }

    public class VistaDBDataAdapter
    {
        public VistaDBDataAdapter() { }

        public VistaDBDataAdapter(string sql, VistaDBConnection conn)
        {
            SelectCommand = new VistaDBCommand(sql, conn);
        }

        public VistaDBCommand SelectCommand { get; set; }

        public int Fill(DataTable table) { return Fill(a => a.Fill(table)); }
        public int Fill(DataSet set) { return Fill(a => a.Fill(set)); }

        int Fill(Func<SqliteDataAdapter, int> fill)
        {
            // Like any data adapter it opens a closed connection itself and closes it afterwards.
            VistaDBConnection conn = SelectCommand.Connection;
            bool opened = conn.Sqlite == null;
            if (opened) conn.Open();
            try
            {
                using (SqliteCommand c = SelectCommand.Run())
                using (SqliteDataAdapter a = new SqliteDataAdapter(c))
                    return fill(a);
            }
            finally
            {
                if (opened) conn.Close();
            }
        }
    }
}
