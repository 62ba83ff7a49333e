// Stand-in for SQL Server (a server that can't be had here), handed on to SQLite: one SQLite file
// per catalog, the T-SQL column types kept beside the tables, and the statements that are not
// plain SELECT/INSERT/UPDATE/DELETE (DDL, DBCC CHECKIDENT, variables, cursors, WHILE/IF).
using System;
using System.Collections.Generic;
using System.Globalization;
using System.IO;
using System.Linq;
using System.Text.RegularExpressions;
using Microsoft.Data.Sqlite;

namespace SqlServer
{
    class Result
    {
        public List<Col> Cols; public List<object[]> Rows;
        public byte CurCmd; public long Count; public bool HasCount; public TsqlException Error;
    }

    class Catalog
    {
        public readonly object Lock = new object();
        public readonly string Name;
        public SqliteConnection Db;
        readonly Dictionary<string, Table> tables = new Dictionary<string, Table>(StringComparer.OrdinalIgnoreCase);
        static readonly Dictionary<string, Catalog> open = new Dictionary<string, Catalog>(StringComparer.OrdinalIgnoreCase);
        [ThreadStatic] static TsqlException pending;

        Catalog(string name) { Name = name; }

        public Table Table(string n) => tables.TryGetValue(n, out var t) ? t : null;

        // The catalog's file in the data folder; a new one is made from the schema file.
        public static Catalog Open(string name, string dataDir, string schemaFile)
        {
            lock (open)
            {
                if (open.TryGetValue(name, out var c)) return c;
                string file = Path.Combine(dataDir, Regex.Replace(name.ToUpperInvariant(), @"[^\w]", "_") + ".db");
                bool fresh = !File.Exists(file);
                // A catalog with no file in the data folder is built here from the schema file's
                // batches, split at GO lines, whereas SQL Server refuses a login to a database
                // that does not exist, as this 4060 does when no schema file is given.
                if (fresh && (schemaFile == null || !File.Exists(schemaFile)))
                    throw new TsqlException(4060, "Cannot open database \"" + name + "\" requested by the login. No schema file to create it from.", 11);
                Directory.CreateDirectory(dataDir);
                c = new Catalog(name);
                c.Db = new SqliteConnection("Data Source=" + (fresh ? file + ".new" : file));
                c.Db.Open();
                c.Register();
                c.Run("PRAGMA journal_mode = WAL; PRAGMA synchronous = NORMAL");
                if (fresh)
                {
                    c.Run("CREATE TABLE _tsql_columns (tbl TEXT, ord INTEGER, col TEXT, type TEXT, ident INTEGER)");
                    var s = new Session(c);
                    foreach (string batch in Regex.Split(File.ReadAllText(schemaFile), @"^\s*GO\s*$", RegexOptions.Multiline | RegexOptions.IgnoreCase))
                        if (s.Execute(batch, null).FirstOrDefault(r => r.Error != null) is Result bad)
                        {
                            c.Db.Close();
                            SqliteConnection.ClearAllPools();
                            File.Delete(file + ".new");
                            throw new TsqlException(4060, "Cannot open database \"" + name + "\": the schema " + schemaFile + " failed: " + bad.Error.Message, 11);
                        }
                    c.Db.Close();
                    SqliteConnection.ClearAllPools();
                    File.Move(file + ".new", file);
                    c.Db = new SqliteConnection("Data Source=" + file);
                    c.Db.Open();
                    c.Register();
                    c.Run("PRAGMA synchronous = NORMAL");
                }
                c.Load();
                open[name] = c;
                return c;
            }
        }

        void Register()
        {
            Db.CreateCollation("FI", (a, b) => Conv.Compare(a, b));
            Db.CreateFunction("tsql_conv", (object v, object t, object src, object style, object assign) =>
                Guard(() => Conv.To(v, Type(t), src is string s ? Type(s) : null, Convert.ToInt32(style), Convert.ToInt64(assign) != 0)), true);
            Db.CreateFunction("tsql_add", (object a, object b) => Guard(() => Add(a, b)), true);
            Db.CreateFunction("tsql_like", (object v, object p) => v is null or DBNull || p is null or DBNull ? null : (object)(Conv.Like(Str(v), Str(p), null) ? 1L : 0L), true);
            Db.CreateFunction("tsql_like", (object v, object p, object e) => v is null or DBNull || p is null or DBNull ? null : (object)(Conv.Like(Str(v), Str(p), Str(e)[0]) ? 1L : 0L), true);
            Db.CreateFunction("tsql_datepart", (object part, object v) => Guard(() => DatePart(Str(part), v)), true);
            Db.CreateFunction("tsql_now", () => DateTime.Now.ToString("yyyy-MM-dd HH:mm:ss.fff", CultureInfo.InvariantCulture));
            Db.CreateFunction("tsql_upper", (object v) => v is null or DBNull ? null : (object)Str(v).ToUpperInvariant(), true);
            Db.CreateFunction("tsql_lower", (object v) => v is null or DBNull ? null : (object)Str(v).ToLowerInvariant(), true);
            Db.CreateFunction("tsql_replace", (object v, object a, object b) => v is null or DBNull || a is null or DBNull || b is null or DBNull ? null : (object)Str(v).Replace(Str(a), Str(b), StringComparison.OrdinalIgnoreCase), true);
            Db.CreateFunction("tsql_isnumeric", (object v) => v is long || v is double || (v is string s && double.TryParse(s, NumberStyles.Float | NumberStyles.AllowThousands | NumberStyles.AllowCurrencySymbol, CultureInfo.InvariantCulture, out _)) ? 1L : 0L, true);
        }

        static readonly Dictionary<string, SqlType> typeCache = new Dictionary<string, SqlType>();
        static SqlType Type(object s) { lock (typeCache) { if (!typeCache.TryGetValue((string)s, out var t)) typeCache[(string)s] = t = SqlType.Parse((string)s); return t; } }
        static string Str(object v) => v is string s ? s : Convert.ToString(Conv.To(v, SqlType.NVarCharMax, null, 0, false), CultureInfo.InvariantCulture);

        static object Guard(Func<object> f)
        {
            try { return f() ?? DBNull.Value; }
            catch (TsqlException e) { pending = e; throw; }
        }

        // `+` whose operand types are known only at run time: strings join, otherwise numbers add.
        static object Add(object a, object b)
        {
            if (a is DBNull || b is DBNull) return null;
            if (a is string sa && b is string sb) return sa + sb;
            if (a is long la && b is long lb) return la + lb;
            var fa = a is string ? (b is long ? Conv.To(a, SqlType.BigInt, null, 0, false) : Conv.To(a, SqlType.Float, null, 0, false)) : a;
            var fb = b is string ? (a is long ? Conv.To(b, SqlType.BigInt, null, 0, false) : Conv.To(b, SqlType.Float, null, 0, false)) : b;
            if (fa is long x && fb is long y) return x + y;
            return Convert.ToDouble(fa) + Convert.ToDouble(fb);
        }

        static object DatePart(string part, object v)
        {
            if (v is DBNull) return null;
            var d = v is string s ? Conv.ParseDate(s, -1) : DateTime.Parse((string)Conv.To(v, SqlType.DateTime, null, 0, false), CultureInfo.InvariantCulture);
            switch (part.ToLowerInvariant())
            {
                case "year": case "yyyy": case "yy": return (long)d.Year;
                case "month": case "mm": case "m": return (long)d.Month;
                case "day": case "dd": case "d": return (long)d.Day;
                case "hour": case "hh": return (long)d.Hour;
                case "minute": case "mi": case "n": return (long)d.Minute;
                // Sunday is always 1 here, as under SQL Server's default DATEFIRST of 7, but SET
                // DATEFIRST never moves it, since a SET that assigns no variable is ignored.
                case "weekday": case "dw": return (long)d.DayOfWeek + 1;
                case "dayofyear": case "dy": return (long)d.DayOfYear;
            }
            // Only the parts above and their short forms are known, so quarter, week, second or
            // millisecond raise 155 here, while SQL Server accepts them.
            throw new TsqlException(155, "'" + part + "' is not a recognized datepart option.");
        }

        void Load()
        {
            tables.Clear();
            using (var cmd = Db.CreateCommand())
            {
                cmd.CommandText = "SELECT tbl, col, type, ident FROM _tsql_columns ORDER BY tbl, ord";
                using (var r = cmd.ExecuteReader())
                    while (r.Read())
                    {
                        if (!tables.TryGetValue(r.GetString(0), out var t)) tables[r.GetString(0)] = t = new Table { Name = r.GetString(0) };
                        t.Cols.Add(new Col(r.GetString(1), SqlType.Parse(r.GetString(2)), r.GetInt64(3) != 0));
                    }
            }
        }

        public long Run(string sql, Dictionary<string, object> binds = null)
        {
            using (var cmd = Db.CreateCommand())
            {
                cmd.CommandText = sql;
                if (binds != null) foreach (var b in binds) cmd.Parameters.AddWithValue(b.Key, b.Value ?? DBNull.Value);
                try { return cmd.ExecuteNonQuery(); }
                catch (SqliteException e) { throw Map(e); }
            }
        }

        public object Scalar(string sql, Dictionary<string, object> binds = null)
        {
            using (var cmd = Db.CreateCommand())
            {
                cmd.CommandText = sql;
                if (binds != null) foreach (var b in binds) cmd.Parameters.AddWithValue(b.Key, b.Value ?? DBNull.Value);
                try { var v = cmd.ExecuteScalar(); return v is DBNull ? null : v; }
                catch (SqliteException e) { throw Map(e); }
            }
        }

        // Runs a SELECT and returns its rows as SQLite values.
        public List<object[]> Query(string sql, Dictionary<string, object> binds, out List<string> names)
        {
            using (var cmd = Db.CreateCommand())
            {
                cmd.CommandText = sql;
                foreach (var b in binds) cmd.Parameters.AddWithValue(b.Key, b.Value ?? DBNull.Value);
                try
                {
                    using (var r = cmd.ExecuteReader())
                    {
                        names = Enumerable.Range(0, r.FieldCount).Select(r.GetName).ToList();
                        var rows = new List<object[]>();
                        while (r.Read())
                        {
                            var row = new object[r.FieldCount];
                            r.GetValues(row);
                            for (int i = 0; i < row.Length; i++) if (row[i] is DBNull) row[i] = null;
                            rows.Add(row);
                        }
                        return rows;
                    }
                }
                catch (SqliteException e) { throw Map(e); }
            }
        }

        // SQLite's messages in SQL Server's words, so the client sees the errors it expects.
        public Exception Map(SqliteException e)
        {
            if (pending != null) { var p = pending; pending = null; return p; }
            string m = e.Message.Replace("SQLite Error " + e.SqliteErrorCode + ": ", "").Trim('\'', '.');
            Match x;
            if ((x = Regex.Match(m, @"no such table: (?:\w+\.)?(.+)")).Success) return new TsqlException(208, "Invalid object name '" + x.Groups[1].Value + "'.");
            if ((x = Regex.Match(m, @"no such column: (?:.*\.)?(.+)")).Success) return new TsqlException(207, "Invalid column name '" + x.Groups[1].Value.Trim('[', ']') + "'.");
            if ((x = Regex.Match(m, @"ambiguous column name: (?:.*\.)?(.+)")).Success) return new TsqlException(209, "Ambiguous column name '" + x.Groups[1].Value.Trim('[', ']') + "'.");
            if ((x = Regex.Match(m, @"NOT NULL constraint failed: (.+)\.(.+)")).Success) return new TsqlException(515, $"Cannot insert the value NULL into column '{x.Groups[2].Value}', table '{Name}.dbo.{x.Groups[1].Value}'; column does not allow nulls.");
            // Every SQLite UNIQUE failure becomes 2627, SQL Server's number for a PRIMARY KEY or
            // UNIQUE constraint; a duplicate in a unique index, which SQL Server reports as 2601,
            // also comes back as 2627.
            if (m.StartsWith("UNIQUE constraint failed")) return new TsqlException(2627, "Violation of PRIMARY KEY or UNIQUE KEY constraint. Cannot insert duplicate key. (" + m + ")", 14);
            if ((x = Regex.Match(m, "near \"(.*)\": syntax error")).Success) return new TsqlException(102, "Incorrect syntax near '" + x.Groups[1].Value + "'.", 15);
            return new TsqlException(50000, m);
        }

        // ---- DDL ----
        public void CreateTable(Tr t)
        {
            t.Expect("CREATE"); t.Expect("TABLE");
            string name = t.MultiName();
            if (Table(name) != null) throw new TsqlException(2714, "There is already an object named '" + Table(name).Name + "' in the database.");
            t.ExpectOp("(");
            var table = new Table { Name = name };
            var defs = new List<string>();
            var keys = new List<string>();
            do
            {
                if (t.Accept("CONSTRAINT")) t.Name();
                if (t.Kw("PRIMARY") || t.Kw("UNIQUE"))
                {
                    if (t.Accept("PRIMARY")) t.Expect("KEY"); else t.Expect("UNIQUE");
                    if (!t.Accept("CLUSTERED")) t.Accept("NONCLUSTERED");
                    t.ExpectOp("(");
                    var cols = new List<string>();
                    do { cols.Add(Tr.Q(t.Name())); if (!t.Accept("ASC")) t.Accept("DESC"); } while (t.AcceptOp(","));
                    t.ExpectOp(")");
                    keys.Add(string.Join(", ", cols));
                    SkipOptions(t);
                    continue;
                }
                // FOREIGN KEY and CHECK constraints are skipped with their whole clause and never
                // reach SQLite, so nothing enforces them here, while SQL Server checks both on
                // every insert and update.
                if (t.Kw("FOREIGN") || t.Kw("CHECK")) { Skip(t); continue; }
                string col = t.Name();
                var type = t.TypeName(false);
                bool ident = false, notNull = false;
                string extra = "";
                while (!t.Cur.IsOp(",") && !t.Cur.IsOp(")"))
                {
                    // The seed and increment inside IDENTITY(...) are passed over: the column
                    // becomes SQLite's AUTOINCREMENT key, starting at 1 and stepping by 1, where
                    // SQL Server would start IDENTITY(100, 5) at 100 and step by 5.
                    if (t.Accept("IDENTITY")) { ident = true; if (t.AcceptOp("(")) { while (!t.AcceptOp(")")) t.P++; } }
                    else if (t.Accept("NOT")) { t.Expect("NULL"); notNull = true; }
                    else if (t.Accept("NULL") || t.Accept("CLUSTERED") || t.Accept("NONCLUSTERED") || t.Accept("ROWGUIDCOL")) { }
                    else if (t.Accept("CONSTRAINT") || t.Accept("COLLATE")) t.Name();
                    else if (t.Accept("PRIMARY")) { t.Expect("KEY"); if (!ident) extra += " UNIQUE"; }
                    else if (t.Accept("UNIQUE")) extra += " UNIQUE";
                    else if (t.Accept("DEFAULT")) extra += " DEFAULT (" + t.Expr().Sql + ")";
                    else throw Tr.Syntax(t.Cur);
                }
                if (table.Col(col) != null) throw new TsqlException(2705, $"Column names in each table must be unique. Column name '{col}' in table '{name}' is specified more than once.");
                table.Cols.Add(new Col(col, type, ident));
                defs.Add(Tr.Q(col) + (ident ? " INTEGER PRIMARY KEY AUTOINCREMENT" : " " + type.Affinity + (notNull ? " NOT NULL" : "")) + extra);
            } while (t.AcceptOp(","));
            t.ExpectOp(")");
            SkipOptions(t);
            if (t.Cur.K != TK.End) throw Tr.Syntax(t.Cur);
            var id = table.Identity;
            foreach (string k in keys) if (id == null || k != Tr.Q(id.Name)) defs.Add((id == null && k == keys[0] ? "PRIMARY KEY (" : "UNIQUE (") + k + ")");
            Run("CREATE TABLE " + Tr.Q(name) + " (" + string.Join(", ", defs) + ")");
            for (int i = 0; i < table.Cols.Count; i++) SaveCol(name, i, table.Cols[i]);
            tables[name] = table;
        }

        void SaveCol(string table, int ord, Col c) =>
            Run("INSERT INTO _tsql_columns VALUES (@t, @o, @c, @y, @i)", new Dictionary<string, object> { ["@t"] = table, ["@o"] = ord, ["@c"] = c.Name, ["@y"] = c.Type.ToString(), ["@i"] = c.Ident ? 1 : 0 });

        static void Skip(Tr t)
        {
            int depth = 0;
            while (t.Cur.K != TK.End && !(depth == 0 && (t.Cur.IsOp(",") || t.Cur.IsOp(")")))) { if (t.Cur.IsOp("(")) depth++; if (t.Cur.IsOp(")")) depth--; t.P++; }
        }

        // WITH (...), ON [PRIMARY], TEXTIMAGE_ON [PRIMARY]: storage options with no meaning here.
        static void SkipOptions(Tr t)
        {
            while (true)
            {
                if (t.Accept("WITH")) { t.ExpectOp("("); Skip(t); while (t.AcceptOp(",")) Skip(t); t.ExpectOp(")"); }
                else if (t.Accept("ON") || t.Accept("TEXTIMAGE_ON")) t.Name();
                else return;
            }
        }

        public void AlterTable(Tr t)
        {
            t.Expect("ALTER"); t.Expect("TABLE");
            var table = t.TableOf(t.MultiName(), 4902);
            t.Expect("ADD");
            do
            {
                if (t.Kw("CONSTRAINT")) { Skip(t); continue; }
                string col = t.Name();
                var type = t.TypeName(false);
                // NULL and NOT NULL after an added column are read and dropped, so the new column
                // always allows nulls here, whereas SQL Server enforces NOT NULL on it.
                while (t.Accept("NULL") || t.Accept("NOT")) { }
                if (table.Col(col) != null) throw new TsqlException(2705, $"Column names in each table must be unique. Column name '{col}' in table '{table.Name}' is specified more than once.");
                Run("ALTER TABLE " + Tr.Q(table.Name) + " ADD COLUMN " + Tr.Q(col) + " " + type.Affinity);
                var c = new Col(col, type);
                SaveCol(table.Name, table.Cols.Count, c);
                table.Cols.Add(c);
            } while (t.AcceptOp(","));
            if (t.Cur.K != TK.End) throw Tr.Syntax(t.Cur);
        }

        // SQL Server names an index within its table; SQLite within the file, so the table goes into the name.
        public void CreateIndex(Tr t)
        {
            t.Expect("CREATE");
            bool unique = t.Accept("UNIQUE");
            if (!t.Accept("CLUSTERED")) t.Accept("NONCLUSTERED");
            t.Expect("INDEX");
            string name = t.Name();
            t.Expect("ON");
            string tn = t.MultiName();
            var table = Table(tn) ?? throw new TsqlException(1088, "Cannot find the object \"" + tn + "\" because it does not exist or you do not have permissions.");
            var cols = new List<string>();
            t.ExpectOp("(");
            do
            {
                string c = t.Name();
                cols.Add(Tr.Q(table.Col(c)?.Name ?? throw new TsqlException(1911, "Column name '" + c + "' does not exist in the target table or view.")) + (t.Accept("DESC") ? " DESC" : t.Accept("ASC") ? "" : ""));
            } while (t.AcceptOp(","));
            t.ExpectOp(")");
            if (t.Accept("INCLUDE"))
            {
                t.ExpectOp("(");
                // INCLUDE columns are only checked to exist and are not stored with the index,
                // unlike SQL Server, which keeps their values in the index's leaf rows.
                do { string c = t.Name(); if (table.Col(c) == null) throw new TsqlException(1911, "Column name '" + c + "' does not exist in the target table or view."); } while (t.AcceptOp(","));
                t.ExpectOp(")");
            }
            SkipOptions(t);
            if (t.Cur.K != TK.End) throw Tr.Syntax(t.Cur);
            string sqliteName = table.Name + "__" + name;
            if (Scalar("SELECT 1 FROM sqlite_master WHERE type = 'index' AND name = @n COLLATE NOCASE", new Dictionary<string, object> { ["@n"] = sqliteName }) != null)
                throw new TsqlException(1913, $"The operation failed because an index or statistics with name '{name}' already exists on table '{table.Name}'.");
            Run("CREATE " + (unique ? "UNIQUE " : "") + "INDEX " + Tr.Q(sqliteName) + " ON " + Tr.Q(table.Name) + " (" + string.Join(", ", cols) + ")");
        }

        public void Drop(Tr t)
        {
            t.Expect("DROP");
            if (t.Accept("TABLE"))
            {
                var table = t.TableOf(t.MultiName(), 3701);
                Run("DROP TABLE " + Tr.Q(table.Name));
                Run("DELETE FROM _tsql_columns WHERE tbl = @t", new Dictionary<string, object> { ["@t"] = table.Name });
                tables.Remove(table.Name);
                return;
            }
            t.Expect("INDEX");
            string a = t.Name(), tn, index;
            if (t.AcceptOp(".")) { tn = a; index = t.Name(); }
            else { t.Expect("ON"); index = a; tn = t.MultiName(); }
            string sqliteName = (Table(tn)?.Name ?? tn) + "__" + index;
            if (Scalar("SELECT 1 FROM sqlite_master WHERE type = 'index' AND name = @n COLLATE NOCASE", new Dictionary<string, object> { ["@n"] = sqliteName }) == null)
                throw new TsqlException(3701, $"Cannot drop the index '{tn}.{index}', because it does not exist or you do not have permission.", 11);
            Run("DROP INDEX " + Tr.Q(sqliteName));
        }

        // DBCC CHECKIDENT ('t', RESEED, n): the next identity is n + 1, or n if the table never had a row.
        public void CheckIdent(Tr t)
        {
            t.Expect("DBCC"); t.Expect("CHECKIDENT"); t.ExpectOp("(");
            string tn = t.Cur.K == TK.Str ? Regex.Replace(t.T[t.P++].S, @"[\[\]]", "").Split('.').Last() : t.MultiName();
            var table = Table(tn) ?? throw new TsqlException(2501, "Cannot find a table or object with the name \"" + tn + "\". Check the system catalog.");
            // With only a table name this does nothing here, while SQL Server reports the current
            // identity value and raises it when it is below the column's largest value.
            if (!t.AcceptOp(",")) { t.ExpectOp(")"); return; }
            t.Expect("RESEED");
            long n = 0;
            if (t.AcceptOp(",")) { bool neg = t.AcceptOp("-"); n = long.Parse(t.T[t.P++].S) * (neg ? -1 : 1); }
            t.ExpectOp(")");
            var args = new Dictionary<string, object> { ["@t"] = table.Name, ["@n"] = n };
            if (Run("UPDATE sqlite_sequence SET seq = @n WHERE name = @t", args) == 0) { args["@n"] = n - 1; Run("INSERT INTO sqlite_sequence (name, seq) VALUES (@t, @n)", args); }
        }
    }

    // One client connection's state: its catalog, @@IDENTITY, the batch's variables and cursors.
    class Session
    {
        public Catalog Cat;
        object lastIdentity;
        long rowCount;
        int fetchStatus = -1;
        readonly Dictionary<string, Tuple<object, SqlType>> vars = new Dictionary<string, Tuple<object, SqlType>>(StringComparer.OrdinalIgnoreCase);
        readonly Dictionary<string, List<Token>> cursorDefs = new Dictionary<string, List<Token>>(StringComparer.OrdinalIgnoreCase);
        readonly Dictionary<string, Tuple<List<object[]>, List<Col>, int>> cursors = new Dictionary<string, Tuple<List<object[]>, List<Col>, int>>(StringComparer.OrdinalIgnoreCase);
        List<Result> results;

        public Session(Catalog cat) { Cat = cat; }

        public void Reset() { End(false); lastIdentity = null; rowCount = 0; fetchStatus = -1; }

        // A local transaction (begun and ended by TDS transaction manager requests): the session
        // holds its catalog from the begin to the commit or rollback, so other sessions wait.
        bool inTransaction;
        public void Begin() { System.Threading.Monitor.Enter(Cat.Lock); Cat.Run("BEGIN"); inTransaction = true; }
        public void End(bool commit)
        {
            if (!inTransaction) return;
            inTransaction = false;
            try { Cat.Run(commit ? "COMMIT" : "ROLLBACK"); }
            finally { System.Threading.Monitor.Exit(Cat.Lock); }
        }

        Tuple<object, SqlType> Var(string name)
        {
            switch (name.ToUpperInvariant())
            {
                case "@@IDENTITY": return Tuple.Create(lastIdentity, new SqlType("decimal", 0, 38, 0));
                case "@@FETCH_STATUS": return Tuple.Create((object)(long)fetchStatus, SqlType.Int);
                case "@@ROWCOUNT": return Tuple.Create((object)rowCount, SqlType.Int);
            }
            return vars.TryGetValue(name, out var v) ? v : null;
        }

        Tr Tr(List<Token> toks) => new Tr(toks, Cat.Table, Var);

        // Runs one batch (parameters: name -> value and type, for sp_executesql) and returns its results.
        public List<Result> Execute(string sql, List<Tuple<string, object, SqlType>> pars)
        {
            results = new List<Result>();
            // Cursors last one batch here, like variables: a cursor declared in one batch is gone
            // in the next, whereas SQL Server keeps a global cursor, its default scope, until it
            // is deallocated.
            vars.Clear(); cursorDefs.Clear(); cursors.Clear();
            if (pars != null) foreach (var p in pars) vars[p.Item1] = Tuple.Create(p.Item2, p.Item3);
            List<Stmt> stmts;
            try { stmts = Splitter.Split(Lexer.Lex(sql)); }
            catch (TsqlException e) { results.Add(new Result { Error = e }); return results; }
            // Each batch holds its catalog's lock from its first statement to its last, so batches
            // of other sessions on the same catalog wait; SQL Server instead locks rows and pages
            // and lets such batches run side by side.
            lock (Cat.Lock)
                try { foreach (var s in stmts) Exec(s); }
                catch (TsqlException e) { results.Add(new Result { Error = e }); }
            return results;
        }

        bool Cond(List<Token> toks)
        {
            var t = Tr(toks);
            string e = t.Expr().Sql;
            if (t.Cur.K != TK.End) throw SqlServer.Tr.Syntax(t.Cur);
            return Convert.ToInt64(Cat.Scalar("SELECT CASE WHEN " + e + " THEN 1 ELSE 0 END", t.Binds)) == 1;
        }

        void Exec(Stmt s)
        {
            switch (s)
            {
                case BlockStmt b: foreach (var x in b.Body) Exec(x); return;
                case WhileStmt w: while (Cond(w.Cond)) Exec(w.Body); return;
                case IfStmt i: if (Cond(i.Cond)) Exec(i.Then); else if (i.Else != null) Exec(i.Else); return;
            }
            var toks = ((SimpleStmt)s).Toks;
            var t = Tr(toks);
            string kw = t.Cur.S.ToUpperInvariant(), kw2 = toks.Count > 2 ? toks[1].S.ToUpperInvariant() : "";
            switch (kw)
            {
                case "SELECT": case "INSERT": case "UPDATE": case "DELETE": Dml(t); return;
                case "CREATE":
                    if (kw2 == "TABLE") Cat.CreateTable(t); else Cat.CreateIndex(t);
                    break;
                case "ALTER":
                    // ALTER DATABASE is accepted and does nothing here; SQL Server applies the
                    // option it sets.
                    if (kw2 == "DATABASE") return;
                    Cat.AlterTable(t);
                    break;
                case "DROP": Cat.Drop(t); break;
                case "DBCC": Cat.CheckIdent(t); break;
                case "DECLARE": Declare(t); return;
                case "SET": Set(t); return;
                case "OPEN": Open(t); return;
                case "FETCH": Fetch(t); return;
                case "CLOSE": case "DEALLOCATE":
                    t.P++; t.Accept("GLOBAL");
                    string c = t.Name();
                    if (!cursorDefs.ContainsKey(c)) throw new TsqlException(16916, "A cursor with the name '" + c + "' does not exist.");
                    cursors.Remove(c);
                    if (kw == "DEALLOCATE") cursorDefs.Remove(c);
                    return;
                // USE does not switch catalogs and PRINT sends nothing to the client; SQL Server
                // changes the current database or returns the text as an informational message.
                case "USE": case "PRINT": return;
                default: throw SqlServer.Tr.Syntax(t.Cur);
            }
            results.Add(new Result());
        }

        void Dml(Tr t)
        {
            string sql = t.Statement();
            var r = new Result { HasCount = true };
            if (t.Kind == "SELECT")
            {
                var rows = Cat.Query(sql, t.Binds, out var names);
                r.CurCmd = 0xC1;
                r.Cols = new List<Col>();
                for (int i = 0; i < names.Count; i++)
                {
                    // When the statement's output columns don't match the result one to one, the
                    // type is guessed from the returned values, so a column of nothing but nulls
                    // reports as int, while SQL Server sends the column's declared type.
                    var type = t.OutCols.Count == names.Count ? t.OutCols[i].Type : null;
                    r.Cols.Add(new Col(names[i].StartsWith("__") ? "" : names[i], type ?? ByValue(rows, i)));
                }
                r.Rows = rows.Select(row => row.Select((v, i) => Conv.ToClient(v, r.Cols[i].Type)).ToArray()).ToList();
                r.Count = rows.Count;
            }
            else
            {
                r.CurCmd = t.Kind == "INSERT" ? (byte)0xC3 : t.Kind == "DELETE" ? (byte)0xC4 : (byte)0xC5;
                r.Count = Cat.Run(sql, t.Binds);
                if (t.Kind == "INSERT" && r.Count > 0)
                    lastIdentity = t.Target.Identity == null ? null : Cat.Scalar("SELECT last_insert_rowid()");
            }
            rowCount = r.Count;
            results.Add(r);
        }

        // An expression's type when nothing else tells it: by the values it gave.
        static SqlType ByValue(List<object[]> rows, int i)
        {
            var vals = rows.Select(r => r[i]).Where(v => v != null).ToList();
            if (vals.Count == 0) return SqlType.Int;
            if (vals.All(v => v is long)) return vals.All(v => (long)v >= int.MinValue && (long)v <= int.MaxValue) ? SqlType.Int : SqlType.BigInt;
            if (vals.All(v => v is long || v is double)) return SqlType.Float;
            if (vals.All(v => v is byte[])) return new SqlType("varbinary", -1);
            return SqlType.NVarCharMax;
        }

        void Declare(Tr t)
        {
            t.Expect("DECLARE");
            if (t.Cur.K != TK.Var)
            {
                string c = t.Name();
                t.Expect("CURSOR");
                while (!t.Kw("FOR")) { if (t.Cur.K == TK.End) throw SqlServer.Tr.Syntax(t.Cur); t.P++; }
                t.P++;
                cursorDefs[c] = t.T.Skip(t.P).ToList();
                return;
            }
            do
            {
                string v = t.T[t.P++].S;
                t.Accept("AS");
                var type = t.TypeName(false);
                object val = null;
                if (t.AcceptOp("=")) { var e = t.Expr(); val = Conv.To(Cat.Scalar("SELECT " + e.Sql, t.Binds), type, e.Type, 0, true); }
                vars[v] = Tuple.Create(val, type);
            } while (t.AcceptOp(",") && t.Cur.K == TK.Var);
        }

        void Set(Tr t)
        {
            t.Expect("SET");
            // A SET that assigns no variable, such as SET NOCOUNT ON, is ignored without reading
            // the rest, so no session option changes here as it would on SQL Server.
            if (t.Cur.K != TK.Var) return;
            string v = t.T[t.P++].S;
            var cur = Var(v) ?? throw new TsqlException(137, "Must declare the scalar variable \"" + v + "\".");
            t.ExpectOp("=");
            var e = t.Expr();
            vars[v] = Tuple.Create(Conv.To(Cat.Scalar("SELECT " + e.Sql, t.Binds), cur.Item2, e.Type, 0, true), cur.Item2);
        }

        void Open(Tr t)
        {
            t.Expect("OPEN"); t.Accept("GLOBAL");
            string c = t.Name();
            if (!cursorDefs.TryGetValue(c, out var def)) throw new TsqlException(16916, "A cursor with the name '" + c + "' does not exist.");
            var q = Tr(def);
            string sql = q.Statement();
            var rows = Cat.Query(sql, q.Binds, out _);
            cursors[c] = Tuple.Create(rows, q.OutCols, 0);
        }

        void Fetch(Tr t)
        {
            t.Expect("FETCH"); t.Accept("NEXT"); t.Accept("FROM"); t.Accept("GLOBAL");
            string c = t.Name();
            if (!cursors.TryGetValue(c, out var cur)) throw new TsqlException(16917, "Cursor is not open.");
            var into = new List<string>();
            if (t.Accept("INTO")) do into.Add(t.T[t.P++].S); while (t.AcceptOp(","));
            if (cur.Item3 >= cur.Item1.Count) { fetchStatus = -1; return; }
            var row = cur.Item1[cur.Item3];
            cursors[c] = Tuple.Create(cur.Item1, cur.Item2, cur.Item3 + 1);
            for (int i = 0; i < into.Count; i++)
            {
                var v = Var(into[i]) ?? throw new TsqlException(137, "Must declare the scalar variable \"" + into[i] + "\".");
                vars[into[i]] = Tuple.Create(Conv.To(row[i], v.Item2, cur.Item2.Count > i ? cur.Item2[i].Type : null, 0, true), v.Item2);
            }
            fetchStatus = 0;
        }
    }
}
