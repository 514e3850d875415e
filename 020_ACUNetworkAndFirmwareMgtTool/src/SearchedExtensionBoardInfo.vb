''' <summary>
''' Keeps one extension board's details as strings, tagged with a MAC address. The constructor
''' copies its seven arguments into the properties of the same names.
''' </summary>
Public Class SearchedExtensionBoardInfo
    Property MacAddress As String
    Property ExtBoardType As String
    Property ExtBoardIndex As String
    Property ExtBoardAddr As String
    Property ExtBoardBaudRate As String
    Property ExtBoardHWVer As String
    Property ExtBoardFWVer As String

    Sub New(ByVal MacAddress As String, ByVal ExtBoardType As String, ByVal ExtBoardIndex As String, ByVal ExtBoardAddr As String, ByVal ExtBoardBaudRate As String, ByVal ExtBoardHWVer As String, ByVal ExtBoardFWVer As String)
        ' Me. selects the property over the parameter that has the same name.
        Me.MacAddress = MacAddress
        Me.ExtBoardType = ExtBoardType
        Me.ExtBoardIndex = ExtBoardIndex
        Me.ExtBoardAddr = ExtBoardAddr
        Me.ExtBoardBaudRate = ExtBoardBaudRate
        Me.ExtBoardHWVer = ExtBoardHWVer
        Me.ExtBoardFWVer = ExtBoardFWVer
    End Sub
End Class
