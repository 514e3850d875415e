' Stands in for DevExpress.Utils.AppearanceObject: holds the colours and font a control or item is given; Changed tells the owner.
Namespace DevExpress.Utils
    ''' <summary>
    ''' Setting Font, ForeColor or BackColor leaves Options as it is in this stub, unlike
    ''' DevExpress, which turns on the matching Use flag.
    ''' </summary>
    Public Class AppearanceObject
        Private _font As Font
        Private _foreColor As Color
        Private _backColor As Color

        Public Event Changed As EventHandler

        Public Property Font As Font
            Get
                Return _font
            End Get
            Set(ByVal value As Font)
                _font = value
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property

        Public Property ForeColor As Color
            Get
                Return _foreColor
            End Get
            Set(ByVal value As Color)
                _foreColor = value
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property

        Public Property BackColor As Color
            Get
                Return _backColor
            End Get
            Set(ByVal value As Color)
                _backColor = value
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property

        Public Property BackColor2 As Color
        Public Property BorderColor As Color
        Public ReadOnly Property Options As New AppearanceOptions
        Public ReadOnly Property TextOptions As New TextOptions

        ' Gives a control the font and colours that are set here.
        Friend Sub ApplyTo(ByVal control As Control)
            If _font IsNot Nothing Then control.Font = _font
            If Not _foreColor.IsEmpty Then control.ForeColor = _foreColor
            If Not _backColor.IsEmpty Then control.BackColor = _backColor
        End Sub
    End Class
End Namespace
