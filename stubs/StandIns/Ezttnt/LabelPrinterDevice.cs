// Part of the label printer stand-in (replaces the printer the Ezttnt.dll driver talks to): a
// listener on 127.0.0.1 that keeps every byte the program sends through libEzttnt.so (see
// ezttnt.c beside this file). Port = 9100 (or EZTTNT_PORT_BASE) + the program's port number
// (0 = LPT1, 1..4 = COM1..COM4, 5 = LPT2). Tests and tries start it before printing labels.
using System;
using System.IO;
using System.Net;
using System.Net.Sockets;
using System.Text;
using System.Threading;

namespace Ezttnt
{
    public class LabelPrinterDevice : IDisposable
    {
        private readonly TcpListener _listener;
        private readonly MemoryStream _received = new MemoryStream();
        private volatile bool _stop;

        public int Port { get; private set; }

        public LabelPrinterDevice(int port)
        {
            _listener = new TcpListener(IPAddress.Loopback, port);
            _listener.Start();
            Port = ((IPEndPoint)_listener.LocalEndpoint).Port;
            Thread t = new Thread(Serve) { IsBackground = true, Name = "LabelPrinterDevice" };
            t.Start();
        }

        /// <summary>Everything received so far, as text (Latin-1, byte for byte).</summary>
        public string ReceivedText
        {
            get
            {
                lock (_received) return Encoding.GetEncoding(28591).GetString(_received.ToArray());
            }
        }

        private void Serve()
        {
            while (!_stop)
            {
                TcpClient c;
                try { c = _listener.AcceptTcpClient(); }
                catch (Exception) { return; }
                using (c)
                using (NetworkStream s = c.GetStream())
                {
                    byte[] buf = new byte[4096];
                    int n;
                    try
                    {
                        while ((n = s.Read(buf, 0, buf.Length)) > 0)
                            lock (_received) _received.Write(buf, 0, n);
                    }
                    catch (Exception)
                    {
                    }
                }
            }
        }

        public void Dispose()
        {
            _stop = true;
            _listener.Stop();
        }
    }
}
