/*
 * Wraps a COM connection point container for event delivery. The constructor casts and stores the
 * container. Init finds the connection point for a fixed events interface id and creates an empty
 * list for sink helpers, so it must run before either field is used. Dispose runs the finalizer,
 * then suppresses finalization.
 */
namespace UserControlTSGEnroll
{
    using System;
    using System.Collections;
    using System.Reflection;
    using System.Runtime.InteropServices;
    using System.Runtime.InteropServices.ComTypes;

    internal sealed partial class __uclTSGEnroll_EventProvider : __uclTSGEnroll_Event, IDisposable
    {
        private IConnectionPointContainer m_ConnectionPointContainer;
        private ArrayList m_aEventSinkHelpers;
        private IConnectionPoint m_ConnectionPoint;

        private void Init()
        {
            IConnectionPoint point = null;
            Guid eventsInterfaceId = new Guid(new byte[]
                { 0xa6, 0x9f, 0xd9, 0x49, 0x8a, 0x4a, 0x58, 0x43, 0x9a, 0xae, 0xf2, 0x4e, 0x91, 0xfd, 0x77, 0x45 });
            m_ConnectionPointContainer.FindConnectionPoint(ref eventsInterfaceId, out point);
            m_ConnectionPoint = (IConnectionPoint)point;
            m_aEventSinkHelpers = new ArrayList();
        }

        public __uclTSGEnroll_EventProvider(object connectionPointContainerObject)
        {
            m_ConnectionPointContainer = (IConnectionPointContainer)connectionPointContainerObject;
        }

        public void Dispose()
        {
            // Finalize cannot be called directly from C#, so reflection invokes it; the virtual
            // call reaches this instance's override, and SuppressFinalize then stops the garbage
            // collector running it a second time.
            typeof(object).GetMethod("Finalize", BindingFlags.NonPublic | BindingFlags.Instance).Invoke(this, null);
            GC.SuppressFinalize(this);
        }
    }
}
