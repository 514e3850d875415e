' Appends a timestamped line to a daily text file named by log type in the Logs folder beside the
' executable, then deletes that type's files from 55 to 61 days back. A failure while writing
' skips the deletion.
Imports System
Imports System.IO
Public Module modUploadLog
    'Record log for each process when doing by triggered event
    Public Sub MakeUploadLog(ByVal paType As String, ByVal paLog As String)
        Dim strDate As String = Format(Today, "yyyy-MM-dd")
        Dim sFilePathName As String = Application.StartupPath() & "\Logs\" & paType & "-" & strDate & ".txt"
        Dim localTime As DateTime = Date.Now

        Try
            ' MkDir raises an error once the folder exists, so the empty Catch lets later calls
            ' carry on.
            MkDir(Application.StartupPath & "\Logs")
        Catch
        End Try
        Try
            If (Not File.Exists(sFilePathName)) Then
                ' Create a file to write to.
                Dim fcreate As FileStream = New FileStream(sFilePathName, FileMode.CreateNew)
                fcreate.Close()
            End If

            paLog = Replace(paLog, "'", "")
            paLog = Replace(paLog, Chr(34), "")
            Using logWriter As StreamWriter = File.AppendText(sFilePathName)
                logWriter.WriteLine(String.Format("{0}   {1}  ", localTime, paLog))
                logWriter.Flush()
                logWriter.Close()
            End Using


        Catch ex As Exception
            Return
        End Try
        Try
            For i As Integer = 0 To 6
                ' For i from 0 to 6 the offset runs from -61 to -55, so seven dated files are
                ' targeted, and File.Delete passes over names that do not exist.
                strDate = Format(Now.AddDays(-61 + i), "yyyy-MM-dd")
                sFilePathName = Application.StartupPath() & "\Logs\" & paType & "-" & strDate & ".txt"
                File.Delete(sFilePathName)
            Next
        Catch
        End Try
    End Sub
End Module
