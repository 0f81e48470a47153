// Stand-in for Microsoft SQL Server: one SqlClient connection, from PRELOGIN and LOGIN7 to SQL
// batches, sp_executesql, transaction requests and bulk loads, each handed on to a MariaDB session
// (a backup to mariadb-dump).
using System;
using System.Collections.Generic;
using System.Diagnostics;
using System.Globalization;
using System.IO;
using System.Linq;
using System.Net.Sockets;
using System.Text;
using System.Text.RegularExpressions;
using MySql.Data.MySqlClient;

namespace SqlServerStandIn
{
    class Session
    {
        const string ServerName = "SQLSERVER";
        readonly TcpClient client;
        readonly TdsChannel channel;
        Backend db;
        string loginCatalog;
        long transaction;        // descriptor of the open transaction, 0 when none
        static long lastTransaction;
        bool fmtOnly;
        string bulkTable;        // table of the INSERT BULK whose rows come next
        readonly List<string> createdTables = new List<string>();   // by CREATE TABLE in the open transaction

        public Session(TcpClient client)
        {
            this.client = client;
            channel = new TdsChannel(client.GetStream());
        }

        public void Run()
        {
            try
            {
                while (channel.Read(out byte type, out byte[] payload, out bool reset))
                {
                    if (reset && db != null) Reset();
                    switch (type)
                    {
                        case Tds.PreLogin: PreLogin(); break;
                        case Tds.Login7: if (!Login(payload)) return; break;
                        case Tds.SqlBatch: Batch(payload); break;
                        case Tds.Rpc: Rpc(payload); break;
                        case Tds.TransactionManager: TransactionRequest(payload); break;
                        case Tds.BulkLoad: Bulk(payload); break;
                        case Tds.Attention:
                            {
                                var w = new TdsWriter();
                                w.Done(Tds.TokDone, Tds.DoneAttn, 0);
                                channel.Write(Tds.Reply, w.ToArray());
                                break;
                            }
                    }
                }
            }
            catch (IOException) { }
            catch (Exception e) { Console.Error.WriteLine(DateTime.Now + " session ended: " + e); }
            finally
            {
                try { if (db != null) Reset(); } catch (Exception) { }
                db?.Dispose();
                client.Close();
            }
        }

        /// <summary>
        /// A pooled connection handed to a new user, or a closed one: an open transaction is rolled back.
        /// </summary>
        void Reset()
        {
            if (transaction != 0)
            {
                db.Execute("ROLLBACK");
                foreach (var table in createdTables) db.Execute("DROP TABLE IF EXISTS " + table);
                createdTables.Clear();
                transaction = 0;
            }
            fmtOnly = false;
            bulkTable = null;
            if (db.Catalog != loginCatalog) db.Use(loginCatalog);
        }

        void PreLogin()
        {
            // VERSION, ENCRYPTION (not supported: the client goes on unencrypted), INSTOPT, THREADID, MARS.
            var options = new List<Tuple<byte, byte[]>> {
                Tuple.Create((byte)0, new byte[] { 12, 0, 0x07, 0xD0, 0, 0 }),
                Tuple.Create((byte)1, new byte[] { 2 }),
                Tuple.Create((byte)2, new byte[] { 0 }),
                Tuple.Create((byte)3, new byte[0]),
                Tuple.Create((byte)4, new byte[] { 0 }) };
            var w = new TdsWriter();
            int offset = options.Count * 5 + 1;
            foreach (var o in options)
            {
                w.Byte(o.Item1);
                w.Byte((byte)(offset >> 8)); w.Byte((byte)offset);
                w.Byte((byte)(o.Item2.Length >> 8)); w.Byte((byte)o.Item2.Length);
                offset += o.Item2.Length;
            }
            w.Byte(0xFF);
            foreach (var o in options) w.Bytes(o.Item2);
            channel.Write(Tds.Reply, w.ToArray());
        }

        bool Login(byte[] p)
        {
            var r = new TdsReader(p);
            int packetSize = BitConverter.ToInt32(p, 8);
            string Field(int at)
            {
                int off = BitConverter.ToUInt16(p, at), len = BitConverter.ToUInt16(p, at + 2);
                return Encoding.Unicode.GetString(p, off, len * 2);
            }
            string user = Field(40);
            int pOff = BitConverter.ToUInt16(p, 44), pLen = BitConverter.ToUInt16(p, 46);
            var pw = new byte[pLen * 2];
            for (int i = 0; i < pw.Length; i++)
            {
                int b = p[pOff + i] ^ 0xA5;
                pw[i] = (byte)(((b << 4) & 0xF0) | (b >> 4));
            }
            string password = Encoding.Unicode.GetString(pw);
            string database = Field(68);
            string attach = Field(82);
            var w = new TdsWriter();
            if (!Program.LoginAllowed(user, password))
            {
                w.Message(Tds.TokError, 18456, 1, 14, "Login failed for user '" + user + "'.", ServerName);
                w.Done(Tds.TokDone, Tds.DoneError, 0);
                channel.Write(Tds.Reply, w.ToArray());
                return false;
            }
            // The catalog: Initial Catalog, or the file name of AttachDbFilename (D:\Books\Shop.mdf is Shop).
            string catalog = database;
            if (string.IsNullOrEmpty(catalog) && !string.IsNullOrEmpty(attach))
            {
                string file = attach.Substring(attach.LastIndexOfAny(new[] { '\\', '/' }) + 1);
                int dot = file.LastIndexOf('.');
                catalog = dot > 0 ? file.Substring(0, dot) : file;
            }
            if (string.IsNullOrEmpty(catalog)) catalog = "master";
            try
            {
                db = new Backend(Program.MariaDb);
                db.Use(catalog);
            }
            catch (MySqlException e)
            {
                w.Message(Tds.TokError, 4060, 1, 11, "Cannot open database \"" + catalog + "\" requested by the login. " + e.Message, ServerName);
                w.Done(Tds.TokDone, Tds.DoneError, 0);
                channel.Write(Tds.Reply, w.ToArray());
                return false;
            }
            loginCatalog = catalog;
            w.EnvChange(1, catalog, "master");
            w.Message(Tds.TokInfo, 5701, 2, 0, "Changed database context to '" + catalog + "'.", ServerName);
            w.EnvChange(7, Tds.Collation, new byte[0]);
            w.EnvChange(2, "us_english", "");
            var ack = new TdsWriter();
            ack.Byte(1);
            ack.Bytes(new byte[] { 0x74, 0x00, 0x00, 0x04 });
            ack.BVarChar("Microsoft SQL Server");
            ack.Bytes(new byte[] { 12, 0, 0x07, 0xD0 });
            w.Token(Tds.TokLoginAck, ack);
            if (packetSize < 512 || packetSize > 32767) packetSize = 4096;
            w.EnvChange(4, packetSize.ToString(CultureInfo.InvariantCulture), "4096");
            w.Done(Tds.TokDone, 0, 0);
            channel.Write(Tds.Reply, w.ToArray());
            channel.PacketSize = packetSize;
            return true;
        }

        void Batch(byte[] payload)
        {
            var r = new TdsReader(payload);
            r.SkipAllHeaders();
            string text = Encoding.Unicode.GetString(payload, r.Pos, payload.Length - r.Pos);
            var w = new TdsWriter();
            Execute(text, new Dictionary<string, string>(), w, false);
            channel.Write(Tds.Reply, w.ToArray());
        }

        void Rpc(byte[] payload)
        {
            var r = new TdsReader(payload);
            r.SkipAllHeaders();
            var w = new TdsWriter();
            int nameLen = r.UShort();
            string proc = nameLen == 0xFFFF ? (r.UShort() == 10 ? "sp_executesql" : "?") : r.Unicode(nameLen);
            r.UShort();
            var values = new List<Tuple<string, object>>();
            var missing = new List<string>();
            string refused = null;
            try
            {
                while (!r.End && r.Data[r.Pos] != 0x80 && r.Data[r.Pos] != 0xFF)
                {
                    string name = r.BVarChar();
                    byte status = r.Byte();
                    var type = TdsType.Read(r, false);
                    var value = type.ReadValue(r, false);
                    // A parameter whose Value is Nothing comes marked "default": it was not supplied.
                    if ((status & 0x02) != 0 && values.Count >= 2) missing.Add(name);
                    else values.Add(Tuple.Create(name, value));
                }
            }
            catch (NotSupportedException e) { refused = e.Message + " is not supported as a parameter."; }
            if (!proc.EndsWith("sp_executesql", StringComparison.OrdinalIgnoreCase) || values.Count == 0 || refused != null)
            {
                w.Message(Tds.TokError, refused != null ? 50000 : 2812, 62, 16, refused ?? "Could not find stored procedure '" + proc + "'.", ServerName);
                w.Done(Tds.TokDoneProc, Tds.DoneError, 0);
            }
            else
            {
                var parameters = new Dictionary<string, string>();
                foreach (var v in values.Skip(2))
                {
                    string name = v.Item1.StartsWith("@") ? v.Item1 : "@" + v.Item1;
                    parameters[name.ToLowerInvariant()] = ParameterLiteral(v.Item2);
                }
                foreach (var name in missing) parameters[(name.StartsWith("@") ? name : "@" + name).ToLowerInvariant()] = null;
                bool ok = Execute(Convert.ToString(values[0].Item2), parameters, w, true);
                w.Byte(Tds.TokReturnStatus); w.Int(ok ? 0 : -6);
                w.Done(Tds.TokDoneProc, ok ? (ushort)0 : Tds.DoneError, 0);
            }
            channel.Write(Tds.Reply, w.ToArray());
        }

        static readonly Regex ClientDateTime = new Regex(@"^(\d{1,2})/(\d{1,2})/(\d{4}) (\d{1,2}):(\d{2}):(\d{2})( ?[AP]M)?$", RegexOptions.IgnoreCase);

        /// <summary>
        /// A parameter value as a MariaDB literal. A DateTime that the client sent as text (a VarChar
        /// parameter given a Date, written month first) is handed on in ISO form, which MariaDB reads
        /// into a datetime column as SQL Server reads the original.
        /// </summary>
        static string ParameterLiteral(object v)
        {
            if (v is string s)
            {
                var m = ClientDateTime.Match(s.Trim());
                if (m.Success && DateTime.TryParse(s.Trim(), CultureInfo.InvariantCulture, DateTimeStyles.None, out var d))
                    return Backend.Literal(d);
            }
            return Backend.Literal(v);
        }

        /// <summary>Runs the statements of a batch; false after an error (which is in the reply).</summary>
        bool Execute(string text, Dictionary<string, string> parameters, TdsWriter w, bool inProc)
        {
            byte doneToken = inProc ? Tds.TokDoneInProc : Tds.TokDone;
            List<List<Node>> statements;
            try { statements = Lexer.Split(Lexer.Parse(text)); }
            catch (SqlError e) { Error(w, e.Number, e.Message, doneToken); return false; }
            if (statements.Count == 0) { if (!inProc) w.Done(Tds.TokDone, 0, 0); return true; }
            for (int k = 0; k < statements.Count; k++)
            {
                var s = statements[k];
                ushort more = (ushort)(k < statements.Count - 1 && !inProc ? Tds.DoneMore : 0);
                try
                {
                    var result = Statement(s, parameters, w);
                    // The rows go into the reply only whole, so that a value that can't be written
                    // gives an error rather than a broken reply.
                    var rows = new TdsWriter();
                    if (result == null) rows.Done(doneToken, more, 0);
                    else if (result.Columns != null)
                    {
                        TdsColumn.WriteMetadata(rows, result.Columns);
                        foreach (var row in result.Rows)
                        {
                            rows.Byte(Tds.TokRow);
                            for (int i = 0; i < row.Length; i++) result.Columns[i].Type.WriteValue(rows, row[i]);
                        }
                        rows.Done(doneToken, (ushort)(more | Tds.DoneCount), result.Rows.Count, 0xC1);
                    }
                    else if (result.Affected >= 0 && Command(s) != 0) rows.Done(doneToken, (ushort)(more | Tds.DoneCount), result.Affected, Command(s));
                    else rows.Done(doneToken, more, 0);
                    w.Bytes(rows.ToArray());
                }
                catch (SqlError e) { Error(w, e.Number, e.Message, doneToken); return false; }
                catch (Exception e) when (!(e is IOException))
                {
                    Console.Error.WriteLine(DateTime.Now + " " + e.Message + "\n  T-SQL: " + string.Join(" ", s.Select(x => x.Text)));
                    Error(w, e is MySqlException m ? SqlServerNumber(m) : 50000, e.Message, doneToken);
                    return false;
                }
            }
            return true;
        }

        /// <summary>The DONE token's command of an INSERT, DELETE or UPDATE; SqlClient counts rows only for these.</summary>
        static int Command(List<Node> s) => s[0].IsWord("INSERT") ? 0xC3 : s[0].IsWord("DELETE") ? 0xC4 : s[0].IsWord("UPDATE") ? 0xC5 : 0;

        static int SqlServerNumber(MySqlException e)
        {
            switch (e.Number)
            {
                case 1146: return 208;     // Invalid object name
                case 1054: return 207;     // Invalid column name
                case 1062: return 2627;    // duplicate key
                case 1050: return 2714;    // object already exists
                case 1064: return 102;     // incorrect syntax
                default: return 50000 + e.Number;
            }
        }

        void Error(TdsWriter w, int number, string message, byte doneToken)
        {
            w.Message(Tds.TokError, number, 1, 16, message, ServerName);
            w.Done(doneToken, Tds.DoneError, 0);
        }

        /// <summary>One statement: the ones SQL Server answers itself, or the translated SQL run on MariaDB.</summary>
        StatementResult Statement(List<Node> s, Dictionary<string, string> parameters, TdsWriter w)
        {
            Node first = s[0];
            Node second = s.Count > 1 ? s[1] : null;
            if (first.IsWord("SET"))
            {
                if (second != null && second.IsWord("FMTONLY")) fmtOnly = s.Count > 2 && s[2].IsWord("ON");
                return null;     // NOCOUNT, ANSI options, DATEFORMAT …: nothing to do here
            }
            if (first.IsWord("BEGIN") && second != null && (second.IsWord("TRAN") || second.IsWord("TRANSACTION"))) { Begin(w); return null; }
            if (first.IsWord("COMMIT") || first.IsWord("ROLLBACK")) { End(w, first.IsWord("COMMIT")); return null; }
            if (first.IsWord("USE") && second != null)
            {
                string old = db.Catalog;
                db.Use(second.Text);
                w.EnvChange(1, second.Text, old);
                return null;
            }
            if (first.IsWord("EXEC") || first.IsWord("EXECUTE"))
            {
                var proc = s.Skip(1).TakeWhile(x => x.IsName || x.IsOp(".")).Where(x => x.IsName).LastOrDefault();
                if (proc != null && proc.Text.StartsWith("sp_tablecollations", StringComparison.OrdinalIgnoreCase))
                    return TableCollations(s.FirstOrDefault(x => x.Kind == Kind.Str)?.Text ?? "");
                throw new SqlError(2812, "Could not find stored procedure '" + (proc?.Text ?? "") + "'.");
            }
            if (first.IsWord("BACKUP") && second != null && second.IsWord("DATABASE"))
            {
                // BACKUP DATABASE name TO DISK = 'file': the catalog's database dumped into the file.
                var disk = s.Last();
                string file = disk.Kind == Kind.Param ? Translator(parameters).Parameter(disk.Text.ToLowerInvariant()) : "'" + disk.Text.Replace("'", "''") + "'";
                Dump(s[2].Text, file.Substring(1, file.Length - 2).Replace("''", "'"));
                return null;
            }
            if (first.IsWord("DBCC") && second != null && second.IsWord("SHRINKDATABASE"))
            {
                // DBCC SHRINKDATABASE (name or 0 for the current one): its tables rebuilt compact.
                var arg = s[2].Items[0];
                string name = Backend.DatabaseName(arg.Kind == Kind.Num ? db.Catalog : arg.Text);
                var tables = db.Run("SELECT TABLE_NAME FROM information_schema.TABLES WHERE TABLE_TYPE = 'BASE TABLE' AND TABLE_SCHEMA = " + Backend.Literal(name)).Rows;
                if (tables.Count > 0) db.Run("OPTIMIZE TABLE " + string.Join(", ", tables.Select(t => "`" + name + "`.`" + t[0] + "`")));
                return null;
            }
            if (first.IsWord("INSERT") && second != null && second.IsWord("BULK"))
            {
                // INSERT BULK table (columns) [WITH (…)]: the rows follow in a bulk-load message.
                int g = s.FindIndex(x => x.Kind == Kind.Group);
                bulkTable = Translator(parameters).Translate(s.GetRange(2, (g < 0 ? s.Count : g) - 2));
                return null;
            }
            if (first.IsWord("TRUNCATE") && transaction != 0 && second != null && second.IsWord("TABLE"))
            {
                // MariaDB would commit the open transaction; SQL Server keeps TRUNCATE inside it.
                s = new List<Node> { new Node { Kind = Kind.Word, Text = "DELETE" }, new Node { Kind = Kind.Word, Text = "FROM", Space = true } }.Concat(s.Skip(2)).ToList();
            }
            string sql = Translator(parameters).Translate(s);
            bool schemaOnly = fmtOnly && first.IsWord("SELECT");
            if (schemaOnly) sql += " LIMIT 0";
            var result = db.Run(sql, schemaOnly);
            if (transaction != 0 && (first.IsWord("CREATE") || first.IsWord("ALTER") || first.IsWord("DROP")))
            {
                // MariaDB commits before DDL; SQL Server keeps it in the transaction. The transaction
                // goes on, and a rollback drops the tables it created.
                db.Execute("START TRANSACTION");
                if (first.IsWord("CREATE") && second.IsWord("TABLE")) createdTables.Add(Regex.Match(sql, @"^CREATE TABLE (.*?) \(").Groups[1].Value);
            }
            return result;
        }

        Translator Translator(Dictionary<string, string> parameters) => new Translator
        {
            Parameter = p =>
            {
                if (!parameters.TryGetValue(p, out var v)) return null;
                return v ?? throw new SqlError(8178, "The parameterized query expects the parameter '" + p + "', which was not supplied.");
            },
            TranCount = transaction != 0 ? 1 : 0
        };

        /// <summary>sp_tablecollations_100 'table': one row per column, the collation of text columns.</summary>
        StatementResult TableCollations(string table)
        {
            string name = table.Substring(table.LastIndexOf('.') + 1).Trim('[', ']', '"');
            var result = new StatementResult
            {
                Columns = new List<TdsColumn> { TdsColumn.Int("colid", 4), TdsColumn.NVarChar("name", 128), TdsColumn.VarBinary("tds_collation", 5), TdsColumn.NVarChar("collation_name", 128) }
            };
            var cols = db.Run("SELECT ORDINAL_POSITION, COLUMN_NAME, DATA_TYPE FROM information_schema.COLUMNS WHERE TABLE_SCHEMA = DATABASE() AND TABLE_NAME = " + Backend.Literal(name) + " ORDER BY ORDINAL_POSITION");
            foreach (var c in cols.Rows)
            {
                string type = Convert.ToString(c[2]);
                bool text = type.Contains("char") || type.Contains("text");
                result.Rows.Add(new object[] { Convert.ToInt32(c[0]), c[1], text ? (object)Tds.Collation : DBNull.Value, text ? (object)"SQL_Latin1_General_CP1_CI_AS" : DBNull.Value });
            }
            return result;
        }

        /// <summary>A catalog's database written into a file by mariadb-dump, through the MariaDB login of the settings.</summary>
        static void Dump(string catalog, string file)
        {
            var login = new MySqlConnectionStringBuilder(Program.MariaDb);
            var start = new ProcessStartInfo("mariadb-dump", "-h" + login.Server + " -P" + login.Port + " -u" + login.UserID +
                " --result-file=\"" + file + "\" \"" + Backend.DatabaseName(catalog) + "\"") { UseShellExecute = false, RedirectStandardError = true };
            start.EnvironmentVariables["MYSQL_PWD"] = login.Password;
            using (var dump = Process.Start(start))
            {
                string error = dump.StandardError.ReadToEnd();
                dump.WaitForExit();
                if (dump.ExitCode != 0) throw new SqlError(3201, "Cannot open backup device '" + file + "'. " + error.Trim());
            }
        }

        void Begin(TdsWriter w)
        {
            if (transaction != 0) return;
            db.Execute("START TRANSACTION");
            transaction = System.Threading.Interlocked.Increment(ref lastTransaction);
            w.EnvChange(8, BitConverter.GetBytes(transaction), new byte[0]);
        }

        void End(TdsWriter w, bool commit)
        {
            if (transaction == 0) throw new SqlError(3902, "The " + (commit ? "COMMIT" : "ROLLBACK") + " TRANSACTION request has no corresponding BEGIN TRANSACTION.");
            db.Execute(commit ? "COMMIT" : "ROLLBACK");
            if (!commit) foreach (var table in createdTables) db.Execute("DROP TABLE IF EXISTS " + table);
            createdTables.Clear();
            w.EnvChange((byte)(commit ? 9 : 10), new byte[0], BitConverter.GetBytes(transaction));
            transaction = 0;
        }

        /// <summary>Begin, commit and rollback requests of SqlTransaction.</summary>
        void TransactionRequest(byte[] payload)
        {
            var r = new TdsReader(payload);
            r.SkipAllHeaders();
            int request = r.UShort();
            var w = new TdsWriter();
            try
            {
                switch (request)
                {
                    case 5: Begin(w); break;                       // TM_BEGIN_XACT
                    case 7: End(w, true); break;                   // TM_COMMIT_XACT
                    case 8: End(w, false); break;                  // TM_ROLLBACK_XACT
                    case 9: break;                                 // TM_SAVE_XACT
                    default: throw new SqlError(50000, "Transaction request " + request + " is not supported.");
                }
                w.Done(Tds.TokDone, 0, 0);
            }
            catch (SqlError e) { Error(w, e.Number, e.Message, Tds.TokDone); }
            catch (MySqlException e) { Error(w, SqlServerNumber(e), e.Message, Tds.TokDone); }
            channel.Write(Tds.Reply, w.ToArray());
        }

        /// <summary>The rows of an INSERT BULK: COLMETADATA, ROW tokens, DONE; inserted many rows a statement.</summary>
        void Bulk(byte[] payload)
        {
            var r = new TdsReader(payload);
            var w = new TdsWriter();
            int rows = 0;
            try
            {
                if (bulkTable == null) throw new SqlError(4804, "The bulk load has no INSERT BULK before it.");
                if (r.Byte() != Tds.TokColMetadata) throw new SqlError(4804, "The bulk load data has no column metadata.");
                int count = r.UShort();
                var names = new List<string>();
                var types = new List<TdsType>();
                for (int i = 0; i < count; i++)
                {
                    r.Int(); r.UShort();
                    types.Add(TdsType.Read(r, true));
                    names.Add(r.BVarChar());
                }
                string head = "INSERT INTO " + bulkTable + " (" + string.Join(", ", names.Select(n => "`" + n.Replace("`", "``") + "`")) + ") VALUES ";
                var values = new List<string>();
                while (!r.End)
                {
                    byte token = r.Byte();
                    if (token != Tds.TokRow) break;
                    values.Add("(" + string.Join(", ", types.Select(t => Backend.Literal(t.ReadValue(r, true)))) + ")");
                    if (values.Count == 500) { db.Execute(head + string.Join(", ", values)); rows += values.Count; values.Clear(); }
                }
                if (values.Count > 0) { db.Execute(head + string.Join(", ", values)); rows += values.Count; }
                w.Done(Tds.TokDone, Tds.DoneCount, rows, 0xF0);
            }
            catch (SqlError e) { Error(w, e.Number, e.Message, Tds.TokDone); }
            catch (MySqlException e) { Error(w, SqlServerNumber(e), e.Message, Tds.TokDone); }
            bulkTable = null;
            channel.Write(Tds.Reply, w.ToArray());
        }
    }
}
