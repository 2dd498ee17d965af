/*
 * Binds a COM designer control and its outgoing events to .NET: the interfaces and the coclass map
 * managed calls onto dispatch IDs, and the event provider turns .NET event subscriptions into COM
 * connection-point advisories. Adding a handler lazily finds the container's connection point,
 * creates one sink helper holding that single delegate, calls Advise and keeps the sink with its
 * cookie in a shared list. The control then calls the sink's event methods, which forward to the
 * stored delegate. Removing a handler unadvises the matching sink, and dropping the last one
 * releases the connection point so the next add starts over.
 */
namespace CRDESIGNERCTRLLib11
{
    using System;
    using System.Runtime.InteropServices;
    using System.Collections;
    using System.Runtime.InteropServices.ComTypes;
    using System.Security.Permissions;
    using System.Runtime.CompilerServices;
    
    
    /// <summary>
    /// The object handed to Advise as the COM event sink; each instance carries one delegate, and
    /// ClassInterface None means COM sees it only through the event interface.
    /// </summary>
    [TypeLibType(TypeLibTypeFlags.FHidden)]
    [ClassInterface(ClassInterfaceType.None)]
    public sealed class _ICRDesignerCtrlEvents_SinkHelper : _ICRDesignerCtrlEvents
    {
        
        /// <summary>
        /// A sink is created for one event kind, so on sinks made for other events this delegate is
        /// null and the callback does nothing.
        /// </summary>
        public void Changed()
        {
            if (m_ChangedDelegate != null)
            {
                m_ChangedDelegate();
                return;
            }
        }
        
        public void ShowHelp(string keyword)
        {
            if (m_ShowHelpDelegate != null)
            {
                m_ShowHelpDelegate(keyword);
                return;
            }
        }
        
        /// <summary>
        /// The ref argument is passed through, so any value the handler assigns to result is what
        /// the control reads back after the call returns.
        /// </summary>
        public void RequestDataSources(CRDataSourceType type, ref object result)
        {
            if (m_RequestDataSourcesDelegate != null)
            {
                m_RequestDataSourcesDelegate(type, ref result);
                return;
            }
        }
        
        /// <summary>
        /// Internal, so only the event provider builds sinks; it fills the cookie and exactly one
        /// delegate after Advise succeeds.
        /// </summary>
        internal _ICRDesignerCtrlEvents_SinkHelper()
        {
            m_dwCookie = 0;
            m_ChangedDelegate = null;
            m_ShowHelpDelegate = null;
            m_RequestDataSourcesDelegate = null;
        }
        
        public _ICRDesignerCtrlEvents_ChangedEventHandler m_ChangedDelegate;
        
        public _ICRDesignerCtrlEvents_ShowHelpEventHandler m_ShowHelpDelegate;
        
        public _ICRDesignerCtrlEvents_RequestDataSourcesEventHandler m_RequestDataSourcesDelegate;
        
        /// <summary>
        /// The cookie returned by Advise; remove methods pass it to Unadvise to detach this sink
        /// from the connection point.
        /// </summary>
        public int m_dwCookie;
    }
    
    /// <summary>
    /// ComVisible false keeps these managed handler delegates out of the COM type library; they are
    /// only the .NET side of the events.
    /// </summary>
    [ComVisible(false)]
    public delegate void _ICRDesignerCtrlEvents_ChangedEventHandler();
    
    [ComVisible(false)]
    public delegate void _ICRDesignerCtrlEvents_ShowHelpEventHandler([MarshalAs(UnmanagedType.BStr)] string keyword);
    
    /// <summary>
    /// Struct marshalling carries result as a VARIANT, so the handler may return any value a
    /// VARIANT can hold.
    /// </summary>
    [ComVisible(false)]
    public delegate void _ICRDesignerCtrlEvents_RequestDataSourcesEventHandler(CRDataSourceType type, [MarshalAs(UnmanagedType.Struct)] ref object result);
    
    internal sealed partial class _ICRDesignerCtrlEvents_EventProvider : _ICRDesignerCtrlEvents_Event, IDisposable
    {
        
        /// <summary>
        /// Called under the provider's lock, whenever the connection point is null: on the first
        /// add, and again after the last sink was removed.
        /// </summary>
        private void Init()
        {
            IConnectionPoint tempConnectionPoint = null;
            // The GUID built from these bytes names the outgoing interface whose connection point
            // is requested from the container.
            Guid tempGuid = new Guid(new byte[] {
                        176, 
                        72, 
                        45, 
                        200, 
                        127, 
                        61, 
                        254, 
                        73, 
                        140, 
                        113, 
                        104, 
                        2, 
                        23, 
                        128, 
                        76, 
                        92});
            // If the container has no connection point for that GUID, this call throws and the
            // calling add method leaves without advising anything.
            m_ConnectionPointContainer.FindConnectionPoint(ref tempGuid, out tempConnectionPoint);
            m_ConnectionPoint = ((IConnectionPoint)(tempConnectionPoint));
            // A fresh list on each Init; the old one was set to null when the last sink went away.
            m_aEventSinkHelpers = new ArrayList();
        }
        
        /// <summary>
        /// Each call adds a separate sink, so adding the same handler twice means two advisories
        /// and two callbacks per event.
        /// </summary>
        public void add_Changed(_ICRDesignerCtrlEvents_ChangedEventHandler handler)
        {
            bool lockTaken = false;
            try
            {
                // The ref lockTaken overload lets the finally block exit the monitor only if Enter
                // actually took the lock.
                System.Threading.Monitor.Enter(this, ref lockTaken);
                if ((m_ConnectionPoint == null))
                {
                    this.Init();
                }
                _ICRDesignerCtrlEvents_SinkHelper eventSink = new _ICRDesignerCtrlEvents_SinkHelper();
                int cookie = 0;
                // If Advise fails, the exception leaves before the sink is listed, so the list
                // never holds a sink without a valid cookie.
                m_ConnectionPoint.Advise(eventSink, out cookie);
                eventSink.m_dwCookie = cookie;
                eventSink.m_ChangedDelegate = handler;
                m_aEventSinkHelpers.Add(eventSink);
            }
            finally
            {
                if (lockTaken)
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
        }
        
        /// <summary>
        /// Removes only the first sink whose delegate equals handler, comparing target and method;
        /// a handler added twice needs two removals, and a handler not found changes nothing.
        /// </summary>
        public void remove_Changed(_ICRDesignerCtrlEvents_ChangedEventHandler handler)
        {
            bool lockTaken = false;
            try
            {
                System.Threading.Monitor.Enter(this, ref lockTaken);
                if ((m_aEventSinkHelpers != null))
                {
                    int intIndex = 0;
                    // Count is read before any removal, so intCount is the size including the sink
                    // about to be removed.
                    int intCount = m_aEventSinkHelpers.Count;
                    if ((intIndex < intCount))
                    {
                        _ICRDesignerCtrlEvents_SinkHelper eventSink;
                        do
                        {
                            eventSink = ((_ICRDesignerCtrlEvents_SinkHelper)(m_aEventSinkHelpers[intIndex]));
                            if (((eventSink.m_ChangedDelegate != null) 
                                        && (eventSink.m_ChangedDelegate.Equals(handler) == true)))
                            {
                                // Removing at the found index is safe because the loop stops with
                                // break right after and never reads further entries.
                                m_aEventSinkHelpers.RemoveAt(intIndex);
                                m_ConnectionPoint.Unadvise(eventSink.m_dwCookie);
                                // Example: with one sink listed, intCount is 1, so after removing
                                // it the connection point is released and both fields reset; with
                                // two sinks, intCount is 2 and the connection point stays advised
                                // for the remaining one.
                                if ((intCount <= 1))
                                {
                                    Marshal.ReleaseComObject(m_ConnectionPoint);
                                    m_ConnectionPoint = null;
                                    m_aEventSinkHelpers = null;
                                }
                                break;
                            }
                            intIndex = (intIndex + 1);
                        }
                        while ((intIndex < intCount));
                    }
                }
            }
            finally
            {
                if (lockTaken)
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
        }
        
        /// <summary>
        /// Same pattern as add_Changed, with the sink holding only the ShowHelp delegate.
        /// </summary>
        public void add_ShowHelp(_ICRDesignerCtrlEvents_ShowHelpEventHandler handler)
        {
            bool lockTaken = false;
            try
            {
                System.Threading.Monitor.Enter(this, ref lockTaken);
                if ((m_ConnectionPoint == null))
                {
                    this.Init();
                }
                _ICRDesignerCtrlEvents_SinkHelper eventSink = new _ICRDesignerCtrlEvents_SinkHelper();
                int cookie = 0;
                m_ConnectionPoint.Advise(eventSink, out cookie);
                eventSink.m_dwCookie = cookie;
                eventSink.m_ShowHelpDelegate = handler;
                m_aEventSinkHelpers.Add(eventSink);
            }
            finally
            {
                if (lockTaken)
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
        }
        
        /// <summary>
        /// Same search as remove_Changed, matching on the ShowHelp delegate; sinks for the other
        /// events are skipped because their ShowHelp delegate is null.
        /// </summary>
        public void remove_ShowHelp(_ICRDesignerCtrlEvents_ShowHelpEventHandler handler)
        {
            bool lockTaken = false;
            try
            {
                System.Threading.Monitor.Enter(this, ref lockTaken);
                if ((m_aEventSinkHelpers != null))
                {
                    int intIndex = 0;
                    int intCount = m_aEventSinkHelpers.Count;
                    if ((intIndex < intCount))
                    {
                        _ICRDesignerCtrlEvents_SinkHelper eventSink;
                        do
                        {
                            eventSink = ((_ICRDesignerCtrlEvents_SinkHelper)(m_aEventSinkHelpers[intIndex]));
                            if (((eventSink.m_ShowHelpDelegate != null) 
                                        && (eventSink.m_ShowHelpDelegate.Equals(handler) == true)))
                            {
                                m_aEventSinkHelpers.RemoveAt(intIndex);
                                m_ConnectionPoint.Unadvise(eventSink.m_dwCookie);
                                if ((intCount <= 1))
                                {
                                    Marshal.ReleaseComObject(m_ConnectionPoint);
                                    m_ConnectionPoint = null;
                                    m_aEventSinkHelpers = null;
                                }
                                break;
                            }
                            intIndex = (intIndex + 1);
                        }
                        while ((intIndex < intCount));
                    }
                }
            }
            finally
            {
                if (lockTaken)
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
        }
        
        /// <summary>
        /// Same pattern as add_Changed, with the sink holding only the RequestDataSources delegate.
        /// </summary>
        public void add_RequestDataSources(_ICRDesignerCtrlEvents_RequestDataSourcesEventHandler handler)
        {
            bool lockTaken = false;
            try
            {
                System.Threading.Monitor.Enter(this, ref lockTaken);
                if ((m_ConnectionPoint == null))
                {
                    this.Init();
                }
                _ICRDesignerCtrlEvents_SinkHelper eventSink = new _ICRDesignerCtrlEvents_SinkHelper();
                int cookie = 0;
                m_ConnectionPoint.Advise(eventSink, out cookie);
                eventSink.m_dwCookie = cookie;
                eventSink.m_RequestDataSourcesDelegate = handler;
                m_aEventSinkHelpers.Add(eventSink);
            }
            finally
            {
                if (lockTaken)
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
        }
        
        /// <summary>
        /// Same search as remove_Changed, matching on the RequestDataSources delegate; releasing
        /// the connection point still depends on the total sink count across all three events.
        /// </summary>
        public void remove_RequestDataSources(_ICRDesignerCtrlEvents_RequestDataSourcesEventHandler handler)
        {
            bool lockTaken = false;
            try
            {
                System.Threading.Monitor.Enter(this, ref lockTaken);
                if ((m_aEventSinkHelpers != null))
                {
                    int intIndex = 0;
                    int intCount = m_aEventSinkHelpers.Count;
                    if ((intIndex < intCount))
                    {
                        _ICRDesignerCtrlEvents_SinkHelper eventSink;
                        do
                        {
                            eventSink = ((_ICRDesignerCtrlEvents_SinkHelper)(m_aEventSinkHelpers[intIndex]));
                            if (((eventSink.m_RequestDataSourcesDelegate != null) 
                                        && (eventSink.m_RequestDataSourcesDelegate.Equals(handler) == true)))
                            {
                                m_aEventSinkHelpers.RemoveAt(intIndex);
                                m_ConnectionPoint.Unadvise(eventSink.m_dwCookie);
                                if ((intCount <= 1))
                                {
                                    Marshal.ReleaseComObject(m_ConnectionPoint);
                                    m_ConnectionPoint = null;
                                    m_aEventSinkHelpers = null;
                                }
                                break;
                            }
                            intIndex = (intIndex + 1);
                        }
                        while ((intIndex < intCount));
                    }
                }
            }
            finally
            {
                if (lockTaken)
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
        }
        
        /// <summary>
        /// Only stores the container; the cast throws if the object does not implement
        /// IConnectionPointContainer, and nothing is advised until the first add.
        /// </summary>
        public _ICRDesignerCtrlEvents_EventProvider(object inConnectionPointContainer)
        {
            m_ConnectionPointContainer = ((IConnectionPointContainer)(inConnectionPointContainer));
        }
        
        /// <summary>
        /// Runs the class's Finalize and then suppresses the GC finalizer so that cleanup is not
        /// run a second time.
        /// </summary>
        public void Dispose()
        {
            this.Finalize();
            System.GC.SuppressFinalize(this);
        }
        
        /// <summary>
        /// Source of the connection point; kept for the provider's lifetime so Init can query it
        /// again after a full release.
        /// </summary>
        private IConnectionPointContainer m_ConnectionPointContainer;

        /// <summary>
        /// Holds every advised sink of all three event kinds; null before Init and after the last
        /// sink is removed.
        /// </summary>
        private ArrayList m_aEventSinkHelpers;

        /// <summary>
        /// Null means not yet advised; add methods test it to decide whether Init must run first.
        /// </summary>
        private IConnectionPoint m_ConnectionPoint;
    }
    
    /// <summary>
    /// Plain integer values 0 to 2 as exchanged with the COM side.
    /// </summary>
    [Guid("0BAC577F-44C9-11D1-ABEC-00A0C9274B91")]
    public enum CRConvertDateTimeType
    {
        crConvertDateTimeToString = 0,
        crConvertDateTimeToDate = 1,
        crKeepDateTimeType = 2,
    }
    
    /// <summary>
    /// Sent by the control as the first argument of RequestDataSources; values start at 1, not 0.
    /// </summary>
    public enum CRDataSourceType
    {
        DataADODotNet = 1,
        DataWebSphere = 2,
    }
    
    /// <summary>
    /// The string lists the event interface by name with double-null termination, which the runtime
    /// reads to expose the events on this class.
    /// </summary>
    [ComImport()]
    [ClassInterface(ClassInterfaceType.None)]
    [Guid("FD1F6C0C-51CF-4E74-AF8B-3EA61A2DE428")]
    [ComSourceInterfaces("CRDESIGNERCTRLLib11._ICRDesignerCtrlEvents\0\0")]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    public class CRDesignerCtrl11Class : ICRDesignerCtrl2, CRDesignerCtrl11, _ICRDesignerCtrlEvents_Event
    {
        
        /// <summary>
        /// InternalCall externs have no managed body; the runtime forwards each call to the COM
        /// object, matched by the same dispatch ID used in the interfaces.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(15)]
        public virtual extern void SaveReport([In()] [MarshalAs(UnmanagedType.BStr)] string reportName);

        /// <summary>
        /// The returned interface pointer arrives as an untyped object, so callers must cast it to
        /// whatever interface they need.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.IUnknown)]
        [DispId(19)]
        public virtual extern object CreateApplication();

        /// <summary>
        /// Takes a toolbar button ID and a flag, both marshalled by value to the control.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(20)]
        public virtual extern void ShowToolbarButton([In()] CRToolbarButtonId id, [In()] bool newVal);
    }

    /// <summary>
    /// Consecutive IDs from 0 to 19, passed as the first argument to ShowToolbarButton.
    /// </summary>
    [Guid("F860C48E-BB8C-4C5E-9C7B-D19565FE673C")]
    public enum CRToolbarButtonId
    {
        crTBViewDataSource = 0,
        crTBSelectExpert = 1,
        crTBGroupSortExpert = 2,
        crTBRecordSortExpert = 3,
        crTBFormat = 4,
        crTBSaveReport = 5,
        crTBZoom = 6,
        crTBInsertSummary = 7,
        crTBInsertGroup = 8,
        crTBInsertSubreport = 9,
        crTBInsertChart = 10,
        crTBInsertPicture = 11,
        crTBUndo = 12,
        crTBRedo = 13,
        crTBBold = 14,
        crTBItalic = 15,
        crTBUnderline = 16,
        crTBLeftAlign = 17,
        crTBCenterAlign = 18,
        crTBRightALign = 19,
    }
    
    /// <summary>
    /// Dual interface that extends ICRDesignerCtrl; it can be called through vtable or IDispatch.
    /// </summary>
    [ComImport()]
    [Guid("79326D2A-655F-4BE2-8B10-62CAFEDDAD18")]
    [TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public interface ICRDesignerCtrl2 : ICRDesignerCtrl
    {
        
        /// <summary>
        /// Redeclared with new so this interface's vtable keeps the base members in order ahead of
        /// ShowToolbarButton; dispatch IDs stay the same.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(15)]
        new void SaveReport([In()] [MarshalAs(UnmanagedType.BStr)] string reportName);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.IUnknown)]
        [DispId(19)]
        new object CreateApplication();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(20)]
        void ShowToolbarButton([In()] CRToolbarButtonId id, [In()] bool newVal);
    }
    
    /// <summary>
    /// Base interface with the two members shared by both interface versions; dispatch IDs 15 and
    /// 19 must match their redeclarations.
    /// </summary>
    [ComImport()]
    [Guid("F8A2F63F-BF23-4B42-928C-CCB4545286D6")]
    [TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public interface ICRDesignerCtrl
    {

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(15)]
        void SaveReport([In()] [MarshalAs(UnmanagedType.BStr)] string reportName);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.IUnknown)]
        [DispId(19)]
        object CreateApplication();
    }
    
    /// <summary>
    /// Pure dispatch event interface implemented by the sink helper; the control calls its members
    /// by dispatch IDs 1 to 3.
    /// </summary>
    [ComImport()]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    [Guid("C82D48B0-3D7F-49FE-8C71-680217804C5C")]
    [TypeLibType(TypeLibTypeFlags.FDispatchable)]
    public interface _ICRDesignerCtrlEvents
    {
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1)]
        void Changed();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(2)]
        void ShowHelp([MarshalAs(UnmanagedType.BStr)] string keyword);
        
        /// <summary>
        /// The ref VARIANT result lets the event return a value to the control, which the sink
        /// fills from the handler.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(3)]
        void RequestDataSources(CRDataSourceType type, [MarshalAs(UnmanagedType.Struct)] ref object result);
    }
}
