/*
 * Declares the dispatch event interface for member changes in a telespace, and two sink classes
 * that receive its five events and hand each one to a delegate. A new sink starts with every
 * delegate null and a zero cookie. Code holding the sink assigns the delegates it wants and may
 * store a cookie value in the public field. When one of the five methods is called, the sink
 * invokes the matching delegate with the same members object and contact URL, or does nothing if
 * that delegate is null. The two sinks differ only in the listener interface they implement and
 * the delegate types they store.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace GrooveTelespaceMembers
{
  /// <summary>
  /// Implements IGrooveTelespaceMembersListener with no generated class interface, so COM sees only
  /// that listener; the class is sealed and flagged hidden in the type library.
  /// </summary>
  [TypeLibType(TypeLibTypeFlags.FHidden)]
  [ClassInterface(ClassInterfaceType.None)]
  public sealed class IGrooveTelespaceMembersListener_SinkHelper : IGrooveTelespaceMembersListener
  {
    /// <summary>
    /// There is one delegate per event, and each may be null, which makes that event a no-op.
    /// Because these are public fields, any code can replace or combine them, and a combined
    /// delegate calls its handlers in order.
    /// </summary>
    public IGrooveTelespaceMembersListener_OnMemberAddedEventHandler m_OnMemberAddedDelegate;
    public IGrooveTelespaceMembersListener_OnMemberContactChangedEventHandler m_OnMemberContactChangedDelegate;
    public IGrooveTelespaceMembersListener_OnMemberMarkedAsDeletedEventHandler m_OnMemberMarkedAsDeletedDelegate;
    public IGrooveTelespaceMembersListener_OnMemberUnmarkedAsDeletedEventHandler m_OnMemberUnmarkedAsDeletedDelegate;
    public IGrooveTelespaceMembersListener_OnMemberDeletedEventHandler m_OnMemberDeletedDelegate;
    /// <summary>
    /// Set to zero on construction and never read or written by the methods shown here; it is a
    /// public slot for whoever holds the sink.
    /// </summary>
    public Int32 m_dwCookie;

    /// <summary>
    /// Passes both arguments through unchanged. An exception thrown by the handler propagates to
    /// the caller of this method, and a null handler drops the event silently.
    /// </summary>
    public void OnMemberAdded([In, MarshalAs(UnmanagedType.Interface)] IGrooveTelespaceMembers i_pTelespaceMembers, [In, MarshalAs(UnmanagedType.BStr)] String i_ContactURL)
    {
      if (m_OnMemberAddedDelegate != null)
      {
        m_OnMemberAddedDelegate(i_pTelespaceMembers, i_ContactURL);
        return;
      }
    }
    public void OnMemberContactChanged([In, MarshalAs(UnmanagedType.Interface)] IGrooveTelespaceMembers i_pTelespaceMembers, [In, MarshalAs(UnmanagedType.BStr)] String i_ContactURL)
    {
      if (m_OnMemberContactChangedDelegate != null)
      {
        m_OnMemberContactChangedDelegate(i_pTelespaceMembers, i_ContactURL);
        return;
      }
    }
    /// <summary>
    /// The mark, unmark and delete methods use the same check-then-invoke step, each reading only
    /// its own delegate field.
    /// </summary>
    public void OnMemberMarkedAsDeleted([In, MarshalAs(UnmanagedType.Interface)] IGrooveTelespaceMembers i_pTelespaceMembers, [In, MarshalAs(UnmanagedType.BStr)] String i_ContactURL)
    {
      if (m_OnMemberMarkedAsDeletedDelegate != null)
      {
        m_OnMemberMarkedAsDeletedDelegate(i_pTelespaceMembers, i_ContactURL);
        return;
      }
    }
    public void OnMemberUnmarkedAsDeleted([In, MarshalAs(UnmanagedType.Interface)] IGrooveTelespaceMembers i_pTelespaceMembers, [In, MarshalAs(UnmanagedType.BStr)] String i_ContactURL)
    {
      if (m_OnMemberUnmarkedAsDeletedDelegate != null)
      {
        m_OnMemberUnmarkedAsDeletedDelegate(i_pTelespaceMembers, i_ContactURL);
        return;
      }
    }
    public void OnMemberDeleted([In, MarshalAs(UnmanagedType.Interface)] IGrooveTelespaceMembers i_pTelespaceMembers, [In, MarshalAs(UnmanagedType.BStr)] String i_ContactURL)
    {
      if (m_OnMemberDeletedDelegate != null)
      {
        m_OnMemberDeletedDelegate(i_pTelespaceMembers, i_ContactURL);
        return;
      }
    }

    /// <summary>
    /// Internal, so only code in this assembly can create a sink; the assignments set the same zero
    /// and null values the runtime would give by default.
    /// </summary>
    internal IGrooveTelespaceMembersListener_SinkHelper()
    {
      m_dwCookie = 0;
      m_OnMemberAddedDelegate = null;
      m_OnMemberContactChangedDelegate = null;
      m_OnMemberMarkedAsDeletedDelegate = null;
      m_OnMemberUnmarkedAsDeletedDelegate = null;
      m_OnMemberDeletedDelegate = null;
    }
  }

  /// <summary>
  /// Mirrors the sink above but implements the dispatch interface DGrooveTelespaceMembersListener,
  /// so calls made through IDispatch by dispatch id land on these methods.
  /// </summary>
  [TypeLibType(TypeLibTypeFlags.FHidden)]
  [ClassInterface(ClassInterfaceType.None)]
  public sealed class DGrooveTelespaceMembersListener_SinkHelper : DGrooveTelespaceMembersListener
  {
    public DGrooveTelespaceMembersListener_OnMemberAddedEventHandler m_OnMemberAddedDelegate;
    public DGrooveTelespaceMembersListener_OnMemberContactChangedEventHandler m_OnMemberContactChangedDelegate;
    public DGrooveTelespaceMembersListener_OnMemberMarkedAsDeletedEventHandler m_OnMemberMarkedAsDeletedDelegate;
    public DGrooveTelespaceMembersListener_OnMemberUnmarkedAsDeletedEventHandler m_OnMemberUnmarkedAsDeletedDelegate;
    public DGrooveTelespaceMembersListener_OnMemberDeletedEventHandler m_OnMemberDeletedDelegate;
    /// <summary>
    /// As in the other sink, this starts at zero and no method shown here uses it.
    /// </summary>
    public Int32 m_dwCookie;

    /// <summary>
    /// Dispatch id 1 maps to this method; the arguments arrive marshalled from a BSTR and an
    /// interface pointer into a String and a managed reference.
    /// </summary>
    public void OnMemberAdded([In, MarshalAs(UnmanagedType.Interface)] IGrooveTelespaceMembers i_pTelespaceMembers, [In, MarshalAs(UnmanagedType.BStr)] String i_ContactURL)
    {
      if (m_OnMemberAddedDelegate != null)
      {
        m_OnMemberAddedDelegate(i_pTelespaceMembers, i_ContactURL);
        return;
      }
    }
    public void OnMemberContactChanged([In, MarshalAs(UnmanagedType.Interface)] IGrooveTelespaceMembers i_pTelespaceMembers, [In, MarshalAs(UnmanagedType.BStr)] String i_ContactURL)
    {
      if (m_OnMemberContactChangedDelegate != null)
      {
        m_OnMemberContactChangedDelegate(i_pTelespaceMembers, i_ContactURL);
        return;
      }
    }
    public void OnMemberMarkedAsDeleted([In, MarshalAs(UnmanagedType.Interface)] IGrooveTelespaceMembers i_pTelespaceMembers, [In, MarshalAs(UnmanagedType.BStr)] String i_ContactURL)
    {
      if (m_OnMemberMarkedAsDeletedDelegate != null)
      {
        m_OnMemberMarkedAsDeletedDelegate(i_pTelespaceMembers, i_ContactURL);
        return;
      }
    }
    public void OnMemberUnmarkedAsDeleted([In, MarshalAs(UnmanagedType.Interface)] IGrooveTelespaceMembers i_pTelespaceMembers, [In, MarshalAs(UnmanagedType.BStr)] String i_ContactURL)
    {
      if (m_OnMemberUnmarkedAsDeletedDelegate != null)
      {
        m_OnMemberUnmarkedAsDeletedDelegate(i_pTelespaceMembers, i_ContactURL);
        return;
      }
    }
    public void OnMemberDeleted([In, MarshalAs(UnmanagedType.Interface)] IGrooveTelespaceMembers i_pTelespaceMembers, [In, MarshalAs(UnmanagedType.BStr)] String i_ContactURL)
    {
      if (m_OnMemberDeletedDelegate != null)
      {
        m_OnMemberDeletedDelegate(i_pTelespaceMembers, i_ContactURL);
        return;
      }
    }

    /// <summary>
    /// A fresh sink ignores every event until a delegate is assigned.
    /// </summary>
    internal DGrooveTelespaceMembersListener_SinkHelper()
    {
      m_dwCookie = 0;
      m_OnMemberAddedDelegate = null;
      m_OnMemberContactChangedDelegate = null;
      m_OnMemberMarkedAsDeletedDelegate = null;
      m_OnMemberUnmarkedAsDeletedDelegate = null;
      m_OnMemberDeletedDelegate = null;
    }
  }

  /// <summary>
  /// ComImport with this Guid makes the runtime treat the interface as the COM interface with that
  /// identifier. InterfaceIsIDispatch routes calls through IDispatch, so the DispId on each method,
  /// not its position, selects the event.
  /// </summary>
  [ComImport()]
  [Guid("71106831-1455-11D4-818C-0050DA5F0829")]
  [TypeLibType(TypeLibTypeFlags.FDispatchable)]
  [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
  public interface DGrooveTelespaceMembersListener
  {
    /// <summary>
    ///Event fired when a member is added
    ///@param i_pTelespaceMembers IGrooveTelespaceMembers
    ///@param i_ContactURL String : the ContactURL of the new member
    /// </summary>
    [DispId(0x00000001)]
    [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
    void OnMemberAdded([In, MarshalAs(UnmanagedType.Interface)] IGrooveTelespaceMembers i_pTelespaceMembers, [In, MarshalAs(UnmanagedType.BStr)] String i_ContactURL);

    /// <summary>
    ///Event fired when a member IContact is changed
    ///@param i_pTelespaceMembers IGrooveTelespaceMembers
    ///@param i_ContactURL String : the ContactURL of the changed member IContact
    /// </summary>
    [DispId(0x00000002)]
    [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
    void OnMemberContactChanged([In, MarshalAs(UnmanagedType.Interface)] IGrooveTelespaceMembers i_pTelespaceMembers, [In, MarshalAs(UnmanagedType.BStr)] String i_ContactURL);

    /// <summary>
    ///Event fired when a member has been marked as deleted
    ///@param i_pTelespaceMembers IGrooveTelespaceMembers
    ///@param i_ContactURL String : the ContactURL of the qualified member
    /// </summary>
    [DispId(0x00000003)]
    [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
    void OnMemberMarkedAsDeleted([In, MarshalAs(UnmanagedType.Interface)] IGrooveTelespaceMembers i_pTelespaceMembers, [In, MarshalAs(UnmanagedType.BStr)] String i_ContactURL);

    /// <summary>
    ///Event fired when a member has been unmarked as deleted
    ///@param i_pTelespaceMembers IGrooveTelespaceMembers
    ///@param i_ContactURL String : the ContactURL of the qualified member
    /// </summary>
    [DispId(0x00000004)]
    [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
    void OnMemberUnmarkedAsDeleted([In, MarshalAs(UnmanagedType.Interface)] IGrooveTelespaceMembers i_pTelespaceMembers, [In, MarshalAs(UnmanagedType.BStr)] String i_ContactURL);

    /// <summary>
    ///Event fired when a member has been completly removed
    ///@param i_pTelespaceMembers IGrooveTelespaceMembers
    ///@param i_ContactURL String : the ContactURL of the qualified member
    /// </summary>
    [DispId(0x00000005)]
    [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
    void OnMemberDeleted([In, MarshalAs(UnmanagedType.Interface)] IGrooveTelespaceMembers i_pTelespaceMembers, [In, MarshalAs(UnmanagedType.BStr)] String i_ContactURL);
  }
}
