''' <summary>
''' Lets the user choose a file and delete it from disk, and also opens help and web pages and
''' closes the form. The browse handler fills the combo box cbPfad, and the delete handler reads
''' that box's text. The link buttons turn white while the mouse is over them and black when it
''' leaves.
''' </summary>
Public Class fmHaupt

    Private Sub bnLoeschen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bnLoeschen.Click
        Try
            ' The path is taken from the combo box's Text, so a typed path is deleted too; an
            ' empty or missing path, or a locked file, shows the error message instead, and the
            ' entry stays in the list.
            My.Computer.FileSystem.DeleteFile(cbPfad.Text)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Fehler!!")
        End Try

    End Sub
    Private Sub bnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bnClose.Click
        Me.Close()
    End Sub
    Private Sub bnWebsite_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bnWebsite.Click
        Process.Start("http://valvatro.example")
    End Sub
    Private Sub bnWebsite_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bnWebsite.MouseEnter
        bnWebsite.ForeColor = Color.White
    End Sub
    Private Sub bnWebsite_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bnWebsite.MouseLeave
        bnWebsite.ForeColor = Color.Black
    End Sub
    Private Sub bnHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bnHelp.Click
        Process.Start("http://valvatro.example/help.html")
    End Sub
    Private Sub bnHelp_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bnHelp.MouseEnter
        bnHelp.ForeColor = Color.White
    End Sub
    Private Sub bnHelp_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bnHelp.MouseLeave
        bnHelp.ForeColor = Color.Black
    End Sub
    Private Sub bnDurchsuchen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bnDurchsuchen.Click
        Using ofd As New OpenFileDialog
            ofd.Filter = "Alle Dateien|*.*"

            If ofd.ShowDialog = DialogResult.OK Then
                ' Picking the same file twice adds no duplicate, but it still becomes the selected
                ' item and therefore the delete target.
                If Not cbPfad.Items.Contains(ofd.FileName) Then
                    cbPfad.Items.Add(ofd.FileName)
                End If
                cbPfad.SelectedItem = ofd.FileName
            End If
        End Using
    End Sub

End Class
