''' <summary>
''' The fingerprint form of the UC terminals (served by the UC fingerprint server): the members the card-holder
''' form calls. It holds the shown holder and the batch query; it enrols on no terminal.
''' </summary>
Public Class FingerprintManagementUC
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents tbEmployeeID As New DevExpress.XtraEditors.TextEdit
    Friend WithEvents tbName As New DevExpress.XtraEditors.TextEdit
    Friend WithEvents tbCardNo As New DevExpress.XtraEditors.TextEdit
    Friend WithEvents tbEnrollNumber As New DevExpress.XtraEditors.TextEdit
    Friend WithEvents cbeFingerprintDeviceBatch As New DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents tgIndividual As New DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents tgBatch As New DevExpress.XtraLayout.LayoutControlGroup

    Public mEmpID, mEmpName, mEmpIDRF, mEmpIDX, mEmpEnrNumber, mEmpPassword As String
    Public mBatchCardHolderSQL As String

    Public Sub LoadLanguageXml(ByVal strLanguageFile As String)
    End Sub

    Public Sub LoadFingerprintData(ByVal paPersonID As String)
    End Sub

    Public Sub SaveDefaultCardHolderFingerData(ByVal paPersonID As String, ByVal paEnrollNo As String, ByVal paIDRF As String, ByVal paPassword As String)
    End Sub

    Public Function GetEnrollMaxID() As String
        Return ""
    End Function

    Public Function SetEnrollData(ByVal paEmpID As String, ByVal paCardNo As String, ByVal paEnrollNumber As String, ByVal paFingerprintDevice As String, ByVal paMode As Integer) As Boolean
        Return False
    End Function

    Public Function DeleteEnrollData(ByVal paEnrollNumber As String, ByVal paEmpID As String, ByVal paEmpName As String, ByVal paCardNo As String) As Boolean
        Return False
    End Function

    Public Function SetAllEnrollData() As Boolean
        Return False
    End Function

    Public Function DeleteAllEnrollData() As Boolean
        Return False
    End Function
End Class
