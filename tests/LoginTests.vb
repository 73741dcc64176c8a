<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Each test drives the Login form by clicking its buttons and reads the database named by the
''' program's connection string. One test temporarily points that shared setting at an unreachable
''' port, so the tests must not run in parallel.
''' </summary>
Public Class LoginTests

    ''' <summary>
    ''' Runs once, before the first test in this class uses it. If the settings section or its
    ''' ConnectionString entry is missing, this line throws and every test fails.
    ''' </summary>
    Shared Sub New()
        ' Mono's settings provider reads the entry assembly's .config, and xunit's test domain
        ' has none, so the program's own app.config (this project's config) is handed on here.
        Dim section = CType(ConfigurationManager.GetSection("applicationSettings/FileDeleter.My.MySettings"), ClientSettingsSection)
        Global.FileDeleter.My.MySettings.Default("ConnectionString") = section.Settings.Get("ConnectionString").Value.ValueXml.InnerText
    End Sub

    ''' <summary>
    ''' Showing the form runs its Load handling, so the heights and captions the tests check are
    ''' already set.
    ''' </summary>
    Private Shared Function ShowLogin() As Login
        Dim form As New Login()
        form.Show()
        Return form
    End Function

    Private Shared Sub Register(form As Login, name As String, password As String)
        form.username.Text = name
        form.password.Text = password
        form.email.Text = name & "@example.org"
        form.bnFertigstellen.PerformClick()
    End Sub

    ''' <summary>
    ''' Opens a separate connection for each query and closes it through Using. The COUNT(*) result
    ''' is converted to Long.
    ''' </summary>
    Private Shared Function Count(sql As String, name As String) As Long
        Using connection As New MySqlConnection(Global.FileDeleter.My.MySettings.Default.ConnectionString)
            connection.Open()
            Dim command As New MySqlCommand(sql, connection)
            command.Parameters.AddWithValue("@username", name)
            Return CLng(command.ExecuteScalar())
        End Using
    End Function

    Private Shared Function RowsFor(name As String) As Long
        Return Count("SELECT COUNT(*) FROM Users WHERE Username = @username", name)
    End Function

    Private Shared Function OpenConnections() As Long
        ' Server connections of the program's database user, the pooled one of this count included.
        Return Count("SELECT COUNT(*) FROM information_schema.PROCESSLIST WHERE USER = @username",
                     New MySqlConnectionStringBuilder(Global.FileDeleter.My.MySettings.Default.ConnectionString).UserID)
    End Function

    ''' <summary>
    ''' Twelve hex digits of a new GUID make a clash with an existing user unlikely, so the rows
    ''' counted for this name come only from this test.
    ''' </summary>
    Private Shared Function NewName() As String
        Return "test_" & Guid.NewGuid().ToString("N").Substring(0, 12)
    End Function

    ''' <summary>
    ''' The form is 250 high with the registration panel closed and 480 with it open. The same
    ''' button switches between the two captions.
    ''' </summary>
    <Fact>
    Public Sub RegisterPanelOpensAndCloses()
        Dim form = ShowLogin()
        Assert.Equal(250, form.Height)
        form.bnRegister.PerformClick()
        Assert.Equal(480, form.Height)
        Assert.Equal("&zuklappen", form.bnRegister.Text)
        form.bnRegister.PerformClick()
        Assert.Equal(250, form.Height)
        Assert.Equal("&registrieren", form.bnRegister.Text)
        form.Close()
    End Sub

    <Fact>
    Public Sub CancelClosesTheLogin()
        Dim form = ShowLogin()
        form.Cancel.PerformClick()
        Assert.True(form.IsDisposed)
    End Sub

    ''' <summary>
    ''' The connection count is taken before both registrations. Equal counts at the end show that
    ''' neither the success path nor the duplicate path leaves a connection open.
    ''' </summary>
    <Fact>
    Public Sub RegisterAddsTheUserOnce()
        Dim form = ShowLogin()
        Dim name = NewName()
        Dim connections = OpenConnections()
        Register(form, name, "geheim")
        Assert.Equal("Der Account wurde angelegt", form.lbVerbindung.Text)
        Assert.Equal(1L, RowsFor(name))

        Register(form, name, "anders")
        Assert.Equal("Der Benutzer existiert bereits", form.lbVerbindung.Text)
        Assert.Equal(1L, RowsFor(name))
        Assert.Equal(connections, OpenConnections())
        form.Close()
    End Sub

    <Fact>
    Public Sub RegisterWithoutPasswordIsRefused()
        Dim form = ShowLogin()
        Dim name = NewName()
        Dim connections = OpenConnections()
        ' The empty password must be refused before any row is written, hence the count of 0.
        Register(form, name, "")
        Assert.Equal("Bitte geben sie ein Password ein!", form.lbVerbindung.Text)
        Assert.Equal(0L, RowsFor(name))
        Assert.Equal(connections, OpenConnections())
        form.Close()
    End Sub

    <Fact>
    Public Sub LoginOpensTheMainWindowOnlyWithTheRightPassword()
        Dim form = ShowLogin()
        Dim name = NewName()
        Register(form, name, "geheim")
        ' The count is taken after registering, so only the two login attempts are measured.
        Dim connections = OpenConnections()

        form.UsernameTextBox.Text = name
        form.PasswordTextBox.Text = "falsch"
        form.OK.PerformClick()
        Assert.Equal("Fehlerhafte verbindung", form.lbVerbindung.Text)
        Assert.False(form.IsDisposed)
        Assert.Empty(Application.OpenForms.OfType(Of fmHaupt)())

        form.PasswordTextBox.Text = "geheim"
        form.OK.PerformClick()
        Assert.Equal("erfolgreiche Verbindung", form.lbVerbindung.Text)
        Assert.True(form.IsDisposed)
        Dim main = Assert.Single(Application.OpenForms.OfType(Of fmHaupt)())
        Assert.True(main.Visible)
        Assert.Equal(connections, OpenConnections())
        main.Close()
    End Sub

    ''' <summary>
    ''' Port 1 makes every connection attempt fail. Finally restores the shared default setting even
    ''' when an assert throws, because the following tests read it.
    ''' </summary>
    <Fact>
    Public Sub LoginAndRegisterShowAnErrorWithoutTheServer()
        Dim settings = Global.FileDeleter.My.MySettings.Default
        Dim reachable = settings.ConnectionString
        settings("ConnectionString") = New MySqlConnectionStringBuilder(reachable) With {.Port = 1}.ConnectionString
        Try
            Dim form = ShowLogin()
            ' The login fields are still empty here.
            form.OK.PerformClick()
            Assert.Equal("Error connecting to database", form.lbVerbindung.Text)
            ' Clearing the label shows that Register writes the error itself rather than leaving
            ' the login's message behind.
            form.lbVerbindung.Text = ""
            Register(form, NewName(), "geheim")
            Assert.Equal("Error connecting to database", form.lbVerbindung.Text)
            form.Close()
        Finally
            settings("ConnectionString") = reachable
        End Try
    End Sub
End Class
