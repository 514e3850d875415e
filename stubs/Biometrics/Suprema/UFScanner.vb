' Stands in for the BioMini USB fingerprint scanner SDK (UFScannerManager, UFScanner): no scanner is attached.
Namespace Suprema
    Public Enum UFS_STATUS
        OK = 0
        [ERROR] = -1
        NO_LICENSE = -101
        NOT_INITIALIZED = -111
        NO_FINGER = -211
    End Enum

    Public Enum UFS_SCANNER_TYPE
        SFR200 = 1001
        SFR300 = 1002
        SFR300_V2 = 1003
        NEXT_READER = 1004
    End Enum

    Public Class UFScannerManagerScannerEventArgs
        Inherits EventArgs

        Public Property SensorOn As Boolean
    End Class

    Public Delegate Sub UFS_SCANNER_PROC(ByVal sender As Object, ByVal e As UFScannerManagerScannerEventArgs)

    Public Class UFScannerManager
        Private initialized As Boolean

        Public Event ScannerEvent As UFS_SCANNER_PROC

        Public Sub New(ByVal owner As Object)
        End Sub

        Public ReadOnly Property Scanners As New List(Of UFScanner)

        Public Function Init() As UFS_STATUS
            initialized = True
            Return UFS_STATUS.OK
        End Function

        Public Function Update() As UFS_STATUS
            Return If(initialized, UFS_STATUS.OK, UFS_STATUS.NOT_INITIALIZED)
        End Function

        Public Function Uninit() As UFS_STATUS
            initialized = False
            Scanners.Clear()
            Return UFS_STATUS.OK
        End Function
    End Class

    Public Class UFScanner
        Public Property ID As String = ""
        Public Property Serial As String = ""
        Public Property ScannerType As UFS_SCANNER_TYPE
        Public Property Timeout As Integer = 5000
        Public Property Brightness As Integer
        Public Property Sensitivity As Integer
        Public Property DetectCore As Boolean
        Public Property nTemplateType As Integer
        Public ReadOnly Property IsFingerOn As Boolean

        Public Function CaptureSingleImage() As UFS_STATUS
            Return UFS_STATUS.NO_FINGER
        End Function

        Public Function Extract(ByVal template As Byte(), ByRef templateSize As Integer, ByRef quality As Integer) As UFS_STATUS
            Return UFS_STATUS.NO_FINGER
        End Function

        Public Sub ClearCaptureImageBuffer()
        End Sub

        Public Sub DrawCaptureImageBuffer(ByVal g As System.Drawing.Graphics, ByVal rect As System.Drawing.Rectangle, ByVal drawCore As Boolean)
        End Sub

        Public Shared Function GetErrorString(ByVal status As UFS_STATUS, ByRef message As String) As UFS_STATUS
            message = status.ToString()
            Return UFS_STATUS.OK
        End Function
    End Class
End Namespace
