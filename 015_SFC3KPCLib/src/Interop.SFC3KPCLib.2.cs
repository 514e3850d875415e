/*
 * Declares a COM event interface, reached only through IDispatch, plus three managed delegates
 * whose parameter lists match its three event methods one for one.
 */
namespace SFC3KPCLib
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// ComVisible(false) keeps these delegates out of COM type export; each copies the parameters
    /// of one event method exactly.
    /// </summary>
    [ComVisible(false)]
    public delegate void _DSFC3KPCEvents_OnDiscoverDeviceEventHandler(int dwID, int dwIP, int dwPort, int dwPassWord, int dwPcbType, int dwPcbRev, int dwReserved);

    [ComVisible(false)]
    public delegate void _DSFC3KPCEvents_OnVoipMessageEventHandler(int dwMessageType, int dwParam1, int dwParam2);

    [ComVisible(false)]
    public delegate void _DSFC3KPCEvents_ProgressingEventHandler(short ActionType, short Percent, int EnrollNumber);

    /// <summary>
    /// Calls arrive through IDispatch by DispId, so the ids 50, 51 and 52 must match the
    /// component's type library.
    /// </summary>
    [Guid("90094771-45E2-4AEB-82CB-E1B5743AA72A")]
    [TypeLibType(TypeLibTypeFlags.FDispatchable)]
    [ComImport]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface _DSFC3KPCEvents
    {
        /// <summary>
        /// PreserveSig keeps each signature as declared, with no HRESULT-to-exception translation.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(50)]
        void Progressing(short ActionType, short Percent, int EnrollNumber);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(51)]
        void OnVoipMessage(int dwMessageType, int dwParam1, int dwParam2);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(52)]
        void OnDiscoverDevice(int dwID, int dwIP, int dwPort, int dwPassWord, int dwPcbType, int dwPcbRev, int dwReserved);
    }
}
