''' <summary>The update log: lines in a list box, each in the colours it was written with.</summary>
Public Class CLogRTB
    Public Enum AppendModeConstants
        ''' <summary>Adds the text to the last line.</summary>
        Append
        ''' <summary>
        ''' AppendLine starts a new entry. ReplaceLastLine overwrites the last entry's text.
        ''' </summary>
        AppendLine
        ReplaceLastLine
    End Enum

    Private Class LogLine
        Public Text As String
        Public Color As Color
        Public Overrides Function ToString() As String
            Return Text
        End Function
    End Class

    ''' <summary>
    ''' WithEvents re-attaches the DrawItem handler to whichever list box LB is given.
    ''' </summary>
    Private WithEvents m_listBox As ListBox
    ''' <summary>
    ''' The colour applies to lines written after it is set, until it is changed again.
    ''' </summary>
    Private m_color As Color = SystemColors.WindowText
    Public Property AppendMode As AppendModeConstants = AppendModeConstants.AppendLine

    Public Sub New(ByVal listBox As ListBox)
        LB = listBox
    End Sub

    Public Property LB As ListBox
        Get
            Return m_listBox
        End Get
        Set(ByVal value As ListBox)
            m_listBox = value
            ' Owner drawing is what makes DrawItem fire, so each line is painted in its own stored
            ' colour.
            m_listBox.DrawMode = DrawMode.OwnerDrawFixed
        End Set
    End Property

    Public Sub Log(ByVal text As String)
        Dim items As ListBox.ObjectCollection = m_listBox.Items
        Dim last As Integer = items.Count - 1
        ' An empty list always gets a new entry, whatever the mode. In Append mode, a last line
        ' "Copying" plus "done" becomes "Copying done", and the whole line takes the current
        ' colour.
        If AppendMode = AppendModeConstants.AppendLine OrElse last < 0 Then
            items.Add(New LogLine With {.Text = text, .Color = m_color})
        Else
            Dim line As LogLine = CType(items(last), LogLine)
            ' The item is replaced rather than edited, so the list box picks up the new text and
            ' colour.
            items(last) = New LogLine With {.Text = If(AppendMode = AppendModeConstants.Append, line.Text & " " & text, text), .Color = m_color}
        End If
        ' Scrolls so the newest entry is visible.
        m_listBox.TopIndex = Math.Max(0, items.Count - 1)
        m_listBox.Refresh()
    End Sub

    Public Sub Clear()
        m_listBox.Items.Clear()
    End Sub

    Public Sub SetColorsError()
        m_color = Color.Red
    End Sub

    Public Sub SetColorsDefault()
        m_color = SystemColors.WindowText
    End Sub

    Private Sub m_listBox_DrawItem(ByVal sender As Object, ByVal e As DrawItemEventArgs) Handles m_listBox.DrawItem
        e.DrawBackground()
        ' DrawItem can come with index -1, for example for an empty list. Only the background is
        ' drawn then.
        If e.Index < 0 Then Return
        Dim line As LogLine = CType(m_listBox.Items(e.Index), LogLine)
        TextRenderer.DrawText(e.Graphics, line.Text, e.Font, e.Bounds, line.Color, TextFormatFlags.Left)
    End Sub
End Class
