''' <summary>
''' Holds only the fill-direction choice for gradient buttons.
''' </summary>
Public NotInheritable Class GradientFill
#Region " Public types "
    ''' <summary>
    ''' The direction of the gradient of a filled button control
    ''' </summary>
    Public Enum FillDirection
        LeftToRight
        TopToBottom
    End Enum
#End Region

End Class
