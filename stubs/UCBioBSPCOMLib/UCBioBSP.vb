' Stands in for UCBioBSPCOMLib.UCBioBSP, the UC fingerprint SDK (a COM object): fingerprint templates (FIRs)
' made from finger samples and back (IFPData), matching two FIRs (IMatching) and searching enrolled FIRs
' (IFastSearch). A FIR here is the stand-in's own text: "UCFIR,<template type>" then, for each finger,
' ";<finger ID>:<sample 1>:<sample 2>" (samples in base64). This machine has no fingerprint scanner: the device
' does not open, so nothing is captured or enrolled from it (no OnEnrollEvent, no OnCaptureEvent).
Namespace UCBioBSPCOMLib
    Public Class UCBioBSP

        ' The stand-in's error codes (0: done).
        Friend Const ErrorNoDevice As Integer = &H101       ' no scanner to open
        Friend Const ErrorDeviceNotOpen As Integer = &H102  ' the scanner is not open
        Friend Const ErrorInvalidFIR As Integer = &H201     ' not a FIR, or a FIR of another template type
        Friend Const ErrorNotIdentified As Integer = &H301  ' no enrolled FIR matches

        Public Event OnEnrollEvent(ByVal EventID As Integer)
        Public Event OnCaptureEvent(ByVal Quality As Integer)

        Private _errorCode As Integer

        Public Sub New()
            FPData = New IFPData(Me)
            Device = New IDevice(Me)
            Extraction = New IExtraction(Me)
            FastSearch = New IFastSearch(Me)
            Matching = New IMatching(Me)
        End Sub

        ''' <summary>The result of the last call (0: done).</summary>
        Public Property ErrorCode As Integer
            Get
                Return _errorCode
            End Get
            Friend Set(ByVal value As Integer)
                _errorCode = value
            End Set
        End Property

        Public Property SecurityLevelForVerify As Integer = 5
        Public ReadOnly Property FPData As IFPData
        Public ReadOnly Property Device As IDevice
        Public ReadOnly Property Extraction As IExtraction
        Public ReadOnly Property FastSearch As IFastSearch
        Public ReadOnly Property Matching As IMatching
    End Class
End Namespace
