// Stand-in for reading an Excel workbook through the ACE OLE DB provider ("provider=Microsoft.ACE.OLEDB.12.0;
// data source=FILE;Extended Properties='Excel 12.0;HDR=Yes'" then "select * from [Sheet$]"), which Mono
// lacks. It gives the DataTable that OleDb would: with a header row the first row's texts name the columns
// (blank -> F1, F2...; repeats get a number), else the columns are F1..Fn; a column whose cells are all
// numbers is Double, all dates DateTime, all true/false Boolean, else String; empty cells are DBNull.
// Sheet names come as OleDb lists them: "Name$", sorted. .xlsx/.xlsm are read with ClosedXML, .xls with
// ExcelDataReader.
using System;
using System.Collections.Generic;
using System.Data;
using System.Globalization;
using System.IO;
using System.Linq;
using ClosedXML.Excel;

namespace Excel
{
    public static class ExcelReader
    {
        /// <summary>The workbook's sheet names as OleDb's table schema lists them ("Name$", sorted).</summary>
        public static List<string> SheetNames(string path) => ReadCells(path).Keys.Select(n => n + "$").OrderBy(n => n, StringComparer.OrdinalIgnoreCase).ToList();

        /// <summary>The sheet that OleDb's schema lists first (what "Rows(0)("TABLE_NAME")" picks).</summary>
        public static string FirstSheetName(string path) => SheetNames(path).FirstOrDefault();

        /// <summary>Reads a sheet ("Name" or "Name$") into a DataTable; firstRowHeader = HDR=Yes.</summary>
        public static DataTable ReadSheet(string path, string sheetName, bool firstRowHeader = true)
        {
            var book = ReadCells(path);
            var name = (sheetName ?? "").Trim('[', ']', '\'');
            if (name.EndsWith("$")) name = name.Substring(0, name.Length - 1);
            var key = book.Keys.FirstOrDefault(k => string.Equals(k, name, StringComparison.OrdinalIgnoreCase));
            if (key == null) throw new ArgumentException("Sheet '" + sheetName + "' not found in " + path);
            return ToTable(book[key], firstRowHeader);
        }

        /// <summary>Reads the first sheet (as OleDb lists them) into a new DataSet, as OleDbDataAdapter.Fill(ds) does (table "Table").</summary>
        public static DataSet ReadFirstSheet(string path, bool firstRowHeader = true)
        {
            var ds = new DataSet();
            var t = ReadSheet(path, FirstSheetName(path), firstRowHeader);
            t.TableName = "Table";
            ds.Tables.Add(t);
            return ds;
        }

        static Dictionary<string, List<object[]>> ReadCells(string path)
        {
            var res = new Dictionary<string, List<object[]>>(StringComparer.OrdinalIgnoreCase);
            if (Path.GetExtension(path).Equals(".xls", StringComparison.OrdinalIgnoreCase))
            {
                using (var s = File.Open(path, FileMode.Open, FileAccess.Read, FileShare.ReadWrite))
                using (var r = ExcelDataReader.ExcelReaderFactory.CreateReader(s))
                {
                    do
                    {
                        var rows = new List<object[]>();
                        while (r.Read()) { var row = new object[r.FieldCount]; for (int i = 0; i < row.Length; i++) row[i] = r.GetValue(i); rows.Add(row); }
                        res[r.Name] = rows;
                    } while (r.NextResult());
                }
                return res;
            }
            using (var s = File.Open(path, FileMode.Open, FileAccess.Read, FileShare.ReadWrite))
            using (var wb = new XLWorkbook(s))
            {
                foreach (var ws in wb.Worksheets)
                {
                    var rows = new List<object[]>();
                    var used = ws.RangeUsed();
                    if (used != null)
                    {
                        int lastCol = used.LastColumn().ColumnNumber(), lastRow = used.LastRow().RowNumber();
                        int firstCol = used.FirstColumn().ColumnNumber(), firstRow = used.FirstRow().RowNumber();
                        for (int rr = firstRow; rr <= lastRow; rr++)
                        {
                            var row = new object[lastCol - firstCol + 1];
                            for (int c = firstCol; c <= lastCol; c++)
                            {
                                var v = ws.Cell(rr, c).Value;
                                row[c - firstCol] = v.IsBlank ? null : v.IsNumber ? v.GetNumber() : v.IsDateTime ? v.GetDateTime() : v.IsBoolean ? v.GetBoolean() : v.IsTimeSpan ? (object)v.GetTimeSpan() : v.IsError ? null : v.GetText();
                            }
                            rows.Add(row);
                        }
                    }
                    res[ws.Name] = rows;
                }
            }
            return res;
        }

        static DataTable ToTable(List<object[]> rows, bool header)
        {
            var t = new DataTable();
            int n = rows.Count == 0 ? 0 : rows.Max(r => r.Length);
            var data = header ? rows.Skip(1).ToList() : rows;
            var names = new HashSet<string>(StringComparer.OrdinalIgnoreCase);
            for (int c = 0; c < n; c++)
            {
                string name = header && rows.Count > 0 && c < rows[0].Length ? Convert.ToString(rows[0][c], CultureInfo.CurrentCulture) : null;
                if (string.IsNullOrWhiteSpace(name)) name = "F" + (c + 1);
                var baseName = name; int k = 1;
                while (!names.Add(name)) name = baseName + k++;
                var vals = data.Select(r => c < r.Length ? r[c] : null).Where(v => v != null && !(v is DBNull) && !(v is string s && s.Length == 0)).ToList();
                Type type = vals.Count == 0 ? typeof(string)
                    : vals.All(v => v is double || v is int || v is long || v is decimal || v is float) ? typeof(double)
                    : vals.All(v => v is DateTime) ? typeof(DateTime)
                    : vals.All(v => v is bool) ? typeof(bool) : typeof(string);
                t.Columns.Add(name, type);
            }
            foreach (var r in data)
            {
                var dr = t.NewRow();
                for (int c = 0; c < n; c++)
                {
                    var v = c < r.Length ? r[c] : null;
                    if (v == null || v is DBNull || (v is string s && s.Length == 0)) dr[c] = DBNull.Value;
                    else if (t.Columns[c].DataType == typeof(string)) dr[c] = v is DateTime d ? d.ToString(CultureInfo.CurrentCulture) : Convert.ToString(v, CultureInfo.CurrentCulture);
                    else dr[c] = Convert.ChangeType(v, t.Columns[c].DataType, CultureInfo.CurrentCulture);
                }
                t.Rows.Add(dr);
            }
            return t;
        }
    }
}
