using System;
using System.Collections.Generic;
using System.Linq;
using System.Reflection;
using System.Runtime.InteropServices;
using GrooveHost;
using GrooveTelespaceMembers;
using GrooveToolContainer;
using Xunit;

public class EventProviderTests
{
    static readonly Type[] EventInterfaces =
    {
        typeof(DGrooveToolContainerListener_Event), typeof(IGrooveToolContainerListener_Event),
        typeof(DGrooveTelespaceMembersListener_Event), typeof(IGrooveTelespaceMembersListener_Event),
    };

    public static IEnumerable<object[]> Events()
    {
        // Yields one row per event: 1 + 1 + 5 + 5 = 12 rows for the tool container and telespace
        // members interfaces.
        return from i in EventInterfaces from e in i.GetEvents() select new object[] { i, e.Name };
    }

    /// <summary>
    /// Records each URL it is called with, so tests can assert exact delivery counts.
    /// </summary>
    class Recorder
    {
        public readonly List<string> Got = new List<string>();
        public void On(object sender, string url) { Got.Add(url); }
    }

    /// <summary>
    /// Set by Provider and overwritten by each call; a test that creates two providers must save
    /// the first pair before the second call.
    /// </summary>
    ConnectionPointContainer host;
    Guid iid;

    // Creates the provider as the runtime does, from the _Event interface's ComEventInterface.
    object Provider(Type eventInterface)
    {
        var attribute = (ComEventInterfaceAttribute)eventInterface.GetCustomAttributes(typeof(ComEventInterfaceAttribute), false)[0];
        iid = attribute.SourceInterface.GUID;
        host = new ConnectionPointContainer(iid);
        return Activator.CreateInstance(attribute.EventProvider, host);
    }

    static Delegate Add(object provider, Type eventInterface, string eventName, Recorder recorder)
    {
        EventInfo evt = eventInterface.GetEvent(eventName);
        // Binds Recorder.On to the event's own delegate type; delegates with different types do
        // not convert.
        Delegate handler = Delegate.CreateDelegate(evt.EventHandlerType, recorder, typeof(Recorder).GetMethod("On"));
        evt.AddEventHandler(provider, handler);
        return handler;
    }

    [Fact]
    public void ToolChangedReachesHandlersOfBothListenerKindsUntilDispose()
    {
        var dispatch = (DGrooveToolContainerListener_Event)Provider(typeof(DGrooveToolContainerListener_Event));
        // Saved because the next Provider call replaces host and iid; raising on them afterwards
        // would reach only the vtable sinks.
        var dispatchHost = host;
        var dispatchIid = iid;
        var vtable = (IGrooveToolContainerListener_Event)Provider(typeof(IGrooveToolContainerListener_Event));
        var got = new List<string>();
        dispatch.OnToolChanged += (container, url) => got.Add("D " + url);
        vtable.OnToolChanged += (container, url) => got.Add("I " + url);

        // A null container and a URL, matching the listener method's two parameters.
        dispatchHost.Raise(dispatchIid, "OnToolChanged", null, "grooveTool://a");
        host.Raise(iid, "OnToolChanged", null, "grooveTool://b");
        ((IDisposable)dispatch).Dispose();
        ((IDisposable)vtable).Dispose();
        // After Dispose both hosts should have no sinks left, so the "c" URLs must not show up in
        // got.
        dispatchHost.Raise(dispatchIid, "OnToolChanged", null, "grooveTool://c");
        host.Raise(iid, "OnToolChanged", null, "grooveTool://c");

        Assert.Equal(new[] { "D grooveTool://a", "I grooveTool://b" }, got);
    }

    [Theory]
    [InlineData(typeof(DGrooveTelespaceMembersListener_Event))]
    [InlineData(typeof(IGrooveTelespaceMembersListener_Event))]
    public void EachMemberEventReachesOnlyItsOwnHandler(Type eventInterface)
    {
        object provider = Provider(eventInterface);
        string[] names = eventInterface.GetEvents().Select(e => e.Name).ToArray();
        Recorder[] recorders = names.Select(n => new Recorder()).ToArray();
        for (int i = 0; i < names.Length; i++)
            Add(provider, eventInterface, names[i], recorders[i]);

        foreach (string name in names)
            host.Raise(iid, name, null, "grooveContact://" + name);

        // Guards against a passing loop over fewer events than the five declared.
        Assert.Equal(5, names.Length);
        for (int i = 0; i < names.Length; i++)
            Assert.Equal(new[] { "grooveContact://" + names[i] }, recorders[i].Got);
    }

    [Theory]
    [MemberData(nameof(Events))]
    public void RemovingAHandlerUnadvisesOnlyItsOwnSink(Type eventInterface, string eventName)
    {
        object provider = Provider(eventInterface);
        // Three sinks, so removing the middle one shows the provider unadvises by that sink's own
        // cookie, not the first or last in its list.
        Recorder first = new Recorder(), middle = new Recorder(), last = new Recorder();
        Add(provider, eventInterface, eventName, first);
        Delegate removed = Add(provider, eventInterface, eventName, middle);
        Add(provider, eventInterface, eventName, last);

        eventInterface.GetEvent(eventName).RemoveEventHandler(provider, removed);
        host.Raise(iid, eventName, null, "url");

        Assert.Single(first.Got);
        Assert.Empty(middle.Got);
        Assert.Single(last.Got);
    }

    [Theory]
    [MemberData(nameof(Events))]
    public void RemovingAHandlerNeverAddedChangesNothing(Type eventInterface, string eventName)
    {
        object provider = Provider(eventInterface);
        var added = new Recorder();
        Add(provider, eventInterface, eventName, added);
        EventInfo evt = eventInterface.GetEvent(eventName);

        // A new delegate on a fresh Recorder is not equal to the added one, since delegate
        // equality compares both target and method, so nothing should be unadvised.
        evt.RemoveEventHandler(provider, Delegate.CreateDelegate(evt.EventHandlerType, new Recorder(), typeof(Recorder).GetMethod("On")));
        host.Raise(iid, eventName, null, "url");

        Assert.Single(added.Got);
    }

    [Theory]
    [MemberData(nameof(Events))]
    public void LastRemoveUnadvisesItsSinkBeforeReleasingTheConnectionPoint(Type eventInterface, string eventName)
    {
        object provider = Provider(eventInterface);
        var only = new Recorder();
        Delegate handler = Add(provider, eventInterface, eventName, only);

        try
        {
            // RemoveEventHandler invokes by reflection, so an exception thrown by the release
            // reaches the test wrapped in TargetInvocationException.
            eventInterface.GetEvent(eventName).RemoveEventHandler(provider, handler);
        }
        catch (TargetInvocationException e) when (e.InnerException is ArgumentException || e.InnerException is PlatformNotSupportedException)
        {
            // No COM here: ReleaseComObject refuses the managed stand-in of the connection point.
        }
        // Silence here shows the sink was unadvised before the release step threw.
        host.Raise(iid, eventName, null, "url");

        Assert.Empty(only.Got);
    }

    [Theory]
    [MemberData(nameof(Events))]
    public void DisposeUnadvisesEverySink(Type eventInterface, string eventName)
    {
        object provider = Provider(eventInterface);
        Recorder first = new Recorder(), second = new Recorder();
        Add(provider, eventInterface, eventName, first);
        Add(provider, eventInterface, eventName, second);

        ((IDisposable)provider).Dispose();
        // The stub's Unadvise throws for an unknown cookie, and UnadviseAll swallows that
        // exception, so only this raise shows whether both sinks were really detached.
        host.Raise(iid, eventName, null, "url");

        Assert.Empty(first.Got);
        Assert.Empty(second.Got);
    }
}
