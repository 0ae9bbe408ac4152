/*
 * Declares five membership events that the host raises on a telespace members collection: member
 * added, contact changed, marked as deleted, unmarked as deleted, and deleted. Each event carries
 * the collection and a contact URL. Each event gets one delegate for the dispatch listener and one
 * for the vtable listener. Two _Event interfaces link each listener kind, through
 * ComEventInterface, to its event provider. A handler added to one event is reached only by that
 * event's host calls, since each delegate type and event is separate.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace GrooveTelespaceMembers
{
  /// <summary>
  /// The telespace members collection that raises the events. No member of it is called here.
  /// </summary>
  public interface IGrooveTelespaceMembers
  {
  }

  /// <summary>
  /// Vtable listener: the same five events as DGrooveTelespaceMembersListener, called through
  /// IUnknown in this order.
  /// </summary>
  [ComImport()]
  [Guid("71106832-1455-11D4-818C-0050DA5F0829")]
  [InterfaceType(ComInterfaceType.InterfaceIsIUnknown)]
  public interface IGrooveTelespaceMembersListener
  {
    /// <summary>
    /// With no DispIds, the host calls these five methods by vtable slot in the declared order, so
    /// moving or inserting a member here redirects every later call.
    /// </summary>
    [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
    void OnMemberAdded([In, MarshalAs(UnmanagedType.Interface)] IGrooveTelespaceMembers i_pTelespaceMembers, [In, MarshalAs(UnmanagedType.BStr)] String i_ContactURL);
    [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
    void OnMemberContactChanged([In, MarshalAs(UnmanagedType.Interface)] IGrooveTelespaceMembers i_pTelespaceMembers, [In, MarshalAs(UnmanagedType.BStr)] String i_ContactURL);
    [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
    void OnMemberMarkedAsDeleted([In, MarshalAs(UnmanagedType.Interface)] IGrooveTelespaceMembers i_pTelespaceMembers, [In, MarshalAs(UnmanagedType.BStr)] String i_ContactURL);
    [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
    void OnMemberUnmarkedAsDeleted([In, MarshalAs(UnmanagedType.Interface)] IGrooveTelespaceMembers i_pTelespaceMembers, [In, MarshalAs(UnmanagedType.BStr)] String i_ContactURL);
    [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
    void OnMemberDeleted([In, MarshalAs(UnmanagedType.Interface)] IGrooveTelespaceMembers i_pTelespaceMembers, [In, MarshalAs(UnmanagedType.BStr)] String i_ContactURL);
  }

  /// <summary>
  /// Each delegate takes the same collection and contact URL as its listener method, so a sink can
  /// forward the arguments unchanged.
  /// </summary>
  public delegate void DGrooveTelespaceMembersListener_OnMemberAddedEventHandler(IGrooveTelespaceMembers i_pTelespaceMembers, String i_ContactURL);
  public delegate void DGrooveTelespaceMembersListener_OnMemberContactChangedEventHandler(IGrooveTelespaceMembers i_pTelespaceMembers, String i_ContactURL);
  public delegate void DGrooveTelespaceMembersListener_OnMemberMarkedAsDeletedEventHandler(IGrooveTelespaceMembers i_pTelespaceMembers, String i_ContactURL);
  public delegate void DGrooveTelespaceMembersListener_OnMemberUnmarkedAsDeletedEventHandler(IGrooveTelespaceMembers i_pTelespaceMembers, String i_ContactURL);
  public delegate void DGrooveTelespaceMembersListener_OnMemberDeletedEventHandler(IGrooveTelespaceMembers i_pTelespaceMembers, String i_ContactURL);

  /// <summary>
  /// The vtable counterparts; the parameters are the same, but the types are distinct, so the two
  /// listener kinds cannot share handlers.
  /// </summary>
  public delegate void IGrooveTelespaceMembersListener_OnMemberAddedEventHandler(IGrooveTelespaceMembers i_pTelespaceMembers, String i_ContactURL);
  public delegate void IGrooveTelespaceMembersListener_OnMemberContactChangedEventHandler(IGrooveTelespaceMembers i_pTelespaceMembers, String i_ContactURL);
  public delegate void IGrooveTelespaceMembersListener_OnMemberMarkedAsDeletedEventHandler(IGrooveTelespaceMembers i_pTelespaceMembers, String i_ContactURL);
  public delegate void IGrooveTelespaceMembersListener_OnMemberUnmarkedAsDeletedEventHandler(IGrooveTelespaceMembers i_pTelespaceMembers, String i_ContactURL);
  public delegate void IGrooveTelespaceMembersListener_OnMemberDeletedEventHandler(IGrooveTelespaceMembers i_pTelespaceMembers, String i_ContactURL);

  /// <summary>
  /// The runtime reads this attribute to create the provider type over the object that raises the
  /// events. The source interface's GUID becomes the IID used to find the connection point.
  /// </summary>
  [ComEventInterface(typeof(DGrooveTelespaceMembersListener), typeof(DGrooveTelespaceMembersListener_EventProvider))]
  [TypeLibType(TypeLibTypeFlags.FHidden)]
  public interface DGrooveTelespaceMembersListener_Event
  {
    /// <summary>
    /// One event per listener method, named the same, so the host's call by name reaches only the
    /// sinks added for that event.
    /// </summary>
    event DGrooveTelespaceMembersListener_OnMemberAddedEventHandler OnMemberAdded;
    event DGrooveTelespaceMembersListener_OnMemberContactChangedEventHandler OnMemberContactChanged;
    event DGrooveTelespaceMembersListener_OnMemberMarkedAsDeletedEventHandler OnMemberMarkedAsDeleted;
    event DGrooveTelespaceMembersListener_OnMemberUnmarkedAsDeletedEventHandler OnMemberUnmarkedAsDeleted;
    event DGrooveTelespaceMembersListener_OnMemberDeletedEventHandler OnMemberDeleted;
  }

  /// <summary>
  /// Same linkage for the vtable listener and its own provider.
  /// </summary>
  [ComEventInterface(typeof(IGrooveTelespaceMembersListener), typeof(IGrooveTelespaceMembersListener_EventProvider))]
  [TypeLibType(TypeLibTypeFlags.FHidden)]
  public interface IGrooveTelespaceMembersListener_Event
  {
    event IGrooveTelespaceMembersListener_OnMemberAddedEventHandler OnMemberAdded;
    event IGrooveTelespaceMembersListener_OnMemberContactChangedEventHandler OnMemberContactChanged;
    event IGrooveTelespaceMembersListener_OnMemberMarkedAsDeletedEventHandler OnMemberMarkedAsDeleted;
    event IGrooveTelespaceMembersListener_OnMemberUnmarkedAsDeletedEventHandler OnMemberUnmarkedAsDeleted;
    event IGrooveTelespaceMembersListener_OnMemberDeletedEventHandler OnMemberDeleted;
  }
}
