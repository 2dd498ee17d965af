// Stand-in for the Advantech ADAM I/O module library (Advantech.Adam: AdamSocket and its Modbus
// calls), not available here. AdamSocket is a plain Modbus/TCP client: Connect opens a TCP
// connection to the module's address and port (the program takes both from its settings), and
// Modbus() reads the digital inputs and holding registers and forces coils with standard Modbus
// requests. Addresses are 1-based as the program passes them (1 = the first input/register).
// AdamDevice (beside this file) is a small in-memory module to answer it on 127.0.0.1.
using System;
using System.IO;
using System.Net.Sockets;

namespace Advantech.Adam
{
    public class AdamSocket : IDisposable
    {
        private TcpClient _client;
        private NetworkStream _stream;
        private int _connectTimeout = 3000, _sendTimeout = 3000, _receiveTimeout = 3000;
        private readonly Modbus _modbus;

        public AdamSocket()
        {
            _modbus = new Modbus(this);
        }

        /// <summary>Timeouts in milliseconds for connecting, sending and receiving.</summary>
        public void SetTimeout(int connectTimeout, int sendTimeout, int receiveTimeout)
        {
            _connectTimeout = connectTimeout;
            _sendTimeout = sendTimeout;
            _receiveTimeout = receiveTimeout;
        }

        /// <summary>Connects to the module; false when it can't be reached in time. Only TCP is
        /// served.</summary>
        public bool Connect(string ip, ProtocolType protocolType, int port)
        {
            Disconnect();
            if (protocolType != ProtocolType.Tcp) return false;
            try
            {
                TcpClient c = new TcpClient();
                IAsyncResult ar = c.BeginConnect(ip, port, null, null);
                if (!ar.AsyncWaitHandle.WaitOne(_connectTimeout) || !c.Connected)
                {
                    c.Close();
                    return false;
                }
                c.EndConnect(ar);
                c.SendTimeout = _sendTimeout;
                c.ReceiveTimeout = _receiveTimeout;
                _client = c;
                _stream = c.GetStream();
                return true;
            }
            catch (Exception)
            {
                return false;
            }
        }

        public bool Connected { get { return _client != null && _client.Connected; } }

        public void Disconnect()
        {
            if (_stream != null) _stream.Close();
            if (_client != null) _client.Close();
            _stream = null;
            _client = null;
        }

        public void Dispose() { Disconnect(); }

        public Modbus Modbus() { return _modbus; }

        private ushort _transaction;

        /// <summary>Sends one Modbus/TCP request (unit 1) and returns the response PDU (function
        /// code first); null on a broken connection or an exception response.</summary>
        internal byte[] Request(byte[] pdu)
        {
            if (_stream == null) return null;
            try
            {
                _transaction++;
                byte[] frame = new byte[7 + pdu.Length];
                frame[0] = (byte)(_transaction >> 8); frame[1] = (byte)_transaction;
                frame[4] = (byte)((pdu.Length + 1) >> 8); frame[5] = (byte)(pdu.Length + 1);
                frame[6] = 1;
                Array.Copy(pdu, 0, frame, 7, pdu.Length);
                _stream.Write(frame, 0, frame.Length);
                byte[] head = ReadExactly(7);
                int len = (head[4] << 8) | head[5];
                byte[] resp = ReadExactly(len - 1);
                if (resp.Length == 0 || (resp[0] & 0x80) != 0 || resp[0] != pdu[0]) return null;
                return resp;
            }
            catch (Exception)
            {
                Disconnect();
                return null;
            }
        }

        private byte[] ReadExactly(int n)
        {
            byte[] b = new byte[n];
            int got = 0;
            while (got < n)
            {
                int r = _stream.Read(b, got, n - got);
                if (r <= 0) throw new IOException("Conexión cerrada por el dispositivo.");
                got += r;
            }
            return b;
        }
    }

    /// <summary>The Modbus requests of an AdamSocket.</summary>
    public class Modbus
    {
        private readonly AdamSocket _socket;

        internal Modbus(AdamSocket socket) { _socket = socket; }

        private static byte[] Pdu(byte function, int address, int value)
        {
            int a = address - 1;
            return new byte[] { function, (byte)(a >> 8), (byte)a, (byte)(value >> 8), (byte)value };
        }

        /// <summary>Reads count digital inputs from startAddress (function 2).</summary>
        public bool ReadInputStatus(int startAddress, int count, out bool[] data)
        {
            data = null;
            byte[] r = _socket.Request(Pdu(2, startAddress, count));
            if (r == null || r.Length < 2 + (count + 7) / 8) return false;
            data = new bool[count];
            for (int i = 0; i < count; i++) data[i] = (r[2 + i / 8] & (1 << (i % 8))) != 0;
            return true;
        }

        /// <summary>Reads count holding registers from startAddress (function 3), each 0..65535.</summary>
        public bool ReadHoldingRegs(int startAddress, int count, out int[] data)
        {
            data = null;
            byte[] r = _socket.Request(Pdu(3, startAddress, count));
            if (r == null || r.Length < 2 + count * 2) return false;
            data = new int[count];
            for (int i = 0; i < count; i++) data[i] = (r[2 + i * 2] << 8) | r[3 + i * 2];
            return true;
        }

        /// <summary>Sets (value &lt;&gt; 0) or clears one coil (function 5).</summary>
        public bool ForceSingleCoil(int coilAddress, int value)
        {
            return _socket.Request(Pdu(5, coilAddress, value != 0 ? 0xFF00 : 0)) != null;
        }
    }
}
