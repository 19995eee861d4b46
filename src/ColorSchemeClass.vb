''' <summary>
''' Holds five display colors (foreground, background, tag, attribute and quote), each with a fixed
''' default that its property can replace. ToString turns all five into text as ARGB integers, one
''' per line, in a fixed order.
''' </summary>
Public Class ColorSchemeClass
    ''' <summary>
    ''' These defaults hold until a setter runs. Setters accept any Color without checking it.
    ''' </summary>
    Private _ForeColor As Color = Color.Black
    Private _BackColor As Color = Color.White
    Private _TagColor As Color = Color.Blue
    Private _AttributeColor As Color = Color.Purple
    Private _QuoteColor As Color = Color.Red

    Property ForeColor As Color
        Get
            Return _ForeColor
        End Get
        Set(ByVal value As Color)
            _ForeColor = value
        End Set
    End Property

    Property BackColor As Color
        Get
            Return _BackColor
        End Get
        Set(ByVal value As Color)
            _BackColor = value
        End Set
    End Property

    Property TagColor As Color
        Get
            Return _TagColor
        End Get
        Set(ByVal value As Color)
            _TagColor = value
        End Set
    End Property

    Property AttributeColor As Color
        Get
            Return _AttributeColor
        End Get
        Set(ByVal value As Color)
            _AttributeColor = value
        End Set
    End Property

    Property QuoteColor As Color
        Get
            Return _QuoteColor
        End Get
        Set(ByVal value As Color)
            _QuoteColor = value
        End Set
    End Property

    ''' <summary>
    ''' ToArgb keeps the alpha channel, so opaque black becomes -16777216. A reader of this text
    ''' must take five CRLF-separated lines in the order fore, back, tag, attribute, quote.
    ''' </summary>
    Public Overrides Function ToString() As String
        Return _ForeColor.ToArgb & vbCrLf &
        _BackColor.ToArgb & vbCrLf &
        _TagColor.ToArgb & vbCrLf &
        _AttributeColor.ToArgb & vbCrLf &
        _QuoteColor.ToArgb
    End Function
End Class
