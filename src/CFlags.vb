''' <summary>A set of bit flags; masks may be Integer or UInteger values.</summary>
Public Class CFlags
    Private m_value As Long

    Public Sub New()
    End Sub

    Public Sub New(ByVal value As Long)
        m_value = value
    End Sub

    ''' <summary>A parameter's text; empty or not a number gives 0.</summary>
    Public Sub New(ByVal value As String)
        Long.TryParse(value, m_value)
    End Sub

    Public Property Value As Long
        Get
            Return m_value
        End Get
        Set(ByVal value As Long)
            m_value = value
        End Set
    End Property

    Public Function isBitMaskSet(ByVal mask As Long) As Boolean
        Return (m_value And mask) = mask
    End Function

    Public Sub setBitMask(ByVal mask As Long)
        m_value = m_value Or mask
    End Sub

    Public Sub clrBitMask(ByVal mask As Long)
        m_value = m_value And Not mask
    End Sub

    Public Sub setClrBitMask(ByVal mask As Long, ByVal set_ As Boolean)
        If set_ Then setBitMask(mask) Else clrBitMask(mask)
    End Sub
End Class
