''' <summary>
''' The event monitor's alarm window: the last reader or input event marked to notify, and the lists of
''' such events (reader events on the first tab, input events on the second).
''' </summary>
Public Class NotificationScr

    Private _NotificationType As String = ""

    Friend ReaderEventMonitoringList As ArrayList
    Friend InputEventMonitoringList As ArrayList

    ''' <summary>
    ''' "Notify" (a reader marked to notify) or "Alarm" (an input marked to notify); shown as the caption.
    ''' </summary>
    Public Property mNotificationType() As String
        Get
            Return _NotificationType
        End Get
        Set(ByVal value As String)
            _NotificationType = value
            Me.Text = value
        End Set
    End Property

    Friend Sub setReaderEventStatusGridDataSource(ByVal DataSource As ArrayList)
        SetEventGridDataSource(grdReaderEventStatus, gvReaderEventStatus, DataSource)
    End Sub

    Friend Sub setInputEventStatusGridDataSource(ByVal DataSource As ArrayList)
        SetEventGridDataSource(grdInputEventStatus, gvInputEventStatus, DataSource)
    End Sub

    ' Binds the list and focuses its newest (last) row.
    Private Sub SetEventGridDataSource(ByVal grid As DevExpress.XtraGrid.GridControl, ByVal view As DevExpress.XtraGrid.Views.Grid.GridView, ByVal DataSource As ArrayList)
        grid.DataSource = DataSource
        view.RefreshData()
        view.FocusedRowHandle = view.DataRowCount - 1
    End Sub

End Class
