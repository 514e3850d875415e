' Declares part of a DevExpress form: designer-managed grid columns, a grid view for accessible
' cards, layout items and a radio group, plus private string fields and string arrays that hold
' display texts and grid column captions. The class is partial, so these fields share one instance
' state with the form's other declarations, and any code in the class may read or write them.
Imports System.Resources
Imports DevExpress.XtraEditors

Imports CyteTecon.Common
Imports CyteTecon.Constant
Imports CyteTecon.UserSetting
Imports DevExpress.XtraBars.Docking
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid
Imports FormMessage
Imports System.ComponentModel

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class RenviTo
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods attach through Handles clauses, and assigning a new control to one
    ''' of these fields moves those handlers to the new instance.
    ''' </summary>
    Friend WithEvents GridColumn28 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn29 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn30 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn31 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn32 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn33 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn34 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn35 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn37 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvAccessibleCardList As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents lcAccessibleDoorsGrid As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents rgEventListOption As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents LayoutControlItem24 As DevExpress.XtraLayout.LayoutControlItem

#Region "Variables"

    '----Language command variables----
    Dim msg0001 As String
    Dim msg0002 As String
    Dim msg0011 As String
    Dim msg0021 As String
    Dim msg0101 As String
    Dim msg0102 As String
    Dim msg0103 As String
    Dim msg0202 As String
    Dim msgUserPermissionDeny As String
    Dim msg0901 As String
    Dim msg0902 As String
    Dim msg0903 As String
    Dim msg0904 As String
    Dim msg0905 As String

    '-------CommonText------------
    Dim citAll As String

    '-------INIT------------
    Dim itmDisable As String
    Dim itmEnable As String
    Dim itm1003 As String

    '-------ComboxList------------
    Dim cit0011 As String
    Dim cit0012 As String
    Dim cit0013 As String
    Dim cit0014 As String
    Dim cit0015 As String

    Dim itm0031 As String
    Dim itm0032 As String
    Dim itm0033 As String
    Dim itm0034 As String
    Dim itm0035 As String
    Dim itm0036 As String
    Dim itm0037 As String
    Dim itm0038 As String

    'title report
    Dim itmse00 As String
    Dim itmse01 As String
    Dim itmse02 As String

    Dim itmse50 As String
    Dim itmse51 As String
    Dim itmse52 As String
    Dim itmse53 As String
    Dim itmse54 As String
    Dim itmse55 As String
    Dim itmse56 As String
    Dim itmse70 As String

    Dim itm0050 As String
    Dim itm0051 As String
    Dim itm0052 As String
    Dim itm0053 As String
    Dim itm0054 As String
    Dim itm0055 As String
    Dim itm0056 As String
    Dim itm0057 As String
    Dim itm0058 As String

    Dim itm0061 As String
    Dim itm0062 As String
    Dim itm0063 As String
    Dim itm0064 As String
    Dim itm0065 As String
    Dim itm0066 As String
    Dim itm0067 As String
    Dim itm0068 As String
    Dim itm0069 As String
    ''' <summary>
    ''' Reader event texts 0-49, filled by LoadLanguageXml.
    ''' </summary>
    Dim itmre(49) As String
    '-------Report Item------------
    Dim itmie4(7) As String
    Dim itmie2(1) As String

    Dim itm0401 As String
    Dim itm0402 As String
    Dim itm0403 As String
    Dim itm0404 As String
    Dim itm0501 As String
    Dim itm0502 As String

    Dim itm0601 As String
    Dim itm0602 As String
    Dim itm0701 As String
    Dim itm0702 As String


    ''' <summary>
    ''' Grid column captions, from index 1 to the highest index LoadLanguageXml fills.
    ''' </summary>
    Dim grdEvtReportCol(14) As String
    ''' <summary>
    ''' Under the same upper-bound rule, grdCHReportNormalCol(10) has indices 0 to 10. If captions
    ''' start at index 1, as stated above, slots 1 to 10 carry them and slot 0 stays Nothing.
    ''' </summary>
    Dim grdCHReportNormalCol(10) As String
    Dim grdCHReportPrivateCol(5) As String
    Dim grdCHReportAccessCardCol(9) As String
    ''' <summary>
    ''' With no bound this array is Nothing rather than empty, so indexing it or reading its Length
    ''' throws until ReDim or an assignment gives it storage.
    ''' </summary>
    Dim grdCHReportAdvancedCol() As String

    Dim grdADReportCardHolderCol(5) As String
    Dim grdADReportCardCol(6) As String
    Dim grdADReportDoorCol(4) As String

    Dim grdACReportDoorCol(3) As String
    Dim grdACReportCardHolderCol(8) As String

    ''' <summary>
    ''' Here grdAppConnLogCol(6) has seven slots and grdUserMngtLogCol(9) has ten, so a loop over
    ''' captions must stop at the declared upper bound to avoid an IndexOutOfRangeException.
    ''' </summary>
    Dim grdAppConnLogCol(6) As String

    Dim grdUserMngtLogCol(9) As String

#End Region

End Class
