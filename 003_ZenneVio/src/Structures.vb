Imports System.Runtime.InteropServices

''' <summary>
''' This structure Represents card type to be used
''' </summary>
<StructLayoutAttribute(LayoutKind.Sequential, Pack:=1)> _
Public Structure BS1CardConfig
    ''' <summary>
    ''' Sequential with Pack:=1 places fields back to back with no padding, so field order and
    ''' each SizeConst fix the byte layout. ByValArray fields must hold exactly SizeConst
    ''' elements when marshalled.
    ''' </summary>
    Public magicNo As UInt32
    ''' <summary>
    ''' Disable Card or Template to be used and 1-Enable(Use card or template for access),0-Disable(Ignore card or template for access
    ''' </summary>
    Public disabled As UInt32
    ''' <summary>
    ''' 1-Use only card CSN data for authentication else use template data
    ''' </summary>
    Public useCSNOnly As UInt32
    ''' <summary>
    ''' 0-Ignore duress levels during access and this option was introduced for compatibility with old BioEntry workstation
    ''' </summary>
    Public bioentryCompatible As UInt32
    ''' <summary>
    ''' Use Primary or secondary key for authentication of card
    ''' </summary>
    Public useSecondaryKey As UInt32
    ''' <summary>
    ''' Reserve for future
    ''' </summary>
    Public reserved1 As UInt32
    ''' <summary>
    ''' Primary Key
    ''' </summary>
    <MarshalAsAttribute(UnmanagedType.ByValArray, SizeConst:=6)> _
    Public primaryKey As Byte()
    ''' <summary>
    ''' The 2 reserved bytes extend each 6-byte key to 8.
    ''' </summary>
    <MarshalAsAttribute(UnmanagedType.ByValArray, SizeConst:=2)> _
    Public reserved2 As Byte()
    ''' <summary>
    ''' Secondary Key
    ''' </summary>
    <MarshalAsAttribute(UnmanagedType.ByValArray, SizeConst:=6)> _
    Public secondaryKey As Byte()
    <MarshalAsAttribute(UnmanagedType.ByValArray, SizeConst:=2)> _
    Public reserved3 As Byte()
    Public cisIndex As UInt32
    Public numOfTemplate As UInt32
    Public templateSize As UInt32
    ''' <summary>
    ''' Access Level template
    ''' </summary>
    <MarshalAsAttribute(UnmanagedType.ByValArray, SizeConst:=4)> _
    Public templateStartBlock As UInt32()
    ''' <summary>
    ''' With Pack:=1 the whole structure is 83 bytes: 24 + 16 + 12 + 16 + 15.
    ''' </summary>
    <MarshalAsAttribute(UnmanagedType.ByValArray, SizeConst:=15)> _
    Public reserve4 As Byte()
End Structure

''' <summary>
''' The 3 reserved bytes sit between the two union fields, so their order must stay.
''' </summary>
<StructLayoutAttribute(LayoutKind.Sequential, Pack:=1)> _
Public Structure BS2AccessGroup
    Public id As UInt32
    <MarshalAsAttribute(UnmanagedType.ByValArray, SizeConst:=144)> _
    Public name As Byte()
    Public numOflevelUnion As BS2NumOfLevelUnion
    <MarshalAsAttribute(UnmanagedType.ByValArray, SizeConst:=3)> _
    Public reserved As Byte()
    Public levelUnion As BS2LevelUnion
End Structure

<StructLayoutAttribute(LayoutKind.Sequential, Pack:=1)> _
Public Structure BS2AccessLevel
    Public id As UInteger
    <MarshalAsAttribute(UnmanagedType.ByValArray, SizeConst:=144)> _
    Public name As Byte()
    ''' <summary>
    ''' The 1-byte count plus 3 reserved bytes puts doorSchedules at offset 152: 4 + 144 + 1 +
    ''' 3.
    ''' </summary>
    Public numDoorSchedules As Byte
    <MarshalAsAttribute(UnmanagedType.ByValArray, SizeConst:=3)> _
    Public reserved As Byte()
    ''' <summary>
    ''' Always marshalled as 128 inline entries, whatever numDoorSchedules holds.
    ''' </summary>
    <MarshalAsAttribute(UnmanagedType.ByValArray, SizeConst:=128)> _
    Public doorSchedules As BS2DoorSchedule()
End Structure

''' <summary>
''' This structure represents an access data in card by appending data of old format.
''' </summary>
<StructLayoutAttribute(LayoutKind.Sequential, Pack:=1)> _
Public Structure BS2AccessOnCardData
    ''' <summary>
    ''' 16 UInt16 values take 32 bytes, and the two times take 8 more, giving 40 bytes in all.
    ''' </summary>
    <MarshalAsAttribute(UnmanagedType.ByValArray, SizeConst:=16)> _
    Public accessGroupID As UInt16()
    Public startTime As UInteger
    Public endTime As UInteger
End Structure
