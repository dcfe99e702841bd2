// Stand-in for the controller (the unit) on the serial line, a device that is not here. Its
// port, protocol, address, line settings and registers come from a plain settings file, unit.ini
// beside this assembly or the file STDCOMM_UNIT names; the file is read again when it changes.
// It answers only frames that match its settings, NAKs unknown commands (1), unknown items (2)
// and values out of range (3), keeps written values, and moves each PV toward its SV at a read.
namespace StdCommStub
{
    using System;
    using System.Collections.Generic;
    using System.Globalization;
    using System.IO;
    using System.Text;

    public sealed class Unit
    {
        private static readonly object Gate = new object();
        private static Unit current;

        private readonly Dictionary<string, string> line = new Dictionary<string, string>(StringComparer.OrdinalIgnoreCase);
        private readonly Dictionary<int, short> values = new Dictionary<int, short>();
        private readonly Dictionary<int, short[]> ranges = new Dictionary<int, short[]>();
        private readonly List<int[]> drifts = new List<int[]>();
        private readonly List<int[]> follows = new List<int[]>();
        private string path;
        private DateTime stamp;

        public static string SettingsPath
        {
            get
            {
                string named = Environment.GetEnvironmentVariable("STDCOMM_UNIT");
                return string.IsNullOrEmpty(named) ? Path.Combine(Path.GetDirectoryName(typeof(Unit).Assembly.Location), "unit.ini") : named;
            }
        }

        /// <summary>The unit when it sits on this port, else null; a changed settings file is read again.</summary>
        public static Unit OnPort(string port)
        {
            lock (Gate)
            {
                string file = SettingsPath;
                if (!File.Exists(file)) return null;
                if (current == null || current.path != file || current.stamp != File.GetLastWriteTimeUtc(file)) current = Load(file);
                return string.Equals(current.Setting("port"), port, StringComparison.OrdinalIgnoreCase) ? current : null;
            }
        }

        private string Setting(string key)
        {
            string value;
            return line.TryGetValue(key, out value) ? value : "";
        }

        private static Unit Load(string file)
        {
            Unit unit = new Unit { path = file, stamp = File.GetLastWriteTimeUtc(file) };
            foreach (string raw in File.ReadAllLines(file))
            {
                string text = raw.Split('#')[0].Trim();
                int eq = text.IndexOf('=');
                if (eq < 0) continue;
                string key = text.Substring(0, eq).Trim();
                string[] parts = text.Substring(eq + 1).Split(',');
                if (key == "drift" || key == "follow")
                {
                    (key == "drift" ? unit.drifts : unit.follows).Add(new[] { Register(parts[0]), Register(parts[1]) });
                }
                else if (key.Length == 4 && int.TryParse(key, NumberStyles.HexNumber, null, out int code))
                {
                    unit.values[code] = short.Parse(parts[0].Trim());
                    if (parts.Length == 3) unit.ranges[code] = new[] { short.Parse(parts[1].Trim()), short.Parse(parts[2].Trim()) };
                }
                else
                {
                    unit.line[key] = text.Substring(eq + 1).Trim();
                }
            }
            return unit;
        }

        private static int Register(string hex)
        {
            return int.Parse(hex.Trim(), NumberStyles.HexNumber);
        }

        /// <summary>
        /// Takes one request frame as it crosses the line and gives the reply frame, or null
        /// when the unit stays silent (other line settings, protocol or address, a bad check code).
        /// </summary>
        public byte[] Exchange(byte[] request, short protocol, string baud, string parity, string dataBit, string stopBit)
        {
            lock (Gate)
            {
                if (Setting("protocol") != protocol.ToString() || Setting("baud") != baud || !string.Equals(Setting("parity"), parity, StringComparison.OrdinalIgnoreCase)
                    || Setting("databit") != dataBit || Setting("stopbit") != stopBit || (protocol == 3 && dataBit != "8"))
                    return null;
                int address = int.Parse(Setting("address"));
                switch (protocol)
                {
                    case 0: return Protocol0(Encoding.ASCII.GetString(request), address);
                    case 2: return ModbusAscii(Encoding.ASCII.GetString(request), address);
                    case 3: return ModbusRtu(request, address);
                    default: return null;
                }
            }
        }

        private byte[] Protocol0(string frame, int address)
        {
            int etx = frame.IndexOf('\x03');
            if (frame.Length < 5 || frame[0] != '\x02' || etx < 0 || frame.Length != etx + 3) return null;
            if (Bcc(Encoding.ASCII.GetBytes(frame.Substring(1, etx))).ToString("X2") != frame.Substring(etx + 1)) return null;
            if (frame[1] != (char)(0x20 + address)) return null;
            string body = frame.Substring(1, etx - 1);
            string head = body.Substring(0, 3);
            int code;
            short value;
            int error = Request(body[2] == ' ' ? 3 : body[2] == 'P' ? 6 : 0, body.Substring(3, Math.Min(4, body.Length - 3)), body.Length >= 11 ? body.Substring(7, 4) : null, out code, out value);
            string reply = error == 0
                ? "\x06" + head + code.ToString("X4") + ((ushort)value).ToString("X4") + "\x03"
                : "\x15" + head[0] + error + "\x03";
            return Encoding.ASCII.GetBytes(reply + Bcc(Encoding.ASCII.GetBytes(reply.Substring(1))).ToString("X2"));
        }

        private byte[] ModbusAscii(string frame, int address)
        {
            if (frame.Length < 11 || frame[0] != ':' || !frame.EndsWith("\r\n")) return null;
            byte[] data = Hex(frame.Substring(1, frame.Length - 3));
            if (data.Length < 7 || Lrc(data, data.Length - 1) != data[data.Length - 1]) return null;
            byte[] reply = Modbus(data, data.Length - 1, address);
            return reply == null ? null : Encoding.ASCII.GetBytes(":" + HexText(reply) + Lrc(reply).ToString("X2") + "\r\n");
        }

        private byte[] ModbusRtu(byte[] frame, int address)
        {
            if (frame.Length < 8 || !CrcOk(frame)) return null;
            byte[] reply = Modbus(frame, frame.Length - 2, address);
            return reply == null ? null : WithCrc(reply);
        }

        /// <summary>The reply's address, function and data, from a request's first length bytes.</summary>
        private byte[] Modbus(byte[] pdu, int length, int address)
        {
            // A request whose body is not six bytes, or that is sent to another address, gets
            // silence. That includes broadcasts to address 0 unless 0 is the unit's own address. A
            // Modbus server instead answers an unsupported function such as 16 with exception 1,
            // and carries out broadcast writes without replying.
            if (length != 6 || pdu[0] != address) return null;
            int code;
            short value;
            int function = pdu[1];
            int error = Request(function, ((pdu[2] << 8) | pdu[3]).ToString("X4"), ((pdu[4] << 8) | pdu[5]).ToString("X4"), out code, out value);
            if (error != 0) return new[] { pdu[0], (byte)(function | 0x80), (byte)error };
            // A read answers with one register whatever quantity the request asks for; a Modbus
            // device returns two bytes for each register requested.
            if (function == 3) return new[] { pdu[0], pdu[1], (byte)2, (byte)((ushort)value >> 8), (byte)value };
            return new[] { pdu[0], pdu[1], pdu[2], pdu[3], (byte)((ushort)value >> 8), (byte)value };
        }

        /// <summary>Reads (3) or writes (6) a register: 0, or the error 1 command, 2 item, 3 range.</summary>
        private int Request(int function, string item, string data, out int code, out short value)
        {
            value = 0;
            if (!int.TryParse(item, NumberStyles.HexNumber, null, out code) || item.Length != 4) return 2;
            if (function != 3 && function != 6) return 1;
            if (!values.ContainsKey(code)) return 2;
            if (function == 6)
            {
                int raw;
                if (data == null || !int.TryParse(data, NumberStyles.HexNumber, null, out raw)) return 3;
                value = unchecked((short)raw);
                short[] range;
                if (ranges.TryGetValue(code, out range) && (value < range[0] || value > range[1])) return 3;
                values[code] = value;
                return 0;
            }
            foreach (int[] follow in follows)
            {
                if (follow[0] == code && values.ContainsKey(follow[1])) values[code] = values[follow[1]];
            }
            foreach (int[] drift in drifts)
            {
                if (drift[0] != code || !values.ContainsKey(drift[1])) continue;
                int gap = values[drift[1]] - values[code];
                values[code] = (short)(values[code] + Math.Sign(gap) * Math.Min(Math.Abs(gap), 1 + Math.Abs(gap) / 10));
            }
            value = values[code];
            return 0;
        }

        public static byte Bcc(byte[] data)
        {
            int sum = 0;
            foreach (byte b in data) sum += b;
            return (byte)sum;
        }

        public static byte Lrc(byte[] data, int length = -1)
        {
            int sum = 0;
            for (int i = 0; i < (length < 0 ? data.Length : length); i++) sum += data[i];
            return (byte)(-sum);
        }

        public static ushort Crc(byte[] data, int length)
        {
            ushort crc = 0xFFFF;
            for (int i = 0; i < length; i++)
            {
                crc ^= data[i];
                for (int bit = 0; bit < 8; bit++) crc = (crc & 1) != 0 ? (ushort)((crc >> 1) ^ 0xA001) : (ushort)(crc >> 1);
            }
            return crc;
        }

        public static byte[] WithCrc(byte[] data)
        {
            ushort crc = Crc(data, data.Length);
            byte[] frame = new byte[data.Length + 2];
            data.CopyTo(frame, 0);
            frame[data.Length] = (byte)crc;
            frame[data.Length + 1] = (byte)(crc >> 8);
            return frame;
        }

        public static bool CrcOk(byte[] frame)
        {
            ushort crc = Crc(frame, frame.Length - 2);
            return frame[frame.Length - 2] == (byte)crc && frame[frame.Length - 1] == (byte)(crc >> 8);
        }

        public static byte[] Hex(string text)
        {
            byte[] data = new byte[text.Length / 2];
            for (int i = 0; i < data.Length; i++) data[i] = byte.Parse(text.Substring(2 * i, 2), NumberStyles.HexNumber);
            return data;
        }

        public static string HexText(byte[] data, int length = -1)
        {
            return BitConverter.ToString(data, 0, length < 0 ? data.Length : length).Replace("-", "");
        }
    }
}
