Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid
Imports System.Threading
Imports CyteTecon


Partial Public Class ZalmeVio


    Inherits DevExpress.XtraEditors.XtraForm

End Class
