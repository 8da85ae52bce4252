''' <summary>The splash screen shown while the main window starts; Timer1's tick closes it.</summary>
Public Class FormSplashScreen_senselink
    Inherits Form

    Friend WithEvents Timer1 As New Timer
    Friend WithEvents UcAnimatedDots1 As New ucAnimatedDots With {.Dock = DockStyle.Bottom, .Visible = False}
    Private ReadOnly LabelTitle As New Label With {.Dock = DockStyle.Fill, .TextAlign = ContentAlignment.MiddleCenter, .Font = New Font(SystemFonts.DefaultFont.FontFamily, 20)}

    Public Sub New()
        FormBorderStyle = FormBorderStyle.None
        StartPosition = FormStartPosition.CenterScreen
        ShowInTaskbar = False
        Size = New Size(420, 220)
        BackColor = Color.White
        LabelTitle.Text = getAppName() & " " & getAppVersion()
        Controls.Add(LabelTitle)
        Controls.Add(UcAnimatedDots1)
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Timer1.Enabled = False
        UcAnimatedDots1.Animate = False
        Close()
    End Sub
End Class

''' <summary>Dots that come and go while something is loading.</summary>
Public Class ucAnimatedDots
    Inherits Label

    Private WithEvents m_timer As New Timer With {.Interval = 300}

    Public Sub New()
        TextAlign = ContentAlignment.MiddleCenter
        Height = 30
    End Sub

    Public Property Animate As Boolean
        Get
            Return m_timer.Enabled
        End Get
        Set(ByVal value As Boolean)
            m_timer.Enabled = value
            If Not value Then Text = ""
        End Set
    End Property

    Private Sub m_timer_Tick(sender As Object, e As EventArgs) Handles m_timer.Tick
        Text = If(Text.Length >= 5, "", Text & ". ")
    End Sub
End Class

''' <summary>A note shown where the main window places it; a click or five seconds close it.</summary>
Public Class FormInfo
    Inherits Form

    Private WithEvents LabelInfo As New Label With {.Dock = DockStyle.Fill, .TextAlign = ContentAlignment.MiddleCenter, .BorderStyle = BorderStyle.FixedSingle}
    Private WithEvents m_timer As New Timer With {.Interval = 5000}

    Public Sub New()
        FormBorderStyle = FormBorderStyle.None
        StartPosition = FormStartPosition.Manual
        ShowInTaskbar = False
        Size = New Size(220, 60)
        BackColor = SystemColors.Info
        Controls.Add(LabelInfo)
    End Sub

    Public Property Info As String
        Get
            Return LabelInfo.Text
        End Get
        Set(ByVal value As String)
            LabelInfo.Text = value
        End Set
    End Property

    Private Sub FormInfo_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        m_timer.Start()
    End Sub

    Private Sub closeInfo(sender As Object, e As EventArgs) Handles LabelInfo.Click, m_timer.Tick
        m_timer.Stop()
        Close()
    End Sub
End Class

''' <summary>The progress window of a transfer with the reader. Closing only hides it, for the next transfer.</summary>
Public Class FormProgress
    Inherits Form

    Private ReadOnly ProgressBar1 As New ProgressBar With {.Dock = DockStyle.Top, .Height = 24}
    Private ReadOnly LabelDirection As New Label With {.Dock = DockStyle.Fill, .TextAlign = ContentAlignment.MiddleCenter}
    Private m_uploadRunning As Boolean

    Public Sub New()
        FormBorderStyle = FormBorderStyle.FixedToolWindow
        StartPosition = FormStartPosition.CenterParent
        ControlBox = False
        ShowInTaskbar = False
        Size = New Size(320, 90)
        Controls.Add(LabelDirection)
        Controls.Add(ProgressBar1)
    End Sub

    ''' <summary>True while data goes to the reader, False while it comes from it.</summary>
    Public Property UploadRunning As Boolean
        Get
            Return m_uploadRunning
        End Get
        Set(ByVal value As Boolean)
            m_uploadRunning = value
            LabelDirection.Text = If(value, "PC  >>>  " & myReaderVersion.ReaderModelName, myReaderVersion.ReaderModelName & "  >>>  PC")
        End Set
    End Property

    ''' <summary>Shows the window for the expected number of steps, as a running bar when asked.</summary>
    Public Overloads Sub Show(ByVal expectedCount As Integer, ByVal marquee As Boolean)
        ProgressBar1.Maximum = Math.Max(1, expectedCount)
        ProgressBar1.Value = 0
        ProgressBar1.Style = If(marquee, ProgressBarStyle.Marquee, ProgressBarStyle.Blocks)
        TopMost = True
        If Not Visible Then Show()
        Refresh()
    End Sub

    Public Shadows Sub Close()
        Hide()
    End Sub
End Class

''' <summary>The language table; the texts themselves are in the caption table (modTranslation).</summary>
Public Class todoLanguage
End Class
