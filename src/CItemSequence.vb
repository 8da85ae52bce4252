''' <summary>
''' The order of a list's fields and which of them are shown, as a sequence string such as
''' "SN,EID,vid,AN": keys in order, a hidden field's key in lower case.
''' </summary>
Public MustInherit Class CItemSequence
    Private ReadOnly m_keys As New List(Of String)

    ''' <summary>The list's field keys, in their default order.</summary>
    Protected MustOverride Function knownKeys() As String()

    Public Sub New()
        Me.New(Nothing)
    End Sub

    ''' <summary>Takes a stored sequence, dropping unknown and repeated keys and adding missing ones.</summary>
    Public Sub New(ByVal sequence As String)
        Dim known As String() = knownKeys()
        If sequence Is Nothing Then sequence = DefaultSequenceString
        For Each key As String In sequence.Split(","c).Select(Function(k) k.Trim)
            Dim upper As String = key.ToUpperInvariant
            If known.Contains(upper) AndAlso Not m_keys.Any(Function(k) k.ToUpperInvariant = upper) Then m_keys.Add(key)
        Next
        For Each key As String In known
            If Not m_keys.Any(Function(k) k.ToUpperInvariant = key) Then m_keys.Add(key)
        Next
    End Sub

    Public Overridable ReadOnly Property DefaultSequenceString As String
        Get
            Return String.Join(",", knownKeys)
        End Get
    End Property

    Public ReadOnly Property SequenceString As String
        Get
            Return String.Join(",", m_keys)
        End Get
    End Property

    ''' <summary>Every key in order, a hidden one in lower case.</summary>
    Public Function getAllItemKeys() As String()
        Return m_keys.ToArray
    End Function

    ''' <summary>The keys of the shown fields, in order.</summary>
    Public Function getShownItemKeys() As String()
        Return m_keys.Where(Function(k) k = k.ToUpperInvariant).ToArray
    End Function
End Class

Public Class CItemSequenceAlertListDisplay
    Inherits CItemSequence
    Public Sub New()
    End Sub
    Public Sub New(ByVal sequence As String)
        MyBase.New(sequence)
    End Sub
    Protected Overrides Function knownKeys() As String()
        Return {"SN", "AN", "AT"}
    End Function
End Class

Public Class CItemSequenceAlertListExport
    Inherits CItemSequenceAlertListDisplay
    Public Sub New()
    End Sub
    Public Sub New(ByVal sequence As String)
        MyBase.New(sequence)
    End Sub
End Class

Public Class CItemSequenceLinkListDisplay
    Inherits CItemSequence
    Public Sub New()
    End Sub
    Public Sub New(ByVal sequence As String)
        MyBase.New(sequence)
    End Sub
    Protected Overrides Function knownKeys() As String()
        Return {"SN", "EID", "VID", "AN"}
    End Function
End Class

Public Class CItemSequenceLinkListExport
    Inherits CItemSequenceLinkListDisplay
    Public Sub New()
    End Sub
    Public Sub New(ByVal sequence As String)
        MyBase.New(sequence)
    End Sub
End Class

''' <summary>Recorded data; with joined data its weight, barcode, barcode type and temperature too.</summary>
Public Class CItemSequenceMemoryDisplay
    Inherits CItemSequence
    Private Shared ReadOnly joinedDataKeys As String() = {"JDW", "JDB", "JDBT", "JDT"}
    Public Sub New()
    End Sub
    Public Sub New(ByVal sequence As String)
        MyBase.New(sequence)
    End Sub
    Protected Overrides Function knownKeys() As String()
        Dim keys As String() = {"SN", "DATE", "TIME", "EID", "VID", "AT", "TT"}
        If myAppSettings.hasFeatureJoinedData Then keys = keys.Concat(joinedDataKeys).ToArray
        Return keys
    End Function
    ''' <summary>The default with the joined-data fields hidden.</summary>
    Public Overrides ReadOnly Property DefaultSequenceString As String
        Get
            Return String.Join(",", knownKeys.Select(Function(k) If(joinedDataKeys.Contains(k), k.ToLowerInvariant, k)))
        End Get
    End Property
    ''' <summary>The default with the joined-data fields shown.</summary>
    Public Function Sequence_recordedDataStandard() As String
        Return String.Join(",", knownKeys)
    End Function
End Class

Public Class CItemSequenceMemoryExport
    Inherits CItemSequenceMemoryDisplay
    Public Sub New()
    End Sub
    Public Sub New(ByVal sequence As String)
        MyBase.New(sequence)
    End Sub
End Class
