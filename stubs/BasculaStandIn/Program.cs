// Replaces the production scale that clsBasculaProduccion reads on a serial port (a device). It opens a
// pseudo-terminal and links its name at the path given (the port named in the program's local settings,
// DatosLocales.xml, BasculaProduccion/Puerto), then sends the current weight five times a second as the
// program's frame reader expects: "=" followed by the weight written as six characters with two decimals,
// reversed (12.5 kg is "012.50", sent as "=05.210"), then CR LF.
// Each line typed on standard input (a number such as 7,25 or 7.25) becomes the new weight.
// Usage: BasculaStandIn <port path> [weight in kg (default 0)]
using System.Globalization;
using System.Runtime.InteropServices;
using System.Text;

namespace BasculaStandIn;

static class Program
{
    [DllImport("libc", SetLastError = true)] static extern int posix_openpt(int flags);
    [DllImport("libc", SetLastError = true)] static extern int grantpt(int fd);
    [DllImport("libc", SetLastError = true)] static extern int unlockpt(int fd);
    [DllImport("libc", SetLastError = true)] static extern IntPtr ptsname(int fd);
    [DllImport("libc", SetLastError = true)] static extern IntPtr write(int fd, byte[] buf, IntPtr count);
    [DllImport("libc", SetLastError = true)] static extern IntPtr read(int fd, byte[] buf, IntPtr count);
    [DllImport("libc", SetLastError = true)] static extern int fcntl(int fd, int cmd, int arg);

    const int O_RDWR = 2, O_NOCTTY = 0x100, F_SETFL = 4, O_NONBLOCK = 0x800;
    static decimal peso;

    /// <summary>The frame for a weight: the weight as 000.00 kg (six characters), reversed, after "=".</summary>
    public static string Trama(decimal kg)
    {
        string texto = Math.Abs(kg).ToString("000.00", CultureInfo.InvariantCulture);
        texto = texto.Substring(texto.Length - 6);
        char[] c = texto.ToCharArray();
        Array.Reverse(c);
        return "=" + new string(c) + "\r\n";
    }

    static int Main(string[] args)
    {
        if (args.Length < 1) { Console.Error.WriteLine("usage: BasculaStandIn <port path> [kg]"); return 2; }
        string enlace = args[0];
        if (args.Length > 1) peso = decimal.Parse(args[1].Replace(',', '.'), CultureInfo.InvariantCulture);
        int fd = posix_openpt(O_RDWR | O_NOCTTY);
        if (fd < 0 || grantpt(fd) != 0 || unlockpt(fd) != 0) { Console.Error.WriteLine("no pseudo-terminal"); return 1; }
        fcntl(fd, F_SETFL, O_NONBLOCK);
        string esclavo = Marshal.PtrToStringAnsi(ptsname(fd));
        if (File.Exists(enlace) || Directory.Exists(enlace)) File.Delete(enlace);
        File.CreateSymbolicLink(enlace, esclavo);
        Console.WriteLine($"scale stand-in: {enlace} -> {esclavo}, {peso} kg");
        new Thread(() =>
        {
            string linea;
            while ((linea = Console.ReadLine()) != null)
                if (decimal.TryParse(linea.Trim().Replace(',', '.'), NumberStyles.Number, CultureInfo.InvariantCulture, out var nuevo))
                { peso = nuevo; Console.WriteLine($"{peso} kg"); }
        }) { IsBackground = true }.Start();
        var basura = new byte[256];
        while (true)
        {
            var b = Encoding.ASCII.GetBytes(Trama(peso));
            write(fd, b, (IntPtr)b.Length);
            read(fd, basura, (IntPtr)basura.Length); // commands the program sends (tare...) are read and ignored
            Thread.Sleep(200);
        }
    }
}
