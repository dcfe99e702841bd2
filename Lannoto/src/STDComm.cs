/*
 * Declares how .NET code reaches the serial control over COM. STDComm is the dispatch interface it
 * calls, and __STDComm is the outgoing interface the control calls back on. __STDComm_Event gives
 * those callbacks as add/remove pairs of the three delegate types. Its ComEventInterface attribute
 * names __STDComm_EventProvider, the type a caller creates for one control to attach delegates.
 * The sinks that provider keeps implement __STDComm and pass each call to their stored delegate.
 */
namespace Lannoto
{
    using System;
    using System.Runtime.InteropServices;

    /// <summary>
    /// The serial control's interface: line settings, port handling and one request/reply
    /// exchange per RWcomm call.
    /// </summary>
    [ComImport, Guid("3b0f52a6-7c1e-4c2e-9a43-1f6f0c2d8e10"), InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface STDComm
    {
        /// <summary>
        /// Under InterfaceIsIDispatch every member is invoked through IDispatch by its DispId, so
        /// these numbers, not the names or the order, must agree with the control; renumbering one
        /// sends calls to the wrong member.
        /// </summary>
        [DispId(1)] short SelectProtocol { get; set; }
        [DispId(2)] string Port { get; set; }
        [DispId(3)] string BaudRate { get; set; }
        [DispId(4)] string DataBit { get; set; }
        [DispId(5)] string Pality { get; set; }
        [DispId(6)] string StopBit { get; set; }
        [DispId(7)] int TimeOut { get; set; }
        [DispId(8)] int Sendwait { get; set; }
        [DispId(9)] bool ComMsgCheck { get; set; }
        [DispId(10)] bool EventsCheck { get; set; }
        [DispId(11)] bool PortOpen();
        [DispId(12)] void PortClose();
        [DispId(13)] void RecvBufClear();
        [DispId(14)] void SendBufClear();
        [DispId(15)] string RWcomm(string sAdr, string sSub, string sCmd, string sKmk, string sData, short Rtry, string Dtnum, string Bnum);
        [DispId(16)] string GetNData(string RecvData);
    }

    /// <summary>The control's outgoing (event) interface.</summary>
    [ComImport, Guid("399598e4-b1ab-481b-8185-c51cc14893b1"), InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface __STDComm
    {
        [DispId(1)] void Checked(bool Result);
        [DispId(2)] void OnComm(short CommEvent);
        [DispId(3)] void Retry(short Count);
    }

    /// <summary>
    /// One delegate per __STDComm event with the same parameter; the sink helper keeps a field of
    /// each and calls it only when set.
    /// </summary>
    public delegate void __STDComm_CheckedEventHandler(bool Result);
    public delegate void __STDComm_OnCommEventHandler(short CommEvent);
    public delegate void __STDComm_RetryEventHandler(short Count);

    /// <summary>
    /// The events of __STDComm as .NET subscribes to them; __STDComm_EventProvider implements it
    /// over the control's connection point.
    /// </summary>
    [ComEventInterface(typeof(__STDComm), typeof(__STDComm_EventProvider)), ComVisible(false)]
    public interface __STDComm_Event
    {
        void add_Checked(__STDComm_CheckedEventHandler Event);
        void remove_Checked(__STDComm_CheckedEventHandler Event);
        void add_OnComm(__STDComm_OnCommEventHandler Event);
        void remove_OnComm(__STDComm_OnCommEventHandler Event);
        void add_Retry(__STDComm_RetryEventHandler Event);
        void remove_Retry(__STDComm_RetryEventHandler Event);
    }
}
