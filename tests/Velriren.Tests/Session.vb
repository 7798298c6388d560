Imports Velriren

''' <summary>
''' The users of the test run, and the other side of every conversation: another client calling the
''' stand-in messages server (started by test.sh, reached through http_proxy) with the program's own
''' proxy class. Each user has the password "pass" + name and one device, name + "pc".
''' </summary>
Module Session
    Private Counter As Integer

    Public Function Server() As GLServer.Messages
        Return mdlHelper.MessagesServer()
    End Function

    ''' <summary>
    ''' A user name not used before in this run.
    ''' </summary>
    Public Function FreshName(ByVal prefix As String) As String
        Counter += 1
        Return prefix & Counter
    End Function

    Public Function NewUser(ByVal prefix As String) As String
        Dim name As String = FreshName(prefix)
        Dim reason As String = ""
        Assert.True(Server().RegisterNewUser(name, "pass" & name, name & "pc", 3, "First", "Last", reason), reason)
        Return name
    End Function

    ''' <summary>
    ''' Makes the configuration file's folder, as frmMain's Load does before Config.Load.
    ''' </summary>
    Public Sub MakeConfigFolder()
        IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(Config.FileLocation.Replace("\", "/")))
    End Sub

    ''' <summary>
    ''' Makes the program this user on their device, with the configuration file Config.Save writes.
    ''' Config.Save needs a Config.Load of a file first, so a file holding the user name is made when
    ''' there is none.
    ''' </summary>
    Public Sub SignIn(ByVal name As String)
        If Not IO.File.Exists(Config.FileLocation) Then
            MakeConfigFolder()
            Dim seed As New DataSet
            seed.Tables.Add("Configuration").Columns.AddRange(New DataColumn() {New DataColumn("Key"), New DataColumn("Value")})
            seed.Tables(0).Rows.Add(EncryptString128Bit("UserName"), EncryptString128Bit(name))
            seed.WriteXml(Config.FileLocation)
        End If
        Assert.True(Config.Load())
        Config.Username = name
        Config.Password = "pass" & name
        Config.DeviceDescription = name & "pc"
        Config.UID = Server().AuthenticateUser(name, Config.Password)
        Config.Save()
    End Sub

    ''' <summary>
    ''' Opens the main window signed in as this user, polling every 300 ms. Tests close it in a
    ''' Finally, so that a failed test leaves no window polling as the next test's user.
    ''' </summary>
    Public Function OpenInbox(ByVal name As String) As frmMain
        SignIn(name)
        Dim main As New frmMain
        main.Show()
        main.tmrPoll.Interval = 300
        Return main
    End Function

    ''' <summary>
    ''' Sends as another client would: a message from one user to another.
    ''' </summary>
    Public Function Send(ByVal from As String, ByVal recipient As String, ByVal type As GLServer.MessageTypeEnum, ByVal subject As String, Optional ByVal additionalData As String = "") As Long
        Return Server().SendMessage(type, recipient, subject, from, New String() {""}, New String() {additionalData}, Now.AddDays(1), 1)
    End Function

    ''' <summary>
    ''' The messages waiting for a user's device, as that user's client fetches them.
    ''' </summary>
    Public Function Inbox(ByVal name As String) As DataRow()
        Return Server().SecuredHandshake(name, "pass" & name, name & "pc").Tables(0).Rows.Cast(Of DataRow)().ToArray()
    End Function

    ''' <summary>
    ''' Lets this thread's windows run until the condition holds, for at most 20 seconds.
    ''' </summary>
    Public Sub WaitFor(ByVal condition As Func(Of Boolean))
        Dim deadline As Date = Now.AddSeconds(20)
        Do Until condition()
            If Now > deadline Then Throw New TimeoutException("The program did not get there in 20 seconds")
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
    End Sub
End Module
