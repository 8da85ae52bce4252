''' <summary>Lets the user pick another update file of the target; a click picks it.</summary>
Public Class FormSelectUpdateFile
    Inherits Form

    Friend WithEvents ListBox1 As New ListBox With {.Dock = DockStyle.Fill, .IntegralHeight = False}

    Public Sub New()
        FormBorderStyle = FormBorderStyle.None
        ShowInTaskbar = False
        Height = 120
        Controls.Add(ListBox1)
    End Sub

    ''' <summary>The file picked, or Nothing.</summary>
    Public Property SelectedUpdate As CUpdateFile

    Private Sub ListBox1_Click(sender As Object, e As EventArgs) Handles ListBox1.Click
        SelectedUpdate = TryCast(ListBox1.SelectedItem, CUpdateFile)
        Close()
    End Sub

    Private Sub FormSelectUpdateFile_Deactivate(sender As Object, e As EventArgs) Handles Me.Deactivate
        Close()
    End Sub
End Class
