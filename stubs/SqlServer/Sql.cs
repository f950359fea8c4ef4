// Stand-in for SQL Server: runs a session's T-SQL. ScriptDom reads it; each statement is carried
// out in the session's SQLite database, SELECT/INSERT/UPDATE/DELETE by translation to SQLite SQL
// (T-SQL functions become the Fn functions; types come from the tables' declared T-SQL types).
using System.Text.RegularExpressions;
using Microsoft.Data.Sqlite;
using Microsoft.SqlServer.TransactSql.ScriptDom;

namespace SqlServer;

class Scope
{
    public Scope Outer;
    public List<(string Alias, string Table, List<(string Name, string Type)> Cols)> Tabs = new();
}

partial class Session
{
    SqliteConnection db;
    string dbName, loginDb;
    int tranCount;
    object scopeIdentity;
    long rowCount;
    bool inProc;
    int lastDone = -1;
    readonly Dictionary<string, Param> vars = new(StringComparer.OrdinalIgnoreCase);
    readonly Dictionary<string, List<(string Name, string Type)>> schema = new(StringComparer.OrdinalIgnoreCase);
    readonly HashSet<string> identityInsert = new(StringComparer.OrdinalIgnoreCase); // tables under SET IDENTITY_INSERT ON
    static readonly StringComparer CI = StringComparer.OrdinalIgnoreCase;

    void UseDatabase(string name, bool env)
    {
        var found = Catalog.Find(name) ?? throw new SqlError(911, $"Database '{name}' does not exist. Make sure that the name is entered correctly.");
        var old = dbName;
        CloseDb();
        db = Catalog.Open(found.Path);
        dbName = found.Name;
        if (env) EnvChange(1, dbName, old);
    }

    void CloseDb() { db?.Dispose(); db = null; schema.Clear(); }

    // ---- batches and procedures ----
    void RunBatch(string sql)
    {
        vars.Clear();
        inProc = false;
        lastDone = -1;
        if (ExecText(sql))
        {
            if (lastDone < 0) Done(0xFD, 0, 0, 0);
            else { outBuf.Position = lastDone; outBuf.WriteByte((byte)(outBuf.GetBuffer()[lastDone] & ~1)); outBuf.Position = outBuf.Length; }
        }
        else Done(0xFD, 2, 0, 0);
    }

    bool RunProc(string proc, List<(string Name, Param Val)> args)
    {
        vars.Clear();
        inProc = true;
        if (CI.Equals(proc, "sp_executesql") && args.Count > 0)
        {
            foreach (var a in args.Skip(2)) vars[a.Name] = a.Val with { Name = a.Name };
            return ExecText((string)args[0].Val.Value);
        }
        try { CallProc(proc, args.Select(a => a.Val.Value).ToList()); return true; }
        catch (SqlError e) { Error(e.Number, e.Message); return false; }
    }

    bool ExecText(string sql)
    {
        var script = (TSqlScript)new TSql160Parser(true).Parse(new StringReader(sql), out var errs);
        if (errs.Count > 0) { Error(102, errs[0].Message, 15); return false; }
        schema.Clear(); // another session may have changed a table
        foreach (var st in script.Batches.SelectMany(b => b.Statements))
        {
            try { Exec(st); }
            catch (SqlError e) { Error(e.Number, e.Message); return false; }
            catch (SqliteException e) { var (n, m) = Map(e); Error(n, m); return false; }
            catch (Exception e) when (e is not IOException) { Error(50000, "SQL Server stand-in: " + e.Message); return false; }
        }
        return true;
    }

    (int, string) Map(SqliteException e)
    {
        var m = Regex.Match(e.Message, @"'(.*)'").Groups[1].Value;
        if (m == "") m = e.Message;
        var last = Fn.LastError; Fn.LastError = null;
        if (last != null && m.Contains(last.Message)) return (last.Number, last.Message);
        string After(string p) => m[(m.IndexOf(p) + p.Length)..].Trim();
        if (m.Contains("no such table: ")) return (208, $"Invalid object name '{After("no such table: ").Replace("main.", "")}'.");
        if (m.Contains("no such column: ")) return (207, $"Invalid column name '{After("no such column: ").Split('.').Last()}'.");
        if (m.Contains("ambiguous column name: ")) return (209, $"Ambiguous column name '{After("ambiguous column name: ")}'.");
        if (m.Contains("UNIQUE constraint failed: ")) { var t = After("UNIQUE constraint failed: ").Split('.')[0]; return (2627, $"Violation of PRIMARY KEY constraint 'PK_{t}'. Cannot insert duplicate key in object 'dbo.{t}'."); }
        if (m.Contains("NOT NULL constraint failed: ")) { var tc = After("NOT NULL constraint failed: ").Split('.'); return (515, $"Cannot insert the value NULL into column '{tc.Last()}', table '{dbName}.dbo.{tc[0]}'; column does not allow nulls. INSERT fails."); }
        if (m.Contains("already exists")) return (2714, $"There is already an object named '{Regex.Match(m, "table [\"`]?([^\"` ]+)").Groups[1].Value}' in the database.");
        if (m.Contains("duplicate column name: ")) return (2705, $"Column names in each table must be unique. Column name '{After("duplicate column name: ")}' is specified more than once.");
        if (m.Contains("locked") || m.Contains("busy")) return (1222, "Lock request time out period exceeded.");
        return (50000, m);
    }

    void StmtDone(ushort curCmd, long count, bool withCount = true)
    {
        lastDone = (int)outBuf.Length + 1;
        Done(inProc ? (byte)0xFF : (byte)0xFD, (ushort)(1 | (withCount ? 0x10 : 0)), curCmd, count);
    }

    SqliteCommand Cmd(string sql)
    {
        var cmd = db.CreateCommand();
        cmd.CommandText = sql;
        foreach (var p in vars.Values) cmd.Parameters.AddWithValue(p.Name, Types.ToSqlite(p.Value));
        return cmd;
    }

    int NonQuery(string sql) { using var c = Cmd(sql); return c.ExecuteNonQuery(); }
    object Scalar(string sql) { using var c = Cmd(sql); var v = c.ExecuteScalar(); return v is DBNull ? null : v; }

    static SqlError Unsupported(TSqlFragment f) => new SqlError(40000, "The SQL Server stand-in does not support: " + Text(f));
    static string Text(TSqlFragment f) => string.Concat(Enumerable.Range(f.FirstTokenIndex, f.LastTokenIndex - f.FirstTokenIndex + 1).Select(i => f.ScriptTokenStream[i].Text));
    static string Q(string id) => "`" + id.Replace("`", "``") + "`"; // not "...": SQLite would take an unknown one as a string
    static string Lit(string s) => "'" + s.Replace("'", "''") + "'";
    static string Last(MultiPartIdentifier m) => m.Identifiers[^1].Value;

    List<(string Name, string Type)> TableCols(string table)
    {
        if (schema.TryGetValue(table, out var cols)) return cols;
        cols = new();
        using (var c = Cmd($"PRAGMA table_info({Q(table)})"))
        using (var r = c.ExecuteReader())
            while (r.Read()) cols.Add((r.GetString(1), r.GetString(2) == "" ? null : r.GetString(2)));
        if (cols.Count == 0) throw new SqlError(208, $"Invalid object name '{table}'.");
        return schema[table] = cols;
    }

    static string TypeText(DataTypeReference d)
    {
        var n = d.Name.BaseIdentifier.Value.ToLowerInvariant();
        var ps = (d as ParameterizedDataTypeReference)?.Parameters;
        return ps == null || ps.Count == 0 ? n : n + "(" + string.Join(",", ps.Select(p => p.Value.ToLowerInvariant())) + ")";
    }

    // ---- statements ----
    void Exec(TSqlStatement st)
    {
        switch (st)
        {
            case SelectStatement s:
                {
                    if (s.Into != null) throw Unsupported(s.Into);
                    var cols = new List<(string Name, string Type)>();
                    var n = Select(Query(s.QueryExpression, null, cols), cols);
                    rowCount = n;
                    StmtDone(0xC1, n);
                    break;
                }
            case InsertStatement i: Insert(i.InsertSpecification); break;
            case UpdateStatement u:
                {
                    var spec = u.UpdateSpecification;
                    if (spec.FromClause != null) throw Unsupported(spec.FromClause);
                    var (tn, sc) = Target(spec.Target);
                    var sets = spec.SetClauses.Select(c => c is AssignmentSetClause a && a.Column != null && a.AssignmentKind == AssignmentKind.Equals
                        ? Q(Last(a.Column.MultiPartIdentifier)) + " = " + Store(ColType(tn, Last(a.Column.MultiPartIdentifier)), E(a.NewValue, sc))
                        : throw Unsupported(c));
                    rowCount = NonQuery($"UPDATE {Q(tn)} SET {string.Join(", ", sets)}{Where(spec.WhereClause, sc)}");
                    StmtDone(0xC5, rowCount);
                    break;
                }
            case DeleteStatement d:
                {
                    var spec = d.DeleteSpecification;
                    if (spec.FromClause != null) throw Unsupported(spec.FromClause);
                    var (tn, sc) = Target(spec.Target);
                    rowCount = NonQuery($"DELETE FROM {Q(tn)}{Where(spec.WhereClause, sc)}");
                    StmtDone(0xC4, rowCount);
                    break;
                }
            case CreateTableStatement c: CreateTable(c); break;
            case AlterTableAddTableElementStatement a:
                {
                    var tn = a.SchemaObjectName.BaseIdentifier.Value;
                    // A default added later (ADD ... DEFAULT ... FOR col) can't be given to a SQLite column.
                    foreach (var dc in a.Definition.TableConstraints.OfType<DefaultConstraintDefinition>()) throw Unsupported(dc);
                    foreach (var cd in a.Definition.ColumnDefinitions) NonQuery($"ALTER TABLE {Q(tn)} ADD COLUMN {ColumnDef(cd, out _)}");
                    schema.Remove(tn);
                    StmtDone(0, 0, false);
                    break;
                }
            case AlterTableDropTableElementStatement a:
                {
                    var tn = a.SchemaObjectName.BaseIdentifier.Value;
                    foreach (var el in a.AlterTableDropTableElements.Where(x => x.TableElementType == TableElementType.Column))
                        NonQuery($"ALTER TABLE {Q(tn)} DROP COLUMN {Q(el.Name.Value)}");
                    schema.Remove(tn);
                    StmtDone(0, 0, false);
                    break;
                }
            case DropTableStatement d:
                foreach (var o in d.Objects)
                {
                    var tn = o.BaseIdentifier.Value;
                    if (Scalar($"SELECT count(*) FROM sqlite_master WHERE type = 'table' AND name = {Lit(tn)} COLLATE NOCASE") is 0L)
                    {
                        if (d.IsIfExists) continue;
                        throw new SqlError(3701, $"Cannot drop the table '{tn}', because it does not exist or you do not have permission.");
                    }
                    NonQuery($"DROP TABLE {Q(tn)}");
                    schema.Remove(tn);
                }
                StmtDone(0, 0, false);
                break;
            case TruncateTableStatement t:
                NonQuery($"DELETE FROM {Q(t.TableName.BaseIdentifier.Value)}");
                StmtDone(0, 0, false);
                break;
            case CreateIndexStatement ci:
                {
                    var tn = ci.OnName.BaseIdentifier.Value;
                    NonQuery($"CREATE {(ci.Unique ? "UNIQUE " : "")}INDEX {Q(tn + "." + ci.Name.Value)} ON {Q(tn)} ({string.Join(", ", ci.Columns.Select(c => Q(Last(c.Column.MultiPartIdentifier))))})");
                    StmtDone(0, 0, false);
                    break;
                }
            case CreateDatabaseStatement c: Catalog.Create(c.DatabaseName.Value); StmtDone(0, 0, false); break;
            case DropDatabaseStatement d:
                foreach (var n in d.Databases)
                {
                    if (CI.Equals(n.Value, dbName)) throw new SqlError(3702, $"Cannot drop database \"{n.Value}\" because it is currently in use.");
                    Catalog.Drop(n.Value);
                }
                StmtDone(0, 0, false);
                break;
            case UseStatement u: UseDatabase(u.DatabaseName.Value, true); StmtDone(0, 0, false); break;
            case DeclareVariableStatement dv: // a variable of the batch, with its initial value
                foreach (var d in dv.Declarations)
                    vars[d.VariableName.Value] = new Param(d.Value == null ? null : Scalar("SELECT " + E(d.Value, null).S), TypeText(d.DataType), d.VariableName.Value);
                break;
            case ExecuteStatement e:
                {
                    var pr = e.ExecuteSpecification.ExecutableEntity as ExecutableProcedureReference ?? throw Unsupported(e);
                    CallProc(pr.ProcedureReference.ProcedureReference.Name.BaseIdentifier.Value,
                        pr.Parameters.Select(p => Scalar("SELECT " + E(p.ParameterValue, null).S)).ToList());
                    break;
                }
            case BeginTransactionStatement: BeginTran(); StmtDone(0, 0, false); break;
            case CommitTransactionStatement: CommitTran(); StmtDone(0, 0, false); break;
            case RollbackTransactionStatement: RollbackTran(); StmtDone(0, 0, false); break;
            case IfStatement f:
                {
                    var next = Scalar($"SELECT CASE WHEN {B(f.Predicate, null)} THEN 1 ELSE 0 END") is 1L ? f.ThenStatement : f.ElseStatement;
                    if (next != null) Exec(next);
                    break;
                }
            case BeginEndBlockStatement be: foreach (var s in be.StatementList.Statements) Exec(s); break;
            case SetIdentityInsertStatement si:
                if (si.IsOn) identityInsert.Add(si.Table.BaseIdentifier.Value); else identityInsert.Remove(si.Table.BaseIdentifier.Value);
                StmtDone(0, 0, false);
                break;
            case PredicateSetStatement or SetTransactionIsolationLevelStatement or SetRowCountStatement or PrintStatement:
                StmtDone(0, 0, false);
                break;
            default: throw Unsupported(st);
        }
    }

    (string, Scope) Target(TableReference t)
    {
        var tn = (t as NamedTableReference)?.SchemaObject.BaseIdentifier.Value ?? throw Unsupported(t);
        var sc = new Scope();
        sc.Tabs.Add((null, tn, TableCols(tn)));
        return (tn, sc);
    }

    string Where(WhereClause w, Scope sc) => w == null ? "" : " WHERE " + B(w.SearchCondition, sc);

    string ColType(string table, string col) =>
        TableCols(table).FirstOrDefault(c => CI.Equals(c.Name, col)) is var c && c.Name != null ? c.Type : throw new SqlError(207, $"Invalid column name '{col}'.");

    void Insert(InsertSpecification spec)
    {
        var (tn, _) = Target(spec.Target);
        var tcols = TableCols(tn);
        var names = spec.Columns.Count > 0 ? spec.Columns.Select(c => Last(c.MultiPartIdentifier)).ToList()
            : tcols.Where(c => !Types.IsIdentity(c.Type)).Select(c => c.Name).ToList();
        var ident = tcols.FirstOrDefault(c => Types.IsIdentity(c.Type)).Name;
        if (ident != null && names.Contains(ident, CI) && !identityInsert.Contains(tn))
            throw new SqlError(544, $"Cannot insert explicit value for identity column in table '{tn}' when IDENTITY_INSERT is set to OFF.");
        var qcols = new List<(string Name, string Type)>();
        var select = spec.InsertSource is SelectInsertSource si ? Query(si.Select, null, qcols) : null;
        string src = spec.InsertSource switch
        {
            ValuesInsertSource v when v.IsDefaultValues => " DEFAULT VALUES",
            ValuesInsertSource v => " VALUES " + string.Join(", ", v.RowValues.Select(rv => rv.ColumnValues.Count != names.Count
                ? throw new SqlError(110, "There are fewer columns in the INSERT statement than values specified in the VALUES clause. The number of values in the VALUES clause must match the number of columns specified in the INSERT statement.")
                : "(" + string.Join(", ", rv.ColumnValues.Select((x, k) => Store(ColType(tn, names[k]), E(x, null)))) + ")")),
            SelectInsertSource => " SELECT " + string.Join(", ", names.Select((n, k) => Store(ColType(tn, n), ("c" + k, qcols.Count == names.Count ? qcols[k].Type : null)))) + " FROM __s",
            _ => throw Unsupported(spec.InsertSource),
        };
        // INSERT ... SELECT: the rows come through a CTE so each value is stored as its column's type.
        var sql = (select != null ? $"WITH __s({string.Join(", ", names.Select((_, k) => "c" + k))}) AS ({select}) " : "")
            + $"INSERT INTO {Q(tn)}" + (names.Count > 0 && src != " DEFAULT VALUES" ? " (" + string.Join(", ", names.Select(Q)) + ")" : "") + src;
        rowCount = NonQuery(sql);
        if (ident != null && rowCount > 0) scopeIdentity = Scalar($"SELECT {Q(ident)} FROM {Q(tn)} WHERE rowid = last_insert_rowid()");
        StmtDone(0xC3, rowCount);
    }

    // A value stored into a column of the given type, converted as SQL Server converts it.
    static string Store(string target, (string S, string T) x)
    {
        if (Types.IsStr(target)) return Types.IsDate(x.T) ? $"__convert('nvarchar', {x.S}, NULL, 1)" : x.S;
        if (x.T != null && (Types.Base(x.T) == Types.Base(target) || Types.IsInt(x.T) && Types.IsInt(target) && Types.Base(target) != "bit"
            || Types.IsNum(x.T) && Types.Base(target) is "decimal" or "numeric" or "money" or "float" or "real" || Types.IsDate(x.T) && Types.IsDate(target)))
            return x.S;
        return $"__convert({Lit(Types.Base(target) + (Types.Args(target).Length > 0 ? "(" + string.Join(",", Types.Args(target)) + ")" : ""))}, {x.S}, NULL, {(Types.IsDate(x.T) ? 1 : 0)})";
    }

    void CreateTable(CreateTableStatement c)
    {
        var tn = c.SchemaObjectName.BaseIdentifier.Value;
        var parts = new List<string>();
        string ident = null;
        long seed = 1, incr = 1;
        foreach (var cd in c.Definition.ColumnDefinitions)
        {
            parts.Add(ColumnDef(cd, out var id));
            if (id != null)
            {
                ident = cd.ColumnIdentifier.Value;
                seed = id.IdentitySeed is Literal s ? long.Parse(s.Value) : 1;
                incr = id.IdentityIncrement is Literal i ? long.Parse(i.Value) : 1;
            }
        }
        foreach (var uq in c.Definition.TableConstraints.OfType<UniqueConstraintDefinition>())
            parts.Add((uq.IsPrimaryKey ? "PRIMARY KEY (" : "UNIQUE (") + string.Join(", ", uq.Columns.Select(x => Q(Last(x.Column.MultiPartIdentifier)))) + ")");
        NonQuery($"CREATE TABLE {Q(tn)} ({string.Join(", ", parts)})");
        // IDENTITY: a row inserted without the column gets the next number.
        if (ident != null)
            NonQuery($"CREATE TRIGGER {Q("__identity_" + tn)} AFTER INSERT ON {Q(tn)} FOR EACH ROW WHEN NEW.{Q(ident)} IS NULL BEGIN " +
                $"UPDATE {Q(tn)} SET {Q(ident)} = (SELECT ifnull(max({Q(ident)}), {seed - incr}) + {incr} FROM {Q(tn)}) WHERE rowid = NEW.rowid; END");
        schema.Remove(tn);
        StmtDone(0, 0, false);
    }

    string ColumnDef(ColumnDefinition cd, out IdentityOptions identity)
    {
        if (cd.ComputedColumnExpression != null) throw Unsupported(cd);
        identity = cd.IdentityOptions;
        var type = TypeText(cd.DataType).Replace("(max)", "(-1)"); // SQLite type names take numbers only
        var s = Q(cd.ColumnIdentifier.Value) + " " + (identity != null ? Types.Base(type) + " identity" : type);
        foreach (var k in cd.Constraints)
        {
            if (k is NullableConstraintDefinition n && !n.Nullable && identity == null) s += " NOT NULL";
            if (k is UniqueConstraintDefinition u) s += u.IsPrimaryKey ? " PRIMARY KEY" : " UNIQUE";
        }
        if (cd.DefaultConstraint != null) s += " DEFAULT (" + Store(type, E(cd.DefaultConstraint.Expression, null)) + ")";
        if (Types.IsStr(type) || type == "uniqueidentifier") s += " COLLATE CI";
        return s;
    }

    void CallProc(string name, List<object> a)
    {
        string Arg(int i) => i < a.Count && a[i] != null ? Fn.ToStr(a[i]) : throw new SqlError(201, $"Procedure or function '{name}' expects parameter which was not supplied.");
        switch (name.ToLowerInvariant())
        {
            case "sp_helpfile":
                {
                    var path = Catalog.Find(dbName)?.Path;
                    var size = File.Exists(path) ? new FileInfo(path).Length / 1024 : 0;
                    var types = new[] { "nvarchar(128)", "smallint", "nvarchar(260)", "nvarchar(128)", "nvarchar(18)", "nvarchar(18)", "nvarchar(18)", "varchar(9)" };
                    var rows = new List<object[]> { new object[] { dbName, 1L, path, "PRIMARY", size + " KB", "Unlimited", "1024 KB", "data only" } };
                    var names = new[] { "name", "fileid", "filename", "filegroup", "size", "maxsize", "growth", "usage" };
                    var cols = names.Select((n, i) => Types.Column(n, types[i], rows, i)).ToList();
                    rows = rows.Select(r => r.Select((v, i) => Types.ToClr(v, cols[i])).ToArray()).ToList();
                    for (int i = 0; i < cols.Count; i++) cols[i].Fit(rows, i);
                    SendResult(cols, rows);
                    StmtDone(0xC1, 1);
                    break;
                }
            case "sp_attach_db": Catalog.Attach(Arg(0), Arg(1)); StmtDone(0, 0, false); break;
            case "sp_detach_db":
                if (CI.Equals(Arg(0), dbName)) throw new SqlError(3703, $"Cannot detach the database '{Arg(0)}' because it is currently in use.");
                Catalog.Detach(Arg(0));
                StmtDone(0, 0, false);
                break;
            default: throw new SqlError(2812, $"Could not find stored procedure '{name}'.");
        }
    }

    // ---- transactions ----
    byte[] tranDesc = new byte[8];

    void BeginTran()
    {
        if (tranCount++ > 0) return;
        NonQuery("BEGIN");
        tranDesc = BitConverter.GetBytes((long)spid << 32 | (uint)Environment.TickCount);
        EnvChange(8, tranDesc, new byte[0]);
    }

    void CommitTran()
    {
        if (tranCount == 0) throw new SqlError(3902, "The COMMIT TRANSACTION request has no corresponding BEGIN TRANSACTION.");
        if (--tranCount == 0) EndTran(true);
    }

    void RollbackTran()
    {
        if (tranCount == 0) throw new SqlError(3903, "The ROLLBACK TRANSACTION request has no corresponding BEGIN TRANSACTION.");
        EndTran(false);
    }

    void EndTran(bool commit, bool tell = true)
    {
        tranCount = 0;
        NonQuery(commit ? "COMMIT" : "ROLLBACK");
        if (tell) EnvChange(commit ? (byte)9 : (byte)10, new byte[0], tranDesc);
    }

    // ---- SELECT ----
    long Select(string sql, List<(string Name, string Type)> astCols)
    {
        var raw = new List<object[]>();
        var cols = new List<Column>();
        using (var cmd = Cmd(sql))
        using (var r = cmd.ExecuteReader())
        {
            while (r.Read())
            {
                var a = new object[r.FieldCount];
                for (int i = 0; i < a.Length; i++) a[i] = r.IsDBNull(i) ? null : r.GetValue(i);
                raw.Add(a);
            }
            for (int i = 0; i < r.FieldCount; i++)
            {
                string decl = null;
                try { decl = r.GetDataTypeName(i); } catch (Exception) { }
                if (decl is "INTEGER" or "REAL" or "TEXT" or "BLOB" or "") decl = null;
                var type = (astCols.Count == r.FieldCount ? astCols[i].Type : null) ?? decl ?? Types.Infer(raw, i);
                var name = r.GetName(i);
                cols.Add(Types.Column(name.StartsWith("__c") ? "" : name, type, raw, i));
            }
        }
        foreach (var row in raw)
            for (int i = 0; i < row.Length; i++) row[i] = Types.ToClr(row[i], cols[i]);
        for (int i = 0; i < cols.Count; i++) cols[i].Fit(raw, i);
        SendResult(cols, raw);
        return raw.Count;
    }

    string Query(QueryExpression q, Scope outer, List<(string Name, string Type)> outCols)
    {
        switch (q)
        {
            case QuerySpecification s: return Spec(s, outer, outCols);
            case QueryParenthesisExpression p: return "SELECT * FROM (" + Query(p.QueryExpression, outer, outCols) + ")" + OrderBy(q.OrderByClause, null);
            case BinaryQueryExpression b:
                {
                    string Member(QueryExpression m, List<(string, string)> cols)
                    {
                        var t = Query(m, outer, cols);
                        return m.OrderByClause != null || (m as QuerySpecification)?.TopRowFilter != null ? "SELECT * FROM (" + t + ")" : t;
                    }
                    var op = b.BinaryQueryExpressionType switch { BinaryQueryExpressionType.Union => " UNION ", BinaryQueryExpressionType.Except => " EXCEPT ", _ => " INTERSECT " };
                    return Member(b.FirstQueryExpression, outCols) + op + (b.All ? "ALL " : "") + Member(b.SecondQueryExpression, new()) + OrderBy(q.OrderByClause, null);
                }
        }
        throw Unsupported(q);
    }

    string OrderBy(OrderByClause o, Scope sc) => o == null ? "" : " ORDER BY " + string.Join(", ",
        o.OrderByElements.Select(e => E(e.Expression, sc).S + (e.SortOrder == SortOrder.Descending ? " DESC" : "")));

    string Spec(QuerySpecification s, Scope outer, List<(string Name, string Type)> outCols)
    {
        var sc = new Scope { Outer = outer };
        var from = s.FromClause == null ? "" : " FROM " + string.Join(", ", s.FromClause.TableReferences.Select(t => TableRef(t, sc)));
        var items = new List<string>();
        foreach (var el in s.SelectElements)
        {
            if (el is SelectStarExpression st)
            {
                var q = st.Qualifier == null ? null : Last(st.Qualifier);
                foreach (var t in sc.Tabs.Where(t => q == null || CI.Equals(t.Alias ?? t.Table, q))) outCols.AddRange(t.Cols);
                items.Add(q == null ? "*" : Q(q) + ".*");
            }
            else if (el is SelectScalarExpression se)
            {
                var x = E(se.Expression, sc);
                var name = se.ColumnName?.Value ?? (se.Expression is ColumnReferenceExpression c && c.ColumnType != ColumnType.Wildcard ? Last(c.MultiPartIdentifier) : "");
                items.Add(x.S + " AS " + Q(name == "" ? "__c" + items.Count : name));
                outCols.Add((name, x.T));
            }
            else throw Unsupported(el);
        }
        var sql = "SELECT " + (s.UniqueRowFilter == UniqueRowFilter.Distinct ? "DISTINCT " : "") + string.Join(", ", items) + from + Where(s.WhereClause, sc);
        if (s.GroupByClause != null)
            sql += " GROUP BY " + string.Join(", ", s.GroupByClause.GroupingSpecifications.Select(g => g is ExpressionGroupingSpecification eg ? E(eg.Expression, sc).S : throw Unsupported(g)));
        if (s.HavingClause != null) sql += " HAVING " + B(s.HavingClause.SearchCondition, sc);
        sql += OrderBy(s.OrderByClause, sc);
        if (s.TopRowFilter != null)
        {
            if (s.TopRowFilter.Percent) throw Unsupported(s.TopRowFilter);
            sql += " LIMIT " + E(s.TopRowFilter.Expression, sc).S;
        }
        return sql;
    }

    string TableRef(TableReference t, Scope sc)
    {
        switch (t)
        {
            case NamedTableReference n:
                {
                    var name = n.SchemaObject.BaseIdentifier.Value;
                    var alias = n.Alias?.Value;
                    if (CI.Equals(name, "sysdatabases"))
                    {
                        sc.Tabs.Add((alias ?? name, name, new() { ("name", "nvarchar(128)"), ("dbid", "smallint"), ("filename", "nvarchar(260)") }));
                        return "(" + Catalog.SysDatabasesSql() + ") AS " + Q(alias ?? name);
                    }
                    sc.Tabs.Add((alias, name, TableCols(name)));
                    return Q(name) + (alias != null ? " AS " + Q(alias) : "");
                }
            case QualifiedJoin j:
                {
                    var a = TableRef(j.FirstTableReference, sc);
                    var b = TableRef(j.SecondTableReference, sc);
                    var kind = j.QualifiedJoinType switch { QualifiedJoinType.Inner => " INNER JOIN ", QualifiedJoinType.LeftOuter => " LEFT JOIN ", QualifiedJoinType.RightOuter => " RIGHT JOIN ", _ => " FULL JOIN " };
                    return a + kind + b + " ON " + B(j.SearchCondition, sc);
                }
            case UnqualifiedJoin u when u.UnqualifiedJoinType == UnqualifiedJoinType.CrossJoin:
                return TableRef(u.FirstTableReference, sc) + " CROSS JOIN " + TableRef(u.SecondTableReference, sc);
            case QueryDerivedTable d when d.Columns.Count == 0:
                {
                    var cols = new List<(string Name, string Type)>();
                    var q = Query(d.QueryExpression, sc.Outer, cols);
                    sc.Tabs.Add((d.Alias.Value, null, cols));
                    return "(" + q + ") AS " + Q(d.Alias.Value);
                }
            case JoinParenthesisTableReference p: return "(" + TableRef(p.Join, sc) + ")";
        }
        throw Unsupported(t);
    }

    string Resolve(IList<Identifier> ids, Scope sc)
    {
        var col = ids[^1].Value;
        var q = ids.Count > 1 ? ids[^2].Value : null;
        for (var s = sc; s != null; s = s.Outer)
            foreach (var t in s.Tabs)
                if (q == null || CI.Equals(t.Alias, q) || CI.Equals(t.Table, q))
                    foreach (var c in t.Cols)
                        if (CI.Equals(c.Name, col)) return c.Type;
        return null;
    }

    // ---- expressions: (SQLite text, T-SQL type or null) ----
    (string S, string T) E(ScalarExpression e, Scope sc)
    {
        switch (e)
        {
            case ColumnReferenceExpression c:
                {
                    if (c.ColumnType == ColumnType.Wildcard) return ("*", null);
                    var ids = c.MultiPartIdentifier.Identifiers;
                    return (ids.Count > 1 ? Q(ids[^2].Value) + "." + Q(ids[^1].Value) : Q(ids[0].Value), Resolve(ids, sc));
                }
            case IntegerLiteral l: return (l.Value, long.Parse(l.Value) > int.MaxValue ? "bigint" : "int");
            case NumericLiteral l: return (l.Value, $"decimal({l.Value.Count(char.IsDigit)},{l.Value.Length - l.Value.IndexOf('.') - 1})");
            case RealLiteral l: return (l.Value, "float");
            case MoneyLiteral l: return (l.Value.TrimStart('$', '¥', '\\'), "money");
            case StringLiteral l: return (Lit(l.Value), l.IsNational ? "nvarchar" : "varchar");
            case NullLiteral: return ("NULL", null);
            case BinaryLiteral l: return ("X'" + l.Value[2..] + "'", "varbinary");
            case VariableReference v:
                return vars.TryGetValue(v.Name, out var pv) ? (pv.Name, pv.Type) : throw new SqlError(137, $"Must declare the scalar variable \"{v.Name}\".");
            case GlobalVariableExpression g:
                return g.Name.ToUpperInvariant() switch
                {
                    "@@VERSION" => (Lit($"Microsoft SQL Server 2019 (RTM) - 15.0.2000.5 (X64) Express Edition (stand-in on SQLite {Scalar("SELECT sqlite_version()")})"), "nvarchar"),
                    "@@ROWCOUNT" => (rowCount.ToString(), "int"),
                    "@@IDENTITY" => (scopeIdentity == null ? "NULL" : Fn.ToStr(scopeIdentity), "decimal(38,0)"),
                    "@@TRANCOUNT" => (tranCount.ToString(), "int"),
                    _ => throw Unsupported(g),
                };
            case ParenthesisExpression p: { var x = E(p.Expression, sc); return ("(" + x.S + ")", x.T); }
            case UnaryExpression u:
                {
                    var x = E(u.Expression, sc);
                    return (u.UnaryExpressionType switch { UnaryExpressionType.Negative => "(-" + x.S + ")", UnaryExpressionType.BitwiseNot => "(~" + x.S + ")", _ => x.S }, x.T);
                }
            case BinaryExpression b: return Binary(b, sc);
            case ConvertCall c: return Convert(c.DataType, c.Parameter, c.Style, sc);
            case CastCall c: return Convert(c.DataType, c.Parameter, null, sc);
            case FunctionCall f: return Func(f, sc);
            case LeftFunctionCall f: return Call("__left", "nvarchar", f.Parameters, sc);
            case RightFunctionCall f: return Call("__right", "nvarchar", f.Parameters, sc);
            case CoalesceExpression c:
                {
                    var xs = c.Expressions.Select(x => E(x, sc)).ToList();
                    return ("coalesce(" + string.Join(", ", xs.Select(x => x.S)) + ")", xs.Select(x => x.T).FirstOrDefault(t => t != null));
                }
            case SearchedCaseExpression c:
                {
                    var thens = c.WhenClauses.Select(w => (W: B(w.WhenExpression, sc), T: E(w.ThenExpression, sc))).ToList();
                    var el = c.ElseExpression == null ? ("NULL", null) : E(c.ElseExpression, sc);
                    return ("CASE" + string.Concat(thens.Select(t => $" WHEN {t.W} THEN {t.T.S}")) + $" ELSE {el.Item1} END", thens.Select(t => t.T.T).Append(el.Item2).FirstOrDefault(t => t != null));
                }
            case SimpleCaseExpression c: // CASE x WHEN v THEN … : each WHEN compares x = v
                {
                    var x = E(c.InputExpression, sc).S;
                    var thens = c.WhenClauses.Select(w => (W: E(w.WhenExpression, sc).S, T: E(w.ThenExpression, sc))).ToList();
                    var el = c.ElseExpression == null ? ("NULL", null) : E(c.ElseExpression, sc);
                    return ("CASE" + string.Concat(thens.Select(t => $" WHEN {x} = {t.W} THEN {t.T.S}")) + $" ELSE {el.Item1} END", thens.Select(t => t.T.T).Append(el.Item2).FirstOrDefault(t => t != null));
                }
            case ScalarSubquery s:
                {
                    var cols = new List<(string Name, string Type)>();
                    var q = Query(s.QueryExpression, sc, cols);
                    return ("(" + q + ")", cols.Count > 0 ? cols[0].Type : null);
                }
            case ParameterlessCall p when p.ParameterlessCallType == ParameterlessCallType.CurrentTimestamp: return ("__now()", "datetime");
        }
        throw Unsupported(e);
    }

    (string, string) Binary(BinaryExpression b, Scope sc)
    {
        var a = E(b.FirstExpression, sc);
        var c = E(b.SecondExpression, sc);
        var wider = Types.IsNum(a.T) && Types.IsNum(c.T) ? (new[] { "float", "real", "decimal", "numeric", "money", "bigint" }.FirstOrDefault(t => Types.Base(a.T) == t || Types.Base(c.T) == t) ?? "int") : a.T ?? c.T;
        switch (b.BinaryExpressionType)
        {
            case BinaryExpressionType.Add:
                if (Types.IsStr(a.T) && (Types.IsStr(c.T) || c.T == null) || a.T == null && Types.IsStr(c.T)) return ($"({a.S} || {c.S})", "nvarchar");
                if (Types.IsDate(a.T) && !Types.IsDate(c.T)) return ($"__dateadd('day', {c.S}, {a.S})", "datetime");
                return ($"({a.S} + {c.S})", wider);
            case BinaryExpressionType.Subtract:
                if (Types.IsDate(a.T) && !Types.IsDate(c.T)) return ($"__dateadd('day', -({c.S}), {a.S})", "datetime");
                return ($"({a.S} - {c.S})", wider);
            case BinaryExpressionType.Multiply: return ($"({a.S} * {c.S})", wider);
            case BinaryExpressionType.Divide:
                // int / int stays integer division; otherwise SQL Server divides exactly.
                return (Types.IsInt(a.T) && Types.IsInt(c.T) || a.T == null && c.T == null ? $"({a.S} / {c.S})" : $"(CAST({a.S} AS REAL) / {c.S})", wider);
            case BinaryExpressionType.Modulo: return ($"({a.S} % {c.S})", wider);
        }
        throw Unsupported(b);
    }

    (string, string) Convert(DataTypeReference dt, ScalarExpression p, ScalarExpression style, Scope sc)
    {
        var x = E(p, sc);
        var t = TypeText(dt);
        if (Types.IsStr(t) && !t.Contains('(')) t += "(30)";
        return ($"__convert({Lit(t)}, {x.S}, {(style == null ? "NULL" : E(style, sc).S)}, {(Types.IsDate(x.T) ? 1 : 0)})", t);
    }

    (string, string) Call(string fn, string type, IList<ScalarExpression> ps, Scope sc)
    {
        var xs = ps.Select(p => E(p, sc)).ToList();
        return (fn + "(" + string.Join(", ", xs.Select(x => x.S)) + ")", type ?? xs.FirstOrDefault().T);
    }

    string Dt(ScalarExpression e, Scope sc) { var x = E(e, sc); return Types.IsDate(x.T) ? x.S : $"__dt({x.S})"; }

    (string, string) Func(FunctionCall f, Scope sc)
    {
        var ps = f.Parameters;
        string Part() => Lit(ps[0] is IdentifierLiteral i ? i.Value : (ps[0] as ColumnReferenceExpression)?.MultiPartIdentifier.Identifiers[0].Value ?? throw Unsupported(f));
        string distinct = f.UniqueRowFilter == UniqueRowFilter.Distinct ? "DISTINCT " : "";
        var name = f.FunctionName.Value.ToUpperInvariant();
        switch (name)
        {
            case "GETDATE": case "SYSDATETIME": case "GETUTCDATE": return ("__now()", "datetime");
            case "DATEADD": return ($"__dateadd({Part()}, {E(ps[1], sc).S}, {Dt(ps[2], sc)})", "datetime");
            case "DATEDIFF": return ($"__datediff({Part()}, {Dt(ps[1], sc)}, {Dt(ps[2], sc)})", "int");
            case "DATEPART": return ($"__datepart({Part()}, {Dt(ps[1], sc)})", "int");
            case "YEAR": case "MONTH": case "DAY": return ($"__datepart({Lit(name)}, {Dt(ps[0], sc)})", "int");
            case "ISNULL": { var a = E(ps[0], sc); var b = E(ps[1], sc); return ($"ifnull({a.S}, {b.S})", a.T ?? b.T); }
            case "COUNT": return ($"count({distinct}{E(ps[0], sc).S})", "int");
            case "SUM": case "MAX": case "MIN": { var a = E(ps[0], sc); return ($"{name.ToLowerInvariant()}({distinct}{a.S})", a.T); }
            case "AVG": { var a = E(ps[0], sc); return (Types.IsInt(a.T) ? $"CAST(avg({distinct}{a.S}) AS INTEGER)" : $"avg({distinct}{a.S})", a.T); }
            case "LEN": return Call("__len", "int", ps, sc);
            case "NEWID": return ("__newid()", "uniqueidentifier");
            case "SUBSTRING": case "UPPER": case "LTRIM": case "RTRIM": case "REPLACE":
                return Call("__" + name.ToLowerInvariant(), "nvarchar", ps, sc);
            case "SCOPE_IDENTITY": return (scopeIdentity == null ? "NULL" : Fn.ToStr(scopeIdentity), "decimal(38,0)");
            case "DB_NAME": return (Lit(dbName), "nvarchar");
            case "OBJECT_ID":
                return ("(SELECT id FROM sysobjects WHERE name = " + (ps[0] is StringLiteral l ? Lit(l.Value.Split('.')[^1].Trim('[', ']')) : E(ps[0], sc).S) + ")", "int");
        }
        throw new SqlError(195, $"'{f.FunctionName.Value}' is not a recognized built-in function name.");
    }

    // ---- conditions ----
    (string, string) Cmp((string S, string T) a, (string S, string T) b) =>
        Types.IsDate(a.T) && !Types.IsDate(b.T) ? (a.S, $"__dt({b.S})")
        : Types.IsDate(b.T) && !Types.IsDate(a.T) ? ($"__dt({a.S})", b.S) : (a.S, b.S);

    string B(BooleanExpression b, Scope sc)
    {
        switch (b)
        {
            case BooleanComparisonExpression c:
                {
                    var (l, r) = Cmp(E(c.FirstExpression, sc), E(c.SecondExpression, sc));
                    var op = c.ComparisonType switch
                    {
                        BooleanComparisonType.Equals => " = ", BooleanComparisonType.GreaterThan => " > ", BooleanComparisonType.LessThan => " < ",
                        BooleanComparisonType.GreaterThanOrEqualTo or BooleanComparisonType.NotLessThan => " >= ",
                        BooleanComparisonType.LessThanOrEqualTo or BooleanComparisonType.NotGreaterThan => " <= ",
                        BooleanComparisonType.NotEqualToBrackets or BooleanComparisonType.NotEqualToExclamation => " <> ",
                        _ => throw Unsupported(c),
                    };
                    return l + op + r;
                }
            case BooleanBinaryExpression bb:
                return "(" + B(bb.FirstExpression, sc) + (bb.BinaryExpressionType == BooleanBinaryExpressionType.And ? " AND " : " OR ") + B(bb.SecondExpression, sc) + ")";
            case BooleanNotExpression n: return "NOT (" + B(n.Expression, sc) + ")";
            case BooleanParenthesisExpression p: return "(" + B(p.Expression, sc) + ")";
            case BooleanIsNullExpression n: return E(n.Expression, sc).S + (n.IsNot ? " IS NOT NULL" : " IS NULL");
            case LikePredicate l:
                return (l.NotDefined ? "NOT " : "") + $"__like({E(l.FirstExpression, sc).S}, {E(l.SecondExpression, sc).S}" + (l.EscapeExpression != null ? ", " + E(l.EscapeExpression, sc).S : "") + ")";
            case InPredicate i:
                {
                    var x = E(i.Expression, sc);
                    var list = i.Subquery != null ? Query(i.Subquery.QueryExpression, sc, new()) : string.Join(", ", i.Values.Select(v => Cmp(x, E(v, sc)).Item2));
                    return (Types.IsDate(x.T) || i.Subquery != null ? x.S : Cmp(x, E(i.Values[0], sc)).Item1) + (i.NotDefined ? " NOT IN (" : " IN (") + list + ")";
                }
            case ExistsPredicate ex: return "EXISTS (" + Query(ex.Subquery.QueryExpression, sc, new()) + ")";
            case BooleanTernaryExpression t:
                {
                    var x = E(t.FirstExpression, sc);
                    var (l1, lo) = Cmp(x, E(t.SecondExpression, sc));
                    var (_, hi) = Cmp(x, E(t.ThirdExpression, sc));
                    return l1 + (t.TernaryExpressionType == BooleanTernaryExpressionType.NotBetween ? " NOT BETWEEN " : " BETWEEN ") + lo + " AND " + hi;
                }
        }
        throw Unsupported(b);
    }
}
