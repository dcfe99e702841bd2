/*
 * Checks that delegates attached through the event provider receive the stub control's events, and
 * that they stop once removed. It points STDCOMM_UNIT at a temporary settings file for a
 * protocol-0 unit at address 1 with register 0000. It then compares the recorded event strings.
 */
using System;
using System.Collections.Generic;
using System.IO;
using System.Reflection;
using System.Runtime.InteropServices;
using Lannoto;
using Xunit;

public class EventProviderTests
{
    [Fact]
    public void HandlersAddedThroughTheProviderReceiveTheControlsEventsUntilRemoved()
    {
        string settings = Path.GetTempFileName();
        File.WriteAllText(settings, "port=COM1\nprotocol=0\naddress=1\nbaud=9600\nparity=EVEN\ndatabit=7\nstopbit=1\n0000=0\n");
        Environment.SetEnvironmentVariable("STDCOMM_UNIT", settings);
        // TimeOut 10 keeps each unanswered try short, since the control sleeps that long after
        // every silence.
        STDComm control = new StdCommStub.StdCommControl { TimeOut = 10, EventsCheck = true };
        Type providerType = typeof(__STDComm_Event).GetCustomAttribute<ComEventInterfaceAttribute>().EventProvider;
        __STDComm_Event provider = (__STDComm_Event)Activator.CreateInstance(providerType, BindingFlags.Instance | BindingFlags.Public | BindingFlags.NonPublic, null, new object[] { control }, null);
        List<string> seen = new List<string>();
        __STDComm_OnCommEventHandler onComm = code => seen.Add("OnComm " + code);
        __STDComm_RetryEventHandler retry = count => seen.Add("Retry " + count);
        provider.add_OnComm(onComm);
        provider.add_Retry(retry);
        Assert.True(control.PortOpen());

        Assert.StartsWith("\x06", control.RWcomm("!", " ", " ", "0000", "", 2, "", ""));
        // The address character \" means unit 2, so no try is answered: tries 2 and 3 raise Retry
        // 1 and Retry 2, and no OnComm follows.
        Assert.Equal("", control.RWcomm("\"", " ", " ", "0000", "", 3, "", ""));
        Assert.Equal(new[] { "OnComm 2", "Retry 1", "Retry 2" }, seen);

        seen.Clear();
        provider.remove_Retry(retry);
        control.RWcomm("\"", " ", " ", "0000", "", 2, "", "");
        control.RWcomm("!", " ", " ", "0000", "", 1, "", "");
        // With Retry removed, the silent read adds nothing and the answered read adds only its
        // OnComm.
        Assert.Equal(new[] { "OnComm 2" }, seen);
    }
}
