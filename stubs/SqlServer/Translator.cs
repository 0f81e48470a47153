// Stand-in for Microsoft SQL Server: turns the T-SQL that SqlClient sends into MariaDB SQL, by rule:
// identifiers, DDL vocabulary and types, TOP, functions, string +, parameters and batches.
using System;
using System.Collections.Generic;
using System.Globalization;
using System.Linq;
using System.Text;
using System.Text.RegularExpressions;

namespace SqlServerStandIn
{
    enum Kind { Word, Quoted, Str, Num, Param, Var, Op, Group }

    /// <summary>A token of T-SQL, or a parenthesised group of them.</summary>
    class Node
    {
        public Kind Kind;
        public string Text;
        public bool Space;             // whitespace stood before it
        public List<Node> Items;       // a group's content
        public bool IsWord(string w) => Kind == Kind.Word && string.Equals(Text, w, StringComparison.OrdinalIgnoreCase);
        public bool IsOp(string o) => Kind == Kind.Op && Text == o;
        public bool IsName => Kind == Kind.Word || Kind == Kind.Quoted;
        public override string ToString() => Kind + ":" + Text;
    }

    /// <summary>An error that SQL Server itself would give for the batch (number and message).</summary>
    class SqlError : Exception
    {
        public int Number;
        public SqlError(int number, string message) : base(message) { Number = number; }
    }

    static class Lexer
    {
        /// <summary>Tokens of a batch, with parentheses nested into groups.</summary>
        public static List<Node> Parse(string sql)
        {
            var root = new List<Node>();
            var stack = new Stack<List<Node>>();
            var cur = root;
            bool space = false;
            int i = 0, n = sql.Length;
            while (i < n)
            {
                char c = sql[i];
                if (char.IsWhiteSpace(c)) { space = true; i++; continue; }
                if (c == '-' && i + 1 < n && sql[i + 1] == '-') { while (i < n && sql[i] != '\n') i++; space = true; continue; }
                if (c == '/' && i + 1 < n && sql[i + 1] == '*')
                {
                    int end = sql.IndexOf("*/", i + 2, StringComparison.Ordinal);
                    i = end < 0 ? n : end + 2; space = true; continue;
                }
                Node node;
                if (c == '\'' || ((c == 'N' || c == 'n') && i + 1 < n && sql[i + 1] == '\''))
                {
                    if (c != '\'') i++;
                    node = new Node { Kind = Kind.Str, Text = Delimited(sql, ref i, '\'') };
                }
                else if (c == '[') node = new Node { Kind = Kind.Quoted, Text = Delimited(sql, ref i, ']') };
                else if (c == '"') node = new Node { Kind = Kind.Quoted, Text = Delimited(sql, ref i, '"') };
                else if (c == '`') node = new Node { Kind = Kind.Quoted, Text = Delimited(sql, ref i, '`') };
                else if (c == '@')
                {
                    int start = i;
                    bool isVar = i + 1 < n && sql[i + 1] == '@';
                    i += isVar ? 2 : 1;
                    while (i < n && (char.IsLetterOrDigit(sql[i]) || sql[i] == '_' || sql[i] == '#' || sql[i] == '$' || sql[i] == '@')) i++;
                    node = new Node { Kind = isVar ? Kind.Var : Kind.Param, Text = sql.Substring(start, i - start) };
                }
                else if (char.IsDigit(c) || (c == '.' && i + 1 < n && char.IsDigit(sql[i + 1])))
                {
                    int start = i;
                    if (c == '0' && i + 1 < n && (sql[i + 1] == 'x' || sql[i + 1] == 'X'))
                    {
                        i += 2;
                        while (i < n && Uri.IsHexDigit(sql[i])) i++;
                    }
                    else
                    {
                        while (i < n && (char.IsDigit(sql[i]) || sql[i] == '.')) i++;
                        if (i < n && (sql[i] == 'e' || sql[i] == 'E') && i + 1 < n && (char.IsDigit(sql[i + 1]) || ((sql[i + 1] == '+' || sql[i + 1] == '-') && i + 2 < n && char.IsDigit(sql[i + 2]))))
                        {
                            i += 2;
                            while (i < n && char.IsDigit(sql[i])) i++;
                        }
                    }
                    node = new Node { Kind = Kind.Num, Text = sql.Substring(start, i - start) };
                }
                else if (char.IsLetter(c) || c == '_' || c == '#')
                {
                    int start = i;
                    while (i < n && (char.IsLetterOrDigit(sql[i]) || sql[i] == '_' || sql[i] == '#' || sql[i] == '$' || sql[i] == '@')) i++;
                    node = new Node { Kind = Kind.Word, Text = sql.Substring(start, i - start) };
                }
                else if (c == '(')
                {
                    var g = new Node { Kind = Kind.Group, Items = new List<Node>(), Space = space };
                    cur.Add(g); stack.Push(cur); cur = g.Items; space = false; i++;
                    continue;
                }
                else if (c == ')')
                {
                    if (stack.Count == 0) throw new SqlError(102, "Incorrect syntax near ')'.");
                    cur = stack.Pop(); space = false; i++;
                    continue;
                }
                else
                {
                    string two = i + 1 < n ? sql.Substring(i, 2) : "";
                    string op = two == "<>" || two == "!=" || two == "<=" || two == ">=" || two == "!<" || two == "!>" ? two : c.ToString();
                    i += op.Length;
                    node = new Node { Kind = Kind.Op, Text = op };
                }
                node.Space = space; space = false;
                cur.Add(node);
            }
            if (stack.Count > 0) throw new SqlError(102, "Incorrect syntax near '('.");
            return root;
        }

        static string Delimited(string sql, ref int i, char close)
        {
            var sb = new StringBuilder();
            i++;
            while (i < sql.Length)
            {
                if (sql[i] == close)
                {
                    if (i + 1 < sql.Length && sql[i + 1] == close) { sb.Append(close); i += 2; continue; }
                    i++;
                    return sb.ToString();
                }
                sb.Append(sql[i++]);
            }
            throw new SqlError(105, "Unclosed quotation mark after the character string '" + sb + "'.");
        }

        static readonly HashSet<string> StatementStarts = new HashSet<string>(StringComparer.OrdinalIgnoreCase)
            { "INSERT", "UPDATE", "DELETE", "TRUNCATE", "CREATE", "ALTER", "DROP", "EXEC", "EXECUTE", "DECLARE", "USE", "BEGIN", "COMMIT", "ROLLBACK", "SET", "SELECT" };

        /// <summary>
        /// The statements of a batch: split at ';' and where a new statement starts without one (as
        /// in "select @@trancount; SET FMTONLY ON select * from T SET FMTONLY OFF exec ...").
        /// </summary>
        public static List<List<Node>> Split(List<Node> tokens)
        {
            var list = new List<List<Node>>();
            var cur = new List<Node>();
            int sets = 0;
            foreach (var t in tokens)
            {
                if (t.IsOp(";")) { if (cur.Count > 0) list.Add(cur); cur = new List<Node>(); sets = 0; continue; }
                if (cur.Count > 0 && t.Kind == Kind.Word && StatementStarts.Contains(t.Text) && StartsNew(cur, t, sets))
                {
                    list.Add(cur); cur = new List<Node>(); sets = 0;
                }
                if (t.IsWord("SET")) sets++;
                cur.Add(t);
            }
            if (cur.Count > 0) list.Add(cur);
            return list;
        }

        static bool StartsNew(List<Node> cur, Node t, int sets)
        {
            string first = cur[0].Text.ToUpperInvariant();
            // CREATE/ALTER VIEW, PROCEDURE and the like hold whole statements; CREATE/ALTER TABLE do not.
            if ((first == "CREATE" || first == "ALTER") && cur.Count > 1 && cur[1].IsWord("TABLE")) first += " TABLE";
            Node prev = cur[cur.Count - 1];
            string word = t.Text.ToUpperInvariant();
            if (first == "ALTER TABLE" && (word == "ALTER" || word == "DROP")) return false;   // ALTER COLUMN, DROP COLUMN
            if (prev.IsWord("UNION") || prev.IsWord("ALL") || prev.IsWord("EXCEPT") || prev.IsWord("INTERSECT")) return false;
            switch (word)
            {
                case "SELECT": return !(first == "SELECT" || first == "INSERT" || first == "CREATE" || first == "ALTER");
                case "SET": return !(first == "UPDATE" && sets == 0) && !(first == "ALTER");
                case "UPDATE": case "DELETE": return !prev.IsWord("FOR") && !prev.IsWord("ON") && first != "CREATE" && first != "ALTER";
                case "BEGIN": case "COMMIT": case "ROLLBACK": return true;
                default: return !(first == "CREATE" || first == "ALTER") || word == "CREATE" || word == "ALTER";
            }
        }
    }

    /// <summary>Writes one T-SQL statement as MariaDB SQL.</summary>
    class Translator
    {
        /// <summary>Literal for a parameter name (lower case, with @); null when it was not given.</summary>
        public Func<string, string> Parameter = p => null;
        /// <summary>Value of @@TRANCOUNT.</summary>
        public int TranCount;

        // Words MariaDB reserves that T-SQL leaves free, so that a column of such a name is quoted.
        static readonly HashSet<string> Reserved = new HashSet<string>(StringComparer.OrdinalIgnoreCase) {
            "ACCESSIBLE", "ANALYZE", "ASENSITIVE", "BEFORE", "BOTH", "CALL", "CHANGE", "CONDITION", "CURRENT_ROLE",
            "DATABASES", "DAY_HOUR", "DAY_MICROSECOND", "DAY_MINUTE", "DAY_SECOND", "DELAYED", "DESCRIBE",
            "DETERMINISTIC", "DISTINCTROW", "DIV", "DUAL", "EACH", "ELSEIF", "ENCLOSED", "ESCAPED", "EXPLAIN", "FALSE",
            "FORCE", "FULLTEXT", "GENERAL", "HIGH_PRIORITY", "HOUR_MICROSECOND", "HOUR_MINUTE", "HOUR_SECOND", "IGNORE",
            "INFILE", "INOUT", "INSENSITIVE", "INTERVAL", "ITERATE", "KEYS", "LEADING", "LEAVE", "LIMIT", "LINEAR",
            "LINES", "LOCALTIME", "LOCALTIMESTAMP", "LOCK", "LONG", "LOOP", "LOW_PRIORITY", "MATCH", "MAXVALUE",
            "MINUTE_MICROSECOND", "MINUTE_SECOND", "MOD", "MODIFIES", "NATURAL", "NO_WRITE_TO_BINLOG", "OPTIMIZE",
            "OPTIONALLY", "OUT", "OUTFILE", "PARTITION", "POSITION", "PURGE", "RANGE", "READS", "READ_WRITE",
            "RECURSIVE", "REGEXP", "RELEASE", "RENAME", "REPEAT", "REQUIRE", "RESIGNAL", "RETURNING", "RLIKE",
            "SCHEMAS", "SECOND_MICROSECOND", "SENSITIVE", "SEPARATOR", "SHOW", "SIGNAL", "SLOW", "SPATIAL", "SPECIFIC",
            "SQL", "SQLEXCEPTION", "SQLSTATE", "SQLWARNING", "SQL_BIG_RESULT", "SQL_CALC_FOUND_ROWS",
            "SQL_SMALL_RESULT", "SSL", "STARTING", "STRAIGHT_JOIN", "TERMINATED", "TRAILING", "TRUE", "UNDO", "UNLOCK",
            "UNSIGNED", "USAGE", "USING", "UTC_DATE", "UTC_TIME", "UTC_TIMESTAMP", "WINDOW", "WRITE", "XOR",
            "YEAR_MONTH", "ZEROFILL" };

        // Words after which a group is not a function's argument list.
        static readonly HashSet<string> NotFunctions = new HashSet<string>(StringComparer.OrdinalIgnoreCase) {
            "IN", "VALUES", "AS", "ON", "AND", "OR", "NOT", "WHERE", "FROM", "JOIN", "SELECT", "INTO", "EXISTS", "WHEN",
            "THEN", "ELSE", "BY", "HAVING", "SET", "IS", "LIKE", "BETWEEN", "UNION", "ALL", "DISTINCT", "TOP", "CASE",
            "RETURN", "TABLE", "KEY", "UNIQUE", "CHECK", "DEFAULT", "WITH" };

        static readonly HashSet<string> StringFunctions = new HashSet<string>(StringComparer.OrdinalIgnoreCase)
            { "SUBSTRING", "LEFT", "RIGHT", "UPPER", "LOWER", "LTRIM", "RTRIM", "REPLACE", "CHAR", "NCHAR", "SPACE", "REPLICATE", "STR", "CONCAT", "REVERSE" };

        static Node Word(string text, bool space = true) => new Node { Kind = Kind.Word, Text = text, Space = space };
        /// <summary>A MariaDB keyword put in by a rule; written as it stands, never quoted.</summary>
        static Node Keyword(string text) => new Node { Kind = Kind.Op, Text = text, Space = true };

        public string Translate(List<Node> stmt)
        {
            Node first = stmt[0];
            if (first.IsWord("CREATE") && stmt.Count > 2 && stmt[1].IsWord("TABLE")) return CreateTable(stmt);
            if (first.IsWord("ALTER") && stmt.Count > 2 && stmt[1].IsWord("TABLE")) return AlterTable(stmt);
            if (first.IsWord("UPDATE")) stmt = UpdateFrom(Top(stmt, 1));
            else if (first.IsWord("DELETE")) stmt = Top(stmt, 1);
            else if (first.IsWord("SELECT")) return FullJoin(Top(stmt, 1));
            return Emit(stmt).Trim();
        }

        /// <summary>SELECT [DISTINCT] TOP n … / DELETE TOP (n) … / UPDATE TOP (n) … become … LIMIT n.</summary>
        static List<Node> Top(List<Node> items, int at)
        {
            if (at < items.Count && (items[at].IsWord("DISTINCT") || items[at].IsWord("ALL"))) at++;
            if (at + 1 >= items.Count || !items[at].IsWord("TOP")) return items;
            var count = items[at + 1];
            int skip = 2;
            if (at + 2 < items.Count && items[at + 2].IsWord("PERCENT")) return items;
            var list = new List<Node>(items);
            list.RemoveRange(at, skip);
            list.Add(Keyword("LIMIT"));
            var limit = count.Kind == Kind.Group ? count.Items : new List<Node> { count };
            list.AddRange(limit.Select(x => { var c = Clone(x); c.Space = true; return c; }));
            return list;
        }

        /// <summary>
        /// MariaDB has no FULL OUTER JOIN: the query is run as a LEFT JOIN and as a RIGHT JOIN and the
        /// two are joined with UNION (an ORDER BY then sorts the whole).
        /// </summary>
        string FullJoin(List<Node> s)
        {
            int full = s.FindIndex(x => x.IsWord("FULL"));
            if (full < 0 || full + 1 >= s.Count || !(s[full + 1].IsWord("OUTER") || s[full + 1].IsWord("JOIN"))) return Emit(s).Trim();
            int order = s.FindIndex(x => x.IsWord("ORDER"));
            var body = order < 0 ? s : s.GetRange(0, order);
            string Side(string side)
            {
                var copy = new List<Node>(body);
                copy[full] = new Node { Kind = Kind.Word, Text = side, Space = body[full].Space };
                if (!copy[full + 1].IsWord("OUTER")) copy.Insert(full + 1, Word("OUTER"));
                return "(" + Emit(copy).Trim() + ")";
            }
            string text = Side("LEFT") + " UNION " + Side("RIGHT");
            return order < 0 ? text : text + " " + Emit(s.GetRange(order, s.Count - order)).Trim();
        }

        static Node Clone(Node n) => new Node { Kind = n.Kind, Text = n.Text, Space = n.Space, Items = n.Items };

        /// <summary>UPDATE t SET … FROM a JOIN b … WHERE … becomes UPDATE a JOIN b … SET t.… WHERE ….</summary>
        static List<Node> UpdateFrom(List<Node> s)
        {
            int set = s.FindIndex(x => x.IsWord("SET"));
            if (set < 0) return s;
            int from = s.FindIndex(set, x => x.IsWord("FROM"));
            if (from < 0) return s;
            int where = s.FindIndex(from, x => x.IsWord("WHERE"));
            if (where < 0) where = s.Count;
            var target = s.GetRange(1, set - 1);
            var list = new List<Node> { s[0] };
            list.AddRange(s.GetRange(from + 1, where - from - 1));
            list.Add(Word("SET"));
            var assignments = s.GetRange(set + 1, from - set - 1);
            for (int i = 0; i < assignments.Count; i++)
            {
                var n = assignments[i];
                bool startOfItem = i == 0 || assignments[i - 1].IsOp(",");
                bool qualified = i + 1 < assignments.Count && assignments[i + 1].IsOp(".");
                if (startOfItem && n.IsName && !qualified && target.Count == 1)
                {
                    list.Add(new Node { Kind = target[0].Kind, Text = target[0].Text, Space = true });
                    list.Add(new Node { Kind = Kind.Op, Text = "." });
                    list.Add(new Node { Kind = n.Kind, Text = n.Text });
                }
                else list.Add(n);
            }
            list.AddRange(s.GetRange(where, s.Count - where));
            return list;
        }

        // ---- DDL ----------------------------------------------------------------------------------

        string CreateTable(List<Node> s)
        {
            int g = s.FindIndex(x => x.Kind == Kind.Group);
            if (g < 0) throw new SqlError(102, "Incorrect syntax near '" + s.Last().Text + "'.");
            var sb = new StringBuilder("CREATE TABLE " + Emit(s.GetRange(2, g - 2)).Trim() + " (");
            var defs = new List<string>();
            var keys = new List<string>();
            var widths = new List<Tuple<int, int>>();   // index in defs and varchar length, to keep the row size within MariaDB's limit
            foreach (var item in SplitComma(s[g].Items))
            {
                if (item.Count == 0) continue;
                if (item[0].IsWord("CONSTRAINT") || item[0].IsWord("PRIMARY") || item[0].IsWord("UNIQUE") || item[0].IsWord("FOREIGN") || item[0].IsWord("CHECK") || item[0].IsWord("INDEX"))
                {
                    string c = TableConstraint(item);
                    if (c != null) defs.Add(c);
                    continue;
                }
                string def = ColumnDefinition(item, out bool identity, out bool keyed, out int varchars);
                if (def == null) continue;
                if (identity && !keyed) keys.Add("KEY (" + Emit(new List<Node> { item[0] }).Trim() + ")");
                if (varchars > 0) widths.Add(Tuple.Create(defs.Count, varchars));
                defs.Add(def);
            }
            // InnoDB allows 65535 bytes of columns in a row; utf8mb4 varchars count 4 bytes a character.
            long total = widths.Sum(w => (long)w.Item2 * 4 + 2);
            foreach (var w in widths.OrderByDescending(w => w.Item2))
            {
                if (total <= 65000) break;
                defs[w.Item1] = Regex.Replace(defs[w.Item1], @"\bVARCHAR\(\d+\)", "TEXT");
                total -= (long)w.Item2 * 4 - 10;
            }
            sb.Append(string.Join(", ", defs.Concat(keys))).Append(')');
            return sb.ToString();
        }

        string TableConstraint(List<Node> item)
        {
            int i = 0;
            if (item[0].IsWord("CONSTRAINT")) i = 2;
            if (i >= item.Count) return null;
            if (item[i].IsWord("PRIMARY") || item[i].IsWord("UNIQUE"))
            {
                var cols = item.Skip(i).FirstOrDefault(x => x.Kind == Kind.Group);
                if (cols == null) return null;
                string names = string.Join(", ", SplitComma(cols.Items).Select(c => Emit(new List<Node> { c[0] }).Trim()));
                return (item[i].IsWord("PRIMARY") ? "PRIMARY KEY (" : "UNIQUE (") + names + ")";
            }
            return null;   // CHECK and the like: SQL Server checks that MariaDB need not make
        }

        /// <summary>A column definition: name, type and the attributes MariaDB knows.</summary>
        string ColumnDefinition(List<Node> item, out bool identity, out bool keyed, out int varchars)
        {
            identity = keyed = false; varchars = 0;
            if (item.Count < 2) return null;
            if (item[1].IsWord("AS")) return null;          // computed column
            var sb = new StringBuilder(Emit(new List<Node> { item[0] }).Trim());
            int i = 1;
            Node typeArgs = i + 1 < item.Count && item[i + 1].Kind == Kind.Group ? item[i + 1] : null;
            string typeName = item[i].Text.ToLowerInvariant();
            string type = MapType(typeName, typeArgs);
            if (type.StartsWith("VARCHAR(")) varchars = int.Parse(type.Substring(8, type.Length - 9));
            sb.Append(' ').Append(type);
            i += typeArgs != null ? 2 : 1;
            for (; i < item.Count; i++)
            {
                var n = item[i];
                if (n.IsWord("IDENTITY"))
                {
                    identity = true;
                    sb.Append(" AUTO_INCREMENT");
                    if (i + 1 < item.Count && item[i + 1].Kind == Kind.Group) i++;
                }
                else if (n.IsWord("NOT") && i + 2 < item.Count && item[i + 1].IsWord("FOR") && item[i + 2].IsWord("REPLICATION")) i += 2;
                else if (n.IsWord("NOT") && i + 1 < item.Count && item[i + 1].IsWord("NULL")) { sb.Append(" NOT NULL"); i++; }
                else if (n.IsWord("NULL")) sb.Append(" NULL");
                else if (n.IsWord("CONSTRAINT")) i++;
                else if (n.IsWord("DEFAULT") && i + 1 < item.Count)
                {
                    int end = i + 2;
                    if (item[i + 1].IsOp("-") || (item[i + 1].Kind == Kind.Word && end < item.Count && item[end].Kind == Kind.Group)) end++;
                    sb.Append(" DEFAULT ").Append(DefaultValue(item.GetRange(i + 1, end - i - 1), typeName));
                    i = end - 1;
                }
                else if (n.IsWord("PRIMARY") && i + 1 < item.Count && item[i + 1].IsWord("KEY")) { sb.Append(" PRIMARY KEY"); keyed = true; i++; }
                else if (n.IsWord("UNIQUE")) { sb.Append(" UNIQUE"); keyed = true; }
                else if (n.IsWord("COLLATE")) i++;
                else if (n.IsWord("CHECK") && i + 1 < item.Count) i++;
                // CLUSTERED, NONCLUSTERED, ROWGUIDCOL, SPARSE and the like have no MariaDB meaning.
            }
            return sb.ToString();
        }

        /// <summary>DEFAULT ((0)) → DEFAULT 0; DEFAULT (getdate()) → DEFAULT (NOW(3)); 'False' on a bit → 0.</summary>
        string DefaultValue(List<Node> expr, string typeName)
        {
            while (expr.Count == 1 && expr[0].Kind == Kind.Group) expr = expr[0].Items;
            if (typeName == "bit" && expr.Count == 1 && expr[0].Kind == Kind.Str)
            {
                string v = expr[0].Text.Trim().ToLowerInvariant();
                if (v == "true" || v == "1") return "1";
                if (v == "false" || v == "0") return "0";
            }
            string text = Emit(expr).Trim();
            bool literal = expr.All(x => x.Kind == Kind.Num || x.Kind == Kind.Str || x.IsOp("-") || x.IsWord("NULL"));
            return literal ? text : "(" + text + ")";
        }

        /// <summary>A SQL Server column type as MariaDB's.</summary>
        static string MapType(string name, Node args)
        {
            var a = args == null ? new List<string>() : SplitComma(args.Items).Select(x => string.Concat(x.Select(t => t.Text)).Trim()).ToList();
            string n0 = a.Count > 0 ? a[0] : null;
            bool max = n0 != null && n0.Equals("max", StringComparison.OrdinalIgnoreCase);
            switch (name)
            {
                case "bigint": return "BIGINT";
                case "int": case "integer": return "INT";
                case "smallint": return "SMALLINT";
                case "tinyint": return "TINYINT UNSIGNED";
                case "bit": return "TINYINT(1)";
                case "money": return "DECIMAL(19,4)";
                case "smallmoney": return "DECIMAL(10,4)";
                case "decimal": case "numeric": case "dec": return "DECIMAL(" + (n0 ?? "18") + "," + (a.Count > 1 ? a[1] : "0") + ")";
                case "float": return n0 != null && int.Parse(n0) <= 24 ? "FLOAT" : "DOUBLE";
                case "real": return "FLOAT";
                case "datetime": return "DATETIME(3)";
                case "smalldatetime": return "DATETIME";
                case "datetime2": case "datetimeoffset": return "DATETIME(" + Math.Min(6, n0 == null ? 6 : int.Parse(n0)) + ")";
                case "date": return "DATE";
                case "time": return "TIME(" + Math.Min(6, n0 == null ? 6 : int.Parse(n0)) + ")";
                case "char": case "nchar":
                    {
                        int len = n0 == null ? 1 : int.Parse(n0);
                        return len <= 255 ? "CHAR(" + len + ")" : "VARCHAR(" + len + ")";
                    }
                case "varchar": case "nvarchar": return max ? "LONGTEXT" : "VARCHAR(" + (n0 ?? "1") + ")";
                case "text": case "ntext": case "xml": case "sql_variant": return "LONGTEXT";
                case "binary": return "BINARY(" + (n0 ?? "1") + ")";
                case "varbinary": return max ? "LONGBLOB" : "VARBINARY(" + (n0 ?? "1") + ")";
                case "image": return "LONGBLOB";
                case "uniqueidentifier": return "CHAR(36)";
                case "timestamp": case "rowversion": return "BINARY(8)";
                default: return name.ToUpperInvariant() + (args == null ? "" : "(" + string.Join(",", a) + ")");
            }
        }

        /// <summary>The target of CAST/CONVERT as MariaDB's.</summary>
        static string CastType(string name, Node args)
        {
            var a = args == null ? new List<string>() : SplitComma(args.Items).Select(x => string.Concat(x.Select(t => t.Text)).Trim()).ToList();
            switch (name)
            {
                case "int": case "integer": case "bigint": case "smallint": case "tinyint": case "bit": return "SIGNED";
                case "float": case "real": return "DOUBLE";
                case "varchar": case "nvarchar": case "char": case "nchar": case "text": case "ntext": case "sysname":
                    return a.Count > 0 && !a[0].Equals("max", StringComparison.OrdinalIgnoreCase) ? "CHAR(" + a[0] + ")" : "CHAR";
                case "datetime": case "smalldatetime": case "datetime2": return "DATETIME(3)";
                default: return MapType(name, args);
            }
        }

        string AlterTable(List<Node> s)
        {
            // ALTER TABLE name ADD … | ALTER COLUMN … | DROP COLUMN …
            int op = 2;
            while (op < s.Count && !(s[op].IsWord("ADD") || s[op].IsWord("ALTER") || s[op].IsWord("DROP"))) op++;
            if (op >= s.Count) return Emit(s).Trim();
            string head = "ALTER TABLE " + Emit(s.GetRange(2, op - 2)).Trim() + " ";
            var rest = s.GetRange(op + 1, s.Count - op - 1);
            if (s[op].IsWord("ADD"))
            {
                var parts = new List<string>();
                foreach (var item in SplitComma(rest))
                {
                    if (item.Count == 0) continue;
                    if (item[0].IsWord("CONSTRAINT") && item.Count > 2 && item[2].IsWord("DEFAULT"))
                    {
                        // ADD CONSTRAINT DF_x DEFAULT (v) FOR col
                        int f = item.FindIndex(x => x.IsWord("FOR"));
                        if (f < 0) continue;
                        parts.Add("ALTER COLUMN " + Emit(item.GetRange(f + 1, 1)).Trim() + " SET DEFAULT " + DefaultValue(item.GetRange(3, f - 3), ""));
                        continue;
                    }
                    if (item[0].IsWord("CONSTRAINT") || item[0].IsWord("PRIMARY") || item[0].IsWord("UNIQUE"))
                    {
                        string c = TableConstraint(item);
                        if (c != null) parts.Add("ADD " + c);
                        continue;
                    }
                    var def = ColumnDefinition(item, out bool identity, out bool keyed, out _);
                    if (def == null) continue;
                    parts.Add("ADD COLUMN " + def);
                    if (identity && !keyed) parts.Add("ADD KEY (" + Emit(new List<Node> { item[0] }).Trim() + ")");
                }
                return parts.Count == 0 ? "DO 0" : head + string.Join(", ", parts);
            }
            if (s[op].IsWord("ALTER") && rest.Count > 1 && rest[0].IsWord("COLUMN"))
                return head + "MODIFY COLUMN " + ColumnDefinition(rest.GetRange(1, rest.Count - 1), out _, out _, out _);
            if (s[op].IsWord("DROP") && rest.Count > 0 && rest[0].IsWord("CONSTRAINT")) return "DO 0";
            return head + Emit(s.GetRange(op, s.Count - op)).Trim();
        }

        // ---- expressions --------------------------------------------------------------------------

        static List<List<Node>> SplitComma(List<Node> items)
        {
            var list = new List<List<Node>> { new List<Node>() };
            foreach (var n in items)
            {
                if (n.IsOp(",")) list.Add(new List<Node>());
                else list[list.Count - 1].Add(n);
            }
            return list;
        }

        string Emit(List<Node> items)
        {
            var sb = new StringBuilder();
            var chains = ConcatChains(items);
            for (int i = 0; i < items.Count;)
            {
                var n = items[i];
                if (chains.TryGetValue(i, out var chain))
                {
                    sb.Append(n.Space ? " " : "").Append("CONCAT(");
                    sb.Append(string.Join(", ", chain.Item2.Select(r => Emit(items.GetRange(r.Item1, r.Item2 - r.Item1)).Trim())));
                    sb.Append(')');
                    i = chain.Item1;
                    continue;
                }
                // dbo.X, [dbo].[X], db.dbo.X, db..X: MariaDB has no schemas below the database.
                if (n.IsName && i + 2 < items.Count && items[i + 1].IsOp(".") && items[i + 2].IsOp("."))
                {
                    sb.Append(n.Space ? " " : "").Append(Name(n)).Append('.');
                    i += 3;
                    if (i < items.Count) items[i] = WithoutSpace(items[i]);
                    continue;
                }
                if (n.IsName && n.Text.Equals("dbo", StringComparison.OrdinalIgnoreCase) && i + 2 < items.Count && items[i + 1].IsOp(".") && items[i + 2].IsName)
                {
                    if (n.Space) items[i + 2] = WithSpace(items[i + 2]);
                    i += 2;
                    continue;
                }
                if (n.IsName && n.Text.Equals("INFORMATION_SCHEMA", StringComparison.OrdinalIgnoreCase) && i + 2 < items.Count && items[i + 1].IsOp(".") && items[i + 2].IsName && items[i + 2].Text.Equals("TABLES", StringComparison.OrdinalIgnoreCase))
                {
                    sb.Append(n.Space ? " " : "").Append("(SELECT DATABASE() AS TABLE_CATALOG, 'dbo' AS TABLE_SCHEMA, TABLE_NAME, IF(TABLE_TYPE = 'VIEW', 'VIEW', 'BASE TABLE') AS TABLE_TYPE FROM information_schema.TABLES WHERE TABLE_SCHEMA = DATABASE())");
                    i += 3;
                    if (!(i < items.Count && (items[i].IsWord("AS") || (items[i].Kind == Kind.Word && !NotFunctions.Contains(items[i].Text) && !IsClause(items[i]))))) sb.Append(" AS TABLES");
                    continue;
                }
                if (n.Kind == Kind.Word && i + 1 < items.Count && items[i + 1].Kind == Kind.Group && !NotFunctions.Contains(n.Text))
                {
                    sb.Append(n.Space ? " " : "").Append(Call(n, items[i + 1]));
                    i += 2;
                    continue;
                }
                sb.Append(n.Space ? " " : "").Append(Token(n));
                i++;
            }
            return sb.ToString();
        }

        static bool IsClause(Node n) => n.IsWord("WHERE") || n.IsWord("ORDER") || n.IsWord("GROUP") || n.IsWord("INNER") || n.IsWord("LEFT") || n.IsWord("RIGHT") || n.IsWord("CROSS") || n.IsWord("FULL") || n.IsWord("OUTER") || n.IsWord("HAVING") || n.IsWord("LIMIT");
        static Node WithSpace(Node n) { var c = Clone(n); c.Space = true; return c; }
        static Node WithoutSpace(Node n) { var c = Clone(n); c.Space = false; return c; }
        static string Name(Node n) => n.Kind == Kind.Quoted || Reserved.Contains(n.Text) ? "`" + n.Text.Replace("`", "``") + "`" : n.Text;

        string Token(Node n)
        {
            switch (n.Kind)
            {
                case Kind.Word: return Name(n);
                case Kind.Quoted: return Name(n);
                case Kind.Str: return "'" + n.Text.Replace("'", "''") + "'";
                case Kind.Param:
                    {
                        string v = Parameter(n.Text.ToLowerInvariant());
                        if (v == null) throw new SqlError(137, "Must declare the scalar variable \"" + n.Text + "\".");
                        return v;
                    }
                case Kind.Var:
                    switch (n.Text.ToUpperInvariant())
                    {
                        case "@@TRANCOUNT": return TranCount.ToString(CultureInfo.InvariantCulture);
                        case "@@IDENTITY": return "LAST_INSERT_ID()";
                        case "@@ROWCOUNT": return "ROW_COUNT()";
                        case "@@SPID": return "CONNECTION_ID()";
                        case "@@ERROR": return "0";
                        case "@@VERSION": return "'Microsoft SQL Server 2014 (stand-in on MariaDB)'";
                        default: throw new SqlError(137, "Must declare the scalar variable \"" + n.Text + "\".");
                    }
                case Kind.Group:
                    {
                        var items = n.Items;
                        if (items.Count > 0 && items[0].IsWord("SELECT")) items = Top(items, 1);
                        return "(" + Emit(items).Trim() + ")";
                    }
                default: return n.Text;
            }
        }

        /// <summary>Function calls whose name or arguments differ in MariaDB.</summary>
        string Call(Node name, Node group)
        {
            var args = SplitComma(group.Items);
            string A(int k) => Emit(args[k]).Trim();
            switch (name.Text.ToUpperInvariant())
            {
                case "ISNULL": return "IFNULL(" + Emit(group.Items).Trim() + ")";
                case "LEN": return "CHAR_LENGTH(RTRIM(" + Emit(group.Items).Trim() + "))";
                case "DATALENGTH": return "LENGTH(" + Emit(group.Items).Trim() + ")";
                case "CHARINDEX": return "LOCATE(" + Emit(group.Items).Trim() + ")";
                case "GETDATE": case "CURRENT_TIMESTAMP": return "NOW(3)";
                case "GETUTCDATE": return "UTC_TIMESTAMP(3)";
                case "NEWID": return "UUID()";
                case "COUNT_BIG": return "COUNT(" + Emit(group.Items).Trim() + ")";
                case "REPLICATE": return "REPEAT(" + Emit(group.Items).Trim() + ")";
                case "IIF": return "IF(" + Emit(group.Items).Trim() + ")";
                case "ISNUMERIC":
                    return "IFNULL((" + Emit(group.Items).Trim() + ") REGEXP '^[[:space:]]*[-+$]?([0-9,]+[.]?[0-9]*|[.][0-9]+)([eEdD][-+]?[0-9]+)?[[:space:]]*$', 0)";
                case "SUBSTRING":
                    if (args.Count == 3)
                    {
                        // SQL Server counts a start below 1 against the length: SUBSTRING(x, 0, n) gives n-1 characters.
                        string s = A(1);
                        if (args[1].Count == 1 && args[1][0].Kind == Kind.Num && int.TryParse(s, out int start) && start >= 1)
                            return "SUBSTRING(" + A(0) + ", " + s + ", " + A(2) + ")";
                        return "SUBSTRING(" + A(0) + ", GREATEST(" + s + ", 1), GREATEST((" + s + ") + (" + A(2) + ") - GREATEST(" + s + ", 1), 0))";
                    }
                    break;
                case "ROUND":
                    if (args.Count == 3) return (A(2) == "0" ? "ROUND(" : "TRUNCATE(") + A(0) + ", " + A(1) + ")";
                    break;
                case "CAST":
                    {
                        int asAt = group.Items.FindLastIndex(x => x.IsWord("AS"));
                        if (asAt < 0) break;
                        var type = group.Items.GetRange(asAt + 1, group.Items.Count - asAt - 1);
                        if (type.Count == 0 || !type[0].IsName) break;
                        return "CAST(" + Emit(group.Items.GetRange(0, asAt)).Trim() + " AS " + CastType(type[0].Text.ToLowerInvariant(), type.Count > 1 ? type[1] : null) + ")";
                    }
                case "CONVERT":
                    {
                        if (args.Count < 2 || args[0].Count == 0 || !args[0][0].IsName) break;
                        string type = args[0][0].Text.ToLowerInvariant();
                        Node targs = args[0].Count > 1 ? args[0][1] : null;
                        string expr = A(1);
                        int style = args.Count > 2 && int.TryParse(A(2), out int st) ? st : -1;
                        string fmt = style >= 0 && DateStyles.TryGetValue(style, out var f) ? f : null;
                        if ((type == "varchar" || type == "nvarchar" || type == "char" || type == "nchar") && fmt != null)
                            return "DATE_FORMAT(" + expr + ", '" + fmt + "')";
                        if ((type == "datetime" || type == "smalldatetime" || type == "date") && fmt != null && style != 111 && style != 112 && style != 120 && style != 121 && style != 23)
                            return "IFNULL(STR_TO_DATE(" + expr + ", '" + fmt + "'), CAST(" + expr + " AS DATETIME(3)))";
                        return "CAST(" + expr + " AS " + CastType(type, targs) + ")";
                    }
            }
            return Name(name) + Token(group);
        }

        static readonly Dictionary<int, string> DateStyles = new Dictionary<int, string> {
            { 1, "%m/%d/%y" }, { 101, "%m/%d/%Y" }, { 2, "%y.%m.%d" }, { 102, "%Y.%m.%d" }, { 3, "%d/%m/%y" }, { 103, "%d/%m/%Y" },
            { 4, "%d.%m.%y" }, { 104, "%d.%m.%Y" }, { 5, "%d-%m-%y" }, { 105, "%d-%m-%Y" }, { 6, "%d %b %y" }, { 106, "%d %b %Y" },
            { 7, "%b %d, %y" }, { 107, "%b %d, %Y" }, { 8, "%H:%i:%s" }, { 108, "%H:%i:%s" }, { 10, "%m-%d-%y" }, { 110, "%m-%d-%Y" },
            { 11, "%y/%m/%d" }, { 111, "%Y/%m/%d" }, { 12, "%y%m%d" }, { 112, "%Y%m%d" }, { 20, "%Y-%m-%d %H:%i:%s" },
            { 120, "%Y-%m-%d %H:%i:%s" }, { 121, "%Y-%m-%d %H:%i:%s.%f" }, { 23, "%Y-%m-%d" } };

        /// <summary>
        /// Runs of operands joined by + of which one is a string literal or a string function: SQL
        /// Server concatenates them, MariaDB needs CONCAT. Key: first index; value: end and operand ranges.
        /// </summary>
        static Dictionary<int, Tuple<int, List<Tuple<int, int>>>> ConcatChains(List<Node> items)
        {
            var chains = new Dictionary<int, Tuple<int, List<Tuple<int, int>>>>();
            if (!items.Any(x => x.IsOp("+"))) return chains;
            int i = 0;
            while (i < items.Count)
            {
                int end = Operand(items, i);
                if (end < 0 || (i > 0 && IsTighter(items[i - 1]))) { i++; continue; }
                var ops = new List<Tuple<int, int>> { Tuple.Create(i, end) };
                int j = end;
                while (j < items.Count && items[j].IsOp("+"))
                {
                    int e = Operand(items, j + 1);
                    if (e < 0) break;
                    ops.Add(Tuple.Create(j + 1, e));
                    j = e;
                }
                bool tight = j < items.Count && (IsTighter(items[j]) || items[j].IsOp("-"));
                if (ops.Count > 1 && !tight && ops.Any(r => IsStringOperand(items, r)))
                {
                    chains[i] = Tuple.Create(j, ops);
                    i = j;
                }
                else i = end;
            }
            return chains;
        }

        static bool IsTighter(Node n) => n.IsOp("*") || n.IsOp("/") || n.IsOp("%") || n.IsOp(".");

        /// <summary>End of a primary operand starting at i (a name, literal, call or group), or -1.</summary>
        static int Operand(List<Node> items, int i)
        {
            if (i >= items.Count) return -1;
            var n = items[i];
            if (n.Kind == Kind.Str || n.Kind == Kind.Num || n.Kind == Kind.Param || n.Kind == Kind.Var || n.Kind == Kind.Group) return i + 1;
            if (!n.IsName) return -1;
            if (n.Kind == Kind.Word && i + 1 < items.Count && items[i + 1].Kind == Kind.Group) return NotFunctions.Contains(n.Text) ? -1 : i + 2;
            if (n.Kind == Kind.Word && (NotFunctions.Contains(n.Text) || n.IsWord("NULL") || IsClause(n))) return -1;
            int j = i + 1;
            while (j + 1 < items.Count && items[j].IsOp(".") && items[j + 1].IsName) j += 2;
            return j;
        }

        static bool IsStringOperand(List<Node> items, Tuple<int, int> r)
        {
            var n = items[r.Item1];
            if (n.Kind == Kind.Str) return true;
            if (n.Kind == Kind.Word && r.Item2 - r.Item1 == 2 && items[r.Item1 + 1].Kind == Kind.Group)
            {
                if (StringFunctions.Contains(n.Text)) return true;
                var g = items[r.Item1 + 1].Items;
                if ((n.IsWord("CONVERT") && g.Count > 0 && g[0].IsName && g[0].Text.IndexOf("char", StringComparison.OrdinalIgnoreCase) >= 0)
                    || (n.IsWord("CAST") && g.Any(x => x.IsName && x.Text.IndexOf("char", StringComparison.OrdinalIgnoreCase) >= 0))) return true;
                if ((n.IsWord("ISNULL") || n.IsWord("COALESCE")) && g.Any(x => x.Kind == Kind.Str)) return true;
            }
            if (n.Kind == Kind.Group && r.Item2 - r.Item1 == 1)
                return ConcatChains(n.Items).Count > 0 || (n.Items.Count == 1 && n.Items[0].Kind == Kind.Str);
            return false;
        }
    }
}
