// Stands in for Microsoft SQL Server: a small TDS server (127.0.0.1:1433 and the SQL Browser on UDP 1434)
// that hands the real work to SQLite, one file per database in the data folder.
using System.Net;
using System.Net.Sockets;
using System.Text;

namespace SqlServer;

public static class Programa
{
    public static int Main(string[] args)
    {
        string carpeta = null;
        int puerto = 1433;
        for (int i = 0; i < args.Length; i++)
        {
            if (args[i] == "--port" && i + 1 < args.Length) puerto = int.Parse(args[++i]);
            else carpeta = args[i];
        }
        if (carpeta == null)
        {
            Console.Error.WriteLine("uso: SqlServer <carpeta de datos> [--port N]");
            return 2;
        }
        Motor.Iniciar(Path.GetFullPath(carpeta));
        // Only loopback connections are accepted, while SQL Server can also listen on other
        // network addresses.
        var escucha = new TcpListener(IPAddress.Loopback, puerto);
        escucha.Start();
        int real = ((IPEndPoint)escucha.LocalEndpoint).Port;
        new Thread(() => Navegador(real)) { IsBackground = true }.Start();
        Console.WriteLine($"SQL Server stand-in listening on 127.0.0.1:{real}, data in {Motor.Carpeta}");
        while (true)
        {
            var cliente = escucha.AcceptTcpClient();
            cliente.NoDelay = true;
            new Thread(() => new SesionTds(cliente).Atender()) { IsBackground = true }.Start();
        }
    }

    // SQL Browser: answers CLNT_UCAST_INST (0x04 + instance name) and CLNT_UCAST_EX / CLNT_BCAST_EX (0x03 / 0x02)
    // for any instance name with this server's TCP port.
    static void Navegador(int puerto)
    {
        UdpClient udp;
        try { udp = new UdpClient(new IPEndPoint(IPAddress.Loopback, 1434)); }
        catch (SocketException e) { Console.Error.WriteLine("SQL Browser (UDP 1434) not started: " + e.Message); return; }
        while (true)
        {
            try
            {
                var origen = new IPEndPoint(IPAddress.Any, 0);
                byte[] pedido = udp.Receive(ref origen);
                if (pedido.Length == 0 || pedido[0] < 2 || pedido[0] > 4) continue;
                string instancia = pedido[0] == 4 ? Encoding.ASCII.GetString(pedido, 1, pedido.Length - 1).TrimEnd('\0') : "MSSQLSERVER";
                if (instancia == "") instancia = "MSSQLSERVER";
                byte[] texto = Encoding.ASCII.GetBytes($"ServerName;{Environment.MachineName};InstanceName;{instancia};IsClustered;No;Version;15.0.2000.5;tcp;{puerto};;");
                var respuesta = new byte[3 + texto.Length];
                respuesta[0] = 5;
                respuesta[1] = (byte)texto.Length;
                respuesta[2] = (byte)(texto.Length >> 8);
                texto.CopyTo(respuesta, 3);
                udp.Send(respuesta, respuesta.Length, origen);
            }
            catch (Exception e) { Console.Error.WriteLine("SQL Browser: " + e.Message); }
        }
    }
}
