' Keeps the operation-mode selectors and the mode grids on this form visually in step with one
' another. Four mode combo boxes (local, global, local link, global link) each recolor themselves
' when their selection changes. Each one also resets its own on-time, off-time and count selectors
' to the first item, then locks or unlocks those three selectors according to the chosen index.
' Two RowStyle handlers color each grid row by matching the text in one column against the itm0061
' to itm0070 values, using the same color order as the combo handlers. A one-shot timer tick loads
' the device list.
Imports System.Threading
Imports System.ComponentModel
Imports DevExpress.XtraEditors
Imports System.Drawing
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid

Partial Public Class DNXInfoSetupEvent
    Inherits DevExpress.XtraEditors.XtraForm

#Region "___Event Header Combobox Values___"


#End Region

    ''' <summary>
    ''' Applies the local mode rules: index 0 is red with all three dependent selectors locked; 1 is
    ''' DeepSkyBlue with only TimeON editable; 2, 8 and 9 are DarkOrange with all editable; 3 takes
    ''' the title label's color with all locked; 4 to 7 are DarkOrange with all locked.
    ''' </summary>
    Private Sub cbeInLocalOPMode_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbeInLocalOPMode.SelectedIndexChanged

        ' An index outside 0 to 9, including -1 when nothing is selected, matches no case, so the
        ' colors and locks from the previous selection stay as they were.
        Select Case cbeInLocalOPMode.SelectedIndex

            Case 0

                ' The color is set on the mode combo itself and not on its dependents, so the
                ' chosen mode stays visible at a glance.
                cbeInLocalOPMode.ForeColor = Color.Red
                ' Each dependent selector is reset to item 0 before its lock is set, so no value
                ' chosen under the previous mode carries over. For example, switching from mode 2
                ' to mode 1 puts TimeOFF and Count back on item 0 and leaves them read-only, while
                ' TimeON restarts at item 0 and stays editable.
                cbeInLocalOPTimeON.SelectedIndex = 0
                cbeInLocalOPTimeON.Properties.ReadOnly = True
                cbeInLocalOPTimeOFF.SelectedIndex = 0
                cbeInLocalOPTimeOFF.Properties.ReadOnly = True
                cbeInLocalOPCount.SelectedIndex = 0
                cbeInLocalOPCount.Properties.ReadOnly = True

            ' Mode 1 is the only mode where exactly one dependent is editable: TimeON can be
            ' changed, while TimeOFF and Count stay fixed at item 0.
            Case 1

                cbeInLocalOPMode.ForeColor = Color.DeepSkyBlue
                cbeInLocalOPTimeON.SelectedIndex = 0
                cbeInLocalOPTimeON.Properties.ReadOnly = False
                cbeInLocalOPTimeOFF.SelectedIndex = 0
                cbeInLocalOPTimeOFF.Properties.ReadOnly = True
                cbeInLocalOPCount.SelectedIndex = 0
                cbeInLocalOPCount.Properties.ReadOnly = True

            Case 2

                cbeInLocalOPMode.ForeColor = Color.DarkOrange
                cbeInLocalOPTimeON.SelectedIndex = 0
                cbeInLocalOPTimeON.Properties.ReadOnly = False
                cbeInLocalOPTimeOFF.SelectedIndex = 0
                cbeInLocalOPTimeOFF.Properties.ReadOnly = False
                cbeInLocalOPCount.SelectedIndex = 0
                cbeInLocalOPCount.Properties.ReadOnly = False

            Case 3

                ' Borrowing lbSetupTitle's color makes this mode look like ordinary form text
                ' instead of using a fixed highlight color.
                cbeInLocalOPMode.ForeColor = lbSetupTitle.ForeColor
                cbeInLocalOPTimeON.SelectedIndex = 0
                cbeInLocalOPTimeON.Properties.ReadOnly = True
                cbeInLocalOPTimeOFF.SelectedIndex = 0
                cbeInLocalOPTimeOFF.Properties.ReadOnly = True
                cbeInLocalOPCount.SelectedIndex = 0
                cbeInLocalOPCount.Properties.ReadOnly = True

            ' Indexes 4 to 7 share one branch: they are colored like the editable modes, but all
            ' three dependents are locked at item 0.
            Case 4, 5, 6, 7

                cbeInLocalOPMode.ForeColor = Color.DarkOrange
                cbeInLocalOPTimeON.SelectedIndex = 0
                cbeInLocalOPTimeON.Properties.ReadOnly = True
                cbeInLocalOPTimeOFF.SelectedIndex = 0
                cbeInLocalOPTimeOFF.Properties.ReadOnly = True
                cbeInLocalOPCount.SelectedIndex = 0
                cbeInLocalOPCount.Properties.ReadOnly = True

            ' Cases 8 and 9 have the same body as case 2; a change to one of them has to be
            ' repeated in the others to keep them matching.
            Case 8

                cbeInLocalOPMode.ForeColor = Color.DarkOrange
                cbeInLocalOPTimeON.SelectedIndex = 0
                cbeInLocalOPTimeON.Properties.ReadOnly = False
                cbeInLocalOPTimeOFF.SelectedIndex = 0
                cbeInLocalOPTimeOFF.Properties.ReadOnly = False
                cbeInLocalOPCount.SelectedIndex = 0
                cbeInLocalOPCount.Properties.ReadOnly = False

            Case 9

                cbeInLocalOPMode.ForeColor = Color.DarkOrange
                cbeInLocalOPTimeON.SelectedIndex = 0
                cbeInLocalOPTimeON.Properties.ReadOnly = False
                cbeInLocalOPTimeOFF.SelectedIndex = 0
                cbeInLocalOPTimeOFF.Properties.ReadOnly = False
                cbeInLocalOPCount.SelectedIndex = 0
                cbeInLocalOPCount.Properties.ReadOnly = False

        End Select

    End Sub

    ''' <summary>
    ''' Follows the same index-to-lock table as the local handler, applied to the global selectors;
    ''' only the colors of indexes 2, 8 and 9 differ.
    ''' </summary>
    Private Sub cbeInGlobalOPMode_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbeInGlobalOPMode.SelectedIndexChanged

        Select Case cbeInGlobalOPMode.SelectedIndex

            Case 0

                cbeInGlobalOPMode.ForeColor = Color.Red
                cbeInGlobalOPTimeON.SelectedIndex = 0
                cbeInGlobalOPTimeON.Properties.ReadOnly = True
                cbeInGlobalOPTimeOFF.SelectedIndex = 0
                cbeInGlobalOPTimeOFF.Properties.ReadOnly = True
                cbeInGlobalOPCount.SelectedIndex = 0
                cbeInGlobalOPCount.Properties.ReadOnly = True

            Case 1

                cbeInGlobalOPMode.ForeColor = Color.DeepSkyBlue
                cbeInGlobalOPTimeON.SelectedIndex = 0
                cbeInGlobalOPTimeON.Properties.ReadOnly = False
                cbeInGlobalOPTimeOFF.SelectedIndex = 0
                cbeInGlobalOPTimeOFF.Properties.ReadOnly = True
                cbeInGlobalOPCount.SelectedIndex = 0
                cbeInGlobalOPCount.Properties.ReadOnly = True

            Case 2

                ' In this handler, indexes 2, 8 and 9 use Orange, while 4 to 7 use DarkOrange; the
                ' other three handlers use DarkOrange for all of them.
                cbeInGlobalOPMode.ForeColor = Color.Orange
                cbeInGlobalOPTimeON.SelectedIndex = 0
                cbeInGlobalOPTimeON.Properties.ReadOnly = False
                cbeInGlobalOPTimeOFF.SelectedIndex = 0
                cbeInGlobalOPTimeOFF.Properties.ReadOnly = False
                cbeInGlobalOPCount.SelectedIndex = 0
                cbeInGlobalOPCount.Properties.ReadOnly = False

            Case 3

                cbeInGlobalOPMode.ForeColor = lbSetupTitle.ForeColor
                cbeInGlobalOPTimeON.SelectedIndex = 0
                cbeInGlobalOPTimeON.Properties.ReadOnly = True
                cbeInGlobalOPTimeOFF.SelectedIndex = 0
                cbeInGlobalOPTimeOFF.Properties.ReadOnly = True
                cbeInGlobalOPCount.SelectedIndex = 0
                cbeInGlobalOPCount.Properties.ReadOnly = True

            Case 4, 5, 6, 7

                cbeInGlobalOPMode.ForeColor = Color.DarkOrange
                cbeInGlobalOPTimeON.SelectedIndex = 0
                cbeInGlobalOPTimeON.Properties.ReadOnly = True
                cbeInGlobalOPTimeOFF.SelectedIndex = 0
                cbeInGlobalOPTimeOFF.Properties.ReadOnly = True
                cbeInGlobalOPCount.SelectedIndex = 0
                cbeInGlobalOPCount.Properties.ReadOnly = True

            Case 8

                cbeInGlobalOPMode.ForeColor = Color.Orange
                cbeInGlobalOPTimeON.SelectedIndex = 0
                cbeInGlobalOPTimeON.Properties.ReadOnly = False
                cbeInGlobalOPTimeOFF.SelectedIndex = 0
                cbeInGlobalOPTimeOFF.Properties.ReadOnly = False
                cbeInGlobalOPCount.SelectedIndex = 0
                cbeInGlobalOPCount.Properties.ReadOnly = False

            Case 9

                cbeInGlobalOPMode.ForeColor = Color.Orange
                cbeInGlobalOPTimeON.SelectedIndex = 0
                cbeInGlobalOPTimeON.Properties.ReadOnly = False
                cbeInGlobalOPTimeOFF.SelectedIndex = 0
                cbeInGlobalOPTimeOFF.Properties.ReadOnly = False
                cbeInGlobalOPCount.SelectedIndex = 0
                cbeInGlobalOPCount.Properties.ReadOnly = False

        End Select

    End Sub

    ''' <summary>
    ''' Same index-to-lock table and colors as the local handler, applied to the local-link
    ''' selectors.
    ''' </summary>
    Private Sub cbeInLocalLinkOPMode_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbeInLocalLinkOPMode.SelectedIndexChanged

        Select Case cbeInLocalLinkOPMode.SelectedIndex

            Case 0

                cbeInLocalLinkOPMode.ForeColor = Color.Red
                cbeInLocalLinkOPTimeON.SelectedIndex = 0
                cbeInLocalLinkOPTimeON.Properties.ReadOnly = True
                cbeInLocalLinkOPTimeOFF.SelectedIndex = 0
                cbeInLocalLinkOPTimeOFF.Properties.ReadOnly = True
                cbeInLocalLinkOPCount.SelectedIndex = 0
                cbeInLocalLinkOPCount.Properties.ReadOnly = True

            Case 1

                cbeInLocalLinkOPMode.ForeColor = Color.DeepSkyBlue
                cbeInLocalLinkOPTimeON.SelectedIndex = 0
                cbeInLocalLinkOPTimeON.Properties.ReadOnly = False
                cbeInLocalLinkOPTimeOFF.SelectedIndex = 0
                cbeInLocalLinkOPTimeOFF.Properties.ReadOnly = True
                cbeInLocalLinkOPCount.SelectedIndex = 0
                cbeInLocalLinkOPCount.Properties.ReadOnly = True

            Case 2

                cbeInLocalLinkOPMode.ForeColor = Color.DarkOrange
                cbeInLocalLinkOPTimeON.SelectedIndex = 0
                cbeInLocalLinkOPTimeON.Properties.ReadOnly = False
                cbeInLocalLinkOPTimeOFF.SelectedIndex = 0
                cbeInLocalLinkOPTimeOFF.Properties.ReadOnly = False
                cbeInLocalLinkOPCount.SelectedIndex = 0
                cbeInLocalLinkOPCount.Properties.ReadOnly = False

            Case 3

                cbeInLocalLinkOPMode.ForeColor = lbSetupTitle.ForeColor
                cbeInLocalLinkOPTimeON.SelectedIndex = 0
                cbeInLocalLinkOPTimeON.Properties.ReadOnly = True
                cbeInLocalLinkOPTimeOFF.SelectedIndex = 0
                cbeInLocalLinkOPTimeOFF.Properties.ReadOnly = True
                cbeInLocalLinkOPCount.SelectedIndex = 0
                cbeInLocalLinkOPCount.Properties.ReadOnly = True

            Case 4, 5, 6, 7

                cbeInLocalLinkOPMode.ForeColor = Color.DarkOrange
                cbeInLocalLinkOPTimeON.SelectedIndex = 0
                cbeInLocalLinkOPTimeON.Properties.ReadOnly = True
                cbeInLocalLinkOPTimeOFF.SelectedIndex = 0
                cbeInLocalLinkOPTimeOFF.Properties.ReadOnly = True
                cbeInLocalLinkOPCount.SelectedIndex = 0
                cbeInLocalLinkOPCount.Properties.ReadOnly = True

            Case 8

                cbeInLocalLinkOPMode.ForeColor = Color.DarkOrange
                cbeInLocalLinkOPTimeON.SelectedIndex = 0
                cbeInLocalLinkOPTimeON.Properties.ReadOnly = False
                cbeInLocalLinkOPTimeOFF.SelectedIndex = 0
                cbeInLocalLinkOPTimeOFF.Properties.ReadOnly = False
                cbeInLocalLinkOPCount.SelectedIndex = 0
                cbeInLocalLinkOPCount.Properties.ReadOnly = False

            Case 9

                cbeInLocalLinkOPMode.ForeColor = Color.DarkOrange
                cbeInLocalLinkOPTimeON.SelectedIndex = 0
                cbeInLocalLinkOPTimeON.Properties.ReadOnly = False
                cbeInLocalLinkOPTimeOFF.SelectedIndex = 0
                cbeInLocalLinkOPTimeOFF.Properties.ReadOnly = False
                cbeInLocalLinkOPCount.SelectedIndex = 0
                cbeInLocalLinkOPCount.Properties.ReadOnly = False

        End Select

    End Sub

    ''' <summary>
    ''' Same index-to-lock table and colors as the local handler (DarkOrange, not Orange), applied
    ''' to the global-link selectors.
    ''' </summary>
    Private Sub cbeInGlobalLinkOPMode_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbeInGlobalLinkOPMode.SelectedIndexChanged

        Select Case cbeInGlobalLinkOPMode.SelectedIndex

            Case 0

                cbeInGlobalLinkOPMode.ForeColor = Color.Red
                cbeInGlobalLinkOPTimeON.SelectedIndex = 0
                cbeInGlobalLinkOPTimeON.Properties.ReadOnly = True
                cbeInGlobalLinkOPTimeOFF.SelectedIndex = 0
                cbeInGlobalLinkOPTimeOFF.Properties.ReadOnly = True
                cbeInGlobalLinkOPCount.SelectedIndex = 0
                cbeInGlobalLinkOPCount.Properties.ReadOnly = True

            Case 1

                cbeInGlobalLinkOPMode.ForeColor = Color.DeepSkyBlue
                cbeInGlobalLinkOPTimeON.SelectedIndex = 0
                cbeInGlobalLinkOPTimeON.Properties.ReadOnly = False
                cbeInGlobalLinkOPTimeOFF.SelectedIndex = 0
                cbeInGlobalLinkOPTimeOFF.Properties.ReadOnly = True
                cbeInGlobalLinkOPCount.SelectedIndex = 0
                cbeInGlobalLinkOPCount.Properties.ReadOnly = True

            Case 2

                cbeInGlobalLinkOPMode.ForeColor = Color.DarkOrange
                cbeInGlobalLinkOPTimeON.SelectedIndex = 0
                cbeInGlobalLinkOPTimeON.Properties.ReadOnly = False
                cbeInGlobalLinkOPTimeOFF.SelectedIndex = 0
                cbeInGlobalLinkOPTimeOFF.Properties.ReadOnly = False
                cbeInGlobalLinkOPCount.SelectedIndex = 0
                cbeInGlobalLinkOPCount.Properties.ReadOnly = False

            Case 3

                cbeInGlobalLinkOPMode.ForeColor = lbSetupTitle.ForeColor
                cbeInGlobalLinkOPTimeON.SelectedIndex = 0
                cbeInGlobalLinkOPTimeON.Properties.ReadOnly = True
                cbeInGlobalLinkOPTimeOFF.SelectedIndex = 0
                cbeInGlobalLinkOPTimeOFF.Properties.ReadOnly = True
                cbeInGlobalLinkOPCount.SelectedIndex = 0
                cbeInGlobalLinkOPCount.Properties.ReadOnly = True

            Case 4, 5, 6, 7

                cbeInGlobalLinkOPMode.ForeColor = Color.DarkOrange
                cbeInGlobalLinkOPTimeON.SelectedIndex = 0
                cbeInGlobalLinkOPTimeON.Properties.ReadOnly = True
                cbeInGlobalLinkOPTimeOFF.SelectedIndex = 0
                cbeInGlobalLinkOPTimeOFF.Properties.ReadOnly = True
                cbeInGlobalLinkOPCount.SelectedIndex = 0
                cbeInGlobalLinkOPCount.Properties.ReadOnly = True

            Case 8

                cbeInGlobalLinkOPMode.ForeColor = Color.DarkOrange
                cbeInGlobalLinkOPTimeON.SelectedIndex = 0
                cbeInGlobalLinkOPTimeON.Properties.ReadOnly = False
                cbeInGlobalLinkOPTimeOFF.SelectedIndex = 0
                cbeInGlobalLinkOPTimeOFF.Properties.ReadOnly = False
                cbeInGlobalLinkOPCount.SelectedIndex = 0
                cbeInGlobalLinkOPCount.Properties.ReadOnly = False

            Case 9

                cbeInGlobalLinkOPMode.ForeColor = Color.DarkOrange
                cbeInGlobalLinkOPTimeON.SelectedIndex = 0
                cbeInGlobalLinkOPTimeON.Properties.ReadOnly = False
                cbeInGlobalLinkOPTimeOFF.SelectedIndex = 0
                cbeInGlobalLinkOPTimeOFF.Properties.ReadOnly = False
                cbeInGlobalLinkOPCount.SelectedIndex = 0
                cbeInGlobalLinkOPCount.Properties.ReadOnly = False

        End Select

    End Sub

#Region "___GridView Custom Draw___"

    ''' <summary>
    ''' Colors each data row of the four local-style grids by the mode text in that row, using the
    ''' same color order as the local combo handler (itm0061 through itm0070 line up with indexes 0
    ''' through 9).
    ''' </summary>
    Private Sub gvLocalOP_RowStyle(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.RowStyleEventArgs) Handles gvRdLocalOP.RowStyle, gvCoLocalOP.RowStyle, gvInLocalOP.RowStyle, gvInLocalLinkOP.RowStyle
        ' Any exception, for example from the cast or from a column lookup on a grid with fewer
        ' columns, is caught and ignored, so that row keeps the appearance the grid already gave
        ' it.
        Try
            Dim View As DevExpress.XtraGrid.Views.Grid.GridView = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)
            ' Only non-negative row handles are styled; negative handles, such as group rows, are
            ' skipped.
            If e.RowHandle >= 0 Then
                ' The column is picked by position, so reordering or inserting columns in these
                ' grids changes which value drives the color. The displayed text is compared, so
                ' any display formatting on that column must still produce exactly the itm
                ' strings.
                Dim RowPath As String = View.GetRowCellDisplayText(e.RowHandle, View.Columns(2))
                Dim Buf As Color
                ' This is a plain string comparison against each itm value in turn. If two itm
                ' values were equal, the first matching case would decide the color.
                Select Case RowPath
                    Case itm0061
                        Buf = Color.Red
                    Case itm0062
                        Buf = Color.DeepSkyBlue
                    Case itm0063
                        Buf = Color.DarkOrange
                    Case itm0064
                        ' Matches the combo handlers, where this mode takes the title label's
                        ' color.
                        Buf = lbSetupTitle.ForeColor
                    Case itm0065
                        Buf = Color.DarkOrange
                    Case itm0066
                        Buf = Color.DarkOrange
                    Case itm0067
                        Buf = Color.DarkOrange
                    Case itm0068
                        Buf = Color.DarkOrange
                    Case itm0069
                        Buf = Color.DarkOrange
                    Case itm0070
                        Buf = Color.DarkOrange
                    ' Text that matches no itm value leaves Buf at its default value, Color.Empty,
                    ' and that value is still assigned below.
                    Case Else
                End Select
                ' The color is written to the event's appearance, so it affects only the row being
                ' styled, not the view's shared appearance settings.
                e.Appearance.ForeColor = Buf
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Same logic as the local-style handler, applied to the four global-style grids. Here the mode
    ''' text is read from column position 4, and DarkOrange is used where the global combo handler
    ''' uses Orange.
    ''' </summary>
    Private Sub gvGlobalOP_RowStyle(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.RowStyleEventArgs) Handles gvCoGlobalOP.RowStyle, gvRdGlobalOP.RowStyle, gvInGlobalOP.RowStyle, gvInGlobalLinkOP.RowStyle
        Try
            Dim View As DevExpress.XtraGrid.Views.Grid.GridView = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)
            If e.RowHandle >= 0 Then
                ' Global-style grids place the mode text at column position 4, not 2; moving
                ' columns in these grids breaks the color matching.
                Dim RowPath As String = View.GetRowCellDisplayText(e.RowHandle, View.Columns(4))
                Dim Buf As Color
                Select Case RowPath
                    Case itm0061
                        Buf = Color.Red
                    Case itm0062
                        Buf = Color.DeepSkyBlue
                    Case itm0063
                        Buf = Color.DarkOrange
                    Case itm0064
                        Buf = lbSetupTitle.ForeColor
                    Case itm0065
                        Buf = Color.DarkOrange
                    Case itm0066
                        Buf = Color.DarkOrange
                    Case itm0067
                        Buf = Color.DarkOrange
                    Case itm0068
                        Buf = Color.DarkOrange
                    Case itm0069
                        Buf = Color.DarkOrange
                    Case itm0070
                        Buf = Color.DarkOrange
                    Case Else
                End Select
                e.Appearance.ForeColor = Buf
            End If
        Catch ex As Exception
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Makes the timer a one-shot delay: each time it is enabled, LoadDeviceList runs once on the
    ''' next tick.
    ''' </summary>
    Private Sub tmrShowDeviceList_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrShowDeviceList.Tick
        ' The timer is disabled before the load starts, so a slow LoadDeviceList cannot be
        ' triggered again by later ticks while it is still running.
        Me.tmrShowDeviceList.Enabled = False
        Call LoadDeviceList()
    End Sub

End Class
