' Declares public text fields for messages, combobox entries, item labels and column captions, and
' uses the item labels to build a search-type combobox and to tag search results. InitControl
' refills the BrabeLix form's search-type combobox with itm0001 through itm0005 and selects the
' first entry. GetSearchResult maps a type number from 1 to 4 to one reader routine. That routine
' runs the SQL through cmdExcuteReader and appends one SearchedDataList per returned row to the
' shared SearchedDataSource list. The label fields are read as they stand at call time, so they
' need their text before InitControl or a search runs.
Imports System
Imports System.Collections
Imports CyteTecon.DatabaseHelper
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors.Controls

Module modSearch
#Region " Public Variable(Message Name) "
    Public msg0001 As String
    Public msg0002 As String
    Public msg0003 As String
    Public msg0004 As String
    Public msg0005 As String
    Public msg0006 As String
    Public msg0007 As String
    Public msg0008 As String
    Public msg0009 As String
    Public msg0010 As String
    Public msg0011 As String
    Public msg0012 As String
    Public msg0013 As String
    Public msg0014 As String
    Public msg0015 As String
    Public msg0016 As String
    Public msg0017 As String
    Public msg0018 As String
    Public msg0019 As String
    Public msg0020 As String
    Public msg0021 As String
    Public msg0022 As String

    Public msg0101 As String
    Public msg0102 As String

    Public msg0201 As String
    Public msg0202 As String
    Public msg0203 As String

    Public msg0301 As String

    Public msg0401 As String
    Public msg0402 As String
    Public msg0403 As String
    Public msg0404 As String

    Public msg0501 As String
    Public msg0502 As String

    Public msg0901 As String
    Public msg0902 As String
    Public msg0904 As String

    Public msgUserPermissionDeny As String

#End Region

#Region " Public Variable(Combobox Selection Item Name) "
    Public citAll As String
    Public citDisable As String
#End Region

#Region " Public Variable(Item Name) "
    ''' <summary>
    ''' itm0002 to itm0005 land at combobox indexes 1 to 4. They are also the labels stored in
    ''' strData1 for iType 1 to 4, so changing one changes both places.
    ''' </summary>
    Public itm0001 As String
    Public itm0002 As String : Public itm0003 As String
    Public itm0004 As String : Public itm0005 As String
    Public itm0401 As String : Public itm0402 As String : Public itm0403 As String : Public itm0404 As String : Public itm0405 As String : Public itm0406 As String : Public itm0407 As String
#End Region

#Region " Public Variable(Column Name) "
    Public col0001 As String : Public col0002 As String : Public col0003 As String
    Public col0101 As String : Public col0102 As String
    Public col0201 As String : Public col0202 As String : Public col0203 As String : Public col0204 As String : Public col0205 As String
    Public col0301 As String : Public col0302 As String : Public col0303 As String : Public col0304 As String : Public col0305 As String : Public col0306 As String : Public col0307 As String
    Public col0401 As String : Public col0402 As String : Public col0403 As String : Public col0404 As String : Public col0405 As String : Public col0406 As String : Public col0407 As String : Public col0408 As String
    Public col0409 As String : Public col0410 As String : Public col0411 As String : Public col0412 As String : Public col0413 As String : Public col0414 As String : Public col0415 As String : Public col0416 As String : Public col0417 As String : Public col0418 As String : Public col0419 As String : Public col0420 As String : Public col0421 As String : Public col0422 As String
#End Region

    ''' <summary>
    ''' Nothing in this module clears this list, so results from successive GetSearchResult calls
    ''' pile up in it until other code clears it.
    ''' </summary>
    Public SearchedDataSource As ArrayList = New ArrayList
    ''' <summary>
    ''' One result row: strType holds a two-letter category code (TR, WO, WS or WE), strData1 the
    ''' category label, strData2 the record ID and strData3 the record name, all as text.
    ''' </summary>
    Public Class SearchedDataList
        Private MystrType As String
        Private MystrData1 As String
        Private MystrData2 As String
        Private MystrData3 As String
#Region " Constructor "
        ''' <summary>
        ''' Stores the arguments as given, with no checks, so Nothing values are kept as is.
        ''' </summary>
        Public Sub New(ByVal strType As String, ByVal strData1 As String, ByVal strData2 As String, ByVal strData3 As String)
            MystrType = strType
            MystrData1 = strData1
            MystrData2 = strData2
            MystrData3 = strData3
        End Sub
#End Region

        Public Property strType() As String
            Get
                Return MystrType
            End Get
            Set(ByVal value As String)
                MystrType = value
            End Set
        End Property
        Public Property strData1() As String
            Get
                Return MystrData1
            End Get
            Set(ByVal value As String)
                MystrData1 = value
            End Set
        End Property
        Public Property strData2() As String
            Get
                Return MystrData2
            End Get
            Set(ByVal value As String)
                MystrData2 = value
            End Set
        End Property
        Public Property strData3() As String
            Get
                Return MystrData3
            End Get
            Set(ByVal value As String)
                MystrData3 = value
            End Set
        End Property
    End Class

    Public Sub InitControl()
        With My.Forms.BrabeLix.cbSearchType.Properties.Items
            ' Clearing first keeps repeated calls from adding the five entries again.
            .Clear()
            .Add(itm0001)
            .Add(itm0002)
            .Add(itm0003)
            .Add(itm0004)
            .Add(itm0005)
            ' Setting index 0 after the refill leaves itm0001 selected rather than no selection.
            My.Forms.BrabeLix.cbSearchType.SelectedIndex = 0
        End With
    End Sub

    ''' <summary>
    ''' Any iType other than 1 to 4 falls through every branch and adds nothing. For example, iType
    ''' 3 runs GetSearchWorkSchedule, and every row it reads is tagged "WS" with itm0004.
    ''' </summary>
    Public Sub GetSearchResult(ByVal strSQL As String, ByVal iType As Integer)
        If iType = 1 Then
            GetSearchTimeRule(strSQL)
        ElseIf iType = 2 Then
            GetSearchTimeWorkOff(strSQL)
        ElseIf iType = 3 Then
            GetSearchWorkSchedule(strSQL)
        ElseIf iType = 4 Then
            GetSearchWorkException(strSQL)
        End If
    End Sub

    Private Sub GetSearchTimeRule(ByVal strSQL As String)
        ' The query must return TimeRuleID and TimeRuleName columns. Reading a column name that is
        ' absent throws. A DBNull value turns into an empty string through ToString.
        Dim dtrTemp As OleDb.OleDbDataReader = cmdExcuteReader(strSQL)
        ' Each Read moves to the next row and ends the loop once the rows run out, so an empty
        ' result adds nothing.
        Do While dtrTemp.Read
            SearchedDataSource.Add(New SearchedDataList("TR", itm0002, dtrTemp("TimeRuleID").ToString, dtrTemp("TimeRuleName").ToString))
        Loop
        ' Closing the reader after the loop frees it for the next command run through
        ' cmdExcuteReader.
        dtrTemp.Close()
    End Sub

    Private Sub GetSearchTimeWorkOff(ByVal strSQL As String)
        ' The query must return TimeWorkOffID and TimeWorkOffName columns. Rows are tagged "WO"
        ' with itm0003.
        Dim dtrTemp As OleDb.OleDbDataReader = cmdExcuteReader(strSQL)
        Do While dtrTemp.Read
            SearchedDataSource.Add(New SearchedDataList("WO", itm0003, dtrTemp("TimeWorkOffID").ToString, dtrTemp("TimeWorkOffName").ToString))
        Loop
        dtrTemp.Close()
    End Sub

    Private Sub GetSearchWorkSchedule(ByVal strSQL As String)
        ' The query must return TimeWorkSchID and TimeWorkSchName columns. Rows are tagged "WS"
        ' with itm0004.
        Dim dtrTemp As OleDb.OleDbDataReader = cmdExcuteReader(strSQL)
        Do While dtrTemp.Read
            SearchedDataSource.Add(New SearchedDataList("WS", itm0004, dtrTemp("TimeWorkSchID").ToString, dtrTemp("TimeWorkSchName").ToString))
        Loop
        dtrTemp.Close()
    End Sub

    Private Sub GetSearchWorkException(ByVal strSQL As String)
        ' The query must return ExceptionID and ExceptionName columns. Rows are tagged "WE" with
        ' itm0005.
        Dim dtrTemp As OleDb.OleDbDataReader = cmdExcuteReader(strSQL)
        Do While dtrTemp.Read
            SearchedDataSource.Add(New SearchedDataList("WE", itm0005, dtrTemp("ExceptionID").ToString, dtrTemp("ExceptionName").ToString))
        Loop
        dtrTemp.Close()
    End Sub
End Module
