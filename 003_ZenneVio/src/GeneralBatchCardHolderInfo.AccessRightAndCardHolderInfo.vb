Imports ZenneVio.EntityModel.SqlServer

''' <summary>
''' CLASS TO HOLD THOSE CARD HOLDER 'S ACCESSRIGHT and CHR INFO which can apply to a group of CardHold
''' </summary>
Partial Public Class GeneralBatchCardHolderInfo


    ''' <summary>
    ''' Date properties here have no initializer, so an unassigned one holds Date.MinValue
    ''' rather than Nothing.
    ''' </summary>
    Public Property AccessStartDate As Date

    ''' <summary>
    ''' Stored as text, unlike the Date-typed CHRAlertMsgExpiryDate; nothing in this class
    ''' converts between them.
    ''' </summary>
    Public Property AlertmsgExpiryDate As String

    Public Property CHRAccessRight1 As AccessRight1

    Public Property CHRAccessRight2 As AccessRight2

    Public Property CHRAccessRight3 As AccessRight3

    Public Property CHRAlertMsgExpiryDate As Date

    Public Property CHRCompany As Organization

    Public Property CHRDepartment As Organization

    Public Property CHRExpiryDate As Date

    Public Property CHRIsoCodeID As Integer

    Public Property CHRTitle As Organization

    Public Property Company As Organization

    Public Property ContractNo As String

    Public Property Department As Organization

    Public Property EnrollDate As Date

    Public Property ExpiryDate As Date

    Public Property ID As Integer

    Public Property Name As String

    Public Property Title As Organization

End Class
