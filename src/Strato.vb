Option Strict Off
Option Explicit On

Imports System.IO
Imports Renci.SshNet
Imports Renci.SshNet.Sftp

''' <summary>
''' Der Update- und Bibliotheksserver über SFTP. Host, Port, Benutzer, Passwort und das
''' Grundverzeichnis stehen in den Einstellungen (Registry-Abschnitt "Strato": Host, Port, User,
''' Passwort, Verzeichnis). Die Pfade der Aufrufer ("Download/PM-Daten/") gelten ab dem
''' Grundverzeichnis.
''' </summary>
Module Strato

    Public Const Abschnitt As String = "Strato"
    ''' <summary>Die Update-Datei: erste Zeile die neueste Version, z.B. "20.1.0.5".</summary>
    Public Const UpdateDatei As String = "Download/Update.txt"

    Private Client As SftpClient

    Public ReadOnly Property Host As String
        Get
            Return CStr(Reg.Lesen(Abschnitt, "Host"))
        End Get
    End Property

    Public ReadOnly Property Port As Integer
        Get
            Dim p As Object = Reg.Lesen(Abschnitt, "Port")
            If p Is Nothing OrElse CStr(p) = "" Then Return 22
            Return CInt(p)
        End Get
    End Property

    ''' <summary>
    ''' Verbindet mit dem Server; True, wenn die Verbindung steht. Programm (PM, BS, TE, BB) ist das
    ''' aufrufende Programmteil, alle nutzen dasselbe Konto.
    ''' </summary>
    Public Function Verbinden(ByVal Programm As String) As Boolean
        If Verbunden() Then Return True
        Schliesen()
        If Host = "" Then Return False
        Try
            Client = New SftpClient(Host, Port, CStr(Reg.Lesen(Abschnitt, "User")), CStr(Reg.Lesen(Abschnitt, "Passwort")))
            Client.ConnectionInfo.Timeout = TimeSpan.FromSeconds(10)
            Client.Connect()
            Dim v As String = CStr(Reg.Lesen(Abschnitt, "Verzeichnis"))
            If v <> "" Then Client.ChangeDirectory(v)
            Return True
        Catch ex As Exception
            Schliesen()
            Return False
        End Try
    End Function

    Public Function Verbunden() As Boolean
        Return Client IsNot Nothing AndAlso Client.IsConnected
    End Function

    ''' <summary>Trennt die Verbindung; True, wenn danach keine mehr besteht.</summary>
    Public Function Schliesen() As Boolean
        Try
            If Client IsNot Nothing Then
                If Client.IsConnected Then Client.Disconnect()
                Client.Dispose()
            End If
        Catch ex As Exception
        End Try
        Client = Nothing
        Return True
    End Function

    ''' <summary>
    ''' Inhalt eines Server-Verzeichnisses nach Namen sortiert, so dass "." und ".." die Einträge
    ''' 0 und 1 sind; Nothing, wenn es nicht gelesen werden kann.
    ''' </summary>
    Public Function VerzeichnisLesen(ByVal Pfad As String) As List(Of SftpFile)
        If Not Verbinden("") Then Return Nothing
        Try
            Dim l As List(Of SftpFile) = Client.ListDirectory(Pfad).Cast(Of SftpFile).ToList
            l.Sort(Function(a, b) String.CompareOrdinal(a.Name, b.Name))
            Return l
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    ''' <summary>Lädt die Server-Datei Quelle nach Ziel; True, wenn sie ganz übertragen wurde.</summary>
    Public Function DownloadFile(ByVal Quelle As String, ByVal Ziel As String) As Boolean
        If Not Verbinden("") Then Return False
        Ziel = Ziel.Replace("\", Path.DirectorySeparatorChar)
        Try
            Dim d As String = Path.GetDirectoryName(Ziel)
            If d <> "" AndAlso Not Directory.Exists(d) Then Directory.CreateDirectory(d)
            Using fs As New FileStream(Ziel, FileMode.Create, FileAccess.Write)
                Client.DownloadFile(Quelle, fs)
            End Using
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>Der Text der Update-Datei, "" ohne Verbindung oder Datei.</summary>
    Public Function UpdateDateiLesen() As String
        Dim war As Boolean = Verbunden()
        If Not Verbinden("") Then Return ""
        Try
            Using ms As New MemoryStream
                Client.DownloadFile(UpdateDatei, ms)
                Return System.Text.Encoding.UTF8.GetString(ms.ToArray).Trim(ChrW(&HFEFF))
            End Using
        Catch ex As Exception
            Return ""
        Finally
            If Not war Then Schliesen()
        End Try
    End Function

End Module
