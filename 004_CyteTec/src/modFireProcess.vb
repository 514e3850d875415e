' Logs fire alarm events into Fire_Alarm_Relation_Device_Log. CheckFireDoorOpen finds the alarm
' codes mapped to one system, device, input and status combination and logs each one.
' CheckSystemFireDoorOpen logs the fixed code 255 when any door group uses it. Both return early
' when the shared connection is closed, and they store the date as yyyyMMdd, the time as HHmmss
' and Confirmed as empty text.
Imports CyteTecon.DatabaseHelper

Friend Module modFireProcess
    Friend Sub CheckFireDoorOpen(ByVal paSystemWorkID As String, ByVal paDeviceID As String, ByVal paInputID As String, ByVal paInputType As String)
        Dim vlQuery As String = ""
        Dim vlFireAlarmCode As String
        Dim vlDataReader As System.Data.OleDb.OleDbDataReader


        vlQuery = "SELECT FireAlarmCode FROM Fire_Alarm_Door_Group_Code"
        ' Single quotes in each value are doubled, so O'Neil becomes O''Neil and stays inside its
        ' N'...' literal.
        vlQuery &= " WHERE SystemWorkID = N'" & Replace(paSystemWorkID, "'", "''") & "' AND DeviceID = N'" & Replace(paDeviceID, "'", "''") & "' AND InputID = N'" & Replace(paInputID, "'", "''") & "' AND InputStatusType = N'" & Replace(paInputType, "'", "''") & "'"

        If gDatabaseConnection.State = ConnectionState.Closed Then
            Exit Sub
        End If
        vlDataReader = cmdExcuteReader(vlQuery)

        ' One log row is inserted per matching code row; no match means nothing is logged.
        If vlDataReader.HasRows = True Then
            While vlDataReader.Read() = True
                vlFireAlarmCode = vlDataReader.Item("FireAlarmCode").ToString()

                vlQuery = "INSERT INTO Fire_Alarm_Relation_Device_Log"
                vlQuery &= " (FireAlarmCode, FireAlarmDescription, FireAlarmDate, FireAlarmTime, Confirmed)"
                vlQuery &= " VALUES("
                vlQuery &= "N'" & Replace(vlFireAlarmCode, "'", "''") & "',"
                vlQuery &= "N'Fire Alarm',"
                ' Reading Now once keeps the date and time from the same instant, so a midnight
                ' rollover cannot pair one day's date with the next day's time.
                Dim vlNow As Date = Now
                vlQuery &= "N'" & Format(vlNow, "yyyyMMdd") & "',"
                vlQuery &= "N'" & Format(vlNow, "HHmmss") & "',"
                vlQuery = vlQuery & "N'')"

                cmdExcuteNonQuery(vlQuery)
            End While
        End If
        vlDataReader.Close()
    End Sub
    Friend Sub CheckSystemFireDoorOpen()

        Dim vlQuery As String = ""
        Dim vlDataReader As System.Data.OleDb.OleDbDataReader

        ' The number 255 is concatenated into the literal, giving FireAlarmCode = N'255'.
        vlQuery = "SELECT* FROM Fire_Alarm_Door_Group WHERE FireAlarmCode = N'" & 255 & "'"
        If gDatabaseConnection.State = ConnectionState.Closed Then
            Exit Sub
        End If
        vlDataReader = cmdExcuteReader(vlQuery)
        ' A single row is logged however many groups match.
        If vlDataReader.HasRows = True Then
            vlQuery = "INSERT INTO Fire_Alarm_Relation_Device_Log"
            vlQuery &= " (FireAlarmCode, FireAlarmDescription, FireAlarmDate, FireAlarmTime, Confirmed)"
            vlQuery &= " VALUES("
            vlQuery &= "N'" & 255 & "',"
            vlQuery &= "N'System Fire Alarm',"
            Dim vlNow As Date = Now
            vlQuery &= "N'" & Format(vlNow, "yyyyMMdd") & "',"
            vlQuery &= "N'" & Format(vlNow, "HHmmss") & "',"
            vlQuery = vlQuery & "N'')"

            cmdExcuteNonQuery(vlQuery)
        End If
        vlDataReader.Close()

    End Sub
End Module
