Imports MySql.Data.MySqlClient

Public Class Login
    ''' <summary>
    ''' Connection used only by OK_Click; each login attempt replaces it with a new object.
    ''' </summary>
    Private sqlConnection As MySqlConnection
    Private Sub OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK.Click
        'Sub wenn der Login Button gedrückt wurde
        lbVerbindung.Text = "Verbindung wird aufgebaut"
        sqlConnection = New MySqlConnection     'Neues Connection Objekt wird erstellt
        'Die MySQL-Server verbindung wird aufgebaut
        sqlConnection.ConnectionString = My.Settings.ConnectionString
        ' If opening fails, only the label shows the error and no query runs, so the form stays
        ' open for another try.
        Try
            sqlConnection.Open()
        Catch myConnectException As MySqlException
            lbVerbindung.Text = "Error connecting to database"
            Exit Sub
        End Try
        Dim command As MySqlCommand
        Dim dataReader As MySqlDataReader

        ' The parameters carry the typed text, so a row matches only when both Username and
        ' Password equal the text boxes exactly.
        Dim mysql_string As String = "SELECT * From Users WHERE Username=@username AND Password=@password;"
        command = New MySqlCommand()
        command.Connection = sqlConnection
        command.CommandText = mysql_string
        command.Parameters.AddWithValue("@username", UsernameTextBox.Text)
        command.Parameters.AddWithValue("@password", PasswordTextBox.Text)

        dataReader = command.ExecuteReader
        ' Any returned row counts as a successful login; zero rows leaves the form open with the
        ' failure text.
        If Not dataReader.HasRows Then
            'Verbindung fehlerhaft
            lbVerbindung.Text = "Fehlerhafte verbindung"
        Else
            lbVerbindung.Text = "erfolgreiche Verbindung"
            ' The main form is shown before this form closes, so the switch happens within one
            ' click.
            fmHaupt.Show()
            Me.Close()
        End If
        ' Reached in both branches, so the connection is closed whether or not the login
        ' succeeded.
        sqlConnection.Close()


    End Sub

    Private Sub Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel.Click
        Me.Close()
    End Sub

    Private Sub Login_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' 250 is the collapsed height that hides the registration fields; bnRegister_Click
        ' switches between it and 480.
        Me.Height = 250
        lbVerbindung.Text = ""
    End Sub

    Private Sub bnRegister_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bnRegister.Click
        'Aufklappen des Register Formular
        If bnRegister.Text = "&registrieren" Then
            Me.Height = 480
            bnRegister.Text = "&zuklappen"
        Else
            Me.Height = 250
            bnRegister.Text = "&registrieren"
        End If
    End Sub

    Private Sub bnFertigstellen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bnFertigstellen.Click
        'Sub für das Erstellen des Benutzerkontos
        Dim registerConnection As New MySqlConnection        'Neues Connection Objekt wird erstellt
        'Die MySQL-Server verbindung wird aufgebaut
        registerConnection.ConnectionString = My.Settings.ConnectionString
        Try
            registerConnection.Open()
        Catch myConnectException As MySqlException
            lbVerbindung.Text = "Error connecting to database"
            Exit Sub
        End Try

        ' The username is looked up first so an existing account is never inserted again.
        Dim mysqlString As String = "SELECT * From Users WHERE Username= @username"

        Dim command As New MySqlCommand()
        command.Connection = registerConnection
        command.CommandText = mysqlString
        command.Parameters.AddWithValue("@username", username.Text)

        Dim dataReader As MySqlDataReader

        dataReader = command.ExecuteReader

        If dataReader.HasRows Then
            lbVerbindung.Text = "Der Benutzer existiert bereits"
            registerConnection.Close()
            Exit Sub
        End If

        ' Only the password is checked for emptiness, and only after the username lookup has run.
        If password.Text = "" Then
            lbVerbindung.Text = "Bitte geben sie ein Password ein!"
            registerConnection.Close()
            Exit Sub
        End If
        ' Closing also ends the reader still open from the lookup, so the reopened connection is
        ' free for the insert.
        registerConnection.Close()

        registerConnection.Open()

        Dim mysqlStringInsert As String = "INSERT INTO Users (Username, Password, email) VALUES (@username, @password, @email)"

        command.Connection = registerConnection
        command.CommandText = mysqlStringInsert
        ' Without clearing, @username from the lookup would be added a second time.
        command.Parameters.Clear()
        command.Parameters.AddWithValue("@username", username.Text)
        command.Parameters.AddWithValue("@password", password.Text)
        command.Parameters.AddWithValue("@email", email.Text)
        dataReader = command.ExecuteReader
        registerConnection.Close()
        lbVerbindung.Text = "Der Account wurde angelegt"

    End Sub
End Class
