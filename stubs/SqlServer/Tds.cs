// Stands in for Microsoft SQL Server: the TDS side (PRELOGIN, LOGIN7, SQL batches, RPC sp_executesql,
// transaction manager requests, attention) and the response tokens, as System.Data.SqlClient speaks them.
using System.Net.Sockets;
using System.Numerics;
using System.Text;

namespace SqlServer;

/// <summary>A value as the client sent it or as a result column holds it, with its SQL type.</summary>
public sealed class Parametro
{
    public string Nombre;
    public Tipo Tipo;
    public object Valor; // null for NULL
}

/// <summary>One client connection.</summary>
public sealed class SesionTds
{
    readonly TcpClient cliente;
    readonly NetworkStream red;
    int tamPaquete = 4096;
    public Base BaseActual;
    public string BaseLogin = "master";
    public Base BaseTransaccion;
    public int NivelTransaccion;
    public long IdTransaccion;
    static long ultimaTransaccion;

    static readonly bool Traza = Environment.GetEnvironmentVariable("SQLSERVER_TRAZA") == "1";

    public SesionTds(TcpClient c) { cliente = c; red = c.GetStream(); }

    public void Atender()
    {
        try
        {
            while (true)
            {
                var (tipo, estado, datos) = LeerMensaje();
                if (datos == null) break;
                if (Traza) Console.Error.WriteLine($"<- {tipo:X2} {estado:X2} {datos.Length}: {BitConverter.ToString(datos, 0, Math.Min(datos.Length, 400))}");
                // A reset here only rolls back and returns to the login database; SQL Server also
                // clears SET options, temporary tables and other session state.
                if ((estado & 0x18) != 0) Reiniciar();
                var r = new Respuesta();
                switch (tipo)
                {
                    case 0x12: PreLogin(r); break;
                    case 0x10: if (!Login(datos, r)) { Enviar(r); return; } break;
                    case 0x01: Lote(datos, r); break;
                    case 0x03: Rpc(datos, r); break;
                    case 0x0E: GestorTransacciones(datos, r); break;
                    // Attention is read only after the previous request has finished, so nothing
                    // is cancelled here; SQL Server stops the running request.
                    case 0x06: r.Hecho(0x20, 0, false); r.FinLote(); break;
                    default: r.Error(0, $"TDS message type {tipo} is not supported by this stand-in."); r.FinLote(); break;
                }
                Enviar(r);
            }
        }
        catch (IOException e) { if (Traza) Console.Error.WriteLine(e); }
        catch (SocketException) { }
        catch (Exception e) { Console.Error.WriteLine(e); }
        finally
        {
            try { Motor.DeshacerTransaccion(this); } catch { }
            cliente.Close();
        }
    }

    /// <summary>The pool's connection reset: back to the login database, an open transaction rolled back.</summary>
    void Reiniciar()
    {
        Motor.DeshacerTransaccion(this);
        BaseActual = Motor.BuscarBase(BaseLogin) ?? Motor.BuscarBase("master");
    }

    (int, int, byte[]) LeerMensaje()
    {
        var cuerpo = new MemoryStream();
        int tipo = 0, estado = 0;
        var cab = new byte[8];
        while (true)
        {
            if (!LeerExacto(cab, 8)) return (0, 0, null);
            if (cuerpo.Length == 0) { tipo = cab[0]; estado = cab[1]; }
            int largo = (cab[2] << 8) | cab[3];
            var datos = new byte[largo - 8];
            if (!LeerExacto(datos, datos.Length)) return (0, 0, null);
            cuerpo.Write(datos);
            if ((cab[1] & 1) != 0) return (tipo, estado, cuerpo.ToArray());
        }
    }

    bool LeerExacto(byte[] b, int n)
    {
        int leidos = 0;
        while (leidos < n)
        {
            int k = red.Read(b, leidos, n - leidos);
            if (k <= 0) return false;
            leidos += k;
        }
        return true;
    }

    void Enviar(Respuesta r)
    {
        byte[] datos = r.Bytes();
        if (Traza) Console.Error.WriteLine($"-> {datos.Length}: {BitConverter.ToString(datos, 0, Math.Min(datos.Length, 400))}");
        int max = tamPaquete - 8, pos = 0;
        byte id = 1;
        do
        {
            int n = Math.Min(max, datos.Length - pos);
            bool ultimo = pos + n >= datos.Length;
            var paquete = new byte[n + 8];
            paquete[0] = 4;
            paquete[1] = (byte)(ultimo ? 1 : 0);
            paquete[2] = (byte)((n + 8) >> 8);
            paquete[3] = (byte)(n + 8);
            paquete[5] = 51;
            paquete[6] = id++;
            Array.Copy(datos, pos, paquete, 8, n);
            red.Write(paquete);
            pos += n;
        } while (pos < datos.Length);
    }

    void PreLogin(Respuesta r)
    {
        // VERSION, ENCRYPTION = NOT_SUP, INSTOPT = 0 (any instance), THREADID, MARS = off, terminator
        var opciones = new List<(byte, byte[])>
        {
            (0, new byte[] { 15, 0, 0x07, 0xD0, 0, 0 }),
            (1, new byte[] { 2 }),
            (2, new byte[] { 0 }),
            (3, new byte[0]),
            (4, new byte[] { 0 }),
        };
        // Encryption is always answered as not supported, so a client that requires encryption
        // cannot connect, whereas SQL Server can negotiate TLS.
        int desplazamiento = opciones.Count * 5 + 1;
        var cab = new MemoryStream();
        var cuerpo = new MemoryStream();
        foreach (var (clave, valor) in opciones)
        {
            cab.WriteByte(clave);
            int o = desplazamiento + (int)cuerpo.Length;
            cab.WriteByte((byte)(o >> 8)); cab.WriteByte((byte)o);
            cab.WriteByte((byte)(valor.Length >> 8)); cab.WriteByte((byte)valor.Length);
            cuerpo.Write(valor);
        }
        cab.WriteByte(0xFF);
        r.Crudo(cab.ToArray());
        r.Crudo(cuerpo.ToArray());
    }

    bool Login(byte[] d, Respuesta r)
    {
        int tam = BitConverter.ToInt32(d, 8);
        string Cadena(int pos)
        {
            int o = BitConverter.ToUInt16(d, pos), n = BitConverter.ToUInt16(d, pos + 2);
            return Encoding.Unicode.GetString(d, o, n * 2);
        }
        // Only the user and database names are read: no password is checked, so any login succeeds
        // when the database exists, unlike SQL Server's authentication.
        string usuario = Cadena(40), baseDatos = Cadena(68);
        if (baseDatos == "") baseDatos = "master";
        var b = Motor.BuscarBase(baseDatos);
        if (b == null)
        {
            r.Error(4060, $"Cannot open database \"{baseDatos}\" requested by the login. The login failed.", 11);
            r.Error(18456, $"Login failed for user '{usuario}'.", 14);
            r.FinLote();
            return false;
        }
        BaseActual = b;
        BaseLogin = b.Nombre;
        if (tam >= 512 && tam <= 32767) tamPaquete = tam;
        r.CambioEntorno(1, b.Nombre, "master");
        r.Info(5701, $"Changed database context to '{b.Nombre}'.");
        r.CambioColacion();
        // The language is always reported as Español, where SQL Server uses the login's default
        // language.
        r.CambioEntorno(2, "Español", "");
        r.Info(5703, "Changed language setting to Español.");
        r.LoginAck();
        r.CambioEntorno(4, tamPaquete.ToString(), "4096");
        r.FinLote();
        return true;
    }

    static int SaltarCabeceras(byte[] d)
    {
        if (d.Length >= 4)
        {
            int total = BitConverter.ToInt32(d, 0);
            if (total >= 4 && total <= d.Length && total < 4096) return total;
        }
        return 0;
    }

    void Lote(byte[] d, Respuesta r)
    {
        int o = SaltarCabeceras(d);
        Motor.EjecutarLote(this, Encoding.Unicode.GetString(d, o, d.Length - o), null, r);
        r.FinLote();
    }

    void Rpc(byte[] d, Respuesta r)
    {
        var l = new Lector(d, SaltarCabeceras(d));
        int idProc = l.U16();
        string proc;
        if (idProc == 0xFFFF) proc = l.U16() == 10 ? "sp_executesql" : "?";
        else proc = l.Texto(idProc);
        l.U16(); // option flags
        var pars = new List<Parametro>();
        while (l.Pos < d.Length && d[l.Pos] != 0x80 && d[l.Pos] != 0xFF)
        {
            var p = new Parametro { Nombre = l.Texto(l.U8()) };
            // Status flags are skipped, so OUTPUT parameters never get their values back; SQL
            // Server returns them after the call.
            l.U8(); // status flags
            l.Valor(p);
            pars.Add(p);
        }
        r.EnProcedimiento = true;
        // Only sp_executesql runs here, called by name or by its fixed id; SQL Server runs any
        // stored procedure, including the other special ones.
        if (!proc.Equals("sp_executesql", StringComparison.OrdinalIgnoreCase) || pars.Count == 0)
        {
            r.Error(2812, $"Could not find stored procedure '{proc}'.");
        }
        else
        {
            var porNombre = new Dictionary<string, Parametro>(StringComparer.OrdinalIgnoreCase);
            // The second parameter, the declaration list, is skipped and the types come only from
            // each parameter's TDS type info, where SQL Server checks the parameters against those
            // declarations.
            foreach (var p in pars.Skip(2)) porNombre[p.Nombre] = p;
            Motor.EjecutarLote(this, Convert.ToString(pars[0].Valor), porNombre, r);
        }
        r.FinProcedimiento();
    }

    void GestorTransacciones(byte[] d, Respuesta r)
    {
        var l = new Lector(d, SaltarCabeceras(d));
        int pedido = l.U16();
        try
        {
            switch (pedido)
            {
                // The isolation level byte is read and ignored; every transaction here holds its
                // whole database whatever level was asked for.
                case 5: l.U8(); Motor.Comenzar(this, r); break;
                case 7: Motor.Confirmar(this, r); break;
                case 8: Motor.Deshacer(this, r); break;
                // SQL Server can enlist in distributed transactions; this stub refuses every such
                // request.
                case 0: r.Error(0, "Distributed transactions are not supported by this stand-in."); break;
                default: r.Error(0, $"Transaction manager request {pedido} is not supported by this stand-in."); break;
            }
        }
        catch (ErrorSql e) { r.Error(e.Numero, e.Message); }
        r.FinLote();
    }

    public static long NuevaTransaccion() => Interlocked.Increment(ref ultimaTransaccion);
}

/// <summary>Reads the client's TDS values.</summary>
sealed class Lector
{
    readonly byte[] d;
    public int Pos;
    public Lector(byte[] datos, int pos) { d = datos; Pos = pos; }
    public int U8() => d[Pos++];
    public int U16() { int v = BitConverter.ToUInt16(d, Pos); Pos += 2; return v; }
    public int I32() { int v = BitConverter.ToInt32(d, Pos); Pos += 4; return v; }
    public byte[] Bytes(int n) { var b = new byte[n]; Array.Copy(d, Pos, b, 0, n); Pos += n; return b; }
    public string Texto(int caracteres) { var s = Encoding.Unicode.GetString(d, Pos, caracteres * 2); Pos += caracteres * 2; return s; }

    byte[] Plp()
    {
        ulong total = BitConverter.ToUInt64(d, Pos); Pos += 8;
        if (total == ulong.MaxValue) return null;
        var m = new MemoryStream();
        while (true)
        {
            int n = I32();
            if (n == 0) break;
            m.Write(d, Pos, n); Pos += n;
        }
        return m.ToArray();
    }

    /// <summary>TYPE_INFO then the value of one RPC parameter.</summary>
    public void Valor(Parametro p)
    {
        int tipo = U8();
        Encoding latin = Encoding.Latin1;
        switch (tipo)
        {
            case 0x30: p.Tipo = Tipo.Int; p.Valor = (int)d[Pos++]; return;
            case 0x34: p.Tipo = Tipo.Int; p.Valor = (int)BitConverter.ToInt16(d, Pos); Pos += 2; return;
            case 0x38: p.Tipo = Tipo.Int; p.Valor = I32(); return;
            case 0x7F: p.Tipo = Tipo.BigInt; p.Valor = BitConverter.ToInt64(d, Pos); Pos += 8; return;
            case 0x32: p.Tipo = Tipo.Bit; p.Valor = d[Pos++] != 0; return;
            case 0x3E: p.Tipo = Tipo.Float; p.Valor = BitConverter.ToDouble(d, Pos); Pos += 8; return;
            case 0x3D: p.Tipo = Tipo.DateTime; p.Valor = Fecha(8); return;
            case 0x3C: p.Tipo = Tipo.Money; p.Valor = Dinero(8); return;
            case 0x26:
            case 0x68:
            case 0x6D:
            case 0x6E:
            case 0x6F:
            case 0x24:
                {
                    U8();
                    int n = U8();
                    p.Tipo = tipo switch { 0x26 => Tipo.Int, 0x68 => Tipo.Bit, 0x6D => Tipo.Float, 0x6E => Tipo.Money, 0x6F => Tipo.DateTime, _ => Tipo.NVarChar(36) };
                    if (n == 0) return;
                    switch (tipo)
                    {
                        case 0x26:
                            p.Valor = n switch { 1 => (object)(int)d[Pos], 2 => (int)BitConverter.ToInt16(d, Pos), 4 => BitConverter.ToInt32(d, Pos), _ => BitConverter.ToInt64(d, Pos) };
                            if (n == 8) p.Tipo = Tipo.BigInt;
                            Pos += n; return;
                        case 0x68: p.Valor = d[Pos++] != 0; return;
                        case 0x6D: p.Valor = n == 4 ? BitConverter.ToSingle(d, Pos) : BitConverter.ToDouble(d, Pos); Pos += n; return;
                        case 0x6E: p.Valor = Dinero(n); return;
                        case 0x6F: p.Valor = Fecha(n); return;
                        default: p.Valor = new Guid(Bytes(16)).ToString().ToUpperInvariant(); return;
                    }
                }
            case 0x6A:
            case 0x6C:
                {
                    U8();
                    int precision = U8(), escala = U8();
                    p.Tipo = Tipo.Decimal(precision, escala);
                    int n = U8();
                    if (n == 0) return;
                    int signo = U8();
                    var mag = new BigInteger(Bytes(n - 1), isUnsigned: true);
                    decimal v = (decimal)mag / (decimal)Math.Pow(10, escala);
                    p.Valor = signo == 1 ? v : -v;
                    return;
                }
            case 0xE7:
            case 0xEF:
            case 0xA7:
            case 0xAF:
                {
                    int max = U16();
                    Pos += 5;
                    Encoding cod = tipo == 0xE7 || tipo == 0xEF ? Encoding.Unicode : latin;
                    p.Tipo = max == 0xFFFF ? Tipo.NVarCharMax : Tipo.NVarChar(tipo == 0xE7 || tipo == 0xEF ? max / 2 : max);
                    byte[] b;
                    if (max == 0xFFFF) b = Plp();
                    else { int n = U16(); b = n == 0xFFFF ? null : Bytes(n); }
                    if (b != null) p.Valor = cod.GetString(b);
                    return;
                }
            case 0xA5:
            case 0xAD:
                {
                    int max = U16();
                    p.Tipo = Tipo.VarBinaryMax;
                    if (max == 0xFFFF) p.Valor = Plp();
                    else { int n = U16(); if (n != 0xFFFF) p.Valor = Bytes(n); }
                    return;
                }
            case 0x22:
            case 0x23:
            case 0x63:
                {
                    I32();
                    if (tipo != 0x22) Pos += 5;
                    p.Tipo = tipo == 0x22 ? Tipo.VarBinaryMax : Tipo.NVarCharMax;
                    int n = I32();
                    if (n == -1) return;
                    byte[] b = Bytes(n);
                    p.Valor = tipo == 0x22 ? b : tipo == 0x63 ? Encoding.Unicode.GetString(b) : latin.GetString(b);
                    return;
                }
            default:
                throw new ErrorSql(0, $"Parameter type 0x{tipo:X2} is not supported by this stand-in.");
        }
    }

    decimal Dinero(int n)
    {
        long v = n == 4 ? BitConverter.ToInt32(d, Pos) : ((long)BitConverter.ToInt32(d, Pos) << 32) | BitConverter.ToUInt32(d, Pos + 4);
        Pos += n;
        return v / 10000m;
    }

    DateTime Fecha(int n)
    {
        var b = new DateTime(1900, 1, 1);
        if (n == 4)
        {
            int dias = BitConverter.ToUInt16(d, Pos), min = BitConverter.ToUInt16(d, Pos + 2);
            Pos += 4;
            return b.AddDays(dias).AddMinutes(min);
        }
        int dd = BitConverter.ToInt32(d, Pos);
        uint t = BitConverter.ToUInt32(d, Pos + 4);
        Pos += 8;
        return b.AddDays(dd).AddMilliseconds(Math.Round(t * 10 / 3.0));
    }
}

/// <summary>The response tokens of one request.</summary>
public sealed class Respuesta
{
    readonly MemoryStream m = new();
    readonly BinaryWriter w;
    public bool EnProcedimiento;
    public bool HuboError;
    int ultimoHecho = -1;
    static readonly byte[] Colacion = { 0x0A, 0x0C, 0xD0, 0x00, 0x34 };

    public Respuesta() { w = new BinaryWriter(m); }
    public byte[] Bytes() => m.ToArray();
    public void Crudo(byte[] b) => w.Write(b);

    void BVarchar(string s) { w.Write((byte)s.Length); w.Write(Encoding.Unicode.GetBytes(s)); }
    void UsVarchar(string s) { w.Write((ushort)s.Length); w.Write(Encoding.Unicode.GetBytes(s)); }

    public void CambioEntorno(byte tipo, string nuevo, string viejo)
    {
        var n = Encoding.Unicode.GetBytes(nuevo); var v = Encoding.Unicode.GetBytes(viejo);
        w.Write((byte)0xE3); w.Write((ushort)(3 + n.Length + v.Length)); w.Write(tipo);
        BVarchar(nuevo); BVarchar(viejo);
    }

    public void CambioColacion()
    {
        w.Write((byte)0xE3); w.Write((ushort)(3 + Colacion.Length)); w.Write((byte)7);
        w.Write((byte)Colacion.Length); w.Write(Colacion); w.Write((byte)0);
    }

    /// <summary>ENVCHANGE 8 (begin), 9 (commit), 10 (rollback) with the transaction descriptor.</summary>
    public void CambioTransaccion(byte tipo, long id)
    {
        w.Write((byte)0xE3); w.Write((ushort)11); w.Write(tipo);
        if (tipo == 8) { w.Write((byte)8); w.Write(id); w.Write((byte)0); }
        else { w.Write((byte)0); w.Write((byte)8); w.Write(id); }
    }

    public void LoginAck()
    {
        string prog = "Microsoft SQL Server";
        w.Write((byte)0xAD); w.Write((ushort)(1 + 4 + 1 + prog.Length * 2 + 4));
        w.Write((byte)1); w.Write(new byte[] { 0x74, 0, 0, 4 });
        BVarchar(prog); w.Write(new byte[] { 15, 0, 0x07, 0xD0 });
    }

    public void Error(int numero, string texto, byte clase = 16) { HuboError = true; MensajeError(numero, texto, clase); }
    void MensajeError(int numero, string texto, byte clase)
    {
        if (texto.Length > 4000) texto = texto.Substring(0, 4000);
        w.Write((byte)0xAA);
        w.Write((ushort)(4 + 1 + 1 + 2 + texto.Length * 2 + 1 + 14 + 1 + 4));
        w.Write(numero); w.Write((byte)1); w.Write(clase);
        UsVarchar(texto); BVarchar("(local)"); w.Write((byte)0); w.Write(1);
    }

    public void Info(int numero, string texto)
    {
        w.Write((byte)0xAB);
        w.Write((ushort)(4 + 1 + 1 + 2 + texto.Length * 2 + 1 + 14 + 1 + 4));
        w.Write(numero); w.Write((byte)1); w.Write((byte)0);
        UsVarchar(texto); BVarchar("(local)"); w.Write((byte)0); w.Write(1);
    }

    /// <summary>DONE (or DONEINPROC inside sp_executesql); status 0x10 = the count is valid, 2 = error.</summary>
    public void Hecho(int estado, long filas, bool conCuenta, int comando = 0xC1)
    {
        ultimoHecho = (int)m.Position;
        w.Write((byte)(EnProcedimiento ? 0xFF : 0xFD));
        w.Write((ushort)(estado | (conCuenta ? 0x10 : 0) | 1));
        w.Write((ushort)comando);
        w.Write(filas);
    }

    public void FinLote()
    {
        if (ultimoHecho < 0 || m.Position != ultimoHecho + 13) Hecho(HuboError ? 2 : 0, 0, false);
        w.Flush();
        m.GetBuffer()[ultimoHecho + 1] &= 0xFE; // the last DONE has no DONE_MORE
    }

    public void FinProcedimiento()
    {
        if (ultimoHecho < 0) Hecho(HuboError ? 2 : 0, 0, false);
        w.Write((byte)0x79); w.Write(0);
        w.Write((byte)0xFE); w.Write((ushort)(HuboError ? 2 : 0)); w.Write((ushort)0xE0); w.Write(0L);
    }

    /// <summary>COLMETADATA and ROWs of one result set.</summary>
    public void Resultado(List<(string Nombre, Tipo Tipo)> cols, List<object[]> filas)
    {
        w.Write((byte)0x81); w.Write((ushort)cols.Count);
        foreach (var (nombre, t) in cols)
        {
            w.Write(0); w.Write((ushort)0x09); // user type; flags: nullable, updateable unknown
            switch (t.Clase)
            {
                case Clase.Int: w.Write((byte)0x26); w.Write((byte)4); break;
                case Clase.BigInt: w.Write((byte)0x26); w.Write((byte)8); break;
                case Clase.Bit: w.Write((byte)0x68); w.Write((byte)1); break;
                // Decimal columns always go out with precision 38 and their scale, not the
                // declared precision SQL Server would send.
                case Clase.Decimal: w.Write((byte)0x6A); w.Write((byte)17); w.Write((byte)38); w.Write((byte)t.Escala); break;
                case Clase.Float: w.Write((byte)0x6D); w.Write((byte)8); break;
                case Clase.DateTime: w.Write((byte)0x6F); w.Write((byte)8); break;
                case Clase.Binary: w.Write((byte)0xA5); w.Write((ushort)0xFFFF); break;
                // All text, including char and varchar, goes out as nvarchar with one fixed
                // collation and 8000 bytes unless max, where SQL Server sends each column's own
                // type, length and collation.
                default:
                    w.Write((byte)0xE7); w.Write((ushort)(t.Max ? 0xFFFF : 8000)); w.Write(Colacion); break;
            }
            BVarchar(nombre);
        }
        foreach (var fila in filas)
        {
            w.Write((byte)0xD1);
            for (int i = 0; i < cols.Count; i++) Valor(cols[i].Tipo, fila[i]);
        }
    }

    void Valor(Tipo t, object v)
    {
        switch (t.Clase)
        {
            case Clase.Int: if (v == null) w.Write((byte)0); else { w.Write((byte)4); w.Write((int)v); } break;
            case Clase.BigInt: if (v == null) w.Write((byte)0); else { w.Write((byte)8); w.Write((long)v); } break;
            case Clase.Bit: if (v == null) w.Write((byte)0); else { w.Write((byte)1); w.Write((byte)((bool)v ? 1 : 0)); } break;
            case Clase.Float: if (v == null) w.Write((byte)0); else { w.Write((byte)8); w.Write((double)v); } break;
            case Clase.DateTime:
                if (v == null) { w.Write((byte)0); break; }
                {
                    var f = (DateTime)v;
                    int dias = (int)(f.Date - new DateTime(1900, 1, 1)).TotalDays;
                    long tics = (long)Math.Round(f.TimeOfDay.TotalMilliseconds * 0.3);
                    if (tics >= 300L * 86400) { dias++; tics = 0; }
                    w.Write((byte)8); w.Write(dias); w.Write((uint)tics);
                }
                break;
            case Clase.Decimal:
                if (v == null) { w.Write((byte)0); break; }
                {
                    decimal d = Math.Round((decimal)v, t.Escala, MidpointRounding.AwayFromZero);
                    var n = new BigInteger(Math.Abs(d) * (decimal)Math.Pow(10, t.Escala));
                    var mag = new byte[16];
                    var b = n.ToByteArray(isUnsigned: true);
                    Array.Copy(b, mag, Math.Min(16, b.Length));
                    w.Write((byte)17); w.Write((byte)(d < 0 ? 0 : 1)); w.Write(mag);
                }
                break;
            case Clase.Binary: Plp(v == null ? null : (byte[])v); break;
            default:
                if (t.Max) Plp(v == null ? null : Encoding.Unicode.GetBytes((string)v));
                else if (v == null) w.Write((ushort)0xFFFF);
                else { var b = Encoding.Unicode.GetBytes((string)v); w.Write((ushort)b.Length); w.Write(b); }
                break;
        }
    }

    void Plp(byte[] b)
    {
        if (b == null) { w.Write(ulong.MaxValue); return; }
        w.Write((ulong)b.Length);
        if (b.Length > 0) { w.Write(b.Length); w.Write(b); }
        w.Write(0);
    }
}

/// <summary>An error that reaches the client as an ERROR token (SqlException).</summary>
public sealed class ErrorSql : Exception
{
    public readonly int Numero;
    public ErrorSql(int numero, string mensaje) : base(mensaje) { Numero = numero; }
}
