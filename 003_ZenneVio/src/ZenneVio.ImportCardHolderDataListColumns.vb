' Adds to the form a nested class that holds nine text values for one record, each kept in a
' private field behind a plain get/set property; nothing is converted or checked, so callers fill
' and read instances freely, in any order.
Partial Public Class ZenneVio
    Inherits DevExpress.XtraEditors.XtraForm

#Region "--From Database--"

    Partial Public Class ImportCardHolderDataList
        ''' <summary>
        ''' Every backing field starts as Nothing until its setter runs, so code reading any of
        ''' these properties must handle Nothing as well as empty strings.
        ''' </summary>
        Private _CompanyName As String
        Public Property CompanyName() As String
            Get
                Return Me._CompanyName
            End Get
            Set(ByVal value As String)
                Me._CompanyName = value
            End Set
        End Property

        Private _DepartmentName As String
        Public Property DepartmentName() As String
            Get
                Return Me._DepartmentName
            End Get
            Set(ByVal value As String)
                Me._DepartmentName = value
            End Set
        End Property

        Private _TitleName As String
        Public Property TitleName() As String
            Get
                Return Me._TitleName
            End Get
            Set(ByVal value As String)
                Me._TitleName = value
            End Set
        End Property

        Private _IDRF As String
        Public Property IDRF() As String
            Get
                Return Me._IDRF
            End Get
            Set(ByVal value As String)
                Me._IDRF = value
            End Set
        End Property

        ''' <summary>
        ''' Kept as raw text; no date parsing or format check happens here, so any string is
        ''' accepted and callers must convert it themselves.
        ''' </summary>
        Private _ExpiryDate As String
        Public Property ExpiryDate() As String
            Get
                Return Me._ExpiryDate
            End Get
            Set(ByVal value As String)
                Me._ExpiryDate = value
            End Set
        End Property

        Private _IDPassword As String
        Public Property IDPassword() As String
            Get
                Return Me._IDPassword
            End Get
            Set(ByVal value As String)
                Me._IDPassword = value
            End Set
        End Property

        ''' <summary>
        ''' Also plain text rather than a number or enum; whatever the setter receives comes back
        ''' unchanged.
        ''' </summary>
        Private _IDAccessRight As String
        Public Property IDAccessRight() As String
            Get
                Return Me._IDAccessRight
            End Get
            Set(ByVal value As String)
                Me._IDAccessRight = value
            End Set
        End Property

        Private _Memo As String
        Public Property Memo() As String
            Get
                Return Me._Memo
            End Get
            Set(ByVal value As String)
                Me._Memo = value
            End Set
        End Property

        ''' <summary>
        ''' Any string is accepted; this class enforces no set of allowed status values.
        ''' </summary>
        Private _Status As String
        Public Property Status() As String
            Get
                Return Me._Status
            End Get
            Set(ByVal value As String)
                Me._Status = value
            End Set
        End Property

    End Class

#End Region

End Class
