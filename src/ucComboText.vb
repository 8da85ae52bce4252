''' <summary>
''' One quick-menu entry: a caption, the function the entry calls and the text it shows for it.
''' </summary>
Public Class ucComboText
    Inherits UserControl
    Implements IParameterControl

    Friend WithEvents LabelCaption As New Label
    Friend WithEvents ComboBox1 As New ComboBox
    Friend WithEvents TextBox1 As New TextBox
    Private m_highLight As Boolean

    Public Sub New()
        ' Fixed layout: the label spans 0–120, the combo box 125–325 and the text box 335–535, all
        ' within a width of 545.
        Size = New Size(545, 31)
        LabelCaption.SetBounds(0, 4, 120, 22)
        ComboBox1.SetBounds(125, 2, 200, 24)
        ComboBox1.DropDownStyle = ComboBoxStyle.DropDownList
        TextBox1.SetBounds(335, 2, 200, 24)
        Controls.AddRange({LabelCaption, ComboBox1, TextBox1})
    End Sub

    Public Property Key As String Implements IParameterControl.Key
    Public Property Parameter As CParameter Implements IParameterControl.Parameter

    Public Property Caption As String
        Get
            Return LabelCaption.Text
        End Get
        Set(ByVal value As String)
            LabelCaption.Text = value
        End Set
    End Property

    Public Property Id As Integer

    Public Property HighLight As Boolean
        Get
            Return m_highLight
        End Get
        Set(ByVal value As Boolean)
            m_highLight = value
            LabelCaption.ForeColor = If(value, Color.Blue, SystemColors.ControlText)
        End Set
    End Property

    ''' <summary>The chosen function's id.</summary>
    Public Property itemData As Integer
        Get
            ' With nothing chosen, or no list bound, the id is 0. SelectedValue must hold
            ' integers, or CInt throws.
            If ComboBox1.SelectedValue Is Nothing Then Return 0
            Return CInt(ComboBox1.SelectedValue)
        End Get
        Set(ByVal value As Integer)
            ' Setting the id is ignored until a list is bound, so the list must be bound before
            ' updateControlValue runs.
            If ComboBox1.DataSource IsNot Nothing Then ComboBox1.SelectedValue = value
        End Set
    End Property

    ''' <summary>The text the reader shows for the entry.</summary>
    Public Property itemText As String
        Get
            Return TextBox1.Text
        End Get
        Set(ByVal value As String)
            TextBox1.Text = value
        End Set
    End Property

    Public Sub updateControlValue()
        Dim q As CParQMenu = TryCast(Parameter, CParQMenu)
        If q Is Nothing Then Return
        itemData = q.MenuId
        itemText = q.MenuCaption
        ' The highlight compares the parameter's stored value with the reader's value, not the
        ' text shown in the boxes.
        HighLight = q.Value <> q.ReaderValue
    End Sub

    Public Sub updateParameterValue()
        Dim q As CParQMenu = TryCast(Parameter, CParQMenu)
        If q Is Nothing Then Return
        ' The value is written as "id,text"; for example, id 5 and the text "Start" give
        ' "5,Start". The text goes in as typed, commas included.
        q.Value = itemData & "," & itemText
    End Sub
End Class
