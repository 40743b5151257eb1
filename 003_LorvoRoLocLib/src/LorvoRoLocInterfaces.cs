namespace LorvoRoLocLib
{
    /// <summary>The coclass interface: what New LorvoRoLoc gives.</summary>
    [global::System.Runtime.InteropServices.GuidAttribute("BFB29193-21DE-4E93-95D9-531AA6CF9DFF")]
    [global::System.Runtime.InteropServices.ComImportAttribute()]
    [global::System.Runtime.InteropServices.CoClassAttribute(typeof(LorvoRoLocClass))]
    public interface LorvoRoLoc : _LorvoRoLoc, __LorvoRoLoc_Event
    {
    }

    /// <summary>The control's event interface; the control raises no events.</summary>
    [global::System.Runtime.InteropServices.GuidAttribute("156CF673-B562-4973-84E5-A3532D7659D1")]
    [global::System.Runtime.InteropServices.InterfaceTypeAttribute(global::System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIDispatch)]
    [global::System.Runtime.InteropServices.TypeLibTypeAttribute(global::System.Runtime.InteropServices.TypeLibTypeFlags.FHidden)]
    public interface __LorvoRoLoc
    {
    }

    /// <summary>The .NET event side of __LorvoRoLoc, served by __LorvoRoLoc_EventProvider.</summary>
    [global::System.Runtime.InteropServices.ComEventInterfaceAttribute(typeof(__LorvoRoLoc), typeof(__LorvoRoLoc_EventProvider))]
    [global::System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public interface __LorvoRoLoc_Event
    {
    }

    internal sealed partial class __LorvoRoLoc_EventProvider
    {
        // Releases the connection point: unadvises every sink still connected.
        public void Finalize()
        {
            if (m_ConnectionPoint == null) return;
            foreach (__LorvoRoLoc_SinkHelper sink in m_aEventSinkHelpers)
                m_ConnectionPoint.Unadvise(sink.m_dwCookie);
            global::System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
            m_ConnectionPoint = null;
        }
    }
}
