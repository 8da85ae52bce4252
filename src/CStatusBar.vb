''' <summary>The main window's status strip: the link's port, the reader's version, a status text and a progress bar.</summary>
Public Class CStatusBar
    Private ReadOnly m_strip As StatusStrip
    Private ReadOnly m_versionToolTip As Label

    Public Sub New(ByVal statusStrip As StatusStrip, ByVal versionToolTip As Label)
        m_strip = statusStrip
        m_versionToolTip = versionToolTip
    End Sub

    Private Function item(ByVal name As String) As ToolStripItem
        Return m_strip.Items(name)
    End Function

    Public Sub Clear()
        setText_Status("")
        hide_Progressbar()
    End Sub

    Public Sub setText_Status(ByVal text As String)
        item("StatusLabelStatus").Text = text
        m_strip.Refresh()
    End Sub

    Public Sub setText_Status(ByVal stringId As SID)
        setText_Status(_SID(stringId))
    End Sub

    ''' <summary>The link's port and the connected reader's model and firmware.</summary>
    Public Sub setText_Port(ByVal port As String, ByVal version As String)
        item("StatusLabelPort").Text = port
        item("StatusLabelVersion").Text = version
        item("StatusLabelVersion").ToolTipText = version
        m_versionToolTip.Text = version
    End Sub

    Public Property ProgressbarVisible As Boolean
        Get
            Return item("ProgressBar1").Visible
        End Get
        Set(ByVal value As Boolean)
            item("ProgressBar1").Visible = value
        End Set
    End Property

    Public Sub show_Progressbar(ByVal marquee As Boolean)
        CType(item("ProgressBar1"), ToolStripProgressBar).Style = If(marquee, ProgressBarStyle.Marquee, ProgressBarStyle.Blocks)
        ProgressbarVisible = True
        m_strip.Refresh()
    End Sub

    Public Sub hide_Progressbar()
        ProgressbarVisible = False
    End Sub
End Class

''' <summary>
''' The Windows taskbar's progress display. There is no such taskbar on this platform, so it shows
''' nothing; the window's own progress bar and progress window show the progress.
''' </summary>
Public Module TaskbarProgress
    Public Sub init(ByVal windowHandle As IntPtr)
    End Sub

    Public Sub SetStateMarquee()
    End Sub
End Module
