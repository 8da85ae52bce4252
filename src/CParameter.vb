''' <summary>A category of reader parameters; one page of the reader-settings window.</summary>
Public Class CCategory
    Public Enum RCAT
        ReaderSettings = 1
        Display = 2
        OutputFormat = 3
        catInterface = 4
        Bluetooth = 5
        Scale = 6
        Printer = 7
        PrinterFormat = 8
        Wlan = 9
        PrinterHeaders = 10
        Qmenu = 11
        JoinData = 12
    End Enum

    Public Sub New(ByVal id As RCAT)
        Me.Id = id
    End Sub

    Public ReadOnly Property Id As RCAT
    ''' <summary>Whether the show-in-settings file shows this category.</summary>
    Public Property ShowInSettings As Boolean = True
End Class

''' <summary>A control that shows one reader parameter, found by the parameter's key.</summary>
Public Interface IParameterControl
    Property Key As String
    Property Parameter As CParameter
End Interface

''' <summary>
''' One reader parameter: its value, the value the reader holds, its caption key "6.&lt;n&gt;.0" and
''' its choices, each captioned under "6.&lt;n&gt;.&lt;position&gt;". A parameter without choices is
''' free text, or a number that a page edits in its own controls.
''' </summary>
Public Class CParameter
    Private ReadOnly m_key As String
    Private ReadOnly m_number As Integer
    Private ReadOnly m_choices As Integer()
    Private ReadOnly m_isNum As Boolean
    Private m_listItems As New List(Of ListItem)

    Public Sub New(ByVal key As String, ByVal category As CCategory.RCAT, ByVal number As Integer, ByVal choices As Integer(), ByVal isNum As Boolean)
        m_key = key
        Me.Category = category
        m_number = number
        m_choices = choices
        m_isNum = isNum
    End Sub

    Public ReadOnly Property Key As String
        Get
            Return m_key
        End Get
    End Property

    Public Overridable Property Value As String = ""
    ''' <summary>The value as last read from or written to the reader.</summary>
    Public Property ReaderValue As String = ""
    ''' <summary>Whether the connected reader answers for this parameter.</summary>
    Public Property ReaderHas As Boolean = True
    Public Property ShowInSettings As Boolean = True
    Public ReadOnly Property Category As CCategory.RCAT
    Public Property Control As Control

    Public ReadOnly Property captionKey As String
        Get
            Return "6." & m_number & ".0"
        End Get
    End Property

    ''' <summary>A negative SID, which _SID reads as this parameter's caption.</summary>
    Public ReadOnly Property captionID As SID
        Get
            Return CType(-m_number, SID)
        End Get
    End Property

    Public ReadOnly Property Caption As String
        Get
            Return getCaption(captionKey)
        End Get
    End Property

    Public ReadOnly Property IsNum As Boolean
        Get
            Return m_isNum
        End Get
    End Property

    ''' <summary>The reader has it, and the page shows it or shows all.</summary>
    Public ReadOnly Property Available As Boolean
        Get
            Return ReaderHas AndAlso (ShowInSettings OrElse myReaderSettings.ShowAllParametersInSettings)
        End Get
    End Property

    Public ReadOnly Property ListItems As List(Of ListItem)
        Get
            Return m_listItems
        End Get
    End Property

    Private Function choiceCaptionKey(ByVal position As Integer) As String
        Return "6." & m_number & "." & (position + 1)
    End Function

    ''' <summary>The first choice, 0 for a number without choices, "" for free text.</summary>
    Public ReadOnly Property DefaultValue As String
        Get
            If m_choices IsNot Nothing Then Return CStr(m_choices(0))
            Return If(m_isNum, "0", "")
        End Get
    End Property

    ''' <summary>Builds the choices anew with the current captions.</summary>
    Public Function update_listItems() As List(Of ListItem)
        m_listItems = New List(Of ListItem)
        If m_choices IsNot Nothing Then
            For i As Integer = 0 To m_choices.Length - 1
                m_listItems.Add(New ListItem(getCaption(choiceCaptionKey(i)), m_choices(i)))
            Next
        End If
        Return m_listItems
    End Function

    Public Sub updateControl()
        If TypeOf Control Is ucParComboBox2 Then CType(Control, ucParComboBox2).updateControlValue()
        If TypeOf Control Is ucComboText Then CType(Control, ucComboText).updateControlValue()
    End Sub

    ''' <summary>Reads the value; a parameter the reader refuses becomes unavailable.</summary>
    Public Function requestParameterFromReader() As Boolean
        Dim answer As String = ""
        Select Case myDleMachine.getParameter(Key, answer)
            Case enumCommandResult.RESULT_OK
                Value = answer
                ReaderValue = answer
                ReaderHas = True
                Return True
            Case enumCommandResult.RESULT_ERROR
                ReaderHas = False
                Return True
        End Select
        Return False
    End Function

    Public Function sendParameterToReader() As Boolean
        If myDleMachine.setParameter(Key, Value) <> enumCommandResult.RESULT_OK Then Return False
        ReaderValue = Value
        Return True
    End Function
End Class

''' <summary>A quick-menu entry: its value is "&lt;menu id&gt;,&lt;caption&gt;".</summary>
Public Class CParQMenu
    Inherits CParameter

    Public Sub New(ByVal key As String, ByVal number As Integer, ByVal choices As Integer())
        MyBase.New(key, CCategory.RCAT.Qmenu, number, choices, False)
    End Sub

    Public Property MenuId As Integer
        Get
            Dim id As Integer
            Integer.TryParse(Value.Split(","c)(0), id)
            Return id
        End Get
        Set(ByVal id As Integer)
            Value = id & "," & MenuCaption
        End Set
    End Property

    Public Property MenuCaption As String
        Get
            Dim i As Integer = Value.IndexOf(","c)
            Return If(i < 0, "", Value.Substring(i + 1))
        End Get
        Set(ByVal caption As String)
            Value = MenuId & "," & caption
        End Set
    End Property
End Class
