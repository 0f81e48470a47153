// Stand-in for Microsoft SQL Server: the MariaDB session behind one SqlClient connection. Runs the
// translated SQL and gives result columns the SQL Server types that SqlClient hands to the program.
using System;
using System.Collections.Generic;
using System.Data;
using System.Globalization;
using System.Text;
using System.Text.RegularExpressions;
using MySql.Data.MySqlClient;

namespace SqlServerStandIn
{
    /// <summary>What one statement gave back: rows with their columns, or a count of rows changed.</summary>
    class StatementResult
    {
        public List<TdsColumn> Columns;
        public List<object[]> Rows = new List<object[]>();
        public int Affected = -1;
    }

    class Backend : IDisposable
    {
        readonly MySqlConnection con;
        public string Catalog;

        public Backend(string connectionString)
        {
            con = new MySqlConnection(connectionString + ";Pooling=false;SslMode=None;Character Set=utf8mb4;" +
                "Convert Zero Datetime=True;Allow User Variables=True;Treat Tiny As Boolean=True;Default Command Timeout=0");
            con.Open();
            // SQL Server's ways: backslash is an ordinary character, lenient conversions, and
            // READ COMMITTED isolation.
            Execute("SET SESSION sql_mode='NO_BACKSLASH_ESCAPES,NO_ENGINE_SUBSTITUTION', SESSION innodb_strict_mode=OFF");
            Execute("SET SESSION TRANSACTION ISOLATION LEVEL READ COMMITTED");
        }

        /// <summary>Name of the MariaDB database that holds a SQL Server catalog.</summary>
        public static string DatabaseName(string catalog) => catalog.Trim().ToLowerInvariant();

        /// <summary>Switches to a catalog's database, creating it on first use.</summary>
        public void Use(string catalog)
        {
            string db = "`" + DatabaseName(catalog).Replace("`", "``") + "`";
            Execute("CREATE DATABASE IF NOT EXISTS " + db);
            Execute("USE " + db);
            Catalog = catalog;
        }

        public void Execute(string sql)
        {
            using (var cmd = new MySqlCommand(sql, con)) cmd.ExecuteNonQuery();
        }

        public StatementResult Run(string sql, bool schemaOnly = false)
        {
            var result = new StatementResult();
            using (var cmd = new MySqlCommand(sql, con))
            using (var reader = cmd.ExecuteReader())
            {
                if (reader.FieldCount == 0)
                {
                    result.Affected = reader.RecordsAffected;
                    return result;
                }
                result.Columns = Columns(reader);
                if (!schemaOnly)
                {
                    while (reader.Read())
                    {
                        var row = new object[reader.FieldCount];
                        for (int i = 0; i < row.Length; i++) row[i] = Value(reader, i, result.Columns[i]);
                        result.Rows.Add(row);
                    }
                }
                return result;
            }
        }

        /// <summary>
        /// The SQL Server types of the result columns: tinyint(1) is bit, decimal(19,4) money,
        /// datetime datetime, blobs varbinary(max), text nvarchar.
        /// </summary>
        static List<TdsColumn> Columns(MySqlDataReader reader)
        {
            var cols = new List<TdsColumn>();
            DataTable schema = reader.GetSchemaTable();
            foreach (DataRow r in schema.Rows)
            {
                string name = (string)r["ColumnName"];
                var type = (Type)r["DataType"];
                int size = r["ColumnSize"] is DBNull ? 0 : Convert.ToInt32(r["ColumnSize"]);
                int precision = r["NumericPrecision"] is DBNull ? 0 : Convert.ToInt32(r["NumericPrecision"]);
                int scale = r["NumericScale"] is DBNull ? 0 : Convert.ToInt32(r["NumericScale"]);
                TdsColumn c;
                if (type == typeof(bool)) c = new TdsColumn { Type = new TdsType { Type = Tds.BitN, MaxLength = 1 } };
                else if (type == typeof(sbyte) || type == typeof(byte) || type == typeof(short) || type == typeof(ushort)) c = TdsColumn.Int(name, 2);
                else if (type == typeof(int)) c = TdsColumn.Int(name, 4);
                else if (type == typeof(uint) || type == typeof(long) || type == typeof(ulong)) c = TdsColumn.Int(name, 8);
                else if (type == typeof(float) || type == typeof(double)) c = new TdsColumn { Type = new TdsType { Type = Tds.FltN, MaxLength = 8 } };
                else if (type == typeof(decimal))
                {
                    if (scale == 4 && precision >= 19) c = new TdsColumn { Type = new TdsType { Type = Tds.MoneyN, MaxLength = 8 } };
                    else
                    {
                        byte p = (byte)Math.Min(38, Math.Max(1, precision)), s = (byte)Math.Min(p, scale);
                        c = new TdsColumn { Type = new TdsType { Type = Tds.DecimalN, Precision = p, Scale = s, MaxLength = p <= 9 ? 5 : p <= 19 ? 9 : p <= 28 ? 13 : 17 } };
                    }
                }
                else if (type == typeof(DateTime)) c = new TdsColumn { Type = new TdsType { Type = Tds.DateTimN, MaxLength = 8 } };
                else if (type == typeof(byte[])) c = TdsColumn.VarBinary(name, size <= 0 ? int.MaxValue : size);
                else c = TdsColumn.NVarChar(name, size <= 0 ? int.MaxValue : size);
                // SQL Server gives an expression without an alias no name (max(slno), qty+qty).
                c.Name = (r["BaseColumnName"] as string ?? "") == "" && !Regex.IsMatch(name, @"^[\p{L}_#@$][\p{L}\d_#@$]*$") ? "" : name;
                c.Identity = r["IsAutoIncrement"] is bool auto && auto;
                cols.Add(c);
            }
            return cols;
        }

        static object Value(MySqlDataReader reader, int i, TdsColumn col)
        {
            if (reader.IsDBNull(i)) return DBNull.Value;
            object v = reader.GetValue(i);
            // A zero date (stored from '' by the lenient mode) reads as SQL Server's '' date.
            if (v is DateTime d && d.Year < 1753) return Tds.Epoch;
            if (v is TimeSpan t) return t.ToString();
            if (v is Guid g) return g.ToString();
            if (col.Type.Type == Tds.BigVarBinary && v is string s) return Encoding.UTF8.GetBytes(s);
            return v;
        }

        /// <summary>A value written as a MariaDB literal.</summary>
        public static string Literal(object v)
        {
            switch (v)
            {
                case null: case DBNull _: return "NULL";
                case bool b: return b ? "1" : "0";
                case string s: return "'" + s.Replace("'", "''") + "'";
                case DateTime d: return "'" + d.ToString("yyyy-MM-dd HH:mm:ss.fff", CultureInfo.InvariantCulture) + "'";
                case TimeSpan t: return "'" + t.ToString() + "'";
                case byte[] bytes:
                    {
                        var sb = new StringBuilder("X'");
                        foreach (var x in bytes) sb.Append(x.ToString("X2"));
                        return sb.Append('\'').ToString();
                    }
                case double f: return double.IsNaN(f) || double.IsInfinity(f) ? "NULL" : f.ToString("R", CultureInfo.InvariantCulture);
                case Guid g: return "'" + g + "'";
                case IFormattable n: return n.ToString(null, CultureInfo.InvariantCulture);
                default: return "'" + v.ToString().Replace("'", "''") + "'";
            }
        }

        public void Dispose() => con.Dispose();
    }
}
