''' <summary>
''' Starts and ends the UC fingerprint comm server, GalraLia.exe, which serves the readers of the UC
''' fingerprint model (the model named by the caller).
''' </summary>
Public Module CommunicationFunctionsFingerprintUC

    Private Const COMM_FINGERPRINT_UC_MODULE As String = "GalraLia"

    Public Sub KillCommModule_FingerprintUC()
        For Each p As Diagnostics.Process In Diagnostics.Process.GetProcessesByName(COMM_FINGERPRINT_UC_MODULE)
            Try
                p.Kill()
                p.Close()
            Catch ex As Exception
            End Try
        Next
    End Sub

    ''' <summary>
    ''' Starts the server when an enabled reader has this fingerprint model and the server isn't running yet.
    ''' </summary>
    Public Sub CheckAndLoadFingerprintCommServerUC(ByVal strFingerprintModel As String)
        Dim cmd As New OleDbCommand("SELECT COUNT(*) FROM System_Device_Reader_Fingerprint WHERE ReaderEnable = N'1' AND FingerprintModel = ?", gDatabaseConnection)
        cmd.Parameters.AddWithValue("@FingerprintModel", strFingerprintModel)
        Try
            If CInt(cmd.ExecuteScalar()) = 0 Then Exit Sub
            If Diagnostics.Process.GetProcessesByName(COMM_FINGERPRINT_UC_MODULE).Length > 0 Then Exit Sub

            Dim psi As New Diagnostics.ProcessStartInfo(Application.StartupPath & "/" & COMM_FINGERPRINT_UC_MODULE & ".exe")
            psi.WorkingDirectory = Application.StartupPath
            Diagnostics.Process.Start(psi)
        Catch ex As Exception
            Console.Error.WriteLine("CheckAndLoadFingerprintCommServerUC: " & ex.Message)
        End Try
    End Sub

End Module
