''' <summary>
''' Writes each communication message as one line to a daily text log beside the program, then
''' queues the same row in a shared list for database storage; any failure in the file write skips
''' the queue step and is swallowed, so logging never throws to its callers.
''' </summary>
Module modCommLog

    ''' <summary>
    ''' Each entry is a string array of date, address label and message; adds lock SyncRoot.
    ''' </summary>
    Public arCommLog As New ArrayList
    Public Sub SaveCommLog(ByVal strIP As String, ByVal strMsg As String)

        Dim dMonitoringDate As String = Format(Today, "yyyy-MM-dd")
        ' The file name carries today's date, so logging rolls to a new file each day.
        Dim sFilePath As String = Application.StartupPath & "\" & dMonitoringDate & " CommLog.txt"
        Dim dTime As DateTime = DateTime.Now()

        Try
            If Not System.IO.File.Exists(sFilePath) Then
                Dim myFile As System.IO.FileStream = New System.IO.FileStream(sFilePath, System.IO.FileMode.CreateNew)
                myFile.Close()
            End If

            ' Single and double quotes are removed before the message is written or queued.
            strMsg = Replace(strMsg, "'", "")
            strMsg = Replace(strMsg, Chr(34), "")

            ' "Using" lets the system take care of closing the stream.
            Using sw As System.IO.StreamWriter = System.IO.File.AppendText(sFilePath)
                sw.WriteLine(String.Format("{0}   {1}   {2}", dTime, strIP, strMsg))
                ' Update the underlying file even if the writer is not
                ' closed.
                sw.Flush()
                sw.Close()
            End Using

            SaveCommLogToDB(CStr(dTime), strIP, strMsg)

        Catch ex As Exception

        End Try
    End Sub
    Public Sub SaveCommLogToDB(ByVal strDate As String, ByVal strIP As String, ByVal strMsg As String)

        SyncLock arCommLog.SyncRoot
            arCommLog.Add(New String() {strDate, strIP, strMsg})
        End SyncLock

    End Sub
End Module
