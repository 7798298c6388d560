' Holds the program's settings in shared fields and stores them in an XML file. Load reads the
' file into a DataSet, decrypts each Key/Value row and assigns the matching field. When there is
' no file, or it can't be read, a setup dialog decides whether loading succeeded. Save rebuilds
' the same DataSet from the fields and writes it back, so Load must run first to create the
' DataSet. The autostart setting is kept in the current user's Windows Run registry key, not in
' the file.
Imports System.Xml
Public Class Config

    Public Shared GLServerURL As String = "http://www.chatservice.example/rec/messages.asmx"
    Public Shared Username As String


    Public Shared _proxy As String = ""

    Public Shared Property Proxy() As String
        Get
            ' A blank or whitespace-only stored proxy falls back to GetProxy on every read, and
            ' that result is not kept in _proxy.
            If _proxy.Trim = "" Then
                Return GetProxy()
            End If
            Return _proxy

        End Get
        Set(ByVal Value As String)
            _proxy = Value

        End Set
    End Property
    Public Shared RTL As Boolean = False
    Public Shared ChatEnableSound As Boolean = False
    Public Shared ChatAlwaysOnTop As Boolean = False
    Public Shared ChatPopWhenNewMSGArrive As Boolean = True
    Public Shared ChatShowInSameLine As Boolean = True

    Private Shared Sub AddCurrentKey(ByVal name As String, ByVal path As String)
        Try
            ' Any registry failure is ignored, so AutoStartWithWindows can still read the old
            ' state after a set. CreateSubKey opens the Run key, or makes it where it is missing,
            ' as in Mono's registry.
            Using reg As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.CreateSubKey("Software\Microsoft\Windows\CurrentVersion\Run")
                reg.SetValue(name, path)
            End Using
        Catch ex As Exception
        End Try
    End Sub

    Private Shared Sub RemoveCurrentKey(ByVal name As String)
        Try
            Using reg As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Run", True)
                ' Passing False makes a missing value a no-op instead of an exception.
                reg.DeleteValue(name, False)
            End Using
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Where the Run key is missing, OpenSubKey gives Nothing and GetValue throws. The catch then
    ''' reports False, as it does for any access failure.
    ''' </summary>
    Private Shared Function KeyExist(ByVal name As String) As Boolean
        Try
            Using reg As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Run", True)
                If reg.GetValue(name) Is Nothing Then
                    Return False
                Else
                    Return True
                End If
            End Using

        Catch ex As Exception
            Return False
        End Try
    End Function

    Public Shared Property AutoStartWithWindows() As Boolean
        Get
            Return KeyExist(System.Reflection.Assembly.GetEntryAssembly.FullName.Split(","c)(0))
        End Get
        Set(ByVal Value As Boolean)
            ' Each branch checks the current state first, so the registry is written only when it
            ' differs from the requested value. The stored data is the assembly file's full path.
            If Value = True Then
                If KeyExist(System.Reflection.Assembly.GetEntryAssembly.FullName.Split(","c)(0)) = False Then
                    AddCurrentKey(System.Reflection.Assembly.GetEntryAssembly.FullName.Split(","c)(0), System.Reflection.Assembly.GetEntryAssembly.Location)
                End If
            Else
                If KeyExist(System.Reflection.Assembly.GetEntryAssembly.FullName.Split(","c)(0)) = True Then
                    RemoveCurrentKey(System.Reflection.Assembly.GetEntryAssembly.FullName.Split(","c)(0))
                End If
            End If
        End Set
    End Property

    Private Shared _Password As String

    Public Shared Property Password() As String
        Get
            Return _Password
        End Get
        Set(ByVal Value As String)
            _Password = Value
        End Set
    End Property

    Public Shared DeviceDescription As String
    Public Shared UID As Long

    ''' <summary>
    ''' Created only by Load and reused by Save. If Save runs before Load, it meets a Nothing
    ''' DataSet and ends in its error message.
    ''' </summary>
    Private Shared DS As DataSet

    Public Shared Sub Save()

        Try


            ' All tables are dropped and a single Configuration table is rebuilt, so AddKey finds
            ' it and no rows read from the file survive.
            DS.Tables.Clear()
            DS.Tables.Add(New DataTable("Configuration"))
            DS.Tables(0).Columns.Add(New DataColumn("Key"))
            DS.Tables(0).Columns.Add(New DataColumn("Value"))

            ' Both names and values pass through EncryptString128Bit, and Load matches the
            ' decrypted names against these exact strings. Booleans are written by CStr as "True"
            ' or "False" and read back by CBool. Proxy, UID and the server URL are not saved.
            AddKey(EncryptString128Bit("UserName"), EncryptString128Bit(Username))
            AddKey(EncryptString128Bit("PW"), EncryptString128Bit(_Password))
            AddKey(EncryptString128Bit("ChatShowInSameLine"), EncryptString128Bit(CStr(ChatShowInSameLine)))

            AddKey(EncryptString128Bit("DeviceDescription"), EncryptString128Bit(DeviceDescription))
            AddKey(EncryptString128Bit("RTL"), EncryptString128Bit(CStr(RTL)))
            AddKey(EncryptString128Bit("ChatEnableSound"), EncryptString128Bit(CStr(ChatEnableSound)))
            AddKey(EncryptString128Bit("ChatAlwaysOnTop"), EncryptString128Bit(CStr(ChatAlwaysOnTop)))
            AddKey(EncryptString128Bit("ChatPopWhenNewMSGArrive"), EncryptString128Bit(CStr(ChatPopWhenNewMSGArrive)))


            DS.WriteXml(FileLocation)
        Catch ex As Exception
            MsgBox("Unable to save to configuration file: " & ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub

    Public Shared Sub DeleteConfigFile()
        Try


            If System.IO.File.Exists(FileLocation) Then System.IO.File.Delete(FileLocation)

        Catch ex As Exception
            MsgBox("Unable to delete the configuration file: " & vbNewLine & ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Shared Function SetDefaults() As Boolean
        ' Disposed here: under Mono a dialog left to the finalizer hangs the program's exit.
        Using F As New frmWiz1
            ' True only when the dialog closes with OK; any other result makes the caller's load
            ' fail.
            If F.ShowDialog = DialogResult.OK Then
                Return True
            End If
        End Using
        Return False
    End Function

    ''' <summary>
    ''' Appends one row and needs the Configuration table that Save has just built.
    ''' </summary>
    Private Shared Sub AddKey(ByVal Key As String, ByVal Value As String)
        Dim NR As DataRow

        NR = DS.Tables("Configuration").NewRow
        NR.Item("Key") = Key
        NR.Item("Value") = Value
        DS.Tables("Configuration").Rows.Add(NR)

    End Sub

    ''' <summary>
    ''' Recomputed on every call. A config.xml beside the program wins when it exists; otherwise the
    ''' per-user Documents path is used, or the program folder if that path can't be resolved.
    ''' </summary>
    Public Shared Function FileLocation() As String
        Dim FN As String = ""

        If System.IO.File.Exists(AppPath() & "\config.xml") Then
            FN = AppPath() & "\config.xml"
        Else
            Try
                FN = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\Velriren\velriren.xml"
            Catch ex As Exception
                FN = AppPath() & "\config.xml"
            End Try
        End If

        Return FN

    End Function

    Public Shared Function Load() As Boolean
        Dim CR As DataRow

        If DS Is Nothing Then DS = New DataSet

        If System.IO.File.Exists(FileLocation) Then
            Try
                DS.ReadXml(FileLocation)
            Catch ex As Exception
                MsgBox("Unable to load the configuration file: " & ex.Message, MsgBoxStyle.Critical)
                ' A failed read may leave no Configuration table, so, as with no file, the wizard
                ' alone decides the result.
                Return SetDefaults()
            End Try
        Else
            ' With no file, the fields keep their current values and the wizard result becomes the
            ' load result.
            If SetDefaults() = False Then Return False
            Return True
        End If

        For Each CR In DS.Tables("Configuration").Rows
            ' Unknown keys are skipped, and a missing key leaves its field at its current value,
            ' so a file with fewer rows still loads.
            Select Case DecryptString128Bit(Convert.ToString(CR.Item("Key")))
                Case "UserName"
                    Username = DecryptString128Bit(CStr(CR.Item("Value")))
                Case "PW"
                    _Password = DecryptString128Bit(CStr(CR.Item("Value")))
                Case "ChatShowInSameLine"
                    ChatShowInSameLine = CBool(DecryptString128Bit(CStr(CR.Item("Value"))))
                Case "DeviceDescription"
                    DeviceDescription = DecryptString128Bit(CStr(CR.Item("Value")))
                Case "RTL"
                    RTL = CBool(DecryptString128Bit(CStr(CR.Item("Value"))))
                Case "ChatEnableSound"
                    ChatEnableSound = CBool(DecryptString128Bit(CStr(CR.Item("Value"))))
                Case "ChatAlwaysOnTop"
                    ChatAlwaysOnTop = CBool(DecryptString128Bit(CStr(CR.Item("Value"))))
                Case "ChatPopWhenNewMSGArrive"
                    ChatPopWhenNewMSGArrive = CBool(DecryptString128Bit(CStr(CR.Item("Value"))))
            End Select
        Next

        Return True

    End Function

End Class
