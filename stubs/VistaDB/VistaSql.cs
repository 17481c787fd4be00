// Part of the plain stand-in for the VistaDB provider, not the real thing: it turns the
// program's VistaDB SQL and stored-procedure calls into SQLite. Procedures are rows of the
// VistaProcedures table (Name, Params in positional order, Body of SQLite statements, ReturnValue).
using System;
using System.Collections.Generic;
using System.Globalization;
using System.Text.RegularExpressions;
using Mono.Data.Sqlite;

namespace VistaDB.Provider
{
    static class VistaSql
    {
        const string Iso = "yyyy-MM-dd HH:mm:ss";

        static readonly string[] Keywords = { "SELECT", "INSERT", "UPDATE", "DELETE", "CREATE", "DROP", "ALTER", "WITH", "PRAGMA",
            "VACUUM", "REPLACE", "BEGIN", "COMMIT", "END", "ROLLBACK", "EXPLAIN", "ANALYZE", "REINDEX", "ATTACH", "DETACH" };

        // String literals and [names] are matched first so that nothing inside them is rewritten.
        static readonly Regex Tokens = new Regex(@"'(?:[^']|'')*'|\[[^\]]*\]|#([^#'\r\n]+)#|@@IDENTITY\b|\b(?:True|False)\b|(?<='\s*)\+|\+(?=\s*')",
            RegexOptions.IgnoreCase);

        /// <summary>
        /// Gives the SQLite statements for a command: a procedure's body (its parameters added to
        /// args), DROP PROCEDURE as a delete, or the translated ad-hoc text.
        /// </summary>
        internal static List<string> Resolve(SqliteConnection db, string text, bool isProcedure, Dictionary<string, object> args, out string returnExpr)
        {
            returnExpr = null;
            text = text.Trim();
            Match drop = Regex.Match(text, @"^DROP\s+PROCEDURE\s+(\w+)\s*;?$", RegexOptions.IgnoreCase);
            if (drop.Success)
            {
                args["@Name"] = drop.Groups[1].Value;
                return new List<string> { "DELETE FROM VistaProcedures WHERE Name = @Name" };
            }
            // Plain text whose first word is no SQL keyword is a call such as "sp_Name 5, 'a'".
            Match call = Regex.Match(text, @"^(\w+)\s*(.*)$", RegexOptions.Singleline);
            if (!isProcedure && (!call.Success || Array.IndexOf(Keywords, call.Groups[1].Value.ToUpperInvariant()) >= 0))
                return new List<string> { Translate(text) };

            string name = call.Groups[1].Value, paramList, body;
            using (SqliteCommand c = new SqliteCommand("SELECT Params, Body, ReturnValue FROM VistaProcedures WHERE Name = @Name", db))
            {
                c.Parameters.AddWithValue("@Name", name);
                using (SqliteDataReader r = c.ExecuteReader())
                {
                    if (!r.Read()) throw new InvalidOperationException("Stored procedure '" + name + "' does not exist.");
                    paramList = r.GetString(0);
                    body = r.GetString(1);
                    returnExpr = r.IsDBNull(2) ? null : r.GetString(2);
                }
            }
            string[] names = paramList.Split(new[] { ',' }, StringSplitOptions.RemoveEmptyEntries);
            string rest = call.Groups[2].Value.Trim();
            if (rest != "")
            {
                List<string> values = Split(rest, ',');
                if (values.Count > names.Length) throw new InvalidOperationException("Too many arguments for " + name + ".");
                for (int i = 0; i < values.Count; i++) args[names[i].Trim()] = Literal(values[i].Trim());
            }
            // A parameter the caller does not send is bound as NULL.
            foreach (Match m in Regex.Matches(body, @"@\w+"))
                if (!args.ContainsKey(m.Value)) args[m.Value] = DBNull.Value;
            return Split(body, ';').FindAll(s => s.Trim() != "");
        }

        /// <summary>
        /// VistaDB dialect to SQLite: Top N, #date# and culture-format date strings, + joining
        /// strings, True/False and @@IDENTITY.
        /// </summary>
        internal static string Translate(string sql)
        {
            sql = Tokens.Replace(sql, m =>
            {
                string t = m.Value;
                DateTime d;
                switch (t[0])
                {
                    case '\'': string s = t.Substring(1, t.Length - 2), iso = DateText(s); return iso == s ? t : "'" + iso + "'";
                    case '[': return t;
                    case '#': return DateTime.TryParse(m.Groups[1].Value, CultureInfo.CurrentCulture, DateTimeStyles.None, out d) ? "'" + d.ToString(Iso, CultureInfo.InvariantCulture) + "'" : t;
                    case '@': return "last_insert_rowid()";
                    case '+': return "||";
                    default: return t.Equals("True", StringComparison.OrdinalIgnoreCase) ? "1" : "0";
                }
            });
            Match top = Regex.Match(sql, @"^\s*SELECT\s+TOP\s+(\d+)\s+(.*?)[\s;]*$", RegexOptions.IgnoreCase | RegexOptions.Singleline);
            return top.Success ? "SELECT " + top.Groups[2].Value + " LIMIT " + top.Groups[1].Value : sql;
        }

        internal static object Bindable(object v)
        {
            if (v == null) return DBNull.Value;
            if (v is DateTime) return ((DateTime)v).ToString(Iso, CultureInfo.InvariantCulture);
            if (v is bool) return (bool)v ? 1L : 0L;
            return v;
        }

        // A full date with a four-digit year and optional time (as DateTime.ToString gives it) becomes
        // ISO text; anything else, bare times included, stays as it is.
        static string DateText(string s)
        {
            DateTime d;
            if (Regex.IsMatch(s, @"^(\d{4}[-/.]\d{1,2}[-/.]\d{1,2}|\d{1,2}[-/.]\d{1,2}[-/.]\d{4})(\s|$)") && DateTime.TryParse(s, CultureInfo.CurrentCulture, DateTimeStyles.None, out d))
                return d.ToString(Iso, CultureInfo.InvariantCulture);
            return s;
        }

        static object Literal(string v)
        {
            long l;
            double f;
            bool b;
            if (v.StartsWith("'")) return DateText(v.Substring(1, v.Length - 2).Replace("''", "'"));
            if (long.TryParse(v, NumberStyles.Integer, CultureInfo.InvariantCulture, out l)) return l;
            if (double.TryParse(v, NumberStyles.Float, CultureInfo.InvariantCulture, out f)) return f;
            if (bool.TryParse(v, out b)) return b ? 1L : 0L;
            return v.Equals("NULL", StringComparison.OrdinalIgnoreCase) ? (object)DBNull.Value : v;
        }

        // Splits at sep outside 'quoted' text.
        static List<string> Split(string s, char sep)
        {
            List<string> parts = new List<string>();
            bool quoted = false;
            int start = 0;
            for (int i = 0; i < s.Length; i++)
            {
                if (s[i] == '\'') quoted = !quoted;
                else if (s[i] == sep && !quoted)
                {
                    parts.Add(s.Substring(start, i - start));
                    start = i + 1;
                }
            }
            parts.Add(s.Substring(start));
            return parts;
        }
    }
}
