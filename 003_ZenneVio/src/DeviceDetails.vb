' Holds the state of one iCAM device connection: its address, login values, SDK device object,
' connection ID, status and user-role values. The form code stores these objects in a dictionary
' keyed by IPAddress, fills in Status and ConnectionID when a connection is mapped, and reads
' DeviceInstance back when a device is selected. Every property is a plain pass-through to its
' backing field, with no checks.
Imports iCAM70003SDKCLib

Public Class DeviceDetails

#Region "Member Variables"

    ''' <summary>
    ''' Written by MapConnectionID; once an entry is in the connection list, its status is only ever
    ''' overwritten there with "Connected".
    ''' </summary>
    Private m_Status As String
    Private m_SecurityID As String
    ''' <summary>
    ''' Matched by FindKeyByValue to turn a connection ID from a device callback back into this
    ''' device's IP key.
    ''' </summary>
    Private m_ConnectionID As Integer
    ''' <summary>
    ''' Copied into the form's o_DeviceControl by SetO_DeviceControl when this device is selected.
    ''' </summary>
    Private m_DeviceInstance As iCAM70003SDKC
    ''' <summary>
    ''' Used as the connection-list key, so it must be set before the object is passed to
    ''' MapConnectionID.
    ''' </summary>
    Private m_IPAddress As String
    Private m_UserName As String
    Private m_Password As String
    Public oConnectionOptions As CONNECTION_OPTIONS
    Private m_UserRoles As String
    Private m_UserRoleID As Integer

#End Region

#Region "Properties"

    Public Property Status() As String
        Get
            Return m_Status
        End Get
        Set(ByVal value As String)
            m_Status = value
        End Set
    End Property
    Public Property SecurityID() As String
        Get
            Return m_SecurityID
        End Get
        Set(ByVal value As String)
            m_SecurityID = value
        End Set
    End Property
    Public Property ConnectionID() As Integer
        Get
            Return m_ConnectionID
        End Get
        Set(ByVal value As Integer)
            m_ConnectionID = value
        End Set
    End Property
    Public Property DeviceInstance() As iCAM70003SDKC
        Get
            Return m_DeviceInstance
        End Get
        Set(ByVal value As iCAM70003SDKC)
            m_DeviceInstance = value
        End Set
    End Property
    Public Property IPAddress() As String
        Get
            Return m_IPAddress
        End Get
        Set(ByVal value As String)
            m_IPAddress = value
        End Set
    End Property
    Public Property UserName() As String
        Get
            Return m_UserName
        End Get
        Set(ByVal value As String)
            m_UserName = value
        End Set
    End Property
    Public Property Password() As String
        Get
            Return m_Password
        End Get
        Set(ByVal value As String)
            m_Password = value
        End Set
    End Property
    Public Property UserRoles() As String
        Get
            Return m_UserRoles
        End Get
        Set(ByVal value As String)
            m_UserRoles = value
        End Set
    End Property
    Public Property UserRoleID() As Integer
        Get
            Return m_UserRoleID
        End Get
        Set(ByVal value As Integer)
            m_UserRoleID = value
        End Set
    End Property

#End Region

End Class
