// SQL Server stand-in: T-SQL built-in functions (and the catalog's scalar user functions) registered on SQLite.
using System.Globalization;
using Microsoft.SqlServer.TransactSql.ScriptDom;

namespace SqlServerStandIn;

/// <summary>
/// Registers T-SQL built-in functions on the session's SQLite connection through F, which turns
/// DBNull arguments into null and passes results through R, with Add, DateAdd, DateDiff, DatePart
/// and Convert holding the shared logic. RegisterUser reads stored scalar function definitions and
/// registers each one as a SQLite function that runs its body in a new scope, swapping the
/// session's catalog and writer for the call and restoring them afterwards.
/// </summary>
static class Functions
{
    static readonly CultureInfo Inv = CultureInfo.InvariantCulture;
    static object N(object v) => v is DBNull ? null : v;
    static bool Null(params object[] a) => a.Any(x => x == null || x is DBNull);
    static object R(object v) => v == null ? DBNull.Value : Conv.ToSqlite(v);

    public static object Add(object a, object b)
    {
        a = N(a); b = N(b);
        if (a == null || b == null) return null;
        bool na = a is long or double or int or decimal, nb = b is long or double or int or decimal;
        if (na && nb) return a is long la && b is long lb ? la + lb : (object)(Conv.ToDouble(a) + Conv.ToDouble(b));
        if (a is string sa && b is string sb) return sa + sb;
        if (a is string s1 && nb && IsDate(s1)) return Conv.ToDateTime(s1).AddDays(Conv.ToDouble(b));
        if (b is string s2 && na && IsDate(s2)) return Conv.ToDateTime(s2).AddDays(Conv.ToDouble(a));
        if (a is string x && double.TryParse(x, NumberStyles.Float, Inv, out var dx) && nb) return b is long ? (object)(dx + (long)b) : dx + Conv.ToDouble(b);
        if (b is string y && double.TryParse(y, NumberStyles.Float, Inv, out var dy) && na) return dy + Conv.ToDouble(a);
        if (a is DateTime da) return da.AddDays(Conv.ToDouble(b));
        return Conv.ToStr(a) + Conv.ToStr(b);
    }

    static bool IsDate(string s) => s.Length >= 10 && s[4] == '-' && s[7] == '-' && DateTime.TryParse(s, Inv, DateTimeStyles.None, out _);

    static string Part(object p) => (Conv.ToStr(p) ?? "").ToLowerInvariant() switch
    {
        "yy" or "yyyy" or "year" => "year",
        "qq" or "q" or "quarter" => "quarter",
        "mm" or "m" or "month" => "month",
        "dy" or "y" or "dayofyear" => "dayofyear",
        "dd" or "d" or "day" => "day",
        "wk" or "ww" or "week" => "week",
        "dw" or "w" or "weekday" => "weekday",
        "hh" or "hour" => "hour",
        "mi" or "n" or "minute" => "minute",
        "ss" or "s" or "second" => "second",
        "ms" or "millisecond" => "millisecond",
        var x => x
    };

    public static DateTime DateAdd(string part, double n, DateTime d) => Part(part) switch
    {
        "year" => d.AddYears((int)n),
        "quarter" => d.AddMonths(3 * (int)n),
        "month" => d.AddMonths((int)n),
        "day" or "dayofyear" or "weekday" => d.AddDays((int)n),
        "week" => d.AddDays(7 * (int)n),
        "hour" => d.AddHours((int)n),
        "minute" => d.AddMinutes((int)n),
        "second" => d.AddSeconds((int)n),
        "millisecond" => d.AddMilliseconds((int)n),
        _ => throw new TsqlError(155, $"'{part}' is not a recognized dateadd option.")
    };

    static long DateDiff(string part, DateTime a, DateTime b) => Part(part) switch
    {
        "year" => b.Year - a.Year,
        "quarter" => (b.Year - a.Year) * 4 + (b.Month - 1) / 3 - (a.Month - 1) / 3,
        "month" => (b.Year - a.Year) * 12 + b.Month - a.Month,
        "day" or "dayofyear" or "weekday" => (long)(b.Date - a.Date).TotalDays,
        "week" => (long)((b.Date.AddDays(-(int)b.DayOfWeek) - a.Date.AddDays(-(int)a.DayOfWeek)).TotalDays / 7),
        "hour" => (long)(Trunc(b, TimeSpan.TicksPerHour) - Trunc(a, TimeSpan.TicksPerHour)) / TimeSpan.TicksPerHour,
        "minute" => (long)(Trunc(b, TimeSpan.TicksPerMinute) - Trunc(a, TimeSpan.TicksPerMinute)) / TimeSpan.TicksPerMinute,
        "second" => (long)(Trunc(b, TimeSpan.TicksPerSecond) - Trunc(a, TimeSpan.TicksPerSecond)) / TimeSpan.TicksPerSecond,
        "millisecond" => (long)(b - a).TotalMilliseconds,
        _ => throw new TsqlError(155, $"'{part}' is not a recognized datediff option.")
    };
    static long Trunc(DateTime d, long unit) => d.Ticks / unit * unit;

    static long DatePart(string part, DateTime d) => Part(part) switch
    {
        "year" => d.Year,
        "quarter" => (d.Month - 1) / 3 + 1,
        "month" => d.Month,
        "dayofyear" => d.DayOfYear,
        "day" => d.Day,
        "week" => Inv.Calendar.GetWeekOfYear(d, CalendarWeekRule.FirstDay, DayOfWeek.Sunday),
        "weekday" => (int)d.DayOfWeek + 1,
        "hour" => d.Hour,
        "minute" => d.Minute,
        "second" => d.Second,
        "millisecond" => d.Millisecond,
        _ => throw new TsqlError(155, $"'{part}' is not a recognized datepart option.")
    };

    public static object Convert(string type, object v, object style, bool tryOnly)
    {
        v = N(v);
        if (v == null) return null;
        try
        {
            var t = TdsType.FromDecl(type) ?? TdsType.NVarChar(4000);
            int st = style == null || style is DBNull ? -1 : (int)Conv.ToLong(style);
            switch (t.Kind)
            {
                case Kind.NVarChar:
                    {
                        string s;
                        if (v is string sv && st >= 0 && IsDate(sv)) s = FormatDate(Conv.ToDateTime(sv), st);
                        else if (v is double d) s = st < 0 ? d.ToString("0.################", Inv) : d.ToString("R", Inv);
                        else s = Conv.ToStr(v);
                        if (t.Size > 0 && s.Length > t.Size / 2) s = s.Substring(0, t.Size / 2);
                        return s;
                    }
                case Kind.Int:
                    if (v is string si) { si = si.Trim(); if (long.TryParse(si, NumberStyles.Integer, Inv, out var li)) return li; if (tryOnly) return null; throw new TsqlError(245, $"Conversion failed when converting the varchar value '{si}' to data type int."); }
                    return (long)Math.Truncate(Conv.ToDouble(v));
                case Kind.Bit: return Conv.ToBool(v) ? 1L : 0L;
                case Kind.Float: return Conv.ToDouble(v);
                case Kind.Decimal: return (double)Math.Round(Conv.ToDecimal(v), t.Scale, MidpointRounding.AwayFromZero);
                case Kind.DateTime: case Kind.DateTime2: case Kind.DateTimeOffset:
                    return (v is string ds && st == 103 ? DateTime.ParseExact(ds.Trim().Split(' ')[0], "d/M/yyyy", Inv) : Conv.ToDateTime(v)).ToString(Conv.DateFormat, Inv);
                case Kind.Date:
                    return (v is string ds2 && st == 103 ? DateTime.ParseExact(ds2.Trim(), "d/M/yyyy", Inv) : Conv.ToDateTime(v)).Date.ToString(Conv.DateFormat, Inv);
                case Kind.Guid: return Conv.ToGuid(v).ToString().ToUpperInvariant();
                case Kind.VarBinary: return v as byte[] ?? System.Text.Encoding.UTF8.GetBytes(Conv.ToStr(v));
                default: return v;
            }
        }
        catch (Exception e) when (tryOnly && e is not TsqlError) { return null; }
        catch (Exception e) when (e is FormatException or InvalidCastException or OverflowException)
        {
            throw new TsqlError(241, $"Conversion failed when converting '{Conv.ToStr(v)}' to {type}.");
        }
    }

    static string FormatDate(DateTime d, int style) => style switch
    {
        101 => d.ToString("MM/dd/yyyy", Inv),
        103 => d.ToString("dd/MM/yyyy", Inv),
        104 => d.ToString("dd.MM.yyyy", Inv),
        105 => d.ToString("dd-MM-yyyy", Inv),
        108 or 8 => d.ToString("HH:mm:ss", Inv),
        111 => d.ToString("yyyy/MM/dd", Inv),
        112 => d.ToString("yyyyMMdd", Inv),
        120 or 20 => d.ToString("yyyy-MM-dd HH:mm:ss", Inv),
        121 or 21 or 25 => d.ToString("yyyy-MM-dd HH:mm:ss.fff", Inv),
        126 or 127 => d.ToString("yyyy-MM-ddTHH:mm:ss.fff", Inv),
        3 => d.ToString("dd/MM/yy", Inv),
        1 => d.ToString("MM/dd/yy", Inv),
        _ => d.ToString(Conv.DateFormat, Inv)
    };

    static void F(Session s, string name, Func<object[], object> fn, bool det = true)
        => s.Conn.CreateFunction(name, (object[] a) => R(fn(a.Select(N).ToArray())), det);

    public static void Register(Session s)
    {
        // text columns compare as SQL Server's default collation does: case-insensitive, trailing spaces ignored
        s.Conn.CreateCollation("TSQL", (a, b) => string.Compare(a.TrimEnd(' '), b.TrimEnd(' '), StringComparison.OrdinalIgnoreCase));
        F(s, "tsql_add", a => Add(a[0], a[1]));
        F(s, "tsql_datelit", a => a[0] is string cv && a[1] is string lit && cv.Length == 23 && cv[4] == '-' && cv[10] == ' '
            && DateTime.TryParseExact(lit.Trim(), DateForms, Inv, DateTimeStyles.None, out var ld) ? ld : a[1]);
        F(s, "tsql_dtnorm", a => a[0] is string ds ? (DateTime.TryParseExact(ds.Trim(), DateForms, Inv, DateTimeStyles.None, out var d) ? d : (object)ds)
            // a 'yyyyMMdd' literal reaches the trigger as an integer (SQLite's numeric affinity): more days than a datetime holds
            : a[0] is long l && l > 2958463 && DateTime.TryParseExact(l.ToString(Inv), "yyyyMMdd", Inv, DateTimeStyles.None, out var d8) ? d8
            : a[0] is long or double ? Conv.ToDateTime(a[0]) : a[0]);
        F(s, "tsql_len", a => a[0] == null ? null : (long)Conv.ToStr(a[0]).TrimEnd(' ').Length);
        F(s, "tsql_charindex", a =>
        {
            if (Null(a[0], a[1])) return null;
            int start = a.Length > 2 && a[2] != null ? Math.Max(1, (int)Conv.ToLong(a[2])) : 1;
            var hay = Conv.ToStr(a[1]);
            if (start > hay.Length) return 0L;
            return (long)(hay.IndexOf(Conv.ToStr(a[0]), start - 1, StringComparison.OrdinalIgnoreCase) + 1);
        });
        F(s, "tsql_dateadd", a => Null(a[1], a[2]) ? null : DateAdd(Conv.ToStr(a[0]), Conv.ToDouble(a[1]), Conv.ToDateTime(a[2])));
        F(s, "tsql_datediff", a => Null(a[1], a[2]) ? null : DateDiff(Conv.ToStr(a[0]), Conv.ToDateTime(a[1]), Conv.ToDateTime(a[2])));
        F(s, "tsql_datediff_big", a => Null(a[1], a[2]) ? null : DateDiff(Conv.ToStr(a[0]), Conv.ToDateTime(a[1]), Conv.ToDateTime(a[2])));
        F(s, "tsql_datepart", a => Null(a[1]) ? null : DatePart(Conv.ToStr(a[0]), Conv.ToDateTime(a[1])));
        F(s, "tsql_datename", a => Null(a[1]) ? null : Part(a[0]) switch
        {
            "month" => Conv.ToDateTime(a[1]).ToString("MMMM", Inv),
            "weekday" => Conv.ToDateTime(a[1]).ToString("dddd", Inv),
            var p => DatePart(p, Conv.ToDateTime(a[1])).ToString(Inv)
        });
        F(s, "tsql_year", a => Null(a[0]) ? null : Conv.ToDateTime(a[0]).Year);
        F(s, "tsql_month", a => Null(a[0]) ? null : Conv.ToDateTime(a[0]).Month);
        F(s, "tsql_day", a => Null(a[0]) ? null : Conv.ToDateTime(a[0]).Day);
        F(s, "tsql_eomonth", a => Null(a[0]) ? null : (object)LastDay(Conv.ToDateTime(a[0]).AddMonths(a.Length > 1 && a[1] != null ? (int)Conv.ToLong(a[1]) : 0)));
        F(s, "tsql_datefromparts", a => Null(a) ? null : new DateTime((int)Conv.ToLong(a[0]), (int)Conv.ToLong(a[1]), (int)Conv.ToLong(a[2])));
        F(s, "tsql_datetimefromparts", a => Null(a) ? null : new DateTime((int)Conv.ToLong(a[0]), (int)Conv.ToLong(a[1]), (int)Conv.ToLong(a[2]), (int)Conv.ToLong(a[3]), (int)Conv.ToLong(a[4]), (int)Conv.ToLong(a[5]), (int)Conv.ToLong(a[6])));
        F(s, "tsql_isdate", a => a[0] != null && DateTime.TryParse(Conv.ToStr(a[0]), Inv, DateTimeStyles.None, out _) ? 1L : 0L);
        F(s, "tsql_newid", a => Guid.NewGuid(), false);
        // Gives local DateTime.Now with no offset, unlike SQL Server, whose SYSDATETIMEOFFSET
        // includes the time-zone offset.
        F(s, "tsql_sysdatetimeoffset", a => DateTime.Now, false);
        // A seed argument is ignored here, unlike SQL Server, where RAND(seed) gives a repeatable
        // value for the same seed.
        F(s, "tsql_rand", a => Random.Shared.NextDouble(), false);
        // A negative length is clamped to an empty result here, unlike SQL Server, where LEFT
        // raises an invalid length error.
        F(s, "tsql_left", a => Null(a) ? null : Conv.ToStr(a[0]) is var x && Conv.ToLong(a[1]) is var n ? x.Substring(0, (int)Math.Clamp(n, 0, x.Length)) : null);
        F(s, "tsql_right", a => Null(a) ? null : Conv.ToStr(a[0]) is var x && Conv.ToLong(a[1]) is var n ? x.Substring(x.Length - (int)Math.Clamp(n, 0, x.Length)) : null);
        F(s, "tsql_concat", a => string.Concat(a.Select(x => Conv.ToStr(x) ?? "")));
        F(s, "tsql_convert", a => Convert(Conv.ToStr(a[0]), a[1], a[2], false));
        F(s, "tsql_try_convert", a => Convert(Conv.ToStr(a[0]), a[1], a[2], true));
        // The result is padded on the left but never cut to the length, unlike SQL Server, where
        // STR returns asterisks when the number does not fit.
        F(s, "tsql_str", a => a[0] == null ? null : Conv.ToDouble(a[0]).ToString("F" + (a.Length > 2 ? Conv.ToLong(a[2]) : 0), Inv).PadLeft(a.Length > 1 ? (int)Conv.ToLong(a[1]) : 10));
        F(s, "tsql_space", a => a[0] == null ? null : new string(' ', (int)Math.Max(0, Conv.ToLong(a[0]))));
        F(s, "tsql_replicate", a => Null(a) ? null : string.Concat(Enumerable.Repeat(Conv.ToStr(a[0]), (int)Math.Max(0, Conv.ToLong(a[1])))));
        F(s, "tsql_reverse", a => a[0] == null ? null : new string(Conv.ToStr(a[0]).Reverse().ToArray()));
        F(s, "tsql_stuff", a =>
        {
            if (Null(a[0], a[1], a[2])) return null;
            var x = Conv.ToStr(a[0]); int st = (int)Conv.ToLong(a[1]) - 1, len = (int)Conv.ToLong(a[2]);
            if (st < 0 || st > x.Length) return null;
            return x.Substring(0, st) + (Conv.ToStr(a[3]) ?? "") + x.Substring(Math.Min(x.Length, st + len));
        });
        F(s, "tsql_patindex", a =>
        {
            // Only strips % from both ends and does a case-insensitive substring search, unlike
            // SQL Server, where PATINDEX also honours _ and [] wildcards and, without % at an end,
            // must match at that end of the string.
            if (Null(a)) return null;
            var p = Conv.ToStr(a[0]).Trim('%');
            return (long)(Conv.ToStr(a[1]).IndexOf(p, StringComparison.OrdinalIgnoreCase) + 1);
        });
        F(s, "tsql_isnumeric", a => a[0] != null && double.TryParse(Conv.ToStr(a[0]), NumberStyles.Any, Inv, out _) ? 1L : 0L);
        F(s, "tsql_floor", a => a[0] == null ? null : a[0] is long ? a[0] : Math.Floor(Conv.ToDouble(a[0])));
        F(s, "tsql_ceiling", a => a[0] == null ? null : a[0] is long ? a[0] : Math.Ceiling(Conv.ToDouble(a[0])));
        F(s, "tsql_round", a =>
        {
            if (a[0] == null) return null;
            int d = a.Length > 1 && a[1] != null ? (int)Conv.ToLong(a[1]) : 0;
            bool trunc = a.Length > 2 && a[2] != null && Conv.ToLong(a[2]) != 0;
            if (a[0] is long l && d >= 0) return l;
            double v = Conv.ToDouble(a[0]), m = Math.Pow(10, d);
            var r = trunc ? Math.Truncate(v * m) / m : Math.Round(v * m, MidpointRounding.AwayFromZero) / m;
            return a[0] is long ? (object)(long)r : r;
        });
        F(s, "tsql_power", a => Null(a) ? null : a[0] is long b && a[1] is long e && e >= 0 ? (object)(long)Math.Pow(b, e) : Math.Pow(Conv.ToDouble(a[0]), Conv.ToDouble(a[1])));
        F(s, "tsql_sqrt", a => a[0] == null ? null : Math.Sqrt(Conv.ToDouble(a[0])));
        F(s, "tsql_square", a => a[0] == null ? null : Math.Pow(Conv.ToDouble(a[0]), 2));
        F(s, "tsql_sign", a => a[0] == null ? null : a[0] is long l ? Math.Sign(l) : (object)(double)Math.Sign(Conv.ToDouble(a[0])));
        F(s, "tsql_log", a => a[0] == null ? null : Math.Log(Conv.ToDouble(a[0])));
        F(s, "tsql_log10", a => a[0] == null ? null : Math.Log10(Conv.ToDouble(a[0])));
        F(s, "tsql_exp", a => a[0] == null ? null : Math.Exp(Conv.ToDouble(a[0])));
        F(s, "tsql_atn2", a => Null(a) ? null : Math.Atan2(Conv.ToDouble(a[0]), Conv.ToDouble(a[1])));
        F(s, "tsql_pi", a => Math.PI);
        F(s, "tsql_ascii", a => a[0] == null || Conv.ToStr(a[0]).Length == 0 ? null : (long)Conv.ToStr(a[0])[0]);
        F(s, "tsql_unicode", a => a[0] == null || Conv.ToStr(a[0]).Length == 0 ? null : (long)Conv.ToStr(a[0])[0]);
        // Any code becomes a character here, unlike SQL Server, where CHAR returns NULL outside 0
        // to 255.
        F(s, "tsql_char", a => a[0] == null ? null : ((char)Conv.ToLong(a[0])).ToString());
        F(s, "tsql_nchar", a => a[0] == null ? null : ((char)Conv.ToLong(a[0])).ToString());
        F(s, "tsql_quotename", a => a[0] == null ? null : "[" + Conv.ToStr(a[0]).Replace("]", "]]") + "]");
        // In .NET Core string.GetHashCode is randomized per process, so these values change
        // between runs, unlike SQL Server, where CHECKSUM gives the same value for the same input.
        F(s, "tsql_checksum", a => (long)string.Join("|", a.Select(Conv.ToStr)).GetHashCode());
        F(s, "tsql_translate", a => Null(a) ? null : Translate(Conv.ToStr(a[0]), Conv.ToStr(a[1]), Conv.ToStr(a[2])));
        F(s, "tsql_format", a =>
        {
            if (a[0] == null) return null;
            var culture = a.Length > 2 && a[2] != null ? CultureInfo.GetCultureInfo(Conv.ToStr(a[2])) : Inv;
            var f = Conv.ToStr(a[1]);
            if (a[0] is string ds && IsDate(ds)) return Conv.ToDateTime(ds).ToString(f, culture);
            return a[0] is long l ? l.ToString(f, culture) : Conv.ToDouble(a[0]).ToString(f, culture);
        });
        F(s, "tsql_string_escape", a => Conv.ToStr(a[0])?.Replace("\\", "\\\\").Replace("\"", "\\\""));
        F(s, "tsql_db_name", a => s.Current, false);
        F(s, "tsql_suser_sname", a => s.User, false);
        F(s, "tsql_suser_name", a => s.User, false);
        // Always "dbo" here, unlike SQL Server, where USER_NAME gives the current database user.
        F(s, "tsql_user_name", a => "dbo", false);
        F(s, "tsql_host_name", a => Environment.MachineName, false);
        F(s, "tsql_app_name", a => s.AppName, false);
        F(s, "tsql_error_message", a => s.Caught?.Message, false);
        F(s, "tsql_error_number", a => s.Caught?.Number, false);
        F(s, "tsql_error_severity", a => s.Caught?.Class, false);
        // ERROR_STATE and ERROR_LINE are fixed at 1 here, unlike SQL Server, which reports the
        // caught error's real state and line.
        F(s, "tsql_error_state", a => s.Caught == null ? null : 1L, false);
        F(s, "tsql_error_line", a => s.Caught == null ? null : 1L, false);
        // Always null here, unlike SQL Server, where ERROR_PROCEDURE names the procedure or
        // trigger that raised the error.
        F(s, "tsql_error_procedure", a => null, false);
        F(s, "tsql_object_id", a => a[0] == null ? null : s.ObjectId(Conv.ToStr(a[0])), false);
    }

    static readonly string[] DateForms = { "yyyy-MM-dd HH:mm:ss.FFFFFFF", "yyyy-MM-ddTHH:mm:ss.FFFFFFF", "yyyy-MM-dd", "yyyyMMdd", "yyyyMMdd HH:mm:ss", "yyyyMMdd HH:mm:ss.FFF", "yyyy-MM-dd HH:mm", "yyyy-MM-ddTHH:mm", "dd/MM/yyyy", "dd/MM/yyyy HH:mm:ss", "yyyy-MM-ddTHH:mm:ss.FFFFFFFzzz" };
    static DateTime LastDay(DateTime d) => new DateTime(d.Year, d.Month, DateTime.DaysInMonth(d.Year, d.Month));
    static string Translate(string s, string from, string to)
    {
        var c = s.ToCharArray();
        for (int i = 0; i < c.Length; i++) { int k = from.IndexOf(c[i]); if (k >= 0 && k < to.Length) c[i] = to[k]; }
        return new string(c);
    }

    // scalar user functions of a catalog (CREATE FUNCTION ... RETURNS type ... RETURN ...)
    public static void RegisterUser(Session s, string schema)
    {
        var list = new List<(string name, string def)>();
        try
        {
            using var cmd = s.Conn.CreateCommand();
            cmd.CommandText = $"SELECT name, definition FROM \"{schema}\".__tds_modules WHERE type = 'FN'";
            using var rd = cmd.ExecuteReader();
            while (rd.Read()) list.Add((rd.GetString(0), rd.GetString(1)));
        }
        catch { return; }
        foreach (var (name, def) in list)
        {
            var script = Session.Parse(def, out var errors);
            if (errors.Count > 0 || script.Batches.Count == 0) continue;
            if (script.Batches[0].Statements[0] is not FunctionStatementBody fb || fb.ReturnType is not ScalarFunctionReturnType rt) continue;
            var retType = TdsType.FromDecl(new Translator(s).RawText(rt.DataType));
            var catalog = schema == "main" ? null : schema;
            s.Conn.CreateFunction(name, (object[] args) =>
            {
                var sc = new Scope { InProc = true };
                for (int i = 0; i < fb.Parameters.Count; i++)
                {
                    var p = fb.Parameters[i];
                    var t = TdsType.FromDecl(new Translator(s).RawText(p.DataType));
                    sc.Vars[p.VariableName.Value] = new Var { Type = t, Value = Session.Coerce(i < args.Length ? N(args[i]) : null, t) };
                }
                var saved = s.ContextCatalog; var w = s.W;
                s.ContextCatalog = catalog ?? saved; s.W = new TdsWriter();
                try { s.ExecBody(fb.StatementList?.Statements, sc); }
                finally { s.ContextCatalog = saved; s.W = w; }
                return R(Session.Coerce(sc.Return, retType));
            }, false);
        }
    }
}
