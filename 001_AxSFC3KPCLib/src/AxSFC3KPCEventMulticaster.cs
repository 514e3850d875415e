/*
 * Relays callbacks from the COM control's _DSFC3KPCEvents interface to the owning AxSFC3KPC. Each
 * callback packs its arguments into the matching event object and calls the parent's Raise method
 * with the parent as sender, so handlers see the wrapper control rather than this sink.
 */
namespace AxSFC3KPCLib
{
    /// <summary>
    /// No class interface is generated, so COM reaches this object only through the implemented
    /// event interface.
    /// </summary>
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    public class AxSFC3KPCEventMulticaster : SFC3KPCLib._DSFC3KPCEvents
    {
        
        /// <summary>
        /// Every callback dereferences this owner, so the constructor must be given a non-null
        /// parent.
        /// </summary>
        private AxSFC3KPC parent;
        
        public AxSFC3KPCEventMulticaster(AxSFC3KPC parent)
        {
            this.parent = parent;
        }
        
        public virtual void Progressing(short actionType, short percent, int enrollNumber)
        {
            _DSFC3KPCEvents_ProgressingEvent e = new _DSFC3KPCEvents_ProgressingEvent(actionType, percent, enrollNumber);
            this.parent.RaiseOnProgressing(parent, e);
        }
        
        public virtual void OnVoipMessage(int dwMessageType, int dwParam1, int dwParam2)
        {
            _DSFC3KPCEvents_OnVoipMessageEvent e = new _DSFC3KPCEvents_OnVoipMessageEvent(dwMessageType, dwParam1, dwParam2);
            this.parent.RaiseOnOnVoipMessage(parent, e);
        }
        
        public virtual void OnDiscoverDevice(int dwID, int dwIP, int dwPort, int dwPassWord, int dwPcbType, int dwPcbRev, int dwReserved)
        {
            _DSFC3KPCEvents_OnDiscoverDeviceEvent e = new _DSFC3KPCEvents_OnDiscoverDeviceEvent(dwID, dwIP, dwPort, dwPassWord, dwPcbType, dwPcbRev, dwReserved);
            this.parent.RaiseOnOnDiscoverDevice(parent, e);
        }
    }
}
