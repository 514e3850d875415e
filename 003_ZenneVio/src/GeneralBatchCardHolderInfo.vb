Imports ZenneVio.EntityModel.SqlServer

''' <summary>
''' CLASS TO HOLD THOSE CARD HOLDER 'S ACCESSRIGHT and CHR INFO which can apply to a group of CardHolder 
''' </summary>
Partial Public Class GeneralBatchCardHolderInfo

    Public Property CHRCardNo As String
    ''' <summary>
    ''' Starts as Nothing; assign a list before adding IDs.
    ''' </summary>
    Public Property CHRIDList As List(Of Integer)

End Class
