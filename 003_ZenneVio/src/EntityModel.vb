' The entity classes GeneralBatchCardHolderInfo names (an organization and the three access rights of a card holder);
' nothing else uses them, so they hold nothing.
Namespace EntityModel.SqlServer
    Public Class Organization
    End Class

    Public Class AccessRight1
    End Class

    Public Class AccessRight2
    End Class

    Public Class AccessRight3
    End Class
End Namespace
