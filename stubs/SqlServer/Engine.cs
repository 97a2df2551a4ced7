// SQL Server stand-in: runs T-SQL statements (batches, procedures, control flow) on SQLite and writes TDS results.
using System.Data;
using System.Text.RegularExpressions;
using Microsoft.Data.Sqlite;
using Microsoft.SqlServer.TransactSql.ScriptDom;

namespace SqlServerStandIn;

sealed class Var
{
    public object Value;
    public TdsType Type;
}

sealed class Scope
{
    public readonly Dictionary<string, Var> Vars = new(StringComparer.OrdinalIgnoreCase);
    public bool InProc;
    public object Return;
    public TsqlError Caught;
}

enum Flow { Next, Return, Break, Continue }

sealed partial class Session
{
    static readonly Regex FmtOnlyRx = new(@"\bSET\s+FMTONLY\s+(ON|OFF)\s*;?", RegexOptions.IgnoreCase);

    public static TSqlScript Parse(string sql, out IList<ParseError> errors)
    {
        var parser = new TSql160Parser(true);
        return (TSqlScript)parser.Parse(new StringReader(sql), out errors);
    }

    byte DoneToken(Scope sc) => sc.InProc ? (byte)0xFF : (byte)0xFD;

    public void RunBatch(string sql, Scope scope, bool inProc)
    {
        scope.InProc = inProc;
        try
        {
            var script = Parse(sql, out var errors);
            if (errors.Count > 0)
                throw new TsqlError(102, $"Incorrect syntax near '{NearText(sql, errors[0])}'. ({errors[0].Message})", 15);
            foreach (var b in script.Batches)
                if (ExecList(b.Statements, scope) == Flow.Return) break;
        }
        catch (Exception e)
        {
            var te = ToTsql(e);
            LastError = te.Number;
            W.Message(true, te.Number, te.Class, te.Message);
            W.Done(DoneToken(scope), TdsWriter.DoneError, 0, 0);
        }
    }

    static string NearText(string sql, ParseError e)
    {
        var o = Math.Clamp(e.Offset, 0, sql.Length);
        var rest = sql.Substring(o);
        var m = Regex.Match(rest, @"^\s*(\S+)");
        return m.Success ? m.Groups[1].Value : rest;
    }

    public static TsqlError ToTsql(Exception e)
    {
        switch (e)
        {
            case TsqlError t: return t;
            case SqliteException se:
                {
                    var m = se.Message.Replace("SQLite Error " + se.SqliteErrorCode + ": ", "").Trim('\'', ' ', '.');
                    var mm = Regex.Match(m, @"no such table: (\S+)");
                    if (mm.Success) return new TsqlError(208, $"Invalid object name '{mm.Groups[1].Value}'.");
                    mm = Regex.Match(m, @"no such column: (\S+)");
                    if (mm.Success) return new TsqlError(207, $"Invalid column name '{mm.Groups[1].Value}'.");
                    mm = Regex.Match(m, @"(UNIQUE|PRIMARY KEY) constraint failed: (\S+)");
                    if (mm.Success) return new TsqlError(2627, $"Violation of PRIMARY KEY or UNIQUE constraint. Cannot insert duplicate key ({mm.Groups[2].Value}).", 14);
                    mm = Regex.Match(m, @"NOT NULL constraint failed: (\S+)");
                    if (mm.Success) return new TsqlError(515, $"Cannot insert the value NULL into column '{mm.Groups[1].Value}'; column does not allow nulls. INSERT fails.");
                    mm = Regex.Match(m, @"(table|view|index|trigger) ""?([^""\s]+)""? already exists");
                    if (mm.Success) return new TsqlError(2714, $"There is already an object named '{mm.Groups[2].Value}' in the database.");
                    mm = Regex.Match(m, @"no such function: (\S+)");
                    if (mm.Success) return new TsqlError(195, $"'{mm.Groups[1].Value}' is not a recognized built-in function name.", 15);
                    if (m.Contains("syntax error")) return new TsqlError(102, "Incorrect syntax: " + m, 15);
                    return new TsqlError(50000, m);
                }
            case FormatException or InvalidCastException or OverflowException:
                return new TsqlError(245, "Conversion failed: " + e.Message);
            default:
                Console.Error.WriteLine("internal: " + e);
                return new TsqlError(50000, e.Message);
        }
    }

    Flow ExecList(IList<TSqlStatement> list, Scope sc)
    {
        foreach (var st in list)
        {
            var f = ExecStatement(st, sc);
            if (f != Flow.Next) return f;
        }
        return Flow.Next;
    }

    public Scope CurrentScope;

    Flow ExecStatement(TSqlStatement st, Scope sc)
    {
        CurrentScope = sc;
        switch (st)
        {
            case SelectStatement sel:
                if (sel.QueryExpression is QuerySpecification qs && qs.SelectElements.Any(e => e is SelectSetVariable))
                    AssignSelect(sel, qs, sc);
                else if (sel.Into != null)
                {
                    var tr = new Translator(this);
                    var body = tr.Translate(sel);
                    bool temp = sel.Into.BaseIdentifier.Value.StartsWith("#");
                    RowCount = NonQuery("CREATE " + (temp ? "TEMP " : "") + "TABLE " + tr.TableName(sel.Into) + " AS " + body, sc);
                    RowCount = Scalar("SELECT count(*) FROM " + tr.TableName(sel.Into), sc) is long n ? n : 0;
                    DoneCount(sc, TdsWriter.CmdSelect, RowCount);
                }
                else
                {
                    var tr = new Translator(this);
                    var sql = tr.Translate(sel);
                    tr.CollectHints(sel.QueryExpression, sc);
                    Query(sql, sc, tr.Hints, unnamed: tr.Unnamed);
                }
                return Flow.Next;
            case InsertStatement or UpdateStatement or DeleteStatement:
                {
                    if (FmtOnly) return Flow.Next;
                    var spec = (st as InsertStatement)?.InsertSpecification as DataModificationSpecification
                        ?? (st as UpdateStatement)?.UpdateSpecification as DataModificationSpecification
                        ?? (st as DeleteStatement)?.DeleteSpecification;
                    var tr = new Translator(this);
                    var sql = tr.Translate(st);
                    int cmd = st is InsertStatement ? TdsWriter.CmdInsert : st is UpdateStatement ? TdsWriter.CmdUpdate : TdsWriter.CmdDelete;
                    if (spec.OutputClause != null) { Query(sql, sc, tr.Hints, cmd); return Flow.Next; }
                    RowCount = NonQuery(sql, sc);
                    DoneCount(sc, cmd, RowCount);
                    return Flow.Next;
                }
            case CreateTableStatement ct:
                {
                    var tr = new Translator(this);
                    var sql = tr.CreateTable(ct, out var idTypes);
                    NonQuery(sql, sc);
                    // datetime columns keep one text form ("yyyy-MM-dd HH:mm:ss.fff") whatever literal was written
                    var tn = ct.SchemaObjectName.BaseIdentifier.Value;
                    var sch = tn.StartsWith("#") ? "temp." : Schema(ct.SchemaObjectName);
                    foreach (var c in ct.Definition.ColumnDefinitions)
                    {
                        var t = c.DataType == null ? null : TdsType.FromDecl(tr.RawText(c.DataType));
                        if (t == null || t.Kind is not (Kind.DateTime or Kind.Date or Kind.DateTime2 or Kind.DateTimeOffset or Kind.SmallDateTime)) continue;
                        var q = Translator.Quote(c.ColumnIdentifier.Value);
                        var tq = Translator.Quote(tn);
                        foreach (var ev in new[] { "INSERT", "UPDATE OF " + q })
                            NonQuery($"CREATE TRIGGER IF NOT EXISTS {sch}{Translator.Quote("__dt_" + tn + "_" + c.ColumnIdentifier.Value + "_" + ev.Substring(0, 3))} AFTER {ev} ON {tq} " +
                                     $"WHEN NEW.{q} IS NOT NULL AND NEW.{q} IS NOT tsql_dtnorm(NEW.{q}) BEGIN UPDATE {tq} SET {q} = tsql_dtnorm({q}) WHERE rowid = NEW.rowid; END", sc);
                    }
                    foreach (var (col, decl) in idTypes)
                        NonQuery($"INSERT OR REPLACE INTO {Schema(ct.SchemaObjectName)}__tds_coltypes(tbl, col, decl) VALUES ('{ct.SchemaObjectName.BaseIdentifier.Value.Replace("'", "''")}', '{col.Replace("'", "''")}', '{decl.Replace("'", "''")}')", sc);
                    return Flow.Next;
                }
            case AlterTableAddTableElementStatement at:
                {
                    var tr = new Translator(this);
                    tr.Prepare(at);
                    foreach (var c in at.Definition.ColumnDefinitions)
                        NonQuery("ALTER TABLE " + tr.TableName(at.SchemaObjectName) + " ADD COLUMN " + tr.ColumnDef(c), sc);
                    return Flow.Next;
                }
            case AlterTableDropTableElementStatement ad:
                {
                    var tr = new Translator(this);
                    // Only column drops reach SQLite. DROP CONSTRAINT elements are skipped without
                    // error, whereas SQL Server removes the constraint.
                    foreach (var el in ad.AlterTableDropTableElements)
                        if (el.TableElementType == TableElementType.Column)
                            NonQuery("ALTER TABLE " + tr.TableName(ad.SchemaObjectName) + " DROP COLUMN " + Translator.Quote(el.Name.Value), sc);
                    return Flow.Next;
                }
            // This also covers ALTER TABLE ... WITH CHECK/NOCHECK CONSTRAINT and similar forms.
            // Unlike SQL Server, nothing is validated, so an ALTER naming a missing table or
            // constraint still succeeds.
            case AlterTableStatement: return Flow.Next; // constraints, checks: not kept by the stand-in
            case CreateIndexStatement ci:
                {
                    var tr = new Translator(this);
                    var tbl = ci.OnName;
                    var schema = Schema(tbl);
                    var cols = string.Join(", ", ci.Columns.Select(c => Translator.Quote(c.Column.MultiPartIdentifier.Identifiers.Last().Value) + (c.SortOrder == SortOrder.Descending ? " DESC" : "")));
                    // IF NOT EXISTS makes a second CREATE INDEX with the same name succeed
                    // silently. SQL Server raises an error when an index of that name already
                    // exists on the table.
                    NonQuery($"CREATE {(ci.Unique ? "UNIQUE " : "")}INDEX IF NOT EXISTS {schema}{Translator.Quote(tbl.BaseIdentifier.Value + "_" + ci.Name.Value)} ON {Translator.Quote(tbl.BaseIdentifier.Value)} ({cols})", sc);
                    return Flow.Next;
                }
            case CreateViewStatement cv:
                {
                    var tr = new Translator(this);
                    var body = tr.Translate(cv.SelectStatement);
                    try { NonQuery($"CREATE VIEW {Schema(cv.SchemaObjectName)}{Translator.Quote(cv.SchemaObjectName.BaseIdentifier.Value)} AS {body}", sc); }
                    catch (SqliteException e) when (e.Message.Contains("cannot reference objects in database"))
                    {
                        // a view over other catalogs: kept as text, made a TEMP view on each connection
                        SaveModule(cv.SchemaObjectName, "V", st);
                        TempView(cv, cv.SchemaObjectName.DatabaseIdentifier?.Value ?? ContextCatalog);
                    }
                    return Flow.Next;
                }
            case ProcedureStatementBody pb: // CREATE / ALTER / CREATE OR ALTER PROCEDURE
                if (pb is ProcedureStatementBody && (st is CreateProcedureStatement or AlterProcedureStatement or CreateOrAlterProcedureStatement))
                {
                    var name = ((ProcedureStatementBody)st switch { CreateProcedureStatement c => c.ProcedureReference.Name, AlterProcedureStatement a => a.ProcedureReference.Name, CreateOrAlterProcedureStatement o => o.ProcedureReference.Name, _ => null });
                    SaveModule(name, "P", st);
                }
                return Flow.Next;
            case FunctionStatementBody fb:
                SaveModule(fb.Name, "FN", st);
                Functions.RegisterUser(this, ModuleSchema(fb.Name));
                return Flow.Next;
            case DropProcedureStatement dp:
                // Dropping a procedure that is not in __tds_modules deletes nothing and succeeds.
                // SQL Server raises an error when DROP PROCEDURE without IF EXISTS names a missing
                // procedure.
                foreach (var o in dp.Objects) NonQuery($"DELETE FROM {Schema(o)}__tds_modules WHERE name = '{o.BaseIdentifier.Value.Replace("'", "''")}'", sc);
                return Flow.Next;
            case DropFunctionStatement df:
                foreach (var o in df.Objects) NonQuery($"DELETE FROM {Schema(o)}__tds_modules WHERE name = '{o.BaseIdentifier.Value.Replace("'", "''")}'", sc);
                return Flow.Next;
            // All of these statements are accepted and do nothing. In SQL Server they create
            // triggers, schemas, users, logins, roles, types and synonyms, and change permissions,
            // identity insert and isolation level. Data written here therefore never fires
            // triggers, and explicit identity values are not gated by SET IDENTITY_INSERT.
            case CreateTriggerStatement or CreateSchemaStatement or CreateUserStatement or GrantStatement or DenyStatement or RevokeStatement
                or AlterDatabaseStatement or CreateTypeStatement or CreateSynonymStatement or CreateLoginStatement or CreateRoleStatement
                or AlterRoleStatement or EnableDisableTriggerStatement or SetIdentityInsertStatement or SetTransactionIsolationLevelStatement
                or CheckpointStatement or DbccStatement or SetCommandStatement:
                return Flow.Next;
            case DeclareTableVariableStatement dt:
                {
                    // a table variable: a TEMP table named after it, made anew at each DECLARE
                    var tr = new Translator(this);
                    tr.Prepare(dt);
                    // SQL Server ends a table variable with its batch. Here the variable is a TEMP
                    // table that lives on the connection until a later DECLARE of the same name
                    // drops and recreates it.
                    var name = "temp." + Translator.Quote(dt.Body.VariableName.Value.ToLowerInvariant());
                    NonQuery("DROP TABLE IF EXISTS " + name, sc);
                    NonQuery("CREATE TABLE " + name + " (" + string.Join(", ", dt.Body.Definition.ColumnDefinitions.Select(tr.ColumnDef)) + ")", sc);
                    return Flow.Next;
                }
            case DeclareVariableStatement dv:
                foreach (var el in dv.Declarations)
                {
                    var type = TdsType.FromDecl(new Translator(this).RawText(el.DataType)) ?? TdsType.NVarChar(4000);
                    sc.Vars[el.VariableName.Value] = new Var { Type = type, Value = el.Value != null ? Coerce(Eval(el.Value, sc), type) : null };
                }
                return Flow.Next;
            case SetVariableStatement sv:
                {
                    if (!sc.Vars.TryGetValue(sv.Variable.Name, out var v)) throw new TsqlError(137, $"Must declare the scalar variable \"{sv.Variable.Name}\".", 15);
                    var val = Eval(sv.Expression, sc);
                    if (sv.AssignmentKind == AssignmentKind.AddEquals) val = Functions.Add(v.Value, val);
                    else if (sv.AssignmentKind == AssignmentKind.SubtractEquals) val = Conv.ToDecimal(v.Value) - Conv.ToDecimal(val);
                    v.Value = Coerce(val, v.Type);
                    return Flow.Next;
                }
            case IfStatement ifs:
                if (EvalPredicate(ifs.Predicate, sc)) return ExecStatement(ifs.ThenStatement, sc);
                return ifs.ElseStatement != null ? ExecStatement(ifs.ElseStatement, sc) : Flow.Next;
            case WhileStatement ws:
                for (int guard = 0; EvalPredicate(ws.Predicate, sc); guard++)
                {
                    // SQL Server puts no cap on WHILE iterations. Here a loop whose predicate is
                    // still true after 1,000,001 passes throws error 50000.
                    if (guard > 1_000_000) throw new TsqlError(50000, "WHILE loop ran too long in the stand-in");
                    var f = ExecStatement(ws.Statement, sc);
                    if (f == Flow.Break) break;
                    if (f == Flow.Return) return f;
                }
                return Flow.Next;
            case BeginEndBlockStatement be: return ExecList(be.StatementList.Statements, sc);
            case BreakStatement: return Flow.Break;
            case ContinueStatement: return Flow.Continue;
            case ReturnStatement rs:
                sc.Return = rs.Expression != null ? Eval(rs.Expression, sc) : 0L;
                return Flow.Return;
            case TryCatchStatement tc:
                try { return ExecList(tc.TryStatements.Statements, sc); }
                catch (Exception e) when (e is TsqlError or SqliteException or FormatException or InvalidCastException)
                {
                    sc.Caught = lastCaught = ToTsql(e);
                    LastError = sc.Caught.Number;
                    return ExecList(tc.CatchStatements.Statements, sc);
                }
            case RaiseErrorStatement re:
                {
                    var msg = Conv.ToStr(Eval(re.FirstParameter, sc));
                    var args = re.OptionalParameters.Select(p => Eval(p, sc)).ToArray();
                    msg = FormatMessage(msg, args);
                    int sev = (int)Conv.ToLong(Eval(re.SecondParameter, sc));
                    if (sev <= 10) { W.Message(false, 50000, sev, msg); return Flow.Next; }
                    throw new TsqlError(50000, msg, sev);
                }
            case ThrowStatement th:
                if (th.ErrorNumber == null && sc.Caught != null) throw sc.Caught;
                throw new TsqlError((int)Conv.ToLong(Eval(th.ErrorNumber, sc)), Conv.ToStr(Eval(th.Message, sc)));
            case PrintStatement ps:
                W.Message(false, 0, 0, Conv.ToStr(Eval(ps.Expression, sc)) ?? "");
                return Flow.Next;
            case ExecuteStatement ex:
                ExecProcStatement(ex, sc);
                return Flow.Next;
            case BeginTransactionStatement: BeginTran(); return Flow.Next;
            case CommitTransactionStatement: if (TranCount > 0) CommitTran(); else throw new TsqlError(3902, "The COMMIT TRANSACTION request has no corresponding BEGIN TRANSACTION."); return Flow.Next;
            case RollbackTransactionStatement rb:
                if (rb.Name != null && TranCount > 0 && SavePoints.Contains(rb.Name.Identifier?.Value ?? "")) { Exec($"ROLLBACK TO \"{rb.Name.Identifier.Value}\""); return Flow.Next; }
                RollbackTran(); return Flow.Next;
            case SaveTransactionStatement svt:
                SavePoints.Add(svt.Name.Identifier?.Value ?? ""); Exec($"SAVEPOINT \"{svt.Name.Identifier?.Value}\""); return Flow.Next;
            case UseStatement us:
                {
                    if (TranCount > 0) throw new TsqlError(226, "USE statement not allowed within a transaction by the stand-in.");
                    var old = Current;
                    OpenCatalog(us.DatabaseName.Value);
                    W.EnvChange(1, Current, old);
                    W.Message(false, 5701, 0, $"Changed database context to '{Current}'.");
                    return Flow.Next;
                }
            case PredicateSetStatement ps:
                // Only NOCOUNT, FMTONLY and NO_BROWSETABLE change behaviour. Other predicate
                // options, such as XACT_ABORT, ANSI_NULLS or QUOTED_IDENTIFIER, are accepted and
                // have no effect, unlike in SQL Server.
                if (ps.Options.HasFlag(SetOptions.NoCount)) NoCount = ps.IsOn;
                if (ps.Options.HasFlag(SetOptions.FmtOnly)) FmtOnly = ps.IsOn;
                if (ps.Options.HasFlag(SetOptions.NoBrowsetable)) Browse = ps.IsOn;
                return Flow.Next;
            // SET ROWCOUNT and SET TEXTSIZE are ignored here. In SQL Server they cap the rows
            // affected or returned and the size of large text values.
            case SetStatisticsStatement or SetOnOffStatement or SetRowCountStatement or SetTextSizeStatement or SetErrorLevelStatement:
                return Flow.Next;
            case TruncateTableStatement tt:
                {
                    var tr = new Translator(this);
                    NonQuery("DELETE FROM " + tr.TableName(tt.TableName), sc);
                    return Flow.Next;
                }
            case DropTableStatement or DropViewStatement or DropIndexStatement:
                {
                    if (st is DropIndexStatement di)
                    {
                        foreach (var c in di.DropIndexClauses.OfType<DropIndexClause>())
                            NonQuery($"DROP INDEX IF EXISTS {Schema(c.Object)}{Translator.Quote(c.Object.BaseIdentifier.Value + "_" + c.Index.Value)}", sc);
                        return Flow.Next;
                    }
                    var tr = new Translator(this);
                    NonQuery(tr.Translate(st), sc);
                    return Flow.Next;
                }
            case MergeStatement me:
                Merge(me, sc);
                return Flow.Next;
            default:
                {
                    var tr = new Translator(this);
                    RowCount = NonQuery(tr.Translate(st), sc);
                    return Flow.Next;
                }
        }
    }

    readonly HashSet<string> SavePoints = new(StringComparer.OrdinalIgnoreCase);

    static string FormatMessage(string msg, object[] args)
    {
        if (msg == null) return "";
        int i = 0;
        return Regex.Replace(msg, @"%[-+ 0#]*\d*(\.\d+)?[dsiuxXo]", m => i < args.Length ? Conv.ToStr(args[i++]) : m.Value);
    }

    string Schema(SchemaObjectName n)
    {
        var db = n.DatabaseIdentifier?.Value ?? ContextCatalog;
        if (db == null || db.Equals(Current, StringComparison.OrdinalIgnoreCase)) return "";
        return Translator.Quote(Attach(db)) + ".";
    }
    string ModuleSchema(SchemaObjectName n)
    {
        var db = n.DatabaseIdentifier?.Value ?? ContextCatalog;
        if (db == null || db.Equals(Current, StringComparison.OrdinalIgnoreCase)) return "main";
        return Attach(db);
    }

    void SaveModule(SchemaObjectName name, string type, TSqlStatement st)
    {
        var text = new Translator(this).RawText(st);
        using var cmd = Conn.CreateCommand();
        cmd.CommandText = $"INSERT OR REPLACE INTO {Schema(name)}__tds_modules(name, type, definition) VALUES (@n, @t, @d)";
        cmd.Parameters.AddWithValue("@n", name.BaseIdentifier.Value);
        cmd.Parameters.AddWithValue("@t", type);
        cmd.Parameters.AddWithValue("@d", text);
        cmd.ExecuteNonQuery();
    }

    void DoneCount(Scope sc, int cmd, long count)
    {
        W.Done(DoneToken(sc), TdsWriter.DoneMore | (NoCount ? 0 : TdsWriter.DoneCount), cmd, NoCount ? 0 : count);
    }

    // ---- running SQLite ----
    SqliteCommand Command(string sql, Scope sc)
    {
        if (Program.Verbose) Console.Error.WriteLine($"[{Spid}]   sqlite: {sql}");
        var cmd = Conn.CreateCommand();
        cmd.CommandText = sql;
        cmd.CommandTimeout = 60;
        if (sc != null)
            foreach (var kv in sc.Vars)
            {
                var n = kv.Key.ToLowerInvariant();
                if (sql.Contains(n, StringComparison.Ordinal)) cmd.Parameters.AddWithValue(n, Conv.ToSqlite(kv.Value.Value));
            }
        return cmd;
    }

    public int NonQuery(string sql, Scope sc)
    {
        if (sql.StartsWith("CREATE", StringComparison.OrdinalIgnoreCase) || sql.StartsWith("ALTER", StringComparison.OrdinalIgnoreCase) || sql.StartsWith("DROP", StringComparison.OrdinalIgnoreCase)) declCache.Clear();
        using var cmd = Command(sql, sc);
        return cmd.ExecuteNonQuery();
    }

    public object Scalar(string sql, Scope sc)
    {
        using var cmd = Command(sql, sc);
        var v = cmd.ExecuteScalar();
        return v is DBNull ? null : v;
    }

    public object Eval(ScalarExpression e, Scope sc)
    {
        switch (e)
        {
            case null: return null;
            case NullLiteral: return null;
            case IntegerLiteral il when long.TryParse(il.Value, out var l): return l;
            case StringLiteral sl: return sl.Value;
            case VariableReference vr:
                if (sc.Vars.TryGetValue(vr.Name, out var v)) return v.Value;
                throw new TsqlError(137, $"Must declare the scalar variable \"{vr.Name}\".", 15);
            case UnaryExpression ue when ue.UnaryExpressionType == UnaryExpressionType.Negative && ue.Expression is IntegerLiteral il2:
                return -long.Parse(il2.Value);
        }
        var tr = new Translator(this);
        var sql = "SELECT " + tr.Translate(e);
        return Scalar(sql, sc);
    }

    public bool EvalPredicate(BooleanExpression p, Scope sc)
    {
        var tr = new Translator(this);
        var v = Scalar("SELECT CASE WHEN " + tr.Translate(p) + " THEN 1 ELSE 0 END", sc);
        return v is long l && l == 1;
    }

    public static object Coerce(object v, TdsType t)
    {
        if (v == null || v is DBNull || t == null) return v is DBNull ? null : v;
        switch (t.Kind)
        {
            case Kind.Int: return Conv.ToLong(v);
            case Kind.Bit: return Conv.ToBool(v);
            case Kind.Float: return Conv.ToDouble(v);
            case Kind.Decimal: case Kind.Money: return Math.Round(Conv.ToDecimal(v), t.Scale, MidpointRounding.AwayFromZero);
            case Kind.DateTime: case Kind.SmallDateTime: case Kind.Date: case Kind.DateTime2: case Kind.DateTimeOffset: return Conv.ToDateTime(v);
            case Kind.Guid: return Conv.ToGuid(v);
            case Kind.VarBinary: case Kind.Image: return v as byte[] ?? (object)Conv.ToStr(v);
            case Kind.Time: return v;
            default:
                {
                    var s = Conv.ToStr(v);
                    if (t.Size > 0 && s.Length > t.Size / 2) s = s.Substring(0, t.Size / 2);
                    return s;
                }
        }
    }

    void AssignSelect(SelectStatement sel, QuerySpecification qs, Scope sc)
    {
        var tr = new Translator(this);
        var sql = tr.Translate(sel);
        var targets = qs.SelectElements.Cast<SelectSetVariable>().ToList();
        foreach (var t in targets)
            if (!sc.Vars.ContainsKey(t.Variable.Name)) throw new TsqlError(137, $"Must declare the scalar variable \"{t.Variable.Name}\".", 15);
        using var cmd = Command(sql, sc);
        using var rd = cmd.ExecuteReader();
        long n = 0;
        var values = new object[targets.Count];
        while (rd.Read())
        {
            n++;
            for (int i = 0; i < targets.Count; i++) values[i] = rd.IsDBNull(i) ? null : rd.GetValue(i);
        }
        rd.Close();
        if (n > 0)
            for (int i = 0; i < targets.Count; i++)
            {
                var v = sc.Vars[targets[i].Variable.Name];
                var val = values[i];
                if (targets[i].AssignmentKind == AssignmentKind.AddEquals) val = Functions.Add(v.Value, val);
                v.Value = Coerce(val, v.Type);
            }
        RowCount = n;
    }

    sealed class Column
    {
        public string Name;
        public TdsType Type;
        public bool Nullable = true, Identity, Key, Expression = true;
        public string BaseTable, BaseColumn, BaseCatalog;
    }

    void Query(string sql, Scope sc, Dictionary<int, TdsType> hints, int curCmd = TdsWriter.CmdSelect, HashSet<int> unnamed = null)
    {
        var (cols, rows, affected) = Collect(sql, sc, hints);
        if (cols == null) { RowCount = affected; DoneCount(sc, curCmd, Math.Max(0, affected)); return; }
        if (unnamed != null) foreach (var i in unnamed) if (i < cols.Length) cols[i].Name = "";
        WriteResult(cols, rows, sc, curCmd);
    }

    (Column[] cols, List<object[]> rows, int affected) Collect(string sql, Scope sc, Dictionary<int, TdsType> hints)
    {
        using var cmd = Command(sql, sc);
        using var rd = cmd.ExecuteReader();
        int n = rd.FieldCount;
        if (n == 0) return (null, null, rd.RecordsAffected);
        var cols = new Column[n];
        DataTable schema = null;
        try { schema = rd.GetSchemaTable(); } catch { }
        for (int i = 0; i < n; i++)
        {
            var c = cols[i] = new Column { Name = rd.GetName(i) };
            var row = schema?.Rows.Count > i ? schema.Rows[i] : null;
            string baseCol = row?["BaseColumnName"] as string;
            if (!string.IsNullOrEmpty(baseCol))
            {
                c.Expression = false;
                c.BaseColumn = baseCol;
                c.BaseTable = row["BaseTableName"] as string;
                c.BaseCatalog = row["BaseCatalogName"] as string;
                c.Nullable = row["AllowDBNull"] is bool b ? b : true;
                c.Key = row["IsKey"] is bool k && k;
                c.Identity = row["IsAutoIncrement"] is bool ai && ai;
                var decl = DeclaredType(c.BaseCatalog, c.BaseTable, baseCol) ?? row["DataTypeName"] as string;
                if (c.Identity && string.Equals(decl, "INTEGER", StringComparison.OrdinalIgnoreCase)) decl = "int";
                c.Type = TdsType.FromDecl(decl);
                if (c.Identity) c.Nullable = false;
            }
            if (hints != null && hints.TryGetValue(i, out var h)) c.Type = h;
        }
        var rows = new List<object[]>();
        if (!FmtOnly)
            while (rd.Read())
            {
                var vals = new object[n];
                for (int i = 0; i < n; i++) vals[i] = rd.IsDBNull(i) ? null : rd.GetValue(i);
                rows.Add(vals);
            }
        rd.Close();
        return (cols, rows, rows.Count);
    }

    void WriteResult(Column[] cols, List<object[]> rows, Scope sc, int curCmd)
    {
        int n = cols.Length;
        for (int i = 0; i < n; i++)
        {
            if (cols[i].Type == null) cols[i].Type = Infer(rows, i);
            if (!cols[i].Nullable && cols[i].Type.CanBeFixed)
            {
                if (rows.All(r => r[i] != null)) cols[i].Type = cols[i].Type.AsFixed();
                else cols[i].Nullable = true;
            }
        }
        // COLMETADATA
        W.Byte(0x81); W.UShort(n);
        foreach (var c in cols)
        {
            W.Int(0);
            int flags = (c.Nullable ? 1 : 0) | (c.Expression || c.Identity ? 0 : 0x08) | (c.Identity ? 0x10 : 0);
            W.UShort(flags);
            c.Type.WriteInfo(W);
            W.BVarChar(c.Name);
        }
        if (Browse) BrowseInfo(cols);
        foreach (var r in rows)
        {
            W.Byte(0xD1);
            for (int i = 0; i < n; i++) cols[i].Type.WriteValue(W, r[i]);
        }
        RowCount = rows.Count;
        DoneCount(sc, curCmd, rows.Count);
    }

    readonly Dictionary<string, Dictionary<string, string>> declCache = new(StringComparer.OrdinalIgnoreCase);

    // the column's type as declared in CREATE TABLE (SQLite keeps the text, e.g. "nvarchar(50)")
    public string DeclaredType(string catalog, string table, string col)
    {
        if (table == null) return null;
        var schema = string.IsNullOrEmpty(catalog) ? "main" : catalog;
        var key = schema + "." + table;
        if (!declCache.TryGetValue(key, out var map))
        {
            map = new(StringComparer.OrdinalIgnoreCase);
            try
            {
                using var cmd = Conn.CreateCommand();
                cmd.CommandText = $"PRAGMA \"{schema}\".table_info(\"{table.Replace("\"", "\"\"")}\")";
                using var rd = cmd.ExecuteReader();
                while (rd.Read()) map[rd.GetString(1)] = rd.IsDBNull(2) ? null : rd.GetString(2);
            }
            catch { }
            try
            {
                // an identity column is INTEGER in SQLite: its T-SQL type (int, bigint) is kept in __tds_coltypes
                using var cmd = Conn.CreateCommand();
                cmd.CommandText = $"SELECT col, decl FROM \"{schema}\".__tds_coltypes WHERE tbl = @t";
                cmd.Parameters.AddWithValue("@t", table);
                using var rd = cmd.ExecuteReader();
                while (rd.Read()) if (map.ContainsKey(rd.GetString(0))) map[rd.GetString(0)] = rd.GetString(1);
            }
            catch { }
            declCache[key] = map;
        }
        return map.TryGetValue(col, out var d) && !string.IsNullOrEmpty(d) ? d : null;
    }

    void BrowseInfo(Column[] cols)
    {
        var tables = new List<(string cat, string tbl)>();
        foreach (var c in cols)
            if (!c.Expression && c.BaseTable != null && !tables.Contains((c.BaseCatalog, c.BaseTable))) tables.Add((c.BaseCatalog, c.BaseTable));
        W.Sized(0xA4, t =>
        {
            foreach (var (cat, tbl) in tables)
            {
                if (string.IsNullOrEmpty(cat) || cat == "main") { t.Byte(1); t.UsVarChar(tbl); }
                else { t.Byte(3); t.UsVarChar(cat); t.UsVarChar("dbo"); t.UsVarChar(tbl); }
            }
        });
        W.Sized(0xA5, t =>
        {
            for (int i = 0; i < cols.Length; i++)
            {
                var c = cols[i];
                t.Byte(i + 1);
                if (c.Expression) { t.Byte(0); t.Byte(0x04); continue; }
                t.Byte(tables.IndexOf((c.BaseCatalog, c.BaseTable)) + 1);
                bool diff = !string.Equals(c.Name, c.BaseColumn, StringComparison.Ordinal);
                t.Byte((c.Key ? 0x08 : 0) | (diff ? 0x20 : 0));
                if (diff) t.BVarChar(c.BaseColumn);
            }
        });
    }

    static TdsType Infer(List<object[]> rows, int i)
    {
        bool anyLong = false, anyDouble = false, anyString = false, anyBytes = false, big = false;
        int maxLen = 0;
        foreach (var r in rows)
        {
            switch (r[i])
            {
                case null: break;
                case long l: anyLong = true; if (l > int.MaxValue || l < int.MinValue) big = true; break;
                case double: anyDouble = true; break;
                case byte[]: anyBytes = true; break;
                default: anyString = true; maxLen = Math.Max(maxLen, Conv.ToStr(r[i]).Length); break;
            }
        }
        if (anyString && !anyLong && !anyDouble && !anyBytes && rows.All(r => r[i] == null || r[i] is string sv && sv.Length == 23 && sv[4] == '-' && sv[10] == ' ' && sv[19] == '.'))
            return TdsType.FromDecl("datetime");
        if (anyString) return TdsType.NVarChar(maxLen > 4000 ? -1 : 4000);
        if (anyBytes) return new TdsType { Kind = Kind.VarBinary, Size = -1 };
        if (anyDouble) return new TdsType { Kind = Kind.Float, Size = 8 };
        if (anyLong) return TdsType.Int(big ? 8 : 4);
        return TdsType.Int(4);
    }

    // ---- RPC and procedures ----
    void RunRpc(string proc, int procId, List<RpcParam> pars)
    {
        var sc = new Scope { InProc = true };
        object status = 0L;
        List<(int ord, RpcParam p, object value)> outs = new();
        try
        {
            string name = proc?.ToLowerInvariant() switch { null => null, var x => x.Replace("[", "").Replace("]", "") };
            if (procId == 10 || name == "sp_executesql" || name?.EndsWith(".sp_executesql") == true)
            {
                var stmt = Conv.ToStr(pars.ElementAtOrDefault(0)?.Value) ?? "";
                foreach (var p in pars.Skip(2))
                    sc.Vars[p.Name] = new Var { Type = p.Type, Value = p.Value };
                RunBatchInner(stmt, sc);
                for (int i = 2; i < pars.Count; i++)
                    if (pars[i].Output) outs.Add((i, pars[i], sc.Vars[pars[i].Name].Value));
            }
            else if (procId is 11 or 13 || name is "sp_prepare" or "sp_prepexec")
            {
                int handle = prepared.Count + 1;
                var stmt = Conv.ToStr(pars[2].Value) ?? "";
                prepared[handle] = stmt;
                outs.Add((0, pars[0], (long)handle));
                if (procId == 13 || name == "sp_prepexec")
                {
                    foreach (var p in pars.Skip(3)) sc.Vars[p.Name] = new Var { Type = p.Type, Value = p.Value };
                    RunBatchInner(stmt, sc);
                    for (int i = 3; i < pars.Count; i++)
                        if (pars[i].Output) outs.Add((i, pars[i], sc.Vars[pars[i].Name].Value));
                }
            }
            else if (procId == 12 || name == "sp_execute")
            {
                if (!prepared.TryGetValue((int)Conv.ToLong(pars[0].Value), out var stmt)) throw new TsqlError(8179, "Could not find prepared statement with handle " + pars[0].Value + ".");
                foreach (var p in pars.Skip(1)) sc.Vars[p.Name] = new Var { Type = p.Type, Value = p.Value };
                RunBatchInner(stmt, sc);
                for (int i = 1; i < pars.Count; i++)
                    if (pars[i].Output) outs.Add((i, pars[i], sc.Vars[pars[i].Name].Value));
            }
            else if (procId == 15 || name is "sp_unprepare" or "sp_reset_connection") { }
            else
            {
                var args = pars.Select(p => (p.Name, p.Value, p.Output)).ToList();
                var result = CallProc(proc, args, sc);
                status = result.status;
                for (int i = 0; i < pars.Count; i++)
                    if (pars[i].Output && result.outs.TryGetValue(i, out var ov)) outs.Add((i, pars[i], ov));
            }
        }
        catch (Exception e)
        {
            var te = ToTsql(e);
            LastError = te.Number;
            W.Message(true, te.Number, te.Class, te.Message, proc ?? "");
            W.Done(0xFF, TdsWriter.DoneError | TdsWriter.DoneMore, 0, 0);
        }
        W.Byte(0x79); W.Int((int)Conv.ToLong(status ?? 0L));
        foreach (var (ord, p, value) in outs)
        {
            var t = OutType(p.Type);
            W.Byte(0xAC); W.UShort(ord); W.BVarChar(p.Name); W.Byte(1); W.Int(0); W.UShort(1);
            t.WriteInfo(W); t.WriteValue(W, value);
        }
        W.Done(0xFE, 0, 0, 0);
    }

    readonly Dictionary<int, string> prepared = new();

    // MERGE T USING (VALUES ...) AS i (...) ON 1=0 WHEN NOT MATCHED THEN INSERT ... [OUTPUT ...]: the shape EF Core's
    // batched inserts send; each source row becomes an INSERT (RETURNING the OUTPUT columns)
    void Merge(MergeStatement st, Scope sc)
    {
        var ms = st.MergeSpecification;
        // SQL Server's MERGE supports matched and not-matched actions, deletes and any table
        // source. Here only a single WHEN NOT MATCHED THEN INSERT over an inline VALUES source
        // into a named table runs; every other shape fails with error 40000.
        if (ms.TableReference is not InlineDerivedTable src || ms.ActionClauses.Count != 1 || ms.ActionClauses[0].Condition != MergeCondition.NotMatched
            || ms.ActionClauses[0].Action is not InsertMergeAction ins || ms.Target is not NamedTableReference target)
            throw new TsqlError(40000, "Only MERGE ... WHEN NOT MATCHED THEN INSERT with a VALUES source is supported by the stand-in.");
        if (FmtOnly) return;
        var tr = new Translator(this) { SubstAlias = src.Alias.Value };
        tr.Prepare(st);
        var srcCols = src.Columns.Select(c => c.Value).ToList();
        var insCols = string.Join(", ", ins.Columns.Select(c => Translator.Quote(c.MultiPartIdentifier.Identifiers.Last().Value)));
        var values = (ins.Source as ValuesInsertSource)?.RowValues.FirstOrDefault()?.ColumnValues;
        var output = ms.OutputClause?.SelectColumns ?? ms.OutputIntoClause?.SelectColumns;
        Column[] cols = null;
        var rows = new List<object[]>();
        long count = 0;
        foreach (var row in src.RowValues)
        {
            tr.SubstRow = new Dictionary<string, ScalarExpression>(StringComparer.OrdinalIgnoreCase);
            for (int k = 0; k < srcCols.Count && k < row.ColumnValues.Count; k++) tr.SubstRow[srcCols[k]] = row.ColumnValues[k];
            var sql = "INSERT INTO " + tr.TableName(target.SchemaObject) + (values == null ? " DEFAULT VALUES" : " (" + insCols + ") VALUES (" + string.Join(", ", values.Select(tr.Render)) + ")");
            if (output == null) { count += NonQuery(sql, sc); continue; }
            sql += " RETURNING " + string.Join(", ", output.Select(c => Regex.Replace(tr.Render(c), "^\\s*\"?(inserted|deleted)\"?\\.", "", RegexOptions.IgnoreCase)));
            var (cs, rs, _) = Collect(sql, sc, null);
            cols ??= cs;
            rows.AddRange(rs);
            count++;
        }
        RowCount = count;
        if (ms.OutputIntoClause is OutputIntoClause oi)
        {
            var into = oi.IntoTable switch
            {
                VariableTableReference v => "temp." + Translator.Quote(v.Variable.Name.ToLowerInvariant()),
                NamedTableReference n => tr.TableName(n.SchemaObject),
                _ => throw new TsqlError(40000, "This OUTPUT INTO target is not supported by the stand-in.")
            };
            var intoCols = oi.IntoTableColumns.Count > 0 ? " (" + string.Join(", ", oi.IntoTableColumns.Select(c => Translator.Quote(c.MultiPartIdentifier.Identifiers.Last().Value))) + ")" : "";
            foreach (var r in rows)
            {
                using var cmd = Conn.CreateCommand();
                cmd.CommandText = $"INSERT INTO {into}{intoCols} VALUES ({string.Join(", ", r.Select((_, k) => "@o" + k))})";
                for (int k = 0; k < r.Length; k++) cmd.Parameters.AddWithValue("@o" + k, r[k] ?? DBNull.Value);
                cmd.ExecuteNonQuery();
            }
            DoneCount(sc, TdsWriter.CmdInsert, count);
        }
        else if (cols != null) WriteResult(cols, rows, sc, TdsWriter.CmdInsert);
        else DoneCount(sc, TdsWriter.CmdInsert, count);
    }

    void TempView(CreateViewStatement cv, string catalog)
    {
        var saved = ContextCatalog;
        ContextCatalog = catalog;
        try
        {
            var body = new Translator(this).Translate(cv.SelectStatement);
            NonQuery($"CREATE TEMP VIEW IF NOT EXISTS {Translator.Quote(cv.SchemaObjectName.BaseIdentifier.Value)} AS {body}", null);
        }
        finally { ContextCatalog = saved; }
    }

    public void LoadTempViews()
    {
        foreach (var schema in new[] { "main" }.Concat(attached))
        {
            var defs = new List<string>();
            try
            {
                using var cmd = Conn.CreateCommand();
                cmd.CommandText = $"SELECT definition FROM \"{schema}\".__tds_modules WHERE type = 'V'";
                using var rd = cmd.ExecuteReader();
                while (rd.Read()) defs.Add(rd.GetString(0));
            }
            catch { continue; }
            foreach (var d in defs)
                try
                {
                    var script = Parse(d, out var errors);
                    if (errors.Count == 0 && script.Batches[0].Statements[0] is CreateViewStatement cv) TempView(cv, schema == "main" ? Current : schema);
                }
                catch (Exception e) { Console.Error.WriteLine("temp view: " + e.Message); }
        }
    }

    static TdsType OutType(TdsType t) => t.Kind switch
    {
        Kind.VarChar or Kind.Text or Kind.NText or Kind.Xml => new TdsType { Kind = Kind.NVarChar, Size = t.Size < 0 || t.Size > 8000 ? -1 : Math.Max(2, t.Size * 2 > 8000 ? -1 : t.Size * 2) },
        Kind.NVarChar => new TdsType { Kind = Kind.NVarChar, Size = t.Size },
        Kind.Money => new TdsType { Kind = Kind.Decimal, Precision = 19, Scale = 4, Size = 17 },
        Kind.SmallDateTime => new TdsType { Kind = Kind.DateTime, Size = 8 },
        Kind.DateTimeOffset => new TdsType { Kind = Kind.DateTime2, Size = 8, Scale = 7 },
        Kind.Image => new TdsType { Kind = Kind.VarBinary, Size = -1 },
        Kind.Decimal => new TdsType { Kind = Kind.Decimal, Precision = t.Precision, Scale = t.Scale, Size = 17 },
        Kind.Time => new TdsType { Kind = Kind.Time, Size = 5, Scale = 7 },
        Kind.DateTime2 => new TdsType { Kind = Kind.DateTime2, Size = 8, Scale = 7 },
        _ => t
    };

    void RunBatchInner(string sql, Scope sc)
    {
        var script = Parse(sql, out var errors);
        if (errors.Count > 0) throw new TsqlError(102, $"Incorrect syntax near '{NearText(sql, errors[0])}'. ({errors[0].Message})", 15);
        foreach (var b in script.Batches)
            if (ExecList(b.Statements, sc) == Flow.Return) break;
    }

    static readonly Dictionary<string, TSqlStatement> parsedModules = new();

    public TSqlStatement LoadModule(string fullName, out string catalog)
    {
        var parts = fullName.Replace("[", "").Replace("]", "").Split('.');
        var name = parts[^1];
        var db = parts.Length >= 3 ? parts[^3] : ContextCatalog;
        if (string.IsNullOrEmpty(db)) db = null;
        var schema = db == null || db.Equals(Current, StringComparison.OrdinalIgnoreCase) ? "main" : Attach(db);
        catalog = schema == "main" ? null : schema;
        using var cmd = Conn.CreateCommand();
        cmd.CommandText = $"SELECT definition FROM \"{schema}\".__tds_modules WHERE name = @n";
        cmd.Parameters.AddWithValue("@n", name);
        var text = cmd.ExecuteScalar() as string;
        if (text == null) return null;
        lock (parsedModules)
        {
            if (parsedModules.TryGetValue(text, out var st)) return st;
            var script = Parse(text, out var errors);
            if (errors.Count > 0) throw new TsqlError(102, $"Module '{name}' does not parse: {errors[0].Message}", 15);
            st = script.Batches[0].Statements[0];
            parsedModules[text] = st;
            return st;
        }
    }

    public (object status, Dictionary<int, object> outs) CallProc(string fullName, List<(string name, object value, bool output)> args, Scope outer)
    {
        var st = LoadModule(fullName, out var catalog);
        var pname = fullName.Split('.')[^1].Trim('[', ']');
        if (st is not ProcedureStatementBody body)
        {
            // A missing procedure whose name starts with sp_ returns status 0 with no output
            // values. SQL Server raises error 2812 for it, as this code does for other names.
            if (pname.StartsWith("sp_", StringComparison.OrdinalIgnoreCase)) return (0L, new());
            throw new TsqlError(2812, $"Could not find stored procedure '{fullName}'.");
        }
        var sc = new Scope { InProc = true };
        var map = new Dictionary<int, object>();
        var outMap = new List<(int argIndex, string param)>();
        for (int i = 0; i < body.Parameters.Count; i++)
        {
            var p = body.Parameters[i];
            var type = TdsType.FromDecl(new Translator(this).RawText(p.DataType)) ?? TdsType.NVarChar(4000);
            int ai = args.FindIndex(a => a.name != null && a.name.Length > 0 && a.name.Equals(p.VariableName.Value, StringComparison.OrdinalIgnoreCase));
            if (ai < 0 && i < args.Count && string.IsNullOrEmpty(args[i].name)) ai = i;
            object value;
            if (ai >= 0) value = args[ai].value;
            else if (p.Value != null) value = Eval(p.Value, sc);
            else throw new TsqlError(201, $"Procedure or function '{pname}' expects parameter '{p.VariableName.Value}', which was not supplied.");
            sc.Vars[p.VariableName.Value] = new Var { Type = type, Value = Coerce(value, type) };
            if (ai >= 0 && args[ai].output) outMap.Add((ai, p.VariableName.Value));
        }
        var saved = ContextCatalog;
        ContextCatalog = catalog ?? saved;
        bool savedNoCount = NoCount;
        try { ExecList(body.StatementList.Statements, sc); }
        finally { ContextCatalog = saved; NoCount = savedNoCount; }
        foreach (var (ai, pn) in outMap) map[ai] = sc.Vars[pn].Value;
        return (sc.Return ?? 0L, map);
    }

    void ExecProcStatement(ExecuteStatement ex, Scope sc)
    {
        var spec = ex.ExecuteSpecification;
        if (spec.ExecutableEntity is ExecutableStringList esl)
        {
            var sql = string.Concat(esl.Strings.Select(s => Conv.ToStr(Eval(s, sc))));
            RunBatchInner(sql, new Scope { InProc = true });
            return;
        }
        var pr = (ExecutableProcedureReference)spec.ExecutableEntity;
        var name = pr.ProcedureReference?.ProcedureReference?.Name;
        string fullName = name != null ? string.Join(".", name.Identifiers.Select(i => i.Value)) : Conv.ToStr(sc.Vars[pr.ProcedureReference.ProcedureVariable.Name].Value);
        var args = new List<(string, object, bool)>();
        foreach (var p in pr.Parameters)
        {
            object v = p.ParameterValue is ColumnReferenceExpression cr && cr.MultiPartIdentifier?.Count == 1 ? cr.MultiPartIdentifier.Identifiers[0].Value : Eval(p.ParameterValue, sc);
            args.Add((p.Variable?.Name, v, p.IsOutput));
        }
        if (fullName.Split('.')[^1].Equals("sp_executesql", StringComparison.OrdinalIgnoreCase))
        {
            var inner = new Scope { InProc = true };
            var decl = args.Count > 1 ? Conv.ToStr(args[1].Item2) : null;
            var declared = decl == null ? new List<(string, TdsType)>() : ParseParamDecl(decl);
            for (int i = 2; i < args.Count; i++)
            {
                var pn = args[i].Item1 ?? declared.ElementAtOrDefault(i - 2).Item1;
                var t = declared.FirstOrDefault(x => x.Item1.Equals(pn, StringComparison.OrdinalIgnoreCase)).Item2;
                inner.Vars[pn] = new Var { Type = t, Value = Coerce(args[i].Item2, t) };
            }
            RunBatchInner(Conv.ToStr(args[0].Item2), inner);
            for (int i = 2; i < args.Count; i++)
                if (args[i].Item3 && pr.Parameters[i].ParameterValue is VariableReference vr) sc.Vars[vr.Name].Value = inner.Vars[args[i].Item1 ?? declared[i - 2].Item1].Value;
            return;
        }
        var r = CallProc(fullName, args, sc);
        foreach (var kv in r.outs)
            if (pr.Parameters[kv.Key].ParameterValue is VariableReference vr && sc.Vars.TryGetValue(vr.Name, out var target))
                target.Value = Coerce(kv.Value, target.Type);
        if (ex.ExecuteSpecification.Variable != null && sc.Vars.TryGetValue(ex.ExecuteSpecification.Variable.Name, out var rv))
            rv.Value = Coerce(r.status, rv.Type);
    }

    static List<(string, TdsType)> ParseParamDecl(string decl)
    {
        var list = new List<(string, TdsType)>();
        foreach (Match m in Regex.Matches(decl, @"(@\w+)\s+([\w\.\[\]]+(\s*\([^)]*\))?)"))
            list.Add((m.Groups[1].Value, TdsType.FromDecl(m.Groups[2].Value)));
        return list;
    }
}

sealed partial class Session
{
    public static string BatchText(TSqlBatch b)
    {
        var sb = new System.Text.StringBuilder();
        for (int i = b.FirstTokenIndex; i <= b.LastTokenIndex; i++) sb.Append(b.ScriptTokenStream[i].Text);
        return sb.ToString();
    }

    // the text of the first ERROR token in a written reply (used when a schema file runs)
    public static string FirstError(byte[] d)
    {
        for (int i = 0; i + 3 < d.Length; i++)
        {
            if (d[i] != 0xAA) continue;
            try
            {
                int len = BitConverter.ToUInt16(d, i + 1);
                int n = BitConverter.ToUInt16(d, i + 9);
                if (i + 11 + n * 2 <= d.Length && len > 8) return System.Text.Encoding.Unicode.GetString(d, i + 11, n * 2);
            }
            catch { }
        }
        return null;
    }
}

sealed partial class Session
{
    public TsqlError Caught => lastCaught;
    TsqlError lastCaught;

    public void ExecBody(IList<TSqlStatement> list, Scope sc) { if (list != null) ExecList(list, sc); }

    public object ObjectId(string name)
    {
        var parts = name.Replace("[", "").Replace("]", "").Split('.');
        var n = parts[^1];
        var db = parts.Length >= 3 && parts[^3].Length > 0 ? parts[^3] : null;
        if (n.StartsWith("#") || (db ?? "").Equals("tempdb", StringComparison.OrdinalIgnoreCase)) { db = null; }
        var schema = db == null ? (n.StartsWith("#") ? "temp" : "main") : Attach(db);
        using var cmd = Conn.CreateCommand();
        // The returned id is a SQLite rowid, or a stored module's rowid plus 1000000. It is not a
        // SQL Server object id, so it only compares with other ids from this method on the same
        // catalog.
        cmd.CommandText = $"SELECT rowid FROM \"{schema}\".sqlite_master WHERE name = @n COLLATE NOCASE UNION ALL SELECT 1000000 + rowid FROM \"{schema}\".__tds_modules WHERE name = @n";
        cmd.Parameters.AddWithValue("@n", n);
        try { var v = cmd.ExecuteScalar(); return v is DBNull ? null : v; } catch { return null; }
    }
}
