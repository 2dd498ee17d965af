// The parts of the CRDESIGNERCTRLLib11 interop that Interop.CRDESIGNERCTRLLib11.cs names and does
// not declare: the coclass interface CRDesignerCtrl11, the event interface
// _ICRDesignerCtrlEvents_Event, and the event provider's Finalize that Dispose calls.
namespace CRDESIGNERCTRLLib11
{
    using System;
    using System.Runtime.InteropServices;

    /// <summary>
    /// The control's events as seen from .NET. CRDesignerCtrl11Class declares no event members of
    /// its own, so this interface carries none either: the handlers are attached through the
    /// add_/remove_ methods of _ICRDesignerCtrlEvents_EventProvider, which advise a sink on the
    /// control's connection point for _ICRDesignerCtrlEvents.
    /// </summary>
    [ComVisible(false)]
    [TypeLibType(TypeLibTypeFlags.FHidden)]
    public interface _ICRDesignerCtrlEvents_Event
    {
    }

    /// <summary>
    /// The coclass interface: the control's default interface ICRDesignerCtrl2 plus its events.
    /// `new CRDesignerCtrl11()` makes a CRDesignerCtrl11Class, which only exists where the ActiveX
    /// is registered.
    /// </summary>
    [ComImport()]
    [Guid("79326D2A-655F-4BE2-8B10-62CAFEDDAD18")]
    [CoClass(typeof(CRDesignerCtrl11Class))]
    public interface CRDesignerCtrl11 : ICRDesignerCtrl2, _ICRDesignerCtrlEvents_Event
    {
    }

    internal sealed partial class _ICRDesignerCtrlEvents_EventProvider
    {
        /// <summary>
        /// Unadvises every sink still registered and releases the connection point, so the control
        /// stops calling into handlers of a provider that is going away.
        /// </summary>
        public void Finalize()
        {
            bool lockTaken = false;
            try
            {
                System.Threading.Monitor.Enter(this, ref lockTaken);
                if (m_ConnectionPoint != null)
                {
                    if (m_aEventSinkHelpers != null)
                    {
                        foreach (_ICRDesignerCtrlEvents_SinkHelper eventSink in m_aEventSinkHelpers)
                        {
                            m_ConnectionPoint.Unadvise(eventSink.m_dwCookie);
                        }
                    }
                    Marshal.ReleaseComObject(m_ConnectionPoint);
                    m_ConnectionPoint = null;
                    m_aEventSinkHelpers = null;
                }
            }
            catch (Exception)
            {
                // The control may already be gone; there is nothing left to release then.
            }
            finally
            {
                if (lockTaken)
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
        }
    }
}
