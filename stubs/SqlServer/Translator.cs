// SQL Server stand-in: renders one T-SQL statement or expression (ScriptDom tree) as SQLite SQL.
using System.Text;
using Microsoft.SqlServer.TransactSql.ScriptDom;

namespace SqlServerStandIn;

sealed class Translator : TSqlFragmentVisitor
{
    readonly Session s;
    IList<TSqlParserToken> toks;
    readonly Dictionary<int, List<Repl>> repls = new();
    readonly HashSet<Repl> active = new();
    public readonly Dictionary<int, TdsType> Hints = new();   // result column types known from the select list
    public readonly HashSet<int> Unnamed = new();              // select-list expressions with no name (SQL Server sends "")

    sealed class Repl { public int Start, End; public Func<string> Gen; }

    public Translator(Session session) { s = session; }

    public string Translate(TSqlFragment f)
    {
        toks = f.ScriptTokenStream;
        f.Accept(this);
        int last = f.LastTokenIndex;
        while (last > f.FirstTokenIndex && (toks[last].TokenType == TSqlTokenType.Semicolon || toks[last].TokenType == TSqlTokenType.WhiteSpace)) last--;
        return Render(f.FirstTokenIndex, last);
    }

    void Add(int start, int end, Func<string> gen)
    {
        if (start < 0 || end < start) return;
        if (!repls.TryGetValue(start, out var l)) repls[start] = l = new List<Repl>();
        l.Add(new Repl { Start = start, End = end, Gen = gen });
    }
    void Add(TSqlFragment f, Func<string> gen) => Add(f.FirstTokenIndex, f.LastTokenIndex, gen);

    public string Render(TSqlFragment f) => f == null ? "" : Render(f.FirstTokenIndex, f.LastTokenIndex);

    public string Render(int a, int b)
    {
        var sb = new StringBuilder();
        for (int i = a; i <= b; i++)
        {
            Repl pick = null;
            if (repls.TryGetValue(i, out var l))
                foreach (var r in l)
                    if (!active.Contains(r) && r.End <= b && (pick == null || r.End > pick.End)) pick = r;
            if (pick != null)
            {
                active.Add(pick);
                try { sb.Append(pick.Gen()); } finally { active.Remove(pick); }
                i = pick.End;
                continue;
            }
            var text = TokenText(i);
            // T-SQL splits "283AND" into a number and a keyword: keep them apart for SQLite
            if (sb.Length > 0 && text.Length > 0 && char.IsLetterOrDigit(sb[sb.Length - 1]) && char.IsLetterOrDigit(text[0])) sb.Append(' ');
            sb.Append(text);
        }
        return sb.ToString();
    }

    public static string Quote(string name) => "\"" + name.Replace("\"", "\"\"") + "\"";

    string TokenText(int i)
    {
        var t = toks[i];
        switch (t.TokenType)
        {
            case TSqlTokenType.QuotedIdentifier:
                if (t.Text.StartsWith("[")) return Quote(t.Text.Substring(1, t.Text.Length - 2).Replace("]]", "]"));
                return t.Text;
            case TSqlTokenType.UnicodeStringLiteral: return t.Text.Substring(1);
            case TSqlTokenType.Variable: return t.Text.ToLowerInvariant();
            case TSqlTokenType.SingleLineComment: case TSqlTokenType.MultilineComment: return " ";
            case TSqlTokenType.HexLiteral: return t.Text.Length <= 2 ? "X''" : "X'" + t.Text.Substring(2) + "'";
            case TSqlTokenType.Identifier:
                if (t.Text.StartsWith("#")) return Quote(t.Text);
                // Any collation named after COLLATE becomes the one TSQL collation, so a
                // case-sensitive or accent-sensitive collation named in the query is not honoured.
                // SQL Server compares by the collation given.
                if (PrevSignificant(i) is int p && toks[p].TokenType == TSqlTokenType.Collate) return "TSQL";
                return t.Text;
        }
        return t.Text;
    }

    int? PrevSignificant(int i)
    {
        for (int j = i - 1; j >= 0; j--)
            if (toks[j].TokenType is not (TSqlTokenType.WhiteSpace or TSqlTokenType.SingleLineComment or TSqlTokenType.MultilineComment)) return j;
        return null;
    }
    int NextSignificant(int i)
    {
        for (int j = i + 1; j < toks.Count; j++)
            if (toks[j].TokenType is not (TSqlTokenType.WhiteSpace or TSqlTokenType.SingleLineComment or TSqlTokenType.MultilineComment)) return j;
        return -1;
    }

    public string RawText(TSqlFragment f)
    {
        var sb = new StringBuilder();
        for (int i = f.FirstTokenIndex; i <= f.LastTokenIndex; i++) sb.Append(f.ScriptTokenStream[i].Text);
        return sb.ToString();
    }

    // ---- names ----
    public string TableName(SchemaObjectName n)
    {
        var name = n.BaseIdentifier.Value;
        if (name.StartsWith("#")) return Quote(name);
        var sch = n.SchemaIdentifier?.Value;
        if (sch != null && (sch.Equals("sys", StringComparison.OrdinalIgnoreCase) || sch.Equals("INFORMATION_SCHEMA", StringComparison.OrdinalIgnoreCase)))
            return Quote(sch.ToLowerInvariant() + "_" + name.ToLowerInvariant()); // catalog views: TEMP views made by Session.CatalogViews
        var db = n.DatabaseIdentifier?.Value;
        if (string.IsNullOrEmpty(db) || db.Equals("tempdb", StringComparison.OrdinalIgnoreCase)) db = s.ContextCatalog;
        if (db != null && !db.Equals(s.Current, StringComparison.OrdinalIgnoreCase))
            return Quote(s.Attach(db)) + "." + Quote(name);
        return Quote(name);
    }

    public override void Visit(SchemaObjectName node) => Add(node, () => TableName(node));

    public override void Visit(NamedTableReference node)
    {
        Add(node, () => TableName(node.SchemaObject) + (node.Alias != null ? " AS " + Quote(node.Alias.Value) : ""));
    }

    public string SubstAlias;                              // MERGE source alias whose columns take the current row's values
    public Dictionary<string, ScalarExpression> SubstRow;

    public override void Visit(VariableTableReference node)
        => Add(node, () => "temp." + Quote(node.Variable.Name.ToLowerInvariant()) + (node.Alias != null ? " AS " + Quote(node.Alias.Value) : ""));

    public override void Visit(ColumnReferenceExpression node)
    {
        var ids = node.MultiPartIdentifier?.Identifiers;
        if (SubstAlias != null && ids != null && ids.Count == 2 && ids[0].Value.Equals(SubstAlias, StringComparison.OrdinalIgnoreCase))
        {
            var col = ids[1].Value;
            Add(node, () => SubstRow != null && SubstRow.TryGetValue(col, out var e) ? "(" + Render(e) + ")" : "NULL");
            return;
        }
        if (ids != null && ids.Count >= 3)
            Add(node, () => Quote(ids[ids.Count - 2].Value) + "." + Quote(ids[ids.Count - 1].Value));
    }

    // dbo.Tabella.* -> Tabella.*
    public override void Visit(SelectStarExpression node)
    {
        var ids = node.Qualifier?.Identifiers;
        if (ids != null && ids.Count >= 2)
            Add(node, () => Quote(ids[ids.Count - 1].Value) + ".*");
    }

    public override void Visit(AssignmentSetClause node)
    {
        var ids = node.Column?.MultiPartIdentifier?.Identifiers;
        if (ids != null && ids.Count >= 2) Add(node.Column, () => Quote(ids[ids.Count - 1].Value));
    }

    public override void Visit(GlobalVariableExpression node)
    {
        // Several values are fixed here, unlike SQL Server. @@FETCH_STATUS is always -1, even
        // after a successful FETCH where SQL Server gives 0. @@DATEFIRST is always 7, whatever SET
        // DATEFIRST says. Any global variable not listed gives NULL. @@IDENTITY uses
        // last_insert_rowid(), which gives 0, not NULL, before any insert.
        Add(node, () => node.Name.ToUpperInvariant() switch
        {
            "@@ROWCOUNT" => s.RowCount.ToString(),
            "@@IDENTITY" => "last_insert_rowid()",
            "@@TRANCOUNT" => s.TranCount.ToString(),
            "@@ERROR" => s.LastError.ToString(),
            "@@SPID" => s.Spid.ToString(),
            "@@FETCH_STATUS" => "-1",
            "@@DATEFIRST" => "7",
            "@@SERVERNAME" or "@@SERVICENAME" => "'STANDIN'",
            "@@VERSION" => "'Microsoft SQL Server stand-in (SQLite)'",
            _ => "NULL"
        });
    }

    // ---- functions ----
    static readonly HashSet<string> DatePartFns = new(StringComparer.OrdinalIgnoreCase) { "DATEADD", "DATEDIFF", "DATEPART", "DATENAME", "DATEDIFF_BIG" };
    static readonly HashSet<string> Custom = new(StringComparer.OrdinalIgnoreCase)
    {
        "LEN", "CHARINDEX", "NEWID", "LEFT", "RIGHT", "CONCAT", "STR", "SPACE", "REPLICATE", "ISNUMERIC", "FLOOR", "CEILING", "POWER",
        "SQRT", "SIGN", "EOMONTH", "DATEFROMPARTS", "DB_NAME", "SUSER_SNAME", "SUSER_NAME", "USER_NAME", "HOST_NAME", "APP_NAME", "OBJECT_ID",
        "ERROR_MESSAGE", "ERROR_NUMBER", "ERROR_SEVERITY", "ERROR_STATE", "ERROR_LINE", "ERROR_PROCEDURE", "FORMAT", "YEAR", "MONTH", "DAY",
        "REVERSE", "STUFF", "PATINDEX", "SQUARE", "LOG", "LOG10", "EXP", "PI", "RAND", "ISDATE", "ASCII", "UNICODE", "NCHAR", "CHAR", "CHECKSUM",
        "QUOTENAME", "STRING_ESCAPE", "DAY", "SYSDATETIMEOFFSET", "DATETIMEFROMPARTS", "TRANSLATE", "ROUND"
    };

    public override void Visit(FunctionCall node)
    {
        var name = node.FunctionName.Value.ToUpperInvariant();
        string mapped;
        switch (name)
        {
            case "ISNULL": mapped = "ifnull"; break;
            case "GETDATE": case "SYSDATETIME": case "CURRENT_TIMESTAMP":
                Add(node, () => "strftime('%Y-%m-%d %H:%M:%f','now','localtime')"); return;
            case "GETUTCDATE": case "SYSUTCDATETIME":
                Add(node, () => "strftime('%Y-%m-%d %H:%M:%f','now')"); return;
            // SQL Server's SCOPE_IDENTITY is limited to the current scope and gives NULL when
            // nothing was inserted. last_insert_rowid() covers the whole connection, including
            // rows that triggers insert, and gives 0 in that case.
            case "SCOPE_IDENTITY": Add(node, () => "last_insert_rowid()"); return;
            case "IDENT_CURRENT":
                if (node.Parameters.Count == 1 && node.Parameters[0] is StringLiteral tl)
                {
                    var tname = tl.Value.Split('.').Last().Trim('[', ']');
                    Add(node, () => "(SELECT seq FROM sqlite_sequence WHERE name = '" + tname.Replace("'", "''") + "' COLLATE NOCASE)");
                }
                else Add(node, () => "last_insert_rowid()");
                return;
            case "SUBSTRING": mapped = "substr"; break;
            // SQLite's length counts characters in text, while SQL Server's DATALENGTH counts
            // bytes. So DATALENGTH(N'ab') gives 2 here and 4 in SQL Server.
            case "DATALENGTH": mapped = "length"; break;
            case "COUNT_BIG": mapped = "count"; break;
            case "ATN2": mapped = "tsql_atn2"; break;
            default:
                if (DatePartFns.Contains(name))
                {
                    mapped = "tsql_" + name.ToLowerInvariant();
                    if (node.Parameters.Count > 0)
                    {
                        var p0 = node.Parameters[0];
                        Add(p0, () => "'" + RawText(p0).Trim().Trim('[', ']', '\'').ToLowerInvariant() + "'");
                    }
                }
                else if (Custom.Contains(name)) mapped = "tsql_" + name.ToLowerInvariant();
                else mapped = node.CallTarget != null ? node.FunctionName.Value : null;
                break;
        }
        if (mapped != null)
        {
            int start = node.CallTarget?.FirstTokenIndex ?? node.FunctionName.FirstTokenIndex;
            Add(start, node.FunctionName.LastTokenIndex, () => mapped);
        }
    }

    public override void Visit(LeftFunctionCall node) => Add(node, () => "tsql_left(" + string.Join(", ", node.Parameters.Select(Render)) + ")");
    public override void Visit(RightFunctionCall node) => Add(node, () => "tsql_right(" + string.Join(", ", node.Parameters.Select(Render)) + ")");

    public override void Visit(ConvertCall node) => Add(node, () => $"tsql_convert('{RawText(node.DataType)}', {Render(node.Parameter)}, {(node.Style != null ? Render(node.Style) : "NULL")})");
    public override void Visit(TryConvertCall node) => Add(node, () => $"tsql_try_convert('{RawText(node.DataType)}', {Render(node.Parameter)}, {(node.Style != null ? Render(node.Style) : "NULL")})");
    public override void Visit(CastCall node) => Add(node, () => $"tsql_convert('{RawText(node.DataType)}', {Render(node.Parameter)}, NULL)");
    public override void Visit(TryCastCall node) => Add(node, () => $"tsql_try_convert('{RawText(node.DataType)}', {Render(node.Parameter)}, NULL)");
    public override void Visit(IIfCall node) => Add(node, () => $"CASE WHEN {Render(node.Predicate)} THEN {Render(node.ThenExpression)} ELSE {Render(node.ElseExpression)} END");

    // a date written as text ('20200131', '2020-01-31', '31/01/2020') compared with a datetime column: the column
    // holds "yyyy-MM-dd HH:mm:ss.fff", so the text is brought to that form when the column's value has it
    static readonly System.Text.RegularExpressions.Regex DateText = new(@"^(\d{8}|\d{4}-\d{2}-\d{2}([ T]\d{2}:\d{2}(:\d{2}(\.\d+)?)?)?|\d{2}/\d{2}/\d{4}( \d{2}:\d{2}(:\d{2})?)?)$");
    bool DateLike(ScalarExpression e) => e is StringLiteral sl && DateText.IsMatch(sl.Value)
        || e is VariableReference v && s.CurrentScope != null && s.CurrentScope.Vars.TryGetValue(v.Name, out var var) && var.Value is string sv && DateText.IsMatch(sv);
    void DateCompare(ScalarExpression a, ScalarExpression b)
    {
        if (DateLike(b) && a is ColumnReferenceExpression) Add(b, () => "tsql_datelit(" + Render(a) + ", " + Render(b.FirstTokenIndex, b.LastTokenIndex) + ")");
        else if (DateLike(a) && b is ColumnReferenceExpression) Add(a, () => "tsql_datelit(" + Render(b) + ", " + Render(a.FirstTokenIndex, a.LastTokenIndex) + ")");
    }
    // x = ANY (subquery) is x IN (subquery)
    public override void Visit(SubqueryComparisonPredicate node)
    {
        if (node.ComparisonType == BooleanComparisonType.Equals && node.SubqueryComparisonPredicateType == SubqueryComparisonPredicateType.Any)
            Add(node, () => Render(node.Expression) + " IN " + Render(node.Subquery));
    }
    public override void Visit(BooleanComparisonExpression node)
    {
        DateCompare(node.FirstExpression, node.SecondExpression);
        NumberCompare(node.FirstExpression, node.SecondExpression);
        NumberCompare(node.SecondExpression, node.FirstExpression);
    }

    // a number written as text compared with a function that gives a number (MONTH(d) = '3'): SQL Server converts
    // the text to the number, so the literal is written as a number
    static readonly HashSet<string> NumberFns = new(StringComparer.OrdinalIgnoreCase) { "MONTH", "YEAR", "DAY", "DATEPART", "DATEDIFF", "LEN", "DATALENGTH", "CHARINDEX", "COUNT", "ABS" };
    static readonly System.Text.RegularExpressions.Regex NumberText = new(@"^\s*-?\d+(\.\d+)?\s*$");
    void NumberCompare(ScalarExpression a, ScalarExpression b)
    {
        if (b is StringLiteral sl && NumberText.IsMatch(sl.Value) && a is FunctionCall fc && NumberFns.Contains(fc.FunctionName.Value))
            Add(b, () => sl.Value.Trim());
    }
    public override void Visit(BooleanTernaryExpression node)
    {
        DateCompare(node.FirstExpression, node.SecondExpression);
        DateCompare(node.FirstExpression, node.ThirdExpression);
    }

    public override void Visit(BinaryExpression node)
    {
        if (node.BinaryExpressionType != BinaryExpressionType.Add) return;
        bool IsNum(ScalarExpression e) => e is IntegerLiteral or NumericLiteral or RealLiteral or MoneyLiteral;
        bool IsStr(ScalarExpression e) => e is StringLiteral || e is BinaryExpression b && b.BinaryExpressionType == BinaryExpressionType.Add && (IsStr(b.FirstExpression) || IsStr(b.SecondExpression));
        if (IsNum(node.FirstExpression) || IsNum(node.SecondExpression)) return;
        if (IsStr(node.FirstExpression) || IsStr(node.SecondExpression))
            Add(node, () => Render(node.FirstExpression) + " || " + Render(node.SecondExpression));
        else
            Add(node, () => "tsql_add(" + Render(node.FirstExpression) + ", " + Render(node.SecondExpression) + ")");
    }

    // ---- query shapes ----
    public override void Visit(QuerySpecification node)
    {
        var top = node.TopRowFilter;
        if (top == null) return;
        // TOP n PERCENT is dropped, so every row comes back. SQL Server returns only that
        // percentage of the rows.
        if (top.Percent) { Add(top, () => " "); return; }
        Add(node, () => Render(node.FirstTokenIndex, top.FirstTokenIndex - 1) + Render(top.LastTokenIndex + 1, node.LastTokenIndex) + " LIMIT " + Render(top.Expression));
    }

    // SQLite takes no parentheses round the parts of a UNION: each becomes a derived table
    public override void Visit(BinaryQueryExpression node)
    {
        foreach (var q in new[] { node.FirstQueryExpression, node.SecondQueryExpression })
            if (q is QueryParenthesisExpression qp) Add(qp, () => "SELECT * FROM (" + Render(qp.QueryExpression) + ")");
    }

    // A join nested on the right with its ON clauses after it (A RIGHT JOIN B RIGHT JOIN C ON c ON b): SQLite needs it in parentheses
    public override void Visit(QualifiedJoin node)
    {
        if (node.SecondTableReference is JoinTableReference j) Add(j, () => "(" + Render(j) + ")");
    }

    public override void Visit(OffsetClause node)
        => Add(node, () => " LIMIT " + (node.FetchExpression != null ? Render(node.FetchExpression) : "-1") + " OFFSET " + Render(node.OffsetExpression));

    public override void Visit(SelectScalarExpression node)
    {
        if (node.ColumnName != null && node.ColumnName.FirstTokenIndex < node.Expression.FirstTokenIndex)
            Add(node, () => Render(node.Expression) + " AS " + Quote(node.ColumnName.Value));
    }

    public override void Visit(SelectSetVariable node) => Add(node, () => Render(node.Expression));

    public override void Visit(SelectStatement node)
    {
        if (node.Into != null)
        {
            int into = PrevSignificant(node.Into.FirstTokenIndex) ?? node.Into.FirstTokenIndex;
            Add(into, node.Into.LastTokenIndex, () => " ");
        }
    }

    public override void Visit(InsertSpecification node)
    {
        int first = node.FirstTokenIndex;
        int next = NextSignificant(first);
        if (toks[first].TokenType == TSqlTokenType.Insert && next >= 0 && toks[next].TokenType != TSqlTokenType.Into)
            Add(first, first, () => "INSERT INTO");
        OutputToReturning(node.OutputClause, node);
    }

    public override void Visit(DeleteSpecification node)
    {
        int first = node.FirstTokenIndex;
        int next = NextSignificant(first);
        if (node.FromClause != null)
        {
            // DELETE t FROM T t JOIN U ... WHERE ...  ->  DELETE FROM T WHERE rowid IN (SELECT t.rowid FROM T t JOIN U ... WHERE ...)
            var (real, refName) = FromTarget(node.Target, node.FromClause);
            Add(node, () => "DELETE FROM " + TableName(real) + " WHERE rowid IN (SELECT " + Quote(refName) + ".rowid FROM "
                + string.Join(", ", node.FromClause.TableReferences.Select(Render))
                + (node.WhereClause?.SearchCondition != null ? " WHERE " + Render(node.WhereClause.SearchCondition) : "") + ")");
            return;
        }
        if (toks[first].TokenType == TSqlTokenType.Delete && next >= 0 && toks[next].TokenType != TSqlTokenType.From)
            Add(first, first, () => "DELETE FROM");
        OutputToReturning(node.OutputClause, node);
    }

    public override void Visit(UpdateSpecification node)
    {
        OutputToReturning(node.OutputClause, node);
        if (node.FromClause == null) return;
        // UPDATE t SET ... FROM T t JOIN U ... WHERE ...  ->  UPDATE T AS __upd SET ... FROM T t JOIN U ... WHERE __upd.rowid = t.rowid AND (...)
        var (real, refName) = FromTarget(node.Target, node.FromClause);
        Add(node, () => "UPDATE " + TableName(real) + " AS \"__upd\" SET " + string.Join(", ", node.SetClauses.Select(Render))
            + " FROM " + string.Join(", ", node.FromClause.TableReferences.Select(Render))
            + " WHERE \"__upd\".rowid = " + Quote(refName) + ".rowid" + (node.WhereClause?.SearchCondition != null ? " AND (" + Render(node.WhereClause.SearchCondition) + ")" : ""));
    }

    (SchemaObjectName real, string refName) FromTarget(TableReference target, FromClause from)
    {
        var tn = (target as NamedTableReference)?.SchemaObject;
        var name = tn?.BaseIdentifier.Value;
        foreach (var r in Flatten(from.TableReferences))
            if (r.Alias != null && r.Alias.Value.Equals(name, StringComparison.OrdinalIgnoreCase)) return (r.SchemaObject, r.Alias.Value);
        foreach (var r in Flatten(from.TableReferences))
            if (r.SchemaObject.BaseIdentifier.Value.Equals(name, StringComparison.OrdinalIgnoreCase)) return (r.SchemaObject, r.Alias?.Value ?? name);
        return (tn, name);
    }

    static IEnumerable<NamedTableReference> Flatten(IEnumerable<TableReference> refs)
    {
        foreach (var r in refs)
            switch (r)
            {
                case NamedTableReference n: yield return n; break;
                case JoinTableReference j:
                    foreach (var x in Flatten(new[] { j.FirstTableReference, j.SecondTableReference })) yield return x;
                    break;
                case JoinParenthesisTableReference p:
                    foreach (var x in Flatten(new[] { p.Join })) yield return x;
                    break;
            }
    }

    void OutputToReturning(OutputClause oc, TSqlFragment spec)
    {
        if (oc == null) return;
        Add(oc, () => " ");
        Add(spec, () =>
        {
            var body = Render(spec.FirstTokenIndex, oc.FirstTokenIndex - 1) + " " + Render(oc.LastTokenIndex + 1, spec.LastTokenIndex);
            var cols = string.Join(", ", oc.SelectColumns.Select(c => System.Text.RegularExpressions.Regex.Replace(Render(c), "\"?(inserted|deleted)\"?\\.", "", System.Text.RegularExpressions.RegexOptions.IgnoreCase)));
            return body + " RETURNING " + cols;
        });
    }

    // result column type hints from a select list (CAST/CONVERT, GETDATE, SCOPE_IDENTITY, variables)
    public void CollectHints(QueryExpression q, Scope scope)
    {
        while (q is BinaryQueryExpression bq) q = bq.FirstQueryExpression;
        while (q is QueryParenthesisExpression qp) q = qp.QueryExpression;
        if (q is not QuerySpecification qs) return;
        fromTables = qs.FromClause == null ? new List<NamedTableReference>() : Flatten(qs.FromClause.TableReferences).ToList();
        int i = 0;
        foreach (var el in qs.SelectElements)
        {
            if (el is not SelectScalarExpression se) return;
            var t = HintOf(se.Expression, scope);
            if (se.ColumnName == null && se.Expression is not ColumnReferenceExpression) Unnamed.Add(i);
            if (t != null) Hints[i] = t;
            i++;
        }
    }

    List<NamedTableReference> fromTables = new();

    // the declared type of a column of the query's FROM tables
    TdsType ColumnType(ColumnReferenceExpression c)
    {
        var ids = c.MultiPartIdentifier?.Identifiers;
        if (ids == null || ids.Count == 0) return null;
        var col = ids[^1].Value;
        var qual = ids.Count >= 2 ? ids[^2].Value : null;
        foreach (var t in fromTables)
        {
            if (qual != null && !(t.Alias?.Value ?? t.SchemaObject.BaseIdentifier.Value).Equals(qual, StringComparison.OrdinalIgnoreCase)) continue;
            var db = t.SchemaObject.DatabaseIdentifier?.Value ?? s.ContextCatalog;
            var schema = db == null || db.Equals(s.Current, StringComparison.OrdinalIgnoreCase) ? "main" : s.Attach(db);
            var decl = s.DeclaredType(schema, t.SchemaObject.BaseIdentifier.Value, col);
            if (decl != null) return TdsType.FromDecl(decl);
        }
        return null;
    }

    TdsType HintOf(ScalarExpression e, Scope scope)
    {
        while (e is ParenthesisExpression pe) e = pe.Expression;
        switch (e)
        {
            case CastCall c: return TdsType.FromDecl(RawText(c.DataType));
            case ConvertCall c: return TdsType.FromDecl(RawText(c.DataType));
            case TryCastCall c: return TdsType.FromDecl(RawText(c.DataType));
            case TryConvertCall c: return TdsType.FromDecl(RawText(c.DataType));
            case SearchedCaseExpression sc: return sc.WhenClauses.Select(w => HintOf(w.ThenExpression, scope)).FirstOrDefault(x => x != null) ?? HintOf(sc.ElseExpression, scope);
            case SimpleCaseExpression sc: return sc.WhenClauses.Select(w => HintOf(w.ThenExpression, scope)).FirstOrDefault(x => x != null) ?? HintOf(sc.ElseExpression, scope);
            case IIfCall ic: return HintOf(ic.ThenExpression, scope) ?? HintOf(ic.ElseExpression, scope);
            case ColumnReferenceExpression cr: return ColumnType(cr);
            case CoalesceExpression ce: return ce.Expressions.Select(x => HintOf(x, scope)).FirstOrDefault(x => x != null);
            case GlobalVariableExpression g when g.Name.ToUpperInvariant() == "@@IDENTITY": return TdsType.FromDecl("decimal(38,0)");
            case VariableReference v when scope != null && scope.Vars.TryGetValue(v.Name, out var var): return var.Type;
            case FunctionCall f:
                switch (f.FunctionName.Value.ToUpperInvariant())
                {
                    case "GETDATE": case "GETUTCDATE": case "SYSDATETIME": case "DATEADD": case "EOMONTH": case "DATEFROMPARTS": case "DATETIMEFROMPARTS":
                        return TdsType.FromDecl("datetime");
                    case "SCOPE_IDENTITY": case "IDENT_CURRENT": return TdsType.FromDecl("decimal(38,0)");
                    case "ISNULL": return f.Parameters.Select(x => HintOf(x, scope)).FirstOrDefault(x => x != null);
                    case "SUM": case "MIN": case "MAX": case "AVG":
                        {
                            var t = f.Parameters.Count == 1 ? HintOf(f.Parameters[0], scope) : null;
                            if (t != null && t.Kind == Kind.Bit && f.FunctionName.Value.ToUpperInvariant() is "SUM" or "AVG") return TdsType.Int(4);
                            if (t != null && t.Kind == Kind.Decimal && f.FunctionName.Value.ToUpperInvariant() is "SUM" or "AVG") return new TdsType { Kind = Kind.Decimal, Size = 17, Precision = 38, Scale = t.Scale };
                            return t;
                        }
                    case "COUNT": return TdsType.Int(4);
                    case "COUNT_BIG": return TdsType.Int(8);
                }
                return null;
        }
        return null;
    }

    // ---- DDL ----
    public string CreateTable(CreateTableStatement ct, out List<(string col, string decl)> identityTypes)
    {
        toks = ct.ScriptTokenStream;
        ct.Accept(this);
        identityTypes = new();
        var name = ct.SchemaObjectName;
        bool temp = name.BaseIdentifier.Value.StartsWith("#");
        var def = ct.Definition;
        var parts = new List<string>();
        string identity = null;
        foreach (var c in def.ColumnDefinitions)
            if (c.IdentityOptions != null) identity = c.ColumnIdentifier.Value;
        var pkCols = new List<string>();
        foreach (var c in def.ColumnDefinitions)
            foreach (var k in c.Constraints.OfType<UniqueConstraintDefinition>())
                if (k.IsPrimaryKey) pkCols.Add(c.ColumnIdentifier.Value);
        foreach (var k in def.TableConstraints.OfType<UniqueConstraintDefinition>())
            if (k.IsPrimaryKey) pkCols.AddRange(k.Columns.Select(x => x.Column.MultiPartIdentifier.Identifiers.Last().Value));
        foreach (var c in def.ColumnDefinitions)
        {
            var cn = c.ColumnIdentifier.Value;
            if (c.ComputedColumnExpression != null)
            {
                parts.Add(Quote(cn) + " GENERATED ALWAYS AS (" + Render(c.ComputedColumnExpression) + ") VIRTUAL");
                continue;
            }
            var decl = c.DataType != null ? Decl(RawText(c.DataType)) : "int";
            var sb = new StringBuilder(Quote(cn));
            if (cn == identity)
            {
                // The IDENTITY seed and increment are ignored. SQLite AUTOINCREMENT numbers one
                // past the largest rowid used, starting at 1, in steps of 1, while SQL Server
                // follows IDENTITY(seed, increment). The column also becomes the primary key even
                // where the SQL Server table declares none.
                sb.Append(" INTEGER PRIMARY KEY AUTOINCREMENT");
                var t = TdsType.FromDecl(decl);
                if (t == null || t.Kind != Kind.Int || t.Size != 4) identityTypes.Add((cn, decl));
            }
            else
            {
                sb.Append(' ').Append(decl);
                if (identity == null && pkCols.Count == 1 && pkCols[0] == cn) sb.Append(" PRIMARY KEY");
            }
            // Only NOT NULL and UNIQUE column constraints are carried over. CHECK and FOREIGN KEY
            // constraints are left out, so rows that SQL Server would reject are accepted here.
            foreach (var k in c.Constraints)
            {
                if (k is NullableConstraintDefinition n && !n.Nullable) sb.Append(" NOT NULL");
                if (k is UniqueConstraintDefinition u && !u.IsPrimaryKey) sb.Append(" UNIQUE");
            }
            if (c.DefaultConstraint != null) sb.Append(" DEFAULT (" + Render(c.DefaultConstraint.Expression) + ")");
            var tt = TdsType.FromDecl(decl);
            if (cn != identity && (tt == null || tt.Kind is Kind.NVarChar or Kind.Guid)) sb.Append(" COLLATE TSQL");
            parts.Add(sb.ToString());
        }
        // When an identity column exists, a primary key declared on other columns becomes only a
        // UNIQUE constraint. Its columns are therefore not made NOT NULL, as SQL Server's primary
        // key columns are.
        if (pkCols.Count > 1 || (pkCols.Count == 1 && identity != null && pkCols[0] != identity))
            parts.Add((identity != null ? "UNIQUE (" : "PRIMARY KEY (") + string.Join(", ", pkCols.Select(Quote)) + ")");
        foreach (var k in def.TableConstraints.OfType<UniqueConstraintDefinition>())
            if (!k.IsPrimaryKey) parts.Add("UNIQUE (" + string.Join(", ", k.Columns.Select(x => Quote(x.Column.MultiPartIdentifier.Identifiers.Last().Value))) + ")");
        // Defaults given among the table constraints are not added to the SQLite table. SQL Server
        // applies them to inserted rows.
        foreach (var k in def.TableConstraints.OfType<DefaultConstraintDefinition>()) { }
        return "CREATE " + (temp ? "TEMP " : "") + "TABLE " + TableName(name) + " (\n  " + string.Join(",\n  ", parts) + "\n)";
    }

    static string Decl(string raw) => System.Text.RegularExpressions.Regex.Replace(raw.Replace("[", "").Replace("]", "").Replace("dbo.", ""), @"\(\s*max\s*\)", "(-1)", System.Text.RegularExpressions.RegexOptions.IgnoreCase);

    public string ColumnDef(ColumnDefinition c)
    {
        var decl = c.DataType != null ? Decl(RawText(c.DataType)) : "int";
        // A column added this way keeps only its type, default and collation. NOT NULL, UNIQUE and
        // other constraints on it are dropped, unlike SQL Server.
        var sb = new StringBuilder(Quote(c.ColumnIdentifier.Value) + " " + decl);
        if (c.DefaultConstraint != null) sb.Append(" DEFAULT (" + Render(c.DefaultConstraint.Expression) + ")");
        var tt = TdsType.FromDecl(decl);
        if (tt == null || tt.Kind is Kind.NVarChar or Kind.Guid) sb.Append(" COLLATE TSQL");
        return sb.ToString();
    }

    public void Prepare(TSqlFragment f) { toks = f.ScriptTokenStream; f.Accept(this); }
}
