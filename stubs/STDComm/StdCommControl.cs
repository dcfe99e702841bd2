// Stand-in for the STDComm serial control, an ActiveX control (OCX) that cannot be had here.
// It keeps the line settings, opens only the port the unit stand-in (Unit.cs) sits on, frames
// each request for protocol 0, Modbus ASCII (2) or Modbus RTU (3), hands it to the unit, checks
// the reply and returns it as text. Its events reach sinks advised through its connection point.
namespace StdCommStub
{
    using System;
    using System.Collections.Generic;
    using System.Runtime.InteropServices;
    using System.Runtime.InteropServices.ComTypes;
    using System.Text;
    using System.Threading;

    [ProgId("Lannoto.STDComm"), ComVisible(true), ClassInterface(ClassInterfaceType.None)]
    public class StdCommControl : Lannoto.STDComm, IConnectionPointContainer
    {
        private readonly EventPoint events = new EventPoint();
        private bool open;

        public short SelectProtocol { get; set; }
        public string Port { get; set; } = "COM1";
        public string BaudRate { get; set; } = "9600";
        public string DataBit { get; set; } = "7";
        public string Pality { get; set; } = "EVEN";
        public string StopBit { get; set; } = "1";
        public int TimeOut { get; set; } = 200;
        public int Sendwait { get; set; }
        public bool ComMsgCheck { get; set; }
        public bool EventsCheck { get; set; }

        /// <summary>Opens the port; only the port the unit is on exists.</summary>
        public bool PortOpen()
        {
            open = Unit.OnPort(Port) != null;
            return open;
        }

        public void PortClose()
        {
            open = false;
        }

        public void RecvBufClear()
        {
        }

        public void SendBufClear()
        {
        }

        /// <summary>
        /// One exchange, tried Rtry times: "" when nothing answers or no reply checks out.
        /// Error 8018 when the port is closed, 8021 when the unit has left the port.
        /// </summary>
        public string RWcomm(string sAdr, string sSub, string sCmd, string sKmk, string sData, short Rtry, string Dtnum, string Bnum)
        {
            if (!open) throw LineError(8018, "The port is not open.");
            Unit unit = Unit.OnPort(Port);
            if (unit == null) { open = false; throw LineError(8021, "The device on " + Port + " is gone."); }
            byte[] request = Frame(sAdr, sSub, sCmd, sKmk, sData, Dtnum);
            for (int attempt = 1; attempt <= Math.Max((short)1, Rtry); attempt++)
            {
                if (attempt > 1) Raise(s => s.Retry((short)(attempt - 1)));
                if (Sendwait > 0) Thread.Sleep(Sendwait);
                byte[] reply = unit.Exchange(request, SelectProtocol, BaudRate, Pality, DataBit, StopBit);
                if (reply == null)
                {
                    Thread.Sleep(TimeOut);
                    continue;
                }
                Raise(s => s.OnComm(2));
                string text = Check(reply);
                Raise(s => s.Checked(text != null));
                if (text != null) return text;
            }
            return "";
        }

        /// <summary>The four hex digits of data in a reply.</summary>
        public string GetNData(string RecvData)
        {
            switch (SelectProtocol)
            {
                case 0: return Mid(RecvData, 8);
                case 2: return Mid(RecvData, Mid(RecvData, 3, 2) == "03" ? 7 : 9);
                default: return Mid(RecvData, Mid(RecvData, 2, 2) == "03" ? 6 : 8);
            }
        }

        private static string Mid(string s, int start, int length = 4)
        {
            return s.Length >= start + length ? s.Substring(start, length) : "";
        }

        private byte[] Frame(string sAdr, string sSub, string sCmd, string sKmk, string sData, string Dtnum)
        {
            switch (SelectProtocol)
            {
                case 0:
                    string body = sAdr + sSub + sCmd + sKmk + sData + "\x03";
                    return Encoding.ASCII.GetBytes("\x02" + body + Unit.Bcc(Encoding.ASCII.GetBytes(body)).ToString("X2"));
                case 2:
                    byte[] pdu = Unit.Hex(sAdr + sCmd + sKmk + (sCmd == "03" ? Dtnum : sData));
                    return Encoding.ASCII.GetBytes(":" + Unit.HexText(pdu) + Unit.Lrc(pdu).ToString("X2") + "\r\n");
                default:
                    return Unit.WithCrc(Unit.Hex(sAdr + sCmd + sKmk + (sCmd == "03" ? Dtnum : sData)));
            }
        }

        /// <summary>The reply as text when its check code holds, else null.</summary>
        private string Check(byte[] reply)
        {
            switch (SelectProtocol)
            {
                case 0:
                    string text = Encoding.ASCII.GetString(reply);
                    int etx = text.IndexOf('\x03');
                    if (etx < 0 || text.Length < etx + 3) return null;
                    byte[] body = Encoding.ASCII.GetBytes(text.Substring(1, etx));
                    return Unit.Bcc(body).ToString("X2") == text.Substring(etx + 1, 2) ? text.Substring(0, etx) : null;
                case 2:
                    string line = Encoding.ASCII.GetString(reply).TrimEnd('\r', '\n');
                    byte[] data = Unit.Hex(line.Substring(1));
                    return Unit.Lrc(data, data.Length - 1) == data[data.Length - 1] ? line.Substring(0, line.Length - 2) : null;
                default:
                    return Unit.CrcOk(reply) ? Unit.HexText(reply, reply.Length - 2) : null;
            }
        }

        private void Raise(Action<Lannoto.__STDComm> call)
        {
            if (!EventsCheck) return;
            foreach (Lannoto.__STDComm sink in events.Sinks()) call(sink);
        }

        private static COMException LineError(int number, string message)
        {
            return new COMException(message, unchecked((int)0x800A0000) | number);
        }

        public void EnumConnectionPoints(out IEnumConnectionPoints ppEnum)
        {
            // Throws in this stub, where only FindConnectionPoint works; a COM connection point
            // container hands back an enumerator of its connection points.
            throw new NotSupportedException();
        }

        public void FindConnectionPoint(ref Guid riid, out IConnectionPoint ppCP)
        {
            if (riid != typeof(Lannoto.__STDComm).GUID) throw new COMException("No such connection point.", unchecked((int)0x80040200));
            ppCP = events;
        }

        /// <summary>The connection point of __STDComm: the sinks advised on it, by cookie.</summary>
        private sealed class EventPoint : IConnectionPoint
        {
            private readonly Dictionary<int, object> sinks = new Dictionary<int, object>();
            private int nextCookie = 1;

            public List<object> Sinks()
            {
                lock (sinks) return new List<object>(sinks.Values);
            }

            /// <summary>
            /// Keeps any object under a fresh cookie without checking it; a COM connection point
            /// queries the sink for the outgoing interface and refuses one that lacks it.
            /// </summary>
            public void Advise(object pUnkSink, out int pdwCookie)
            {
                lock (sinks)
                {
                    pdwCookie = nextCookie++;
                    sinks.Add(pdwCookie, pUnkSink);
                }
            }

            public void Unadvise(int dwCookie)
            {
                lock (sinks) sinks.Remove(dwCookie);
            }

            /// <summary>
            /// GetConnectionInterface and GetConnectionPointContainer throw here, whereas a COM
            /// connection point returns the IID of its outgoing interface and the container it
            /// belongs to.
            /// </summary>
            public void GetConnectionInterface(out Guid pIID)
            {
                throw new NotSupportedException();
            }

            public void GetConnectionPointContainer(out IConnectionPointContainer ppCPC)
            {
                throw new NotSupportedException();
            }

            public void EnumConnections(out IEnumConnections ppEnum)
            {
                throw new NotSupportedException();
            }
        }
    }
}
