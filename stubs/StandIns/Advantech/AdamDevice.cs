// Part of the Advantech ADAM stand-in: a small in-memory I/O module that answers AdamSocket's
// Modbus/TCP requests on 127.0.0.1 (digital inputs, counters in holding registers, coils). Writing
// 1 to a counter's clear coil (the program uses coil 34 + 4 * input) sets that input's counter
// (registers input*2, input*2+1, 0-based) to 0. Tests and tries start it at the port the program's
// settings give for the module.
using System;
using System.Collections.Generic;
using System.Net;
using System.Net.Sockets;
using System.Threading;

namespace Advantech.Adam
{
    public class AdamDevice : IDisposable
    {
        private readonly TcpListener _listener;
        private readonly Thread _thread;
        private volatile bool _stop;
        private readonly object _lock = new object();

        /// <summary>Digital inputs (0-based).</summary>
        public bool[] Inputs { get; private set; }
        /// <summary>Holding registers (0-based); input n's counter is registers 2n (low) and 2n+1 (high).</summary>
        public int[] Registers { get; private set; }
        /// <summary>Coils (0-based) as last forced.</summary>
        public bool[] Coils { get; private set; }
        /// <summary>Coil numbers (1-based, as requested) forced on so far.</summary>
        public List<int> ForcedCoils { get; private set; }

        public int Port { get; private set; }

        public AdamDevice(int port)
        {
            Inputs = new bool[16];
            Registers = new int[64];
            Coils = new bool[128];
            ForcedCoils = new List<int>();
            _listener = new TcpListener(IPAddress.Loopback, port);
            _listener.Start();
            Port = ((IPEndPoint)_listener.LocalEndpoint).Port;
            _thread = new Thread(Serve) { IsBackground = true, Name = "AdamDevice" };
            _thread.Start();
        }

        /// <summary>Sets input n's counter (as two registers).</summary>
        public void SetCounter(int input, int value)
        {
            lock (_lock)
            {
                Registers[input * 2] = value & 0xFFFF;
                Registers[input * 2 + 1] = (value >> 16) & 0xFFFF;
            }
        }

        private void Serve()
        {
            while (!_stop)
            {
                TcpClient c;
                try { c = _listener.AcceptTcpClient(); }
                catch (Exception) { return; }
                Thread t = new Thread(() => Handle(c)) { IsBackground = true };
                t.Start();
            }
        }

        private void Handle(TcpClient c)
        {
            using (c)
            using (NetworkStream s = c.GetStream())
            {
                try
                {
                    while (!_stop)
                    {
                        byte[] head = Read(s, 7);
                        if (head == null) return;
                        int len = (head[4] << 8) | head[5];
                        byte[] pdu = Read(s, len - 1);
                        if (pdu == null) return;
                        byte[] resp = Answer(pdu);
                        byte[] frame = new byte[7 + resp.Length];
                        Array.Copy(head, frame, 4);
                        frame[4] = (byte)((resp.Length + 1) >> 8); frame[5] = (byte)(resp.Length + 1);
                        frame[6] = head[6];
                        Array.Copy(resp, 0, frame, 7, resp.Length);
                        s.Write(frame, 0, frame.Length);
                    }
                }
                catch (Exception)
                {
                }
            }
        }

        private static byte[] Read(NetworkStream s, int n)
        {
            byte[] b = new byte[n];
            int got = 0;
            while (got < n)
            {
                int r = s.Read(b, got, n - got);
                if (r <= 0) return null;
                got += r;
            }
            return b;
        }

        private byte[] Answer(byte[] pdu)
        {
            int fn = pdu[0];
            int addr = (pdu[1] << 8) | pdu[2];
            int val = (pdu[3] << 8) | pdu[4];
            lock (_lock)
            {
                switch (fn)
                {
                    case 1:
                    case 2:
                        {
                            bool[] src = fn == 1 ? Coils : Inputs;
                            if (addr + val > src.Length) return new byte[] { (byte)(fn | 0x80), 2 };
                            // A count of 0, or one above the Modbus limit of 2000 bits, is
                            // answered here, where the Modbus standard refuses it with exception
                            // code 3.
                            byte[] r = new byte[2 + (val + 7) / 8];
                            r[0] = (byte)fn; r[1] = (byte)((val + 7) / 8);
                            for (int i = 0; i < val; i++) if (src[addr + i]) r[2 + i / 8] |= (byte)(1 << (i % 8));
                            return r;
                        }
                    case 3:
                        {
                            // Counts of 0 or above the standard's 125-register limit are also
                            // answered here rather than refused with exception code 3.
                            if (addr + val > Registers.Length) return new byte[] { 0x83, 2 };
                            byte[] r = new byte[2 + val * 2];
                            r[0] = 3; r[1] = (byte)(val * 2);
                            for (int i = 0; i < val; i++) { r[2 + i * 2] = (byte)(Registers[addr + i] >> 8); r[3 + i * 2] = (byte)Registers[addr + i]; }
                            return r;
                        }
                    case 5:
                        {
                            if (addr >= Coils.Length) return new byte[] { 0x85, 2 };
                            // Any value other than 0xFF00 clears the coil here, while the Modbus
                            // standard accepts only 0xFF00 and 0x0000, answers other values with
                            // exception code 3 and leaves the coil unchanged.
                            bool on = val == 0xFF00;
                            Coils[addr] = on;
                            if (on)
                            {
                                ForcedCoils.Add(addr + 1);
                                int rel = addr + 1 - 34;
                                if (rel >= 0 && rel % 4 == 0 && rel / 4 * 2 + 1 < Registers.Length)
                                {
                                    Registers[rel / 4 * 2] = 0;
                                    Registers[rel / 4 * 2 + 1] = 0;
                                }
                            }
                            return (byte[])pdu.Clone();
                        }
                    default:
                        return new byte[] { (byte)(fn | 0x80), 1 };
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
