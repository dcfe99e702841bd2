''' <summary>
''' A TabPage cannot be hidden, so a page is taken out of its TabControl to hide it and put back
''' at its own place among the pages still shown to show it again.
''' </summary>
Public Class TabPageManager
    Private ReadOnly _tabControl As TabControl
    Private ReadOnly _pages As New List(Of TabPage)

    Public Sub New(ByVal tabControl As TabControl)
        _tabControl = tabControl
        For Each page As TabPage In tabControl.TabPages
            _pages.Add(page)
        Next
    End Sub

    ''' <summary>
    ''' index is the page's place among all the pages the control had at the start.
    ''' </summary>
    Public Sub ChangeTabPageVisible(ByVal index As Integer, ByVal visible As Boolean)
        Dim page As TabPage = _pages(index)
        If _tabControl.TabPages.Contains(page) = visible Then Exit Sub
        If Not visible Then
            _tabControl.TabPages.Remove(page)
            Exit Sub
        End If
        Dim place As Integer = 0
        For i As Integer = 0 To index - 1
            If _tabControl.TabPages.Contains(_pages(i)) Then place += 1
        Next
        _tabControl.TabPages.Insert(place, page)
    End Sub
End Class
