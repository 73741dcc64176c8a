''' <summary>
''' Tests the main window by clicking its buttons, picking files through its browse dialog, and
''' firing mouse events on its link labels. Pick fills the file dialog from a timer that polls every
''' 100 ms while the browse click waits on the dialog. Raise calls Control's protected event methods
''' through reflection.
''' </summary>
Public Class fmHauptTests

    Private Shared Function ShowMain() As fmHaupt
        Dim form As New fmHaupt()
        form.Show()
        Return form
    End Function

    ''' <summary>
    ''' The name must match a non-public instance method of Control that takes one EventArgs, such
    ''' as OnMouseEnter.
    ''' </summary>
    Private Shared Sub Raise(eventMethod As String, control As Control)
        GetType(Control).GetMethod(eventMethod, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(control, New Object() {EventArgs.Empty})
    End Sub

    Private Shared Sub Pick(form As fmHaupt, file As String)
        ' Fills the open dialog's file name box and accepts it once the dialog is up.
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick,
            Sub()
                ' The first open form other than the main window is treated as the dialog. The
                ' timer keeps ticking until such a form appears.
                Dim dialog = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f IsNot form)
                If dialog Is Nothing Then Return
                timer.Stop()
                ' The exact ComboBox type with DropDown style is chosen so that derived or
                ' drop-down-list combos are skipped.
                dialog.Controls.OfType(Of ComboBox)().First(Function(c) c.GetType() Is GetType(ComboBox) AndAlso c.DropDownStyle = ComboBoxStyle.DropDown).Text = file
                dialog.AcceptButton.PerformClick()
            End Sub
        timer.Start()
        form.bnDurchsuchen.PerformClick()
    End Sub

    <Fact>
    Public Sub DeleteRemovesThePickedFileNotOneItPrefixes()
        Dim folder = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N"))).FullName
        Dim picked = Path.Combine(folder, "a.txt")
        For Each file In {picked & ".bak", picked}
            IO.File.WriteAllText(file, "")
        Next
        Dim form = ShowMain()
        ' The .bak file is picked first, then "a.txt", whose path is a prefix of "a.txt.bak".
        ' Delete must remove only the last pick.
        Pick(form, picked & ".bak")
        Pick(form, picked)
        form.bnLoeschen.PerformClick()
        Assert.False(IO.File.Exists(picked))
        Assert.True(IO.File.Exists(picked & ".bak"))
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
