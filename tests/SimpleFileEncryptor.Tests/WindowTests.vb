''' <summary>
''' Checks the main window's layout toggles: SSUpDwn hides and shows the BGDisplaytext area, moving
''' to the file tab and back does the same, and the Close menu item disposes the window.
''' </summary>
Public Class WindowTests
    <Fact>
    Public Sub ArrowAndTabsFoldTheTextAreaAndCloseEndsTheWindow()
        Dim m = StartMain()
        m.SSUpDwn.PerformClick()
        Assert.False(m.BGDisplaytext.Visible)
        m.SSUpDwn.PerformClick()
        Assert.True(m.BGDisplaytext.Visible)
        m.TabControlEncText.SelectedIndex = 1 'the file tab needs no text area
        Assert.False(m.BGDisplaytext.Visible)
        m.TabControlEncText.SelectedIndex = 0
        Assert.True(m.BGDisplaytext.Visible)
        m.CloseToolStripMenuItem.PerformClick()
        Assert.True(m.IsDisposed)
    End Sub
End Class
