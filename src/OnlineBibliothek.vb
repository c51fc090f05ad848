' A form that lists a server download area for the current program as a two-level checkable tree,
' showing folders and their WMF files, and copies the checked folders into a local target folder.
' Load restores the window geometry and settings stored under Key and picks the remote folder from
' the "Programm" value. Shown connects through the Strato module and fills the tree. Each node's
' Tag carries a remote path that AfterSelect uses to fetch a preview and KopierenDaten uses to
' download files. The aktuall flag is shared by every handler: while it is False, programmatic
' changes to checks, colours and position write nothing back.
Imports System.IO

Public Class OnlineBibliothek
    ''' <summary>
    ''' False during Load and while the tree or the copy loop changes check marks itself. True after
    ''' Shown, and only then do the CheckedChanged, AfterCheck and Move handlers act.
    ''' </summary>
    Public aktuall As Boolean
    ''' <summary>
    ''' Registry section for every setting of this form: T, L, W and H hold the geometry, DC the
    ''' copy mode (1 clears the target folder first) and HF the picture background (1 white, 2 gray,
    ''' 3 black).
    ''' </summary>
    Private Key As String = "OB"
    ''' <summary>
    ''' Remote folder chosen in Load. It is the prefix of every path stored in node Tags and passed
    ''' to VerzeichnisLesen.
    ''' </summary>
    Private UrlDatenPfad As String

    Private Sub OnlineBibliothek_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        aktuall = False
        ' Values for the settings that Load and later handlers read back from the same Key.
        Reg.Vorgabe(Key, "T", 5)
        Reg.Vorgabe(Key, "L", 5)
        Reg.Vorgabe(Key, "W", 650)
        Reg.Vorgabe(Key, "H", 450)
        Reg.Vorgabe(Key, "DC", 1)
        Reg.Vorgabe(Key, "HF", 2)

        'Fenster ist noch nicht sichtbar
        Dim TrFenÜ As String = "   -   "
        ' Only PM, BB, BS and TE are handled. Any other value leaves the icon, the title and
        ' UrlDatenPfad unset.
        Select Case Reg.Lesen(Key, "Programm").ToString
            Case "PM"
                Icon = My.Resources.PM_16x16
                UrlDatenPfad = "Download/PM-Daten/"
                Text = Sp.OB(0) + Programm.Überschrift + TrFenÜ + Sp.ZPv(0) ' s_OnlineBibliothek = OnlineBibliothek, s_Fen_Titel = Fen_Titel , s_ProjektVerwaltung = Projekt-Verwaltung
            Case "BB"
                Icon = My.Resources.PM_16x16
                UrlDatenPfad = "Download/BB-Daten/"
                Text = Sp.OB(0) + Programm.Überschrift + TrFenÜ + Sp.BB3(0) ' s_OnlineBibliothek = OnlineBibliothek, s_Fen_Titel = Fen_Titel , s_Bohren_3D = Bohren-3D
            Case "BS"
                Icon = My.Resources.BS_16x16
                UrlDatenPfad = "Download/BuS-Daten/"
                Text = Sp.OB(0) + Programm.Überschrift + TrFenÜ + Sp.BuS(0) ' s_OnlineBibliothek = OnlineBibliothek, s_Fen_Titel = Fen_Titel , s_Bohr_Schab_Daten = Bohr- & Schablonen-Daten
            Case "TE"
                Icon = My.Resources.TE_16x16
                UrlDatenPfad = "Download/TE-Daten/"
                Text = Sp.OB(0) + Programm.Überschrift + TrFenÜ + Sp.Te(0) ' s_OnlineBibliothek = OnlineBibliothek, s_Fen_Titel = Fen_Titel , s_Teileeditor = Teileeditor
        End Select
        ' Textübergabe
        HGT_T.Text = Sp.OB(1)
        HGF_W.Text = Sp.OB(2)
        HGF_G.Text = Sp.OB(3)
        HGF_S.Text = Sp.OB(4)
        W1.Text = Sp.OB(5)
        W2.Text = Sp.OB(8)
        mnuTsOK1.Text = Sp.OB(9)
        AW.Text = Sp.OB(13)
        AL.Text = Sp.OB(14)
        Visible = False ' 20.8.2020
        ' When this setting is True, the window gets a control box and tooltips. Otherwise the
        ' tooltip component is switched off.
        If Reg.Lesen("Einstellungen", "mTT") Then
            ControlBox = True
            TT.Active = True
            TT.SetToolTip(InfoBild, Sp.Alle(67)) '  s_Bild_Zoom
            TT.SetToolTip(W1, TrFenÜ + Sp.OB(6)) '  s_OnlineBibliothek - s_W1
            TT.SetToolTip(W2, TrFenÜ + Sp.OB(7)) '  s_OnlineBibliothek - s_W2
            TT.SetToolTip(L, Sp.OB(10) + vbNewLine + TrFenÜ + Sp.OB(11) + vbNewLine + TrFenÜ + Sp.OB(12)) '  s_OnlineBibliothek - s_DBVeBi - s_DBMe - s_DBRe
        Else
            ControlBox = False
            TT.Active = False
        End If
        InfoBild.Image = Nothing ' 19.12.2019
        ' Runs while aktuall is still False, so the radio buttons it checks do not write HF back.
        InfoBildHinterGrundFarbeAK()
        ' DC 1 selects W1 (the target folder is cleared before copying) and DC 2 selects W2. Any
        ' other value leaves both unchecked.
        Select Case CInt(Reg.Lesen(Key, "DC"))
            Case 1
                W1.Checked = True
            Case 2
                W2.Checked = True
        End Select
        L.Nodes.Clear()
        ' Form zu mnuHilf Icons senden 
        mnuTS.Cursor = Cursors.Hand
        mnuTsHilf.ToolTipText = Sp.Alle(28) 'Hilfe
        mnuTsAus.ToolTipText = Sp.Alle(29) 'Ausschalten
        ' Lese die letzte Größe und Position
        Top = CInt(Reg.Lesen(Key, "T"))
        Left = CInt(Reg.Lesen(Key, "L"))
        Width = CInt(Reg.Lesen(Key, "W"))
        Height = CInt(Reg.Lesen(Key, "H"))
        ' Tree and toolbar stay hidden until Shown has filled the tree. Until then only the status
        ' text is visible.
        SC1.Visible = False
        mnuTS.Visible = False
        OnlineStatus.Visible = True
    End Sub

    Private Sub OnlineBibliothek_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        Dim i, j As Short
        Dim N As TreeNode
        Dim N2 As TreeNode
        Dim sDatei As String
        Dim sName, sDateiName As String
        Dim SE As List(Of Renci.SshNet.Sftp.SftpFile)
        Dim SE1 As List(Of Renci.SshNet.Sftp.SftpFile)

        Cursor = Cursors.WaitCursor
        OnlineTimer.Start() 'den Code neu starten 
        OnlineStatus.Text = Sp.OB(18)
        Anhalten(0.1)
        ' The tree is cleared before each fill, so nodes from an earlier load are not duplicated.
        L.Nodes.Clear()
        If InternetOk() Then
            If Strato.Verbinden(Reg.Lesen(Key, "Programm").ToString) Then
                OnlineStatus.Text = Sp.OB(19)
                Anhalten(0.1)
                SE = Strato.VerzeichnisLesen(UrlDatenPfad)
                If SE Is Nothing Then
                    OnlineStatus.Text = Sp.OB(20) & vbNewLine & Sp.OB(21) ' Online Bibliothek kann nicht geöffnet werden. Keine Serververbindung!
                Else
                    ' Starts at index 2, so the first two entries of the server listing never
                    ' become nodes.
                    For i = 2 To SE.Count - 1
                        sName = SE.Item(i).Name
                        ' The key is the folder name plus "_0". The Tag holds the folder path with
                        ' a trailing "/", which lets KopierenDaten append a file name directly.
                        N = L.Nodes.Add(sName & "_0", sName)
                        N.Tag = (UrlDatenPfad & sName & "/")
                        ' Each subfolder is listed separately. If a listing comes back as Nothing,
                        ' the folder node is kept with no children.
                        SE1 = Strato.VerzeichnisLesen(UrlDatenPfad & sName)
                        If SE1 IsNot Nothing Then
                            For j = 2 To SE1.Count - 1
                                sDateiName = SE1.Item(j).Name
                                ' Only files ending in .wmf (compared case-insensitively) get a
                                ' child node. That node's Tag is the full remote file path used
                                ' for the preview.
                                If sDateiName.ToUpper.EndsWith(".WMF") Then
                                    ' Only these exact spellings are stripped. For example,
                                    ' "ObvazaPbl_Flansch.wmf" shows as "Flansch", while a ".Wmf"
                                    ' extension passes the EndsWith test and stays in the text.
                                    sDatei = sDateiName.Replace("ObvazaPbl_", "").Replace("ASKPBL_", "").Replace(".wmf", "").Replace(".WMF", "")
                                    N2 = N.Nodes.Add(sName & "_" & sDateiName, sDatei)
                                    N2.Tag = (UrlDatenPfad & sName & "/" & sDateiName.ToString)
                                End If
                            Next
                        End If
                    Next
                    ' The tree and toolbar are shown only when the listing succeeded. In every
                    ' failure branch the status label stays visible with its message.
                    SC1.Visible = True
                    mnuTS.Visible = True
                    OnlineStatus.Visible = False
                End If
            Else
                OnlineStatus.Text = Sp.OB(20) & vbNewLine & Sp.OB(21) ' Online Bibliothek kann nicht geöffnet werden. Keine Serververbindung!
            End If
        Else
            OnlineStatus.Text = Sp.OB(22) & vbNewLine & vbNewLine & Sp.OB(23) ' keine-Internetverbindung
        End If
        ' Set even when the connection failed, so the handlers become active in every case.
        aktuall = True
        Cursor = Cursors.Default
    End Sub

    Private Sub OnlineBibliothek_Resize(sender As Object, e As EventArgs) Handles MyBase.Resize
        ' The progress bar and the OK button are kept 100 pixels narrower than the toolbar.
        mnuPB.Width = mnuTS.Width - 100
        mnuTsOK1.Width = mnuTS.Width - 100
    End Sub

    Private Sub OnlineBibliothek_Move(sender As Object, e As EventArgs) Handles MyBase.Move
        ' The position is only passed on after Shown, so the restore from the registry in Load
        ' does not trigger FormMove.
        If aktuall Then FormMove(Me)
    End Sub
    Private Sub OnlineBibliothek_HelpButtonClicked(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles MyBase.HelpButtonClicked
        Dim HDt As String = "online_bibliothek.html"
        HilfeDateiStart(HDt)
    End Sub
    Private Sub OnlineBibliothek_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        ' aktuelle Größe und Position schreiben
        Strato.Schliesen()
        Reg.Schreiben(Key, "W", Width)
        Reg.Schreiben(Key, "H", Height)
        Reg.Schreiben(Key, "T", Top)
        Reg.Schreiben(Key, "L", Left)
    End Sub

    Private Sub InfoBild_Click(sender As Object, e As EventArgs) Handles InfoBild.Click ' 20.12.2019
        ' The Tag holds the temporary file path set in L_AfterSelect. The zoom view gets the
        ' current background colour.
        ZoomBildAnzeigen(InfoBild.Tag, InfoBild.BackColor)
    End Sub
    Private Sub HGF_W_CheckedChanged(sender As Object, e As EventArgs) Handles HGF_W.CheckedChanged
        ' The aktuall check stops the write-back when InfoBildHinterGrundFarbeAK sets this button
        ' itself.
        If aktuall And HGF_W.Checked Then
            Reg.Schreiben(Key, "HF", 1)
            InfoBildHinterGrundFarbeAK()
        End If
    End Sub
    Private Sub HGF_G_CheckedChanged(sender As Object, e As EventArgs) Handles HGF_G.CheckedChanged
        If aktuall And HGF_G.Checked Then
            Reg.Schreiben(Key, "HF", 2)
            InfoBildHinterGrundFarbeAK()
        End If
    End Sub
    Private Sub HGF_S_CheckedChanged(sender As Object, e As EventArgs) Handles HGF_S.CheckedChanged
        If aktuall And HGF_S.Checked Then
            Reg.Schreiben(Key, "HF", 3)
            InfoBildHinterGrundFarbeAK()
        End If
    End Sub

    Private Sub L_AfterCheck(sender As Object, e As TreeViewEventArgs) Handles L.AfterCheck
        ' Alle Unterpositionen wählen
        Dim i As Short
        Dim NC As TreeNodeCollection = Nothing
        Dim b As Boolean
        ' Setting Checked below raises AfterCheck again. Clearing aktuall first stops that
        ' recursion and is restored at the end.
        If aktuall Then
            aktuall = False
            b = e.Node.Checked
            ' A top node passes its state to all its children. A child passes its state to its
            ' parent and to all its siblings. For example, unchecking one file unchecks its folder
            ' and every file in it, so a folder is always chosen as a whole.
            Select Case e.Node.Level
                Case 0 ' Oberknoten
                    NC = L.Nodes(e.Node.Index).Nodes
                Case 1 ' Unterknoten
                    NC = L.Nodes(e.Node.Parent.Index).Nodes
                    L.Nodes(e.Node.Parent.Index).Checked = b    '...den übergeordneten Knoten als gewählt kennzeichnen
            End Select
            For i = 0 To NC.Count - 1
                NC.Item(i).Checked = b
            Next i
            aktuall = True
        End If
    End Sub
    Private Sub L_AfterSelect(sender As Object, e As TreeViewEventArgs) Handles L.AfterSelect
        Dim InfBi As String
        Try
            If InternetOk() Then
                ' For a file node the Tag is a remote file path. For a folder node it is a folder
                ' path, and the failing download or image load ends in the Catch, which clears the
                ' picture.
                InfBi = e.Node.Tag
                ' Every preview overwrites the same TEMP.WMF in the temp folder from the registry.
                ' The Tag keeps that path for the zoom view.
                Dim Temp As String = Reg.Lesen("Pfad", "Temp").ToString & "TEMP.WMF"
                Strato.DownloadFile(InfBi, Temp)
                Dim Fs As New FileStream(Temp, FileMode.Open, FileAccess.Read)
                InfoBild.Image = System.Drawing.Image.FromStream(Fs)
                InfoBild.Tag = Temp ' 20.12.2109
                Fs.Close()
            Else
                InfoBild.Image = Nothing
                MsgBox(Sp.OB(22), MsgBoxStyle.Information, Text)  ' Kein Internet
            End If
        Catch ex As Exception
            InfoBild.Image = Nothing
        End Try
    End Sub
    Private Sub W1_CheckedChanged(sender As Object, e As EventArgs) Handles W1.CheckedChanged
        ' Stores the copy mode. Mode 1 makes KopierenDaten delete an existing target folder before
        ' downloading.
        If aktuall And W1.Checked Then
            Reg.Schreiben(Key, "DC", 1)
        End If
    End Sub
    Private Sub W2_CheckedChanged(sender As Object, e As EventArgs) Handles W2.CheckedChanged
        If aktuall And W2.Checked Then
            Reg.Schreiben(Key, "DC", 2)
        End If
    End Sub

    Private Sub AW_Click(sender As Object, e As EventArgs) Handles AW.Click
        ListeWählen(True)
    End Sub
    Private Sub AL_Click(sender As Object, e As EventArgs) Handles AL.Click
        ListeWählen(False)
    End Sub

    Private Sub mnuTsOK1_Click(sender As Object, e As EventArgs) Handles mnuTsOK1.Click '20.8.2020
        ' Licence type 0 only gets the message. Types 1 to 3, and any other number, go on to the
        ' copy.
        Dim LA As Short = Programm.LizenzArtNr
        Select Case LA
            Case 0
                Dim T = Sp.Fe(6)
                MsgBox(T, MsgBoxStyle.Information, Sp.BuS(0))   '### Funktion erfordert eine aktive Serververbindung. ### Bohr- und Schablonendaten
                Exit Sub
            Case 1
            Case 2
            Case 3
        End Select
        'Daten kopieren
        mnuTsOK1.Visible = False
        SC1.Enabled = False
        KopierenDaten()
        SC1.Enabled = True
        mnuTsOK1.Visible = True
    End Sub
    Private Sub mnuTsHilf_Click(sender As Object, e As EventArgs) Handles mnuTsHilf.Click
        Dim HDt As String = "online_bibliothek.html"
        HilfeDateiStart(HDt)
    End Sub

    Private Sub mnuTsAus_Click(sender As Object, e As EventArgs) Handles mnuTsAus.Click
        Close()
    End Sub

    ''' <summary>
    ''' Checks or unchecks every folder and file node. aktuall is cleared so L_AfterCheck does not
    ''' cascade on top of this loop.
    ''' </summary>
    Private Sub ListeWählen(ListePosWählen As Boolean)
        ' Daten in L ein- oder auschecken
        Dim i, j As Short
        Dim N, NC As TreeNodeCollection
        '
        If aktuall Then
            aktuall = False
            N = L.Nodes
            For i = 0 To N.Count - 1
                N.Item(i).Checked = ListePosWählen
                NC = N.Item(i).Nodes
                For j = 0 To NC.Count - 1
                    NC.Item(j).Checked = ListePosWählen
                Next
            Next
            aktuall = True
        End If
    End Sub

    ''' <summary>
    ''' Downloads every checked folder into the local target of the current program, one folder at a
    ''' time. It stops at the first failed download or exception, then shows one failure message.
    ''' Each folder copied successfully is unchecked, so repeating the copy only fetches the folders
    ''' that are still checked.
    ''' </summary>
    Private Sub KopierenDaten()
        Dim i, j As Short
        Dim DateiName As String
        Dim DateiZiel As String
        Dim Verzeichnis As String

        Dim PV As Boolean
        Dim Prog As String = Reg.Lesen(Key, "Programm").ToString
        '
        mnuPB.Visible = True ' sichtbar machen
        Cursor = Cursors.WaitCursor
        L.CollapseAll()
        Dim N As TreeNodeCollection
        Dim OnlineDaten As String
        Dim LD As Boolean
        Dim CopyM As Short
        Dim SE1 As List(Of Renci.SshNet.Sftp.SftpFile)
        Anhalten(0.1)
        N = L.Nodes
        DateiName = ""
        DateiZiel = ""
        LD = True
        'Daten Ordner anlegen wenn noch nicht vorhanden
        Select Case Prog
            Case "PM"
                DateiZiel = CStr(Reg.Lesen("ProVer1", "PV"))
                PV = True
            Case "BS"
                DateiZiel = CStr(Reg.Lesen("Pfad", "Block"))
                PV = True
            Case "TE"
                DateiZiel = CStr(Reg.Lesen("Pfad", "Vorlagen"))
                PV = False
            Case "BB"
                DateiZiel = CStr(Reg.Lesen("Pfad", "DWG3D"))
                PV = False
        End Select
        ' Read once per run, so changing W1 or W2 during the copy has no effect until the next
        ' run.
        CopyM = CShort(Reg.Lesen(Key, "DC")) ' Ziel-Ordner soll gelöscht werden
        LD = True
        ' Keeps the unchecking below from cascading through L_AfterCheck and holds off FormMove
        ' until the copy ends.
        aktuall = False
        Try
            For i = 0 To N.Count - 1
                If N.Item(i).Checked Then
                    If N.Item(i).Checked Then ' Array erstellen mit Verzeichnis Quelle- Ziel-Ordner wählen
                        ' kontrolle ob Download möglich ist
                        If InternetOk() Then
                            ' The folder being copied is highlighted and set back to white when it
                            ' is done.
                            N.Item(i).BackColor = Color.FromName("Highlight")
                            L.Refresh()
                            Verzeichnis = DateiZiel & N.Item(i).Text
                            ' Zielverzeichnis löschen wenn erwünscht
                            If CopyM = 1 Then
                                If Directory.Exists(Verzeichnis) Then
                                    If My.Computer.FileSystem.GetFiles(Verzeichnis, FileIO.SearchOption.SearchTopLevelOnly, "*.*").Count <> 0 Then
                                        My.Computer.FileSystem.DeleteDirectory(Verzeichnis, FileIO.UIOption.OnlyErrorDialogs, FileIO.RecycleOption.SendToRecycleBin)
                                    End If
                                End If
                            End If
                            If PV Then
                                If Not Directory.Exists(Verzeichnis) Then
                                    Directory.CreateDirectory(Verzeichnis)
                                End If
                            End If
                            ' The listing is read again here, not taken from the tree, so every
                            ' file in the folder is copied, including files that are not WMF.
                            SE1 = Strato.VerzeichnisLesen(UrlDatenPfad & N.Item(i).Text)
                            mnuPB.Value = 0
                            ' With 5 entries the maximum is 4. The loop runs j = 2 to 4, three
                            ' downloads, and the bar ends at 3.
                            mnuPB.Maximum = SE1.Count - 1
                            For j = 2 To SE1.Count - 1
                                OnlineAnzeigeAK()
                                mnuPB.Value += 1
                                OnlineDaten = N.Item(i).Tag & SE1.Item(j).Name
                                Select Case Prog
                                    Case "PM"
                                        DateiName = DateiZiel & N.Item(i).Text & "\" & SE1.Item(j).Name
                                    Case "BS"
                                        DateiName = DateiZiel & N.Item(i).Text & "\" & SE1.Item(j).Name
                                    Case "TE"
                                        DateiName = DateiZiel & SE1.Item(j).Name
                                    Case "BB"
                                        DateiName = DateiZiel & SE1.Item(j).Name
                                End Select
                                ' A False result ends this folder's loop. LD stays False, so the
                                ' folder is not unchecked and the outer loop stops too.
                                LD = Strato.DownloadFile(OnlineDaten, DateiName)
                                If Not LD Then
                                    Exit For
                                Else
                                    ' InStrRev gives the 1-based position of the last dot, and
                                    ' Substring is 0-based, so the text after the dot remains. For
                                    ' "a.wmf" the dot is at 2 and Substring(2) gives "WMF" after
                                    ' ToUpper.
                                    If "WMF" = DateiName.ToUpper.Substring(InStrRev(DateiName, ".")).ToUpper Then
                                        ' akutelles WMF anzeigen
                                        InfoBild.Image = System.Drawing.Image.FromStream(New MemoryStream(File.ReadAllBytes(DateiName)))
                                        InfoBild.Refresh()
                                    End If
                                End If ' Ende Downloat ok
                            Next
                            'Ende Dateien vom Internet übertragen
                            Select Case Prog
                                Case "PM"
                                    ProjektVerwaltung.L0_VerZeichnisAK()
                                    ProjektVerwaltung.L0.Refresh()
                                    Anhalten(0.1)
                                    ProjektVerwaltung.DB_PosSetzen() ' Alle Daten neu einlesen 22.1.2020
                                    Anhalten(0.1)
                                Case "BS"
                                    CallByName(Application.OpenForms("BuS"), "SVL_Hinzu", CallType.Method, Verzeichnis)
                                Case "TE"
                                    TaEm.DatenEinlesen()
                            End Select
                            N.Item(i).BackColor = Color.White
                            L.Refresh()
                        Else
                            ' Meldung das kein Internet Verbindung vorhanden ist
                            Dim T = Sp.Fe(10)
                            MsgBox(T, MsgBoxStyle.Information, Text)   ' s_Fe10    "### Funktion erfordert eine aktive Serververbindung. ### " PM
                            ' A lost connection counts as a failed copy, so the folder stays
                            ' checked and the common message follows.
                            LD = False
                            Exit For
                        End If
                    End If
                    ' Only a fully copied folder is unchecked. A failure leaves it checked and
                    ' ends the loop.
                    If LD Then
                        N.Item(i).Checked = False
                    Else
                        Exit For
                    End If
                End If
            Next
        Catch ex As Exception
            ' Any exception, for example from a listing that is Nothing or a download error, is
            ' reported only through the common message below.
            LD = False
        End Try
        If Not LD Then
            MsgBox(Sp.OB(16), MsgBoxStyle.Information, Text) ' Beim Kopieren ist ein Problem aufgetreten. Wiederholen Sie den Kopiervorgang
        End If
        ' The cursor, progress bar and aktuall are reset after both success and failure.
        Cursor = Cursors.Default
        mnuPB.Visible = False
        mnuPB.Value = 0
        aktuall = True
    End Sub
    Private Sub FormVordergrund(sender As Object, e As EventArgs) Handles SC1.Panel1.MouseMove, SC1.Panel2.MouseMove,
            mnuTS.MouseMove, L.MouseMove, InfoBild.MouseMove
        ' Mouse movement over the main controls calls Fu.FormVordergrund with this form.
        Fu.FormVordergrund(Me)
    End Sub

    Private Sub OnlineTimer_Tick(sender As Object, e As EventArgs) Handles OnlineTimer.Tick
        ' The timer started in Shown keeps the connection icon up to date.
        OnlineAnzeigeAK()
    End Sub

    Private Sub OnlineAnzeige_Click(sender As Object, e As EventArgs) Handles OnlineAnzeige.Click
        Dim ok As Boolean
        'Verbindung mit Strato  herstellen
        If Strato.Verbunden Then
            ok = Strato.Schliesen()
        Else
            ok = Strato.Verbinden("")
        End If
        If Not ok Then
            MsgBox(Sp.OB(15), MsgBoxStyle.Information, Text) ' Verbindung mit dem Strato-Server konnte nicht hergestellt werden.
        End If
    End Sub
    ''' <summary>
    ''' Shows the on or off icon and a matching tooltip from Strato.Verbunden. Besides the timer,
    ''' the copy loop calls it before each file.
    ''' </summary>
    Public Sub OnlineAnzeigeAK()
        If Strato.Verbunden Then
            OnlineAnzeige.Image = My.Resources.online_ON
            OnlineAnzeige.ToolTipText = Sp.OB(24) '  Verbindung mit Strato ist aktiv
        Else
            OnlineAnzeige.Image = My.Resources.online_OFF
            OnlineAnzeige.ToolTipText = Sp.OB(15) 'Verbindung mit dem Strato-Server konnte nicht hergestellt werden.
        End If
    End Sub

    Private Sub InfoBildHinterGrundFarbeAK()
        ' HF 1, 2 and 3 map to white, gray and black and check the matching radio button. Any
        ' other value leaves both unchanged.
        Select Case CInt(Reg.Lesen(Key, "HF"))
            Case 1
                InfoBild.BackColor = Color.White
                HGF_W.Checked = True
            Case 2
                InfoBild.BackColor = Color.Gray
                HGF_G.Checked = True
            Case 3
                InfoBild.BackColor = Color.Black
                HGF_S.Checked = True
        End Select
    End Sub

End Class
