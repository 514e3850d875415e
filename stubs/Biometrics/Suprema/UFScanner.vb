' Stands in for the BioMini USB fingerprint scanner SDK (UFScannerManager, UFScanner): one scanner is plugged in once
' the manager is initialised. A capture takes the next finger a test presented (PresentFinger: its template and
' quality); with none, it times out. The finger is lifted as soon as it is captured.
Namespace Suprema
    Public Enum UFS_STATUS
        OK = 0
        [ERROR] = -1
        NO_LICENSE = -101
        NOT_INITIALIZED = -111
        TIMEOUT = -113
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

        ''' <summary>
        ''' In this stub the owner is ignored and ScannerEvent is never raised, unlike the SDK,
        ''' which raises it when a scanner is plugged in or removed.
        ''' </summary>
        Public Sub New(ByVal owner As Object)
        End Sub

        Public ReadOnly Property Scanners As New UFScanners

        Public Function Init() As UFS_STATUS
            initialized = True
            If Scanners.Count = 0 Then Scanners.Add(New UFScanner With {.ID = "0", .Serial = "0", .ScannerType = UFS_SCANNER_TYPE.NEXT_READER})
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

    ''' <summary>The scanners plugged in; an index past them gives Nothing.</summary>
    Public Class UFScanners
        Inherits List(Of UFScanner)

        Default Public Overloads ReadOnly Property Item(ByVal index As Integer) As UFScanner
            Get
                Return If(index >= 0 AndAlso index < Count, MyBase.Item(index), Nothing)
            End Get
        End Property
    End Class

    Public Class UFScanner
        Private Shared ReadOnly fingers As New Queue(Of Tuple(Of Byte(), Integer))
        Private captured As Tuple(Of Byte(), Integer)

        Public Property ID As String = ""
        Public Property Serial As String = ""
        Public Property ScannerType As UFS_SCANNER_TYPE
        Public Property Timeout As Integer = 5000
        Public Property Brightness As Integer
        Public Property Sensitivity As Integer
        Public Property DetectCore As Boolean
        Public Property nTemplateType As Integer
        Public ReadOnly Property IsFingerOn As Boolean

        ''' <summary>Puts a finger on the scanner: the template it gives and its quality (0-100).</summary>
        Public Shared Sub PresentFinger(ByVal template As Byte(), ByVal quality As Integer)
            SyncLock fingers
                fingers.Enqueue(Tuple.Create(template, quality))
            End SyncLock
        End Sub

        Public Function CaptureSingleImage() As UFS_STATUS
            SyncLock fingers
                If fingers.Count = 0 Then Return UFS_STATUS.TIMEOUT
                captured = fingers.Dequeue()
            End SyncLock
            Return UFS_STATUS.OK
        End Function

        Public Function Extract(ByVal template As Byte(), ByRef templateSize As Integer, ByRef quality As Integer) As UFS_STATUS
            If captured Is Nothing Then Return UFS_STATUS.NO_FINGER
            templateSize = Math.Min(captured.Item1.Length, template.Length)
            Array.Copy(captured.Item1, template, templateSize)
            quality = captured.Item2
            Return UFS_STATUS.OK
        End Function

        Public Sub ClearCaptureImageBuffer()
            captured = Nothing
        End Sub

        ''' <summary>
        ''' In this stub the method draws nothing, whereas the SDK paints the captured fingerprint
        ''' image into the rectangle.
        ''' </summary>
        Public Sub DrawCaptureImageBuffer(ByVal g As System.Drawing.Graphics, ByVal rect As System.Drawing.Rectangle, ByVal drawCore As Boolean)
        End Sub

        Public Shared Function GetErrorString(ByVal status As UFS_STATUS, ByRef message As String) As UFS_STATUS
            message = status.ToString()
            Return UFS_STATUS.OK
        End Function
    End Class
End Namespace
