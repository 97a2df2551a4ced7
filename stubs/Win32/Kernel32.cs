// Stand-in for the kernel32.dll INI-file calls (no kernel32 under Mono): GetPrivateProfileString,
// GetPrivateProfileInt and WritePrivateProfileString, read and written in managed code on the same
// "[Section]" / "Key=Value" text file, with the Windows rules the callers rely on (027 cntListaServerSQL).
using System;
using System.Collections.Generic;
using System.IO;
using System.Text;

namespace Win32
{
    public static class Kernel32
    {
        /// <summary>Copies the value of Key in Section (or Default) into ReturnedString, at most Size - 1
        /// characters, and returns the count copied.</summary>
        public static int GetPrivateProfileString(string lpApplicationName, string lpKeyName, string lpDefault,
            StringBuilder lpReturnedString, int nSize, string lpFileName)
        {
            var lines = Read(lpFileName);
            int i = Find(lines, lpApplicationName, lpKeyName);
            string value = i >= 0 ? lines[i].Substring(lines[i].IndexOf('=') + 1).Trim() : (lpDefault ?? "").Trim();
            if (nSize <= 0) return 0;
            if (value.Length > nSize - 1) value = value.Substring(0, nSize - 1);
            lpReturnedString.Length = 0;
            lpReturnedString.Append(value);
            return value.Length;
        }

        /// <summary>The value of Key in Section as an integer (its leading digits), or Default when
        /// the key is missing.</summary>
        public static int GetPrivateProfileInt(string lpApplicationName, string lpKeyName, int nDefault, string lpFileName)
        {
            var lines = Read(lpFileName);
            int i = Find(lines, lpApplicationName, lpKeyName);
            if (i < 0) return nDefault;
            string v = lines[i].Substring(lines[i].IndexOf('=') + 1).Trim();
            int n = 0, k = 0;
            bool neg = v.StartsWith("-");
            if (neg) k = 1;
            for (; k < v.Length && char.IsDigit(v[k]); k++) n = n * 10 + (v[k] - '0');
            return neg ? -n : n;
        }

        /// <summary>Writes Key=String in Section, adding the section or key when missing. A null Section
        /// only flushes (the file is always written at once here). Returns non-zero on success.</summary>
        public static int WritePrivateProfileString(string lpApplicationName, string lpKeyName, string lpString, string lpFileName)
        {
            if (lpApplicationName == null) return 1;
            try
            {
                var lines = Read(lpFileName);
                int start = Section(lines, lpApplicationName);
                int i = Find(lines, lpApplicationName, lpKeyName);
                if (i >= 0)
                    lines[i] = lpKeyName + "=" + lpString;
                else if (start >= 0)
                {
                    int end = End(lines, start);
                    while (end > start + 1 && lines[end - 1].Trim().Length == 0) end--;
                    lines.Insert(end, lpKeyName + "=" + lpString);
                }
                else
                {
                    lines.Add("[" + lpApplicationName + "]");
                    lines.Add(lpKeyName + "=" + lpString);
                }
                File.WriteAllLines(lpFileName, lines.ToArray(), Encoding.Default is UTF8Encoding ? new UTF8Encoding(false) : Encoding.Default);
                return 1;
            }
            catch (IOException) { return 0; }
            catch (UnauthorizedAccessException) { return 0; }
        }

        static List<string> Read(string file)
        {
            return file != null && File.Exists(file) ? new List<string>(File.ReadAllLines(file, Encoding.Default)) : new List<string>();
        }

        // index of the "[Section]" line, or -1
        static int Section(List<string> lines, string section)
        {
            for (int i = 0; i < lines.Count; i++)
            {
                string t = lines[i].Trim();
                if (t.StartsWith("[") && t.EndsWith("]") && string.Equals(t.Substring(1, t.Length - 2).Trim(), section, StringComparison.OrdinalIgnoreCase))
                    return i;
            }
            return -1;
        }

        // index after the last line of the section that starts at start
        static int End(List<string> lines, int start)
        {
            int i = start + 1;
            while (i < lines.Count && !lines[i].TrimStart().StartsWith("[")) i++;
            return i;
        }

        static int Find(List<string> lines, string section, string key)
        {
            int start = Section(lines, section);
            if (start < 0 || key == null) return -1;
            for (int i = start + 1, end = End(lines, start); i < end; i++)
            {
                int eq = lines[i].IndexOf('=');
                if (eq > 0 && string.Equals(lines[i].Substring(0, eq).Trim(), key, StringComparison.OrdinalIgnoreCase)) return i;
            }
            return -1;
        }
    }
}
