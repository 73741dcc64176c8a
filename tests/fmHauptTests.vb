Public Class fmHauptTests

    Private Shared Function ShowMain() As fmHaupt
        Dim form As New fmHaupt()
        form.Show()
        Return form
    End Function

    Private Shared Sub Raise(eventMethod As String, control As Control)
        GetType(Control).GetMethod(eventMethod, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(control, New Object() {EventArgs.Empty})
    End Sub

    <Fact>
    Public Sub DeleteRemovesTheFileInThePath()
        Dim picked = Path.GetTempFileName()
        Dim form = ShowMain()
        form.cbPfad.Text = picked
        form.bnLoeschen.PerformClick()
        Assert.False(File.Exists(picked))
        form.Close()
    End Sub

    <Fact>
    Public Sub CloseClosesTheWindow()
        Dim form = ShowMain()
        form.bnClose.PerformClick()
        Assert.True(form.IsDisposed)
    End Sub

    <Fact>
    Public Sub LinksTurnWhiteWhileTheMouseIsOverThem()
        Dim form = ShowMain()
        For Each link As Label In {form.bnWebsite, form.bnHelp}
            Raise("OnMouseEnter", link)
            Assert.Equal(Color.White, link.ForeColor)
            Raise("OnMouseLeave", link)
            Assert.Equal(Color.Black, link.ForeColor)
        Next
        form.Close()
    End Sub
End Class
