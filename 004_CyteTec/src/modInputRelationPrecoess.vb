Imports CyteTecon.DatabaseHelper

''' <summary>
''' Turns an input event into device-log rows: a lookup of mapped output group codes on the shared
''' gDatabaseConnection drives one insert per code through cmdExcuteReader and cmdExcuteNonQuery.
''' </summary>
Friend Module modInputRelationPrecoess
    ''' <summary>
    ''' Writes one log row for each InputRelationOutputGroupCode mapped to this input and status
    ''' type; no match writes nothing. InputRelationOPTime and Confirmed start empty.
    ''' </summary>
    Friend Sub CheckInputRelationOutputOP(ByVal paSystemWorkID As String, ByVal paDeviceID As String, ByVal paInputID As String, ByVal paInputType As String)
        Dim vlQuery As String = ""
        Dim vlInputRelationsCode As String
        Dim vlDataReader As System.Data.OleDb.OleDbDataReader


        vlQuery = "SELECT InputRelationOutputGroupCode FROM Input_Relation_Output_Group_Code"
        ' Doubling each single quote keeps every parameter inside its N'' literal; all four
        ' columns must match exactly for a row to return.
        vlQuery &= " WHERE SystemWorkID = N'" & Replace(paSystemWorkID, "'", "''") & "' AND DeviceID = N'" & Replace(paDeviceID, "'", "''") & "' AND InputID = N'" & Replace(paInputID, "'", "''") & "' AND InputStatusType = N'" & Replace(paInputType, "'", "''") & "'"

        ' With the connection closed, the event is dropped without logging.
        If gDatabaseConnection.State = ConnectionState.Closed Then
            Exit Sub
        End If
        ' The reader stays open while each insert in the loop runs on the same connection.
        vlDataReader = cmdExcuteReader(vlQuery)

        If vlDataReader.HasRows = True Then
            While vlDataReader.Read() = True
                vlInputRelationsCode = vlDataReader.Item("InputRelationOutputGroupCode").ToString()

                vlQuery = "INSERT INTO Input_Relation_Output_Device_Log"
                vlQuery &= " (InputRelationCode, InputRelationOPTime, InputRelationDescription, InputRelationDate, InputRelationTime, Confirmed)"
                vlQuery &= " VALUES("
                vlQuery &= "N'" & Replace(vlInputRelationsCode, "'", "''") & "',"
                vlQuery &= "N'',"
                vlQuery &= "N'Input Relation',"
                ' Reading Now once per row makes the date and time fields agree; 14:05:09 formats
                ' as 140509.
                Dim vlNow As Date = Now
                vlQuery &= "N'" & Format(vlNow, "yyyyMMdd") & "',"
                vlQuery &= "N'" & Format(vlNow, "HHmmss") & "',"
                vlQuery = vlQuery & "N'')"

                cmdExcuteNonQuery(vlQuery)
            End While
        End If
        ' Reached whether or not any row matched, so the reader is closed in both cases.
        vlDataReader.Close()
    End Sub
End Module
