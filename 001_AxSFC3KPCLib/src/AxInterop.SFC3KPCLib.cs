/*
 * Hosts a COM ActiveX control inside Windows Forms through the AxHost base class, so forms can
 * place the control, call its methods and subscribe to its events. Every public method follows one
 * pattern: if the typed interface field is still null it throws InvalidActiveXStateException
 * naming that method, and otherwise it forwards its arguments unchanged to the control and returns
 * the control's result. The base class calls AttachInterfaces to fill that field, CreateSink to
 * register an event sink with the control, and DetachSink to drop that registration. The sink
 * object is built with a reference to this host, and the internal Raise methods fire the three
 * public events to whoever has subscribed.
 */
namespace AxSFC3KPCLib
{
    using System;
    using System.ComponentModel;
    using System.Windows.Forms;
    
    /// <summary>
    /// The class identifier here is the same one passed to the base constructor below, so both name
    /// the same COM class; if one of them is changed, the other must change with it.
    /// </summary>
    [AxHost.ClsidAttribute("{1cb912f6-e70d-4951-ae00-5b963376fc29}")]
    [DesignTimeVisibleAttribute(true)]
    public class AxSFC3KPC : AxHost
    {
        
        /// <summary>
        /// Typed interface to the live control, and the only route by which the wrapper methods
        /// reach it. It stays null until AttachInterfaces assigns it, and every public method tests
        /// it first.
        /// </summary>
        private SFC3KPCLib._DSFC3KPC ocx;
        
        /// <summary>
        /// Event sink created in CreateSink and given this host instance; it is the object
        /// registered with the control's connection point.
        /// </summary>
        private AxSFC3KPCEventMulticaster eventMulticaster;
        
        /// <summary>
        /// Registration returned by the connection point in CreateSink and kept so that DetachSink
        /// can undo it. It stays null if CreateSink failed before assigning it.
        /// </summary>
        private ConnectionPointCookie cookie;
        
        /// <summary>
        /// Public events are raised only through the matching internal Raise methods near the end
        /// of the class; nothing else in this class invokes them.
        /// </summary>
        public event _DSFC3KPCEvents_ProgressingEventHandler Progressing;
        
        public event _DSFC3KPCEvents_OnVoipMessageEventHandler OnVoipMessage;
        
        public event _DSFC3KPCEvents_OnDiscoverDeviceEventHandler OnDiscoverDevice;
        
        /// <summary>
        /// The base constructor receives the class identifier without braces. The control is not
        /// attached here, so ocx is still null when construction finishes, and any wrapper method
        /// called at this point throws.
        /// </summary>
        public AxSFC3KPC() : 
                base("1cb912f6-e70d-4951-ae00-5b963376fc29")
        {
            // Registers AboutBox as the handler for the AxHost About Box action. Because AboutBox
            // checks ocx, using that action before the control is attached throws instead of
            // reaching the control.
            SetAboutBoxDelegate(new AboutBoxDelegate(this.AboutBox));
        }
        
        /// <summary>
        /// This is one of the image-enrolment calls, along with EnrollImageStart, EnrollImageNth
        /// and EnrollImageNthLE further down. The wrapper forwards each of them on its own and
        /// enforces no order between them.
        /// </summary>
        public virtual bool EnrollImageEnd(int dwMachineNumber)
        {
            // The guard turns a call made too early into an exception. For example, calling this
            // on a freshly constructed host, before AttachInterfaces has run, throws
            // InvalidActiveXStateException with the name "EnrollImageEnd" and the MethodInvoke
            // kind, and the control is never touched.
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("EnrollImageEnd", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            bool returningValue = this.ocx.EnrollImageEnd(dwMachineNumber);
            return returningValue;
        }
        
        /// <summary>
        /// Unlike most connect calls here, this one returns an int rather than a bool and also
        /// passes back an error value through pnError. Both string arguments are passed by
        /// reference, so after the call they hold whatever the control stored in them.
        /// </summary>
        public virtual int ConnectP2p(ref string lpszMachineID, ref string lpszServerIPAddress, int dwServerPortNumber, int dwPassWord, ref int pnError)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("ConnectP2p", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // The ref arguments are passed straight through, so values written by the control are
            // the values the caller sees; the wrapper adds no copy or check of its own.
            int returningValue = this.ocx.ConnectP2p(ref lpszMachineID, ref lpszServerIPAddress, dwServerPortNumber, dwPassWord, ref pnError);
            return returningValue;
        }
        
        /// <summary>
        /// The two strings are passed by reference and the font height is a float, which matches
        /// the control interface this wrapper forwards to. dwReserved is forwarded exactly as
        /// given.
        /// </summary>
        public virtual bool SetFunckeyName(int dwMachineNumber, int dwKeyIndex, ref string lpszKeyName, ref string lpszFontFace, float dwFontHeight, int dwDecorationFlag, int dwColor, int dwReserved)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("SetFunckeyName", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            bool returningValue = this.ocx.SetFunckeyName(dwMachineNumber, dwKeyIndex, ref lpszKeyName, ref lpszFontFace, dwFontHeight, dwDecorationFlag, dwColor, dwReserved);
            return returningValue;
        }
        
        /// <summary>
        /// The caller supplies lpszKeyName by reference, and on return it holds whatever the
        /// control wrote; the bool result is the control's own success value.
        /// </summary>
        public virtual bool GetFunckeyName(int dwMachineNumber, int dwKeyIndex, ref string lpszKeyName)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("GetFunckeyName", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            bool returningValue = this.ocx.GetFunckeyName(dwMachineNumber, dwKeyIndex, ref lpszKeyName);
            return returningValue;
        }
        
        /// <summary>
        /// The file path is passed by value and handed to the control unchanged. The wrapper does
        /// not check that the path exists or is readable.
        /// </summary>
        public virtual bool SetBackgroundImage(int dwMachineNumber, string lpszBitmapFile)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("SetBackgroundImage", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            bool returningValue = this.ocx.SetBackgroundImage(dwMachineNumber, lpszBitmapFile);
            return returningValue;
        }
        
        /// <summary>
        /// The three ref ints carry out values from the control, so the caller must pass variables
        /// rather than constants. The wrapper does not interpret them.
        /// </summary>
        public virtual bool VoIP_GetImageExt(ref int dwImage, ref int dwWidth, ref int dwHeight)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("VoIP_GetImageExt", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            bool returningValue = this.ocx.VoIP_GetImageExt(ref dwImage, ref dwWidth, ref dwHeight);
            return returningValue;
        }
        
        /// <summary>
        /// Conversion happens in place: the caller puts a date into the three ref ints, and after
        /// the call those same variables hold what the control wrote. There is no return value to
        /// test for success.
        /// </summary>
        public virtual void Util_ConvertGregorian2Persian(ref int dwYear, ref int dwMonth, ref int dwDay)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("Util_ConvertGregorian2Persian", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Util_ConvertGregorian2Persian(ref dwYear, ref dwMonth, ref dwDay);
        }
        
        /// <summary>
        /// This is the in-place inverse of Util_ConvertGregorian2Persian, using the same three ref
        /// ints. As with that method, nothing is returned, so a failed conversion cannot be
        /// detected from this wrapper.
        /// </summary>
        public virtual void Util_ConvertPersian2Gregorian(ref int dwYear, ref int dwMonth, ref int dwDay)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("Util_ConvertPersian2Gregorian", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Util_ConvertPersian2Gregorian(ref dwYear, ref dwMonth, ref dwDay);
        }
        
        /// <summary>
        /// This method is reached both by direct calls and through the delegate registered in the
        /// constructor, so both paths share the same not-attached check.
        /// </summary>
        public virtual void AboutBox()
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("AboutBox", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.AboutBox();
        }
        
        /// <summary>
        /// The error code comes back through the ref argument, and the bool is the control's own
        /// result. Nothing here clears or caches the code between calls.
        /// </summary>
        public virtual bool GetLastError(ref int dwErrorCode)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("GetLastError", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            bool returningValue = this.ocx.GetLastError(ref dwErrorCode);
            return returningValue;
        }
        
        /// <summary>
        /// The port and baud rate are forwarded as plain ints, with no range checking in the
        /// wrapper; any validation happens inside the control.
        /// </summary>
        public virtual bool ConnectSerial(int dwMachineNumber, int dwCommPort, int dwBaudRate)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("ConnectSerial", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            bool returningValue = this.ocx.ConnectSerial(dwMachineNumber, dwCommPort, dwBaudRate);
            return returningValue;
        }
        
        /// <summary>
        /// This call returns bool, whereas ConnectP2p returns int and reports errors through a ref
        /// value. Callers must therefore handle the two connect styles differently.
        /// </summary>
        public virtual bool ConnectTcpip(int dwMachineNumber, string lpszIPAddress, int dwPortNumber, int dwPassWord)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("ConnectTcpip", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            bool returningValue = this.ocx.ConnectTcpip(dwMachineNumber, lpszIPAddress, dwPortNumber, dwPassWord);
            return returningValue;
        }
        
        /// <summary>
        /// Disconnect returns nothing, so the caller gets no success signal from this wrapper. It
        /// still throws if the control is not attached.
        /// </summary>
        public virtual void Disconnect(int dwMachineNumber)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("Disconnect", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Disconnect(dwMachineNumber);
        }
        
        /// <summary>
        /// The flag is an int rather than a bool and is passed through unchanged, so any non-zero
        /// meaning is decided by the control.
        /// </summary>
        public virtual bool EnableDevice(int dwMachineNumber, int bFlag)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("EnableDevice", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            bool returningValue = this.ocx.EnableDevice(dwMachineNumber, bFlag);
            return returningValue;
        }
        
        /// <summary>
        /// dwEnrollData is a single ref int. The control reads or writes it in place, and the
        /// wrapper passes the same reference through untouched.
        /// </summary>
        public virtual bool GetEnrollData(int dwMachineNumber, int dwEnrollNumber, ref int dwEnrollData)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("GetEnrollData", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            bool returningValue = this.ocx.GetEnrollData(dwMachineNumber, dwEnrollNumber, ref dwEnrollData);
            return returningValue;
        }
        
        /// <summary>
        /// This mirrors GetEnrollData with the same ref int argument. Because the argument is by
        /// reference, the control may also change the caller's variable while storing it.
        /// </summary>
        public virtual bool SetEnrollData(int dwMachineNumber, int dwEnrollNumber, ref int dwEnrollData)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("SetEnrollData", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            bool returningValue = this.ocx.SetEnrollData(dwMachineNumber, dwEnrollNumber, ref dwEnrollData);
            return returningValue;
        }
        
        /// <summary>
        /// The user information comes back through the ref int. The call's result is the control's
        /// bool, forwarded without change.
        /// </summary>
        public virtual bool GetUserInfo(int dwMachineNumber, int dwEnrollNumber, ref int dwUserInfo)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("GetUserInfo", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            bool returningValue = this.ocx.GetUserInfo(dwMachineNumber, dwEnrollNumber, ref dwUserInfo);
            return returningValue;
        }
        
        /// <summary>
        /// This is the setter paired with GetUserInfo and uses the same argument shape, including
        /// the by-reference value.
        /// </summary>
        public virtual bool SetUserInfo(int dwMachineNumber, int dwEnrollNumber, ref int dwUserInfo)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("SetUserInfo", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            bool returningValue = this.ocx.SetUserInfo(dwMachineNumber, dwEnrollNumber, ref dwUserInfo);
            return returningValue;
        }
        
        /// <summary>
        /// One enrol number is sent for deletion. The wrapper does not check that it exists, and
        /// the control's bool result is returned as is.
        /// </summary>
        public virtual bool DeleteEnrollData(int dwMachineNumber, int dwEnrollNumber)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("DeleteEnrollData", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            bool returningValue = this.ocx.DeleteEnrollData(dwMachineNumber, dwEnrollNumber);
            return returningValue;
        }
        
        /// <summary>
        /// Only the machine number is sent. The wrapper adds no confirmation step before
        /// forwarding.
        /// </summary>
        public virtual bool EmptyEnrollData(int dwMachineNumber)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("EmptyEnrollData", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            bool returningValue = this.ocx.EmptyEnrollData(dwMachineNumber);
            return returningValue;
        }
        
        /// <summary>
        /// ReadAllUserID and GetAllUserID are separate forwards. The wrapper keeps no state between
        /// them, so any read-then-iterate sequence depends entirely on the control.
        /// </summary>
        public virtual bool ReadAllUserID(int dwMachineNumber)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("ReadAllUserID", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            bool returningValue = this.ocx.ReadAllUserID(dwMachineNumber);
            return returningValue;
        }
        
        /// <summary>
        /// Both ref ints receive values from the control on each call. The bool result is the only
        /// signal the wrapper passes back about whether a value was produced.
        /// </summary>
        public virtual bool GetAllUserID(int dwMachineNumber, ref int dwEnrollNumber, ref int dwEnrollData)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("GetAllUserID", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            bool returningValue = this.ocx.GetAllUserID(dwMachineNumber, ref dwEnrollNumber, ref dwEnrollData);
            return returningValue;
        }
        
        /// <summary>
        /// The privilege value is forwarded as a plain int, and the wrapper applies no mapping or
        /// range check to it.
        /// </summary>
        public virtual bool ModifyPrivilege(int dwMachineNumber, int dwEnrollNumber, int dwMachinePrivilege)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("ModifyPrivilege", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            bool returningValue = this.ocx.ModifyPrivilege(dwMachineNumber, dwEnrollNumber, dwMachinePrivilege);
            return returningValue;
        }
        
        /// <summary>
        /// This is one member of the super-log family: Read, Get, DeleteRead, StartRead and Empty.
        /// Each member is an independent forward, and this class holds no cursor or buffer between
        /// them.
        /// </summary>
        public virtual bool ReadSuperLogData(int dwMachineNumber)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("ReadSuperLogData", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            bool returningValue = this.ocx.ReadSuperLogData(dwMachineNumber);
            return returningValue;
        }
        
        /// <summary>
        /// All eleven values after the machine number are ref ints filled in by the control. The
        /// caller must pass a separate variable for each, since the wrapper writes nothing itself.
        /// </summary>
        public virtual bool GetSuperLogData(int dwMachineNumber, ref int dwEnrollNumber, ref int dwDevice, ref int dwManipulation, ref int dwYear, ref int dwMonth, ref int dwDay, ref int dwHour, ref int dwMinute, ref int dwSecond, ref int dwLumiScore)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("GetSuperLogData", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            bool returningValue = this.ocx.GetSuperLogData(dwMachineNumber, ref dwEnrollNumber, ref dwDevice, ref dwManipulation, ref dwYear, ref dwMonth, ref dwDay, ref dwHour, ref dwMinute, ref dwSecond, ref dwLumiScore);
            return returningValue;
        }
        
        /// <summary>
        /// This forwards the machine number alone; the wrapper keeps no record of what was read
        /// earlier.
        /// </summary>
        public virtual bool DeleteReadSuperLogData(int dwMachineNumber)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("DeleteReadSuperLogData", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            bool returningValue = this.ocx.DeleteReadSuperLogData(dwMachineNumber);
            return returningValue;
        }
        
        /// <summary>
        /// This forwards the machine number alone. Any effect on later GetSuperLogData calls comes
        /// from the control, not from state held in this class.
        /// </summary>
        public virtual bool StartReadSuperLogData(int dwMachineNumber)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("StartReadSuperLogData", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            bool returningValue = this.ocx.StartReadSuperLogData(dwMachineNumber);
            return returningValue;
        }
        
        /// <summary>
        /// This forwards the machine number alone, with no confirmation in the wrapper.
        /// </summary>
        public virtual bool EmptySuperLogData(int dwMachineNumber)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("EmptySuperLogData", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            bool returningValue = this.ocx.EmptySuperLogData(dwMachineNumber);
            return returningValue;
        }
        
        /// <summary>
        /// This is one member of the general-log family, which mirrors the super-log methods above:
        /// Read, Get, DeleteRead, StartRead and Empty, each forwarded independently.
        /// </summary>
        public virtual bool ReadGeneralLogData(int dwMachineNumber)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("ReadGeneralLogData", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            bool returningValue = this.ocx.ReadGeneralLogData(dwMachineNumber);
            return returningValue;
        }
        
        /// <summary>
        /// Thirteen ref ints follow the machine number, and the control fills each of them. Passing
        /// the same variable for two parameters would leave it holding whichever value the control
        /// wrote last.
        /// </summary>
        public virtual bool GetGeneralLogData(int dwMachineNumber, ref int dwEnrollNumber, ref int dwGranted, ref int dwMethod, ref int dwDoorMode, ref int dwFunNumber, ref int dwSensor, ref int dwYear, ref int dwMonth, ref int dwDay, ref int dwHour, ref int dwMinute, ref int dwSecond, ref int dwLumiScore)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("GetGeneralLogData", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            bool returningValue = this.ocx.GetGeneralLogData(dwMachineNumber, ref dwEnrollNumber, ref dwGranted, ref dwMethod, ref dwDoorMode, ref dwFunNumber, ref dwSensor, ref dwYear, ref dwMonth, ref dwDay, ref dwHour, ref dwMinute, ref dwSecond, ref dwLumiScore);
            return returningValue;
        }
        
        /// <summary>
        /// This forwards the machine number alone, exactly like its super-log counterpart.
        /// </summary>
        public virtual bool DeleteReadGeneralLogData(int dwMachineNumber)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("DeleteReadGeneralLogData", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            bool returningValue = this.ocx.DeleteReadGeneralLogData(dwMachineNumber);
            return returningValue;
        }
        
        /// <summary>
        /// This forwards the machine number alone, exactly like StartReadSuperLogData.
        /// </summary>
        public virtual bool StartReadGeneralLogData(int dwMachineNumber)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("StartReadGeneralLogData", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            bool returningValue = this.ocx.StartReadGeneralLogData(dwMachineNumber);
            return returningValue;
        }
        
        /// <summary>
        /// This forwards the machine number alone; the wrapper adds no safeguard before forwarding.
        /// </summary>
        public virtual bool EmptyGeneralLogData(int dwMachineNumber)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("EmptyGeneralLogData", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            bool returningValue = this.ocx.EmptyGeneralLogData(dwMachineNumber);
            return returningValue;
        }
        
        /// <summary>
        /// This forwards the machine number alone and returns the control's bool unchanged.
        /// </summary>
        public virtual bool ClearKeeperData(int dwMachineNumber)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("ClearKeeperData", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            bool returningValue = this.ocx.ClearKeeperData(dwMachineNumber);
            return returningValue;
        }
        
        /// <summary>
        /// The product code comes back in the by-reference string. Its previous content is passed
        /// in as well, because the argument is ref and not out.
        /// </summary>
        public virtual bool GetProductCode(int dwMachineNumber, ref string lpszProductCode)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("GetProductCode", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            bool returningValue = this.ocx.GetProductCode(dwMachineNumber, ref lpszProductCode);
            return returningValue;
        }
        
        /// <summary>
        /// The serial number comes back in the by-reference string, handled the same way as in
        /// GetProductCode.
        /// </summary>
        public virtual bool GetSerialNumber(int dwMachineNumber, ref string lpszSerialNumber)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("GetSerialNumber", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            bool returningValue = this.ocx.GetSerialNumber(dwMachineNumber, ref lpszSerialNumber);
            return returningValue;
        }
        
        /// <summary>
        /// dwStatus selects which value to query and is passed by value, while dwValue receives the
        /// answer by reference.
        /// </summary>
        public virtual bool GetDeviceStatus(int dwMachineNumber, int dwStatus, ref int dwValue)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("GetDeviceStatus", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            bool returningValue = this.ocx.GetDeviceStatus(dwMachineNumber, dwStatus, ref dwValue);
            return returningValue;
        }
        
        /// <summary>
        /// dwInfo selects the item and dwValue receives it. The setter below passes dwValue by
        /// value instead.
        /// </summary>
        public virtual bool GetDeviceInfo(int dwMachineNumber, int dwInfo, ref int dwValue)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("GetDeviceInfo", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            bool returningValue = this.ocx.GetDeviceInfo(dwMachineNumber, dwInfo, ref dwValue);
            return returningValue;
        }
        
        /// <summary>
        /// Unlike SetDeviceLongInfo, the value here is passed by value, so the control cannot
        /// change the caller's variable.
        /// </summary>
        public virtual bool SetDeviceInfo(int dwMachineNumber, int dwInfo, int dwValue)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("SetDeviceInfo", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            bool returningValue = this.ocx.SetDeviceInfo(dwMachineNumber, dwInfo, dwValue);
            return returningValue;
        }
        
        /// <summary>
        /// This has the same shape as GetDeviceInfo, going through a separate control method.
        /// </summary>
        public virtual bool GetDeviceLongInfo(int dwMachineNumber, int dwInfo, ref int dwValue)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("GetDeviceLongInfo", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            bool returningValue = this.ocx.GetDeviceLongInfo(dwMachineNumber, dwInfo, ref dwValue);
            return returningValue;
        }
        
        /// <summary>
        /// In this setter the value is passed by reference, unlike SetDeviceInfo, so the caller's
        /// variable may be changed by the control.
        /// </summary>
        public virtual bool SetDeviceLongInfo(int dwMachineNumber, int dwInfo, ref int dwValue)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("SetDeviceLongInfo", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            bool returningValue = this.ocx.SetDeviceLongInfo(dwMachineNumber, dwInfo, ref dwValue);
            return returningValue;
        }
        
        /// <summary>
        /// Status and delay both come back through ref ints.
        /// </summary>
        public virtual bool GetDoorStatus(int dwMachineNumber, ref int dwStatus, ref int dwDelay)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("GetDoorStatus", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            bool returningValue = this.ocx.GetDoorStatus(dwMachineNumber, ref dwStatus, ref dwDelay);
            return returningValue;
        }
        
        /// <summary>
        /// Status and delay are passed by value; the wrapper does not validate either of them.
        /// </summary>
        public virtual bool SetDoorStatus(int dwMachineNumber, int dwStatus, int dwDelay)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("SetDoorStatus", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            bool returningValue = this.ocx.SetDoorStatus(dwMachineNumber, dwStatus, dwDelay);
            return returningValue;
        }
        
        /// <summary>
        /// Seven ref ints receive the date, the time and the day of week from the control.
        /// </summary>
        public virtual bool GetDeviceTime(int dwMachineNumber, ref int dwYear, ref int dwMonth, ref int dwDay, ref int dwHour, ref int dwMinute, ref int dwSecond, ref int dwDayOfWeek)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("GetDeviceTime", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            bool returningValue = this.ocx.GetDeviceTime(dwMachineNumber, ref dwYear, ref dwMonth, ref dwDay, ref dwHour, ref dwMinute, ref dwSecond, ref dwDayOfWeek);
            return returningValue;
        }
        
        /// <summary>
        /// Only the machine number is passed, so whatever time value gets applied is chosen inside
        /// the control; the wrapper supplies none.
        /// </summary>
        public virtual bool SetDeviceTime(int dwMachineNumber)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("SetDeviceTime", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            bool returningValue = this.ocx.SetDeviceTime(dwMachineNumber);
            return returningValue;
        }
        
        /// <summary>
        /// This forwards the machine number alone; the wrapper does not ask for confirmation.
        /// </summary>
        public virtual bool PowerOffDevice(int dwMachineNumber)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("PowerOffDevice", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            bool returningValue = this.ocx.PowerOffDevice(dwMachineNumber);
            return returningValue;
        }
        
        /// <summary>
        /// The image path is forwarded as a string by value. The wrapper does not check that the
        /// file exists before the call.
        /// </summary>
        public virtual bool FirmwareUpgrade(int dwMachineNumber, string lpszFirmwareImageFilePath)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("FirmwareUpgrade", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            bool returningValue = this.ocx.FirmwareUpgrade(dwMachineNumber, lpszFirmwareImageFilePath);
            return returningValue;
        }
        
        /// <summary>
        /// This takes no arguments and returns nothing; it only forwards to the control method of
        /// the same name.
        /// </summary>
        public virtual void DotNET()
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("DotNET", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.DotNET();
        }
        
        /// <summary>
        /// The count comes back through the ref int. The index-based methods below take an index
        /// argument, but the wrapper does not check it against this count.
        /// </summary>
        public virtual bool ReadAllEnrollData(int dwMachineNumber, ref int dwEnrollCount)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("ReadAllEnrollData", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            bool returningValue = this.ocx.ReadAllEnrollData(dwMachineNumber, ref dwEnrollCount);
            return returningValue;
        }
        
        /// <summary>
        /// The index is passed by value, and the enrol number and data come back by reference. An
        /// out-of-range index is passed through unchecked.
        /// </summary>
        public virtual bool GetEnrollDataFromIndex(int dwMachineNumber, int dwUserInfoIndex, ref int dwEnrollNumber, ref int dwEnrollData)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("GetEnrollDataFromIndex", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            bool returningValue = this.ocx.GetEnrollDataFromIndex(dwMachineNumber, dwUserInfoIndex, ref dwEnrollNumber, ref dwEnrollData);
            return returningValue;
        }
        
        /// <summary>
        /// The index and enrol number are sent by value and the data by reference. As with the
        /// reader, the wrapper does not bound-check the index.
        /// </summary>
        public virtual bool SetEnrollDataToIndex(int dwMachineNumber, int dwUserInfoIndex, int dwEnrollNumber, ref int dwEnrollData)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("SetEnrollDataToIndex", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            bool returningValue = this.ocx.SetEnrollDataToIndex(dwMachineNumber, dwUserInfoIndex, dwEnrollNumber, ref dwEnrollData);
            return returningValue;
        }
        
        /// <summary>
        /// The count is forwarded as given; the wrapper does not compare it with anything set
        /// through SetEnrollDataToIndex.
        /// </summary>
        public virtual bool WriteAllEnrollData(int dwMachineNumber, int dwEnrollCount)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("WriteAllEnrollData", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            bool returningValue = this.ocx.WriteAllEnrollData(dwMachineNumber, dwEnrollCount);
            return returningValue;
        }
        
        /// <summary>
        /// The name is passed by reference even though it is input, so the caller's string variable
        /// may change if the control writes to it.
        /// </summary>
        public virtual bool SetUserName(int dwMachineNumber, int dwEnrollNumber, ref string lpszName)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("SetUserName", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            bool returningValue = this.ocx.SetUserName(dwMachineNumber, dwEnrollNumber, ref lpszName);
            return returningValue;
        }
        
        /// <summary>
        /// The name comes back in the by-reference string.
        /// </summary>
        public virtual bool GetUserName(int dwMachineNumber, int dwEnrollNumber, ref string lpszName)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("GetUserName", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            bool returningValue = this.ocx.GetUserName(dwMachineNumber, dwEnrollNumber, ref lpszName);
            return returningValue;
        }
        
        /// <summary>
        /// The first argument is a plain string sent by value, and the result comes back in the
        /// by-reference string buffer.
        /// </summary>
        public virtual bool GetMachineIP(string lpszProduct, int dwMachineNumber, ref string lpszIPBuf)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("GetMachineIP", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            bool returningValue = this.ocx.GetMachineIP(lpszProduct, dwMachineNumber, ref lpszIPBuf);
            return returningValue;
        }
        
        /// <summary>
        /// This has the same by-reference string shape as GetUserName, going through a different
        /// control method.
        /// </summary>
        public virtual bool GetUserEID(int dwMachineNumber, int dwEnrollNumber, ref string lpszEID)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("GetUserEID", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            bool returningValue = this.ocx.GetUserEID(dwMachineNumber, dwEnrollNumber, ref lpszEID);
            return returningValue;
        }
        
        /// <summary>
        /// The EID string is passed by reference, so it may be changed by the control even though
        /// this is a setter.
        /// </summary>
        public virtual bool SetUserEID(int dwMachineNumber, int dwEnrollNumber, ref string lpszEID)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("SetUserEID", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            bool returningValue = this.ocx.SetUserEID(dwMachineNumber, dwEnrollNumber, ref lpszEID);
            return returningValue;
        }
        
        /// <summary>
        /// The name, top offset and colour all come back by reference.
        /// </summary>
        public virtual bool GetCompanyName(int dwMachineNumber, ref string lpszCompanyName, ref int dwTopOffset, ref int dwColor)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("GetCompanyName", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            bool returningValue = this.ocx.GetCompanyName(dwMachineNumber, ref lpszCompanyName, ref dwTopOffset, ref dwColor);
            return returningValue;
        }
        
        /// <summary>
        /// Only the name is passed by reference; the offset and colour go by value.
        /// SetCompanyName_Ext adds font arguments on top of these.
        /// </summary>
        public virtual bool SetCompanyName(int dwMachineNumber, ref string lpszCompanyName, int dwTopOffset, int dwColor)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("SetCompanyName", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            bool returningValue = this.ocx.SetCompanyName(dwMachineNumber, ref lpszCompanyName, dwTopOffset, dwColor);
            return returningValue;
        }
        
        /// <summary>
        /// This extends SetCompanyName with a by-reference font face string, a float height and a
        /// flag, all forwarded unchanged.
        /// </summary>
        public virtual bool SetCompanyName_Ext(int dwMachineNumber, ref string lpszCompanyName, int dwTopOffset, int dwColor, ref string lpszFontFace, float dwFontHeight, int dwDecorationFlag)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("SetCompanyName_Ext", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            bool returningValue = this.ocx.SetCompanyName_Ext(dwMachineNumber, ref lpszCompanyName, dwTopOffset, dwColor, ref lpszFontFace, dwFontHeight, dwDecorationFlag);
            return returningValue;
        }
        
        /// <summary>
        /// This returns the control's timeout value directly as an int, with no caching in the
        /// wrapper.
        /// </summary>
        public virtual int GetAckTimeOut()
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("GetAckTimeOut", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            int returningValue = this.ocx.GetAckTimeOut();
            return returningValue;
        }
        
        /// <summary>
        /// The new timeout is forwarded as given. The wrapper keeps no copy, so GetAckTimeOut
        /// always asks the control again.
        /// </summary>
        public virtual void SetAckTimeOut(int nTimeOut)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("SetAckTimeOut", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.SetAckTimeOut(nTimeOut);
        }
        
        /// <summary>
        /// A single ref string serves as both request and response: the caller passes one string
        /// in, and after the call the same variable holds whatever the control wrote back.
        /// </summary>
        public virtual bool GeneralOperationXML(ref string lpszReqNResXML)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("GeneralOperationXML", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            bool returningValue = this.ocx.GeneralOperationXML(ref lpszReqNResXML);
            return returningValue;
        }
        
        /// <summary>
        /// The XML text is passed by reference, so the caller's string may change during parsing.
        /// The tag name is passed by value, and the parsed value is the int return.
        /// </summary>
        public virtual int XML_ParseInt(ref string lpszXML, string lpszTagname)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("XML_ParseInt", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            int returningValue = this.ocx.XML_ParseInt(ref lpszXML, lpszTagname);
            return returningValue;
        }
        
        /// <summary>
        /// Despite the name, this returns a 32-bit int, because that is the type declared on the
        /// control interface being forwarded to.
        /// </summary>
        public virtual int XML_ParseLong(ref string lpszXML, string lpszTagname)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("XML_ParseLong", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            int returningValue = this.ocx.XML_ParseLong(ref lpszXML, lpszTagname);
            return returningValue;
        }
        
        /// <summary>
        /// The parsed value is the bool return. A false result is therefore indistinguishable from
        /// a failed lookup at this layer.
        /// </summary>
        public virtual bool XML_ParseBoolean(ref string lpszXML, string lpszTagname)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("XML_ParseBoolean", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            bool returningValue = this.ocx.XML_ParseBoolean(ref lpszXML, lpszTagname);
            return returningValue;
        }
        
        /// <summary>
        /// Unlike the other parse methods, this one returns success as a bool and delivers the
        /// value through lpszValue by reference.
        /// </summary>
        public virtual bool XML_ParseString(ref string lpszXML, string lpszTagname, ref string lpszValue)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("XML_ParseString", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            bool returningValue = this.ocx.XML_ParseString(ref lpszXML, lpszTagname, ref lpszValue);
            return returningValue;
        }
        
        /// <summary>
        /// Only a single byte is passed by reference, and the length travels separately in dwLen.
        /// The wrapper does not relate dwLen to any buffer size.
        /// </summary>
        public virtual bool XML_ParseBinaryByte(ref string lpszXML, string lpszTagname, ref byte pData, int dwLen)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("XML_ParseBinaryByte", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            bool returningValue = this.ocx.XML_ParseBinaryByte(ref lpszXML, lpszTagname, ref pData, dwLen);
            return returningValue;
        }
        
        /// <summary>
        /// This has the same shape as XML_ParseBinaryByte, using a ushort reference and a length.
        /// </summary>
        public virtual bool XML_ParseBinaryWord(ref string lpszXML, string lpszTagname, ref ushort pData, int dwLen)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("XML_ParseBinaryWord", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            bool returningValue = this.ocx.XML_ParseBinaryWord(ref lpszXML, lpszTagname, ref pData, dwLen);
            return returningValue;
        }
        
        /// <summary>
        /// This has the same shape, using an int reference and a length.
        /// </summary>
        public virtual bool XML_ParseBinaryLong(ref string lpszXML, string lpszTagname, ref int pData, int dwLen)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("XML_ParseBinaryLong", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            bool returningValue = this.ocx.XML_ParseBinaryLong(ref lpszXML, lpszTagname, ref pData, dwLen);
            return returningValue;
        }
        
        /// <summary>
        /// Here the output is a by-reference string plus a length, which the wrapper forwards
        /// without checking.
        /// </summary>
        public virtual bool XML_ParseBinaryUnicode(ref string lpszXML, string lpszTagname, ref string pData, int dwLen)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("XML_ParseBinaryUnicode", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            bool returningValue = this.ocx.XML_ParseBinaryUnicode(ref lpszXML, lpszTagname, ref pData, dwLen);
            return returningValue;
        }
        
        /// <summary>
        /// The XML text is passed by reference so the control can return the extended string, and
        /// the caller must keep using the updated variable.
        /// </summary>
        public virtual bool XML_AddInt(ref string lpszXML, string lpszTagname, int nValue)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("XML_AddInt", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            bool returningValue = this.ocx.XML_AddInt(ref lpszXML, lpszTagname, nValue);
            return returningValue;
        }
        
        /// <summary>
        /// Despite the name, the value is an int, matching the interface; otherwise this behaves
        /// like XML_AddInt.
        /// </summary>
        public virtual bool XML_AddLong(ref string lpszXML, string lpszTagname, int dwValue)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("XML_AddLong", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            bool returningValue = this.ocx.XML_AddLong(ref lpszXML, lpszTagname, dwValue);
            return returningValue;
        }
        
        /// <summary>
        /// This uses the same by-reference XML pattern with a bool value.
        /// </summary>
        public virtual bool XML_AddBoolean(ref string lpszXML, string lpszTagname, bool bValue)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("XML_AddBoolean", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            bool returningValue = this.ocx.XML_AddBoolean(ref lpszXML, lpszTagname, bValue);
            return returningValue;
        }
        
        /// <summary>
        /// The value string is passed by value, and only the XML text comes back changed.
        /// </summary>
        public virtual bool XML_AddString(ref string lpszXML, string lpszTagname, string lpszValue)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("XML_AddString", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            bool returningValue = this.ocx.XML_AddString(ref lpszXML, lpszTagname, lpszValue);
            return returningValue;
        }
        
        /// <summary>
        /// A single byte reference plus a length is forwarded, with no buffer check in the wrapper.
        /// </summary>
        public virtual bool XML_AddBinaryByte(ref string lpszXML, string lpszTagname, ref byte dwData, int dwLen)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("XML_AddBinaryByte", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            bool returningValue = this.ocx.XML_AddBinaryByte(ref lpszXML, lpszTagname, ref dwData, dwLen);
            return returningValue;
        }
        
        /// <summary>
        /// This is the ushort counterpart of XML_AddBinaryByte.
        /// </summary>
        public virtual bool XML_AddBinaryWord(ref string lpszXML, string lpszTagname, ref ushort dwData, int dwLen)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("XML_AddBinaryWord", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            bool returningValue = this.ocx.XML_AddBinaryWord(ref lpszXML, lpszTagname, ref dwData, dwLen);
            return returningValue;
        }
        
        /// <summary>
        /// This is the int counterpart of XML_AddBinaryByte.
        /// </summary>
        public virtual bool XML_AddBinaryLong(ref string lpszXML, string lpszTagname, ref int dwData, int dwLen)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("XML_AddBinaryLong", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            bool returningValue = this.ocx.XML_AddBinaryLong(ref lpszXML, lpszTagname, ref dwData, dwLen);
            return returningValue;
        }
        
        /// <summary>
        /// Unlike the other binary add methods, this takes no length argument; the data string is
        /// passed by reference.
        /// </summary>
        public virtual bool XML_AddBinaryUnicode(ref string lpszXML, string lpszTagname, ref string lpszData)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("XML_AddBinaryUnicode", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            bool returningValue = this.ocx.XML_AddBinaryUnicode(ref lpszXML, lpszTagname, ref lpszData);
            return returningValue;
        }
        
        /// <summary>
        /// Six by-value time fields select the record. The size and data come back through ref
        /// ints, so dwData is a single int reference, not an array, at this layer.
        /// </summary>
        public virtual bool GetPhotoLogData(int dwMachineNumber, int dwEnrollNumber, int dwYear, int dwMonth, int dwDay, int dwHour, int dwMinute, int dwSeconds, ref int dwSize, ref int dwData)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("GetPhotoLogData", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            bool returningValue = this.ocx.GetPhotoLogData(dwMachineNumber, dwEnrollNumber, dwYear, dwMonth, dwDay, dwHour, dwMinute, dwSeconds, ref dwSize, ref dwData);
            return returningValue;
        }
        
        /// <summary>
        /// Size and data come back by reference, as in GetPhotoLogData.
        /// </summary>
        public virtual bool GetUserPhoto(int dwMachineNumber, int dwEnrollNumber, ref int dwSize, ref int dwData)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("GetUserPhoto", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            bool returningValue = this.ocx.GetUserPhoto(dwMachineNumber, dwEnrollNumber, ref dwSize, ref dwData);
            return returningValue;
        }
        
        /// <summary>
        /// The size is passed by value and the data by reference; the wrapper does not check that
        /// the two agree.
        /// </summary>
        public virtual bool SetUserPhoto(int dwMachineNumber, int dwEnrollNumber, int dwSize, ref int dwData)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("SetUserPhoto", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            bool returningValue = this.ocx.SetUserPhoto(dwMachineNumber, dwEnrollNumber, dwSize, ref dwData);
            return returningValue;
        }
        
        /// <summary>
        /// The wave file path is sent by value. Any error text comes back in lpszErrorMessage by
        /// reference, alongside the bool result.
        /// </summary>
        public virtual bool VoIP_Init(string lpszRingWaveFile, ref string lpszErrorMessage, int dwReserved)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("VoIP_Init", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            bool returningValue = this.ocx.VoIP_Init(lpszRingWaveFile, ref lpszErrorMessage, dwReserved);
            return returningValue;
        }
        
        /// <summary>
        /// The command, parameter and reserved value are all forwarded as plain ints, and nothing
        /// is returned.
        /// </summary>
        public virtual void VoIP_SendCommand(int dwCommand, int dwParam, int dwReserved)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("VoIP_SendCommand", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.VoIP_SendCommand(dwCommand, dwParam, dwReserved);
        }
        
        /// <summary>
        /// This returns the control's status as an int, uninterpreted.
        /// </summary>
        public virtual int VoIP_GetStatus()
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("VoIP_GetStatus", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            int returningValue = this.ocx.VoIP_GetStatus();
            return returningValue;
        }
        
        /// <summary>
        /// A single ref int receives client information, and nothing is returned, so success cannot
        /// be seen here.
        /// </summary>
        public virtual void VoIP_GetClientInfo(ref int dwParams)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("VoIP_GetClientInfo", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.VoIP_GetClientInfo(ref dwParams);
        }
        
        /// <summary>
        /// This returns the image through a ref int, along with a bool result. VoIP_GetImageExt
        /// additionally returns width and height.
        /// </summary>
        public virtual bool VoIP_GetImage(ref int dwImage)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("VoIP_GetImage", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            bool returningValue = this.ocx.VoIP_GetImage(ref dwImage);
            return returningValue;
        }
        
        /// <summary>
        /// This is the counterpart of VoIP_Init. The wrapper does not track whether VoIP_Init
        /// succeeded before forwarding.
        /// </summary>
        public virtual bool VoIP_DeInit(int dwReserved)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("VoIP_DeInit", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            bool returningValue = this.ocx.VoIP_DeInit(dwReserved);
            return returningValue;
        }
        
        /// <summary>
        /// This takes only an address string, not a machine number, and returns the control's int
        /// result.
        /// </summary>
        public virtual int GetDeviceNetworkStatus(string lpszIPAddress)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("GetDeviceNetworkStatus", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            int returningValue = this.ocx.GetDeviceNetworkStatus(lpszIPAddress);
            return returningValue;
        }
        
        /// <summary>
        /// This has the same argument layout as SetCompanyName_Ext, plus a left offset and a
        /// duration value, all forwarded unchanged.
        /// </summary>
        public virtual bool SetNotifyMessage_Ext(int dwMachineNumber, ref string lpszCompanyName, int dwTopOffset, int dwLeftOffset, int dwColor, ref string lpszFontFace, float dwFontHeight, int dwDecorationFlag, int dwSecond)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("SetNotifyMessage_Ext", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            bool returningValue = this.ocx.SetNotifyMessage_Ext(dwMachineNumber, ref lpszCompanyName, dwTopOffset, dwLeftOffset, dwColor, ref lpszFontFace, dwFontHeight, dwDecorationFlag, dwSecond);
            return returningValue;
        }
        
        /// <summary>
        /// The timeout is forwarded as given and the int result is returned. Discovery results may
        /// also arrive through the OnDiscoverDevice event, which is raised only if CreateSink
        /// succeeded.
        /// </summary>
        public virtual int DiscoverDevices(int dwTimeout)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("DiscoverDevices", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            int returningValue = this.ocx.DiscoverDevices(dwTimeout);
            return returningValue;
        }
        
        /// <summary>
        /// This opens the image-enrolment calls. The wrapper records nothing about the session, so
        /// each later call carries its own machine number.
        /// </summary>
        public virtual bool EnrollImageStart(int dwMachineNumber, int dwEnrollNumber, int dwFpNumber)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("EnrollImageStart", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            bool returningValue = this.ocx.EnrollImageStart(dwMachineNumber, dwEnrollNumber, dwFpNumber);
            return returningValue;
        }
        
        /// <summary>
        /// This is the step-numbered call that takes a file path.
        /// </summary>
        public virtual bool EnrollImageNth(int dwMachineNumber, int nStep, string lpszImageFilePath)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("EnrollImageNth", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            bool returningValue = this.ocx.EnrollImageNth(dwMachineNumber, nStep, lpszImageFilePath);
            return returningValue;
        }
        
        /// <summary>
        /// This takes a step number and a by-reference int in place of a file path.
        /// </summary>
        public virtual bool EnrollImageNthLE(int dwMachineNumber, int nStep, ref int dwData)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("EnrollImageNthLE", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            bool returningValue = this.ocx.EnrollImageNthLE(dwMachineNumber, nStep, ref dwData);
            return returningValue;
        }
        
        /// <summary>
        /// The base class calls this after the control is attached. The sink must be created before
        /// the connection point cookie, because the cookie registers that sink for the events
        /// interface type. Any exception is absorbed, which leaves the events unconnected without
        /// any error reaching the caller.
        /// </summary>
        protected override void CreateSink()
        {
            try
            {
                this.eventMulticaster = new AxSFC3KPCEventMulticaster(this);
                // This relies on ocx having been set by AttachInterfaces. If it was not, the
                // exception is absorbed and the cookie stays null.
                this.cookie = new AxHost.ConnectionPointCookie(this.ocx, this.eventMulticaster, typeof(SFC3KPCLib._DSFC3KPCEvents));
            }
            catch (System.Exception )
            {
            }
        }
        
        /// <summary>
        /// The base class calls this to stop receiving events. With a null cookie, the call inside
        /// the try throws and the empty catch absorbs it, so detaching never fails outward.
        /// </summary>
        protected override void DetachSink()
        {
            try
            {
                this.cookie.Disconnect();
            }
            catch (System.Exception )
            {
            }
        }
        
        /// <summary>
        /// The base class calls this once the underlying control exists. If the cast fails, the
        /// exception is absorbed and ocx stays null, so every wrapper method then throws
        /// InvalidActiveXStateException.
        /// </summary>
        protected override void AttachInterfaces()
        {
            try
            {
                // The cast fixes the interface that all forwarding calls use; GetOcx returns the
                // underlying control as an object.
                this.ocx = ((SFC3KPCLib._DSFC3KPC)(this.GetOcx()));
            }
            catch (System.Exception )
            {
            }
        }
        
        /// <summary>
        /// With no subscribers this does nothing. Otherwise it passes the original sender and
        /// arguments straight through to the event.
        /// </summary>
        internal void RaiseOnProgressing(object sender, _DSFC3KPCEvents_ProgressingEvent e)
        {
            if ((this.Progressing != null))
            {
                this.Progressing(sender, e);
            }
        }
        
        /// <summary>
        /// This uses the same subscriber check as RaiseOnProgressing and delivers the VoIP message
        /// event unchanged.
        /// </summary>
        internal void RaiseOnOnVoipMessage(object sender, _DSFC3KPCEvents_OnVoipMessageEvent e)
        {
            if ((this.OnVoipMessage != null))
            {
                this.OnVoipMessage(sender, e);
            }
        }
        
        /// <summary>
        /// This uses the same subscriber check and delivers the discovery event unchanged to
        /// subscribers.
        /// </summary>
        internal void RaiseOnOnDiscoverDevice(object sender, _DSFC3KPCEvents_OnDiscoverDeviceEvent e)
        {
            if ((this.OnDiscoverDevice != null))
            {
                this.OnDiscoverDevice(sender, e);
            }
        }
    }
}
