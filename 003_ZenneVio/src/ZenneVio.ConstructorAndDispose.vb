' Declares the form's list and column-name fields, builds its designer controls in the
' constructor, and releases the designer component container on disposal.
Imports System.Math
Imports System.Collections

Imports System.Windows.Forms
Imports System.ComponentModel

Imports DevExpress.Utils
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars
Imports DevExpress.XtraLayout

Imports System.Data.SqlClient

Partial Public Class ZenneVio
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer

    Dim myAccessRightList, myTimescheduleList, myDoorList As New ArrayList
    ''' <summary>
    ''' Each list starts empty because field initializers run before the constructor body.
    ''' </summary>
    Dim arPersonAccessRightList1 As New ArrayList   ' array list
    Dim arPersonAccessRightList2 As New ArrayList   ' array list CardHolder
    Dim arPersonAccessRightList3 As New ArrayList   ' array list Visitor

    Dim arTimeCopyPaste As New ArrayList
    Dim arCardHolderImportList As New ArrayList

    ''' <summary>
    ''' Upper bounds 8 and 9 give 9 and 10 entries.
    ''' </summary>
    Dim grdCHReportNormalCol(8), grdCHReportAccessCardCol(9) As String

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' When called from a finalizer, disposing is False and managed components are left
        ' untouched.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
