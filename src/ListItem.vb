''' <summary>An entry of a combo or list box: the text shown and the number it stands for.</summary>
Public Class ListItem
    Private ReadOnly m_name As String
    Private ReadOnly m_itemData As Integer

    Public Sub New(ByVal name As String, ByVal itemData As Integer)
        m_name = name
        m_itemData = itemData
    End Sub

    Public ReadOnly Property Name As String
        Get
            Return m_name
        End Get
    End Property

    Public ReadOnly Property ItemData As Integer
        Get
            Return m_itemData
        End Get
    End Property

    Public Overrides Function ToString() As String
        Return m_name
    End Function
End Class
