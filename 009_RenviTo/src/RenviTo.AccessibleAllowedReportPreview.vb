Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Native
Imports CyteTecon

Partial Public Class RenviTo
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' This method builds and shows one of two master-detail reports. In the first, each card is
    ''' listed with the doors it may open. In the second, each door is listed with the cardholders
    ''' allowed through it. Each report runs two ten-part UNION queries, one per access-right slot,
    ''' and links the results in a DataSet relation.
    ''' </summary>
    Private Sub PreviewAccessibleAllowedReport()
        ' True only when the first cardholder entry, which stands for every cardholder, is
        ' checked. In that case the name group is skipped even if other entries are checked as
        ' well, so checking item 0 together with A and B still reports everyone.
        Dim bIsCardHolderPickedAll As Boolean
        ' Assigned only inside the CheckedItemsCount guard, so it keeps its default False unless
        ' the checklist has a check. The cardholder array and the OR group of names are built only
        ' when this flag is True and bIsCardHolderPickedAll is False.
        Dim bIsCardHolderPicked As Boolean
        ' This is the door version of the "all" flag. When it is True, the DoorName group is left
        ' out of the object fragment, and every door that passes the area and floor filters is
        ' reported.
        Dim bIsDoorPickedAll As Boolean
        ' True when at least one door entry is checked. It is read with bIsDoorPickedAll both when
        ' iDoorPickedList is filled and when the DoorName group is written, so the two steps agree
        ' on whether a door list exists.
        Dim bIsDoorPicked As Boolean
        ' Chooses the query branch below. When it is False, control goes to the door-first Else
        ' branch.
        Dim bIsReportObjectAccessImd As Boolean
        ' Set when the second report option is chosen. The branch choice itself rests on
        ' bIsReportObjectAccessImd alone.
        Dim bIsReportSubjectAccessImd As Boolean
        ' Holds checklist positions of the picked cardholders, not their names. The names are read
        ' back from the checklist items when the SQL group is written, so the checklist must not
        ' change between the two steps.
        Dim iCardHolderPickedList() As Integer
        ' Door positions picked in the door checklist, filled the same way. They are read back
        ' through Items(position).ToString to produce the DoorName conditions.
        Dim iDoorPickedList() As Integer
        ' Total row count shown in the progress caption. It is captured once before the expansion
        ' loop, so the caption reads "i of n" with a fixed n.
        Dim iRowCount As Integer

        ' Short alias for whichever view is being configured. Each block assigns it, edits the
        ' columns, then sets it back to Nothing before the matching EndUpdate.
        Dim gridView As DevExpress.XtraGrid.Views.Grid.GridView

        ' A new DataSet on each call means Relations.Add can reuse the names DoorList and
        ' CardHolderList without a duplicate-name error from an earlier run.
        Dim dataSetReport As DataSet = New DataSet
        ' This first table is replaced by the one cmdGetDataTable returns in either branch, so
        ' only the returned table is ever added to the DataSet.
        Dim dataTableHeader As DataTable = New DataTable
        ' Replaced in the same way by the returned detail table. That table becomes Tables(1), the
        ' child side of the relation.
        Dim dataTableDetail As DataTable = New DataTable
        ' The same string is reused for the header query and then for the detail query. Each query
        ' is run before the string is reset.
        Dim strSQLString As String = ""
        ' " WHERE 1=1" opens every WHERE clause in the method, both inside the parts and on the
        ' outer queries, so that the fragments can be appended in any order.
        Dim strSQLString_Header_Subject As String = ""
        ' Person-level conditions collect here. They are applied only to the outer derived-table
        ' queries, never inside the parts.
        Dim strSQLString_Header As String = ""
        ' Card-level conditions collect here. They are appended inside every part that joins card
        ' data.
        Dim strSQLString_Subject_Detail As String = ""
        ' Door-level conditions collect here. They are appended inside every part of both reports,
        ' including the door-first header.
        Dim strSQLString_Object_Detail As String = ""
        ' Receives AccessibleDoors or AllowedCardHolders according to the option index, and stays
        ' empty when neither index matches.
        Dim strReportName As String = ""
        ' The one-element arrays keep both lists from being Nothing. They are read only when their
        ' picked flag is set, after the ReDim to the real size.
        ReDim iCardHolderPickedList(0)
        ' Both ReDims give one-element arrays that hold 0. The filter code walks these arrays only
        ' under the same picked-but-not-all test that resizes them, so the stray 0 never becomes a
        ' condition.
        ReDim iDoorPickedList(0)

        ' The wait cursor is set before any query runs. It is reset only at the end of the method.
        Cursor.Current = Cursors.WaitCursor
        ' The wait dialog is created before the Try so the Finally can always dispose it.
        Dim fWaitForm As New DevExpress.Utils.WaitDialogForm(msg0902, msg0901)
        ' Reading the form controls, both queries, the relation and every grid call run inside
        ' this Try. There is no Catch, so a failure reaches the caller after the Finally has run.
        Try
            ' Both grids are unbound first. If a later query or the relation throws, neither grid
            ' is left showing rows from an earlier run.
            grdAccessibleDoorReport.DataSource = Nothing
            ' The door-first grid is cleared too, even when the card-first report is about to run,
            ' so switching options never leaves old rows in the hidden grid.
            grdAllowedCardHolderReport.DataSource = Nothing
            ' Index 0 selects the card-first report. Any other index, including -1, leaves
            ' bIsReportObjectAccessImd False, and the door-first Else branch runs.
            If rgpAAReportOption.SelectedIndex = 0 Then
                ' Only this flag steers the large If below. Setting it True sends control into the
                ' card-first branch.
                bIsReportObjectAccessImd = True
                strReportName = "AccessibleDoors"
            End If
            ' This is a separate If, not an ElseIf. SelectedIndex holds one value, so at most one
            ' of the two blocks takes effect.
            If rgpAAReportOption.SelectedIndex = 1 Then
                bIsReportSubjectAccessImd = True
                strReportName = "AllowedCardHolders"
            End If
            ' Items(0) on the next line is safe here because at least one item is checked, so the
            ' list is not empty. With nothing checked, both flags stay False.
            If clbAAReportCardHolderList.CheckedItemsCount <> 0 Then
                ' IIf returns Object, which is converted to Boolean on assignment. IIf evaluates
                ' both arms, but both arms are constants, so that has no side effect here.
                bIsCardHolderPickedAll = IIf(clbAAReportCardHolderList.Items(0).CheckState = CheckState.Checked, True, False)
                ' The checked count is already known to be non-zero here, so this flag is always
                ' True inside this block.
                bIsCardHolderPicked = IIf(clbAAReportCardHolderList.CheckedItemsCount <> 0, True, False)
                ' Item 0 of each checked list acts as "all". When it is checked, or when nothing
                ' is checked, no name list is built and no name filter is applied.
                If bIsCardHolderPickedAll = False And bIsCardHolderPicked = True Then
                    ' When item 0 is unchecked, CheckedItemsCount counts only real picks, so the
                    ' array fits exactly. Example: with items [All, A, B, C] and B and C checked,
                    ' the count is 2 and the array holds {2, 3}.
                    ReDim iCardHolderPickedList(clbAAReportCardHolderList.CheckedItemsCount - 1)
                    ' Write position in iCardHolderPickedList. It moves forward only on checked
                    ' items, so after the loop it equals the array length.
                    Dim iArrIndex As Integer = 0
                    ' The loop starts at 1 to skip the "all" item. The stored indices are list
                    ' positions that are read back at 112.
                    For i As Integer = 1 To clbAAReportCardHolderList.ItemCount - 1
                        ' Each item from position 1 upward is tested for the Checked state. An
                        ' item in any other state is passed over and gets no slot in the array.
                        If clbAAReportCardHolderList.Items(i).CheckState = CheckState.Checked Then
                            ' The position is stored, not the text. The SQL builder later reads
                            ' the display text through Items(position).
                            iCardHolderPickedList(iArrIndex) = i
                            iArrIndex = iArrIndex + 1
                        End If
                    Next
                End If
            End If
            ' This guard tests the item count, not the checked count. With items but no checks,
            ' bIsDoorPicked is False and no door filter is built.
            If clbAAReportDoorList.Items.Count <> 0 Then
                ' Items.Count is non-zero inside this block, so reading Items(0) cannot go out of
                ' range.
                bIsDoorPickedAll = IIf(clbAAReportDoorList.Items(0).CheckState = CheckState.Checked, True, False)
                ' With items present but none checked, this flag stays False, and no door list is
                ' built below.
                bIsDoorPicked = IIf(clbAAReportDoorList.CheckedItemsCount <> 0, True, False)
                ' This is the same picked-but-not-all rule as for cardholders. If only item 0 is
                ' checked, both flags are True and no door array is built, so every door is
                ' reported.
                If bIsDoorPickedAll = False And bIsDoorPicked = True Then
                    ' With item 0 unchecked, every checked item sits at position 1 or above, so
                    ' the checked count sizes the array exactly. Example: items [All, D1, D2, D3]
                    ' with only D1 checked give a count of 1 and the array {1}.
                    ReDim iDoorPickedList(clbAAReportDoorList.CheckedItemsCount - 1)
                    Dim iArrIndex As Integer = 0
                    ' Starting at 1 skips the "all" entry, which bIsDoorPickedAll has already
                    ' handled.
                    For i As Integer = 1 To clbAAReportDoorList.ItemCount - 1
                        If clbAAReportDoorList.Items(i).CheckState = CheckState.Checked Then
                            ' Stores the door's list position. The door name is looked up again
                            ' from this position when the DoorName group is written.
                            iDoorPickedList(iArrIndex) = i
                            iArrIndex = iArrIndex + 1
                        End If
                    Next
                End If
            End If

            '// Build Filter for Top Display 
            '// Define SQL Where Clause
            strSQLString_Header_Subject = " WHERE 1=1"
            '// ID
            If teAAReportID.Text.Trim() <> "" Then
                ' Doubling each single quote keeps the typed text inside the N'...' literal. For
                ' example, O'Neil becomes N'O''Neil'. The match is exact: no LIKE and no
                ' wildcards.
                strSQLString_Header = strSQLString_Header + " AND PersonID = N'" + teAAReportID.Text.Trim().Replace("'", "''") + "'"
            End If
            '// Name
            If teAAReportName.Text.Trim() <> "" Then
                ' This compares only the last-name column. If a name is typed and names are also
                ' picked in the list, both conditions are joined with AND, so the person must
                ' satisfy both.
                strSQLString_Header = strSQLString_Header + " AND PersonLastName = N'" + teAAReportName.Text.Trim().Replace("'", "''") + "'"
            End If
            '// Card No. 
            strSQLString_Subject_Detail = strSQLString_Subject_Detail + " AND IDRF <> N'00000000000000000000' AND IDRFUSE = N'1'"
            ' A typed card number narrows the card fragment, which goes inside the parts, not onto
            ' the outer query. The card-first header and both detail queries apply it. The
            ' door-first header never takes the card fragment, so it still lists every door that
            ' passes the door filters.
            If teAAReportCardNo.Text.Trim() <> "" Then
                ' Exact match, with single quotes doubled. Example: typing 12AB adds AND IDRF =
                ' N'12AB' inside each part, so only that card's rows survive the joins.
                strSQLString_Subject_Detail = strSQLString_Subject_Detail + " AND IDRF = N'" + teAAReportCardNo.Text.Trim().Replace("'", "''") + "'"
            End If


            '// Company 
            If cbeAAReportCompany.Text <> "" Then
                ' Company and department go into the header fragment. That fragment is applied
                ' only to the outer query, in both the header and the detail.
                strSQLString_Header = strSQLString_Header + " AND CompanyName = N'" + cbeAAReportCompany.Text.Trim().Replace("'", "''") + "'"
            End If
            '// Department 
            If cbeAAReportDepartment.Text <> "" Then
                ' Exact department match, joined with AND to the company test. Example: company X
                ' and department Y give AND CompanyName = N'X' AND DepartmentName = N'Y', so a
                ' person must match both.
                strSQLString_Header = strSQLString_Header + " AND DepartmentName = N'" + cbeAAReportDepartment.Text.Trim().Replace("'", "''") + "'"
            End If
            '// Card Holder
            If bIsCardHolderPickedAll = False And bIsCardHolderPicked = True Then
                ' The picked names are joined with OR inside parentheses so the group combines
                ' with AND with the other filters. For two picks, A and B, the added text is " AND
                ' ( PersonLastName = N'A' OR  PersonLastName = N'B')".
                strSQLString_Header = strSQLString_Header & " AND ("
                ' GetLength(0) is the number of picks. It equals the checked count, because the
                ' array was sized to that count.
                For i As Integer = 0 To iCardHolderPickedList.GetLength(0) - 1
                    ' The OR separator goes only before the second and later names, so the group
                    ' never begins with OR.
                    If i > 0 Then
                        strSQLString_Header = strSQLString_Header & " OR "
                    End If
                    ' The match is on the item's display text, so everyone with that last name
                    ' matches, not just the picked entry.
                    strSQLString_Header = strSQLString_Header & " PersonLastName = N'" + clbAAReportCardHolderList.Items(iCardHolderPickedList(i)).ToString().Replace("'", "''") + "'"
                Next
                ' The closing parenthesis keeps the OR list from binding to the neighbouring AND
                ' conditions. Without the parentheses, a row whose last name matched the final
                ' pick would pass even when every other header condition failed.
                strSQLString_Header = strSQLString_Header & ")"
            End If
            '// Area 
            If cbeAAReportArea.Text <> "" Then
                ' Area and floor are door columns, so they go into the object fragment, which is
                ' added inside each part.
                strSQLString_Object_Detail = strSQLString_Object_Detail + " AND DoorLocationArea = N'" + cbeAAReportArea.Text.Trim().Replace("'", "''") + "'"
            End If
            '// Floor 
            If cbeAAReportFloor.Text <> "" Then
                ' Exact floor match, joined with AND to the area test. Both are door columns, so
                ' they decide which doors each part joins.
                strSQLString_Object_Detail = strSQLString_Object_Detail + " AND DoorLocationFloor = N'" + cbeAAReportFloor.Text.Trim().Replace("'", "''") + "'"
            End If
            '// Door List
            If bIsDoorPickedAll = False And bIsDoorPicked = True Then
                ' Door picks use the same OR group as person picks. The group goes into the object
                ' fragment, which is appended inside every part, because door columns exist only
                ' within the parts.
                strSQLString_Object_Detail = strSQLString_Object_Detail & " AND ("
                ' Writes one DoorName comparison for each picked position, in checklist order.
                For i As Integer = 0 To iDoorPickedList.GetLength(0) - 1
                    If i > 0 Then
                        strSQLString_Object_Detail = strSQLString_Object_Detail & " OR "
                    End If
                    ' The match is on the door name text, so doors sharing a name all match.
                    strSQLString_Object_Detail = strSQLString_Object_Detail & "DoorName = N'" + clbAAReportDoorList.Items(iDoorPickedList(i)).ToString.Replace("'", "''") + "'"
                Next
                ' Without the parentheses, the last OR term would stand alone. A row with the last
                ' picked door name could then bypass every earlier condition in the part,
                ' including the IDRF tests.
                strSQLString_Object_Detail = strSQLString_Object_Detail & ")"
            End If

            '// Define SQL String
            If bIsReportObjectAccessImd Then
                '// Define Header SQL
                strSQLString = "SELECT * FROM("
                ' The header is ten SELECT parts, one for each access-right slot, IDAccessRightID1
                ' to IDAccessRightID10, on the cardholder row. UNION merges them and drops
                ' duplicate rows, so a card reached through several slots shows only once. A new
                ' slot needs a new part here, in the object detail, and in both queries of the
                ' door-first branch.
                strSQLString = strSQLString + "SELECT DISTINCT"
                ' UNION matches columns by position, so every part must list the same columns in
                ' the same order. The first part's aliases name the output columns that the outer
                ' WHERE and ORDER BY use.
                strSQLString = strSQLString + "     Data_Person.PersonID AS PersonID, Data_Person.PersonLastName AS PersonLastName, Data_Person.CompanyName AS CompanyName, Data_Person.DepartmentName AS DepartmentName, Data_Person.TitleName AS TitleName, "
                ' IDRF is the column the DoorList relation keys on, so it must stay in this list
                ' under the alias IDRF. IDIndex is listed as well and feeds the card column of the
                ' master grid.
                strSQLString = strSQLString + "     Data_Person_Cardholder.IDIndex AS IDIndex, Data_Person_Cardholder.IDRF AS IDRF, Data_Person_Cardholder.IDType AS IDType,"
                ' CONVERT to smalldatetime rounds to the minute and only accepts dates from
                ' 1900-01-01 to 2079-06-06. A stored date outside that range makes the whole query
                ' fail.
                strSQLString = strSQLString + "     CONVERT(SmallDateTime, Data_Person_Cardholder.IDValidDateStart) AS IDValidDateStart, CONVERT(SmallDateTime, Data_Person_Cardholder.IDValidDateEnd) AS IDValidDateEnd, Data_Person_Cardholder.IDRFUSE AS IDRFUSE "
                ' The FROM clause that follows is the same in all ten header parts except for the
                ' slot column named in the ON clause.
                strSQLString = strSQLString + " FROM"
                ' These are nested joins. The inner ON clauses link the door to the access-right
                ' detail on the three-column key SystemWorkID, DeviceID and DoorID, then the
                ' detail to the right master. The later ON at 147 ties that whole block to the
                ' card's access-right slot.
                strSQLString = strSQLString + "     Data_Person_Cardholder INNER JOIN System_Device_Door INNER JOIN Data_AccessRight_Detail ON System_Device_Door.DoorID = Data_AccessRight_Detail.DoorID AND System_Device_Door.DeviceID = Data_AccessRight_Detail.DeviceID AND " & _
                                              " System_Device_Door.SystemWorkID = Data_AccessRight_Detail.SystemWorkID INNER JOIN"
                ' Slot 1. The LEFT join to the time schedule keeps rights that have no schedule,
                ' with TimescheduleName NULL. The RIGHT join to Data_Person keeps people who have
                ' no matching card row; the IDRF tests on the next line remove those rows again.
                strSQLString = strSQLString + "     Data_AccessRight_Master ON Data_AccessRight_Detail.AccessRightID = Data_AccessRight_Master.AccessRightID ON Data_Person_Cardholder.IDAccessRightID1 = Data_AccessRight_Detail.AccessRightID LEFT OUTER JOIN System_Timeschedule_Master ON Data_AccessRight_Detail.TimescheduleID = System_Timeschedule_Master.TimescheduleID RIGHT OUTER JOIN Data_Person ON Data_Person_Cardholder.PersonID = Data_Person.PersonID"
                ' The clause starts with 1=1 so that every later fragment can begin with " AND ".
                ' IDRF Is Not NULL drops the rows the RIGHT join adds for people with no card in
                ' this slot.
                strSQLString = strSQLString + strSQLString_Header_Subject + " AND IDRF Is Not NULL AND IDRF <> ''"
                ' The card fragment always holds the fixed IDRF and IDRFUSE tests by this point,
                ' so this check passes on every run of this method. It only matters if that
                ' fragment could be empty.
                If strSQLString_Subject_Detail <> "" Then
                    ' Appended inside the part, so the card filters act before UNION merges the
                    ' slots.
                    strSQLString = strSQLString + strSQLString_Subject_Detail
                End If
                ' The object fragment is empty when no area, floor or door pick was made. Each
                ' part then keeps every door its slot reaches.
                If strSQLString_Object_Detail <> "" Then
                    ' The door conditions narrow the joined rows before DISTINCT. A card therefore
                    ' appears in the header only if one of its slots reaches at least one door
                    ' that passes them.
                    strSQLString = strSQLString + strSQLString_Object_Detail
                End If

                ' This is UNION, not UNION ALL, so rows that are identical across slots collapse.
                ' Example: if a card's IDAccessRightID1 and IDAccessRightID4 both reach doors,
                ' slots 1 and 4 return the same card row, and the header keeps one.
                strSQLString = strSQLString + " UNION"
                ' DISTINCT removes repeats within this slot before the UNION. A right covering
                ' five doors joins into five rows for one card. No door column is selected, so the
                ' five rows are identical and collapse to one.
                strSQLString = strSQLString + " SELECT DISTINCT"
                ' These are the same columns as slot 1, in the same order. A column added to one
                ' part must be added at the same position in all ten, or the UNION fails with a
                ' column-count error.
                strSQLString = strSQLString + "     Data_Person.PersonID AS PersonID, Data_Person.PersonLastName AS PersonLastName, Data_Person.CompanyName AS CompanyName, Data_Person.DepartmentName AS DepartmentName, Data_Person.TitleName AS TitleName, "
                strSQLString = strSQLString + "     Data_Person_Cardholder.IDIndex AS IDIndex, Data_Person_Cardholder.IDRF AS IDRF, Data_Person_Cardholder.IDType AS IDType,"
                ' Every part converts the dates in the same way, so equal cards from two slots
                ' carry equal date values and UNION can merge them.
                strSQLString = strSQLString + "     CONVERT(SmallDateTime, Data_Person_Cardholder.IDValidDateStart) AS IDValidDateStart, CONVERT(SmallDateTime, Data_Person_Cardholder.IDValidDateEnd) AS IDValidDateEnd, Data_Person_Cardholder.IDRFUSE AS IDRFUSE "
                strSQLString = strSQLString + " FROM"
                ' The door, detail and master block is joined exactly as in slot 1. All three key
                ' columns must match for a detail row to count as a door.
                strSQLString = strSQLString + "     Data_Person_Cardholder INNER JOIN System_Device_Door INNER JOIN Data_AccessRight_Detail ON System_Device_Door.DoorID = Data_AccessRight_Detail.DoorID AND System_Device_Door.DeviceID = Data_AccessRight_Detail.DeviceID AND " & _
                                              " System_Device_Door.SystemWorkID = Data_AccessRight_Detail.SystemWorkID INNER JOIN"
                ' This is slot 2 of the card-first header. It keeps the same columns and joins as
                ' slot 1, so that UNION lines the rows up by position.
                strSQLString = strSQLString + "     Data_AccessRight_Master ON Data_AccessRight_Detail.AccessRightID = Data_AccessRight_Master.AccessRightID ON Data_Person_Cardholder.IDAccessRightID2 = Data_AccessRight_Detail.AccessRightID LEFT OUTER JOIN System_Timeschedule_Master ON Data_AccessRight_Detail.TimescheduleID = System_Timeschedule_Master.TimescheduleID RIGHT OUTER JOIN Data_Person ON Data_Person_Cardholder.PersonID = Data_Person.PersonID"
                ' Rebuilt from the same shared fragments as slot 1, so a filter change reaches all
                ' ten parts at once.
                strSQLString = strSQLString + strSQLString_Header_Subject + " AND IDRF Is Not NULL AND IDRF <> ''"
                If strSQLString_Subject_Detail <> "" Then
                    strSQLString = strSQLString + strSQLString_Subject_Detail
                End If
                If strSQLString_Object_Detail <> "" Then
                    strSQLString = strSQLString + strSQLString_Object_Detail
                End If

                ' Slot 3 begins. Each slot adds the same block of SQL text, so the statement grows
                ' with every slot, and the parts differ only in the IDAccessRightIDn column.
                strSQLString = strSQLString + " UNION"
                strSQLString = strSQLString + " SELECT DISTINCT"
                strSQLString = strSQLString + "     Data_Person.PersonID AS PersonID, Data_Person.PersonLastName AS PersonLastName, Data_Person.CompanyName AS CompanyName, Data_Person.DepartmentName AS DepartmentName, Data_Person.TitleName AS TitleName, "
                strSQLString = strSQLString + "     Data_Person_Cardholder.IDIndex AS IDIndex, Data_Person_Cardholder.IDRF AS IDRF, Data_Person_Cardholder.IDType AS IDType,"
                strSQLString = strSQLString + "     CONVERT(SmallDateTime, Data_Person_Cardholder.IDValidDateStart) AS IDValidDateStart, CONVERT(SmallDateTime, Data_Person_Cardholder.IDValidDateEnd) AS IDValidDateEnd, Data_Person_Cardholder.IDRFUSE AS IDRFUSE "
                strSQLString = strSQLString + " FROM"
                strSQLString = strSQLString + "     Data_Person_Cardholder INNER JOIN System_Device_Door INNER JOIN Data_AccessRight_Detail ON System_Device_Door.DoorID = Data_AccessRight_Detail.DoorID AND System_Device_Door.DeviceID = Data_AccessRight_Detail.DeviceID AND " & _
                                              " System_Device_Door.SystemWorkID = Data_AccessRight_Detail.SystemWorkID INNER JOIN"
                ' Slot 3 reaches doors through IDAccessRightID3. A card whose slot 3 is NULL
                ' matches no detail row. Its person still comes back through the RIGHT join, with
                ' a NULL IDRF, and the IDRF tests remove that row.
                strSQLString = strSQLString + "     Data_AccessRight_Master ON Data_AccessRight_Detail.AccessRightID = Data_AccessRight_Master.AccessRightID ON Data_Person_Cardholder.IDAccessRightID3 = Data_AccessRight_Detail.AccessRightID LEFT OUTER JOIN System_Timeschedule_Master ON Data_AccessRight_Detail.TimescheduleID = System_Timeschedule_Master.TimescheduleID RIGHT OUTER JOIN Data_Person ON Data_Person_Cardholder.PersonID = Data_Person.PersonID"
                ' Rows that the outer join to Data_Person adds without a card have a NULL IDRF and
                ' fail IDRF Is Not NULL. A card row stored with an empty IDRF is dropped by the
                ' second test.
                strSQLString = strSQLString + strSQLString_Header_Subject + " AND IDRF Is Not NULL AND IDRF <> ''"
                If strSQLString_Subject_Detail <> "" Then
                    strSQLString = strSQLString + strSQLString_Subject_Detail
                End If
                If strSQLString_Object_Detail <> "" Then
                    strSQLString = strSQLString + strSQLString_Object_Detail
                End If

                ' Slot 4 begins. Any change to the columns or joins must be copied identically
                ' into this part and the other nine header parts.
                strSQLString = strSQLString + " UNION"
                strSQLString = strSQLString + " SELECT DISTINCT"
                strSQLString = strSQLString + "     Data_Person.PersonID AS PersonID, Data_Person.PersonLastName AS PersonLastName, Data_Person.CompanyName AS CompanyName, Data_Person.DepartmentName AS DepartmentName, Data_Person.TitleName AS TitleName, "
                strSQLString = strSQLString + "     Data_Person_Cardholder.IDIndex AS IDIndex, Data_Person_Cardholder.IDRF AS IDRF, Data_Person_Cardholder.IDType AS IDType,"
                strSQLString = strSQLString + "     CONVERT(SmallDateTime, Data_Person_Cardholder.IDValidDateStart) AS IDValidDateStart, CONVERT(SmallDateTime, Data_Person_Cardholder.IDValidDateEnd) AS IDValidDateEnd, Data_Person_Cardholder.IDRFUSE AS IDRFUSE "
                strSQLString = strSQLString + " FROM"
                ' This text ends with INNER JOIN and has no ON of its own. The nested ON clauses
                ' in the next statement complete the join, so the two statements must be edited
                ' together.
                strSQLString = strSQLString + "     Data_Person_Cardholder INNER JOIN System_Device_Door INNER JOIN Data_AccessRight_Detail ON System_Device_Door.DoorID = Data_AccessRight_Detail.DoorID AND System_Device_Door.DeviceID = Data_AccessRight_Detail.DeviceID AND " & _
                                              " System_Device_Door.SystemWorkID = Data_AccessRight_Detail.SystemWorkID INNER JOIN"
                ' The ON clause on IDAccessRightID4 ties the card to the right through slot 4. The
                ' LEFT join to the time schedule never removes rows, so it does not change which
                ' cards qualify.
                strSQLString = strSQLString + "     Data_AccessRight_Master ON Data_AccessRight_Detail.AccessRightID = Data_AccessRight_Master.AccessRightID ON Data_Person_Cardholder.IDAccessRightID4 = Data_AccessRight_Detail.AccessRightID LEFT OUTER JOIN System_Timeschedule_Master ON Data_AccessRight_Detail.TimescheduleID = System_Timeschedule_Master.TimescheduleID RIGHT OUTER JOIN Data_Person ON Data_Person_Cardholder.PersonID = Data_Person.PersonID"
                ' Door and card filters apply inside this part. The person filters wait for the
                ' outer query.
                strSQLString = strSQLString + strSQLString_Header_Subject + " AND IDRF Is Not NULL AND IDRF <> ''"
                If strSQLString_Subject_Detail <> "" Then
                    strSQLString = strSQLString + strSQLString_Subject_Detail
                End If
                If strSQLString_Object_Detail <> "" Then
                    strSQLString = strSQLString + strSQLString_Object_Detail
                End If

                ' Slot 5 begins, with the same columns and the same conversions as the slots
                ' before it.
                strSQLString = strSQLString + " UNION"
                strSQLString = strSQLString + " SELECT DISTINCT"
                strSQLString = strSQLString + "     Data_Person.PersonID AS PersonID, Data_Person.PersonLastName AS PersonLastName, Data_Person.CompanyName AS CompanyName, Data_Person.DepartmentName AS DepartmentName, Data_Person.TitleName AS TitleName, "
                strSQLString = strSQLString + "     Data_Person_Cardholder.IDIndex AS IDIndex, Data_Person_Cardholder.IDRF AS IDRF, Data_Person_Cardholder.IDType AS IDType,"
                strSQLString = strSQLString + "     CONVERT(SmallDateTime, Data_Person_Cardholder.IDValidDateStart) AS IDValidDateStart, CONVERT(SmallDateTime, Data_Person_Cardholder.IDValidDateEnd) AS IDValidDateEnd, Data_Person_Cardholder.IDRFUSE AS IDRFUSE "
                strSQLString = strSQLString + " FROM"
                strSQLString = strSQLString + "     Data_Person_Cardholder INNER JOIN System_Device_Door INNER JOIN Data_AccessRight_Detail ON System_Device_Door.DoorID = Data_AccessRight_Detail.DoorID AND System_Device_Door.DeviceID = Data_AccessRight_Detail.DeviceID AND " & _
                                              " System_Device_Door.SystemWorkID = Data_AccessRight_Detail.SystemWorkID INNER JOIN"
                ' IDAccessRightID5 selects the right for slot 5. If the same right ID sits in two
                ' slots of one card, both parts return the same rows, and UNION keeps one.
                strSQLString = strSQLString + "     Data_AccessRight_Master ON Data_AccessRight_Detail.AccessRightID = Data_AccessRight_Master.AccessRightID ON Data_Person_Cardholder.IDAccessRightID5 = Data_AccessRight_Detail.AccessRightID LEFT OUTER JOIN System_Timeschedule_Master ON Data_AccessRight_Detail.TimescheduleID = System_Timeschedule_Master.TimescheduleID RIGHT OUTER JOIN Data_Person ON Data_Person_Cardholder.PersonID = Data_Person.PersonID"
                ' Same inner WHERE as the other slots. Only cards that reach at least one door
                ' passing the door filters remain.
                strSQLString = strSQLString + strSQLString_Header_Subject + " AND IDRF Is Not NULL AND IDRF <> ''"
                If strSQLString_Subject_Detail <> "" Then
                    strSQLString = strSQLString + strSQLString_Subject_Detail
                End If
                If strSQLString_Object_Detail <> "" Then
                    strSQLString = strSQLString + strSQLString_Object_Detail
                End If

                ' Slot 6 begins. The column list must still match slot 1 position by position.
                strSQLString = strSQLString + " UNION"
                strSQLString = strSQLString + " SELECT DISTINCT"
                strSQLString = strSQLString + "     Data_Person.PersonID AS PersonID, Data_Person.PersonLastName AS PersonLastName, Data_Person.CompanyName AS CompanyName, Data_Person.DepartmentName AS DepartmentName, Data_Person.TitleName AS TitleName, "
                strSQLString = strSQLString + "     Data_Person_Cardholder.IDIndex AS IDIndex, Data_Person_Cardholder.IDRF AS IDRF, Data_Person_Cardholder.IDType AS IDType,"
                strSQLString = strSQLString + "     CONVERT(SmallDateTime, Data_Person_Cardholder.IDValidDateStart) AS IDValidDateStart, CONVERT(SmallDateTime, Data_Person_Cardholder.IDValidDateEnd) AS IDValidDateEnd, Data_Person_Cardholder.IDRFUSE AS IDRFUSE "
                strSQLString = strSQLString + " FROM"
                strSQLString = strSQLString + "     Data_Person_Cardholder INNER JOIN System_Device_Door INNER JOIN Data_AccessRight_Detail ON System_Device_Door.DoorID = Data_AccessRight_Detail.DoorID AND System_Device_Door.DeviceID = Data_AccessRight_Detail.DeviceID AND " & _
                                              " System_Device_Door.SystemWorkID = Data_AccessRight_Detail.SystemWorkID INNER JOIN"
                ' Slot 6 joins through IDAccessRightID6. Its nested ON clauses complete the joins
                ' opened in the statement before.
                strSQLString = strSQLString + "     Data_AccessRight_Master ON Data_AccessRight_Detail.AccessRightID = Data_AccessRight_Master.AccessRightID ON Data_Person_Cardholder.IDAccessRightID6 = Data_AccessRight_Detail.AccessRightID LEFT OUTER JOIN System_Timeschedule_Master ON Data_AccessRight_Detail.TimescheduleID = System_Timeschedule_Master.TimescheduleID RIGHT OUTER JOIN Data_Person ON Data_Person_Cardholder.PersonID = Data_Person.PersonID"
                ' Same IDRF and fragment conditions as every other header slot.
                strSQLString = strSQLString + strSQLString_Header_Subject + " AND IDRF Is Not NULL AND IDRF <> ''"
                If strSQLString_Subject_Detail <> "" Then
                    strSQLString = strSQLString + strSQLString_Subject_Detail
                End If
                If strSQLString_Object_Detail <> "" Then
                    strSQLString = strSQLString + strSQLString_Object_Detail
                End If

                ' Slot 7 begins.
                strSQLString = strSQLString + " UNION"
                strSQLString = strSQLString + " SELECT DISTINCT"
                strSQLString = strSQLString + "     Data_Person.PersonID AS PersonID, Data_Person.PersonLastName AS PersonLastName, Data_Person.CompanyName AS CompanyName, Data_Person.DepartmentName AS DepartmentName, Data_Person.TitleName AS TitleName, "
                strSQLString = strSQLString + "     Data_Person_Cardholder.IDIndex AS IDIndex, Data_Person_Cardholder.IDRF AS IDRF, Data_Person_Cardholder.IDType AS IDType,"
                strSQLString = strSQLString + "     CONVERT(SmallDateTime, Data_Person_Cardholder.IDValidDateStart) AS IDValidDateStart, CONVERT(SmallDateTime, Data_Person_Cardholder.IDValidDateEnd) AS IDValidDateEnd, Data_Person_Cardholder.IDRFUSE AS IDRFUSE "
                strSQLString = strSQLString + " FROM"
                strSQLString = strSQLString + "     Data_Person_Cardholder INNER JOIN System_Device_Door INNER JOIN Data_AccessRight_Detail ON System_Device_Door.DoorID = Data_AccessRight_Detail.DoorID AND System_Device_Door.DeviceID = Data_AccessRight_Detail.DeviceID AND " & _
                                              " System_Device_Door.SystemWorkID = Data_AccessRight_Detail.SystemWorkID INNER JOIN"
                ' Slot 7 joins through IDAccessRightID7. As in every slot, the RIGHT join to
                ' Data_Person comes last, so the IDRF tests are needed to drop rows that have no
                ' card.
                strSQLString = strSQLString + "     Data_AccessRight_Master ON Data_AccessRight_Detail.AccessRightID = Data_AccessRight_Master.AccessRightID ON Data_Person_Cardholder.IDAccessRightID7 = Data_AccessRight_Detail.AccessRightID LEFT OUTER JOIN System_Timeschedule_Master ON Data_AccessRight_Detail.TimescheduleID = System_Timeschedule_Master.TimescheduleID RIGHT OUTER JOIN Data_Person ON Data_Person_Cardholder.PersonID = Data_Person.PersonID"
                strSQLString = strSQLString + strSQLString_Header_Subject + " AND IDRF Is Not NULL AND IDRF <> ''"
                If strSQLString_Subject_Detail <> "" Then
                    strSQLString = strSQLString + strSQLString_Subject_Detail
                End If
                If strSQLString_Object_Detail <> "" Then
                    strSQLString = strSQLString + strSQLString_Object_Detail
                End If

                ' Slot 8 begins.
                strSQLString = strSQLString + " UNION"
                strSQLString = strSQLString + " SELECT DISTINCT"
                strSQLString = strSQLString + "     Data_Person.PersonID AS PersonID, Data_Person.PersonLastName AS PersonLastName, Data_Person.CompanyName AS CompanyName, Data_Person.DepartmentName AS DepartmentName, Data_Person.TitleName AS TitleName, "
                strSQLString = strSQLString + "     Data_Person_Cardholder.IDIndex AS IDIndex, Data_Person_Cardholder.IDRF AS IDRF, Data_Person_Cardholder.IDType AS IDType,"
                strSQLString = strSQLString + "     CONVERT(SmallDateTime, Data_Person_Cardholder.IDValidDateStart) AS IDValidDateStart, CONVERT(SmallDateTime, Data_Person_Cardholder.IDValidDateEnd) AS IDValidDateEnd, Data_Person_Cardholder.IDRFUSE AS IDRFUSE "
                strSQLString = strSQLString + " FROM"
                strSQLString = strSQLString + "     Data_Person_Cardholder INNER JOIN System_Device_Door INNER JOIN Data_AccessRight_Detail ON System_Device_Door.DoorID = Data_AccessRight_Detail.DoorID AND System_Device_Door.DeviceID = Data_AccessRight_Detail.DeviceID AND " & _
                                              " System_Device_Door.SystemWorkID = Data_AccessRight_Detail.SystemWorkID INNER JOIN"
                ' Slot 8 joins through IDAccessRightID8. Apart from that column, this text is the
                ' same as slot 1.
                strSQLString = strSQLString + "     Data_AccessRight_Master ON Data_AccessRight_Detail.AccessRightID = Data_AccessRight_Master.AccessRightID ON Data_Person_Cardholder.IDAccessRightID8 = Data_AccessRight_Detail.AccessRightID LEFT OUTER JOIN System_Timeschedule_Master ON Data_AccessRight_Detail.TimescheduleID = System_Timeschedule_Master.TimescheduleID RIGHT OUTER JOIN Data_Person ON Data_Person_Cardholder.PersonID = Data_Person.PersonID"
                strSQLString = strSQLString + strSQLString_Header_Subject + " AND IDRF Is Not NULL AND IDRF <> ''"
                If strSQLString_Subject_Detail <> "" Then
                    strSQLString = strSQLString + strSQLString_Subject_Detail
                End If
                If strSQLString_Object_Detail <> "" Then
                    strSQLString = strSQLString + strSQLString_Object_Detail
                End If

                ' Slot 9 begins.
                strSQLString = strSQLString + " UNION"
                strSQLString = strSQLString + " SELECT DISTINCT"
                strSQLString = strSQLString + "     Data_Person.PersonID AS PersonID, Data_Person.PersonLastName AS PersonLastName, Data_Person.CompanyName AS CompanyName, Data_Person.DepartmentName AS DepartmentName, Data_Person.TitleName AS TitleName, "
                strSQLString = strSQLString + "     Data_Person_Cardholder.IDIndex AS IDIndex, Data_Person_Cardholder.IDRF AS IDRF, Data_Person_Cardholder.IDType AS IDType,"
                strSQLString = strSQLString + "     CONVERT(SmallDateTime, Data_Person_Cardholder.IDValidDateStart) AS IDValidDateStart, CONVERT(SmallDateTime, Data_Person_Cardholder.IDValidDateEnd) AS IDValidDateEnd, Data_Person_Cardholder.IDRFUSE AS IDRFUSE "
                strSQLString = strSQLString + " FROM"
                strSQLString = strSQLString + "     Data_Person_Cardholder INNER JOIN System_Device_Door INNER JOIN Data_AccessRight_Detail ON System_Device_Door.DoorID = Data_AccessRight_Detail.DoorID AND System_Device_Door.DeviceID = Data_AccessRight_Detail.DeviceID AND " & _
                                              " System_Device_Door.SystemWorkID = Data_AccessRight_Detail.SystemWorkID INNER JOIN"
                ' Slot 9 joins through IDAccessRightID9.
                strSQLString = strSQLString + "     Data_AccessRight_Master ON Data_AccessRight_Detail.AccessRightID = Data_AccessRight_Master.AccessRightID ON Data_Person_Cardholder.IDAccessRightID9 = Data_AccessRight_Detail.AccessRightID LEFT OUTER JOIN System_Timeschedule_Master ON Data_AccessRight_Detail.TimescheduleID = System_Timeschedule_Master.TimescheduleID RIGHT OUTER JOIN Data_Person ON Data_Person_Cardholder.PersonID = Data_Person.PersonID"
                strSQLString = strSQLString + strSQLString_Header_Subject + " AND IDRF Is Not NULL AND IDRF <> ''"
                If strSQLString_Subject_Detail <> "" Then
                    strSQLString = strSQLString + strSQLString_Subject_Detail
                End If
                If strSQLString_Object_Detail <> "" Then
                    strSQLString = strSQLString + strSQLString_Object_Detail
                End If

                ' Slot 10 is the last header part. No UNION follows it, so the next text after its
                ' WHERE closes the derived table.
                strSQLString = strSQLString + " UNION"
                strSQLString = strSQLString + " SELECT DISTINCT"
                strSQLString = strSQLString + "     Data_Person.PersonID AS PersonID, Data_Person.PersonLastName AS PersonLastName, Data_Person.CompanyName AS CompanyName, Data_Person.DepartmentName AS DepartmentName, Data_Person.TitleName AS TitleName, "
                strSQLString = strSQLString + "     Data_Person_Cardholder.IDIndex AS IDIndex, Data_Person_Cardholder.IDRF AS IDRF, Data_Person_Cardholder.IDType AS IDType,"
                strSQLString = strSQLString + "     CONVERT(SmallDateTime, Data_Person_Cardholder.IDValidDateStart) AS IDValidDateStart, CONVERT(SmallDateTime, Data_Person_Cardholder.IDValidDateEnd) AS IDValidDateEnd, Data_Person_Cardholder.IDRFUSE AS IDRFUSE "
                strSQLString = strSQLString + " FROM"
                strSQLString = strSQLString + "     Data_Person_Cardholder INNER JOIN System_Device_Door INNER JOIN Data_AccessRight_Detail ON System_Device_Door.DoorID = Data_AccessRight_Detail.DoorID AND System_Device_Door.DeviceID = Data_AccessRight_Detail.DeviceID AND " & _
                                              " System_Device_Door.SystemWorkID = Data_AccessRight_Detail.SystemWorkID INNER JOIN"
                ' IDAccessRightID10 is the last slot column. A right held only in a
                ' higher-numbered slot would not be reached by any part.
                strSQLString = strSQLString + "     Data_AccessRight_Master ON Data_AccessRight_Detail.AccessRightID = Data_AccessRight_Master.AccessRightID ON Data_Person_Cardholder.IDAccessRightID10 = Data_AccessRight_Detail.AccessRightID LEFT OUTER JOIN System_Timeschedule_Master ON Data_AccessRight_Detail.TimescheduleID = System_Timeschedule_Master.TimescheduleID RIGHT OUTER JOIN Data_Person ON Data_Person_Cardholder.PersonID = Data_Person.PersonID"
                strSQLString = strSQLString + strSQLString_Header_Subject + " AND IDRF Is Not NULL AND IDRF <> ''"
                If strSQLString_Subject_Detail <> "" Then
                    strSQLString = strSQLString + strSQLString_Subject_Detail
                End If
                If strSQLString_Object_Detail <> "" Then
                    ' This is the last fragment inside the final part. The closing parenthesis and
                    ' the alias come straight after it.
                    strSQLString = strSQLString + strSQLString_Object_Detail
                End If
                ' SQL Server requires an alias on a derived table. The outer WHERE appended below
                ' filters the merged rows.
                strSQLString = strSQLString + ") AS CARDS"

                '// Define WHERE SQL for filtering
                strSQLString = strSQLString + strSQLString_Header_Subject
                ' Person filters are applied here, outside the union, and not inside each part.
                ' Data_Person and Data_Person_Cardholder both carry PersonID because they are
                ' joined on it, so an unqualified PersonID inside a part would be ambiguous. On
                ' the derived table the names refer to the union's output aliases.
                If strSQLString_Header <> "" Then
                    ' Appends the person filters to the outer WHERE. Example: with company X
                    ' entered, the header ends with ") AS CARDS WHERE 1=1 AND CompanyName = N'X'
                    ' ORDER BY ...".
                    strSQLString = strSQLString + strSQLString_Header
                End If
                ' The card-first header is ordered by company, department and last name. The
                ' detail order at 486 only affects the child rows within each card.
                strSQLString = strSQLString + " ORDER BY CompanyName, DepartmentName, PersonLastName"
                ' This is the first of two round trips. If it throws, the detail query never runs,
                ' and the Finally still closes the wait dialog.
                dataTableHeader = DatabaseHelper.cmdGetDataTable(strSQLString)

                '// Define Detail SQL
                strSQLString = "SELECT * FROM("

                ' The detail columns differ from the header list. PersonID and IDRF link each row
                ' back to its card. The door, time-schedule and right columns are what the child
                ' grid displays.
                strSQLString = strSQLString + " SELECT"
                ' The detail parts have no DISTINCT, but UNION still collapses identical rows.
                ' Rows that differ in AccessRightID stay, so a door reached through two different
                ' rights appears twice under the card.
                strSQLString = strSQLString + "     Data_Person.PersonID AS PersonID, Data_Person.PersonLastName AS PersonLastName, Data_Person_Cardholder.IDIndex AS IDIndex, Data_Person_Cardholder.IDRF AS IDRF, System_Device_Door.DoorName AS DoorName, System_Device_Door.DoorLocationArea AS DoorLocationArea, System_Device_Door.DoorLocationFloor AS DoorLocationFloor, System_Timeschedule_Master.TimescheduleName AS TimescheduleName, Data_Person_Cardholder.IDAccessRightID1 AS IDAccessRightID, Data_AccessRight_Detail.AccessRightID AS AccessRightID, Data_AccessRight_Master.AccessRightName AS AccessRightName," & _
                                              "     Data_Person.CompanyName AS CompanyName, Data_Person.DepartmentName AS DepartmentName"
                ' FROM for slot 1 of the detail. The door, detail and master tables are joined as
                ' in the header, so a door filter means the same thing in both queries.
                strSQLString = strSQLString + " FROM"
                ' The access-right detail is matched to a door on all three key columns. A detail
                ' row whose key matches no door adds nothing.
                strSQLString = strSQLString + "     Data_Person_Cardholder INNER JOIN System_Device_Door INNER JOIN Data_AccessRight_Detail ON System_Device_Door.DoorID = Data_AccessRight_Detail.DoorID AND System_Device_Door.DeviceID = Data_AccessRight_Detail.DeviceID AND" & _
                                              " System_Device_Door.SystemWorkID = Data_AccessRight_Detail.SystemWorkID INNER JOIN"
                ' This is slot 1 of the detail. The joins must stay identical to those of the
                ' header part for the same slot, or detail cards could appear that are missing
                ' from the header, and the relation at 492 would throw.
                strSQLString = strSQLString + "     Data_AccessRight_Master ON Data_AccessRight_Detail.AccessRightID = Data_AccessRight_Master.AccessRightID ON Data_Person_Cardholder.IDAccessRightID1 = Data_AccessRight_Detail.AccessRightID LEFT OUTER JOIN System_Timeschedule_Master ON Data_AccessRight_Detail.TimescheduleID = System_Timeschedule_Master.TimescheduleID RIGHT OUTER JOIN Data_Person ON Data_Person_Cardholder.PersonID = Data_Person.PersonID"
                ' The detail takes exactly the same inner filters as the header, which keeps its
                ' IDRF values within the header's values.
                strSQLString = strSQLString + strSQLString_Header_Subject + " AND IDRF Is Not NULL AND IDRF <> ''"
                ' The card filters, including a typed card number, are the same as in the header,
                ' so the detail never carries a card that the header filtered out.
                If strSQLString_Subject_Detail <> "" Then
                    strSQLString = strSQLString + strSQLString_Subject_Detail
                End If
                ' The door filters decide which child rows each card shows, not only which cards
                ' appear at all.
                If strSQLString_Object_Detail <> "" Then
                    strSQLString = strSQLString + strSQLString_Object_Detail
                End If

                ' UNION across the detail parts. A row with the same person, card, door, schedule
                ' and right reached through two slots collapses to one.
                strSQLString = strSQLString + " UNION"
                strSQLString = strSQLString + " SELECT"
                ' Every detail part selects these thirteen columns in this order. A value lands in
                ' an output column by its position, not by its alias.
                strSQLString = strSQLString + "     Data_Person.PersonID AS PersonID, Data_Person.PersonLastName AS PersonLastName, Data_Person_Cardholder.IDIndex AS IDIndex, Data_Person_Cardholder.IDRF AS IDRF, System_Device_Door.DoorName AS DoorName, System_Device_Door.DoorLocationArea AS DoorLocationArea, System_Device_Door.DoorLocationFloor AS DoorLocationFloor, System_Timeschedule_Master.TimescheduleName AS TimescheduleName, Data_Person_Cardholder.IDAccessRightID1 AS IDAccessRightID, Data_AccessRight_Detail.AccessRightID AS AccessRightID, Data_AccessRight_Master.AccessRightName AS AccessRightName," & _
                                              "     Data_Person.CompanyName AS CompanyName, Data_Person.DepartmentName AS DepartmentName"
                strSQLString = strSQLString + " FROM"
                strSQLString = strSQLString + "     Data_Person_Cardholder INNER JOIN System_Device_Door INNER JOIN Data_AccessRight_Detail ON System_Device_Door.DoorID = Data_AccessRight_Detail.DoorID AND System_Device_Door.DeviceID = Data_AccessRight_Detail.DeviceID AND" & _
                                              " System_Device_Door.SystemWorkID = Data_AccessRight_Detail.SystemWorkID INNER JOIN"
                ' This is slot 2 of the card-first detail. It must keep the same joins as the
                ' header part for slot 2, so that this part never adds a card the header lacks.
                strSQLString = strSQLString + "     Data_AccessRight_Master ON Data_AccessRight_Detail.AccessRightID = Data_AccessRight_Master.AccessRightID ON Data_Person_Cardholder.IDAccessRightID2 = Data_AccessRight_Detail.AccessRightID LEFT OUTER JOIN System_Timeschedule_Master ON Data_AccessRight_Detail.TimescheduleID = System_Timeschedule_Master.TimescheduleID RIGHT OUTER JOIN Data_Person ON Data_Person_Cardholder.PersonID = Data_Person.PersonID"
                ' Same inner WHERE for detail slot 2 as for header slot 2.
                strSQLString = strSQLString + strSQLString_Header_Subject + " AND IDRF Is Not NULL AND IDRF <> ''"
                If strSQLString_Subject_Detail <> "" Then
                    strSQLString = strSQLString + strSQLString_Subject_Detail
                End If
                If strSQLString_Object_Detail <> "" Then
                    strSQLString = strSQLString + strSQLString_Object_Detail
                End If

                ' Slot 3 of the detail begins. This part and the later ones mirror header slots 3
                ' to 10 one to one.
                strSQLString = strSQLString + " UNION"
                strSQLString = strSQLString + " SELECT"
                strSQLString = strSQLString + "     Data_Person.PersonID AS PersonID, Data_Person.PersonLastName AS PersonLastName, Data_Person_Cardholder.IDIndex AS IDIndex, Data_Person_Cardholder.IDRF AS IDRF, System_Device_Door.DoorName AS DoorName, System_Device_Door.DoorLocationArea AS DoorLocationArea, System_Device_Door.DoorLocationFloor AS DoorLocationFloor, System_Timeschedule_Master.TimescheduleName AS TimescheduleName, Data_Person_Cardholder.IDAccessRightID1 AS IDAccessRightID, Data_AccessRight_Detail.AccessRightID AS AccessRightID, Data_AccessRight_Master.AccessRightName AS AccessRightName," & _
                                              "     Data_Person.CompanyName AS CompanyName, Data_Person.DepartmentName AS DepartmentName"
                strSQLString = strSQLString + " FROM"
                strSQLString = strSQLString + "     Data_Person_Cardholder INNER JOIN System_Device_Door INNER JOIN Data_AccessRight_Detail ON System_Device_Door.DoorID = Data_AccessRight_Detail.DoorID AND System_Device_Door.DeviceID = Data_AccessRight_Detail.DeviceID AND" & _
                                              " System_Device_Door.SystemWorkID = Data_AccessRight_Detail.SystemWorkID INNER JOIN"
                ' Detail slot 3 joins through IDAccessRightID3, the same slot column as header
                ' slot 3.
                strSQLString = strSQLString + "     Data_AccessRight_Master ON Data_AccessRight_Detail.AccessRightID = Data_AccessRight_Master.AccessRightID ON Data_Person_Cardholder.IDAccessRightID3 = Data_AccessRight_Detail.AccessRightID LEFT OUTER JOIN System_Timeschedule_Master ON Data_AccessRight_Detail.TimescheduleID = System_Timeschedule_Master.TimescheduleID RIGHT OUTER JOIN Data_Person ON Data_Person_Cardholder.PersonID = Data_Person.PersonID"
                ' These conditions match those of header slot 3, so every card here is also a
                ' header card.
                strSQLString = strSQLString + strSQLString_Header_Subject + " AND IDRF Is Not NULL AND IDRF <> ''"
                If strSQLString_Subject_Detail <> "" Then
                    strSQLString = strSQLString + strSQLString_Subject_Detail
                End If
                If strSQLString_Object_Detail <> "" Then
                    strSQLString = strSQLString + strSQLString_Object_Detail
                End If

                ' Slot 4 of the detail begins.
                strSQLString = strSQLString + " UNION"
                strSQLString = strSQLString + " SELECT"
                strSQLString = strSQLString + "     Data_Person.PersonID AS PersonID, Data_Person.PersonLastName AS PersonLastName, Data_Person_Cardholder.IDIndex AS IDIndex, Data_Person_Cardholder.IDRF AS IDRF, System_Device_Door.DoorName AS DoorName, System_Device_Door.DoorLocationArea AS DoorLocationArea, System_Device_Door.DoorLocationFloor AS DoorLocationFloor, System_Timeschedule_Master.TimescheduleName AS TimescheduleName, Data_Person_Cardholder.IDAccessRightID1 AS IDAccessRightID, Data_AccessRight_Detail.AccessRightID AS AccessRightID, Data_AccessRight_Master.AccessRightName AS AccessRightName," & _
                                              "     Data_Person.CompanyName AS CompanyName, Data_Person.DepartmentName AS DepartmentName"
                strSQLString = strSQLString + " FROM"
                strSQLString = strSQLString + "     Data_Person_Cardholder INNER JOIN System_Device_Door INNER JOIN Data_AccessRight_Detail ON System_Device_Door.DoorID = Data_AccessRight_Detail.DoorID AND System_Device_Door.DeviceID = Data_AccessRight_Detail.DeviceID AND" & _
                                              " System_Device_Door.SystemWorkID = Data_AccessRight_Detail.SystemWorkID INNER JOIN"
                ' Detail slot 4 joins through IDAccessRightID4.
                strSQLString = strSQLString + "     Data_AccessRight_Master ON Data_AccessRight_Detail.AccessRightID = Data_AccessRight_Master.AccessRightID ON Data_Person_Cardholder.IDAccessRightID4 = Data_AccessRight_Detail.AccessRightID LEFT OUTER JOIN System_Timeschedule_Master ON Data_AccessRight_Detail.TimescheduleID = System_Timeschedule_Master.TimescheduleID RIGHT OUTER JOIN Data_Person ON Data_Person_Cardholder.PersonID = Data_Person.PersonID"
                strSQLString = strSQLString + strSQLString_Header_Subject + " AND IDRF Is Not NULL AND IDRF <> ''"
                If strSQLString_Subject_Detail <> "" Then
                    strSQLString = strSQLString + strSQLString_Subject_Detail
                End If
                If strSQLString_Object_Detail <> "" Then
                    strSQLString = strSQLString + strSQLString_Object_Detail
                End If

                ' Slot 5 of the detail begins.
                strSQLString = strSQLString + " UNION"
                strSQLString = strSQLString + " SELECT"
                strSQLString = strSQLString + "     Data_Person.PersonID AS PersonID, Data_Person.PersonLastName AS PersonLastName, Data_Person_Cardholder.IDIndex AS IDIndex, Data_Person_Cardholder.IDRF AS IDRF, System_Device_Door.DoorName AS DoorName, System_Device_Door.DoorLocationArea AS DoorLocationArea, System_Device_Door.DoorLocationFloor AS DoorLocationFloor, System_Timeschedule_Master.TimescheduleName AS TimescheduleName, Data_Person_Cardholder.IDAccessRightID1 AS IDAccessRightID, Data_AccessRight_Detail.AccessRightID AS AccessRightID, Data_AccessRight_Master.AccessRightName AS AccessRightName," & _
                                              "     Data_Person.CompanyName AS CompanyName, Data_Person.DepartmentName AS DepartmentName"
                strSQLString = strSQLString + " FROM"
                strSQLString = strSQLString + "     Data_Person_Cardholder INNER JOIN System_Device_Door INNER JOIN Data_AccessRight_Detail ON System_Device_Door.DoorID = Data_AccessRight_Detail.DoorID AND System_Device_Door.DeviceID = Data_AccessRight_Detail.DeviceID AND" & _
                                              " System_Device_Door.SystemWorkID = Data_AccessRight_Detail.SystemWorkID INNER JOIN"
                ' Detail slot 5 joins through IDAccessRightID5.
                strSQLString = strSQLString + "     Data_AccessRight_Master ON Data_AccessRight_Detail.AccessRightID = Data_AccessRight_Master.AccessRightID ON Data_Person_Cardholder.IDAccessRightID5 = Data_AccessRight_Detail.AccessRightID LEFT OUTER JOIN System_Timeschedule_Master ON Data_AccessRight_Detail.TimescheduleID = System_Timeschedule_Master.TimescheduleID RIGHT OUTER JOIN Data_Person ON Data_Person_Cardholder.PersonID = Data_Person.PersonID"
                strSQLString = strSQLString + strSQLString_Header_Subject + " AND IDRF Is Not NULL AND IDRF <> ''"
                If strSQLString_Subject_Detail <> "" Then
                    strSQLString = strSQLString + strSQLString_Subject_Detail
                End If
                If strSQLString_Object_Detail <> "" Then
                    strSQLString = strSQLString + strSQLString_Object_Detail
                End If

                ' Slot 6 of the detail begins.
                strSQLString = strSQLString + " UNION"
                strSQLString = strSQLString + " SELECT"
                strSQLString = strSQLString + "     Data_Person.PersonID AS PersonID, Data_Person.PersonLastName AS PersonLastName, Data_Person_Cardholder.IDIndex AS IDIndex, Data_Person_Cardholder.IDRF AS IDRF, System_Device_Door.DoorName AS DoorName, System_Device_Door.DoorLocationArea AS DoorLocationArea, System_Device_Door.DoorLocationFloor AS DoorLocationFloor, System_Timeschedule_Master.TimescheduleName AS TimescheduleName, Data_Person_Cardholder.IDAccessRightID1 AS IDAccessRightID, Data_AccessRight_Detail.AccessRightID AS AccessRightID, Data_AccessRight_Master.AccessRightName AS AccessRightName," & _
                                              "     Data_Person.CompanyName AS CompanyName, Data_Person.DepartmentName AS DepartmentName"
                strSQLString = strSQLString + " FROM"
                strSQLString = strSQLString + "     Data_Person_Cardholder INNER JOIN System_Device_Door INNER JOIN Data_AccessRight_Detail ON System_Device_Door.DoorID = Data_AccessRight_Detail.DoorID AND System_Device_Door.DeviceID = Data_AccessRight_Detail.DeviceID AND" & _
                                              " System_Device_Door.SystemWorkID = Data_AccessRight_Detail.SystemWorkID INNER JOIN"
                ' Detail slot 6 joins through IDAccessRightID6.
                strSQLString = strSQLString + "     Data_AccessRight_Master ON Data_AccessRight_Detail.AccessRightID = Data_AccessRight_Master.AccessRightID ON Data_Person_Cardholder.IDAccessRightID6 = Data_AccessRight_Detail.AccessRightID LEFT OUTER JOIN System_Timeschedule_Master ON Data_AccessRight_Detail.TimescheduleID = System_Timeschedule_Master.TimescheduleID RIGHT OUTER JOIN Data_Person ON Data_Person_Cardholder.PersonID = Data_Person.PersonID"
                strSQLString = strSQLString + strSQLString_Header_Subject + " AND IDRF Is Not NULL AND IDRF <> ''"
                If strSQLString_Subject_Detail <> "" Then
                    strSQLString = strSQLString + strSQLString_Subject_Detail
                End If
                If strSQLString_Object_Detail <> "" Then
                    strSQLString = strSQLString + strSQLString_Object_Detail
                End If

                ' Slot 7 of the detail begins.
                strSQLString = strSQLString + " UNION"
                strSQLString = strSQLString + " SELECT"
                strSQLString = strSQLString + "     Data_Person.PersonID AS PersonID, Data_Person.PersonLastName AS PersonLastName, Data_Person_Cardholder.IDIndex AS IDIndex, Data_Person_Cardholder.IDRF AS IDRF, System_Device_Door.DoorName AS DoorName, System_Device_Door.DoorLocationArea AS DoorLocationArea, System_Device_Door.DoorLocationFloor AS DoorLocationFloor, System_Timeschedule_Master.TimescheduleName AS TimescheduleName, Data_Person_Cardholder.IDAccessRightID1 AS IDAccessRightID, Data_AccessRight_Detail.AccessRightID AS AccessRightID, Data_AccessRight_Master.AccessRightName AS AccessRightName," & _
                                              "     Data_Person.CompanyName AS CompanyName, Data_Person.DepartmentName AS DepartmentName"
                strSQLString = strSQLString + " FROM"
                strSQLString = strSQLString + "     Data_Person_Cardholder INNER JOIN System_Device_Door INNER JOIN Data_AccessRight_Detail ON System_Device_Door.DoorID = Data_AccessRight_Detail.DoorID AND System_Device_Door.DeviceID = Data_AccessRight_Detail.DeviceID AND" & _
                                              " System_Device_Door.SystemWorkID = Data_AccessRight_Detail.SystemWorkID INNER JOIN"
                ' Detail slot 7 joins through IDAccessRightID7.
                strSQLString = strSQLString + "     Data_AccessRight_Master ON Data_AccessRight_Detail.AccessRightID = Data_AccessRight_Master.AccessRightID ON Data_Person_Cardholder.IDAccessRightID7 = Data_AccessRight_Detail.AccessRightID LEFT OUTER JOIN System_Timeschedule_Master ON Data_AccessRight_Detail.TimescheduleID = System_Timeschedule_Master.TimescheduleID RIGHT OUTER JOIN Data_Person ON Data_Person_Cardholder.PersonID = Data_Person.PersonID"
                strSQLString = strSQLString + strSQLString_Header_Subject + " AND IDRF Is Not NULL AND IDRF <> ''"
                If strSQLString_Subject_Detail <> "" Then
                    strSQLString = strSQLString + strSQLString_Subject_Detail
                End If
                If strSQLString_Object_Detail <> "" Then
                    strSQLString = strSQLString + strSQLString_Object_Detail
                End If

                ' Slot 8 of the detail begins.
                strSQLString = strSQLString + " UNION"
                strSQLString = strSQLString + " SELECT"
                strSQLString = strSQLString + "     Data_Person.PersonID AS PersonID, Data_Person.PersonLastName AS PersonLastName, Data_Person_Cardholder.IDIndex AS IDIndex, Data_Person_Cardholder.IDRF AS IDRF, System_Device_Door.DoorName AS DoorName, System_Device_Door.DoorLocationArea AS DoorLocationArea, System_Device_Door.DoorLocationFloor AS DoorLocationFloor, System_Timeschedule_Master.TimescheduleName AS TimescheduleName, Data_Person_Cardholder.IDAccessRightID1 AS IDAccessRightID, Data_AccessRight_Detail.AccessRightID AS AccessRightID, Data_AccessRight_Master.AccessRightName AS AccessRightName," & _
                                              "     Data_Person.CompanyName AS CompanyName, Data_Person.DepartmentName AS DepartmentName"
                strSQLString = strSQLString + " FROM"
                strSQLString = strSQLString + "     Data_Person_Cardholder INNER JOIN System_Device_Door INNER JOIN Data_AccessRight_Detail ON System_Device_Door.DoorID = Data_AccessRight_Detail.DoorID AND System_Device_Door.DeviceID = Data_AccessRight_Detail.DeviceID AND" & _
                                              " System_Device_Door.SystemWorkID = Data_AccessRight_Detail.SystemWorkID INNER JOIN"
                ' Detail slot 8 joins through IDAccessRightID8.
                strSQLString = strSQLString + "     Data_AccessRight_Master ON Data_AccessRight_Detail.AccessRightID = Data_AccessRight_Master.AccessRightID ON Data_Person_Cardholder.IDAccessRightID8 = Data_AccessRight_Detail.AccessRightID LEFT OUTER JOIN System_Timeschedule_Master ON Data_AccessRight_Detail.TimescheduleID = System_Timeschedule_Master.TimescheduleID RIGHT OUTER JOIN Data_Person ON Data_Person_Cardholder.PersonID = Data_Person.PersonID"
                strSQLString = strSQLString + strSQLString_Header_Subject + " AND IDRF Is Not NULL AND IDRF <> ''"
                If strSQLString_Subject_Detail <> "" Then
                    strSQLString = strSQLString + strSQLString_Subject_Detail
                End If
                If strSQLString_Object_Detail <> "" Then
                    strSQLString = strSQLString + strSQLString_Object_Detail
                End If

                ' Slot 9 of the detail begins.
                strSQLString = strSQLString + " UNION"
                strSQLString = strSQLString + " SELECT"
                strSQLString = strSQLString + "     Data_Person.PersonID AS PersonID, Data_Person.PersonLastName AS PersonLastName, Data_Person_Cardholder.IDIndex AS IDIndex, Data_Person_Cardholder.IDRF AS IDRF, System_Device_Door.DoorName AS DoorName, System_Device_Door.DoorLocationArea AS DoorLocationArea, System_Device_Door.DoorLocationFloor AS DoorLocationFloor, System_Timeschedule_Master.TimescheduleName AS TimescheduleName, Data_Person_Cardholder.IDAccessRightID1 AS IDAccessRightID, Data_AccessRight_Detail.AccessRightID AS AccessRightID, Data_AccessRight_Master.AccessRightName AS AccessRightName," & _
                                              "     Data_Person.CompanyName AS CompanyName, Data_Person.DepartmentName AS DepartmentName"
                strSQLString = strSQLString + " FROM"
                strSQLString = strSQLString + "     Data_Person_Cardholder INNER JOIN System_Device_Door INNER JOIN Data_AccessRight_Detail ON System_Device_Door.DoorID = Data_AccessRight_Detail.DoorID AND System_Device_Door.DeviceID = Data_AccessRight_Detail.DeviceID AND" & _
                                              " System_Device_Door.SystemWorkID = Data_AccessRight_Detail.SystemWorkID INNER JOIN"
                ' Detail slot 9 joins through IDAccessRightID9.
                strSQLString = strSQLString + "     Data_AccessRight_Master ON Data_AccessRight_Detail.AccessRightID = Data_AccessRight_Master.AccessRightID ON Data_Person_Cardholder.IDAccessRightID9 = Data_AccessRight_Detail.AccessRightID LEFT OUTER JOIN System_Timeschedule_Master ON Data_AccessRight_Detail.TimescheduleID = System_Timeschedule_Master.TimescheduleID RIGHT OUTER JOIN Data_Person ON Data_Person_Cardholder.PersonID = Data_Person.PersonID"
                strSQLString = strSQLString + strSQLString_Header_Subject + " AND IDRF Is Not NULL AND IDRF <> ''"
                If strSQLString_Subject_Detail <> "" Then
                    strSQLString = strSQLString + strSQLString_Subject_Detail
                End If
                If strSQLString_Object_Detail <> "" Then
                    strSQLString = strSQLString + strSQLString_Object_Detail
                End If

                ' Slot 10, the last detail part. The derived table closes after its WHERE.
                strSQLString = strSQLString + " UNION"
                strSQLString = strSQLString + " SELECT"
                strSQLString = strSQLString + "     Data_Person.PersonID AS PersonID, Data_Person.PersonLastName AS PersonLastName, Data_Person_Cardholder.IDIndex AS IDIndex, Data_Person_Cardholder.IDRF AS IDRF, System_Device_Door.DoorName AS DoorName, System_Device_Door.DoorLocationArea AS DoorLocationArea, System_Device_Door.DoorLocationFloor AS DoorLocationFloor, System_Timeschedule_Master.TimescheduleName AS TimescheduleName, Data_Person_Cardholder.IDAccessRightID1 AS IDAccessRightID, Data_AccessRight_Detail.AccessRightID AS AccessRightID, Data_AccessRight_Master.AccessRightName AS AccessRightName," & _
                                              "     Data_Person.CompanyName AS CompanyName, Data_Person.DepartmentName AS DepartmentName"
                strSQLString = strSQLString + " FROM"
                strSQLString = strSQLString + "     Data_Person_Cardholder INNER JOIN System_Device_Door INNER JOIN Data_AccessRight_Detail ON System_Device_Door.DoorID = Data_AccessRight_Detail.DoorID AND System_Device_Door.DeviceID = Data_AccessRight_Detail.DeviceID AND" & _
                                              " System_Device_Door.SystemWorkID = Data_AccessRight_Detail.SystemWorkID INNER JOIN"
                ' Detail slot 10 joins through IDAccessRightID10.
                strSQLString = strSQLString + "     Data_AccessRight_Master ON Data_AccessRight_Detail.AccessRightID = Data_AccessRight_Master.AccessRightID ON Data_Person_Cardholder.IDAccessRightID10 = Data_AccessRight_Detail.AccessRightID LEFT OUTER JOIN System_Timeschedule_Master ON Data_AccessRight_Detail.TimescheduleID = System_Timeschedule_Master.TimescheduleID RIGHT OUTER JOIN Data_Person ON Data_Person_Cardholder.PersonID = Data_Person.PersonID"
                strSQLString = strSQLString + strSQLString_Header_Subject + " AND IDRF Is Not NULL AND IDRF <> ''"
                If strSQLString_Subject_Detail <> "" Then
                    strSQLString = strSQLString + strSQLString_Subject_Detail
                End If
                If strSQLString_Object_Detail <> "" Then
                    ' Last fragment inside the final detail part, before the derived table closes.
                    strSQLString = strSQLString + strSQLString_Object_Detail
                End If
                ' This alias is required for the derived table. The outer WHERE below applies the
                ' person filters, as it does for the header.
                strSQLString = strSQLString + ") AS DOORS"

                '// Define WHERE SQL for filtering
                strSQLString = strSQLString + strSQLString_Header_Subject
                ' The person filters use the aliases PersonID, PersonLastName, CompanyName and
                ' DepartmentName, which the detail list also exposes. If any of these aliases were
                ' taken out of the detail SELECT, this outer WHERE would fail.
                If strSQLString_Header <> "" Then
                    strSQLString = strSQLString + strSQLString_Header
                End If
                ' Ordering by PersonID, then IDIndex, keeps each person's cards and doors grouped
                ' in the child grids.
                strSQLString = strSQLString + " ORDER BY PersonID, IDIndex"
                ' Second round trip. Nothing is bound yet, so if this throws, the fetched header
                ' rows are simply dropped with the DataSet.
                dataTableDetail = DatabaseHelper.cmdGetDataTable(strSQLString)

                '// Add DataTable to DataSet
                dataSetReport.Tables.Add(dataTableHeader)
                ' The detail is added second and becomes Tables(1). The grid binds to Tables(0),
                ' the header.
                dataSetReport.Tables.Add(dataTableDetail)
                ' Relations.Add with this overload also creates constraints. IDRF must be unique
                ' among the header rows, and every IDRF in the detail must also occur in the
                ' header, or Add throws. This method has no Catch around it, so the exception
                ' leaves the method after the Finally disposes the wait dialog. The header and
                ' detail queries use the same joins and the same WHERE fragments, which keeps the
                ' detail card numbers a subset of the header card numbers. Two header rows with
                ' the same IDRF still break the unique constraint.
                dataSetReport.Relations.Add("DoorList", dataTableHeader.Columns.Item("IDRF"), dataTableDetail.Columns.Item("IDRF"))
                ' Only one of the two result grids is shown at a time. The door-first branch
                ' reverses both settings at 921 and 922.
                lcAccessibleDoorsGrid.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                ' The card-first grid is shown and the door-first grid hidden. The hidden grid
                ' keeps the DataSource of Nothing set at the start of the method.
                lcAllowedCardHoldersGrid.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never

                ' BeginUpdate and EndUpdate bracket the column edits, so the view lays itself out
                ' once, at EndUpdate.
                gvAccessibleCardHolderList.BeginUpdate()
                ' The grid binds to the header's DefaultView. Child rows are reached through the
                ' DoorList relation of the same DataSet, so the relation must exist before this
                ' binding.
                grdAccessibleDoorReport.DataSource = dataSetReport.Tables(0).DefaultView
                gridView = gvAccessibleCardHolderList
                ' Editing is off, so cells open no editor, and the bound DataTable rows are not
                ' changed through this grid.
                gridView.OptionsBehavior.Editable = False
                ' The columns are addressed by position. The view must already have at least ten
                ' columns, or Columns(9) throws. Setting FieldName binds each column to its data
                ' column by name, not by position.
                gridView.Columns(0).FieldName = "PersonID"
                ' Positions 0 to 4 carry person data and positions 5 to 9 carry card data. The
                ' captions below follow the same split.
                gridView.Columns(1).FieldName = "PersonLastName"
                gridView.Columns(2).FieldName = "CompanyName"
                gridView.Columns(3).FieldName = "DepartmentName"
                gridView.Columns(4).FieldName = "TitleName"
                gridView.Columns(5).FieldName = "IDIndex"
                gridView.Columns(6).FieldName = "IDRF"
                gridView.Columns(7).FieldName = "IDType"
                ' IDValidDateStart and IDValidDateEnd hold the smalldatetime values from the
                ' header query, so they arrive already rounded to the minute.
                gridView.Columns(8).FieldName = "IDValidDateStart"
                gridView.Columns(9).FieldName = "IDValidDateEnd"
                ' The caption arrays are read from index 1 upward; index 0 is not used here.
                gridView.Columns(0).Caption = grdADReportCardHolderCol(1)
                ' Person captions are read from indices 1 to 5 of grdADReportCardHolderCol, in the
                ' same order as columns 0 to 4.
                gridView.Columns(1).Caption = grdADReportCardHolderCol(2)
                gridView.Columns(2).Caption = grdADReportCardHolderCol(3)
                gridView.Columns(3).Caption = grdADReportCardHolderCol(4)
                gridView.Columns(4).Caption = grdADReportCardHolderCol(5)
                ' Card captions restart at index 1 of a second array, so card columns 5 to 9 map
                ' to grdADReportCardCol(1) to grdADReportCardCol(5).
                gridView.Columns(5).Caption = grdADReportCardCol(1)
                gridView.Columns(6).Caption = grdADReportCardCol(2)
                gridView.Columns(7).Caption = grdADReportCardCol(3)
                gridView.Columns(8).Caption = grdADReportCardCol(4)
                gridView.Columns(9).Caption = grdADReportCardCol(5)
                ' Visibility is set for every column on each run, so this code's settings apply
                ' again before a saved layout is restored on top of them.
                gridView.Columns(0).Visible = True
                gridView.Columns(1).Visible = True
                gridView.Columns(2).Visible = True
                gridView.Columns(3).Visible = True
                gridView.Columns(4).Visible = True
                gridView.Columns(5).Visible = True
                gridView.Columns(6).Visible = True
                ' IDType stays bound to its data column but is hidden.
                gridView.Columns(7).Visible = False
                ' Columns 8 and 9 show the validity dates. Only IDType, among the ten, is hidden.
                gridView.Columns(8).Visible = True
                gridView.Columns(9).Visible = True
                ' BestFitColumns measures the rows just bound, so it must come after the
                ' DataSource is set. A layout restored later can still override these widths.
                gridView.BestFitColumns()
                ' The alias is dropped before EndUpdate. The next block reuses the variable for
                ' the door view.
                gridView = Nothing
                ' Pairs with the BeginUpdate above. The view applies all the column changes at
                ' this point.
                gvAccessibleCardHolderList.EndUpdate()

                ' The child view is configured inside its own update bracket, separate from the
                ' master view's.
                gvAccessibleDoorList.BeginUpdate()
                gridView = gvAccessibleDoorList
                ' Child rows are read-only as well, like the master rows.
                gridView.OptionsBehavior.Editable = False
                ' The door view is the child level. PersonID, IDIndex and IDRF are bound but
                ' hidden at 550 to 552, because the parent row already shows them.
                gridView.Columns(0).FieldName = "PersonID"
                gridView.Columns(1).FieldName = "IDIndex"
                gridView.Columns(2).FieldName = "IDRF"
                ' DoorName, DoorLocationArea and DoorLocationFloor are the visible door columns of
                ' each card's child list.
                gridView.Columns(3).FieldName = "DoorName"
                gridView.Columns(4).FieldName = "DoorLocationArea"
                gridView.Columns(5).FieldName = "DoorLocationFloor"
                ' IDAccessRightID and AccessRightID are bound but kept hidden. Of the right, only
                ' AccessRightName is visible.
                gridView.Columns(6).FieldName = "IDAccessRightID"
                gridView.Columns(7).FieldName = "AccessRightID"
                ' Positions 0 to 8 must already exist in this view. The detail query also returns
                ' TimescheduleName, but no column of this view is bound to it here.
                gridView.Columns(8).FieldName = "AccessRightName"
                ' Only the door name, area, floor and access-right name get captions. The
                ' remaining columns are hidden at 550 to 554.
                gridView.Columns(3).Caption = grdADReportDoorCol(1)
                gridView.Columns(4).Caption = grdADReportDoorCol(2)
                gridView.Columns(5).Caption = grdADReportDoorCol(3)
                ' Column 8 takes the fourth door caption, because columns 6 and 7 are hidden and
                ' get none.
                gridView.Columns(8).Caption = grdADReportDoorCol(4)
                ' Hidden columns stay bound, so a restored layout can still make them visible.
                gridView.Columns(0).Visible = False
                gridView.Columns(1).Visible = False
                gridView.Columns(2).Visible = False
                gridView.Columns(6).Visible = False
                gridView.Columns(7).Visible = False
                ' Fits the child column widths. The saved layout restored below can replace them.
                gridView.BestFitColumns()
                gridView = Nothing
                ' Pairs with the BeginUpdate above. The child view's column changes take effect
                ' here.
                gvAccessibleDoorList.EndUpdate()

                '// Load Grid Layout
                Try
                    ' Saved layouts are restored after the code sets up the columns, so a saved
                    ' column order, width or visibility replaces the settings above. The files are
                    ' read from <StartupPath>\GridLayout\RenviTo_<grid>.xml. All three restores
                    ' share one Try, so a missing or unreadable first file also skips the other
                    ' two, and the code settings stay in effect.
                    gvAccessibleCardHolderList.RestoreLayoutFromXml(Application.StartupPath & "\GridLayout\" & "RenviTo_" & "grdAccessibleCardHolderList" & ".xml")
                    ' Expanding groups after the restore opens any grouping the saved layout turns
                    ' on.
                    gvAccessibleCardHolderList.ExpandAllGroups()
                    ' No column of this view is set in this method. Its appearance comes only from
                    ' this saved layout, when the file loads.
                    gvAccessibleCardList.RestoreLayoutFromXml(Application.StartupPath & "\GridLayout\" & "RenviTo_" & "grdAccessibleCardList" & ".xml")
                    gvAccessibleCardList.ExpandAllGroups()
                    ' The door view's saved layout overrides the captions and hidden columns set
                    ' by the code above.
                    gvAccessibleDoorList.RestoreLayoutFromXml(Application.StartupPath & "\GridLayout\" & "RenviTo_" & "grdAccessibleDoorList" & ".xml")
                    ' Opens any groups the restored door layout defines.
                    gvAccessibleDoorList.ExpandAllGroups()
                Catch
                End Try

                '// Update process notification
                iRowCount = gvAccessibleCardHolderList.RowCount
                ' BeginUpdate stops the grid from repainting while every master row is expanded
                ' one at a time.
                gvAccessibleCardHolderList.BeginUpdate()
                ' An exception from one expansion is swallowed, and the report keeps every row
                ' expanded before it.
                Try
                    ' The For bound is evaluated once, so it equals iRowCount. ExpandMasterRow(i,
                    ' 0) opens relation index 0, which is DoorList, the only relation on the
                    ' header table.
                    For i As Integer = 0 To gvAccessibleCardHolderList.RowCount - 1
                        ' The caption shows progress as the text of msg0904 followed by the
                        ' current and total rows, for example "(3/120)" while the third of 120
                        ' rows expands.
                        fWaitForm.Caption = msg0904 + " (" + CStr(i + 1) + "/" + CStr(iRowCount) + ")"
                        ' Expanding each master row fills its detail grid from the DoorList
                        ' relation. An exception ends the loop silently, and the rows after it
                        ' stay collapsed.
                        gvAccessibleCardHolderList.ExpandMasterRow(i, 0)
                    Next
                Catch ex As Exception
                End Try
                ' EndUpdate runs after the loop whether or not the loop stopped early, because the
                ' Try sits inside the Begin/End pair.
                gvAccessibleCardHolderList.EndUpdate()

            Else
                '// Define Header SQL
                strSQLString = ""

                ' The door-first header has no derived-table wrapper and no person filters. Every
                ' selected column is a door column, so UNION collapses the result to one row per
                ' door, however many rights or cards reach it. That single row per door is what
                ' the unique constraint at 920 depends on.
                strSQLString = strSQLString + " SELECT"
                ' Only the six door columns are selected. With no person or card column, all the
                ' joined rows for one door are identical, however many cards reach it, and they
                ' merge.
                strSQLString = strSQLString + "     System_Device_Door.SystemWorkID AS SystemWorkID, System_Device_Door.DeviceID AS DeviceID, System_Device_Door.DoorID AS DoorID," & _
                                              "     System_Device_Door.DoorLocationArea AS DoorLocationArea, System_Device_Door.DoorLocationFloor AS DoorLocationFloor, System_Device_Door.DoorName AS DoorName"
                ' The FROM clause below starts from the time-schedule table and works outward. Its
                ' final RIGHT OUTER JOIN keeps door rows even where every other table is NULL.
                strSQLString = strSQLString + " FROM"
                ' The RIGHT join to System_Device_Door at the end keeps every door, even one that
                ' no access right reaches. The LEFT join to Data_Person_Cardholder keeps rights
                ' that no card references in this slot.
                strSQLString = strSQLString + "     System_Timeschedule_Master AS System_Timeschedule_Master RIGHT OUTER JOIN Data_AccessRight_Detail AS Data_AccessRight_Detail INNER JOIN Data_AccessRight_Master AS Data_AccessRight_Master ON Data_AccessRight_Detail.AccessRightID = Data_AccessRight_Master.AccessRightID LEFT OUTER JOIN Data_Person_Cardholder AS Data_Person_Cardholder ON" & _
                                      "     Data_AccessRight_Detail.AccessRightID = Data_Person_Cardholder.IDAccessRightID1 LEFT OUTER JOIN Data_Person AS Data_Person ON Data_Person_Cardholder.PersonID = Data_Person.PersonID ON System_Timeschedule_Master.TimescheduleID = Data_AccessRight_Detail.TimescheduleID RIGHT OUTER JOIN System_Device_Door AS System_Device_Door" & _
                                      "     ON Data_AccessRight_Detail.SystemWorkID = System_Device_Door.SystemWorkID AND Data_AccessRight_Detail.DeviceID = System_Device_Door.DeviceID AND Data_AccessRight_Detail.DoorID = System_Device_Door.DoorID"
                ' Only the object fragment is added here. Person, card, company and department
                ' filters never narrow the door list, so a door with no matching cardholder still
                ' appears, with no child rows.
                strSQLString = strSQLString + strSQLString_Header_Subject
                ' The object fragment holds the only conditions in the header parts, so the area,
                ' floor and door picks alone decide which doors are listed.
                If strSQLString_Object_Detail <> "" Then
                    ' The same door filter is applied in the detail, which keeps the detail's
                    ' doors within the header's doors.
                    strSQLString = strSQLString + strSQLString_Object_Detail
                End If

                ' Every part ends with a RIGHT join to System_Device_Door and filters only door
                ' columns, so each part returns the same set of doors. The UNION gives that set
                ' with each door once.
                strSQLString = strSQLString + " UNION"
                strSQLString = strSQLString + " SELECT"
                ' The first part's aliases name the output columns. SystemWorkID, DeviceID and
                ' DoorID form the key that the CardHolderList relation uses.
                strSQLString = strSQLString + "     System_Device_Door.SystemWorkID AS SystemWorkID, System_Device_Door.DeviceID AS DeviceID, System_Device_Door.DoorID AS DoorID," & _
                                              "     System_Device_Door.DoorLocationArea AS DoorLocationArea, System_Device_Door.DoorLocationFloor AS DoorLocationFloor, System_Device_Door.DoorName AS DoorName"
                strSQLString = strSQLString + " FROM"
                ' This is slot 2 of the door-first header. Apart from the slot column, the part
                ' must keep the same join and column list as slot 1.
                strSQLString = strSQLString + "     System_Timeschedule_Master AS System_Timeschedule_Master RIGHT OUTER JOIN Data_AccessRight_Detail AS Data_AccessRight_Detail INNER JOIN Data_AccessRight_Master AS Data_AccessRight_Master ON Data_AccessRight_Detail.AccessRightID = Data_AccessRight_Master.AccessRightID LEFT OUTER JOIN Data_Person_Cardholder AS Data_Person_Cardholder ON" & _
                                              "     Data_AccessRight_Detail.AccessRightID = Data_Person_Cardholder.IDAccessRightID2 LEFT OUTER JOIN Data_Person AS Data_Person ON Data_Person_Cardholder.PersonID = Data_Person.PersonID ON System_Timeschedule_Master.TimescheduleID = Data_AccessRight_Detail.TimescheduleID RIGHT OUTER JOIN System_Device_Door AS System_Device_Door" & _
                                              "     ON Data_AccessRight_Detail.SystemWorkID = System_Device_Door.SystemWorkID AND Data_AccessRight_Detail.DeviceID = System_Device_Door.DeviceID AND Data_AccessRight_Detail.DoorID = System_Device_Door.DoorID"
                ' The header parts take only WHERE 1=1 and the object fragment. No IDRF test and
                ' no card condition is added here.
                strSQLString = strSQLString + strSQLString_Header_Subject
                If strSQLString_Object_Detail <> "" Then
                    strSQLString = strSQLString + strSQLString_Object_Detail
                End If

                ' Slot 3 of the door-first header begins.
                strSQLString = strSQLString + " UNION"
                strSQLString = strSQLString + " SELECT"
                strSQLString = strSQLString + "     System_Device_Door.SystemWorkID AS SystemWorkID, System_Device_Door.DeviceID AS DeviceID, System_Device_Door.DoorID AS DoorID," & _
                                              "     System_Device_Door.DoorLocationArea AS DoorLocationArea, System_Device_Door.DoorLocationFloor AS DoorLocationFloor, System_Device_Door.DoorName AS DoorName"
                strSQLString = strSQLString + " FROM"
                ' The join for slot 3. Only the IDAccessRightID3 reference differs from slot 1.
                strSQLString = strSQLString + "     System_Timeschedule_Master AS System_Timeschedule_Master RIGHT OUTER JOIN Data_AccessRight_Detail AS Data_AccessRight_Detail INNER JOIN Data_AccessRight_Master AS Data_AccessRight_Master ON Data_AccessRight_Detail.AccessRightID = Data_AccessRight_Master.AccessRightID LEFT OUTER JOIN Data_Person_Cardholder AS Data_Person_Cardholder ON" & _
                                              "     Data_AccessRight_Detail.AccessRightID = Data_Person_Cardholder.IDAccessRightID3 LEFT OUTER JOIN Data_Person AS Data_Person ON Data_Person_Cardholder.PersonID = Data_Person.PersonID ON System_Timeschedule_Master.TimescheduleID = Data_AccessRight_Detail.TimescheduleID RIGHT OUTER JOIN System_Device_Door AS System_Device_Door ON Data_AccessRight_Detail.SystemWorkID = System_Device_Door.SystemWorkID AND" & _
                                              "     Data_AccessRight_Detail.DeviceID = System_Device_Door.DeviceID And Data_AccessRight_Detail.DoorID = System_Device_Door.DoorID"
                ' Same door-only WHERE as the other header parts.
                strSQLString = strSQLString + strSQLString_Header_Subject
                If strSQLString_Object_Detail <> "" Then
                    strSQLString = strSQLString + strSQLString_Object_Detail
                End If

                ' Slot 4 of the door-first header begins.
                strSQLString = strSQLString + " UNION"
                strSQLString = strSQLString + " SELECT"
                strSQLString = strSQLString + "     System_Device_Door.SystemWorkID AS SystemWorkID, System_Device_Door.DeviceID AS DeviceID, System_Device_Door.DoorID AS DoorID," & _
                                              "     System_Device_Door.DoorLocationArea AS DoorLocationArea, System_Device_Door.DoorLocationFloor AS DoorLocationFloor, System_Device_Door.DoorName AS DoorName"
                strSQLString = strSQLString + " FROM"
                ' The join for slot 4, through IDAccessRightID4.
                strSQLString = strSQLString + "     System_Timeschedule_Master AS System_Timeschedule_Master RIGHT OUTER JOIN Data_AccessRight_Detail AS Data_AccessRight_Detail INNER JOIN Data_AccessRight_Master AS Data_AccessRight_Master ON Data_AccessRight_Detail.AccessRightID = Data_AccessRight_Master.AccessRightID LEFT OUTER JOIN Data_Person_Cardholder AS Data_Person_Cardholder ON" & _
                                              "     Data_AccessRight_Detail.AccessRightID = Data_Person_Cardholder.IDAccessRightID4 LEFT OUTER JOIN Data_Person AS Data_Person ON Data_Person_Cardholder.PersonID = Data_Person.PersonID ON System_Timeschedule_Master.TimescheduleID = Data_AccessRight_Detail.TimescheduleID RIGHT OUTER JOIN System_Device_Door AS System_Device_Door ON Data_AccessRight_Detail.SystemWorkID = System_Device_Door.SystemWorkID AND" & _
                                              "     Data_AccessRight_Detail.DeviceID = System_Device_Door.DeviceID And Data_AccessRight_Detail.DoorID = System_Device_Door.DoorID"
                strSQLString = strSQLString + strSQLString_Header_Subject
                If strSQLString_Object_Detail <> "" Then
                    strSQLString = strSQLString + strSQLString_Object_Detail
                End If

                ' Slot 5 of the door-first header begins.
                strSQLString = strSQLString + " UNION"
                strSQLString = strSQLString + " SELECT"
                strSQLString = strSQLString + "     System_Device_Door.SystemWorkID AS SystemWorkID, System_Device_Door.DeviceID AS DeviceID, System_Device_Door.DoorID AS DoorID," & _
                                              "     System_Device_Door.DoorLocationArea AS DoorLocationArea, System_Device_Door.DoorLocationFloor AS DoorLocationFloor, System_Device_Door.DoorName AS DoorName"
                strSQLString = strSQLString + " FROM"
                ' The join for slot 5, through IDAccessRightID5.
                strSQLString = strSQLString + "     System_Timeschedule_Master AS System_Timeschedule_Master RIGHT OUTER JOIN Data_AccessRight_Detail AS Data_AccessRight_Detail INNER JOIN Data_AccessRight_Master AS Data_AccessRight_Master ON Data_AccessRight_Detail.AccessRightID = Data_AccessRight_Master.AccessRightID LEFT OUTER JOIN Data_Person_Cardholder AS Data_Person_Cardholder ON" & _
                                              "     Data_AccessRight_Detail.AccessRightID = Data_Person_Cardholder.IDAccessRightID5 LEFT OUTER JOIN Data_Person AS Data_Person ON Data_Person_Cardholder.PersonID = Data_Person.PersonID ON System_Timeschedule_Master.TimescheduleID = Data_AccessRight_Detail.TimescheduleID RIGHT OUTER JOIN System_Device_Door AS System_Device_Door ON Data_AccessRight_Detail.SystemWorkID = System_Device_Door.SystemWorkID AND" & _
                                              "     Data_AccessRight_Detail.DeviceID = System_Device_Door.DeviceID And Data_AccessRight_Detail.DoorID = System_Device_Door.DoorID"
                strSQLString = strSQLString + strSQLString_Header_Subject
                If strSQLString_Object_Detail <> "" Then
                    strSQLString = strSQLString + strSQLString_Object_Detail
                End If

                ' Slot 6 of the door-first header begins.
                strSQLString = strSQLString + " UNION"
                strSQLString = strSQLString + " SELECT"
                strSQLString = strSQLString + "     System_Device_Door.SystemWorkID AS SystemWorkID, System_Device_Door.DeviceID AS DeviceID, System_Device_Door.DoorID AS DoorID," & _
                                              "     System_Device_Door.DoorLocationArea AS DoorLocationArea, System_Device_Door.DoorLocationFloor AS DoorLocationFloor, System_Device_Door.DoorName AS DoorName"
                strSQLString = strSQLString + " FROM"
                ' The join for slot 6, through IDAccessRightID6.
                strSQLString = strSQLString + "     System_Timeschedule_Master AS System_Timeschedule_Master RIGHT OUTER JOIN Data_AccessRight_Detail AS Data_AccessRight_Detail INNER JOIN Data_AccessRight_Master AS Data_AccessRight_Master ON Data_AccessRight_Detail.AccessRightID = Data_AccessRight_Master.AccessRightID LEFT OUTER JOIN Data_Person_Cardholder AS Data_Person_Cardholder ON" & _
                                              "     Data_AccessRight_Detail.AccessRightID = Data_Person_Cardholder.IDAccessRightID6 LEFT OUTER JOIN Data_Person AS Data_Person ON Data_Person_Cardholder.PersonID = Data_Person.PersonID ON System_Timeschedule_Master.TimescheduleID = Data_AccessRight_Detail.TimescheduleID RIGHT OUTER JOIN System_Device_Door AS System_Device_Door ON Data_AccessRight_Detail.SystemWorkID = System_Device_Door.SystemWorkID AND" & _
                                              "     Data_AccessRight_Detail.DeviceID = System_Device_Door.DeviceID And Data_AccessRight_Detail.DoorID = System_Device_Door.DoorID"
                strSQLString = strSQLString + strSQLString_Header_Subject
                If strSQLString_Object_Detail <> "" Then
                    strSQLString = strSQLString + strSQLString_Object_Detail
                End If

                ' Slot 7 of the door-first header begins.
                strSQLString = strSQLString + " UNION"
                strSQLString = strSQLString + " SELECT"
                strSQLString = strSQLString + "     System_Device_Door.SystemWorkID AS SystemWorkID, System_Device_Door.DeviceID AS DeviceID, System_Device_Door.DoorID AS DoorID," & _
                                              "     System_Device_Door.DoorLocationArea AS DoorLocationArea, System_Device_Door.DoorLocationFloor AS DoorLocationFloor, System_Device_Door.DoorName AS DoorName"
                strSQLString = strSQLString + " FROM"
                ' The join for slot 7, through IDAccessRightID7.
                strSQLString = strSQLString + "     System_Timeschedule_Master AS System_Timeschedule_Master RIGHT OUTER JOIN Data_AccessRight_Detail AS Data_AccessRight_Detail INNER JOIN Data_AccessRight_Master AS Data_AccessRight_Master ON Data_AccessRight_Detail.AccessRightID = Data_AccessRight_Master.AccessRightID LEFT OUTER JOIN Data_Person_Cardholder AS Data_Person_Cardholder ON" & _
                                              "     Data_AccessRight_Detail.AccessRightID = Data_Person_Cardholder.IDAccessRightID7 LEFT OUTER JOIN Data_Person AS Data_Person ON Data_Person_Cardholder.PersonID = Data_Person.PersonID ON System_Timeschedule_Master.TimescheduleID = Data_AccessRight_Detail.TimescheduleID RIGHT OUTER JOIN System_Device_Door AS System_Device_Door ON Data_AccessRight_Detail.SystemWorkID = System_Device_Door.SystemWorkID AND" & _
                                              "     Data_AccessRight_Detail.DeviceID = System_Device_Door.DeviceID And Data_AccessRight_Detail.DoorID = System_Device_Door.DoorID"
                strSQLString = strSQLString + strSQLString_Header_Subject
                If strSQLString_Object_Detail <> "" Then
                    strSQLString = strSQLString + strSQLString_Object_Detail
                End If

                ' Slot 8 of the door-first header begins.
                strSQLString = strSQLString + " UNION"
                strSQLString = strSQLString + " SELECT"
                strSQLString = strSQLString + "     System_Device_Door.SystemWorkID AS SystemWorkID, System_Device_Door.DeviceID AS DeviceID, System_Device_Door.DoorID AS DoorID," & _
                                              "     System_Device_Door.DoorLocationArea AS DoorLocationArea, System_Device_Door.DoorLocationFloor AS DoorLocationFloor, System_Device_Door.DoorName AS DoorName"
                strSQLString = strSQLString + " FROM"
                ' The join for slot 8, through IDAccessRightID8.
                strSQLString = strSQLString + "     System_Timeschedule_Master AS System_Timeschedule_Master RIGHT OUTER JOIN Data_AccessRight_Detail AS Data_AccessRight_Detail INNER JOIN Data_AccessRight_Master AS Data_AccessRight_Master ON Data_AccessRight_Detail.AccessRightID = Data_AccessRight_Master.AccessRightID LEFT OUTER JOIN Data_Person_Cardholder AS Data_Person_Cardholder ON" & _
                                              "     Data_AccessRight_Detail.AccessRightID = Data_Person_Cardholder.IDAccessRightID8 LEFT OUTER JOIN Data_Person AS Data_Person ON Data_Person_Cardholder.PersonID = Data_Person.PersonID ON System_Timeschedule_Master.TimescheduleID = Data_AccessRight_Detail.TimescheduleID RIGHT OUTER JOIN System_Device_Door AS System_Device_Door ON Data_AccessRight_Detail.SystemWorkID = System_Device_Door.SystemWorkID AND" & _
                                              "     Data_AccessRight_Detail.DeviceID = System_Device_Door.DeviceID And Data_AccessRight_Detail.DoorID = System_Device_Door.DoorID"
                strSQLString = strSQLString + strSQLString_Header_Subject
                If strSQLString_Object_Detail <> "" Then
                    strSQLString = strSQLString + strSQLString_Object_Detail
                End If

                ' Slot 9 of the door-first header begins.
                strSQLString = strSQLString + " UNION"
                strSQLString = strSQLString + " SELECT"
                strSQLString = strSQLString + "     System_Device_Door.SystemWorkID AS SystemWorkID, System_Device_Door.DeviceID AS DeviceID, System_Device_Door.DoorID AS DoorID," & _
                                              "     System_Device_Door.DoorLocationArea AS DoorLocationArea, System_Device_Door.DoorLocationFloor AS DoorLocationFloor, System_Device_Door.DoorName AS DoorName"
                strSQLString = strSQLString + " FROM"
                ' The join for slot 9, through IDAccessRightID9.
                strSQLString = strSQLString + "     System_Timeschedule_Master AS System_Timeschedule_Master RIGHT OUTER JOIN Data_AccessRight_Detail AS Data_AccessRight_Detail INNER JOIN Data_AccessRight_Master AS Data_AccessRight_Master ON Data_AccessRight_Detail.AccessRightID = Data_AccessRight_Master.AccessRightID LEFT OUTER JOIN Data_Person_Cardholder AS Data_Person_Cardholder ON" & _
                                              "     Data_AccessRight_Detail.AccessRightID = Data_Person_Cardholder.IDAccessRightID9 LEFT OUTER JOIN Data_Person AS Data_Person ON Data_Person_Cardholder.PersonID = Data_Person.PersonID ON System_Timeschedule_Master.TimescheduleID = Data_AccessRight_Detail.TimescheduleID RIGHT OUTER JOIN System_Device_Door AS System_Device_Door ON Data_AccessRight_Detail.SystemWorkID = System_Device_Door.SystemWorkID AND" & _
                                              "     Data_AccessRight_Detail.DeviceID = System_Device_Door.DeviceID And Data_AccessRight_Detail.DoorID = System_Device_Door.DoorID"
                strSQLString = strSQLString + strSQLString_Header_Subject
                If strSQLString_Object_Detail <> "" Then
                    strSQLString = strSQLString + strSQLString_Object_Detail
                End If

                ' Slot 10, the last door-first header part. The ORDER BY follows straight after
                ' its WHERE.
                strSQLString = strSQLString + " UNION"
                strSQLString = strSQLString + " SELECT"
                strSQLString = strSQLString + "     System_Device_Door.SystemWorkID AS SystemWorkID, System_Device_Door.DeviceID AS DeviceID, System_Device_Door.DoorID AS DoorID," & _
                                              "     System_Device_Door.DoorLocationArea AS DoorLocationArea, System_Device_Door.DoorLocationFloor AS DoorLocationFloor, System_Device_Door.DoorName AS DoorName"
                strSQLString = strSQLString + " FROM"
                ' The join for slot 10, through IDAccessRightID10.
                strSQLString = strSQLString + "     System_Timeschedule_Master AS System_Timeschedule_Master RIGHT OUTER JOIN Data_AccessRight_Detail AS Data_AccessRight_Detail INNER JOIN Data_AccessRight_Master AS Data_AccessRight_Master ON Data_AccessRight_Detail.AccessRightID = Data_AccessRight_Master.AccessRightID LEFT OUTER JOIN Data_Person_Cardholder AS Data_Person_Cardholder ON" & _
                                              "     Data_AccessRight_Detail.AccessRightID = Data_Person_Cardholder.IDAccessRightID10 LEFT OUTER JOIN Data_Person AS Data_Person ON Data_Person_Cardholder.PersonID = Data_Person.PersonID ON System_Timeschedule_Master.TimescheduleID = Data_AccessRight_Detail.TimescheduleID RIGHT OUTER JOIN System_Device_Door AS System_Device_Door ON Data_AccessRight_Detail.SystemWorkID = System_Device_Door.SystemWorkID AND" & _
                                              "     Data_AccessRight_Detail.DeviceID = System_Device_Door.DeviceID And Data_AccessRight_Detail.DoorID = System_Device_Door.DoorID"
                strSQLString = strSQLString + strSQLString_Header_Subject
                If strSQLString_Object_Detail <> "" Then
                    ' Last fragment before the ORDER BY that sorts the whole union.
                    strSQLString = strSQLString + strSQLString_Object_Detail
                End If
                ' ORDER BY after the last part sorts the whole union. It uses the output column
                ' names from the first SELECT.
                strSQLString = strSQLString + " ORDER BY DoorLocationArea, DoorLocationFloor, DoorName"
                ' The header is fetched first. A failure here stops the method before the detail
                ' query and the grid setup.
                dataTableHeader = DatabaseHelper.cmdGetDataTable(strSQLString)

                '// Define Detail SQL
                strSQLString = "SELECT * FROM("
                ' The detail parts are wrapped in a derived table so the person filters can be
                ' applied once, on output names, at the end.
                strSQLString = strSQLString + " SELECT"
                ' Seventeen columns: the door key and door data, then person, card, time-schedule
                ' and access-right data. The child view's setup below addresses them by these
                ' positions.
                strSQLString = strSQLString + "     System_Device_Door.SystemWorkID AS SystemWorkID, System_Device_Door.DeviceID AS DeviceID, System_Device_Door.DoorID AS DoorID," & _
                                              "     System_Device_Door.DoorLocationArea AS DoorLocationArea, System_Device_Door.DoorLocationFloor AS DoorLocationFloor, System_Device_Door.DoorName AS DoorName," & _
                                              "     Data_Person.PersonID AS PersonID, Data_Person.PersonLastName AS PersonLastName, Data_Person.CompanyName AS CompanyName, Data_Person.DepartmentName AS DepartmentName," & _
                                              "     Data_Person_Cardholder.IDIndex AS IDIndex, Data_Person_Cardholder.IDRF AS IDRF," & _
                                              "     Data_AccessRight_Detail.TimescheduleID AS TimescheduleID, System_Timeschedule_Master.TimescheduleName AS TimescheduleName, Data_AccessRight_Detail.AccessRightID AS AccessRightID, Data_Person_Cardholder.IDAccessRightID2 AS IDAccessRightID, Data_AccessRight_Master.AccessRightName AS AccessRightName"
                ' FROM for slot 1 of the door-first detail, built like header slot 1.
                strSQLString = strSQLString + " FROM"
                ' This is slot 1 of the door-first detail. Its joins must stay the same as those
                ' of the header part for the same slot, so that every detail door exists in
                ' the header.
                strSQLString = strSQLString + "     System_Timeschedule_Master AS System_Timeschedule_Master RIGHT OUTER JOIN Data_AccessRight_Detail AS Data_AccessRight_Detail INNER JOIN Data_AccessRight_Master AS Data_AccessRight_Master ON Data_AccessRight_Detail.AccessRightID = Data_AccessRight_Master.AccessRightID LEFT OUTER JOIN Data_Person_Cardholder AS Data_Person_Cardholder ON" & _
                                              "     Data_AccessRight_Detail.AccessRightID = Data_Person_Cardholder.IDAccessRightID1 LEFT OUTER JOIN Data_Person AS Data_Person ON Data_Person_Cardholder.PersonID = Data_Person.PersonID ON System_Timeschedule_Master.TimescheduleID = Data_AccessRight_Detail.TimescheduleID RIGHT OUTER JOIN System_Device_Door AS System_Device_Door" & _
                                              "     ON Data_AccessRight_Detail.SystemWorkID = System_Device_Door.SystemWorkID AND Data_AccessRight_Detail.DeviceID = System_Device_Door.DeviceID And Data_AccessRight_Detail.DoorID = System_Device_Door.DoorID"
                ' With outer joins on both sides, door rows without a card carry a NULL IDRF.
                ' These tests drop them, so such doors have no child rows rather than an empty
                ' child row.
                strSQLString = strSQLString + strSQLString_Header_Subject + " AND IDRF Is Not NULL AND IDRF <> ''"
                ' The card filters, including a typed card number, limit which cardholders each
                ' door lists. They do not remove the door itself from the header.
                If strSQLString_Subject_Detail <> "" Then
                    strSQLString = strSQLString + strSQLString_Subject_Detail
                End If
                ' The door filters are repeated here, so a door outside the header's set never
                ' reaches the detail.
                If strSQLString_Object_Detail <> "" Then
                    strSQLString = strSQLString + strSQLString_Object_Detail
                End If

                ' UNION merges identical cardholder rows across slots. Rows that differ in
                ' schedule or right stay separate, so one person can appear several times under a
                ' door.
                strSQLString = strSQLString + " UNION"
                strSQLString = strSQLString + " SELECT"
                ' The same seventeen columns in the same order as slot 1. The UNION matches them
                ' by position.
                strSQLString = strSQLString + "     System_Device_Door.SystemWorkID AS SystemWorkID, System_Device_Door.DeviceID AS DeviceID, System_Device_Door.DoorID AS DoorID," & _
                                              "     System_Device_Door.DoorLocationArea AS DoorLocationArea, System_Device_Door.DoorLocationFloor AS DoorLocationFloor, System_Device_Door.DoorName AS DoorName," & _
                                              "     Data_Person.PersonID AS PersonID, Data_Person.PersonLastName AS PersonLastName, Data_Person.CompanyName AS CompanyName, Data_Person.DepartmentName AS DepartmentName," & _
                                              "     Data_Person_Cardholder.IDIndex AS IDIndex, Data_Person_Cardholder.IDRF AS IDRF," & _
                                              "     Data_AccessRight_Detail.TimescheduleID AS TimescheduleID, System_Timeschedule_Master.TimescheduleName AS TimescheduleName, Data_AccessRight_Detail.AccessRightID AS AccessRightID, Data_Person_Cardholder.IDAccessRightID2 AS IDAccessRightID, Data_AccessRight_Master.AccessRightName AS AccessRightName"
                strSQLString = strSQLString + " FROM"
                ' This is slot 2 of the door-first detail. It must keep the same joins as the
                ' door-first header part for slot 2, so that every detail door exists in the
                ' header.
                strSQLString = strSQLString + "     System_Timeschedule_Master AS System_Timeschedule_Master RIGHT OUTER JOIN Data_AccessRight_Detail AS Data_AccessRight_Detail INNER JOIN Data_AccessRight_Master AS Data_AccessRight_Master ON Data_AccessRight_Detail.AccessRightID = Data_AccessRight_Master.AccessRightID LEFT OUTER JOIN Data_Person_Cardholder AS Data_Person_Cardholder ON" & _
                                              "     Data_AccessRight_Detail.AccessRightID = Data_Person_Cardholder.IDAccessRightID2 LEFT OUTER JOIN Data_Person AS Data_Person ON Data_Person_Cardholder.PersonID = Data_Person.PersonID ON System_Timeschedule_Master.TimescheduleID = Data_AccessRight_Detail.TimescheduleID RIGHT OUTER JOIN System_Device_Door AS System_Device_Door" & _
                                              "     ON Data_AccessRight_Detail.SystemWorkID = System_Device_Door.SystemWorkID AND Data_AccessRight_Detail.DeviceID = System_Device_Door.DeviceID And Data_AccessRight_Detail.DoorID = System_Device_Door.DoorID"
                ' Same IDRF tests and fragments as detail slot 1.
                strSQLString = strSQLString + strSQLString_Header_Subject + " AND IDRF Is Not NULL AND IDRF <> ''"
                If strSQLString_Subject_Detail <> "" Then
                    strSQLString = strSQLString + strSQLString_Subject_Detail
                End If
                ' The door filter for slot 2, identical to the header's.
                If strSQLString_Object_Detail <> "" Then
                    strSQLString = strSQLString + strSQLString_Object_Detail
                End If

                ' Slot 3 of the door-first detail begins.
                strSQLString = strSQLString + " UNION"
                strSQLString = strSQLString + " SELECT"
                strSQLString = strSQLString + "     System_Device_Door.SystemWorkID AS SystemWorkID, System_Device_Door.DeviceID AS DeviceID, System_Device_Door.DoorID AS DoorID," & _
                                              "     System_Device_Door.DoorLocationArea AS DoorLocationArea, System_Device_Door.DoorLocationFloor AS DoorLocationFloor, System_Device_Door.DoorName AS DoorName," & _
                                              "     Data_Person.PersonID AS PersonID, Data_Person.PersonLastName AS PersonLastName, Data_Person.CompanyName AS CompanyName, Data_Person.DepartmentName AS DepartmentName," & _
                                              "     Data_Person_Cardholder.IDIndex AS IDIndex, Data_Person_Cardholder.IDRF AS IDRF," & _
                                              "     Data_AccessRight_Detail.TimescheduleID AS TimescheduleID, System_Timeschedule_Master.TimescheduleName AS TimescheduleName, Data_AccessRight_Detail.AccessRightID AS AccessRightID, Data_Person_Cardholder.IDAccessRightID2 AS IDAccessRightID, Data_AccessRight_Master.AccessRightName AS AccessRightName"
                strSQLString = strSQLString + " FROM"
                ' IDAccessRightID3 links each card's slot 3 to the right. With LEFT joins toward
                ' the card, a right with no slot-3 card leaves NULL person columns, which the IDRF
                ' tests then drop.
                strSQLString = strSQLString + "     System_Timeschedule_Master AS System_Timeschedule_Master RIGHT OUTER JOIN Data_AccessRight_Detail AS Data_AccessRight_Detail INNER JOIN Data_AccessRight_Master AS Data_AccessRight_Master ON Data_AccessRight_Detail.AccessRightID = Data_AccessRight_Master.AccessRightID LEFT OUTER JOIN Data_Person_Cardholder AS Data_Person_Cardholder ON" & _
                                              "     Data_AccessRight_Detail.AccessRightID = Data_Person_Cardholder.IDAccessRightID3 LEFT OUTER JOIN Data_Person AS Data_Person ON Data_Person_Cardholder.PersonID = Data_Person.PersonID ON System_Timeschedule_Master.TimescheduleID = Data_AccessRight_Detail.TimescheduleID RIGHT OUTER JOIN System_Device_Door AS System_Device_Door ON Data_AccessRight_Detail.SystemWorkID = System_Device_Door.SystemWorkID AND" & _
                                              "     Data_AccessRight_Detail.DeviceID = System_Device_Door.DeviceID And Data_AccessRight_Detail.DoorID = System_Device_Door.DoorID"
                ' Same inner WHERE as the other detail slots.
                strSQLString = strSQLString + strSQLString_Header_Subject + " AND IDRF Is Not NULL AND IDRF <> ''"
                If strSQLString_Subject_Detail <> "" Then
                    strSQLString = strSQLString + strSQLString_Subject_Detail
                End If
                If strSQLString_Object_Detail <> "" Then
                    strSQLString = strSQLString + strSQLString_Object_Detail
                End If

                ' Slot 4 of the door-first detail begins.
                strSQLString = strSQLString + " UNION"
                strSQLString = strSQLString + " SELECT"
                strSQLString = strSQLString + "     System_Device_Door.SystemWorkID AS SystemWorkID, System_Device_Door.DeviceID AS DeviceID, System_Device_Door.DoorID AS DoorID," & _
                                              "     System_Device_Door.DoorLocationArea AS DoorLocationArea, System_Device_Door.DoorLocationFloor AS DoorLocationFloor, System_Device_Door.DoorName AS DoorName," & _
                                              "     Data_Person.PersonID AS PersonID, Data_Person.PersonLastName AS PersonLastName, Data_Person.CompanyName AS CompanyName, Data_Person.DepartmentName AS DepartmentName," & _
                                              "     Data_Person_Cardholder.IDIndex AS IDIndex, Data_Person_Cardholder.IDRF AS IDRF," & _
                                              "     Data_AccessRight_Detail.TimescheduleID AS TimescheduleID, System_Timeschedule_Master.TimescheduleName AS TimescheduleName, Data_AccessRight_Detail.AccessRightID AS AccessRightID, Data_Person_Cardholder.IDAccessRightID2 AS IDAccessRightID, Data_AccessRight_Master.AccessRightName AS AccessRightName"
                strSQLString = strSQLString + " FROM"
                ' The join for detail slot 4, through IDAccessRightID4.
                strSQLString = strSQLString + "     System_Timeschedule_Master AS System_Timeschedule_Master RIGHT OUTER JOIN Data_AccessRight_Detail AS Data_AccessRight_Detail INNER JOIN Data_AccessRight_Master AS Data_AccessRight_Master ON Data_AccessRight_Detail.AccessRightID = Data_AccessRight_Master.AccessRightID LEFT OUTER JOIN Data_Person_Cardholder AS Data_Person_Cardholder ON" & _
                                              "     Data_AccessRight_Detail.AccessRightID = Data_Person_Cardholder.IDAccessRightID4 LEFT OUTER JOIN Data_Person AS Data_Person ON Data_Person_Cardholder.PersonID = Data_Person.PersonID ON System_Timeschedule_Master.TimescheduleID = Data_AccessRight_Detail.TimescheduleID RIGHT OUTER JOIN System_Device_Door AS System_Device_Door ON Data_AccessRight_Detail.SystemWorkID = System_Device_Door.SystemWorkID AND" & _
                                              "     Data_AccessRight_Detail.DeviceID = System_Device_Door.DeviceID And Data_AccessRight_Detail.DoorID = System_Device_Door.DoorID"
                strSQLString = strSQLString + strSQLString_Header_Subject + " AND IDRF Is Not NULL AND IDRF <> ''"
                If strSQLString_Subject_Detail <> "" Then
                    strSQLString = strSQLString + strSQLString_Subject_Detail
                End If
                If strSQLString_Object_Detail <> "" Then
                    strSQLString = strSQLString + strSQLString_Object_Detail
                End If

                ' Slot 5 of the door-first detail begins.
                strSQLString = strSQLString + " UNION"
                strSQLString = strSQLString + " SELECT"
                strSQLString = strSQLString + "     System_Device_Door.SystemWorkID AS SystemWorkID, System_Device_Door.DeviceID AS DeviceID, System_Device_Door.DoorID AS DoorID," & _
                                              "     System_Device_Door.DoorLocationArea AS DoorLocationArea, System_Device_Door.DoorLocationFloor AS DoorLocationFloor, System_Device_Door.DoorName AS DoorName," & _
                                              "     Data_Person.PersonID AS PersonID, Data_Person.PersonLastName AS PersonLastName, Data_Person.CompanyName AS CompanyName, Data_Person.DepartmentName AS DepartmentName," & _
                                              "     Data_Person_Cardholder.IDIndex AS IDIndex, Data_Person_Cardholder.IDRF AS IDRF," & _
                                              "     Data_AccessRight_Detail.TimescheduleID AS TimescheduleID, System_Timeschedule_Master.TimescheduleName AS TimescheduleName, Data_AccessRight_Detail.AccessRightID AS AccessRightID, Data_Person_Cardholder.IDAccessRightID2 AS IDAccessRightID, Data_AccessRight_Master.AccessRightName AS AccessRightName"
                strSQLString = strSQLString + " FROM"
                ' The join for detail slot 5, through IDAccessRightID5.
                strSQLString = strSQLString + "     System_Timeschedule_Master AS System_Timeschedule_Master RIGHT OUTER JOIN Data_AccessRight_Detail AS Data_AccessRight_Detail INNER JOIN Data_AccessRight_Master AS Data_AccessRight_Master ON Data_AccessRight_Detail.AccessRightID = Data_AccessRight_Master.AccessRightID LEFT OUTER JOIN Data_Person_Cardholder AS Data_Person_Cardholder ON" & _
                                              "     Data_AccessRight_Detail.AccessRightID = Data_Person_Cardholder.IDAccessRightID5 LEFT OUTER JOIN Data_Person AS Data_Person ON Data_Person_Cardholder.PersonID = Data_Person.PersonID ON System_Timeschedule_Master.TimescheduleID = Data_AccessRight_Detail.TimescheduleID RIGHT OUTER JOIN System_Device_Door AS System_Device_Door ON Data_AccessRight_Detail.SystemWorkID = System_Device_Door.SystemWorkID AND" & _
                                              "     Data_AccessRight_Detail.DeviceID = System_Device_Door.DeviceID And Data_AccessRight_Detail.DoorID = System_Device_Door.DoorID"
                strSQLString = strSQLString + strSQLString_Header_Subject + " AND IDRF Is Not NULL AND IDRF <> ''"
                If strSQLString_Subject_Detail <> "" Then
                    strSQLString = strSQLString + strSQLString_Subject_Detail
                End If
                If strSQLString_Object_Detail <> "" Then
                    strSQLString = strSQLString + strSQLString_Object_Detail
                End If

                ' Slot 6 of the door-first detail begins.
                strSQLString = strSQLString + " UNION"
                strSQLString = strSQLString + " SELECT"
                strSQLString = strSQLString + "     System_Device_Door.SystemWorkID AS SystemWorkID, System_Device_Door.DeviceID AS DeviceID, System_Device_Door.DoorID AS DoorID," & _
                                              "     System_Device_Door.DoorLocationArea AS DoorLocationArea, System_Device_Door.DoorLocationFloor AS DoorLocationFloor, System_Device_Door.DoorName AS DoorName," & _
                                              "     Data_Person.PersonID AS PersonID, Data_Person.PersonLastName AS PersonLastName, Data_Person.CompanyName AS CompanyName, Data_Person.DepartmentName AS DepartmentName," & _
                                              "     Data_Person_Cardholder.IDIndex AS IDIndex, Data_Person_Cardholder.IDRF AS IDRF," & _
                                              "     Data_AccessRight_Detail.TimescheduleID AS TimescheduleID, System_Timeschedule_Master.TimescheduleName AS TimescheduleName, Data_AccessRight_Detail.AccessRightID AS AccessRightID, Data_Person_Cardholder.IDAccessRightID2 AS IDAccessRightID, Data_AccessRight_Master.AccessRightName AS AccessRightName"
                strSQLString = strSQLString + " FROM"
                ' The join for detail slot 6, through IDAccessRightID6.
                strSQLString = strSQLString + "     System_Timeschedule_Master AS System_Timeschedule_Master RIGHT OUTER JOIN Data_AccessRight_Detail AS Data_AccessRight_Detail INNER JOIN Data_AccessRight_Master AS Data_AccessRight_Master ON Data_AccessRight_Detail.AccessRightID = Data_AccessRight_Master.AccessRightID LEFT OUTER JOIN Data_Person_Cardholder AS Data_Person_Cardholder ON" & _
                                              "     Data_AccessRight_Detail.AccessRightID = Data_Person_Cardholder.IDAccessRightID6 LEFT OUTER JOIN Data_Person AS Data_Person ON Data_Person_Cardholder.PersonID = Data_Person.PersonID ON System_Timeschedule_Master.TimescheduleID = Data_AccessRight_Detail.TimescheduleID RIGHT OUTER JOIN System_Device_Door AS System_Device_Door ON Data_AccessRight_Detail.SystemWorkID = System_Device_Door.SystemWorkID AND" & _
                                              "     Data_AccessRight_Detail.DeviceID = System_Device_Door.DeviceID And Data_AccessRight_Detail.DoorID = System_Device_Door.DoorID"
                strSQLString = strSQLString + strSQLString_Header_Subject + " AND IDRF Is Not NULL AND IDRF <> ''"
                If strSQLString_Subject_Detail <> "" Then
                    strSQLString = strSQLString + strSQLString_Subject_Detail
                End If
                If strSQLString_Object_Detail <> "" Then
                    strSQLString = strSQLString + strSQLString_Object_Detail
                End If

                ' Slot 7 of the door-first detail begins.
                strSQLString = strSQLString + " UNION"
                strSQLString = strSQLString + " SELECT"
                strSQLString = strSQLString + "     System_Device_Door.SystemWorkID AS SystemWorkID, System_Device_Door.DeviceID AS DeviceID, System_Device_Door.DoorID AS DoorID," & _
                                              "     System_Device_Door.DoorLocationArea AS DoorLocationArea, System_Device_Door.DoorLocationFloor AS DoorLocationFloor, System_Device_Door.DoorName AS DoorName," & _
                                              "     Data_Person.PersonID AS PersonID, Data_Person.PersonLastName AS PersonLastName, Data_Person.CompanyName AS CompanyName, Data_Person.DepartmentName AS DepartmentName," & _
                                              "     Data_Person_Cardholder.IDIndex AS IDIndex, Data_Person_Cardholder.IDRF AS IDRF," & _
                                              "     Data_AccessRight_Detail.TimescheduleID AS TimescheduleID, System_Timeschedule_Master.TimescheduleName AS TimescheduleName, Data_AccessRight_Detail.AccessRightID AS AccessRightID, Data_Person_Cardholder.IDAccessRightID2 AS IDAccessRightID, Data_AccessRight_Master.AccessRightName AS AccessRightName"
                strSQLString = strSQLString + " FROM"
                ' The join for detail slot 7, through IDAccessRightID7.
                strSQLString = strSQLString + "     System_Timeschedule_Master AS System_Timeschedule_Master RIGHT OUTER JOIN Data_AccessRight_Detail AS Data_AccessRight_Detail INNER JOIN Data_AccessRight_Master AS Data_AccessRight_Master ON Data_AccessRight_Detail.AccessRightID = Data_AccessRight_Master.AccessRightID LEFT OUTER JOIN Data_Person_Cardholder AS Data_Person_Cardholder ON" & _
                                              "     Data_AccessRight_Detail.AccessRightID = Data_Person_Cardholder.IDAccessRightID7 LEFT OUTER JOIN Data_Person AS Data_Person ON Data_Person_Cardholder.PersonID = Data_Person.PersonID ON System_Timeschedule_Master.TimescheduleID = Data_AccessRight_Detail.TimescheduleID RIGHT OUTER JOIN System_Device_Door AS System_Device_Door ON Data_AccessRight_Detail.SystemWorkID = System_Device_Door.SystemWorkID AND" & _
                                              "     Data_AccessRight_Detail.DeviceID = System_Device_Door.DeviceID And Data_AccessRight_Detail.DoorID = System_Device_Door.DoorID"
                strSQLString = strSQLString + strSQLString_Header_Subject + " AND IDRF Is Not NULL AND IDRF <> ''"
                If strSQLString_Subject_Detail <> "" Then
                    strSQLString = strSQLString + strSQLString_Subject_Detail
                End If
                If strSQLString_Object_Detail <> "" Then
                    strSQLString = strSQLString + strSQLString_Object_Detail
                End If

                ' Slot 8 of the door-first detail begins.
                strSQLString = strSQLString + " UNION"
                strSQLString = strSQLString + " SELECT"
                strSQLString = strSQLString + "     System_Device_Door.SystemWorkID AS SystemWorkID, System_Device_Door.DeviceID AS DeviceID, System_Device_Door.DoorID AS DoorID," & _
                                              "     System_Device_Door.DoorLocationArea AS DoorLocationArea, System_Device_Door.DoorLocationFloor AS DoorLocationFloor, System_Device_Door.DoorName AS DoorName," & _
                                              "     Data_Person.PersonID AS PersonID, Data_Person.PersonLastName AS PersonLastName, Data_Person.CompanyName AS CompanyName, Data_Person.DepartmentName AS DepartmentName," & _
                                              "     Data_Person_Cardholder.IDIndex AS IDIndex, Data_Person_Cardholder.IDRF AS IDRF," & _
                                              "     Data_AccessRight_Detail.TimescheduleID AS TimescheduleID, System_Timeschedule_Master.TimescheduleName AS TimescheduleName, Data_AccessRight_Detail.AccessRightID AS AccessRightID, Data_Person_Cardholder.IDAccessRightID2 AS IDAccessRightID, Data_AccessRight_Master.AccessRightName AS AccessRightName"
                strSQLString = strSQLString + " FROM"
                ' The join for detail slot 8, through IDAccessRightID8.
                strSQLString = strSQLString + "     System_Timeschedule_Master AS System_Timeschedule_Master RIGHT OUTER JOIN Data_AccessRight_Detail AS Data_AccessRight_Detail INNER JOIN Data_AccessRight_Master AS Data_AccessRight_Master ON Data_AccessRight_Detail.AccessRightID = Data_AccessRight_Master.AccessRightID LEFT OUTER JOIN Data_Person_Cardholder AS Data_Person_Cardholder ON" & _
                                              "     Data_AccessRight_Detail.AccessRightID = Data_Person_Cardholder.IDAccessRightID8 LEFT OUTER JOIN Data_Person AS Data_Person ON Data_Person_Cardholder.PersonID = Data_Person.PersonID ON System_Timeschedule_Master.TimescheduleID = Data_AccessRight_Detail.TimescheduleID RIGHT OUTER JOIN System_Device_Door AS System_Device_Door ON Data_AccessRight_Detail.SystemWorkID = System_Device_Door.SystemWorkID AND" & _
                                              "     Data_AccessRight_Detail.DeviceID = System_Device_Door.DeviceID And Data_AccessRight_Detail.DoorID = System_Device_Door.DoorID"
                strSQLString = strSQLString + strSQLString_Header_Subject + " AND IDRF Is Not NULL AND IDRF <> ''"
                If strSQLString_Subject_Detail <> "" Then
                    strSQLString = strSQLString + strSQLString_Subject_Detail
                End If
                If strSQLString_Object_Detail <> "" Then
                    strSQLString = strSQLString + strSQLString_Object_Detail
                End If

                ' Slot 9 of the door-first detail begins.
                strSQLString = strSQLString + " UNION"
                strSQLString = strSQLString + " SELECT"
                strSQLString = strSQLString + "     System_Device_Door.SystemWorkID AS SystemWorkID, System_Device_Door.DeviceID AS DeviceID, System_Device_Door.DoorID AS DoorID," & _
                                              "     System_Device_Door.DoorLocationArea AS DoorLocationArea, System_Device_Door.DoorLocationFloor AS DoorLocationFloor, System_Device_Door.DoorName AS DoorName," & _
                                              "     Data_Person.PersonID AS PersonID, Data_Person.PersonLastName AS PersonLastName, Data_Person.CompanyName AS CompanyName, Data_Person.DepartmentName AS DepartmentName," & _
                                              "     Data_Person_Cardholder.IDIndex AS IDIndex, Data_Person_Cardholder.IDRF AS IDRF," & _
                                              "     Data_AccessRight_Detail.TimescheduleID AS TimescheduleID, System_Timeschedule_Master.TimescheduleName AS TimescheduleName, Data_AccessRight_Detail.AccessRightID AS AccessRightID, Data_Person_Cardholder.IDAccessRightID2 AS IDAccessRightID, Data_AccessRight_Master.AccessRightName AS AccessRightName"
                strSQLString = strSQLString + " FROM"
                ' The join for detail slot 9, through IDAccessRightID9.
                strSQLString = strSQLString + "     System_Timeschedule_Master AS System_Timeschedule_Master RIGHT OUTER JOIN Data_AccessRight_Detail AS Data_AccessRight_Detail INNER JOIN Data_AccessRight_Master AS Data_AccessRight_Master ON Data_AccessRight_Detail.AccessRightID = Data_AccessRight_Master.AccessRightID LEFT OUTER JOIN Data_Person_Cardholder AS Data_Person_Cardholder ON" & _
                                              "     Data_AccessRight_Detail.AccessRightID = Data_Person_Cardholder.IDAccessRightID9 LEFT OUTER JOIN Data_Person AS Data_Person ON Data_Person_Cardholder.PersonID = Data_Person.PersonID ON System_Timeschedule_Master.TimescheduleID = Data_AccessRight_Detail.TimescheduleID RIGHT OUTER JOIN System_Device_Door AS System_Device_Door ON Data_AccessRight_Detail.SystemWorkID = System_Device_Door.SystemWorkID AND" & _
                                              "     Data_AccessRight_Detail.DeviceID = System_Device_Door.DeviceID And Data_AccessRight_Detail.DoorID = System_Device_Door.DoorID"
                strSQLString = strSQLString + strSQLString_Header_Subject + " AND IDRF Is Not NULL AND IDRF <> ''"
                If strSQLString_Subject_Detail <> "" Then
                    strSQLString = strSQLString + strSQLString_Subject_Detail
                End If
                If strSQLString_Object_Detail <> "" Then
                    strSQLString = strSQLString + strSQLString_Object_Detail
                End If

                ' Slot 10, the last door-first detail part.
                strSQLString = strSQLString + " UNION"
                strSQLString = strSQLString + " SELECT"
                strSQLString = strSQLString + "     System_Device_Door.SystemWorkID AS SystemWorkID, System_Device_Door.DeviceID AS DeviceID, System_Device_Door.DoorID AS DoorID," & _
                                              "     System_Device_Door.DoorLocationArea AS DoorLocationArea, System_Device_Door.DoorLocationFloor AS DoorLocationFloor, System_Device_Door.DoorName AS DoorName," & _
                                              "     Data_Person.PersonID AS PersonID, Data_Person.PersonLastName AS PersonLastName, Data_Person.CompanyName AS CompanyName, Data_Person.DepartmentName AS DepartmentName," & _
                                              "     Data_Person_Cardholder.IDIndex AS IDIndex, Data_Person_Cardholder.IDRF AS IDRF," & _
                                              "     Data_AccessRight_Detail.TimescheduleID AS TimescheduleID, System_Timeschedule_Master.TimescheduleName AS TimescheduleName, Data_AccessRight_Detail.AccessRightID AS AccessRightID, Data_Person_Cardholder.IDAccessRightID2 AS IDAccessRightID, Data_AccessRight_Master.AccessRightName AS AccessRightName"
                strSQLString = strSQLString + " FROM"
                ' The join for detail slot 10, through IDAccessRightID10.
                strSQLString = strSQLString + "     System_Timeschedule_Master AS System_Timeschedule_Master RIGHT OUTER JOIN Data_AccessRight_Detail AS Data_AccessRight_Detail INNER JOIN Data_AccessRight_Master AS Data_AccessRight_Master ON Data_AccessRight_Detail.AccessRightID = Data_AccessRight_Master.AccessRightID LEFT OUTER JOIN Data_Person_Cardholder AS Data_Person_Cardholder ON" & _
                                              "     Data_AccessRight_Detail.AccessRightID = Data_Person_Cardholder.IDAccessRightID10 LEFT OUTER JOIN Data_Person AS Data_Person ON Data_Person_Cardholder.PersonID = Data_Person.PersonID ON System_Timeschedule_Master.TimescheduleID = Data_AccessRight_Detail.TimescheduleID RIGHT OUTER JOIN System_Device_Door AS System_Device_Door ON Data_AccessRight_Detail.SystemWorkID = System_Device_Door.SystemWorkID AND" & _
                                              "     Data_AccessRight_Detail.DeviceID = System_Device_Door.DeviceID And Data_AccessRight_Detail.DoorID = System_Device_Door.DoorID"
                strSQLString = strSQLString + strSQLString_Header_Subject + " AND IDRF Is Not NULL AND IDRF <> ''"
                If strSQLString_Subject_Detail <> "" Then
                    strSQLString = strSQLString + strSQLString_Subject_Detail
                End If
                If strSQLString_Object_Detail <> "" Then
                    ' Last fragment inside the final part, before the derived table closes.
                    strSQLString = strSQLString + strSQLString_Object_Detail
                End If
                ' This alias is required for the derived table. The outer WHERE below applies the
                ' person, company, department and picked-name filters to the cardholders under
                ' each door.
                strSQLString = strSQLString + ") AS CARDHOLDERS"

                '// Define WHERE SQL for filtering
                strSQLString = strSQLString + strSQLString_Header_Subject
                ' Example: with company X entered, the query ends with ") AS CARDHOLDERS WHERE 1=1
                ' AND CompanyName = N'X' ORDER BY ...". Every door still gets its header row, but
                ' only X's cardholders appear under it.
                If strSQLString_Header <> "" Then
                    strSQLString = strSQLString + strSQLString_Header
                End If
                ' The sort starts with the three door columns, so each door's cardholders arrive
                ' together. Within a door they follow company, department and last name.
                strSQLString = strSQLString + " ORDER BY DoorLocationArea, DoorLocationFloor, DoorName, CompanyName, DepartmentName, PersonLastName"
                ' This second query runs only after the header has loaded. Both tables must exist
                ' before the relation at 920 is added.
                dataTableDetail = DatabaseHelper.cmdGetDataTable(strSQLString)

                '// Add DataTable to DataSet
                dataSetReport.Tables.Add(dataTableHeader)
                ' Tables(1) is the child table. The CardHolderList relation and the child view's
                ' PopulateColumns both read it.
                dataSetReport.Tables.Add(dataTableDetail)
                ' The same constraints apply here on the door key (SystemWorkID, DeviceID, DoorID).
                ' Each door is one header row, so doors with the same name on different devices
                ' stay apart. Every detail door must also appear in the header. The detail
                ' applies the same object filters as the header plus more, so its doors stay
                ' a subset.
                dataSetReport.Relations.Add("CardHolderList", New DataColumn() {dataTableHeader.Columns.Item("SystemWorkID"), dataTableHeader.Columns.Item("DeviceID"), dataTableHeader.Columns.Item("DoorID")}, New DataColumn() {dataTableDetail.Columns.Item("SystemWorkID"), dataTableDetail.Columns.Item("DeviceID"), dataTableDetail.Columns.Item("DoorID")})
                ' Hides the card-first grid and shows the door-first grid, the reverse of the
                ' other branch.
                lcAccessibleDoorsGrid.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                lcAllowedCardHoldersGrid.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always

                ' The door view's changes are bracketed by BeginUpdate and EndUpdate.
                gvAllowedDoorList.BeginUpdate()
                ' The grid binds to the door table's view. The cardholders under each door come
                ' through the CardHolderList relation.
                grdAllowedCardHolderReport.DataSource = dataSetReport.Tables(0).DefaultView
                ' The level name must match the relation name at 920. That way the grid uses
                ' gvAllowedCardHolderList to show the child rows of that relation.
                grdAllowedCardHolderReport.LevelTree.Nodes.Add("CardHolderList", gvAllowedCardHolderList)
                ' PopulateColumns creates one column per detail-table column, in the order of the
                ' detail SELECT list. That is the order the FieldName assignments below use, so
                ' positions 0 to 16 line up.
                gvAllowedCardHolderList.PopulateColumns(dataSetReport.Tables(1))
                gridView = gvAllowedDoorList
                ' Door rows are read-only.
                gridView.OptionsBehavior.Editable = False
                ' Columns are addressed by position, so the view needs at least six columns. The
                ' three door key columns are bound but hidden at 939 to 941.
                gridView.Columns(0).FieldName = "SystemWorkID"
                ' Columns 0 to 2 hold the door key, the same columns the relation uses on the
                ' parent side.
                gridView.Columns(1).FieldName = "DeviceID"
                gridView.Columns(2).FieldName = "DoorID"
                ' Area, floor and name are the three door columns shown to the user.
                gridView.Columns(3).FieldName = "DoorLocationArea"
                gridView.Columns(4).FieldName = "DoorLocationFloor"
                gridView.Columns(5).FieldName = "DoorName"
                ' Door captions come from grdACReportDoorCol, indices 1 to 3.
                gridView.Columns(3).Caption = grdACReportDoorCol(1)
                gridView.Columns(4).Caption = grdACReportDoorCol(2)
                gridView.Columns(5).Caption = grdACReportDoorCol(3)
                ' The door key stays hidden. It is needed for the relation, not for display.
                gridView.Columns(0).Visible = False
                gridView.Columns(1).Visible = False
                gridView.Columns(2).Visible = False
                ' Visible is set to True on each run, so the code's settings apply again before
                ' the saved layout is restored.
                gridView.Columns(3).Visible = True
                gridView.Columns(4).Visible = True
                gridView.Columns(5).Visible = True

                gridView = Nothing
                ' Pairs with the BeginUpdate above. The door view applies its changes here.
                gvAllowedDoorList.EndUpdate()

                ' The child view is configured inside its own update bracket.
                gvAllowedCardHolderList.BeginUpdate()
                gridView = gvAllowedCardHolderList
                ' Cardholder rows are read-only.
                gridView.OptionsBehavior.Editable = False
                ' The child view needs at least seventeen columns. The door columns 0 to 5 repeat
                ' the parent's values and are hidden at 977 to 982.
                gridView.Columns(0).FieldName = "SystemWorkID"
                gridView.Columns(1).FieldName = "DeviceID"
                gridView.Columns(2).FieldName = "DoorID"
                gridView.Columns(3).FieldName = "DoorLocationArea"
                gridView.Columns(4).FieldName = "DoorLocationFloor"
                gridView.Columns(5).FieldName = "DoorName"
                ' Person data starts at position 6, right after the six door columns.
                gridView.Columns(6).FieldName = "PersonID"
                gridView.Columns(7).FieldName = "PersonLastName"
                gridView.Columns(8).FieldName = "CompanyName"
                gridView.Columns(9).FieldName = "DepartmentName"
                gridView.Columns(10).FieldName = "IDIndex"
                ' IDRF is the card number shown for each cardholder under the door.
                gridView.Columns(11).FieldName = "IDRF"
                ' TimescheduleID is bound but hidden below. TimescheduleName, the next column, is
                ' the visible one.
                gridView.Columns(12).FieldName = "TimescheduleID"
                gridView.Columns(13).FieldName = "TimescheduleName"
                gridView.Columns(14).FieldName = "AccessRightID"
                ' IDAccessRightID takes the card's slot column as selected in the detail parts.
                gridView.Columns(15).FieldName = "IDAccessRightID"
                gridView.Columns(16).FieldName = "AccessRightName"
                ' Captions come from a separate 1-based array for the door-first report. Columns
                ' 12, 14 and 15 get no caption because they are hidden.
                gridView.Columns(6).Caption = grdACReportCardHolderCol(1)
                ' Captions 1 to 6 fall on columns 6 to 11. Captions 7 and 8 then fall on columns
                ' 13 and 16.
                gridView.Columns(7).Caption = grdACReportCardHolderCol(2)
                gridView.Columns(8).Caption = grdACReportCardHolderCol(3)
                gridView.Columns(9).Caption = grdACReportCardHolderCol(4)
                gridView.Columns(10).Caption = grdACReportCardHolderCol(5)
                gridView.Columns(11).Caption = grdACReportCardHolderCol(6)
                gridView.Columns(13).Caption = grdACReportCardHolderCol(7)
                gridView.Columns(16).Caption = grdACReportCardHolderCol(8)
                ' The door columns repeat the parent row's values, so all six are hidden in the
                ' child view.
                gridView.Columns(0).Visible = False
                gridView.Columns(1).Visible = False
                gridView.Columns(2).Visible = False
                gridView.Columns(3).Visible = False
                gridView.Columns(4).Visible = False
                gridView.Columns(5).Visible = False
                ' TimescheduleID, AccessRightID and IDAccessRightID stay bound but hidden.
                gridView.Columns(12).Visible = False
                gridView.Columns(14).Visible = False
                gridView.Columns(15).Visible = False

                gridView = Nothing
                ' Pairs with the BeginUpdate above. The child column changes apply here.
                gvAllowedCardHolderList.EndUpdate()

                '// Load Grid Layout
                Try
                    ' As in the other branch, the saved layouts override the code settings above.
                    ' A missing first file skips the second restore as well.
                    gvAllowedDoorList.RestoreLayoutFromXml(Application.StartupPath & "\GridLayout\" & "RenviTo_" & "grdAllowedDoorList" & ".xml")
                    ' Opens any groups the restored door layout defines.
                    gvAllowedDoorList.ExpandAllGroups()
                    ' Runs only if the door layout before it loaded without an error.
                    gvAllowedCardHolderList.RestoreLayoutFromXml(Application.StartupPath & "\GridLayout\" & "RenviTo_" & "grdAllowedCardHolderList" & ".xml")
                    ' Opens any groups in the restored cardholder layout.
                    gvAllowedCardHolderList.ExpandAllGroups()
                Catch
                End Try

                '// Update process notification
                iRowCount = gvAllowedDoorList.RowCount
                ' The progress caption is refreshed for each door. An exception ends the loop
                ' silently, leaving the later doors collapsed.
                Try
                    ' The bound is read once. ExpandMasterRow(i, 0) opens relation index 0, which
                    ' is CardHolderList, the only relation on the door table.
                    For i As Integer = 0 To gvAllowedDoorList.RowCount - 1
                        ' The caption counts doors, not cardholders. For the 7th of 40 doors, it
                        ' shows the text of msg0904 followed by "(7/40)".
                        fWaitForm.Caption = msg0904 + " (" + CStr(i + 1) + "/" + CStr(iRowCount) + ")"
                        ' Expanding each door row fills its cardholder child grid from the
                        ' CardHolderList relation.
                        gvAllowedDoorList.ExpandMasterRow(i, 0)
                    Next
                Catch
                End Try

            End If
        Finally
            ' The Finally closes the wait dialog even when a query, the relation constraint or a
            ' grid call throws.
            If Not fWaitForm Is Nothing Then fWaitForm.Dispose()
        End Try

        ' This line runs only when no exception escaped the Try block above.
        Cursor.Current = Cursors.Default
    End Sub

End Class
