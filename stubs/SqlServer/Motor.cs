// Stands in for Microsoft SQL Server: the databases (one SQLite file each in the data folder), their catalogs,
// the statements that act on databases and transactions, and SQL Server's conversions of values.
using System.Globalization;
using System.Text;
using System.Text.RegularExpressions;
using Microsoft.Data.Sqlite;
using Microsoft.SqlServer.TransactSql.ScriptDom;

namespace SqlServer;

public enum Clase { Desconocido, Binary, Text, Bit, Int, BigInt, Decimal, Float, DateTime }

/// <summary>A SQL Server type, as far as the result columns and the conversions need it.</summary>
public sealed class Tipo
{
    public Clase Clase;
    public int Escala;
    public int Largo;
    public bool Max;

    public static readonly Tipo Desconocido = new() { Clase = Clase.Desconocido };
    public static readonly Tipo Int = new() { Clase = Clase.Int };
    public static readonly Tipo BigInt = new() { Clase = Clase.BigInt };
    public static readonly Tipo Bit = new() { Clase = Clase.Bit };
    public static readonly Tipo Float = new() { Clase = Clase.Float };
    public static readonly Tipo DateTime = new() { Clase = Clase.DateTime };
    public static readonly Tipo Money = new() { Clase = Clase.Decimal, Escala = 4 };
    public static readonly Tipo NVarCharMax = new() { Clase = Clase.Text, Max = true };
    public static readonly Tipo VarBinaryMax = new() { Clase = Clase.Binary, Max = true };
    public static Tipo Decimal(int precision, int escala) => new() { Clase = Clase.Decimal, Escala = escala, Largo = precision };
    public static Tipo NVarChar(int largo) => largo > 4000 ? NVarCharMax : new() { Clase = Clase.Text, Largo = largo };

    public bool Numerico => Clase is Clase.Int or Clase.BigInt or Clase.Decimal or Clase.Float or Clase.Bit;
    public int Precedencia => (int)Clase;

    /// <summary>From a declared column type as SQLite keeps it ("nvarchar(50)", "decimal(18,2)", "INTEGER").</summary>
    public static Tipo Desde(string declarado)
    {
        var m = Regex.Match(declarado ?? "", @"^\s*([a-z0-9_]+)\s*(?:\(\s*(max|-1|\d+)\s*(?:,\s*(\d+)\s*)?\))?", RegexOptions.IgnoreCase);
        string n = m.Groups[1].Value.ToLowerInvariant();
        string a1 = m.Groups[2].Value, a2 = m.Groups[3].Value;
        switch (n)
        {
            // smallint and tinyint become int here, so their narrower ranges are not enforced; SQL
            // Server keeps each as its own type.
            case "int": case "integer": case "smallint": case "tinyint": return Int;
            case "bigint": return BigInt;
            case "bit": return Bit;
            case "decimal": case "numeric": return Decimal(a1 == "" ? 18 : int.Parse(a1), a2 == "" ? 0 : int.Parse(a2));
            case "money": case "smallmoney": return Money;
            case "float": case "real": case "double": return Float;
            // date, smalldatetime and datetime2 all become datetime in this stub, whereas SQL
            // Server keeps date without a time part and datetime2 with finer precision.
            case "datetime": case "smalldatetime": case "date": case "datetime2": return DateTime;
            case "image": case "varbinary": case "binary": case "timestamp": case "rowversion": case "blob": return VarBinaryMax;
            case "text": case "ntext": case "xml": return NVarCharMax;
            case "char": case "nchar": case "varchar": case "nvarchar":
                return a1 == "max" || a1 == "-1" ? NVarCharMax : NVarChar(a1 == "" ? 1 : int.Parse(a1));
            case "sysname": return NVarChar(128);
            // uniqueidentifier is handled as nvarchar(36) text here; SQL Server stores it as its
            // own 16-byte type.
            case "uniqueidentifier": return NVarChar(36);
            default: return Desconocido;
        }
    }
}

public sealed class Columna
{
    public string Nombre;
    public Tipo Tipo;
    public bool Identidad;
}

public sealed class Tabla
{
    public string Nombre;
    public List<Columna> Columnas = new();
    public Columna Buscar(string n) => Columnas.Find(c => c.Nombre.Equals(n, StringComparison.OrdinalIgnoreCase));
}

/// <summary>One database: its SQLite file and connection, shared by every session, one statement at a time.</summary>
public sealed class Base
{
    public string Nombre;
    public string Fichero;
    public int Id;
    public SqliteConnection Con;
    public readonly SemaphoreSlim Puerta = new(1, 1);
    public SesionTds Duenio;
    public bool Borrada;
    Dictionary<string, Tabla> tablas;

    public Dictionary<string, Tabla> Tablas
    {
        get
        {
            if (tablas != null) return tablas;
            var t = new Dictionary<string, Tabla>(StringComparer.OrdinalIgnoreCase);
            var nombres = new List<string>();
            using (var c = Con.CreateCommand())
            {
                c.CommandText = "SELECT name FROM sqlite_master WHERE type='table' AND name NOT LIKE 'sqlite_%'";
                using var r = c.ExecuteReader();
                while (r.Read()) nombres.Add(r.GetString(0));
            }
            foreach (var n in nombres)
            {
                var tabla = new Tabla { Nombre = n };
                using var c = Con.CreateCommand();
                c.CommandText = "PRAGMA table_info(\"" + n.Replace("\"", "\"\"") + "\")";
                using var r = c.ExecuteReader();
                while (r.Read())
                {
                    string tipo = r.GetString(2);
                    tabla.Columnas.Add(new Columna { Nombre = r.GetString(1), Tipo = Tipo.Desde(tipo), Identidad = tipo == "INTEGER" && r.GetInt32(5) > 0 });
                }
                t[n] = tabla;
            }
            return tablas = t;
        }
    }

    public void Invalidar() => tablas = null;

    public Tabla Tabla(string nombre) => Tablas.TryGetValue(nombre, out var t) ? t : null;
}

public static class Motor
{
    public static string Carpeta;
    static readonly Dictionary<string, Base> bases = new(StringComparer.OrdinalIgnoreCase);
    static int ultimoId = 4;
    public static readonly CompareInfo Comparador = CultureInfo.GetCultureInfo("es-ES").CompareInfo;
    const string Extension = ".sqlite";

    public static void Iniciar(string carpeta)
    {
        Carpeta = carpeta;
        Directory.CreateDirectory(carpeta);
        foreach (var f in Directory.GetFiles(carpeta, "*" + Extension).OrderBy(f => f, StringComparer.Ordinal))
            Registrar(Path.GetFileNameWithoutExtension(f));
        if (!bases.ContainsKey("master")) Registrar("master");
    }

    static Base Registrar(string nombre)
    {
        var b = new Base { Nombre = nombre, Fichero = Path.Combine(Carpeta, nombre + Extension), Id = nombre.Equals("master", StringComparison.OrdinalIgnoreCase) ? 1 : ++ultimoId };
        lock (bases) bases[nombre] = b;
        return b;
    }

    public static Base BuscarBase(string nombre)
    {
        lock (bases) return bases.TryGetValue(nombre ?? "", out var b) ? b : null;
    }

    public static List<Base> Bases() { lock (bases) return bases.Values.OrderBy(b => b.Id).ToList(); }

    static void Abrir(Base b)
    {
        if (b.Con != null) return;
        var con = new SqliteConnection(new SqliteConnectionStringBuilder { DataSource = b.Fichero, Pooling = false }.ToString());
        con.Open();
        Funciones.Registrar(con);
        using (var c = con.CreateCommand())
        {
            c.CommandText = "PRAGMA journal_mode=WAL; PRAGMA synchronous=NORMAL;";
            c.ExecuteNonQuery();
        }
        b.Con = con;
    }

    static void Cerrar(Base b)
    {
        if (b.Con == null) return;
        b.Con.Close();
        b.Con.Dispose();
        b.Con = null;
        b.Invalidar();
        SqliteConnection.ClearAllPools();
    }

    /// <summary>Takes the database for this session (waits while another session holds it or its transaction).</summary>
    static bool Tomar(Base b, SesionTds s)
    {
        if (b.Duenio == s) return false;
        // A session waits for the whole database, at most 30 seconds, while SQL Server locks rows,
        // pages or tables and by default waits without a time limit.
        if (!b.Puerta.Wait(TimeSpan.FromSeconds(30))) throw new ErrorSql(1222, "Lock request time out period exceeded.");
        b.Duenio = s;
        if (b.Borrada)
        {
            b.Duenio = null;
            b.Puerta.Release();
            throw new ErrorSql(911, $"Database '{b.Nombre}' does not exist. Make sure that the name is entered correctly.");
        }
        try { Abrir(b); } catch { b.Duenio = null; b.Puerta.Release(); throw; }
        return true;
    }

    static void Soltar(Base b, SesionTds s, bool tomada)
    {
        if (!tomada || (s.NivelTransaccion > 0 && s.BaseTransaccion == b)) return;
        b.Duenio = null;
        b.Puerta.Release();
    }

    public static void EjecutarLote(SesionTds s, string sql, Dictionary<string, Parametro> pars, Respuesta r)
    {
        var arbol = new TSql160Parser(true).Parse(new StringReader(sql), out var errores);
        if (errores.Count > 0)
        {
            var e = errores[0];
            r.Error(102, $"{e.Message} (line {e.Line}, column {e.Column})");
            r.Hecho(2, 0, false);
            return;
        }
        // Every batch the parser finds runs in turn; SQL Server itself does not split on GO, which
        // only client tools treat as a separator.
        foreach (var lote in ((TSqlScript)arbol).Batches)
            foreach (var st in lote.Statements)
                Ejecutar(s, st, pars, r);
    }

    static void Ejecutar(SesionTds s, TSqlStatement st, Dictionary<string, Parametro> pars, Respuesta r)
    {
        try
        {
            switch (st)
            {
                case BeginEndBlockStatement bloque:
                    foreach (var x in bloque.StatementList.Statements) Ejecutar(s, x, pars, r);
                    return;
                case IfStatement si:
                    {
                        var b = s.BaseActual;
                        bool tomada = Tomar(b, s);
                        bool cierto;
                        try
                        {
                            string cond = new Traductor(b, pars, s).Condicion(si.Predicate);
                            using var c = Comando(b, "SELECT CASE WHEN " + cond + " THEN 1 ELSE 0 END", pars);
                            cierto = Convert.ToInt64(c.ExecuteScalar()) == 1;
                        }
                        finally { Soltar(b, s, tomada); }
                        if (cierto) Ejecutar(s, si.ThenStatement, pars, r);
                        else if (si.ElseStatement != null) Ejecutar(s, si.ElseStatement, pars, r);
                        return;
                    }
                case UseStatement use:
                    {
                        var b = BuscarBase(use.DatabaseName.Value) ?? throw new ErrorSql(911, $"Database '{use.DatabaseName.Value}' does not exist. Make sure that the name is entered correctly.");
                        r.CambioEntorno(1, b.Nombre, s.BaseActual.Nombre);
                        r.Info(5701, $"Changed database context to '{b.Nombre}'.");
                        s.BaseActual = b;
                        r.Hecho(0, 0, false);
                        return;
                    }
                case CreateDatabaseStatement cd: CrearBase(cd.DatabaseName.Value); r.Hecho(0, 0, false); return;
                case DropDatabaseStatement dd:
                    foreach (var n in dd.Databases) BorrarBase(s, n.Value, dd.IsIfExists);
                    r.Hecho(0, 0, false);
                    return;
                // The backup is a SQLite copy of the file, not SQL Server's backup format, so SQL
                // Server could not restore it.
                case BackupDatabaseStatement bk: Copiar(s, bk, pars); r.Hecho(0, 0, false); return;
                case RestoreStatement rs: Restaurar(s, rs, pars); r.Hecho(0, 0, false); return;
                case BeginTransactionStatement: Comenzar(s, r); r.Hecho(0, 0, false); return;
                case CommitTransactionStatement: Confirmar(s, r); r.Hecho(0, 0, false); return;
                // A ROLLBACK that names a savepoint still undoes the whole transaction here,
                // whereas SQL Server undoes only the work after that savepoint.
                case RollbackTransactionStatement: Deshacer(s, r); r.Hecho(0, 0, false); return;
                case PrintStatement pr:
                    // Only a string literal is printed; any other expression gives an empty
                    // message here, while SQL Server evaluates it.
                    r.Info(0, (pr.Expression as StringLiteral)?.Value ?? "");
                    return;
                // Every SET option is accepted and ignored, so with NOCOUNT ON row counts are
                // still sent, unlike SQL Server, which stops reporting them.
                case PredicateSetStatement:
                case SetCommandStatement:
                    return; // SET NOCOUNT, SET DATEFORMAT...: this stand-in always reads dates day first
            }
            EjecutarSql(s, st, pars, r);
        }
        catch (ErrorSql e) { r.Error(e.Numero, e.Message); r.Hecho(2, 0, false); }
        catch (SqliteException e) { r.Error(Numero(e), Mensaje(e)); r.Hecho(2, 0, false); }
    }

    static int Numero(SqliteException e) => e.SqliteExtendedErrorCode switch
    {
        1555 or 2067 => 2627,
        1299 => 515,
        _ => 50000,
    };

    static string Mensaje(SqliteException e)
    {
        var m = Regex.Match(e.Message, @"^SQLite Error \d+: '(.*)'\.?$", RegexOptions.Singleline);
        string t = m.Success ? m.Groups[1].Value : e.Message;
        if (e.SqliteExtendedErrorCode is 1555 or 2067) return "Violation of PRIMARY KEY or UNIQUE KEY constraint: cannot insert duplicate key (" + t + ").";
        if (e.SqliteExtendedErrorCode == 1299) return "Cannot insert the value NULL into column (" + t + ").";
        return t;
    }

    static SqliteCommand Comando(Base b, string sql, Dictionary<string, Parametro> pars)
    {
        var c = b.Con.CreateCommand();
        c.CommandText = sql;
        if (pars != null)
            foreach (var p in pars.Values)
                c.Parameters.AddWithValue(Traductor.NombreParametro(p.Nombre), Funciones.ParaSqlite(p.Valor));
        return c;
    }

    static void EjecutarSql(SesionTds s, TSqlStatement st, Dictionary<string, Parametro> pars, Respuesta r)
    {
        var b = s.BaseActual;
        bool tomada = Tomar(b, s);
        try
        {
            var plan = new Traductor(b, pars, s).Traducir(st);
            if (plan.Columnas != null)
            {
                var filas = new List<object[]>();
                using (var c = Comando(b, plan.Sql[0], pars))
                using (var lector = c.ExecuteReader())
                {
                    int n = plan.Columnas.Count;
                    while (lector.Read())
                    {
                        var fila = new object[n];
                        for (int i = 0; i < n; i++) fila[i] = lector.IsDBNull(i) ? null : lector.GetValue(i);
                        filas.Add(fila);
                    }
                }
                var cols = Funciones.TiposResultado(plan.Columnas, filas);
                r.Resultado(cols, filas);
                r.Hecho(0, filas.Count, true);
                return;
            }
            long cuenta = 0;
            foreach (var sql in plan.Sql)
            {
                using var c = Comando(b, sql, pars);
                cuenta = c.ExecuteNonQuery();
            }
            if (plan.CambiaEsquema) b.Invalidar();
            if (plan.Cuenta) r.Hecho(0, cuenta, true, plan.Comando);
            else r.Hecho(0, 0, false);
        }
        catch (SqliteException)
        {
            b.Invalidar();
            throw;
        }
        finally { Soltar(b, s, tomada); }
    }

    // Databases
    public static void CrearBase(string nombre)
    {
        lock (bases)
        {
            if (bases.ContainsKey(nombre)) throw new ErrorSql(1801, $"Database '{nombre}' already exists. Choose a different database name.");
            if (nombre.IndexOfAny(Path.GetInvalidFileNameChars()) >= 0) throw new ErrorSql(1801, $"Invalid database name '{nombre}'.");
            Abrir(Registrar(nombre));
        }
    }

    static void BorrarBase(SesionTds s, string nombre, bool siExiste)
    {
        var b = BuscarBase(nombre);
        if (b == null)
        {
            if (siExiste) return;
            throw new ErrorSql(3701, $"Cannot drop the database '{nombre}', because it does not exist or you do not have permission.");
        }
        if (s.BaseActual == b || b.Id == 1) throw new ErrorSql(3702, $"Cannot drop database \"{b.Nombre}\" because it is currently in use.");
        bool tomada = Tomar(b, s);
        try
        {
            Cerrar(b);
            b.Borrada = true;
            lock (bases) bases.Remove(b.Nombre);
            foreach (var f in new[] { b.Fichero, b.Fichero + "-wal", b.Fichero + "-shm" })
                if (File.Exists(f)) File.Delete(f);
        }
        finally { Soltar(b, s, tomada); }
    }

    static string RutaDisco(IList<DeviceInfo> dispositivos, Dictionary<string, Parametro> pars)
    {
        string valor = null;
        // Only one DISK device is taken; SQL Server also accepts several devices for one backup,
        // and other kinds of device.
        if (dispositivos.Count == 1 && dispositivos[0].DeviceType == DeviceType.Disk)
        {
            if (dispositivos[0].PhysicalDevice is StringLiteral l) valor = l.Value;
            else if (dispositivos[0].PhysicalDevice is VariableReference v && pars != null && pars.TryGetValue(v.Name, out var p)) valor = Convert.ToString(p.Valor);
        }
        if (valor == null)
            throw new ErrorSql(3201, "Only one DISK = 'file' or DISK = @parameter device is supported by this stand-in.");
        string ruta = valor.Replace('\\', '/');
        // A drive letter is dropped here, so C:\Copias\a.bak is written at /Copias/a.bak, where
        // SQL Server would use the Windows path as given.
        if (Regex.IsMatch(ruta, "^[A-Za-z]:/")) ruta = ruta.Substring(2);
        return ruta;
    }

    static string NombreBase(IdentifierOrValueExpression n) => n.Identifier?.Value ?? (n.ValueExpression as StringLiteral)?.Value;

    /// <summary>BACKUP DATABASE x TO DISK = 'file': a copy of the SQLite file.</summary>
    static void Copiar(SesionTds s, BackupDatabaseStatement bk, Dictionary<string, Parametro> pars)
    {
        string nombre = NombreBase(bk.DatabaseName);
        var b = BuscarBase(nombre) ?? throw new ErrorSql(911, $"Database '{nombre}' does not exist. Make sure that the name is entered correctly.");
        string ruta = RutaDisco(bk.Devices, pars);
        bool tomada = Tomar(b, s);
        try
        {
            if (File.Exists(ruta)) File.Delete(ruta);
            using var destino = new SqliteConnection(new SqliteConnectionStringBuilder { DataSource = ruta, Pooling = false }.ToString());
            destino.Open();
            b.Con.BackupDatabase(destino);
        }
        catch (Exception e) when (e is IOException or UnauthorizedAccessException or SqliteException)
        {
            throw new ErrorSql(3201, $"Cannot open backup device '{ruta}'. {e.Message}");
        }
        finally { Soltar(b, s, tomada); }
    }

    /// <summary>RESTORE DATABASE x FROM DISK = 'file': the file becomes the database (created or replaced).</summary>
    static void Restaurar(SesionTds s, RestoreStatement rs, Dictionary<string, Parametro> pars)
    {
        // Only RESTORE DATABASE works in this stub; SQL Server also has RESTORE LOG, HEADERONLY,
        // FILELISTONLY and VERIFYONLY.
        if (rs.Kind != RestoreStatementKind.Database) throw new ErrorSql(3013, $"RESTORE {rs.Kind} is not supported by this stand-in.");
        string nombre = NombreBase(rs.DatabaseName);
        string ruta = RutaDisco(rs.Devices, pars);
        if (!File.Exists(ruta)) throw new ErrorSql(3201, $"Cannot open backup device '{ruta}'. Operating system error 2(The system cannot find the file specified.).");
        var b = BuscarBase(nombre);
        // Only this session's own current database blocks the restore; another session using it
        // just makes this one wait in Tomar, whereas SQL Server refuses while any connection uses
        // it.
        if (b != null && s.BaseActual == b) throw new ErrorSql(3101, "Exclusive access could not be obtained because the database is in use.");
        if (b == null) { lock (bases) b = Registrar(nombre); }
        bool tomada = Tomar(b, s);
        try
        {
            using var origen = new SqliteConnection(new SqliteConnectionStringBuilder { DataSource = ruta, Pooling = false, Mode = SqliteOpenMode.ReadOnly }.ToString());
            origen.Open();
            origen.BackupDatabase(b.Con);
            b.Invalidar();
        }
        finally { Soltar(b, s, tomada); }
    }

    // Transactions: one per session, in the database where it began; the database waits for it.
    public static void Comenzar(SesionTds s, Respuesta r)
    {
        if (s.NivelTransaccion == 0)
        {
            var b = s.BaseActual;
            Tomar(b, s);
            try
            {
                using var c = Comando(b, "BEGIN", null);
                c.ExecuteNonQuery();
            }
            catch { Soltar(b, s, true); throw; }
            // The transaction belongs to this one database: statements run after USE of another
            // database take and release that database on their own and ROLLBACK does not undo
            // them, unlike SQL Server, where one transaction spans databases.
            s.BaseTransaccion = b;
            s.IdTransaccion = SesionTds.NuevaTransaccion();
            r.CambioTransaccion(8, s.IdTransaccion);
        }
        s.NivelTransaccion++;
    }

    public static void Confirmar(SesionTds s, Respuesta r)
    {
        if (s.NivelTransaccion == 0) throw new ErrorSql(3902, "The COMMIT TRANSACTION request has no corresponding BEGIN TRANSACTION.");
        if (--s.NivelTransaccion > 0) return;
        Terminar(s, "COMMIT");
        r.CambioTransaccion(9, s.IdTransaccion);
    }

    public static void Deshacer(SesionTds s, Respuesta r)
    {
        if (s.NivelTransaccion == 0) throw new ErrorSql(3903, "The ROLLBACK TRANSACTION request has no corresponding BEGIN TRANSACTION.");
        DeshacerTransaccion(s);
        r.CambioTransaccion(10, s.IdTransaccion);
    }

    public static void DeshacerTransaccion(SesionTds s)
    {
        if (s.NivelTransaccion == 0) return;
        s.NivelTransaccion = 0;
        Terminar(s, "ROLLBACK");
    }

    static void Terminar(SesionTds s, string orden)
    {
        var b = s.BaseTransaccion;
        s.BaseTransaccion = null;
        try
        {
            if (b.Con != null)
            {
                using var c = Comando(b, orden, null);
                try { c.ExecuteNonQuery(); }
                catch (SqliteException) when (orden == "ROLLBACK") { }
                b.Invalidar();
            }
        }
        finally
        {
            b.Duenio = null;
            b.Puerta.Release();
        }
    }
}
