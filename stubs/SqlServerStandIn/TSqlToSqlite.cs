// Part of the stand-in for Microsoft SQL Server (see Program.cs): turns T-SQL text into statements
// that SQLite runs. Only the forms that SQLite spells differently are rewritten: TOP n, ISNULL,
// {fn now()}, YEAR/MONTH/DAY() and an int IDENTITY column. String literals are left untouched.
using System;
using System.Collections.Generic;
using System.Text.RegularExpressions;

static class TSqlToSqlite
{
    const RegexOptions Options = RegexOptions.IgnoreCase | RegexOptions.CultureInvariant;
    static readonly Dictionary<string, string> DateParts = new Dictionary<string, string>(StringComparer.OrdinalIgnoreCase)
        { { "year", "%Y" }, { "month", "%m" }, { "day", "%d" } };

    /// <summary>Drops -- comments, splits the text at semicolons outside string literals and rewrites each statement.</summary>
    public static IEnumerable<string> Statements(string tsql)
    {
        var literals = new List<string>();
        string code = Regex.Replace(tsql, "'(?:[^']|'')*'|--[^\n]*", m =>
        {
            if (m.Value.StartsWith("--")) return "";
            literals.Add(m.Value);
            return "\u0001" + (literals.Count - 1) + "\u0001";
        });
        foreach (string statement in code.Split(';'))
        {
            if (statement.Trim() == "") continue;
            string sqlite = Rewrite(statement);
            yield return Regex.Replace(sqlite, "\u0001(\\d+)\u0001", m => literals[int.Parse(m.Groups[1].Value)]);
        }
    }

    static string Rewrite(string code)
    {
        code = Regex.Replace(code, @"\{\s*fn\s+now\s*\(\s*\)\s*\}", "strftime('%Y-%m-%d %H:%M:%f', 'now', 'localtime')", Options);
        code = Regex.Replace(code, @"\bisnull\s*\(", "ifnull(", Options);
        code = Regex.Replace(code, @"\b(year|month|day)\s*\(([^()]*)\)", m =>
            "CAST(strftime('" + DateParts[m.Groups[1].Value] + "', " + m.Groups[2].Value + ") AS INTEGER)", Options);
        code = Regex.Replace(code, @"\bint\s+identity\s*\(\s*\d+\s*,\s*\d+\s*\)", "INTEGER", Options);
        // SELECT TOP n ... becomes SELECT ... LIMIT n, the LIMIT closing the same (sub)query.
        Match top;
        while ((top = Regex.Match(code, @"\btop\s+\(?\s*(\d+)\s*\)?\s+", Options)).Success)
        {
            int end = top.Index + top.Length, depth = 0;
            for (; end < code.Length && (code[end] != ')' || depth > 0); end++)
            {
                if (code[end] == '(') depth++;
                else if (code[end] == ')') depth--;
            }
            code = code.Substring(0, top.Index) + code.Substring(top.Index + top.Length, end - top.Index - top.Length)
                + " LIMIT " + top.Groups[1].Value + code.Substring(end);
        }
        return code;
    }
}
