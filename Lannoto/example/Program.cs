// Subscribes to the serial control's events the way the COM interop runtime does: it finds the
// event provider through __STDComm_Event's ComEventInterface attribute, creates it for the
// control (here the stand-in of stubs/), and adds and removes handlers through it.
using System;
using System.Reflection;
using System.Runtime.InteropServices;
using Lannoto;

internal static class Program
{
    private static void Main()
    {
        STDComm control = new StdCommStub.StdCommControl();
        ComEventInterfaceAttribute events = typeof(__STDComm_Event).GetCustomAttribute<ComEventInterfaceAttribute>();
        __STDComm_Event provider = (__STDComm_Event)Activator.CreateInstance(events.EventProvider, BindingFlags.Instance | BindingFlags.Public | BindingFlags.NonPublic, null, new object[] { control }, null);

        __STDComm_OnCommEventHandler onComm = code => Console.WriteLine("  OnComm: event " + code);
        __STDComm_RetryEventHandler retry = count => Console.WriteLine("  Retry: try " + (count + 1));
        provider.add_OnComm(onComm);
        provider.add_Retry(retry);

        control.Port = "COM1";
        control.TimeOut = 100;
        control.EventsCheck = true;
        Console.WriteLine("Port COM1 opened: " + control.PortOpen());
        Console.WriteLine("Read of item 0000 at address 1:");
        Console.WriteLine("  reply: " + Printable(control.RWcomm("!", " ", " ", "0000", "", 2, "", "")));
        Console.WriteLine("Read of item 0000 at address 2, where nothing answers:");
        Console.WriteLine("  reply: " + Printable(control.RWcomm("\"", " ", " ", "0000", "", 2, "", "")));

        provider.remove_Retry(retry);
        Console.WriteLine("After removing the Retry handler, the same read at address 2:");
        Console.WriteLine("  reply: " + Printable(control.RWcomm("\"", " ", " ", "0000", "", 2, "", "")));
        control.PortClose();
    }

    private static string Printable(string reply)
    {
        return reply.Length == 0 ? "(none)" : reply.Replace("\x06", "<ACK>").Replace("\x15", "<NAK>");
    }
}
