'下拉自定义显示
Public Class cboTextValueItem
    ''' <summary>
    ''' Label shown in the drop-down list.
    ''' </summary>
    Private _text As String
    ''' <summary>
    ''' Integer key carried with the label.
    ''' </summary>
    Private _value As Integer

    Public Sub New(ByVal text As String, ByVal value As Integer)
        _text = text
        _value = value
    End Sub

    Public Property Text() As String
        Get
            Return _text
        End Get
        Set(ByVal Value As String)
            _text = Value
        End Set
    End Property

    Public Property Value() As Integer
        Get
            Return _value
        End Get
        Set(ByVal Value As Integer)
            _value = Value
        End Set
    End Property

    ''' <summary>
    ''' The combo box calls ToString to display the item, so the label shows while Value keeps the
    ''' integer.
    ''' </summary>
    Public Overrides Function ToString() As String
        Return _text
    End Function
End Class
