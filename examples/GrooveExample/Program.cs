// Does the host runtime's part for both libraries: for each _Event interface it reads the event
// provider from ComEventInterface, creates it on a stand-in host, adds two handlers to every event,
// has the host raise the event, removes one handler, raises it again, and disposes the provider.
using System;
using System.Reflection;
using System.Runtime.InteropServices;
using GrooveHost;

class Program
{
    class Printer
    {
        public string Name;
        public void On(object sender, string url)
        {
            Console.WriteLine("    " + Name + " got " + url);
        }
    }

    static void Show(Type eventInterface)
    {
        var attribute = (ComEventInterfaceAttribute)eventInterface.GetCustomAttributes(typeof(ComEventInterfaceAttribute), false)[0];
        Guid iid = attribute.SourceInterface.GUID;
        var host = new ConnectionPointContainer(iid);
        object provider = Activator.CreateInstance(attribute.EventProvider, host);
        Console.WriteLine(eventInterface.Name + " through " + attribute.EventProvider.Name);
        foreach (EventInfo evt in eventInterface.GetEvents())
        {
            Delegate first = Delegate.CreateDelegate(evt.EventHandlerType, new Printer { Name = "first" }, typeof(Printer).GetMethod("On"));
            Delegate second = Delegate.CreateDelegate(evt.EventHandlerType, new Printer { Name = "second" }, typeof(Printer).GetMethod("On"));
            evt.AddEventHandler(provider, first);
            evt.AddEventHandler(provider, second);
            Console.WriteLine("  " + evt.Name + ", both handlers added:");
            host.Raise(iid, evt.Name, null, "grooveURL://" + evt.Name + "/1");
            evt.RemoveEventHandler(provider, first);
            Console.WriteLine("  " + evt.Name + ", first handler removed:");
            host.Raise(iid, evt.Name, null, "grooveURL://" + evt.Name + "/2");
        }
        ((IDisposable)provider).Dispose();
        Console.WriteLine("  disposed, every event raised again:");
        foreach (EventInfo evt in eventInterface.GetEvents())
            host.Raise(iid, evt.Name, null, "grooveURL://" + evt.Name + "/3");
        Console.WriteLine("  (no handler called)");
    }

    static void Main()
    {
        Show(typeof(GrooveToolContainer.DGrooveToolContainerListener_Event));
        Show(typeof(GrooveToolContainer.IGrooveToolContainerListener_Event));
        Show(typeof(GrooveTelespaceMembers.DGrooveTelespaceMembersListener_Event));
        Show(typeof(GrooveTelespaceMembers.IGrooveTelespaceMembersListener_Event));
    }
}
