''' <summary>
''' The side menu: bands of check-box buttons, each band headed by a button that folds and unfolds
''' it. One item at a time is checked, the page shown; clicking an item reports it.
''' </summary>
Public Class CButtonMenu
    Private ReadOnly m_panel As Panel
    Private ReadOnly m_unfoldedHeight As New Dictionary(Of Control, Integer)

    Public Event ButtonClick(ByVal sender As Object, ByVal e As EventArgs)

    Public Sub New(ByVal panel As Panel)
        m_panel = panel
        For Each band As Control In panel.Controls
            m_unfoldedHeight(band) = band.Height
            For Each item As CheckBox In items(band)
                item.AutoCheck = False
                AddHandler item.Click, AddressOf item_Click
            Next
            showFolded(band, False)
        Next
    End Sub

    Private Shared Function items(ByVal band As Control) As IEnumerable(Of CheckBox)
        Return band.Controls.OfType(Of CheckBox)()
    End Function

    Private Shared Function header(ByVal band As Control) As Button
        Return band.Controls.OfType(Of Button)().FirstOrDefault
    End Function

    Private Sub item_Click(ByVal sender As Object, ByVal e As EventArgs)
        RaiseEvent ButtonClick(sender, e)
    End Sub

    Public Function isFolded(ByVal band As Control) As Boolean
        Return band.Height < m_unfoldedHeight(band)
    End Function

    Private Sub showFolded(ByVal band As Control, ByVal folded As Boolean)
        Dim h As Button = header(band)
        If folded Then
            band.Height = h.Bottom + h.Margin.Bottom
        Else
            band.Height = m_unfoldedHeight(band)
        End If
        If h.ImageList IsNot Nothing Then h.ImageKey = If(folded, "SimpleArrowDownGreen", "SimpleArrowUpBlack")
    End Sub

    ''' <summary>Folds the header button's band, or unfolds it.</summary>
    Public Sub clickBand(ByVal headerButton As Button)
        Dim band As Control = headerButton.Parent
        showFolded(band, Not isFolded(band))
    End Sub

    ''' <summary>Checks the item and clears the others; Nothing clears them all.</summary>
    Public Sub selectItem(ByVal item As CheckBox)
        For Each band As Control In m_panel.Controls
            For Each cb As CheckBox In items(band)
                cb.Checked = (cb Is item)
            Next
        Next
    End Sub

    ''' <summary>Unfolds the band of the checked item.</summary>
    Public Sub openSelected()
        For Each band As Control In m_panel.Controls
            If items(band).Any(Function(cb) cb.Checked) Then showFolded(band, False)
        Next
    End Sub
End Class
