''' <summary>
''' Pairs a display text with a string value, both set by the only constructor and changeable
''' through Text and Value. ToString returns just the text, so a control that displays items through
''' ToString shows the text while the value stays readable from the item.
''' </summary>
Public Class ComboBoxItem
    Private _text As String = ""
    Private _valobj As String = "0"

    Public Sub New(text As String, val As String)
        _text = text
        _valobj = val
    End Sub

    Public Property Text() As String
        Get
            Return _text
        End Get

        Set(ByVal value As String)
            _text = value
        End Set
    End Property

    Public Property Value() As String
        Get
            Return _valobj
        End Get

        Set(ByVal value As String)
            _valobj = value
        End Set
    End Property

    Public Overrides Function ToString() As String
        Return _text
    End Function
End Class
