' Discovers game add-ins by loading each DLL in the games folder from its bytes. For each DLL it
' records the first type that derives directly from GameDSK.GameBO and can be instantiated. The
' _games list is shared state: RefreshGames and SearchPath rebuild it through TryLoadingGame,
' ClearAll empties it, and GetGame and DeleteGame find entries by name, so a scan must run first.
' GetGame reloads the recorded file and recreates the type by its full name.
Imports System.Reflection
Imports Velriren.Config
Imports GameDSK

''' <summary>
''' Holds the game add-ins found as DLLs in the Velriren\games folder under the user's documents.
''' Each entry keeps the file path, the game's display name and the full type name used to create it
''' again later.
''' </summary>
Public Class CTLsHandler

    ''' <summary>
    ''' Returned as-is by AvailableGames, so callers share this list and see each later scan or
    ''' clear.
    ''' </summary>
    Private _games As New ArrayList
    Public ReadOnly Property AvailableGames() As ArrayList
        Get
            Return _games
        End Get
    End Property

    Public Class CTLType
        Public Path As String
        Public Name As String
        Public Typ As String
    End Class

    Public Function GetGame(ByVal name As String) As GameDSK.GameBO

        Dim E As Exception
        Dim asmb As Assembly
        For Each cc As CTLType In _games
            ' Names are compared lower-cased and trimmed on both sides, so " Chess " matches
            ' "chess", and the first matching entry wins.
            If cc.Name.ToLower.Trim = name.ToLower.Trim Then

                Dim f As New IO.FileInfo(cc.Path)
                Try
                    getAssemblyFromStream(f, asmb)
                Catch E
                    asmb = Nothing
                    GC.Collect()
                    ' A load failure returns Nothing at once without trying later entries.
                    Exit Function
                End Try
                For Each t As Type In asmb.GetTypes
                    If t.FullName = cc.Typ Then
                        Return asmb.CreateInstance(t.FullName)
                    End If
                Next
            End If
        Next
    End Function
    Public Function DeleteGame(ByVal name As String) As Boolean

        For Each cc As CTLType In _games
            If cc.Name.ToLower.Trim = name.ToLower.Trim Then

                Dim f As New IO.FileInfo(cc.Path)
                Try
                    GC.Collect()
                    ' The entry stays in _games after deletion, and a name with no entry falls
                    ' through and returns False.
                    f.Delete()
                    Return True
                Catch E As Exception
                    MsgBox("Unable to uninstall " & name & ": " + E.Message, MsgBoxStyle.Critical)
                    Return False
                End Try
            End If
        Next
    End Function

    Public Sub ClearAll()
        Dim g
        For Each g In _games
            g = Nothing
        Next
        _games.Clear()
        GC.Collect()
    End Sub


    Public Sub RefreshGames()
        _games.Clear()
        Dim item As String
        ' Clearing first keeps rescans from duplicating entries; a missing folder makes GetFiles
        ' throw, leaving the list empty.
        For Each item In IO.Directory.GetFiles(Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\Velriren\games", "*.dll")
            TryLoadingGame(item)
        Next
    End Sub

    Public Sub SearchPath()
        _games.Clear()
        Dim item As String
        For Each item In IO.Directory.GetFiles(Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\Velriren\games", "*.dll")
            TryLoadingGame(item)
        Next
    End Sub


    Private Sub getAssemblyFromStream(ByRef file As IO.FileInfo, ByRef asm As Assembly)
        Dim fstrm As IO.FileStream = file.OpenRead
        Dim len As Integer = file.Length
        Dim Bytes(file.Length) As Byte
        fstrm.Read(Bytes, 0, len)
        ' Closed before the load, which throws for a file that is no assembly.
        fstrm.Close()
        asm = Assembly.Load(Bytes)
    End Sub

    Private Function TryLoadingGame(ByVal path As String) As Boolean
        Dim asmb As Assembly
        Try
            Dim f As New IO.FileInfo(path)
            ' File name minus extension, e.g. "GameSDK.dll" gives "GameSDK", which the next check
            ' skips case-insensitively.
            Dim n As String = f.Name.Replace(f.Extension, "")

            If n.ToLower = "gamesdk" Then Return False
            Try
                getAssemblyFromStream(f, asmb)
            Catch e As Exception
                asmb = Nothing
                GC.Collect()
                Return False
            End Try
            Dim t As Type = GetType(GameDSK.GameBO)
            For Each tp As Type In asmb.GetTypes
                If tp.BaseType Is t Then
                    Try
                        ' A throwaway instance supplies the display name; if construction fails,
                        ' the catch moves on to the next type.
                        Dim m As GameDSK.GameBO = asmb.CreateInstance(tp.FullName)
                        Dim G As New CTLType
                        G.Path = path
                        G.Name = m.Name
                        G.Typ = tp.FullName
                        m = Nothing
                        _games.Add(G)
                        Return True
                    Catch e As Exception
                    End Try
                End If
            Next
        Catch e As Exception
        Finally
            ' Runs on every exit, including the early returns, and any other error, such as
            ' GetTypes failing, ends in False.
            asmb = Nothing
            GC.Collect()

        End Try
        Return False
    End Function

    Public Sub New()

    End Sub
End Class
