''' <summary>
''' Supplies fixed colors for tool strip buttons drawn by a professional renderer, overriding only
''' the checked, selected and pressed button states while every other element keeps the base table's
''' colors. Each of those states has a begin, a middle and an end gradient color, plus a highlight
''' and a highlight border. Every property builds and returns the same constant color each time it
''' is read, so the table holds no state.
''' </summary>
Public NotInheritable Class OrangeColorTable
    Inherits ProfessionalColorTable
    Public Overrides ReadOnly Property ButtonCheckedGradientBegin() As Color
        Get
            ' All FromArgb values in this class use alpha 255, so every color is fully opaque.
            Return Color.FromArgb(255, 255, 223, 154)
        End Get
    End Property
    Public Overrides ReadOnly Property ButtonCheckedGradientEnd() As Color
        Get
            Return Color.FromArgb(255, 255, 166, 76)
        End Get
    End Property
    Public Overrides ReadOnly Property ButtonCheckedGradientMiddle() As Color
        Get
            Return Color.FromArgb(255, 255, 195, 116)
        End Get
    End Property
    ''' <summary>
    ''' The checked and selected states share this highlight value, so changing one without the
    ''' other makes them differ.
    ''' </summary>
    Public Overrides ReadOnly Property ButtonCheckedHighlight() As Color
        Get
            Return Color.FromArgb(255, 195, 211, 237)
        End Get
    End Property
    ''' <summary>
    ''' The checked and pressed highlight borders are black, unlike the selected border.
    ''' </summary>
    Public Overrides ReadOnly Property ButtonCheckedHighlightBorder() As Color
        Get
            Return Color.Black
        End Get
    End Property
    Public Overrides ReadOnly Property ButtonSelectedGradientBegin() As Color
        Get
            Return Color.FromArgb(255, 255, 255, 222)
        End Get
    End Property
    Public Overrides ReadOnly Property ButtonSelectedGradientEnd() As Color
        Get
            Return Color.FromArgb(255, 255, 203, 136)
        End Get
    End Property
    Public Overrides ReadOnly Property ButtonSelectedGradientMiddle() As Color
        Get
            Return Color.FromArgb(255, 255, 225, 172)
        End Get
    End Property
    Public Overrides ReadOnly Property ButtonSelectedHighlight() As Color
        Get
            Return Color.FromArgb(255, 195, 211, 237)
        End Get
    End Property
    Public Overrides ReadOnly Property ButtonSelectedHighlightBorder() As Color
        Get
            Return Color.FromArgb(255, 0, 0, 128)
        End Get
    End Property
    Public Overrides ReadOnly Property ButtonPressedGradientBegin() As Color
        Get
            Return Color.FromArgb(255, 254, 128, 62)
        End Get
    End Property
    Public Overrides ReadOnly Property ButtonPressedGradientEnd() As Color
        Get
            ' The pressed gradient ends on the same value that begins the checked gradient.
            Return Color.FromArgb(255, 255, 223, 154)
        End Get
    End Property
    Public Overrides ReadOnly Property ButtonPressedGradientMiddle() As Color
        Get
            Return Color.FromArgb(255, 255, 177, 109)
        End Get
    End Property
    Public Overrides ReadOnly Property ButtonPressedHighlight() As Color
        Get
            Return Color.FromArgb(255, 150, 179, 225)
        End Get
    End Property
    Public Overrides ReadOnly Property ButtonPressedHighlightBorder() As Color
        Get
            Return Color.Black
        End Get
    End Property
End Class
