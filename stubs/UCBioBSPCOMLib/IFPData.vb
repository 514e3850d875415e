' Stands in for UCBioBSPCOMLib.IFPData: Import adds a finger's samples to a FIR (TextFIR, FIR); Export takes a
' FIR apart into its fingers' samples (TotalFingerCount, the finger IDs, FPSampleData).
Namespace UCBioBSPCOMLib
    Public Class IFPData
        Private ReadOnly bsp As UCBioBSP
        Private templateType As Integer
        Private fingers As New List(Of KeyValuePair(Of Integer, Byte()()))

        Friend Sub New(ByVal bsp As UCBioBSP)
            Me.bsp = bsp
        End Sub

        ''' <summary>Adds a finger's samples; the first finger (IsFirst non-zero) starts a new FIR.</summary>
        Public Sub Import(ByVal IsFirst As Integer, ByVal FingerID As Integer, ByVal Purpose As Integer, ByVal TemplateType As Integer, ByVal Quality As Integer, ByVal SampleData1 As Object, ByVal SampleData2 As Object)
            ' Purpose and Quality are not read. The FIR kept here holds only the finger ID,
            ' template type and samples, whereas the SDK records both values in the FIR it builds.
            If TypeOf SampleData1 IsNot Byte() Then
                bsp.ErrorCode = UCBioBSP.ErrorInvalidFIR
                Return
            End If
            If IsFirst <> 0 Then fingers = New List(Of KeyValuePair(Of Integer, Byte()()))
            Me.templateType = TemplateType
            fingers.Add(New KeyValuePair(Of Integer, Byte()())(FingerID, {DirectCast(SampleData1, Byte()), If(TryCast(SampleData2, Byte()), New Byte() {})}))
            bsp.ErrorCode = 0
        End Sub

        ''' <summary>Takes a text FIR of this template type apart into its fingers.</summary>
        Public Sub Export(ByVal TextFIR As String, ByVal TemplateType As Integer)
            Dim parsedType As Integer
            Dim parsed As List(Of KeyValuePair(Of Integer, Byte()())) = Parse(TextFIR, parsedType)
            If parsed Is Nothing OrElse parsedType <> TemplateType Then
                bsp.ErrorCode = UCBioBSP.ErrorInvalidFIR
                Return
            End If
            templateType = parsedType
            fingers = parsed
            bsp.ErrorCode = 0
        End Sub

        ''' <summary>The fingers of a text FIR, or Nothing when the text is no FIR.</summary>
        Friend Shared Function Parse(ByVal TextFIR As String, ByRef TemplateType As Integer) As List(Of KeyValuePair(Of Integer, Byte()()))
            If TextFIR Is Nothing Then Return Nothing
            Dim parts() As String = TextFIR.Split(";"c)
            If Not parts(0).StartsWith("UCFIR,") OrElse Not Integer.TryParse(parts(0).Substring(6), TemplateType) Then Return Nothing
            Dim parsed As New List(Of KeyValuePair(Of Integer, Byte()()))
            Try
                For Each finger As String In parts.Skip(1)
                    Dim f() As String = finger.Split(":"c)
                    parsed.Add(New KeyValuePair(Of Integer, Byte()())(CInt(f(0)), {Convert.FromBase64String(f(1)), Convert.FromBase64String(f(2))}))
                Next
            Catch ex As Exception
                Return Nothing
            End Try
            Return parsed
        End Function

        Public ReadOnly Property TextFIR As String
            Get
                Return "UCFIR," & templateType & String.Concat(fingers.Select(Function(f) ";" & f.Key & ":" & Convert.ToBase64String(f.Value(0)) & ":" & Convert.ToBase64String(f.Value(1))))
            End Get
        End Property

        Public ReadOnly Property FIR As Object
            Get
                Return Text.Encoding.ASCII.GetBytes(TextFIR)
            End Get
        End Property

        Public ReadOnly Property TotalFingerCount As Integer
            Get
                Return fingers.Count
            End Get
        End Property

        ''' <summary>The finger ID of the finger at this index.</summary>
        Default Public ReadOnly Property FingerID(ByVal index As Integer) As Integer
            Get
                Return fingers(index).Key
            End Get
        End Property

        Public ReadOnly Property FPSampleDataLength(ByVal FingerID As Integer, ByVal SampleIndex As Integer) As Integer
            Get
                Return fingers.First(Function(f) f.Key = FingerID).Value(SampleIndex).Length
            End Get
        End Property

        Public ReadOnly Property FPSampleData(ByVal FingerID As Integer, ByVal SampleIndex As Integer) As Object
            Get
                Return fingers.First(Function(f) f.Key = FingerID).Value(SampleIndex)
            End Get
        End Property
    End Class
End Namespace
