// Stands in for Microsoft SQL Server: its collation, its LIKE, its day-first dates and its implicit
// conversions, as SQLite functions; and the values of result columns typed as SQL Server types them.
using System.Collections.Concurrent;
using System.Globalization;
using System.Text;
using System.Text.RegularExpressions;
using Microsoft.Data.Sqlite;

namespace SqlServer;

public static class Funciones
{
    static readonly CultureInfo Inv = CultureInfo.InvariantCulture;
    const CompareOptions CI = CompareOptions.IgnoreCase | CompareOptions.IgnoreKanaType | CompareOptions.IgnoreWidth;
    const CompareOptions CIAI = CI | CompareOptions.IgnoreNonSpace;
    public const string FormatoFecha = "yyyy-MM-dd HH:mm:ss.fff";

    public static void Registrar(SqliteConnection c)
    {
        c.CreateCollation("CI", (a, b) => Motor.Comparador.Compare(a.TrimEnd(' '), b.TrimEnd(' '), CI));
        c.CreateCollation("CIAI", (a, b) => Motor.Comparador.Compare(a.TrimEnd(' '), b.TrimEnd(' '), CIAI));
        c.CreateFunction<object, object, object>("tlike", (v, p) => v == null || p == null ? null : Como(Texto(v), Texto(p), false) ? 1L : 0L, true);
        c.CreateFunction<object, object, object>("tlikeai", (v, p) => v == null || p == null ? null : Como(Texto(v), Texto(p), true) ? 1L : 0L, true);
        c.CreateFunction<object, object>("tfecha", v => v == null ? null : AFecha(v).ToString(FormatoFecha, Inv), true);
        c.CreateFunction<object, object>("tnum", v => v == null ? null : ANumero(v), true);
        c.CreateFunction<object, object>("tbit", v => v == null ? null : ABit(v) ? 1L : 0L, true);
        c.CreateFunction<object, object>("tstr", v => v == null ? null : Texto(v), true);
        c.CreateFunction<object>("tahora", () => DateTime.Now.ToString(FormatoFecha, Inv), false);
        c.CreateFunction<object, object, object>("tright", (s, n) => s == null || n == null ? null : Derecha(Texto(s), Convert.ToInt32(n)), true);
        c.CreateFunction<object, object>("tupper", s => s == null ? null : Texto(s).ToUpper(CultureInfo.GetCultureInfo("es-ES")), true);
        c.CreateFunction<object, object>("tlower", s => s == null ? null : Texto(s).ToLower(CultureInfo.GetCultureInfo("es-ES")), true);
        c.CreateFunction<object, object, object, object>("treplace", (s, a, b) => s == null || a == null || b == null ? null : Reemplazar(Texto(s), Texto(a), Texto(b)), true);
        c.CreateFunction<object, object, object, object>("tcharindex", (a, s, i) => a == null || s == null ? null : (long)(Motor.Comparador.IndexOf(Texto(s), Texto(a), Math.Max(0, Convert.ToInt32(i ?? 1L) - 1), CI) + 1), true);
        c.CreateFunction<object, object>("tfloor", v => v == null ? null : v is long ? v : Math.Floor(Convert.ToDouble(v, Inv)), true);
        c.CreateFunction<object, object>("tceiling", v => v == null ? null : v is long ? v : Math.Ceiling(Convert.ToDouble(v, Inv)), true);
        c.CreateFunction<object, object, object>("tsumafecha", (f, n) => f == null || n == null ? null : AFecha(f).AddDays(Convert.ToDouble(ANumero(n), Inv)).ToString(FormatoFecha, Inv), true);
        c.CreateFunction<object, object, object>("tconvertir", (v, estilo) => v == null ? null : Estilo(v, Convert.ToInt32(estilo)), true);
    }

    /// <summary>
    /// A negative length gives an empty string in this stub, unlike SQL Server's RIGHT, which
    /// raises an error for a negative length.
    /// </summary>
    static string Derecha(string s, int n) => n <= 0 ? "" : n >= s.Length ? s : s.Substring(s.Length - n);

    static string Reemplazar(string s, string a, string b)
    {
        if (a == "") return s;
        var sb = new StringBuilder();
        int i = 0;
        while (true)
        {
            int j = Motor.Comparador.IndexOf(s, a, i, CI);
            if (j < 0) break;
            sb.Append(s, i, j - i).Append(b);
            i = j + a.Length;
        }
        return sb.Append(s, i, s.Length - i).ToString();
    }

    static string Estilo(object v, int estilo)
    {
        var f = AFecha(v);
        // Only these eight styles are known here. Every other number throws error 281 in this
        // stub, including styles SQL Server accepts for datetime, such as 1, 101 or 126.
        return estilo switch
        {
            103 => f.ToString("dd/MM/yyyy", Inv),
            3 => f.ToString("dd/MM/yy", Inv),
            104 => f.ToString("dd.MM.yyyy", Inv),
            105 => f.ToString("dd-MM-yyyy", Inv),
            108 => f.ToString("HH:mm:ss", Inv),
            112 => f.ToString("yyyyMMdd", Inv),
            120 => f.ToString("yyyy-MM-dd HH:mm:ss", Inv),
            121 => f.ToString(FormatoFecha, Inv),
            _ => throw new ErrorSql(281, $"{estilo} is not a valid style number when converting from datetime to a character string."),
        };
    }

    public static string Texto(object v) => v switch
    {
        string s => s,
        double d => d.ToString("0.############", Inv),
        byte[] b => Encoding.UTF8.GetString(b),
        _ => Convert.ToString(v, Inv),
    };

    // LIKE: %, _, [abc], [a-z], [^a], case-insensitive (and accent-insensitive for _AI collations).
    static readonly ConcurrentDictionary<(string, bool), Regex> patrones = new();

    static string SinAcentos(string s)
    {
        var d = s.Normalize(NormalizationForm.FormD);
        var sb = new StringBuilder(d.Length);
        foreach (char ch in d)
            if (CharUnicodeInfo.GetUnicodeCategory(ch) != UnicodeCategory.NonSpacingMark) sb.Append(ch);
        return sb.ToString().Normalize(NormalizationForm.FormC);
    }

    public static bool Como(string valor, string patron, bool sinAcentos)
    {
        if (sinAcentos) { valor = SinAcentos(valor); patron = SinAcentos(patron); }
        if (patrones.Count > 2000) patrones.Clear();
        var re = patrones.GetOrAdd((patron, sinAcentos), k =>
        {
            var sb = new StringBuilder("^");
            string p = k.Item1;
            for (int i = 0; i < p.Length; i++)
            {
                char ch = p[i];
                if (ch == '%') sb.Append(".*");
                else if (ch == '_') sb.Append('.');
                else if (ch == '[')
                {
                    int fin = p.IndexOf(']', i + 1);
                    if (fin < 0) { sb.Append(Regex.Escape("[")); continue; }
                    string dentro = p.Substring(i + 1, fin - i - 1);
                    bool niega = dentro.StartsWith("^");
                    if (niega) dentro = dentro.Substring(1);
                    sb.Append('[').Append(niega ? "^" : "");
                    foreach (char x in dentro) sb.Append(x == '-' ? "-" : Regex.Escape(x.ToString()).Replace("]", "\\]"));
                    sb.Append(']');
                    i = fin;
                }
                else sb.Append(Regex.Escape(ch.ToString()));
            }
            sb.Append(" *$");
            return new Regex(sb.ToString(), RegexOptions.IgnoreCase | RegexOptions.CultureInvariant | RegexOptions.Singleline);
        });
        return re.IsMatch(valor);
    }

    // Dates: SQL Server with a Spanish login reads strings day first (dmy); 4-digit years first read y-d-m.
    static readonly Regex ReFecha = new(
        @"^(?:(?<a>\d{1,2})[/\-.](?<b>\d{1,2})[/\-.](?<c>\d{2}|\d{4})|(?<y>\d{4})[/\-.](?<p>\d{1,2})[/\-.](?<q>\d{1,2})(?<iso>T)?|(?<u>\d{8}))?" +
        @"\s*(?:(?<h>\d{1,2}):(?<mi>\d{1,2})(?::(?<s>\d{1,2})(?:[.:](?<f>\d{1,3})\d*)?)?\s*(?<ap>[ap]\.?\s?m\.?)?)?$",
        RegexOptions.IgnoreCase | RegexOptions.CultureInvariant);

    public static DateTime? LeerFecha(string s)
    {
        s = s.Trim();
        if (s.Length == 23 && DateTime.TryParseExact(s, FormatoFecha, Inv, DateTimeStyles.None, out var iso)) return iso;
        var m = ReFecha.Match(s);
        if (!m.Success) return null;
        int dia = 1, mes = 1, anio = 1900;
        if (m.Groups["a"].Success)
        {
            dia = int.Parse(m.Groups["a"].Value); mes = int.Parse(m.Groups["b"].Value);
            anio = int.Parse(m.Groups["c"].Value);
            if (m.Groups["c"].Value.Length == 2) anio += anio < 50 ? 2000 : 1900;
        }
        else if (m.Groups["y"].Success)
        {
            anio = int.Parse(m.Groups["y"].Value);
            int p = int.Parse(m.Groups["p"].Value), q = int.Parse(m.Groups["q"].Value);
            if (m.Groups["iso"].Success) { mes = p; dia = q; } else { dia = p; mes = q; }
        }
        else if (m.Groups["u"].Success)
        {
            string u = m.Groups["u"].Value;
            anio = int.Parse(u.Substring(0, 4)); mes = int.Parse(u.Substring(4, 2)); dia = int.Parse(u.Substring(6, 2));
        }
        int h = 0, mi = 0, sg = 0, ms = 0;
        if (m.Groups["h"].Success)
        {
            h = int.Parse(m.Groups["h"].Value); mi = int.Parse(m.Groups["mi"].Value);
            if (m.Groups["s"].Success) sg = int.Parse(m.Groups["s"].Value);
            if (m.Groups["f"].Success) ms = int.Parse(m.Groups["f"].Value.PadRight(3, '0'));
            if (m.Groups["ap"].Success)
            {
                bool pm = char.ToLowerInvariant(m.Groups["ap"].Value[0]) == 'p';
                if (h == 12) h = 0;
                if (pm) h += 12;
            }
        }
        if (anio < 1753 || anio > 9999 || mes < 1 || mes > 12 || dia < 1 || dia > DateTime.DaysInMonth(anio, mes) || h > 23 || mi > 59 || sg > 59) return null;
        // The milliseconds are kept exactly as read, unlike SQL Server's datetime, which rounds
        // them to .000, .003 or .007 of a second. For example, 12:00:00.001 stays .001 here but
        // becomes .000 in SQL Server.
        return new DateTime(anio, mes, dia, h, mi, sg, ms);
    }

    public static DateTime AFecha(object v) => v switch
    {
        DateTime f => f,
        long n => new DateTime(1900, 1, 1).AddDays(n),
        double d => new DateTime(1900, 1, 1).AddDays(d),
        _ => LeerFecha(Texto(v)) ?? throw new ErrorSql(241, "Conversion failed when converting date and/or time from character string."),
    };

    public static object ANumero(object v)
    {
        switch (v)
        {
            case long or double: return v;
            case bool b: return b ? 1L : 0L;
            case int i: return (long)i;
            case decimal d: return (double)d;
        }
        string s = Texto(v).Trim();
        if (s == "") return 0L;
        if (long.TryParse(s, NumberStyles.AllowLeadingSign, Inv, out var l)) return l;
        if (double.TryParse(s, NumberStyles.Float, Inv, out var x)) return x;
        throw new ErrorSql(245, $"Conversion failed when converting the nvarchar value '{s}' to a number.");
    }

    public static bool ABit(object v)
    {
        if (v is string s)
        {
            s = s.Trim();
            if (s.Equals("true", StringComparison.OrdinalIgnoreCase)) return true;
            if (s.Equals("false", StringComparison.OrdinalIgnoreCase)) return false;
            if (double.TryParse(s, NumberStyles.Float, Inv, out var d)) return d != 0;
            throw new ErrorSql(245, $"Conversion failed when converting the nvarchar value '{s}' to data type bit.");
        }
        return Convert.ToDouble(ANumero(v), Inv) != 0;
    }

    /// <summary>A value as SQLite stores it: dates as text 'yyyy-MM-dd HH:mm:ss.fff', bits as 0/1, decimals as reals.</summary>
    public static object ParaSqlite(object v) => v switch
    {
        null => DBNull.Value,
        DateTime f => f.ToString(FormatoFecha, Inv),
        bool b => b ? 1L : 0L,
        decimal d => (double)d,
        int i => (long)i,
        float x => (double)x,
        _ => v,
    };

    /// <summary>The result columns' types (unknown ones from the values) and the values turned into them.</summary>
    public static List<(string, Tipo)> TiposResultado(List<(string Nombre, Tipo Tipo)> cols, List<object[]> filas)
    {
        var res = new List<(string, Tipo)>();
        for (int i = 0; i < cols.Count; i++)
        {
            var t = cols[i].Tipo;
            object primero = filas.Select(f => f[i]).FirstOrDefault(v => v != null);
            if (t.Clase == Clase.Desconocido)
                t = primero switch
                {
                    long => Tipo.Int,
                    double => Tipo.Float,
                    byte[] => Tipo.VarBinaryMax,
                    string => Tipo.NVarChar(4000),
                    _ => Tipo.Int,
                };
            if (t.Clase == Clase.Int && filas.Any(f => f[i] is long n && (n > int.MaxValue || n < int.MinValue))) t = Tipo.BigInt;
            if (t.Clase == Clase.Text && !t.Max && filas.Any(f => f[i] != null && Texto(f[i]).Length > 4000)) t = Tipo.NVarCharMax;
            if (t.Clase == Clase.Decimal && t.Escala < 0)
            {
                int escala = 0;
                foreach (var f in filas)
                    if (f[i] != null) escala = Math.Max(escala, Math.Min(10, (int)((decimal.GetBits(Convert.ToDecimal(ANumero(f[i]), Inv))[3] >> 16) & 0xFF)));
                t = Tipo.Decimal(38, escala);
            }
            foreach (var f in filas)
                if (f[i] != null) f[i] = Valor(f[i], t);
            res.Add((cols[i].Nombre, t));
        }
        return res;
    }

    static object Valor(object v, Tipo t)
    {
        switch (t.Clase)
        {
            case Clase.Int: return Convert.ToInt32(Entero(v));
            case Clase.BigInt: return Entero(v);
            case Clase.Bit: return ABit(v);
            case Clase.Float: return Convert.ToDouble(ANumero(v), Inv);
            case Clase.Decimal:
                {
                    object n = ANumero(v);
                    // Non-integer values pass through double, so digits beyond about 15
                    // significant ones are lost. SQL Server's decimal keeps up to 38 digits
                    // exactly.
                    return n is long l ? (decimal)l : (decimal)(double)n;
                }
            case Clase.DateTime: return AFecha(v);
            case Clase.Binary: return v is byte[] b ? b : Encoding.UTF8.GetBytes(Texto(v));
            default: return Texto(v);
        }
    }

    static long Entero(object v)
    {
        object n = ANumero(v);
        return n is long l ? l : (long)Math.Truncate((double)n);
    }
}
