''' <summary>
''' Exposes header text, content text and header height as properties that read and write two labels
''' directly, keeping no state of its own.
''' </summary>
Public Class CustomGroupPanel


    Public Property Headertext() As String
        Get
            Return Me.LabelX1.Text
        End Get
        Set(ByVal value As String)
            Me.LabelX1.Text = value
        End Set
    End Property
    Public Property Contenttext() As String
        Get
            Return Me.LabelX2.Text
        End Get
        Set(ByVal value As String)
            Me.LabelX2.Text = value
        End Set
    End Property

    Public Property Headerheight() As Integer
        Get
            Return Me.LabelX1.Height
        End Get
        Set(ByVal Value As Integer)
            ' Only the header label's height is changed by this setter.
            Me.LabelX1.Height = Value
        End Set
    End Property

End Class
