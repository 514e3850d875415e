' Declares the fields of a partial DevExpress XtraForm class and no methods. Grid columns and
' layout groups and items are held in WithEvents fields. Message texts, combobox item texts and
' grid column captions are held in private String fields named by four-digit numeric codes. The
' codes are grouped by prefix: 00xx and 01xx messages, 09xx meal reporting, 01xx cardholder items,
' and 11xx to 14xx grid sets. None of these String fields has an initializer, so each stays
' Nothing until assigned.
Imports DevExpress.XtraEditors

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class TelsaVanForm
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each column is declared WithEvents, so handlers bound through Handles clauses follow
    ''' whichever instance is currently assigned to the field. Assigning a new column detaches them
    ''' from the old one.
    ''' </summary>
    Friend WithEvents GridColumn64 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn62 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn69 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn70 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn68 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn66 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn67 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn65 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn71 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn72 As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' The layout fields nest to place controls on the form. A LayoutControlGroup holds items and
    ''' other groups, a LayoutControlItem wraps one control, and an EmptySpaceItem only fills space
    ''' between them.
    ''' </summary>
    Friend WithEvents tabMealManagementReader As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents grpMealMngtReader As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem13 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem14 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlGroup4 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lblMngtReaderArea As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblMngtReaderFloor As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblMngtReader As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlGroup6 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lblMngtReaderMealType As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblMngtReaderUnitPrice As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblMngtReaderStartTime As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblMngtReaderEndTime As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlGroup3 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lblMealManagementReaderList As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlGroup2 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlGroup8 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem21 As DevExpress.XtraLayout.LayoutControlItem

    ''' <summary>
    ''' This is a summary of how the The message codes for all message in the TelsaVan
    '''   Is organized.
    ''' 
    '''     00XX: Common message for all
    '''     0001: Startup
    '''     0002: Access denial
    '''     0004: Confirm to cancel the operation
    '''     0005: Confirm to save the record
    '''     0006: Confirm to delete the record
    '''     0008: Confirm to Log out from the system
    ''' </summary>
    ''' <remarks>The order and availabilityof functions are order by this
    '''   organization.</remarks>


#Region "Message Declarations"
#Region "Common Message"
    ''' <summary>
    ''' Codes in this group are not consecutive: 0003, 0007 to 0010 and others are skipped. A lookup
    ''' by code must match the declared field names exactly.
    ''' </summary>
    Private msg0001 As String
    Private msg0002 As String
    Private msg0004 As String
    Private msg0005 As String
    Private msg0006 As String
    Private msg0011 As String
    Private msg0021 As String
    Private msg0101 As String
    Private msg0102 As String
    Private msg0202 As String
    ''' <summary>
    ''' Unlike its neighbours, this message is named by purpose rather than by a code, so it sits
    ''' outside the numbering the summary describes.
    ''' </summary>
    Private msgUserPermissionDeny As String
#End Region
#Region "Meal Reporting"
    'Msg 90xx to 91xx
    Private msg0901 As String
    ''' <summary>
    ''' The meal reporting codes run consecutively from 0901 to 0905 with no gaps.
    ''' </summary>
    Private msg0902 As String
    Private msg0903 As String
    Private msg0904 As String
    Private msg0905 As String
#End Region

#Region "Common Combobox Items"
    ''' <summary>
    ''' Shared combobox texts mix the cit and itm prefixes in one group, so the prefix alone does
    ''' not tell which group a text belongs to.
    ''' </summary>
    Private citAll As String
    Private itmDisable As String
    Private itmEnable As String

    ''' <summary>
    ''' The 12xx items run 1201 to 1204, while 1003 stands alone with no neighbours in its range.
    ''' </summary>
    Private itm1003 As String
    Private itm1201 As String
    Private itm1202 As String
    Private itm1203 As String
    Private itm1204 As String

    ''' <summary>
    ''' The cit items 0011 to 0015 form one unbroken run of five.
    ''' </summary>
    Private cit0011 As String
    Private cit0012 As String
    Private cit0013 As String
    Private cit0014 As String
    Private cit0015 As String
#End Region

#Region "Function Combobox Items"
    'Item 01xx:
    'Cardholder
    Private itm0100 As String   'All
    Private itm0101 As String   'Card holder
    Private itm0102 As String   'Employee No.
    Private itm0103 As String   'Employee's Name
    Private itm0104 As String   'Department
    Private itm0105 As String   'Employee status
#End Region

#Region "Grid Columns Collection"
    'Grid: 01xx: Cardholder
    Private grd0101 As String
    Private grd0102 As String
    Private grd0103 As String
    Private grd0104 As String

    ''' <summary>
    ''' The 11xx captions use the tens digit to split three sets of three: 1101 to 1103, 1111 to
    ''' 1113 and 1121 to 1123.
    ''' </summary>
    Private grd1101 As String
    Private grd1102 As String
    Private grd1103 As String
    Private grd1111 As String
    Private grd1112 As String
    Private grd1113 As String
    Private grd1121 As String
    Private grd1122 As String
    Private grd1123 As String

    'Grid: 12xx: Device forcsed status by department
    Private grd1201 As String
    ''' <summary>
    ''' Within 12xx, the 120x and 122x sets hold three captions each, while 121x holds seven, from
    ''' 1211 to 1217.
    ''' </summary>
    Private grd1202 As String
    Private grd1203 As String
    Private grd1211 As String
    Private grd1212 As String
    Private grd1213 As String
    Private grd1214 As String
    Private grd1215 As String
    Private grd1216 As String
    Private grd1217 As String
    Private grd1221 As String
    Private grd1222 As String
    Private grd1223 As String

    'Grid: 13xx: Device forcsed status by cardholder
    Private grd1301 As String
    ''' <summary>
    ''' The 13xx captions repeat the 12xx pattern, except that the 132x set has a fourth caption,
    ''' 1324.
    ''' </summary>
    Private grd1302 As String
    Private grd1303 As String
    Private grd1311 As String
    Private grd1312 As String
    Private grd1313 As String
    Private grd1314 As String
    Private grd1315 As String
    Private grd1316 As String
    Private grd1317 As String
    Private grd1321 As String
    Private grd1322 As String
    Private grd1323 As String
    Private grd1324 As String

    'Grid: 14xx: Cardholder disabled at devices
    Private grd1401 As String
    ''' <summary>
    ''' The 14xx captions return to three sets of three, following the same tens-digit split as the
    ''' 11xx captions.
    ''' </summary>
    Private grd1402 As String
    Private grd1403 As String
    Private grd1411 As String
    Private grd1412 As String
    Private grd1413 As String
    Private grd1421 As String
    Private grd1422 As String
    Private grd1423 As String

#End Region

#End Region


End Class
