/*
 * Wraps a registered COM control as a managed class whose members have no C# bodies. Creating it
 * makes the runtime activate the COM class named by the Guid below, and each call is forwarded to
 * that native object by its dispatch ID. Most calls take a machine number first, report success as
 * a bool, and hand data back through ref parameters that the native side overwrites. The XML_
 * helpers build and read string payloads, and a VoIP group and two date converters take no machine
 * number. The class declares no fields, so connection state, the last error and any records held
 * between calls live in the native object.
 */
namespace SFC3KPCLib
{
    /// <summary>
    /// Together these attributes make `new SFC3KPCClass()` perform COM activation of this CLSID, so
    /// construction throws a COMException when no server is registered for it.
    /// ClassInterfaceType.None means no class interface is generated, so members are reached
    /// through the interfaces the class implements. FCanCreate with FControl marks it as a
    /// creatable ActiveX control. ComSourceInterfaces names _DSFC3KPCEvents as the outgoing
    /// interface the native object raises events on. The first member, GetLastError with dispatch
    /// ID 1, returns an error code through a ref int.
    /// </summary>
    [System.Runtime.InteropServices.ComImport]
    [System.Runtime.InteropServices.Guid("1CB912F6-E70D-4951-AE00-5B963376FC29")]
    [System.Runtime.InteropServices.ClassInterface(System.Runtime.InteropServices.ClassInterfaceType.None)]
    [System.Runtime.InteropServices.TypeLibType(System.Runtime.InteropServices.TypeLibTypeFlags.FCanCreate | System.Runtime.InteropServices.TypeLibTypeFlags.FControl)]
    [System.Runtime.InteropServices.ComSourceInterfaces("SFC3KPCLib._DSFC3KPCEvents")]
    public class SFC3KPCClass : SFC3KPCLib._DSFC3KPC, SFC3KPCLib.SFC3KPC, SFC3KPCLib._DSFC3KPCEvents_Event
    {
        // Methods
        [System.Runtime.InteropServices.DispId(1), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern bool GetLastError(ref int dwErrorCode);
        /// <summary>
        /// Every member repeats the same attribute pair. DispId fixes the dispatch number the call
        /// is routed by. InternalCall on an extern method means the runtime supplies the forwarding
        /// body. PreserveSig keeps the declared return value as the result instead of turning a
        /// failing HRESULT into an exception, so callers test the bool. The port and baud rate are
        /// plain ints that this class passes on without checking.
        /// </summary>
        [System.Runtime.InteropServices.DispId(2), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern bool ConnectSerial(int dwMachineNumber, int dwCommPort, int dwBaudRate);
        /// <summary>
        /// The IP address is copied into a BSTR that exists only for the duration of the call. The
        /// password is an int, so only numeric values can be passed. Port and password are adjacent
        /// ints, so swapping them still compiles.
        /// </summary>
        [System.Runtime.InteropServices.DispId(3), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern bool ConnectTcpip(int dwMachineNumber, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string lpszIPAddress, int dwPortNumber, int dwPassWord);
        /// <summary>
        /// Returns void, unlike the connect calls, so there is no success value to test after a
        /// disconnect.
        /// </summary>
        [System.Runtime.InteropServices.DispId(4), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void Disconnect(int dwMachineNumber);
        /// <summary>
        /// bFlag is declared as int rather than bool, so it crosses the boundary as a 32-bit
        /// integer and the native object decides what zero and nonzero mean.
        /// </summary>
        [System.Runtime.InteropServices.DispId(5), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern bool EnableDevice(int dwMachineNumber, int bFlag);
        /// <summary>
        /// dwEnrollData is a single int passed by reference. The native object gets the address of
        /// the caller's variable, and anything it writes there is visible to the caller after the
        /// call returns.
        /// </summary>
        [System.Runtime.InteropServices.DispId(6), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern bool GetEnrollData(int dwMachineNumber, int dwEnrollNumber, ref int dwEnrollData);
        /// <summary>
        /// The setter also takes its data by ref, so the caller must pass a variable rather than a
        /// literal, and that variable may be changed when the call returns.
        /// </summary>
        [System.Runtime.InteropServices.DispId(7), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern bool SetEnrollData(int dwMachineNumber, int dwEnrollNumber, ref int dwEnrollData);
        [System.Runtime.InteropServices.DispId(8), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern bool GetUserInfo(int dwMachineNumber, int dwEnrollNumber, ref int dwUserInfo);
        [System.Runtime.InteropServices.DispId(9), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern bool SetUserInfo(int dwMachineNumber, int dwEnrollNumber, ref int dwUserInfo);
        /// <summary>
        /// Takes an enroll number and so targets a single enrollment. EmptyEnrollData below takes
        /// only the machine number and so cannot be limited to one user.
        /// </summary>
        [System.Runtime.InteropServices.DispId(10), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern bool DeleteEnrollData(int dwMachineNumber, int dwEnrollNumber);
        [System.Runtime.InteropServices.DispId(11), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern bool EmptyEnrollData(int dwMachineNumber);
        /// <summary>
        /// Takes only the machine number and returns only a bool, so whatever it loads stays inside
        /// the native object, to be fetched by a later call.
        /// </summary>
        [System.Runtime.InteropServices.DispId(12), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern bool ReadAllUserID(int dwMachineNumber);
        /// <summary>
        /// Has no index or cursor parameter. If successive calls are to return different entries,
        /// the position must be tracked inside the native object, which makes the instance stateful
        /// across calls.
        /// </summary>
        [System.Runtime.InteropServices.DispId(13), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern bool GetAllUserID(int dwMachineNumber, ref int dwEnrollNumber, ref int dwEnrollData);
        [System.Runtime.InteropServices.DispId(14), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern bool ModifyPrivilege(int dwMachineNumber, int dwEnrollNumber, int dwMachinePrivilege);
        /// <summary>
        /// The super-log members, Read, Get, DeleteRead, StartRead and Empty, all key on the
        /// machine number alone, apart from the Get call that returns a record. Any pairing between
        /// them is held in the native object, not here.
        /// </summary>
        [System.Runtime.InteropServices.DispId(15), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern bool ReadSuperLogData(int dwMachineNumber);
        /// <summary>
        /// Returns ten values through refs: enroll number, device, manipulation, six separate date
        /// and time fields, and a score. All eleven parameters are int, so the compiler cannot
        /// catch a swapped position. Building a DateTime is left to the caller, and new
        /// DateTime(year, month, day, hour, minute, second) throws ArgumentOutOfRangeException for
        /// a field such as month 0.
        /// </summary>
        [System.Runtime.InteropServices.DispId(16), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern bool GetSuperLogData(int dwMachineNumber, ref int dwEnrollNumber, ref int dwDevice, ref int dwManipulation, ref int dwYear, ref int dwMonth, ref int dwDay, ref int dwHour, ref int dwMinute, ref int dwSecond, ref int dwLumiScore);
        [System.Runtime.InteropServices.DispId(17), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern bool DeleteReadSuperLogData(int dwMachineNumber);
        [System.Runtime.InteropServices.DispId(18), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern bool StartReadSuperLogData(int dwMachineNumber);
        [System.Runtime.InteropServices.DispId(19), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern bool EmptySuperLogData(int dwMachineNumber);
        [System.Runtime.InteropServices.DispId(20), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern bool ReadGeneralLogData(int dwMachineNumber);
        /// <summary>
        /// Returns thirteen values by ref plus the machine number, fourteen parameters in all. Six
        /// describe the event and the same six date and time fields follow, ending with the score.
        /// Keep the argument order exactly as declared, because every slot is an int.
        /// </summary>
        [System.Runtime.InteropServices.DispId(21), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern bool GetGeneralLogData(int dwMachineNumber, ref int dwEnrollNumber, ref int dwGranted, ref int dwMethod, ref int dwDoorMode, ref int dwFunNumber, ref int dwSensor, ref int dwYear, ref int dwMonth, ref int dwDay, ref int dwHour, ref int dwMinute, ref int dwSecond, ref int dwLumiScore);
        [System.Runtime.InteropServices.DispId(22), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern bool DeleteReadGeneralLogData(int dwMachineNumber);
        [System.Runtime.InteropServices.DispId(23), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern bool StartReadGeneralLogData(int dwMachineNumber);
        [System.Runtime.InteropServices.DispId(24), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern bool EmptyGeneralLogData(int dwMachineNumber);
        [System.Runtime.InteropServices.DispId(25), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern bool ClearKeeperData(int dwMachineNumber);
        /// <summary>
        /// A ref string marshaled as BSTR is in/out. The current value is sent in, a null string
        /// goes as a null BSTR, and the string that comes back replaces the caller's variable.
        /// </summary>
        [System.Runtime.InteropServices.DispId(26), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern bool GetProductCode(int dwMachineNumber, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string lpszProductCode);
        [System.Runtime.InteropServices.DispId(27), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern bool GetSerialNumber(int dwMachineNumber, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string lpszSerialNumber);
        /// <summary>
        /// dwStatus is an input selector and dwValue receives the result, so one signature serves
        /// every status item the native object supports.
        /// </summary>
        [System.Runtime.InteropServices.DispId(28), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern bool GetDeviceStatus(int dwMachineNumber, int dwStatus, ref int dwValue);
        [System.Runtime.InteropServices.DispId(29), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern bool GetDeviceInfo(int dwMachineNumber, int dwInfo, ref int dwValue);
        /// <summary>
        /// SetDeviceInfo passes its value by value, while SetDeviceLongInfo two members below
        /// passes it by ref. The Long setter therefore needs a variable and may write back into it.
        /// </summary>
        [System.Runtime.InteropServices.DispId(30), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern bool SetDeviceInfo(int dwMachineNumber, int dwInfo, int dwValue);
        /// <summary>
        /// 0x1f is 31, directly after 30. From here the IDs continue one by one, sometimes written
        /// in hex and sometimes in decimal, for example 40 followed by 0x29, which is 41. The radix
        /// does not change the value.
        /// </summary>
        [System.Runtime.InteropServices.DispId(0x1f), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern bool GetDeviceLongInfo(int dwMachineNumber, int dwInfo, ref int dwValue);
        [System.Runtime.InteropServices.DispId(0x20), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern bool SetDeviceLongInfo(int dwMachineNumber, int dwInfo, ref int dwValue);
        /// <summary>
        /// Status and delay come back as two refs here, while SetDoorStatus below takes the same
        /// pair by value.
        /// </summary>
        [System.Runtime.InteropServices.DispId(0x21), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern bool GetDoorStatus(int dwMachineNumber, ref int dwStatus, ref int dwDelay);
        [System.Runtime.InteropServices.DispId(0x22), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern bool SetDoorStatus(int dwMachineNumber, int dwStatus, int dwDelay);
        /// <summary>
        /// Returns seven fields, the six date and time parts plus a day-of-week value, all as ints.
        /// </summary>
        [System.Runtime.InteropServices.DispId(0x23), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern bool GetDeviceTime(int dwMachineNumber, ref int dwYear, ref int dwMonth, ref int dwDay, ref int dwHour, ref int dwMinute, ref int dwSecond, ref int dwDayOfWeek);
        /// <summary>
        /// Takes no date or time arguments, so the time written to the device cannot come from the
        /// caller through this signature. Its source is chosen on the native side.
        /// </summary>
        [System.Runtime.InteropServices.DispId(0x24), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern bool SetDeviceTime(int dwMachineNumber);
        [System.Runtime.InteropServices.DispId(0x25), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern bool PowerOffDevice(int dwMachineNumber);
        /// <summary>
        /// Only the file path string crosses the boundary, as a BSTR, and the image itself is never
        /// passed through this class.
        /// </summary>
        [System.Runtime.InteropServices.DispId(0x26), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern bool FirmwareUpgrade(int dwMachineNumber, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string lpszFirmwareImageFilePath);
        /// <summary>
        /// Has no parameters and no result, so a call gives the caller nothing to check.
        /// </summary>
        [System.Runtime.InteropServices.DispId(0x27), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void DotNET();
        /// <summary>
        /// The count comes back by ref. The index-based calls below take a plain int index, and
        /// nothing here checks it against that count, so range checks are the caller's job.
        /// </summary>
        [System.Runtime.InteropServices.DispId(40), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern bool ReadAllEnrollData(int dwMachineNumber, ref int dwEnrollCount);
        [System.Runtime.InteropServices.DispId(0x29), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern bool GetEnrollDataFromIndex(int dwMachineNumber, int dwUserInfoIndex, ref int dwEnrollNumber, ref int dwEnrollData);
        [System.Runtime.InteropServices.DispId(0x2a), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern bool SetEnrollDataToIndex(int dwMachineNumber, int dwUserInfoIndex, int dwEnrollNumber, ref int dwEnrollData);
        /// <summary>
        /// Takes the count by value, which mirrors the ref count returned by ReadAllEnrollData.
        /// </summary>
        [System.Runtime.InteropServices.DispId(0x2b), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern bool WriteAllEnrollData(int dwMachineNumber, int dwEnrollCount);
        /// <summary>
        /// Even this setter passes the name by ref, so the caller's string variable can be replaced
        /// when the call returns.
        /// </summary>
        [System.Runtime.InteropServices.DispId(0x2c), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern bool SetUserName(int dwMachineNumber, int dwEnrollNumber, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string lpszName);
        [System.Runtime.InteropServices.DispId(0x2d), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern bool GetUserName(int dwMachineNumber, int dwEnrollNumber, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string lpszName);
        /// <summary>
        /// Unlike almost every other member, the machine number is the second parameter here, after
        /// the product string. The address comes back in the ref BSTR.
        /// </summary>
        [System.Runtime.InteropServices.DispId(0x2e), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern bool GetMachineIP([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string lpszProduct, int dwMachineNumber, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string lpszIPBuf);
        [System.Runtime.InteropServices.DispId(0x2f), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern bool GetUserEID(int dwMachineNumber, int dwEnrollNumber, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string lpszEID);
        [System.Runtime.InteropServices.DispId(0x30), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern bool SetUserEID(int dwMachineNumber, int dwEnrollNumber, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string lpszEID);
        /// <summary>
        /// Returns the text, a top offset and a colour through refs. SetCompanyName below takes the
        /// offset and colour by value but still passes the text by ref.
        /// </summary>
        [System.Runtime.InteropServices.DispId(0x31), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern bool GetCompanyName(int dwMachineNumber, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string lpszCompanyName, ref int dwTopOffset, ref int dwColor);
        [System.Runtime.InteropServices.DispId(50), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern bool SetCompanyName(int dwMachineNumber, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string lpszCompanyName, int dwTopOffset, int dwColor);
        /// <summary>
        /// Adds a font face, a font height declared as float and crossing as a 32-bit single, and
        /// an int decoration flag to the SetCompanyName arguments.
        /// </summary>
        [System.Runtime.InteropServices.DispId(0x33), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern bool SetCompanyName_Ext(int dwMachineNumber, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string lpszCompanyName, int dwTopOffset, int dwColor, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string lpszFontFace, float dwFontHeight, int dwDecorationFlag);
        /// <summary>
        /// Neither this getter nor SetAckTimeOut below takes a machine number, so the timeout is a
        /// setting of the native object as a whole, not of one machine. No unit appears in the
        /// signature.
        /// </summary>
        [System.Runtime.InteropServices.DispId(0x34), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int GetAckTimeOut();
        [System.Runtime.InteropServices.DispId(0x35), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void SetAckTimeOut(int nTimeOut);
        /// <summary>
        /// One ref string carries the request in and the result back out, so the caller's string is
        /// overwritten. Keep a separate copy if the request text is needed afterwards.
        /// </summary>
        [System.Runtime.InteropServices.DispId(0x36), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern bool GeneralOperationXML([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string lpszReqNResXML);
        /// <summary>
        /// Both ParseInt and ParseLong return a C# int, because COM's long is 32 bits. The return
        /// value is the parsed value itself, with no separate success flag.
        /// </summary>
        [System.Runtime.InteropServices.DispId(0x37), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int XML_ParseInt([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string lpszXML, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string lpszTagname);
        [System.Runtime.InteropServices.DispId(0x38), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int XML_ParseLong([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string lpszXML, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string lpszTagname);
        /// <summary>
        /// Here the bool is the parsed value, not a success flag. XML_ParseString below returns a
        /// bool and delivers the value through its ref string.
        /// </summary>
        [System.Runtime.InteropServices.DispId(0x39), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern bool XML_ParseBoolean([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string lpszXML, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string lpszTagname);
        [System.Runtime.InteropServices.DispId(0x3a), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern bool XML_ParseString([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string lpszXML, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string lpszTagname, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string lpszValue);
        /// <summary>
        /// pData refers to one byte and dwLen gives a length. A multi-element buffer reaches the
        /// native side only if the caller passes a reference to the first element of an array at
        /// least that large.
        /// </summary>
        [System.Runtime.InteropServices.DispId(0x3b), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern bool XML_ParseBinaryByte([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string lpszXML, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string lpszTagname, ref byte pData, int dwLen);
        /// <summary>
        /// 60 is 0x3c, the ID between 0x3b and 0x3d. The buffer element is ushort, so each element
        /// is 16 bits, and the same first-element rule applies.
        /// </summary>
        [System.Runtime.InteropServices.DispId(60), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern bool XML_ParseBinaryWord([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string lpszXML, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string lpszTagname, ref ushort pData, int dwLen);
        [System.Runtime.InteropServices.DispId(0x3d), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern bool XML_ParseBinaryLong([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string lpszXML, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string lpszTagname, ref int pData, int dwLen);
        /// <summary>
        /// The tag name here is marshaled as LPWStr, a null-terminated UTF-16 pointer, while every
        /// other XML_ tag name is a length-prefixed BSTR. A tag containing an embedded null is cut
        /// short at that point.
        /// </summary>
        [System.Runtime.InteropServices.DispId(0x3e), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern bool XML_ParseBinaryUnicode([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string lpszXML, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.LPWStr)] string lpszTagname, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string pData, int dwLen);
        /// <summary>
        /// XML_AddInt and XML_AddLong both take a 32-bit int, so the two produce values of the same
        /// width.
        /// </summary>
        [System.Runtime.InteropServices.DispId(0x3f), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern bool XML_AddInt([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string lpszXML, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string lpszTagname, int nValue);
        [System.Runtime.InteropServices.DispId(0x40), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern bool XML_AddLong([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string lpszXML, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string lpszTagname, int dwValue);
        /// <summary>
        /// The bool argument uses the COM interop default marshaling, VARIANT_BOOL, where true is
        /// -1 and false is 0.
        /// </summary>
        [System.Runtime.InteropServices.DispId(0x41), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern bool XML_AddBoolean([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string lpszXML, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string lpszTagname, bool bValue);
        [System.Runtime.InteropServices.DispId(0x42), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern bool XML_AddString([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string lpszXML, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string lpszTagname, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string lpszValue);
        /// <summary>
        /// As with the parse counterparts, dwData refers to a single element and dwLen gives the
        /// length. Pass a reference to the first element of a sufficiently large array.
        /// </summary>
        [System.Runtime.InteropServices.DispId(0x43), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern bool XML_AddBinaryByte([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string lpszXML, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string lpszTagname, ref byte dwData, int dwLen);
        [System.Runtime.InteropServices.DispId(0x44), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern bool XML_AddBinaryWord([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string lpszXML, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string lpszTagname, ref ushort dwData, int dwLen);
        [System.Runtime.InteropServices.DispId(0x45), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern bool XML_AddBinaryLong([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string lpszXML, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string lpszTagname, ref int dwData, int dwLen);
        /// <summary>
        /// 70 is 0x46, between 0x45 and 0x47. Unlike the other binary adders, this one takes no
        /// length, because the BSTR carries its own length prefix.
        /// </summary>
        [System.Runtime.InteropServices.DispId(70), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern bool XML_AddBinaryUnicode([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string lpszXML, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string lpszTagname, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string lpszData);
        /// <summary>
        /// The six date and time ints are inputs passed by value, and they select the record.
        /// dwSize and dwData are by ref, and the photo data arrives through the address of dwData.
        /// </summary>
        [System.Runtime.InteropServices.DispId(0x47), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern bool GetPhotoLogData(int dwMachineNumber, int dwEnrollNumber, int dwYear, int dwMonth, int dwDay, int dwHour, int dwMinute, int dwSeconds, ref int dwSize, ref int dwData);
        [System.Runtime.InteropServices.DispId(0x48), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern bool GetUserPhoto(int dwMachineNumber, int dwEnrollNumber, ref int dwSize, ref int dwData);
        /// <summary>
        /// The setter takes the size by value and the data by ref, so dwData must be the first
        /// element of a buffer holding that many units.
        /// </summary>
        [System.Runtime.InteropServices.DispId(0x49), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern bool SetUserPhoto(int dwMachineNumber, int dwEnrollNumber, int dwSize, ref int dwData);
        /// <summary>
        /// The wave file path crosses as LPWStr, and the error text comes back through a ref BSTR.
        /// No VoIP member takes a machine number.
        /// </summary>
        [System.Runtime.InteropServices.DispId(0x4a), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern bool VoIP_Init([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.LPWStr)] string lpszRingWaveFile, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string lpszErrorMessage, int dwReserved);
        /// <summary>
        /// Returns void, so a command gives no result. VoIP_GetStatus below returns an int that can
        /// be read afterwards.
        /// </summary>
        [System.Runtime.InteropServices.DispId(0x4b), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void VoIP_SendCommand(int dwCommand, int dwParam, int dwReserved);
        [System.Runtime.InteropServices.DispId(0x4c), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int VoIP_GetStatus();
        [System.Runtime.InteropServices.DispId(0x4d), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void VoIP_GetClientInfo(ref int dwParams);
        /// <summary>
        /// One ref int receives the image value. VoIP_GetImageExt, further down, also returns its
        /// width and height.
        /// </summary>
        [System.Runtime.InteropServices.DispId(0x4e), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern bool VoIP_GetImage(ref int dwImage);
        [System.Runtime.InteropServices.DispId(0x4f), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern bool VoIP_DeInit(int dwReserved);
        /// <summary>
        /// 80 is 0x50. Here the IP address is an LPWStr, while ConnectTcpip passes the same kind of
        /// value as a BSTR, and no machine number or connection is involved.
        /// </summary>
        [System.Runtime.InteropServices.DispId(80), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int GetDeviceNetworkStatus([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.LPWStr)] string lpszIPAddress);
        /// <summary>
        /// The parameters are those of SetCompanyName_Ext with a left offset after the top offset
        /// and a trailing int dwSecond, nine parameters in total. The text parameter keeps the name
        /// lpszCompanyName.
        /// </summary>
        [System.Runtime.InteropServices.DispId(0x51), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern bool SetNotifyMessage_Ext(int dwMachineNumber, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string lpszCompanyName, int dwTopOffset, int dwLeftOffset, int dwColor, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string lpszFontFace, float dwFontHeight, int dwDecorationFlag, int dwSecond);
        /// <summary>
        /// Takes a timeout and returns an int directly, not a bool.
        /// </summary>
        [System.Runtime.InteropServices.DispId(0x52), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int DiscoverDevices(int dwTimeout);
        /// <summary>
        /// Only EnrollImageStart names the enroll and finger numbers. The Nth, NthLE and End calls
        /// can relate to them only through state that the native object keeps between calls.
        /// </summary>
        [System.Runtime.InteropServices.DispId(0x53), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern bool EnrollImageStart(int dwMachineNumber, int dwEnrollNumber, int dwFpNumber);
        /// <summary>
        /// nStep numbers the image within the sequence. The image arrives as a file path here and
        /// as a ref int buffer in the LE variant below.
        /// </summary>
        [System.Runtime.InteropServices.DispId(0x54), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern bool EnrollImageNth(int dwMachineNumber, int nStep, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string lpszImageFilePath);
        [System.Runtime.InteropServices.DispId(0x55), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern bool EnrollImageNthLE(int dwMachineNumber, int nStep, ref int dwData);
        [System.Runtime.InteropServices.DispId(0x56), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern bool EnrollImageEnd(int dwMachineNumber);
        /// <summary>
        /// Returns an int and reports an error code through pnError, unlike the bool connect calls.
        /// The machine ID and server address are ref BSTRs, so both caller variables can be
        /// replaced on return.
        /// </summary>
        [System.Runtime.InteropServices.DispId(0x57), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int ConnectP2p([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string lpszMachineID, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string lpszServerIPAddress, int dwServerPortNumber, int dwPassWord, ref int pnError);
        /// <summary>
        /// The setter takes eight parameters, including font and colour, but GetFunckeyName below
        /// returns only the name for a key index.
        /// </summary>
        [System.Runtime.InteropServices.DispId(0x58), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern bool SetFunckeyName(int dwMachineNumber, int dwKeyIndex, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string lpszKeyName, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string lpszFontFace, float dwFontHeight, int dwDecorationFlag, int dwColor, int dwReserved);
        [System.Runtime.InteropServices.DispId(0x59), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern bool GetFunckeyName(int dwMachineNumber, int dwKeyIndex, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string lpszKeyName);
        [System.Runtime.InteropServices.DispId(0x5a), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern bool SetBackgroundImage(int dwMachineNumber, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string lpszBitmapFile);
        [System.Runtime.InteropServices.DispId(0x5b), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern bool VoIP_GetImageExt(ref int dwImage, ref int dwWidth, ref int dwHeight);
        /// <summary>
        /// All three values are in/out. The caller's year, month and day are overwritten in place,
        /// and with a void return there is no way to report an out-of-range date.
        /// </summary>
        [System.Runtime.InteropServices.DispId(0x5c), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void Util_ConvertGregorian2Persian(ref int dwYear, ref int dwMonth, ref int dwDay);
        /// <summary>
        /// This is the reverse conversion, with the same in-place, no-result form, so pass copies
        /// if the original values are still needed.
        /// </summary>
        [System.Runtime.InteropServices.DispId(0x5d), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void Util_ConvertPersian2Gregorian(ref int dwYear, ref int dwMonth, ref int dwDay);
        /// <summary>
        /// -552 is the standard OLE dispatch ID for an ActiveX control's About box, which is why it
        /// lies outside the 1 to 0x5d range used above.
        /// </summary>
        [System.Runtime.InteropServices.DispId(-552), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void AboutBox();
    }
}
