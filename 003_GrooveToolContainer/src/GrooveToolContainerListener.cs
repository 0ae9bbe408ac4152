/*
 * Declares the COM event plumbing for one event, a tool change reported with the container and a
 * tool URL, in two listener kinds: one the host calls through IDispatch by DispId, and one it
 * calls through a vtable. Handlers go through the matching _Event interface to an event provider,
 * which works with sink helper objects. Each sink implements the listener interface, forwards each
 * host call to its delegate, and keeps the cookie from its Advise call. UnadviseAll later hands
 * every stored cookie back to Unadvise and releases the connection point.
 */
namespace GrooveToolContainer
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// The tool container that raises the events. No member of it is called here.
    /// </summary>
    public interface IGrooveToolContainer
    {
    }

    /// <summary>
    /// Dispatch listener: the host calls OnToolChanged through IDispatch, by DispId.
    /// </summary>
    [ComImport]
    [Guid("D84FAFB1-2FE9-11D4-81B6-0050DAB95215")]
    [TypeLibType(TypeLibTypeFlags.FDispatchable)]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface DGrooveToolContainerListener
    {
        /// <summary>
        /// The host selects this method by DispId 1 through IDispatch, not by name or position, so
        /// this number must match the one the host sends.
        /// </summary>
        [DispId(0x00000001)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void OnToolChanged([In, MarshalAs(UnmanagedType.Interface)] IGrooveToolContainer i_pToolContainer, [In, MarshalAs(UnmanagedType.BStr)] String i_ToolURL);
    }

    /// <summary>
    /// Vtable listener: the same event, called through IUnknown.
    /// </summary>
    [ComImport]
    [Guid("9E4CDC92-2DB1-11D4-81B6-0050DAB95215")]
    [InterfaceType(ComInterfaceType.InterfaceIsIUnknown)]
    public interface IGrooveToolContainerListener
    {
        /// <summary>
        /// With no DispId, the host reaches this method by its vtable slot after the IUnknown
        /// methods, so adding or reordering members shifts the slot being called.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void OnToolChanged([In, MarshalAs(UnmanagedType.Interface)] IGrooveToolContainer i_pToolContainer, [In, MarshalAs(UnmanagedType.BStr)] String i_ToolURL);
    }

    /// <summary>
    /// Both delegates repeat the listener method's parameters exactly, so a sink can pass the
    /// container and URL through unchanged.
    /// </summary>
    public delegate void DGrooveToolContainerListener_OnToolChangedEventHandler(IGrooveToolContainer i_pToolContainer, String i_ToolURL);
    public delegate void IGrooveToolContainerListener_OnToolChangedEventHandler(IGrooveToolContainer i_pToolContainer, String i_ToolURL);

    /// <summary>
    /// ComEventInterface ties this interface to the listener it mirrors and to the provider type.
    /// The runtime reads it to create the provider over the object that raises the events. The
    /// listener's GUID is the IID used to find the connection point.
    /// </summary>
    [ComEventInterface(typeof(DGrooveToolContainerListener), typeof(DGrooveToolContainerListener_EventProvider))]
    [TypeLibType(TypeLibTypeFlags.FHidden)]
    public interface DGrooveToolContainerListener_Event
    {
        event DGrooveToolContainerListener_OnToolChangedEventHandler OnToolChanged;
    }

    [ComEventInterface(typeof(IGrooveToolContainerListener), typeof(IGrooveToolContainerListener_EventProvider))]
    [TypeLibType(TypeLibTypeFlags.FHidden)]
    public interface IGrooveToolContainerListener_Event
    {
        event IGrooveToolContainerListener_OnToolChangedEventHandler OnToolChanged;
    }

    /// <summary>
    /// Sink passed to the host: each call is forwarded to the delegate, and dropped when none is set.
    /// </summary>
    [TypeLibType(TypeLibTypeFlags.FHidden)]
    [ClassInterface(ClassInterfaceType.None)]
    public sealed class DGrooveToolContainerListener_SinkHelper : DGrooveToolContainerListener
    {
        public DGrooveToolContainerListener_OnToolChangedEventHandler m_OnToolChangedDelegate;
        /// <summary>
        /// Zero until the sink is advised; UnadviseAll returns it to Unadvise to detach exactly
        /// this sink.
        /// </summary>
        public Int32 m_dwCookie;

        public void OnToolChanged([In, MarshalAs(UnmanagedType.Interface)] IGrooveToolContainer i_pToolContainer, [In, MarshalAs(UnmanagedType.BStr)] String i_ToolURL)
        {
            if (m_OnToolChangedDelegate != null)
            {
                m_OnToolChangedDelegate(i_pToolContainer, i_ToolURL);
                return;
            }
        }

        /// <summary>
        /// Internal, so only code in this assembly, such as the providers, creates sinks.
        /// </summary>
        internal DGrooveToolContainerListener_SinkHelper()
        {
            m_dwCookie = 0;
            m_OnToolChangedDelegate = null;
        }
    }

    [TypeLibType(TypeLibTypeFlags.FHidden)]
    [ClassInterface(ClassInterfaceType.None)]
    public sealed class IGrooveToolContainerListener_SinkHelper : IGrooveToolContainerListener
    {
        public IGrooveToolContainerListener_OnToolChangedEventHandler m_OnToolChangedDelegate;
        public Int32 m_dwCookie;

        public void OnToolChanged([In, MarshalAs(UnmanagedType.Interface)] IGrooveToolContainer i_pToolContainer, [In, MarshalAs(UnmanagedType.BStr)] String i_ToolURL)
        {
            if (m_OnToolChangedDelegate != null)
            {
                m_OnToolChangedDelegate(i_pToolContainer, i_ToolURL);
                return;
            }
        }

        internal IGrooveToolContainerListener_SinkHelper()
        {
            m_dwCookie = 0;
            m_OnToolChangedDelegate = null;
        }
    }

    internal sealed partial class DGrooveToolContainerListener_EventProvider
    {
        /// <summary>
        /// Explicit implementation: handlers can be added or removed only through the _Event
        /// interface, and both accessors defer to add_OnToolChanged and remove_OnToolChanged.
        /// </summary>
        event DGrooveToolContainerListener_OnToolChangedEventHandler DGrooveToolContainerListener_Event.OnToolChanged
        {
            add { add_OnToolChanged(value); }
            remove { remove_OnToolChanged(value); }
        }

        /// <summary>
        /// Lets a provider that is never disposed still unadvise its sinks and release the
        /// connection point when it is collected.
        /// </summary>
        ~DGrooveToolContainerListener_EventProvider()
        {
            UnadviseAll();
        }

        /// <summary>
        /// Unadvises every sink still in the list and releases the connection point: Dispose runs
        /// it, or the finalizer when Dispose never ran. It lets no exception out.
        /// </summary>
        private void UnadviseAll()
        {
            // Locks the provider itself while the list is walked, so other code taking the same
            // lock cannot change the list mid-loop.
            System.Threading.Monitor.Enter(this);
            try
            {
                if (m_ConnectionPoint != null)
                {
                    // If one Unadvise throws, the loop stops there, and the later sinks and the
                    // release are skipped. The exception is then swallowed, since one escaping a
                    // finalizer ends the process.
                    foreach (DGrooveToolContainerListener_SinkHelper sinkHelper in m_aEventSinkHelpers)
                        m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                    // Drops the runtime wrapper's reference now instead of waiting for garbage
                    // collection.
                    System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                }
            }
            catch (Exception)
            {
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }
    }

    internal sealed partial class IGrooveToolContainerListener_EventProvider
    {
        /// <summary>
        /// Same as the dispatch provider above, but its sinks implement the vtable listener.
        /// </summary>
        event IGrooveToolContainerListener_OnToolChangedEventHandler IGrooveToolContainerListener_Event.OnToolChanged
        {
            add { add_OnToolChanged(value); }
            remove { remove_OnToolChanged(value); }
        }

        ~IGrooveToolContainerListener_EventProvider()
        {
            UnadviseAll();
        }

        /// <summary>
        /// Unadvises every sink still in the list and releases the connection point: Dispose runs
        /// it, or the finalizer when Dispose never ran. It lets no exception out.
        /// </summary>
        private void UnadviseAll()
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if (m_ConnectionPoint != null)
                {
                    foreach (IGrooveToolContainerListener_SinkHelper sinkHelper in m_aEventSinkHelpers)
                        m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                    System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                }
            }
            catch (Exception)
            {
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }
    }
}
