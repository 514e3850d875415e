/*
 * Declares, for .NET callers, the late-bound COM dispatch interface of a component that works with
 * numbered devices over serial, TCP/IP or peer-to-peer links. Through it, callers read and write
 * enrollment records, user names, photos, logs, clock, door and display settings, and reach XML
 * helper, VoIP and date-conversion calls. No member has a body here: each call is routed through
 * IDispatch by its DispId, so the DispId, not the order of declaration, decides which component
 * member runs. Most device members take the machine number first, return a bool, and hand results
 * back through ref parameters that the component may overwrite.
 */
namespace SFC3KPCLib
{
	using System.Runtime.InteropServices;
	using System.Runtime.CompilerServices;
	using System;
	
	/// <summary>
	/// InterfaceIsIDispatch makes the runtime pack every call into IDispatch::Invoke with the
	/// member's DispId and its arguments converted to variants, instead of using a vtable layout.
	/// The Guid must equal the interface id the registered component answers to, or casting a
	/// component object to this interface fails. FHidden only hides the interface from type
	/// browsers.
	/// </summary>
	[ComImport]
	[TypeLibType(TypeLibTypeFlags.FHidden|TypeLibTypeFlags.FDispatchable)]
	[Guid("D492160F-38DF-4BA1-84AC-DB122CFF30D9")]
	[InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
	public interface _DSFC3KPC {
		/// <summary>
		/// Every member carries PreserveSig and InternalCall: the runtime supplies the call stub
		/// and the declared bool, int or void is what the call returns. Most members report only
		/// true or false, so this is the general way to get a numeric code back, through
		/// dwErrorCode; ConnectP2p is the only other member with its own error out-parameter.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig|MethodImplOptions.InternalCall), DispId(1)]
		bool GetLastError(
			ref int dwErrorCode);
		
		/// <summary>
		/// Port and baud rate are plain ints with no check on the .NET side, so any value is passed
		/// to the component unchanged and a bad one shows up only as a false result.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig|MethodImplOptions.InternalCall), DispId(2)]
		bool ConnectSerial(
			int dwMachineNumber, 
			int dwCommPort, 
			int dwBaudRate);
		
		/// <summary>
		/// The IP address travels as a BSTR, while the password is an int rather than a string.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig|MethodImplOptions.InternalCall), DispId(3)]
		bool ConnectTcpip(
			int dwMachineNumber, 
			[MarshalAs(UnmanagedType.BStr)] string lpszIPAddress, 
			int dwPortNumber, 
			int dwPassWord);
		
		/// <summary>
		/// Disconnect returns void, so the signature gives no sign of whether it succeeded.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig|MethodImplOptions.InternalCall), DispId(4)]
		void Disconnect(
			int dwMachineNumber);
		
		/// <summary>
		/// bFlag is an int rather than a bool, so the component receives whatever integer is
		/// passed.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig|MethodImplOptions.InternalCall), DispId(5)]
		bool EnableDevice(
			int dwMachineNumber, 
			int bFlag);
		
		/// <summary>
		/// dwEnrollData is passed by ref in both the get and the set member, so in C# even the
		/// setter needs an assignable variable rather than a literal, and the component may write
		/// back into it.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig|MethodImplOptions.InternalCall), DispId(6)]
		bool GetEnrollData(
			int dwMachineNumber, 
			int dwEnrollNumber, 
			ref int dwEnrollData);
		
		[MethodImpl(MethodImplOptions.PreserveSig|MethodImplOptions.InternalCall), DispId(7)]
		bool SetEnrollData(
			int dwMachineNumber, 
			int dwEnrollNumber, 
			ref int dwEnrollData);
		
		/// <summary>
		/// GetUserInfo and SetUserInfo have the same ref int shape as the enroll-data pair, with
		/// the same need for a variable on the set side.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig|MethodImplOptions.InternalCall), DispId(8)]
		bool GetUserInfo(
			int dwMachineNumber, 
			int dwEnrollNumber, 
			ref int dwUserInfo);
		
		[MethodImpl(MethodImplOptions.PreserveSig|MethodImplOptions.InternalCall), DispId(9)]
		bool SetUserInfo(
			int dwMachineNumber, 
			int dwEnrollNumber, 
			ref int dwUserInfo);
		
		/// <summary>
		/// DeleteEnrollData addresses one enroll number, while EmptyEnrollData takes only the
		/// machine number and has no per-user argument.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig|MethodImplOptions.InternalCall), DispId(10)]
		bool DeleteEnrollData(
			int dwMachineNumber, 
			int dwEnrollNumber);
		
		[MethodImpl(MethodImplOptions.PreserveSig|MethodImplOptions.InternalCall), DispId(11)]
		bool EmptyEnrollData(
			int dwMachineNumber);
		
		/// <summary>
		/// ReadAllUserID returns only a bool and has no output parameter, so it cannot hand back
		/// any ID itself; GetAllUserID is the member whose ref parameters return an enroll number
		/// and its data per call.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig|MethodImplOptions.InternalCall), DispId(12)]
		bool ReadAllUserID(
			int dwMachineNumber);
		
		[MethodImpl(MethodImplOptions.PreserveSig|MethodImplOptions.InternalCall), DispId(13)]
		bool GetAllUserID(
			int dwMachineNumber, 
			ref int dwEnrollNumber, 
			ref int dwEnrollData);
		
		/// <summary>
		/// The privilege is passed by value as an int; its allowed codes are not defined here.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig|MethodImplOptions.InternalCall), DispId(14)]
		bool ModifyPrivilege(
			int dwMachineNumber, 
			int dwEnrollNumber, 
			int dwMachinePrivilege);
		
		/// <summary>
		/// The super log and the general log each have four members that take only the machine
		/// number (read, delete-read, start-read, empty); only the matching Get member has output
		/// parameters.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig|MethodImplOptions.InternalCall), DispId(15)]
		bool ReadSuperLogData(
			int dwMachineNumber);
		
		/// <summary>
		/// Each call returns one record through ten ref ints: enroll number, device, manipulation,
		/// six date-time fields and a score. The date comes split into fields, so building a
		/// DateTime is left to the caller, and a zero month or day would make the DateTime
		/// constructor throw.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig|MethodImplOptions.InternalCall), DispId(16)]
		bool GetSuperLogData(
			int dwMachineNumber, 
			ref int dwEnrollNumber, 
			ref int dwDevice, 
			ref int dwManipulation, 
			ref int dwYear, 
			ref int dwMonth, 
			ref int dwDay, 
			ref int dwHour, 
			ref int dwMinute, 
			ref int dwSecond, 
			ref int dwLumiScore);
		
		[MethodImpl(MethodImplOptions.PreserveSig|MethodImplOptions.InternalCall), DispId(17)]
		bool DeleteReadSuperLogData(
			int dwMachineNumber);
		
		[MethodImpl(MethodImplOptions.PreserveSig|MethodImplOptions.InternalCall), DispId(18)]
		bool StartReadSuperLogData(
			int dwMachineNumber);
		
		[MethodImpl(MethodImplOptions.PreserveSig|MethodImplOptions.InternalCall), DispId(19)]
		bool EmptySuperLogData(
			int dwMachineNumber);
		
		[MethodImpl(MethodImplOptions.PreserveSig|MethodImplOptions.InternalCall), DispId(20)]
		bool ReadGeneralLogData(
			int dwMachineNumber);
		
		/// <summary>
		/// Same pattern as GetSuperLogData but with thirteen ref ints: enroll number, granted,
		/// method, door mode, function number, sensor, six date-time fields and a score.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig|MethodImplOptions.InternalCall), DispId(21)]
		bool GetGeneralLogData(
			int dwMachineNumber, 
			ref int dwEnrollNumber, 
			ref int dwGranted, 
			ref int dwMethod, 
			ref int dwDoorMode, 
			ref int dwFunNumber, 
			ref int dwSensor, 
			ref int dwYear, 
			ref int dwMonth, 
			ref int dwDay, 
			ref int dwHour, 
			ref int dwMinute, 
			ref int dwSecond, 
			ref int dwLumiScore);
		
		[MethodImpl(MethodImplOptions.PreserveSig|MethodImplOptions.InternalCall), DispId(22)]
		bool DeleteReadGeneralLogData(
			int dwMachineNumber);
		
		[MethodImpl(MethodImplOptions.PreserveSig|MethodImplOptions.InternalCall), DispId(23)]
		bool StartReadGeneralLogData(
			int dwMachineNumber);
		
		[MethodImpl(MethodImplOptions.PreserveSig|MethodImplOptions.InternalCall), DispId(24)]
		bool EmptyGeneralLogData(
			int dwMachineNumber);
		
		[MethodImpl(MethodImplOptions.PreserveSig|MethodImplOptions.InternalCall), DispId(25)]
		bool ClearKeeperData(
			int dwMachineNumber);
		
		/// <summary>
		/// Product code and serial number come back through a ref BSTR string, so the caller
		/// supplies a string variable that the component can replace.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig|MethodImplOptions.InternalCall), DispId(26)]
		bool GetProductCode(
			int dwMachineNumber, 
			[MarshalAs(UnmanagedType.BStr)] ref string lpszProductCode);
		
		[MethodImpl(MethodImplOptions.PreserveSig|MethodImplOptions.InternalCall), DispId(27)]
		bool GetSerialNumber(
			int dwMachineNumber, 
			[MarshalAs(UnmanagedType.BStr)] ref string lpszSerialNumber);
		
		/// <summary>
		/// The second argument selects which value is read and the answer comes back through
		/// dwValue. None of the selector codes are defined in this interface.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig|MethodImplOptions.InternalCall), DispId(28)]
		bool GetDeviceStatus(
			int dwMachineNumber, 
			int dwStatus, 
			ref int dwValue);
		
		[MethodImpl(MethodImplOptions.PreserveSig|MethodImplOptions.InternalCall), DispId(29)]
		bool GetDeviceInfo(
			int dwMachineNumber, 
			int dwInfo, 
			ref int dwValue);
		
		/// <summary>
		/// SetDeviceInfo takes the value by value, whereas the Long pair passes dwValue by ref in
		/// both directions.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig|MethodImplOptions.InternalCall), DispId(30)]
		bool SetDeviceInfo(
			int dwMachineNumber, 
			int dwInfo, 
			int dwValue);
		
		[MethodImpl(MethodImplOptions.PreserveSig|MethodImplOptions.InternalCall), DispId(31)]
		bool GetDeviceLongInfo(
			int dwMachineNumber, 
			int dwInfo, 
			ref int dwValue);
		
		[MethodImpl(MethodImplOptions.PreserveSig|MethodImplOptions.InternalCall), DispId(32)]
		bool SetDeviceLongInfo(
			int dwMachineNumber, 
			int dwInfo, 
			ref int dwValue);
		
		/// <summary>
		/// Door status and delay come back by ref here but are passed by value to SetDoorStatus.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig|MethodImplOptions.InternalCall), DispId(33)]
		bool GetDoorStatus(
			int dwMachineNumber, 
			ref int dwStatus, 
			ref int dwDelay);
		
		[MethodImpl(MethodImplOptions.PreserveSig|MethodImplOptions.InternalCall), DispId(34)]
		bool SetDoorStatus(
			int dwMachineNumber, 
			int dwStatus, 
			int dwDelay);
		
		/// <summary>
		/// GetDeviceTime returns seven ints including the day of week. SetDeviceTime takes no time
		/// fields at all, so the caller cannot choose the time it writes through this signature.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig|MethodImplOptions.InternalCall), DispId(35)]
		bool GetDeviceTime(
			int dwMachineNumber, 
			ref int dwYear, 
			ref int dwMonth, 
			ref int dwDay, 
			ref int dwHour, 
			ref int dwMinute, 
			ref int dwSecond, 
			ref int dwDayOfWeek);
		
		[MethodImpl(MethodImplOptions.PreserveSig|MethodImplOptions.InternalCall), DispId(36)]
		bool SetDeviceTime(
			int dwMachineNumber);
		
		[MethodImpl(MethodImplOptions.PreserveSig|MethodImplOptions.InternalCall), DispId(37)]
		bool PowerOffDevice(
			int dwMachineNumber);
		
		/// <summary>
		/// Only the path of the image file is passed, by value as a BSTR; no file contents cross
		/// the interface.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig|MethodImplOptions.InternalCall), DispId(38)]
		bool FirmwareUpgrade(
			int dwMachineNumber, 
			[MarshalAs(UnmanagedType.BStr)] string lpszFirmwareImageFilePath);
		
		[MethodImpl(MethodImplOptions.PreserveSig|MethodImplOptions.InternalCall), DispId(39)]
		void DotNET();
		
		/// <summary>
		/// ReadAllEnrollData returns a count through dwEnrollCount. The index-based get and set
		/// members and WriteAllEnrollData take an int index or count, but the interface states
		/// neither the index base nor its bounds.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig|MethodImplOptions.InternalCall), DispId(40)]
		bool ReadAllEnrollData(
			int dwMachineNumber, 
			ref int dwEnrollCount);
		
		[MethodImpl(MethodImplOptions.PreserveSig|MethodImplOptions.InternalCall), DispId(41)]
		bool GetEnrollDataFromIndex(
			int dwMachineNumber, 
			int dwUserInfoIndex, 
			ref int dwEnrollNumber, 
			ref int dwEnrollData);
		
		[MethodImpl(MethodImplOptions.PreserveSig|MethodImplOptions.InternalCall), DispId(42)]
		bool SetEnrollDataToIndex(
			int dwMachineNumber, 
			int dwUserInfoIndex, 
			int dwEnrollNumber, 
			ref int dwEnrollData);
		
		[MethodImpl(MethodImplOptions.PreserveSig|MethodImplOptions.InternalCall), DispId(43)]
		bool WriteAllEnrollData(
			int dwMachineNumber, 
			int dwEnrollCount);
		
		/// <summary>
		/// Both SetUserName and GetUserName pass the name by ref, so the setter also needs a string
		/// variable.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig|MethodImplOptions.InternalCall), DispId(44)]
		bool SetUserName(
			int dwMachineNumber, 
			int dwEnrollNumber, 
			[MarshalAs(UnmanagedType.BStr)] ref string lpszName);
		
		[MethodImpl(MethodImplOptions.PreserveSig|MethodImplOptions.InternalCall), DispId(45)]
		bool GetUserName(
			int dwMachineNumber, 
			int dwEnrollNumber, 
			[MarshalAs(UnmanagedType.BStr)] ref string lpszName);
		
		/// <summary>
		/// Unlike the other device members, the product string comes first and the machine number
		/// second.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig|MethodImplOptions.InternalCall), DispId(46)]
		bool GetMachineIP(
			[MarshalAs(UnmanagedType.BStr)] string lpszProduct, 
			int dwMachineNumber, 
			[MarshalAs(UnmanagedType.BStr)] ref string lpszIPBuf);
		
		[MethodImpl(MethodImplOptions.PreserveSig|MethodImplOptions.InternalCall), DispId(47)]
		bool GetUserEID(
			int dwMachineNumber, 
			int dwEnrollNumber, 
			[MarshalAs(UnmanagedType.BStr)] ref string lpszEID);
		
		[MethodImpl(MethodImplOptions.PreserveSig|MethodImplOptions.InternalCall), DispId(48)]
		bool SetUserEID(
			int dwMachineNumber, 
			int dwEnrollNumber, 
			[MarshalAs(UnmanagedType.BStr)] ref string lpszEID);
		
		/// <summary>
		/// The name, offset and color all come back by ref. SetCompanyName takes the offset and
		/// color by value but still passes the name by ref.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig|MethodImplOptions.InternalCall), DispId(49)]
		bool GetCompanyName(
			int dwMachineNumber, 
			[MarshalAs(UnmanagedType.BStr)] ref string lpszCompanyName, 
			ref int dwTopOffset, 
			ref int dwColor);
		
		[MethodImpl(MethodImplOptions.PreserveSig|MethodImplOptions.InternalCall), DispId(50)]
		bool SetCompanyName(
			int dwMachineNumber, 
			[MarshalAs(UnmanagedType.BStr)] ref string lpszCompanyName, 
			int dwTopOffset, 
			int dwColor);
		
		/// <summary>
		/// Adds a font face (by ref), a font height typed as float despite its prefix, and an int
		/// decoration flag to SetCompanyName's arguments.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig|MethodImplOptions.InternalCall), DispId(51)]
		bool SetCompanyName_Ext(
			int dwMachineNumber, 
			[MarshalAs(UnmanagedType.BStr)] ref string lpszCompanyName, 
			int dwTopOffset, 
			int dwColor, 
			[MarshalAs(UnmanagedType.BStr)] ref string lpszFontFace, 
			float dwFontHeight, 
			int dwDecorationFlag);
		
		/// <summary>
		/// The ack timeout pair takes no machine number; the unit of the value is not stated here.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig|MethodImplOptions.InternalCall), DispId(52)]
		int GetAckTimeOut();
		
		[MethodImpl(MethodImplOptions.PreserveSig|MethodImplOptions.InternalCall), DispId(53)]
		void SetAckTimeOut(
			int nTimeOut);
		
		/// <summary>
		/// A single ref string is the only input and, besides the bool, the only output channel.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig|MethodImplOptions.InternalCall), DispId(54)]
		bool GeneralOperationXML(
			[MarshalAs(UnmanagedType.BStr)] ref string lpszReqNResXML);
		
		/// <summary>
		/// The XML_Parse members take the XML by ref and the tag name by value. ParseInt and
		/// ParseLong both return a 32-bit int directly, with no separate success flag, so the
		/// return alone cannot show a missing tag.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig|MethodImplOptions.InternalCall), DispId(55)]
		int XML_ParseInt(
			[MarshalAs(UnmanagedType.BStr)] ref string lpszXML, 
			[MarshalAs(UnmanagedType.BStr)] string lpszTagname);
		
		[MethodImpl(MethodImplOptions.PreserveSig|MethodImplOptions.InternalCall), DispId(56)]
		int XML_ParseLong(
			[MarshalAs(UnmanagedType.BStr)] ref string lpszXML, 
			[MarshalAs(UnmanagedType.BStr)] string lpszTagname);
		
		/// <summary>
		/// Here the bool is the value read, not a status. The signature has no other way to report
		/// a missing tag.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig|MethodImplOptions.InternalCall), DispId(57)]
		bool XML_ParseBoolean(
			[MarshalAs(UnmanagedType.BStr)] ref string lpszXML, 
			[MarshalAs(UnmanagedType.BStr)] string lpszTagname);
		
		/// <summary>
		/// ParseString keeps the bool as its status and returns the text through lpszValue.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig|MethodImplOptions.InternalCall), DispId(58)]
		bool XML_ParseString(
			[MarshalAs(UnmanagedType.BStr)] ref string lpszXML, 
			[MarshalAs(UnmanagedType.BStr)] string lpszTagname, 
			[MarshalAs(UnmanagedType.BStr)] ref string lpszValue);
		
		/// <summary>
		/// The element reference pData and dwLen are separate arguments. Nothing in the signature
		/// ties dwLen to how much storage stands behind pData; the same holds for the Word and Long
		/// variants.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig|MethodImplOptions.InternalCall), DispId(59)]
		bool XML_ParseBinaryByte(
			[MarshalAs(UnmanagedType.BStr)] ref string lpszXML, 
			[MarshalAs(UnmanagedType.BStr)] string lpszTagname, 
			ref byte pData, 
			int dwLen);
		
		[MethodImpl(MethodImplOptions.PreserveSig|MethodImplOptions.InternalCall), DispId(60)]
		bool XML_ParseBinaryWord(
			[MarshalAs(UnmanagedType.BStr)] ref string lpszXML, 
			[MarshalAs(UnmanagedType.BStr)] string lpszTagname, 
			ref ushort pData, 
			int dwLen);
		
		[MethodImpl(MethodImplOptions.PreserveSig|MethodImplOptions.InternalCall), DispId(61)]
		bool XML_ParseBinaryLong(
			[MarshalAs(UnmanagedType.BStr)] ref string lpszXML, 
			[MarshalAs(UnmanagedType.BStr)] string lpszTagname, 
			ref int pData, 
			int dwLen);
		
		/// <summary>
		/// The tag name here is marshaled as LPWStr rather than BStr as in the other XML members.
		/// Changing the attribute changes the argument type the component receives.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig|MethodImplOptions.InternalCall), DispId(62)]
		bool XML_ParseBinaryUnicode(
			[MarshalAs(UnmanagedType.BStr)] ref string lpszXML, 
			[MarshalAs(UnmanagedType.LPWStr)] string lpszTagname, 
			[MarshalAs(UnmanagedType.BStr)] ref string pData, 
			int dwLen);
		
		/// <summary>
		/// The XML_Add members take the XML by ref, so the extended text comes back in the caller's
		/// own variable. XML_AddLong's value is a 32-bit int, the same as XML_AddInt.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig|MethodImplOptions.InternalCall), DispId(63)]
		bool XML_AddInt(
			[MarshalAs(UnmanagedType.BStr)] ref string lpszXML, 
			[MarshalAs(UnmanagedType.BStr)] string lpszTagname, 
			int nValue);
		
		[MethodImpl(MethodImplOptions.PreserveSig|MethodImplOptions.InternalCall), DispId(64)]
		bool XML_AddLong(
			[MarshalAs(UnmanagedType.BStr)] ref string lpszXML, 
			[MarshalAs(UnmanagedType.BStr)] string lpszTagname, 
			int dwValue);
		
		[MethodImpl(MethodImplOptions.PreserveSig|MethodImplOptions.InternalCall), DispId(65)]
		bool XML_AddBoolean(
			[MarshalAs(UnmanagedType.BStr)] ref string lpszXML, 
			[MarshalAs(UnmanagedType.BStr)] string lpszTagname, 
			bool bValue);
		
		[MethodImpl(MethodImplOptions.PreserveSig|MethodImplOptions.InternalCall), DispId(66)]
		bool XML_AddString(
			[MarshalAs(UnmanagedType.BStr)] ref string lpszXML, 
			[MarshalAs(UnmanagedType.BStr)] string lpszTagname, 
			[MarshalAs(UnmanagedType.BStr)] string lpszValue);
		
		/// <summary>
		/// As with parsing, the element reference and dwLen are independent, and the ushort and int
		/// variants follow the same shape.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig|MethodImplOptions.InternalCall), DispId(67)]
		bool XML_AddBinaryByte(
			[MarshalAs(UnmanagedType.BStr)] ref string lpszXML, 
			[MarshalAs(UnmanagedType.BStr)] string lpszTagname, 
			ref byte dwData, 
			int dwLen);
		
		[MethodImpl(MethodImplOptions.PreserveSig|MethodImplOptions.InternalCall), DispId(68)]
		bool XML_AddBinaryWord(
			[MarshalAs(UnmanagedType.BStr)] ref string lpszXML, 
			[MarshalAs(UnmanagedType.BStr)] string lpszTagname, 
			ref ushort dwData, 
			int dwLen);
		
		[MethodImpl(MethodImplOptions.PreserveSig|MethodImplOptions.InternalCall), DispId(69)]
		bool XML_AddBinaryLong(
			[MarshalAs(UnmanagedType.BStr)] ref string lpszXML, 
			[MarshalAs(UnmanagedType.BStr)] string lpszTagname, 
			ref int dwData, 
			int dwLen);
		
		/// <summary>
		/// Unlike the other binary adders, this member takes no length argument.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig|MethodImplOptions.InternalCall), DispId(70)]
		bool XML_AddBinaryUnicode(
			[MarshalAs(UnmanagedType.BStr)] ref string lpszXML, 
			[MarshalAs(UnmanagedType.BStr)] string lpszTagname, 
			[MarshalAs(UnmanagedType.BStr)] ref string lpszData);
		
		/// <summary>
		/// A photo record is selected by enroll number and six date-time ints. Its size and data
		/// come back through ref ints.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig|MethodImplOptions.InternalCall), DispId(71)]
		bool GetPhotoLogData(
			int dwMachineNumber, 
			int dwEnrollNumber, 
			int dwYear, 
			int dwMonth, 
			int dwDay, 
			int dwHour, 
			int dwMinute, 
			int dwSeconds, 
			ref int dwSize, 
			ref int dwData);
		
		/// <summary>
		/// GetUserPhoto returns the size by ref, while SetUserPhoto takes it by value alongside the
		/// data reference.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig|MethodImplOptions.InternalCall), DispId(72)]
		bool GetUserPhoto(
			int dwMachineNumber, 
			int dwEnrollNumber, 
			ref int dwSize, 
			ref int dwData);
		
		[MethodImpl(MethodImplOptions.PreserveSig|MethodImplOptions.InternalCall), DispId(73)]
		bool SetUserPhoto(
			int dwMachineNumber, 
			int dwEnrollNumber, 
			int dwSize, 
			ref int dwData);
		
		/// <summary>
		/// The VoIP members take no machine number. Init passes the ring file as LPWStr and can
		/// return an error text through the ref BSTR.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig|MethodImplOptions.InternalCall), DispId(74)]
		bool VoIP_Init(
			[MarshalAs(UnmanagedType.LPWStr)] string lpszRingWaveFile, 
			[MarshalAs(UnmanagedType.BStr)] ref string lpszErrorMessage, 
			int dwReserved);
		
		[MethodImpl(MethodImplOptions.PreserveSig|MethodImplOptions.InternalCall), DispId(75)]
		void VoIP_SendCommand(
			int dwCommand, 
			int dwParam, 
			int dwReserved);
		
		[MethodImpl(MethodImplOptions.PreserveSig|MethodImplOptions.InternalCall), DispId(76)]
		int VoIP_GetStatus();
		
		[MethodImpl(MethodImplOptions.PreserveSig|MethodImplOptions.InternalCall), DispId(77)]
		void VoIP_GetClientInfo(
			ref int dwParams);
		
		/// <summary>
		/// VoIP_GetImage returns only a single ref int; VoIP_GetImageExt adds width and height.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig|MethodImplOptions.InternalCall), DispId(78)]
		bool VoIP_GetImage(
			ref int dwImage);
		
		[MethodImpl(MethodImplOptions.PreserveSig|MethodImplOptions.InternalCall), DispId(79)]
		bool VoIP_DeInit(
			int dwReserved);
		
		/// <summary>
		/// This member is addressed by IP address rather than machine number and returns an int
		/// rather than a bool.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig|MethodImplOptions.InternalCall), DispId(80)]
		int GetDeviceNetworkStatus(
			[MarshalAs(UnmanagedType.LPWStr)] string lpszIPAddress);
		
		/// <summary>
		/// Extends SetCompanyName_Ext's argument shape with a left offset and a trailing dwSecond.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig|MethodImplOptions.InternalCall), DispId(81)]
		bool SetNotifyMessage_Ext(
			int dwMachineNumber, 
			[MarshalAs(UnmanagedType.BStr)] ref string lpszCompanyName, 
			int dwTopOffset, 
			int dwLeftOffset, 
			int dwColor, 
			[MarshalAs(UnmanagedType.BStr)] ref string lpszFontFace, 
			float dwFontHeight, 
			int dwDecorationFlag, 
			int dwSecond);
		
		[MethodImpl(MethodImplOptions.PreserveSig|MethodImplOptions.InternalCall), DispId(82)]
		int DiscoverDevices(
			int dwTimeout);
		
		/// <summary>
		/// EnrollImageStart names the enroll and fingerprint numbers. EnrollImageNth takes a step
		/// and a file path, EnrollImageNthLE takes a step and data by ref, and EnrollImageEnd takes
		/// only the machine number.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig|MethodImplOptions.InternalCall), DispId(83)]
		bool EnrollImageStart(
			int dwMachineNumber, 
			int dwEnrollNumber, 
			int dwFpNumber);
		
		[MethodImpl(MethodImplOptions.PreserveSig|MethodImplOptions.InternalCall), DispId(84)]
		bool EnrollImageNth(
			int dwMachineNumber, 
			int nStep, 
			[MarshalAs(UnmanagedType.BStr)] string lpszImageFilePath);
		
		[MethodImpl(MethodImplOptions.PreserveSig|MethodImplOptions.InternalCall), DispId(85)]
		bool EnrollImageNthLE(
			int dwMachineNumber, 
			int nStep, 
			ref int dwData);
		
		[MethodImpl(MethodImplOptions.PreserveSig|MethodImplOptions.InternalCall), DispId(86)]
		bool EnrollImageEnd(
			int dwMachineNumber);
		
		/// <summary>
		/// Unlike ConnectSerial and ConnectTcpip, this member returns an int and reports an error
		/// through pnError. The machine ID and server address are passed by ref.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig|MethodImplOptions.InternalCall), DispId(87)]
		int ConnectP2p(
			[MarshalAs(UnmanagedType.BStr)] ref string lpszMachineID, 
			[MarshalAs(UnmanagedType.BStr)] ref string lpszServerIPAddress, 
			int dwServerPortNumber, 
			int dwPassWord, 
			ref int pnError);
		
		/// <summary>
		/// SetFunckeyName styles a key chosen by index with font, float height, decoration and
		/// color; GetFunckeyName returns only the name, by ref.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig|MethodImplOptions.InternalCall), DispId(88)]
		bool SetFunckeyName(
			int dwMachineNumber, 
			int dwKeyIndex, 
			[MarshalAs(UnmanagedType.BStr)] ref string lpszKeyName, 
			[MarshalAs(UnmanagedType.BStr)] ref string lpszFontFace, 
			float dwFontHeight, 
			int dwDecorationFlag, 
			int dwColor, 
			int dwReserved);
		
		[MethodImpl(MethodImplOptions.PreserveSig|MethodImplOptions.InternalCall), DispId(89)]
		bool GetFunckeyName(
			int dwMachineNumber, 
			int dwKeyIndex, 
			[MarshalAs(UnmanagedType.BStr)] ref string lpszKeyName);
		
		[MethodImpl(MethodImplOptions.PreserveSig|MethodImplOptions.InternalCall), DispId(90)]
		bool SetBackgroundImage(
			int dwMachineNumber, 
			[MarshalAs(UnmanagedType.BStr)] string lpszBitmapFile);
		
		[MethodImpl(MethodImplOptions.PreserveSig|MethodImplOptions.InternalCall), DispId(91)]
		bool VoIP_GetImageExt(
			ref int dwImage, 
			ref int dwWidth, 
			ref int dwHeight);
		
		/// <summary>
		/// The year, month and day are all passed by ref, so the callee can overwrite the caller's
		/// variables in place; both conversion members share this shape and return void.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig|MethodImplOptions.InternalCall), DispId(92)]
		void Util_ConvertGregorian2Persian(
			ref int dwYear, 
			ref int dwMonth, 
			ref int dwDay);
		
		[MethodImpl(MethodImplOptions.PreserveSig|MethodImplOptions.InternalCall), DispId(93)]
		void Util_ConvertPersian2Gregorian(
			ref int dwYear, 
			ref int dwMonth, 
			ref int dwDay);
		
		/// <summary>
		/// DispId -552 lies outside the 1–93 sequence used above; it is the standard
		/// DISPID_ABOUTBOX value defined for ActiveX controls.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig|MethodImplOptions.InternalCall), DispId(-552)]
		void AboutBox();
	}
}
