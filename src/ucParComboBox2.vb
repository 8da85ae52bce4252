''' <summary>
''' One reader parameter on a settings page: a group box with the parameter's caption over a combo
''' box that offers its choices, or takes typed text for a free-text parameter. It is highlighted
''' while its value differs from what the reader holds.
''' </summary>
Public Class ucParComboBox2
    Inherits UserControl
    Implements IParameterControl

    Friend WithEvents GroupBox1 As New GroupBox
    Friend WithEvents ComboBox1 As New ComboBox
    Private m_isNum As Boolean = True
    Private m_highLight As Boolean

    Public Event ValueChanged(ByVal sender As ucParComboBox2)
    ''' <summary>Raised as the mouse enters (show) and leaves the control, for its info text.</summary>
    Public Event ShowInfo(ByVal sender As ucParComboBox2, ByVal show As Boolean)

    Public Sub New(ByVal key As String, ByVal captionKey As String)
        Me.Key = key
        Size = New Size(260, 52)
        ComboBox1.SetBounds(8, 20, 244, 24)
        ComboBox1.Anchor = AnchorStyles.Left Or AnchorStyles.Right Or AnchorStyles.Top
        ComboBox1.DropDownStyle = ComboBoxStyle.DropDownList
        GroupBox1.Dock = DockStyle.Fill
        GroupBox1.Text = getCaption(captionKey)
        GroupBox1.Controls.Add(ComboBox1)
        Controls.Add(GroupBox1)
    End Sub

    Public Property Key As String Implements IParameterControl.Key
    Public Property Parameter As CParameter Implements IParameterControl.Parameter

    ''' <summary>The caption, shown on the group box.</summary>
    Public Overrides Property Text As String
        Get
            Return GroupBox1.Text
        End Get
        Set(ByVal value As String)
            GroupBox1.Text = value
        End Set
    End Property

    Public Property DataSource As List(Of ListItem)
        Get
            Return CType(ComboBox1.DataSource, List(Of ListItem))
        End Get
        Set(ByVal value As List(Of ListItem))
            updateComboBoxDataSource(ComboBox1, value)
        End Set
    End Property

    ''' <summary>A parameter without choices takes typed text.</summary>
    Public Property IsNum As Boolean
        Get
            Return m_isNum
        End Get
        Set(ByVal value As Boolean)
            m_isNum = value
            ComboBox1.DropDownStyle = If(value, ComboBoxStyle.DropDownList, ComboBoxStyle.DropDown)
        End Set
    End Property

    Public Property HighLight As Boolean
        Get
            Return m_highLight
        End Get
        Set(ByVal value As Boolean)
            m_highLight = value
            GroupBox1.ForeColor = If(value, Color.Blue, SystemColors.ControlText)
        End Set
    End Property

    ''' <summary>The value of the chosen entry; -1 when none is chosen.</summary>
    Public ReadOnly Property ItemData As Integer
        Get
            If ComboBox1.SelectedValue Is Nothing Then Return -1
            Return CInt(ComboBox1.SelectedValue)
        End Get
    End Property

    ''' <summary>The parameter's key, the reader's value and the value shown.</summary>
    Public ReadOnly Property InfoText As String
        Get
            If Parameter Is Nothing Then Return Key
            Return String.Format("{0}: {1} ({2})", Key, controlValue(), Parameter.ReaderValue)
        End Get
    End Property

    Private Function controlValue() As String
        If m_isNum Then Return If(ComboBox1.SelectedValue Is Nothing, "", CStr(ComboBox1.SelectedValue))
        Return ComboBox1.Text
    End Function

    Public Sub updateControlValue()
        If Parameter Is Nothing Then Return
        If m_isNum Then
            Dim value As Integer
            If Integer.TryParse(Parameter.Value, value) Then ComboBox1.SelectedValue = value Else ComboBox1.SelectedIndex = -1
        Else
            ComboBox1.Text = Parameter.Value
        End If
        UpdateHighLight()
    End Sub

    ''' <summary>Copies the shown value into the parameter; with no choice made it keeps its value.</summary>
    Public Sub updateParameterValue()
        If Parameter Is Nothing Then Return
        If Not m_isNum OrElse ComboBox1.SelectedValue IsNot Nothing Then Parameter.Value = controlValue()
    End Sub

    Public Sub UpdateHighLight()
        If Parameter Is Nothing Then Return
        HighLight = controlValue() <> Parameter.ReaderValue
    End Sub

    Public Sub UpdateDataSource(ByVal items As List(Of ListItem))
        DataSource = items
    End Sub

    Private Sub ComboBox1_Changed(sender As Object, e As EventArgs) Handles ComboBox1.SelectedIndexChanged, ComboBox1.TextChanged
        RaiseEvent ValueChanged(Me)
    End Sub

    Private Sub ComboBox1_MouseEnter(sender As Object, e As EventArgs) Handles ComboBox1.MouseEnter, GroupBox1.MouseEnter
        RaiseEvent ShowInfo(Me, True)
    End Sub

    Private Sub ComboBox1_MouseLeave(sender As Object, e As EventArgs) Handles ComboBox1.MouseLeave, GroupBox1.MouseLeave
        RaiseEvent ShowInfo(Me, False)
    End Sub
End Class
