''' <summary>
''' The translation tool: shows the caption key under the mouse, its English text and its current
''' text.
''' </summary>
Public Class FormTranslationTool
    Inherits Form

    ''' <summary>
    ''' The three labels show the caption key, its English text and its current text, from top to
    ''' bottom.
    ''' </summary>
    Private ReadOnly LabelKey As New Label With {.Dock = DockStyle.Top, .Height = 24}
    Private ReadOnly LabelEnglish As New Label With {.Dock = DockStyle.Top, .Height = 40}
    Private ReadOnly LabelCurrent As New Label With {.Dock = DockStyle.Fill}

    Public Sub New()
        Text = "Translation tool"
        FormBorderStyle = FormBorderStyle.SizableToolWindow
        ShowInTaskbar = False
        TopMost = True
        Size = New Size(360, 140)
        ' Later-added controls are docked first, so LabelKey takes the top edge, LabelEnglish goes
        ' below it and LabelCurrent fills what is left.
        Controls.Add(LabelCurrent)
        Controls.Add(LabelEnglish)
        Controls.Add(LabelKey)
        ' Stores this window in the shared field so other code can reach the open tool; the
        ' FormClosed handler clears it again.
        myFormTranslationTool = Me
    End Sub

    Public Sub trackKey(ByVal key As String)
        Dim english As String = Nothing
        ' A missing English table or key shows an empty English line instead of Nothing.
        If captionTable_english Is Nothing OrElse Not captionTable_english.TryGetValue(key, english) Then english = ""
        LabelKey.Text = key
        LabelEnglish.Text = english
        LabelCurrent.Text = getCaption(key)
    End Sub

    Public Sub trackClear()
        LabelKey.Text = ""
        LabelEnglish.Text = ""
        LabelCurrent.Text = ""
    End Sub

    Private Sub FormTranslationTool_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        myFormTranslationTool = Nothing
    End Sub
End Class
