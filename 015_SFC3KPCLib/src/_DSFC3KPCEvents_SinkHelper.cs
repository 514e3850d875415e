/*
 * Receives calls through the _DSFC3KPCEvents interface and passes each one, with its arguments
 * unchanged, to the matching public delegate field. A method whose delegate is null does nothing,
 * so events with no handler are dropped silently. The constructor starts all three delegates as
 * null and the cookie as zero.
 */
using System.Runtime.InteropServices;

namespace SFC3KPCLib
{
    /// <summary>
    /// ClassInterfaceType.None exposes only the implemented event interface to COM, with no
    /// generated class interface.
    /// </summary>
    [TypeLibType(TypeLibTypeFlags.FHidden)]
    [ClassInterface(ClassInterfaceType.None)]
    public sealed class _DSFC3KPCEvents_SinkHelper : _DSFC3KPCEvents
    {
        public _DSFC3KPCEvents_ProgressingEventHandler m_ProgressingDelegate;

        public _DSFC3KPCEvents_OnVoipMessageEventHandler m_OnVoipMessageDelegate;

        public _DSFC3KPCEvents_OnDiscoverDeviceEventHandler m_OnDiscoverDeviceDelegate;

        public int m_dwCookie;

        /// <summary>
        /// Whatever delegate, including a multicast chain, is stored at call time receives the
        /// event.
        /// </summary>
        public void Progressing(short current, short total, int status)
        {
            if (m_ProgressingDelegate != null)
            {
                m_ProgressingDelegate(current, total, status);
                return;
            }
        }

        public void OnVoipMessage(int message, int firstParam, int secondParam)
        {
            if (m_OnVoipMessageDelegate != null)
            {
                m_OnVoipMessageDelegate(message, firstParam, secondParam);
                return;
            }
        }

        public void OnDiscoverDevice(int address, int port, int deviceType, int deviceId, int firstValue, int secondValue, int thirdValue)
        {
            if (m_OnDiscoverDeviceDelegate != null)
            {
                m_OnDiscoverDeviceDelegate(address, port, deviceType, deviceId, firstValue, secondValue, thirdValue);
                return;
            }
        }

        /// <summary>
        /// Internal, so only code in this assembly can create instances.
        /// </summary>
        internal _DSFC3KPCEvents_SinkHelper()
        {
            m_dwCookie = 0;
            m_ProgressingDelegate = null;
            m_OnVoipMessageDelegate = null;
            m_OnDiscoverDeviceDelegate = null;
        }
    }
}
