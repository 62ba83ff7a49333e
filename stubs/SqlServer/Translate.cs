// Stand-in for SQL Server (a server that can't be had here), handed on to SQLite: reads T-SQL
// batches and translates each SELECT/INSERT/UPDATE/DELETE to SQLite, with SQL Server's typing of
// `+`, CAST/CONVERT, ISNULL, TOP, YEAR/MONTH, @@IDENTITY, UPDATE ... FROM and case-insensitive names.
using System;
using System.Collections.Generic;
using System.Linq;
using System.Text;

namespace SqlServer
{
    enum TK { Id, QId, Var, Str, Num, Op, End }

    class Token
    {
        public TK K; public string S; public bool N;
        public bool Is(string kw) => K == TK.Id && string.Equals(S, kw, StringComparison.OrdinalIgnoreCase);
        public bool IsOp(string op) => K == TK.Op && S == op;
        public bool IsName => K == TK.Id || K == TK.QId;
        public override string ToString() => K == TK.Str ? "'" + S + "'" : K == TK.End ? "" : S;
    }

    abstract class Stmt { }
    class SimpleStmt : Stmt { public List<Token> Toks; }
    class BlockStmt : Stmt { public List<Stmt> Body; }
    class WhileStmt : Stmt { public List<Token> Cond; public Stmt Body; }
    class IfStmt : Stmt { public List<Token> Cond; public Stmt Then, Else; }

    class Col
    {
        public string Name; public SqlType Type; public bool Ident;
        public Col(string name, SqlType type, bool ident = false) { Name = name; Type = type; Ident = ident; }
    }

    class Table
    {
        public string Name; public List<Col> Cols = new List<Col>();
        public Col Col(string n) => Cols.FirstOrDefault(c => string.Equals(c.Name, n, StringComparison.OrdinalIgnoreCase));
        public Col Identity => Cols.FirstOrDefault(c => c.Ident);
    }

    class Source { public string Alias, Table, Sql, Join, On; public List<Col> Cols; }

    static class Lexer
    {
        static bool IdStart(char c) => char.IsLetter(c) || c == '_' || c == '#';
        static bool IdPart(char c) => char.IsLetterOrDigit(c) || c == '_' || c == '#' || c == '$' || c == '@';

        public static List<Token> Lex(string s)
        {
            var r = new List<Token>();
            int i = 0;
            while (i < s.Length)
            {
                char c = s[i];
                if (char.IsWhiteSpace(c)) { i++; continue; }
                if (c == '-' && i + 1 < s.Length && s[i + 1] == '-') { while (i < s.Length && s[i] != '\n') i++; continue; }
                // An unclosed block comment quietly consumes the rest of the batch here, and a
                // nested block comment ends at its first closing mark; SQL Server reports a
                // missing end comment mark and does count nested comments.
                if (c == '/' && i + 1 < s.Length && s[i + 1] == '*') { int e = s.IndexOf("*/", i + 2); i = e < 0 ? s.Length : e + 2; continue; }
                int st = i;
                if ((c == 'N' || c == 'n') && i + 1 < s.Length && s[i + 1] == '\'') { i++; c = '\''; }
                if (c == '\'')
                {
                    var sb = new StringBuilder(); i++;
                    while (true)
                    {
                        if (i >= s.Length) throw new TsqlException(105, "Unclosed quotation mark after the character string '" + sb + "'.");
                        if (s[i] == '\'') { if (i + 1 < s.Length && s[i + 1] == '\'') { sb.Append('\''); i += 2; continue; } i++; break; }
                        sb.Append(s[i++]);
                    }
                    r.Add(new Token { K = TK.Str, S = sb.ToString(), N = st != i && s[st] != '\'' });
                }
                else if (c == '[' || c == '"')
                {
                    char close = c == '[' ? ']' : '"';
                    var sb = new StringBuilder(); i++;
                    while (i < s.Length && !(s[i] == close && !(i + 1 < s.Length && s[i + 1] == close))) { if (s[i] == close) i++; sb.Append(s[i++]); }
                    i++;
                    r.Add(new Token { K = TK.QId, S = sb.ToString() });
                }
                else if (IdStart(c) || c == '@')
                {
                    i++;
                    while (i < s.Length && IdPart(s[i])) i++;
                    r.Add(new Token { K = c == '@' ? TK.Var : TK.Id, S = s.Substring(st, i - st) });
                }
                else if (char.IsDigit(c) || (c == '.' && i + 1 < s.Length && char.IsDigit(s[i + 1])))
                {
                    while (i < s.Length && (char.IsDigit(s[i]) || s[i] == '.')) i++;
                    if (i < s.Length && (s[i] == 'e' || s[i] == 'E') && i + 1 < s.Length && (char.IsDigit(s[i + 1]) || ((s[i + 1] == '-' || s[i + 1] == '+') && i + 2 < s.Length && char.IsDigit(s[i + 2]))))
                    { i += 2; while (i < s.Length && char.IsDigit(s[i])) i++; }
                    r.Add(new Token { K = TK.Num, S = s.Substring(st, i - st) });
                }
                else
                {
                    string two = i + 1 < s.Length ? s.Substring(i, 2) : "";
                    string op = two == "<>" || two == "!=" || two == "<=" || two == ">=" || two == "!<" || two == "!>" ? two : c.ToString();
                    i += op.Length;
                    r.Add(new Token { K = TK.Op, S = op });
                }
            }
            r.Add(new Token { K = TK.End, S = "" });
            return r;
        }
    }

    // Splits a batch into statements: T-SQL needs no `;` between them.
    class Splitter
    {
        static readonly HashSet<string> StartKw = new HashSet<string>(StringComparer.OrdinalIgnoreCase) {
            "SELECT", "INSERT", "UPDATE", "DELETE", "DECLARE", "SET", "OPEN", "FETCH", "CLOSE", "DEALLOCATE", "WHILE", "IF", "BEGIN",
            "END", "ELSE", "CREATE", "ALTER", "DROP", "DBCC", "EXEC", "EXECUTE", "PRINT", "RETURN", "TRUNCATE", "USE", "WITH", "COMMIT", "ROLLBACK" };
        readonly List<Token> t; int p;
        Splitter(List<Token> toks) { t = toks; }

        public static List<Stmt> Split(List<Token> toks)
        {
            var s = new Splitter(toks);
            var list = s.List(false);
            if (s.t[s.p].K != TK.End) throw Tr.Syntax(s.t[s.p]);
            return list;
        }

        List<Stmt> List(bool inBlock)
        {
            var list = new List<Stmt>();
            while (t[p].K != TK.End)
            {
                if (t[p].IsOp(";")) { p++; continue; }
                if (inBlock && t[p].Is("END")) break;
                list.Add(Statement());
            }
            return list;
        }

        Stmt Statement()
        {
            if (t[p].Is("BEGIN") && !t[p + 1].Is("TRAN") && !t[p + 1].Is("TRANSACTION"))
            {
                p++;
                var b = new BlockStmt { Body = List(true) };
                if (!t[p].Is("END")) throw Tr.Syntax(t[p]);
                p++;
                return b;
            }
            if (t[p].Is("WHILE")) { p++; return new WhileStmt { Cond = Collect(true), Body = Statement() }; }
            if (t[p].Is("IF"))
            {
                p++;
                var s = new IfStmt { Cond = Collect(true), Then = Statement() };
                while (t[p].IsOp(";")) p++;
                if (t[p].Is("ELSE")) { p++; s.Else = Statement(); }
                return s;
            }
            return new SimpleStmt { Toks = Collect(false) };
        }

        List<Token> Collect(bool cond)
        {
            var r = new List<Token>();
            string first = cond ? "" : t[p].S.ToUpperInvariant();
            int depth = 0, caseDepth = 0;
            bool seenSet = false, seenSelect = false;
            for (; t[p].K != TK.End; p++)
            {
                var k = t[p];
                if (k.IsOp(";") && depth == 0) break;
                if (k.IsOp("(")) depth++;
                if (k.IsOp(")")) depth--;
                if (k.Is("CASE")) caseDepth++;
                else if (k.Is("END") && caseDepth > 0) caseDepth--;
                else if (k.K == TK.Id && depth == 0 && r.Count > 0 && StartKw.Contains(k.S))
                {
                    string kw = k.S.ToUpperInvariant(), prev = r[r.Count - 1].S.ToUpperInvariant();
                    bool go = kw == "SELECT" ? prev == "UNION" || prev == "ALL" || prev == "EXCEPT" || prev == "INTERSECT" || prev == "FOR" || (first == "INSERT" && !seenSelect)
                        : kw == "SET" ? (first == "UPDATE" && !seenSet) || first == "ALTER"
                        : kw == "DROP" || kw == "IF" ? first == "ALTER" || first == "DROP" || first == "CREATE"
                        : kw == "ELSE" ? caseDepth > 0
                        : kw == "WITH" ? t[p + 1].IsOp("(")
                        : kw == "UPDATE" ? prev == "FOR" : false;
                    if (!go || cond) break;
                    if (kw == "SET") seenSet = true;
                    if (kw == "SELECT") seenSelect = true;
                }
                r.Add(k);
            }
            r.Add(new Token { K = TK.End, S = "" });
            return r;
        }
    }

    // Translates one statement's tokens to SQLite.
    class Tr
    {
        public struct E
        {
            public string Sql; public SqlType Type; public string ColName;
            public E(string sql, SqlType type, string col = null) { Sql = sql; Type = type; ColName = col; }
        }

        static readonly HashSet<string> Reserved = new HashSet<string>(StringComparer.OrdinalIgnoreCase) {
            "ON", "JOIN", "INNER", "LEFT", "RIGHT", "FULL", "CROSS", "OUTER", "WHERE", "GROUP", "ORDER", "HAVING", "UNION", "EXCEPT",
            "INTERSECT", "WITH", "SET", "OPTION", "FOR", "FROM", "AND", "OR", "NOT", "AS", "SELECT", "INSERT", "UPDATE", "DELETE", "VALUES",
            "INTO", "THEN", "WHEN", "ELSE", "END", "IS", "IN", "LIKE", "BETWEEN", "ASC", "DESC", "CASE", "NULL", "OVER", "ESCAPE", "COLLATE", "BY" };

        public readonly List<Token> T; public int P;
        readonly Func<string, Table> tables;
        readonly Func<string, Tuple<object, SqlType>> vars;
        readonly List<List<Source>> scopes = new List<List<Source>>();
        readonly Dictionary<string, string> varNames = new Dictionary<string, string>(StringComparer.OrdinalIgnoreCase);
        public readonly Dictionary<string, object> Binds = new Dictionary<string, object>();
        public List<Col> OutCols;
        public string Kind;
        public Table Target;
        int noName;

        public Tr(List<Token> toks, Func<string, Table> tables, Func<string, Tuple<object, SqlType>> vars) { T = toks; this.tables = tables; this.vars = vars; }

        public Token Cur => T[P];
        public bool Kw(string k) => T[P].Is(k);
        public bool Accept(string k) { if (!T[P].Is(k)) return false; P++; return true; }
        public bool AcceptOp(string o) { if (!T[P].IsOp(o)) return false; P++; return true; }
        public void Expect(string k) { if (!Accept(k)) throw Syntax(Cur); }
        public void ExpectOp(string o) { if (!AcceptOp(o)) throw Syntax(Cur); }
        public static TsqlException Syntax(Token t) => new TsqlException(102, "Incorrect syntax near '" + t + "'.");
        public static string Q(string n) => "[" + n + "]";
        static string Lit(string s) => "'" + s.Replace("'", "''") + "'";

        public string Name()
        {
            if (!Cur.IsName) throw Syntax(Cur);
            return T[P++].S;
        }

        // [db].[dbo].[name]: the last part.
        public string MultiName()
        {
            string n = Name();
            while (Cur.IsOp(".") && T[P + 1].IsName) { P++; n = Name(); }
            return n;
        }

        public Table TableOf(string name, int err = 208) => tables(name) ?? throw new TsqlException(err, "Invalid object name '" + name + "'.");

        public SqlType TypeName(bool castDefault)
        {
            string n = Name();
            var sb = new StringBuilder(n);
            if (AcceptOp("("))
            {
                sb.Append('(');
                while (!Cur.IsOp(")")) { if (Cur.K == TK.End) throw Syntax(Cur); sb.Append(T[P++].S); }
                P++;
                sb.Append(')');
            }
            else if (castDefault && (n.EndsWith("char", StringComparison.OrdinalIgnoreCase) || n.EndsWith("binary", StringComparison.OrdinalIgnoreCase))) sb.Append("(30)");
            return SqlType.Parse(sb.ToString());
        }

        public string Statement()
        {
            Kind = Cur.S.ToUpperInvariant();
            string sql = Kind == "SELECT" ? Select(out OutCols) : Kind == "INSERT" ? Insert() : Kind == "UPDATE" ? Update() : Kind == "DELETE" ? Delete() : throw Syntax(Cur);
            if (Cur.K != TK.End) throw Syntax(Cur);
            return sql;
        }

        // ---- SELECT ----
        public string Select(out List<Col> cols)
        {
            cols = null;
            var sb = new StringBuilder();
            var cores = new List<Tuple<string, string>>();
            var ops = new List<string>();
            List<Source> scope = null;
            while (true)
            {
                string core = Core(out var c, out scope, out string limit);
                cores.Add(Tuple.Create(core, limit));
                cols = cols ?? c;
                if (Kw("UNION")) { P++; ops.Add(Accept("ALL") ? " UNION ALL " : " UNION "); }
                else if (Kw("EXCEPT") || Kw("INTERSECT")) ops.Add(" " + T[P++].S.ToUpperInvariant() + " ");
                else break;
            }
            for (int i = 0; i < cores.Count; i++)
            {
                if (i > 0) sb.Append(ops[i - 1]);
                bool wrap = cores.Count > 1 && cores[i].Item2 != null;
                sb.Append(wrap ? "SELECT * FROM (" + cores[i].Item1 + " LIMIT " + cores[i].Item2 + ")" : cores[i].Item1);
            }
            if (Kw("ORDER"))
            {
                P++; Expect("BY");
                scopes.Add(scope);
                sb.Append(" ORDER BY ").Append(OrderList());
                scopes.RemoveAt(scopes.Count - 1);
            }
            if (cores.Count == 1 && cores[0].Item2 != null) sb.Append(" LIMIT ").Append(cores[0].Item2);
            return sb.ToString();
        }

        string OrderList()
        {
            var parts = new List<string>();
            do
            {
                string e = Expr().Sql;
                if (Kw("ASC") || Kw("DESC")) e += " " + T[P++].S.ToUpperInvariant();
                parts.Add(e);
            } while (AcceptOp(","));
            return string.Join(", ", parts);
        }

        static readonly string[] ClauseKw = { "FROM", "WHERE", "GROUP", "HAVING", "ORDER", "UNION", "EXCEPT", "INTERSECT", "OPTION", "FOR", "INTO" };

        int FindClause(string kw)
        {
            int depth = 0;
            for (int q = P; T[q].K != TK.End; q++)
            {
                if (T[q].IsOp("(")) depth++;
                else if (T[q].IsOp(")")) { if (depth == 0) return -1; depth--; }
                else if (depth == 0 && T[q].K == TK.Id && ClauseKw.Any(k => T[q].Is(k))) return T[q].Is(kw) ? q : -1;
            }
            return -1;
        }

        string Core(out List<Col> cols, out List<Source> scope, out string limit)
        {
            Expect("SELECT");
            var sb = new StringBuilder("SELECT ");
            if (Accept("DISTINCT")) sb.Append("DISTINCT "); else Accept("ALL");
            limit = null;
            if (Accept("TOP"))
            {
                if (AcceptOp("(")) { limit = Expr().Sql; ExpectOp(")"); }
                else if (Cur.K == TK.Num || Cur.K == TK.Var) limit = Primary().Sql;
                else throw Syntax(Cur);
                // Unlike SQL Server, which accepts TOP n PERCENT, this stub rejects PERCENT with
                // error 102.
                if (Kw("PERCENT")) throw Syntax(Cur);
                // WITH TIES is parsed but emits only a plain LIMIT, so the tied rows SQL Server
                // would add after the last ordered row are not returned.
                if (Accept("WITH")) Expect("TIES");
            }
            scope = new List<Source>();
            scopes.Add(scope);
            int items = P, from = FindClause("FROM"), end = -1;
            string fromSql = "";
            if (from >= 0) { P = from + 1; fromSql = " FROM " + JoinSql(From(scope), false, null); end = P; P = items; }
            cols = new List<Col>();
            sb.Append(Items(scope, cols));
            if (from >= 0) { if (P != from) throw Syntax(Cur); P = end; }
            sb.Append(fromSql);
            if (Accept("WHERE")) sb.Append(" WHERE ").Append(Expr().Sql);
            if (Accept("GROUP")) { Expect("BY"); sb.Append(" GROUP BY ").Append(string.Join(", ", ExprList().Select(e => e.Sql))); }
            if (Accept("HAVING")) sb.Append(" HAVING ").Append(Expr().Sql);
            scopes.RemoveAt(scopes.Count - 1);
            return sb.ToString();
        }

        List<E> ExprList()
        {
            var l = new List<E>();
            do l.Add(Expr()); while (AcceptOp(","));
            return l;
        }

        string Items(List<Source> scope, List<Col> cols)
        {
            var parts = new List<string>();
            do
            {
                if (AcceptOp("*")) { parts.Add("*"); foreach (var s in scope) cols.AddRange(s.Cols ?? new List<Col>()); continue; }
                if (Cur.IsName && T[P + 1].IsOp(".") && T[P + 2].IsOp("*"))
                {
                    var s = FindSource(Cur.S) ?? throw new TsqlException(4104, "The multi-part identifier \"" + Cur.S + "\" could not be bound.");
                    P += 3;
                    parts.Add(Q(s.Alias) + ".*"); cols.AddRange(s.Cols ?? new List<Col>());
                    continue;
                }
                string alias = null;
                if ((Cur.IsName || Cur.K == TK.Str) && T[P + 1].IsOp("=")) { alias = Cur.S; P += 2; }
                var e = Expr();
                if (alias == null && Accept("AS")) alias = Cur.IsName || Cur.K == TK.Str ? T[P++].S : throw Syntax(Cur);
                else if (alias == null && (Cur.K == TK.QId || Cur.K == TK.Str || (Cur.K == TK.Id && !Reserved.Contains(Cur.S)))) alias = T[P++].S;
                string name = alias ?? e.ColName;
                if (name == null) { name = ""; alias = "__" + noName++; }
                parts.Add(alias != null ? e.Sql + " AS " + Q(alias) : e.Sql);
                cols.Add(new Col(name, e.Type));
            } while (AcceptOp(","));
            return string.Join(", ", parts);
        }

        // ---- FROM ----
        List<Source> From(List<Source> scope)
        {
            var list = new List<Source>();
            list.Add(TableSource(scope, ""));
            while (true)
            {
                string join;
                if (AcceptOp(",")) join = ", ";
                else if (Accept("CROSS")) { Expect("JOIN"); join = " CROSS JOIN "; }
                else if (Accept("INNER")) { Expect("JOIN"); join = " INNER JOIN "; }
                else if (Accept("JOIN")) join = " INNER JOIN ";
                else if (Kw("LEFT") || Kw("RIGHT") || Kw("FULL")) { join = " " + T[P++].S.ToUpperInvariant() + " JOIN "; Accept("OUTER"); Expect("JOIN"); }
                else break;
                var s = TableSource(scope, join);
                list.Add(s);
                if (join.Contains("INNER") || join.Contains("LEFT") || join.Contains("RIGHT") || join.Contains("FULL")) { Expect("ON"); s.On = Expr().Sql; }
            }
            return list;
        }

        static string JoinSql(List<Source> list, bool onToWhere, List<string> where)
        {
            var sb = new StringBuilder();
            foreach (var s in list)
            {
                if (sb.Length > 0) sb.Append(onToWhere ? ", " : s.Join);
                sb.Append(s.Sql);
                if (s.On != null) { if (onToWhere) where.Add("(" + s.On + ")"); else sb.Append(" ON ").Append(s.On); }
            }
            return sb.ToString();
        }

        Source TableSource(List<Source> scope, string join)
        {
            var s = new Source { Join = join };
            if (AcceptOp("("))
            {
                if (!Kw("SELECT")) throw Syntax(Cur);
                string sub = Select(out s.Cols);
                ExpectOp(")");
                Accept("AS");
                s.Alias = Name();
                s.Sql = "(" + sub + ") AS " + Q(s.Alias);
            }
            else
            {
                string n = MultiName();
                var t = tables(n);
                s.Table = t?.Name ?? n;
                s.Cols = t?.Cols;
                string alias = null;
                if (Accept("AS")) alias = Name();
                else if (Cur.K == TK.QId || (Cur.K == TK.Id && !Reserved.Contains(Cur.S))) alias = Name();
                // Table hints in parentheses are skipped and have no effect here, whereas SQL
                // Server applies them to locking and access.
                if (Kw("WITH") && T[P + 1].IsOp("(")) { while (!Cur.IsOp(")")) P++; P++; }
                s.Alias = alias ?? s.Table;
                s.Sql = Q(s.Table) + (alias != null ? " AS " + Q(alias) : "");
            }
            scope.Add(s);
            return s;
        }

        Source FindSource(string q)
        {
            for (int i = scopes.Count - 1; i >= 0; i--)
            {
                var s = scopes[i].FirstOrDefault(x => string.Equals(x.Alias, q, StringComparison.OrdinalIgnoreCase))
                     ?? scopes[i].FirstOrDefault(x => string.Equals(x.Table, q, StringComparison.OrdinalIgnoreCase));
                if (s != null) return s;
            }
            return null;
        }

        E Column(List<string> parts)
        {
            string c = parts[parts.Count - 1];
            if (parts.Count >= 2)
            {
                string q = parts[parts.Count - 2];
                var s = FindSource(q);
                if (s == null) throw new TsqlException(4104, "The multi-part identifier \"" + string.Join(".", parts) + "\" could not be bound.");
                var col = s.Cols?.FirstOrDefault(x => string.Equals(x.Name, c, StringComparison.OrdinalIgnoreCase));
                if (s.Cols != null && col == null) throw new TsqlException(207, "Invalid column name '" + c + "'.");
                return new E(Q(s.Alias) + "." + Q(col?.Name ?? c), col?.Type, col?.Name ?? c);
            }
            for (int i = scopes.Count - 1; i >= 0; i--)
                foreach (var s in scopes[i])
                {
                    var col = s.Cols?.FirstOrDefault(x => string.Equals(x.Name, c, StringComparison.OrdinalIgnoreCase));
                    if (col != null) return new E(Q(col.Name), col.Type, col.Name);
                }
            return new E(Q(c), null, c);
        }

        // ---- INSERT / UPDATE / DELETE ----
        static string Wrap(E e, SqlType t) => e.Sql == "NULL" ? "NULL" :
            "tsql_conv(" + e.Sql + ", '" + t + "', " + (e.Type == null ? "NULL" : "'" + e.Type + "'") + ", 0, 1)";

        string Insert()
        {
            Expect("INSERT"); Accept("INTO");
            var t = Target = TableOf(MultiName());
            var cols = new List<Col>();
            if (AcceptOp("("))
            {
                do { string n = Name(); cols.Add(t.Col(n) ?? throw new TsqlException(207, "Invalid column name '" + n + "'.")); } while (AcceptOp(","));
                ExpectOp(")");
            }
            else cols = t.Cols.Where(c => !c.Ident).ToList();
            string target = "INSERT INTO " + Q(t.Name) + " (" + string.Join(", ", cols.Select(c => Q(c.Name))) + ")";
            if (Accept("DEFAULT")) { Expect("VALUES"); return "INSERT INTO " + Q(t.Name) + " DEFAULT VALUES"; }
            if (Kw("SELECT"))
            {
                string sub = Select(out var sc);
                if (sc.Count != cols.Count) throw new TsqlException(120, "The select list for the INSERT statement contains " + (sc.Count < cols.Count ? "fewer" : "more") + " items than the insert list. The number of SELECT values must match the number of INSERT columns.");
                return "WITH [__s](" + string.Join(", ", sc.Select((c, i) => "c" + i)) + ") AS (" + sub + ") " + target + " SELECT "
                    + string.Join(", ", sc.Select((c, i) => Wrap(new E("[c" + i + "]", c.Type), cols[i].Type))) + " FROM [__s]";
            }
            Expect("VALUES");
            var rows = new List<string>();
            do
            {
                ExpectOp("(");
                var vals = ExprList();
                ExpectOp(")");
                if (vals.Count != cols.Count) throw new TsqlException(110, "There are " + (vals.Count < cols.Count ? "fewer" : "more") + " columns in the INSERT statement than values specified in the VALUES clause. The number of values in the VALUES clause must match the number of columns specified in the INSERT statement.");
                rows.Add("(" + string.Join(", ", vals.Select((v, i) => Wrap(v, cols[i].Type))) + ")");
            } while (AcceptOp(","));
            return target + " VALUES " + string.Join(", ", rows);
        }

        string Update()
        {
            Expect("UPDATE");
            string target = MultiName();
            Expect("SET");
            int set = P, from = FindClause("FROM");
            var scope = new List<Source>();
            scopes.Add(scope);
            List<Source> list = null;
            Source tgt;
            if (from >= 0)
            {
                P = from + 1;
                list = From(scope);
                tgt = list.FirstOrDefault(s => string.Equals(s.Alias, target, StringComparison.OrdinalIgnoreCase));
                if (tgt == null)
                {
                    var tt = TableOf(target);
                    tgt = new Source { Alias = tt.Name, Table = tt.Name, Cols = tt.Cols };
                    scope.Insert(0, tgt);
                }
                else list.Remove(tgt);
            }
            else
            {
                var tt = TableOf(target);
                tgt = new Source { Alias = tt.Name, Table = tt.Name, Cols = tt.Cols };
                scope.Add(tgt);
            }
            var t = TableOf(tgt.Table);
            int end = P;
            P = set;
            var sets = new List<string>();
            do
            {
                var parts = new List<string> { Name() };
                while (AcceptOp(".")) parts.Add(Name());
                var c = t.Col(parts[parts.Count - 1]) ?? throw new TsqlException(207, "Invalid column name '" + parts[parts.Count - 1] + "'.");
                ExpectOp("=");
                sets.Add(Q(c.Name) + " = " + Wrap(Expr(), c.Type));
            } while (AcceptOp(","));
            var where = new List<string>();
            if (from >= 0) { if (P != from) throw Syntax(Cur); P = end; }
            if (tgt.On != null) where.Add("(" + tgt.On + ")");
            string fromSql = list != null && list.Count > 0 ? " FROM " + JoinSql(list, true, where) : "";
            // SQL Server accepts LEFT, RIGHT and FULL joins in UPDATE ... FROM; this stub rejects
            // them with error 102.
            if (list != null && list.Any(s => s.Join.Contains("LEFT") || s.Join.Contains("RIGHT") || s.Join.Contains("FULL"))) throw new TsqlException(102, "Outer joins in UPDATE ... FROM are not supported here.");
            if (Accept("WHERE")) where.Add("(" + Expr().Sql + ")");
            scopes.RemoveAt(scopes.Count - 1);
            return "UPDATE " + Q(t.Name) + (tgt.Alias != t.Name ? " AS " + Q(tgt.Alias) : "") + " SET " + string.Join(", ", sets) + fromSql
                + (where.Count > 0 ? " WHERE " + string.Join(" AND ", where) : "");
        }

        string Delete()
        {
            Expect("DELETE"); Accept("FROM");
            var t = TableOf(MultiName());
            scopes.Add(new List<Source> { new Source { Alias = t.Name, Table = t.Name, Cols = t.Cols } });
            string sql = "DELETE FROM " + Q(t.Name);
            if (Accept("WHERE")) sql += " WHERE " + Expr().Sql;
            scopes.RemoveAt(scopes.Count - 1);
            return sql;
        }

        // ---- expressions ----
        static readonly SqlType Bool = new SqlType("bit");

        public E Expr()
        {
            var a = And();
            while (Accept("OR")) a = new E("(" + a.Sql + " OR " + And().Sql + ")", Bool);
            return a;
        }

        E And()
        {
            var a = Not();
            while (Accept("AND")) a = new E(a.Sql + " AND " + Not().Sql, Bool);
            return a;
        }

        E Not() => Accept("NOT") ? new E("NOT " + Not().Sql, Bool) : Pred();

        E Pred()
        {
            if (Accept("EXISTS")) { ExpectOp("("); string s = Select(out _); ExpectOp(")"); return new E("EXISTS (" + s + ")", Bool); }
            var a = Add();
            while (true)
            {
                if (Cur.K == TK.Op && (Cur.S == "=" || Cur.S == "<>" || Cur.S == "!=" || Cur.S == "<" || Cur.S == ">" || Cur.S == "<=" || Cur.S == ">=" || Cur.S == "!<" || Cur.S == "!>"))
                {
                    string op = T[P++].S;
                    op = op == "!=" ? "<>" : op == "!<" ? ">=" : op == "!>" ? "<=" : op;
                    var b = Add();
                    if (a.Type != null && a.Type.IsDate && b.Type != null && b.Type.IsString) b = new E(Wrap(b, a.Type), a.Type);
                    else if (b.Type != null && b.Type.IsDate && a.Type != null && a.Type.IsString) a = new E(Wrap(a, b.Type), b.Type);
                    bool text = (a.Type == null || a.Type.IsString) && (b.Type == null || b.Type.IsString) && (a.Type ?? b.Type) != null;
                    a = new E(a.Sql + " " + op + " " + b.Sql + (text ? " COLLATE FI" : ""), Bool);
                    continue;
                }
                bool not = Kw("NOT") && (T[P + 1].Is("LIKE") || T[P + 1].Is("IN") || T[P + 1].Is("BETWEEN"));
                if (not) P++;
                if (Accept("LIKE"))
                {
                    var b = Add();
                    string esc = Accept("ESCAPE") ? ", " + Add().Sql : "";
                    a = new E((not ? "NOT " : "") + "tsql_like(" + a.Sql + ", " + b.Sql + esc + ")", Bool);
                }
                else if (Accept("IN"))
                {
                    ExpectOp("(");
                    string list = Kw("SELECT") ? Select(out _) : string.Join(", ", ExprList().Select(e => e.Sql));
                    ExpectOp(")");
                    a = new E(a.Sql + (not ? " NOT IN (" : " IN (") + list + ")", Bool);
                }
                else if (Accept("BETWEEN"))
                {
                    var lo = Add(); Expect("AND"); var hi = Add();
                    a = new E(a.Sql + (not ? " NOT BETWEEN " : " BETWEEN ") + lo.Sql + " AND " + hi.Sql, Bool);
                }
                else if (Accept("IS"))
                {
                    bool n = Accept("NOT"); Expect("NULL");
                    a = new E(a.Sql + (n ? " IS NOT NULL" : " IS NULL"), Bool);
                }
                else return a;
            }
        }

        static SqlType NumType(SqlType a, SqlType b, string op = "+")
        {
            if (a == null || b == null) return a ?? b;
            if (a.IsFloat || b.IsFloat) return SqlType.Float;
            if (a.IsDecimal || b.IsDecimal)
            {
                int s1 = a.IsDecimal ? a.Scale : 0, s2 = b.IsDecimal ? b.Scale : 0, p2 = b.IsDecimal ? b.Prec : 19;
                // The result precision is fixed at 38 here, whereas SQL Server derives it from the
                // operands; for example, decimal(5,2) + decimal(5,2) is decimal(6,2) in SQL Server
                // but decimal(38,2) in this stub.
                return new SqlType("decimal", 0, 38, op == "*" ? Math.Min(s1 + s2, 38) : op == "/" ? Math.Min(Math.Max(6, s1 + p2 + 1), 20) : Math.Max(s1, s2));
            }
            return a.Name == "bigint" || b.Name == "bigint" ? SqlType.BigInt : SqlType.Int;
        }

        E Add()
        {
            var a = Mul();
            while (Cur.K == TK.Op && (Cur.S == "+" || Cur.S == "-" || Cur.S == "&" || Cur.S == "|" || Cur.S == "^"))
            {
                string op = T[P++].S;
                var b = Mul();
                if (op != "+") a = new E("(" + a.Sql + " " + op + " " + b.Sql + ")", NumType(a.Type, b.Type));
                else if (a.Type != null && b.Type != null && a.Type.IsString && b.Type.IsString) a = new E("(" + a.Sql + " || " + b.Sql + ")", SqlType.NVarCharMax);
                else if (a.Type != null && b.Type != null && a.Type.IsNumeric && b.Type.IsNumeric) a = new E("(" + a.Sql + " + " + b.Sql + ")", NumType(a.Type, b.Type));
                else a = new E("tsql_add(" + a.Sql + ", " + b.Sql + ")", a.Type != null && a.Type.IsNumeric ? a.Type : b.Type != null && b.Type.IsNumeric ? b.Type : null);
            }
            return a;
        }

        E Mul()
        {
            var a = Unary();
            while (Cur.K == TK.Op && (Cur.S == "*" || Cur.S == "/" || Cur.S == "%"))
            {
                string op = T[P++].S;
                var b = Unary();
                a = new E(a.Sql + " " + op + " " + b.Sql, NumType(a.Type, b.Type, op));
            }
            return a;
        }

        E Unary()
        {
            if (Cur.IsOp("-") || Cur.IsOp("+") || Cur.IsOp("~")) { string op = T[P++].S; var e = Unary(); return new E(op + e.Sql, e.Type); }
            return Primary();
        }

        E Param(string name)
        {
            // SCOPE_IDENTITY is read from the same value as @@IDENTITY here, whereas in SQL Server
            // SCOPE_IDENTITY leaves out identity values generated in other scopes, such as
            // triggers.
            if (name.Equals("SCOPE_IDENTITY", StringComparison.OrdinalIgnoreCase)) name = "@@IDENTITY";
            var v = vars(name) ?? throw new TsqlException(137, "Must declare the scalar variable \"" + name + "\".");
            if (!varNames.TryGetValue(name, out string sn)) { sn = "@v" + varNames.Count; varNames[name] = sn; Binds[sn] = v.Item1; }
            return new E(sn, v.Item2);
        }

        E Primary()
        {
            var k = Cur;
            switch (k.K)
            {
                case TK.Num:
                    P++;
                    if (k.S.IndexOfAny(new[] { 'e', 'E' }) >= 0) return new E(k.S, SqlType.Float);
                    int dot = k.S.IndexOf('.');
                    if (dot >= 0) return new E(k.S, new SqlType("decimal", 0, Math.Max(k.S.Length - 1, 1), k.S.Length - dot - 1));
                    // An integer literal above the int range is typed bigint here, whereas SQL
                    // Server types such a constant as numeric; for example, 3000000000 is bigint
                    // in this stub but numeric(10,0) in SQL Server.
                    return new E(k.S, long.TryParse(k.S, out long l) && l <= int.MaxValue ? SqlType.Int : long.TryParse(k.S, out _) ? SqlType.BigInt : new SqlType("decimal", 0, 38, 0));
                case TK.Str:
                    P++;
                    return new E(Lit(k.S), new SqlType(k.N ? "nvarchar" : "varchar", Math.Max(k.S.Length, 1)));
                case TK.Var:
                    P++;
                    return Param(k.S);
                case TK.Op:
                    if (!AcceptOp("(")) throw Syntax(k);
                    if (Kw("SELECT"))
                    {
                        string s = Select(out var sc);
                        ExpectOp(")");
                        return new E("(" + s + ")", sc.Count > 0 ? sc[0].Type : null);
                    }
                    var e = Expr();
                    ExpectOp(")");
                    return new E("(" + e.Sql + ")", e.Type, e.ColName);
                case TK.End:
                    throw Syntax(k);
            }
            if (k.K == TK.Id)
            {
                if (Accept("NULL")) return new E("NULL", null);
                if (Kw("CASE")) return Case();
                if ((Kw("CAST") || Kw("CONVERT") || Kw("TRY_CAST") || Kw("TRY_CONVERT")) && T[P + 1].IsOp("(")) return Cast();
                if (Kw("CURRENT_TIMESTAMP")) { P++; return new E("tsql_now()", SqlType.DateTime); }
                if (Reserved.Contains(k.S)) throw Syntax(k);
            }
            if (k.IsName && T[P + 1].IsOp("(") && k.K == TK.Id) return Function();
            var parts = new List<string> { Name() };
            while (Cur.IsOp(".") && T[P + 1].IsName) { P++; parts.Add(Name()); }
            return Column(parts);
        }

        E Case()
        {
            Expect("CASE");
            var sb = new StringBuilder("CASE");
            if (!Kw("WHEN")) sb.Append(' ').Append(Expr().Sql);
            SqlType type = null;
            while (Accept("WHEN"))
            {
                sb.Append(" WHEN ").Append(Expr().Sql);
                Expect("THEN");
                var r = Expr();
                type = type ?? r.Type;
                sb.Append(" THEN ").Append(r.Sql);
            }
            if (Accept("ELSE")) { var r = Expr(); type = type ?? r.Type; sb.Append(" ELSE ").Append(r.Sql); }
            Expect("END");
            return new E(sb.Append(" END").ToString(), type);
        }

        E Cast()
        {
            bool convert = Cur.S.ToUpperInvariant().EndsWith("CONVERT");
            P++;
            ExpectOp("(");
            SqlType t; E x; string style = "0";
            if (convert)
            {
                t = TypeName(true); ExpectOp(",");
                x = Expr();
                if (AcceptOp(",")) style = Expr().Sql;
            }
            else { x = Expr(); Expect("AS"); t = TypeName(true); }
            ExpectOp(")");
            return new E("tsql_conv(" + x.Sql + ", '" + t + "', " + (x.Type == null ? "NULL" : "'" + x.Type + "'") + ", " + style + ", 0)", t);
        }

        E Function()
        {
            string name = T[P++].S.ToUpperInvariant();
            ExpectOp("(");
            E r;
            string distinct = Accept("DISTINCT") ? "DISTINCT " : "";
            if (name == "COUNT" && AcceptOp("*")) r = new E("COUNT(*)", SqlType.Int);
            else if (name == "DATEPART" || name == "DATENAME")
            {
                string part = Name(); ExpectOp(",");
                // DATENAME is handled the same way as DATEPART and typed int, whereas SQL Server's
                // DATENAME returns a character string, such as the name of the month.
                r = new E("tsql_datepart('" + part + "', " + Expr().Sql + ")", SqlType.Int);
            }
            else
            {
                var a = Cur.IsOp(")") ? new List<E>() : ExprList();
                string args = string.Join(", ", a.Select(e => e.Sql));
                SqlType t0 = a.Count > 0 ? a[0].Type : null;
                switch (name)
                {
                    case "ISNULL": r = new E("ifnull(" + args + ")", t0 ?? a[1].Type); break;
                    case "COALESCE": r = new E("coalesce(" + args + ")", a.Select(e => e.Type).FirstOrDefault(x => x != null)); break;
                    case "YEAR": case "MONTH": case "DAY": r = new E("tsql_datepart('" + name + "', " + args + ")", SqlType.Int); break;
                    case "GETDATE": case "SYSDATETIME": r = new E("tsql_now()", SqlType.DateTime); break;
                    case "UPPER": case "LOWER": r = new E("tsql_" + name.ToLowerInvariant() + "(" + args + ")", t0); break;
                    case "LEN": r = new E("length(rtrim(" + args + ", ' '))", SqlType.Int); break;
                    case "LTRIM": case "RTRIM": r = new E(name.ToLowerInvariant() + "(" + args + ", ' ')", t0); break;
                    case "SUBSTRING": r = new E("substr(" + args + ")", t0); break;
                    case "REPLACE": r = new E("tsql_replace(" + args + ")", SqlType.NVarCharMax); break;
                    // Only the first two arguments are used, so the optional third start-position
                    // argument that SQL Server's CHARINDEX accepts has no effect here.
                    case "CHARINDEX": r = new E("instr(tsql_upper(" + a[1].Sql + "), tsql_upper(" + a[0].Sql + "))", SqlType.Int); break;
                    case "ISNUMERIC": r = new E("tsql_isnumeric(" + args + ")", SqlType.Int); break;
                    case "SCOPE_IDENTITY": r = Param("SCOPE_IDENTITY"); r.Type = new SqlType("decimal", 0, 38, 0); break;
                    case "COUNT": r = new E("COUNT(" + distinct + args + ")", SqlType.Int); break;
                    case "SUM":
                        r = new E("SUM(" + distinct + args + ")", t0 == null ? null : t0.IsDecimal ? new SqlType("decimal", 0, 38, t0.Scale) : t0.IsFloat ? SqlType.Float : t0.Name == "bigint" ? SqlType.BigInt : t0.IsNumeric ? SqlType.Int : null);
                        break;
                    case "AVG": r = new E("AVG(" + distinct + args + ")", t0 == null ? null : t0.IsDecimal ? new SqlType("decimal", 0, 38, Math.Max(6, t0.Scale)) : t0.IsFloat ? SqlType.Float : t0); break;
                    case "MIN": case "MAX": r = new E(name + "(" + distinct + args + ")", t0); break;
                    // SQL Server requires an OVER clause for these ranking functions; this stub
                    // accepts them without one.
                    case "ROW_NUMBER": case "RANK": case "DENSE_RANK": r = new E(name + "()", SqlType.BigInt); break;
                    case "ABS": case "ROUND": r = new E(name.ToLowerInvariant() + "(" + args + ")", t0); break;
                    // Only the names listed above are recognized, so other SQL Server built-in
                    // functions fail here with error 195.
                    default: throw new TsqlException(195, "'" + name + "' is not a recognized built-in function name.");
                }
            }
            ExpectOp(")");
            if (Accept("OVER"))
            {
                ExpectOp("(");
                var sb = new StringBuilder(" OVER (");
                if (Accept("PARTITION")) { Expect("BY"); sb.Append("PARTITION BY ").Append(string.Join(", ", ExprList().Select(e => e.Sql))).Append(' '); }
                if (Accept("ORDER")) { Expect("BY"); sb.Append("ORDER BY ").Append(OrderList()); }
                ExpectOp(")");
                r.Sql += sb.Append(')');
            }
            return r;
        }
    }
}
