' Stands in for the outside fingerprint enrolment programs the TSG fingerprint form starts, each with a USB scanner
' that isn't here: FPS-200.exe <enroll number>, LumidigmScanner.exe (reads LumidigmDeviceEnrollInfo.dat) and
' ZENMELINFingerprintEnrollmentTSG.exe <id> <password> <enroll number>; one program under three names, its own
' name says which. The fingers it scans are the templates given in the environment variable FINGERPRINT_SCANS
' (base64, comma separated, first finger first); with none it writes nothing. It writes the files the form reads
' back: FingerTemplete\<8-digit enroll number>.dat and FingerTemplete1\... (FPS-200, the two fingers' bytes),
' LumidigmTemplates\<enroll number>.dat (the first finger, three decimal digits a byte). The form reads nothing
' back from the third, which enrols on its own: it scans and ends.
Module Program

    Sub Main(ByVal args As String())
        Dim scans As New List(Of Byte())
        For Each s As String In If(Environment.GetEnvironmentVariable("FINGERPRINT_SCANS"), "").Split(New Char() {","c}, StringSplitOptions.RemoveEmptyEntries)
            scans.Add(Convert.FromBase64String(s))
        Next
        ' The form starts it as <folder>\<name>.exe, which a Unix path reads as one name.
        Dim program As String = Path.GetFullPath(Environment.GetCommandLineArgs()(0).Replace("\"c, "/"c))
        Dim folder As String = Path.GetDirectoryName(program)
        Select Case Path.GetFileNameWithoutExtension(program)
            Case "FPS-200"
                Dim name As String = Strings.Right("00000000" & args(0), 8) & ".dat"
                For i As Integer = 0 To Math.Min(2, scans.Count) - 1
                    Dim dir As String = Path.Combine(folder, If(i = 0, "FingerTemplete", "FingerTemplete1"))
                    Directory.CreateDirectory(dir)
                    File.WriteAllBytes(Path.Combine(dir, name), scans(i))
                Next
            Case "LumidigmScanner"
                Dim enrollNo As String = File.ReadAllLines(Path.Combine(folder, "LumidigmDeviceEnrollInfo.dat"))(0).Split("|"c)(0)
                If scans.Count = 0 Then Return
                Dim dir As String = Path.Combine(folder, "LumidigmTemplates")
                Directory.CreateDirectory(dir)
                File.WriteAllText(Path.Combine(dir, enrollNo & ".dat"), String.Concat(scans(0).Select(Function(b) b.ToString("000"))))
        End Select
    End Sub

End Module
