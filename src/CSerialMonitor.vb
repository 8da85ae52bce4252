''' <summary>
''' The serial monitor: a window beside the main window that lists the link's commands and answers
''' and the trace lines.
''' </summary>
Public Class CSerialMonitor
    Private m_form As Form
    Private m_list As ListBox
    Private m_owner As Form
    ''' <summary>
    ''' The field takes `myDleMachine` when the monitor is constructed, so that machine's Traffic
    ''' events reach `m_dleMachine_Traffic`. Because it is declared `WithEvents`, assigning another
    ''' machine to the field moves the handler to the new one.
    ''' </summary>
    Private WithEvents m_dleMachine As CDleMachine = myDleMachine

    Public Sub New()
        ' Both handlers stay attached for the monitor's whole life. While the window is closed,
        ' `addLine` drops what it gets, so trace and traffic from that time are lost unless
        ' `showTrace` later replays `traceLines`.
        AddHandler modTrace.TraceAdded, AddressOf addLine
        AddHandler modTrace.TraceShowRequested, AddressOf showTrace
    End Sub

    Public Function isOpen() As Boolean
        Return m_form IsNot Nothing AndAlso Not m_form.IsDisposed
    End Function

    Public Sub Open(ByVal owner As Form)
        ' A window that was closed or disposed is rebuilt with a new, empty list, so reopening
        ' starts with no lines.
        If Not isOpen() Then
            m_list = New ListBox With {.Dock = DockStyle.Fill, .IntegralHeight = False, .Font = New Font(FontFamily.GenericMonospace, 9)}
            m_form = New Form With {.Text = "Serial monitor", .FormBorderStyle = FormBorderStyle.SizableToolWindow, .ShowInTaskbar = False, .StartPosition = FormStartPosition.Manual, .Width = 360}
            m_form.Controls.Add(m_list)
        End If
        m_owner = owner
        m_form.Show(owner)
        ' `Dock` runs after `m_owner` is set, because it returns early when no owner is known.
        Dock()
    End Sub

    Public Sub Close()
        If isOpen() Then m_form.Close()
    End Sub

    ''' <summary>Places the window at the main window's right edge, as high as it.</summary>
    Public Sub Dock()
        If Not isOpen() OrElse m_owner Is Nothing Then Return
        m_form.SetBounds(m_owner.Right, m_owner.Top, m_form.Width, m_owner.Height)
    End Sub

    ''' <summary>The lines shown.</summary>
    Public Function Lines() As String()
        If Not isOpen() Then Return {}
        Return m_list.Items.Cast(Of String).ToArray
    End Function

    Private Sub addLine(ByVal line As String)
        If Not isOpen() Then Return
        m_list.Items.Add(line)
        ' Setting the top index to the last item scrolls the list so the newest line stays in
        ' view.
        m_list.TopIndex = m_list.Items.Count - 1
    End Sub

    Private Sub showTrace()
        For Each line As String In traceLines
            addLine(line)
        Next
    End Sub

    Private Sub m_dleMachine_Traffic(ByVal sent As Boolean, ByVal text As String) Handles m_dleMachine.Traffic
        ' Sent text gets the prefix "> " and received text "< ". Each 0x10 character becomes
        ' "<DLE>", so a sent "A", DLE, "B" shows as "> A<DLE>B".
        addLine(If(sent, "> ", "< ") & text.Replace(Chr(&H10), "<DLE>"))
    End Sub
End Class

''' <summary>The last exported file, opened with the desktop's program for it.</summary>
Public Class CExportFile
    Public Property FullFilename As String = ""

    Private Sub openWithDesktop(ByVal target As String)
        Try
            ' The target is wrapped in quotes so that a path containing spaces reaches xdg-open as
            ' one argument. Any failure is shown in a message box rather than thrown.
            Process.Start("xdg-open", """" & target & """")
        Catch ex As Exception
            MsgBoxError(ex.Message, 0)
        End Try
    End Sub

    Public Sub Open()
        openWithDesktop(FullFilename)
    End Sub

    Public Sub OpenInExplorer()
        ' This opens the folder that holds the exported file, not the file itself.
        openWithDesktop(IO.Path.GetDirectoryName(FullFilename))
    End Sub
End Class
