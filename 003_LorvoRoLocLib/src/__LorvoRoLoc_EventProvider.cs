#pragma warning disable 108

using System;
using System.Collections;
using System.Runtime.InteropServices;
using System.Runtime.InteropServices.ComTypes;

namespace LorvoRoLocLib
{
    // EventProvider class implements the event logic for the interop class.
    internal sealed partial class __LorvoRoLoc_EventProvider : __LorvoRoLoc_Event, IDisposable
    {
        // connection point container object
        private IConnectionPointContainer m_ConnectionPointContainer;

        // array to manage EventSinks
        private ArrayList m_aEventSinkHelpers;

        // connection point for the event interface
        private IConnectionPoint m_ConnectionPoint;

        //
        // Constructor.
        //
        public __LorvoRoLoc_EventProvider(object pointContainer)
        {
            // The cast throws InvalidCastException at construction if the object is not a
            // connection point container.
            m_ConnectionPointContainer = (IConnectionPointContainer)pointContainer;
        }

        //
        // EventProvider initialization.
        //
        private void Init()
        {
            //
            // Find the IConnectionPoint for the event interface on the connection point container.
            //
            IConnectionPoint pConnectionPoint = null;
            // The identifier of the event interface; the Guid(byte[]) constructor needs exactly 16
            // bytes and reads the first three fields little-endian.
            Guid guidToFind = new Guid(new byte[]
            {
                        0x73, 0xf6, 0x6c, 0x15, 0x62, 0xb5, 0x73, 0x49, 0x84, 0xe5, 0xa3, 0x53, 0x2d, 0x76, 0x59, 0xd1
            });
            // An interface this container does not support raises a COMException, so Init fails
            // before any field changes.
            m_ConnectionPointContainer.FindConnectionPoint(ref guidToFind, out pConnectionPoint);
            m_ConnectionPoint = pConnectionPoint;

            //
            // Create an ArrayList to manage the EventSinks for the event connectionpoint.
            //
            m_aEventSinkHelpers = new ArrayList();
        }

        //
        // Dispose.
        //
        public void Dispose()
        {
            Finalize();

            // Stops the finalizer from running the release a second time.
            GC.SuppressFinalize(this);
        }
    }
}
