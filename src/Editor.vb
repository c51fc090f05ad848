''' <summary>
''' Hosts a rich-text editor window that loads a list file, can join it with an RTF header, splits
''' it into pages with a repeated header and page labels, and prints it or saves it as RTF or plain
''' text. Load gives starting values for the settings under Key and fills the option controls while
''' aktuall is still False, so their change handlers do not yet write back; only at its end is
''' aktuall set, and Shown then builds the document through DatenLaden. Changing a layout option,
''' the orientation or a header image stores the value and rebuilds through DatenLaden, which clears
''' aktuall while it rewrites rtbDoc so TextChanged ignores its own edits. A user edit, by contrast,
''' disables the layout options, and printing takes margins and orientation from the same stored
''' settings.
''' </summary>
Public Class Editor

#Region "Felder und Eigenschaften"
    Private currentFile As String
    ''' <summary>
    ''' Character position in rtbDoc where the next printed page starts; BeginPrint resets it to 0
    ''' and each PrintPage advances it.
    ''' </summary>
    Private checkPrint As Integer
    ''' <summary>
    ''' Section name under which this form stores and reads its settings through Reg; it is also
    ''' passed to the Fu calls.
    ''' </summary>
    Private Key As String = "ED"
    ''' <summary>
    ''' True once the form is set up; while False the change, move and resize handlers do nothing,
    ''' which Load, DatenLaden and the minimize command use to keep their own control changes from
    ''' being stored or rebuilt.
    ''' </summary>
    Public aktuall As Boolean
    Private DateiGesichert As Boolean
    Public Const StartCode As String = "O_ED"        ' Kennwort für Programmstart
    Private Const FensterArt As FormBorderStyle = FormBorderStyle.FixedSingle

#End Region

#Region "Ereignissbehandlungsmethoden"
    Private Sub Editor_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Starting values for the settings under Key are given here, before anything below reads
        ' them.
        Reg.Vorgabe(Key, "L", 0)
        Reg.Vorgabe(Key, "T", 0)
        Reg.Vorgabe(Key, "Wmin", 700)
        Reg.Vorgabe(Key, "Wmax", 950)
        Reg.Vorgabe(Key, "Hmin", 650)
        Reg.Vorgabe(Key, "Hmax", 650)

        ' The image and header folders start from the path read under Editor, the list folder from
        ' the one read under Stücklisten.
        Dim pfad As String
        pfad = CStr(Reg.Lesen("Pfad", "Editor"))
        Reg.Vorgabe(Key, "BildEinPfad", pfad)
        Reg.Vorgabe(Key, "BildEinNamen", "")
        Reg.Vorgabe(Key, "KopfBildPfad", pfad)
        Reg.Vorgabe(Key, "KopfBildNamen_H", "EDITOR_OBVAZA_A4_HOCH.gif")
        Reg.Vorgabe(Key, "KopfBildNamen_Q", "EDITOR_OBVAZA_A4_QUER.gif")
        pfad = CStr(Reg.Lesen("Pfad", "Stücklisten"))
        Reg.Vorgabe(Key, "EdPfad", pfad)
        Reg.Vorgabe(Key, "EdNamen", "4800.rtf")
        Reg.Vorgabe(Key, "BildEinIndex", 2)                          '*
        Reg.Vorgabe(Key, "FilterIndex", 1)                          '*
        Reg.Vorgabe(Key, "AZDZPSH", 60)
        Reg.Vorgabe(Key, "AHL", 25)
        Reg.Vorgabe(Key, "AHR", 10)
        Reg.Vorgabe(Key, "AHO", 10)
        Reg.Vorgabe(Key, "AHU", 10)
        Reg.Vorgabe(Key, "AZDZPSQ", 40)
        Reg.Vorgabe(Key, "AQL", 10)
        Reg.Vorgabe(Key, "AQR", 10)
        Reg.Vorgabe(Key, "AQO", 25)
        Reg.Vorgabe(Key, "AQU", 10)
        Reg.Vorgabe(Key, "mSF", True)
        Reg.Vorgabe(Key, "mS", True)
        Reg.Vorgabe(Key, "mB", True)
        Reg.Vorgabe(Key, "mK", True)
        Reg.Vorgabe(Key, "TsErw", True)
        Reg.Vorgabe(Key, "TsFix", False)
        Reg.Vorgabe(Key, "Pfad", "")
        Reg.Vorgabe(Key, "DruckRichtung", "H")

        ' The toolbar check marks mirror the stored TsErw and TsFix flags; their click handlers
        ' write them back.
        mnuTsErw.Checked = CBool(Reg.Lesen(Key, "TsErw"))
        mnuTsFix.Checked = CBool(Reg.Lesen(Key, "TsFix"))

        ' Texte der Menüleisten, Schaltflächen und Kontextmenüeinträge
        Me.Text = Sp.Ed(0)
        CmAllesWählen.Text = "alles auswählen"
        CmKopieren.Text = "kopieren"
        CmAusschneiden.Text = "ausschneiden"
        CmEinfügen.Text = "einfügen"
        CmBildEin.Text = "Bild einfügen"
        CmCADEin.Text = "Anzeige CAD als Bild einfügen"
        CmSchrift.Text = "Schriftstil"
        CmFarbe.Text = "Farbe"
        CmFett.Text = "Fett"
        CmKursiv.Text = "Kursiv"
        CmUnterstreichen.Text = "Unterstreichen"
        CmDurchstreichen.Text = "Durchstreichen"
        CMAusrichtung.Text = "Ausrichtung"
        CmLinks.Text = "Links"
        CmMitte.Text = "Mitte"
        CmRechts.Text = "Rechts"
        CmRück.Text = "zurück"
        CmWieder.Text = "Wiederherstellen"
        CmSuchen.Text = "Suchen"
        CmErsetzen.Text = "Ersetzen"

        A4_H_L.Text = "Einstellungen für das A4 Hochformat"
        AZDZPSH_L.Text = "Anzahl der Zeilen por Seite"
        AHL_T.Text = "Randbreite links (mm)"
        AHR_T.Text = "Randbreite rechts (mm)"
        AHO_T.Text = "Randbreite oben (mm)"
        AHU_T.Text = "Randbreite unten (mm)"
        BildPfad_B_H.Text = CStr(Reg.Lesen(Key, "KopfBildNamen_H"))

        A4_Q_L.Text = "Einstellungen für das A4 Querformat"
        AZDZPSQ_L.Text = "Anzahl der Zeilen por Seite"
        AQL_T.Text = "Randbreite links (mm)"
        AQR_T.Text = "Randbreite rechts (mm)"
        AQO_T.Text = "Randbreite oben (mm)"
        AQU_T.Text = "Randbreite unten (mm)"
        BildPfad_B_Q.Text = CStr(Reg.Lesen(Key, "KopfBildNamen_Q"))

        mSF.Text = "mit Seitenformatierung"
        mK.Text = "mit Schriftkopf"
        mS.Text = "mit Seitenzahl"
        mB.Text = "mit Kopfbild"

        ' Tooltips and the control box depend on the global mTT setting; when it is off the
        ' control box is hidden, leaving the toolbar exit command as the visible way to close.
        Me.Visible = False
        If CBool(Reg.Lesen("Einstellungen", "mTT")) Then
            Me.ControlBox = True
            TT.Active = True

            mnuTsSpeichern.ToolTipText = "sichern"
            mnuTsSpeichernAls.ToolTipText = "sichern als"
            mnuTsDrucken.ToolTipText = "drucken"
            mnuTsDruckenVor.ToolTipText = "Druckvoransicht"
            mnuTsDruckenHoch.ToolTipText = "Hochformat erstellen"
            mnuTsDruckenQuer.ToolTipText = "Querformat erstellen"

            mnuTsMin.ToolTipText = Sp.Alle(27)
            mnuTsHilf.ToolTipText = Sp.Alle(28)
            mnuTsAus.ToolTipText = Sp.Alle(29)
            mnuTsErw.ToolTipText = Sp.Alle(25)
            mnuTsFix.ToolTipText = Sp.Alle(26)

            TT.SetToolTip(BildPfad_B_H, "Schriftkopfdatei A4-Hochformat, zum Ändern klicken!")
            TT.SetToolTip(mSF, "Die Seiten beim Drucken wird auf die angegeben Zeilenzahl beschränkt")
            TT.SetToolTip(BildPfad_B_Q, "Schriftkopfdatei A4-Querformat, zum Ändern klicken!")
        Else
            Me.ControlBox = False
            TT.Active = False
        End If

        ' These assignments raise ValueChanged and CheckedChanged, but aktuall is still False
        ' here, so nothing is written back or rebuilt; CDec matches the Decimal Value of the
        ' numeric controls.
        AZDZPSH.Value = CDec(Reg.Lesen(Key, "AZDZPSH"))
        AHL.Value = CDec(Reg.Lesen(Key, "AHL"))
        AHR.Value = CDec(Reg.Lesen(Key, "AHR"))
        AHO.Value = CDec(Reg.Lesen(Key, "AHO"))
        AHU.Value = CDec(Reg.Lesen(Key, "AHU"))
        AZDZPSQ.Value = CDec(Reg.Lesen(Key, "AZDZPSQ"))
        AQL.Value = CDec(Reg.Lesen(Key, "AQL"))
        AQR.Value = CDec(Reg.Lesen(Key, "AQR"))
        AQO.Value = CDec(Reg.Lesen(Key, "AQO"))
        AQU.Value = CDec(Reg.Lesen(Key, "AQU"))
        mSF.Checked = CBool(Reg.Lesen(Key, "mSF"))
        mS.Checked = CBool(Reg.Lesen(Key, "mS"))
        mB.Checked = CBool(Reg.Lesen(Key, "mB"))
        mK.Checked = CBool(Reg.Lesen(Key, "mK"))
        ' Plain saving stays disabled until a file has been opened or saved under a name, which
        ' gives it a target path.
        DateiGesichert = False
        mnuTsSpeichern.Enabled = False

        ' A stored value other than H or Q leaves both orientation items unchecked.
        Select Case Reg.Lesen(Key, "DruckRichtung").ToString
            Case "H"
                mnuTsDruckenHoch.Checked = True
                mnuTsDruckenQuer.Checked = False
            Case "Q"
                mnuTsDruckenHoch.Checked = False
                mnuTsDruckenQuer.Checked = True
        End Select

        mnuTS.Cursor = Cursors.Hand
        Call Fu.FensterAnpassen(Me, Key, 1, StartCode, Nothing, Nothing, Nothing, Nothing)   ' Fensterposition, größe und Titel justieren

        ' OptionenAK must follow the restore of the check boxes so mS and mB are enabled according
        ' to mK; setting aktuall last arms all handlers.
        Call OptionenAK()
        aktuall = True
    End Sub

    ''' <summary>
    ''' Runs after Load, so the document is built only once all controls hold their stored values
    ''' and aktuall is True; DatenLaden still turns aktuall off while it works.
    ''' </summary>
    Private Sub Editor_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        Call DatenLaden()
    End Sub

    Private Sub Editor_HelpButtonClicked(sender As Object, e As ComponentModel.CancelEventArgs) Handles Me.HelpButtonClicked
        Dim helpfile As String = "pm_editor.html"
        Call Fu.HilfeDateiStart(helpfile)
    End Sub

    Private Sub Editor_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        ' ist der Dialog offen dann alles Speichern im Suchen & Ersetzen Dialog provozieren
        If SuchenErsetzen.Visible Then SuchenErsetzen.Close()
        ' Only a close that was not canceled clears aktuall, which makes the Move and Resize
        ' handlers stop storing during teardown, and calls Fu.StarteBefehl with StartCode.
        If Not e.Cancel Then                            ' Richtig das Fenster schließen?
            aktuall = False                             ' Ja Feld setzen
            Call Fu.StarteBefehl(StartCode, "*L", "")
        End If

    End Sub

    ''' <summary>
    ''' Window moves, splitter moves and size changes are passed to Fu only while aktuall is True,
    ''' so the programmatic layout in Load and the minimize command are not stored.
    ''' </summary>
    Private Sub Form_Move(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Move
        If aktuall Then Call Fu.FormMove(Me)
    End Sub

    Private Sub SC1_SplitterMoved(sender As Object, e As SplitterEventArgs) Handles SC1.SplitterMoved
        If aktuall Then Call Fu.resizeUndSplitterSichern(Me, Key)
    End Sub

    Private Sub Editor_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        If aktuall Then Call Fu.resizeUndSplitterSichern(Me, Key)
    End Sub

    ''' <summary>
    ''' Despite its name this handler runs on SelectionChanged: when the selected RTF contains an
    ''' embedded metafile picture the cursor becomes the move cursor, otherwise the text cursor;
    ''' InStr with CompareMethod.Text ignores case and returns 0 when the text is absent.
    ''' </summary>
    Private Sub rtbDoc_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles rtbDoc.SelectionChanged
        If InStr(rtbDoc.SelectedRtf, "{\pict\wmetafile8\picw", CompareMethod.Text) <> 0 Then
            rtbDoc.Cursor = Cursors.SizeAll
        Else
            rtbDoc.Cursor = Cursors.IBeam
        End If
    End Sub

#Region "Kontextmemü"
    ''' <summary>
    ''' The context menu handlers swallow any exception, so a failed selection or clipboard
    ''' operation ends without a message.
    ''' </summary>
    Private Sub CmAllesWählen_Click(sender As Object, e As EventArgs) Handles CmAllesWählen.Click
        Try
            rtbDoc.SelectAll()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub CmKopieren_Click(sender As Object, e As EventArgs) Handles CmKopieren.Click
        Try
            rtbDoc.Copy()
        Catch ex As Exception

        End Try
    End Sub
    Private Sub CmAusschneiden_Click(sender As Object, e As EventArgs) Handles CmAusschneiden.Click
        ' Schneiden
        Try
            rtbDoc.Cut()
            ' Cut and Paste set Modified explicitly so the save prompt in the open command and in
            ' DatenLaden appears afterwards.
            rtbDoc.Modified = True
        Catch ex As Exception

        End Try
    End Sub
    Private Sub CmEinfügen_Click(sender As Object, e As EventArgs) Handles CmEinfügen.Click
        Try
            rtbDoc.Paste()
            rtbDoc.Modified = True
        Catch ex As Exception

        End Try
    End Sub
    Private Sub CmBildEin_Click(sender As Object, e As EventArgs) Handles CmBildEin.Click
        ' Bild einfügen
        Dim PDia As New OpenFileDialog
        Dim pfad As String
        Dim bilddatei As Image
        Dim format As DataFormats.Format
        With PDia
            .Title = "Bild einfügen"
            .InitialDirectory = CStr(Reg.Lesen(Key, "BildEinPfad"))              '*
            .Filter = "Bitmap Files|*.bmp|JPEG Files|*.jpg|GIF Files|*.gif"      '*
            .FilterIndex = CInt(Reg.Lesen(Key, "BildEinIndex"))                         '*
            .RestoreDirectory = True
            .FileName = CStr(Reg.Lesen(Key, "BildEinNamen"))                     '*
            ' The picture is embedded by putting it on the clipboard and pasting it in Bitmap
            ' format, only if rtbDoc accepts that format; the clipboard is cleared afterwards, so
            ' whatever it held before is lost.
            If .ShowDialog = DialogResult.OK Then
                pfad = .FileName
                bilddatei = Image.FromFile(pfad)
                Clipboard.SetDataObject(bilddatei)
                format = DataFormats.GetFormat(DataFormats.Bitmap)
                If rtbDoc.CanPaste(format) Then rtbDoc.Paste(format)
                ' InStrRev gives the 1-based position of the last backslash, which as a Substring
                ' length keeps the trailing separator: for C:\Bilder\a.bmp it is 10, giving
                ' C:\Bilder\. A name without any backslash yields an empty folder.
                Call Reg.Schreiben(Key, "BildEinPfad", .FileName.Substring(0, InStrRev(.FileName, "\")))    '*
                Call Reg.Schreiben(Key, "BildEinNamen", .SafeFileName)                                      '*
                Call Reg.Schreiben(Key, "BildEinIndex", .FilterIndex)                                            '*
                Clipboard.Clear()
                ' Image.FromFile keeps the file open until the image is disposed.
                bilddatei.Dispose()
                rtbDoc.Modified = True
            End If
        End With
    End Sub

    Private Sub CmCADEin_Click(sender As Object, e As EventArgs) Handles CmCADEin.Click

        ' Bild der CAD Zeichnung einfügen
        Dim pfad As String = CStr(Reg.Lesen("Pfad", "Temp")) & "ED_OBVAZA_CAD_" & Date.Now.Ticks.ToString & ".BMP"
        Dim bilddatei As Image
        Dim format As DataFormats.Format
        Dim hgc As Short
        ' CAD offen ?
        If CAD.ObjektSuchen() <> 2 Then Exit Sub
        hgc = CShort(CAD.ParameterGet("BKGCOLOR"))                           ' Hintergrundfabe sichern
        CAD.ParameterSet("BKGCOLOR", 7)                                     ' Hintergrundfarbe weiß
        ' The command string wraps the command name and the quoted path in a parenthesized
        ' expression; if no file exists after CommandSend, Image.FromFile throws, and since
        ' nothing here catches it the remaining steps, including the delete, are skipped.
        Dim befehl As String = "(Command""_BMPOUT"" """ & pfad & """) "
        CAD.CommandSend(befehl, True, False)
        CAD.ParameterSet("BKGCOLOR", hgc)                                   ' Hintergrundfarbe zurücksetzen
        bilddatei = Image.FromFile(pfad)
        Clipboard.SetDataObject(bilddatei)
        format = DataFormats.GetFormat(DataFormats.Bitmap)
        If rtbDoc.CanPaste(format) Then rtbDoc.Paste(format)
        Clipboard.Clear()
        ' Dispose comes before File.Delete because the image loaded from the file holds it open
        ' until disposed.
        bilddatei.Dispose()
        IO.File.Delete(pfad)
        rtbDoc.Modified = True
    End Sub

    Private Sub CmSchrift_Click(sender As Object, e As EventArgs) Handles CmSchrift.Click
        ' Schriftstil
        Dim FD As New FontDialog
        ' SelectionFont is Nothing when the selection mixes fonts; the dialog then starts with its
        ' own default font.
        If Not rtbDoc.SelectionFont Is Nothing Then
            FD.Font = rtbDoc.SelectionFont
        Else
            FD.Font = Nothing
        End If
        If FD.ShowDialog = DialogResult.OK Then
            rtbDoc.SelectionFont = FD.Font
        End If
    End Sub

    Private Sub CmFarbe_Click(sender As Object, e As EventArgs) Handles CmFarbe.Click
        ' Schriftfarbe ändern
        Dim FD As New ColorDialog
        If FD.ShowDialog = DialogResult.OK Then
            rtbDoc.SelectionColor = FD.Color
        End If
    End Sub

    ''' <summary>
    ''' The style toggles build the new style as a sum of FontStyle flag values (Bold 1, Italic 2,
    ''' Underline 4, Strikeout 8): for bold underlined text CmStyleErmittelen gives 5, and toggling
    ''' Bold subtracts 1 to leave 4. They do nothing when the selection mixes fonts, since
    ''' SelectionFont is Nothing then.
    ''' </summary>
    Private Sub CmFett_Click(sender As Object, e As EventArgs) Handles CmFett.Click
        ' Schriftstil FETT setzen oder rücksetzen
        If rtbDoc.SelectionFont Is Nothing Then Exit Sub
        Dim currentFont As Font = rtbDoc.SelectionFont
        Dim newFontstyle As FontStyle
        Dim style As Short
        style = CmStyleErmittelen(currentFont)      ' Aktuellen Style ermitteln
        If rtbDoc.SelectionFont.Bold Then                                       ' Ist Text schon Fett ?
            style -= 1                                                          ' Ja, entfernen von Fett
        Else
            style += 1                                                          ' Setzen von Fett
        End If
        newFontstyle = CType(style, FontStyle)                                  ' Style in neuen Font uwandeln
        rtbDoc.SelectionFont = New Font(currentFont.FontFamily, currentFont.Size, newFontstyle)
    End Sub

    ''' <summary>
    ''' Same scheme with the Italic value 2: a plain selection (0) becomes 2, a bold italic one (3)
    ''' becomes 1.
    ''' </summary>
    Private Sub CmKursiv_Click(sender As Object, e As EventArgs) Handles CmKursiv.Click
        ' Schriftstil Kursiv setzen oder rücksetzen
        If rtbDoc.SelectionFont Is Nothing Then Exit Sub
        Dim currentFont As Font = rtbDoc.SelectionFont
        Dim newFontstyle As FontStyle
        Dim style As Short
        style = CmStyleErmittelen(currentFont)
        If rtbDoc.SelectionFont.Italic Then
            style -= 2
        Else
            style += 2
        End If
        newFontstyle = CType(style, FontStyle)
        rtbDoc.SelectionFont = New Font(currentFont.FontFamily, currentFont.Size, newFontstyle)
    End Sub

    ''' <summary>
    ''' Underline toggles by 4: bold text (1) becomes 5.
    ''' </summary>
    Private Sub CmUnterstrichen_Click(sender As Object, e As EventArgs) Handles CmUnterstreichen.Click
        ' Schriftstil Unterstrichen setzen oder rücksetzen
        If rtbDoc.SelectionFont Is Nothing Then Exit Sub
        Dim currentFont As Font = rtbDoc.SelectionFont
        Dim newFontstyle As FontStyle
        Dim style As Short
        style = CmStyleErmittelen(currentFont)
        If rtbDoc.SelectionFont.Underline Then
            style -= 4
        Else
            style += 4
        End If
        newFontstyle = CType(style, FontStyle)
        rtbDoc.SelectionFont = New Font(currentFont.FontFamily, currentFont.Size, newFontstyle)
    End Sub

    ''' <summary>
    ''' Strikeout toggles by 8; the new Font keeps family and size, so only the style changes.
    ''' </summary>
    Private Sub CmDurchstreichen_Click(sender As Object, e As EventArgs) Handles CmDurchstreichen.Click
        ' Schriftstil durchgestrichen setzen oder rücksetzen
        If rtbDoc.SelectionFont Is Nothing Then Exit Sub
        Dim currentFont As Font = rtbDoc.SelectionFont
        Dim newFontstyle As FontStyle
        Dim style As Short
        style = CmStyleErmittelen(currentFont)
        If rtbDoc.SelectionFont.Strikeout Then
            style -= 8
        Else
            style += 8
        End If
        newFontstyle = CType(style, FontStyle)
        rtbDoc.SelectionFont = New Font(currentFont.FontFamily, currentFont.Size, newFontstyle)
    End Sub

    ''' <summary>
    ''' Alignment applies to every paragraph touched by the selection.
    ''' </summary>
    Private Sub CmLinksToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CmLinks.Click
        rtbDoc.SelectionAlignment = HorizontalAlignment.Left
    End Sub

    Private Sub CmMitteToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CmMitte.Click
        rtbDoc.SelectionAlignment = HorizontalAlignment.Center
    End Sub

    Private Sub CmRechtsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CmRechts.Click
        rtbDoc.SelectionAlignment = HorizontalAlignment.Right
    End Sub

    Private Sub CmRück_Click(sender As Object, e As EventArgs) Handles CmRück.Click
        ' rückgängig
        If rtbDoc.CanUndo Then rtbDoc.Undo()
    End Sub

    Private Sub CmWieder_Click(sender As Object, e As EventArgs) Handles CmWieder.Click
        ' wiederherstellen
        If rtbDoc.CanRedo Then rtbDoc.Redo()
    End Sub

    ''' <summary>
    ''' The mode is written to the Art entry under EdSE before the dialog is shown: S for searching,
    ''' E for replacing.
    ''' </summary>
    Private Sub CmSuchen_Click(sender As Object, e As EventArgs) Handles CmSuchen.Click
        Call Reg.Schreiben("EdSE", "Art", "S")
        SuchenErsetzen.Show()
    End Sub

    Private Sub CmErsetzen_Click(sender As Object, e As EventArgs) Handles CmErsetzen.Click
        Call Reg.Schreiben("EdSE", "Art", "E")
        SuchenErsetzen.Show()
    End Sub
#End Region

    ''' <summary>
    ''' The portrait page line count is stored and the document is rebuilt only when portrait is the
    ''' current orientation.
    ''' </summary>
    Private Sub AZDZPSH_ValueChanged(sender As Object, e As EventArgs) Handles AZDZPSH.ValueChanged
        If aktuall Then
            Call Reg.Schreiben(Key, "AZDZPSH", CInt(AZDZPSH.Value))
            If Reg.Lesen(Key, "DruckRichtung").ToString = "H" Then Call DatenLaden()
        End If
    End Sub

    ''' <summary>
    ''' Margin changes are only stored; they take effect at the next print and, for the text width,
    ''' at the next DatenLaden.
    ''' </summary>
    Private Sub AHL_ValueChanged(sender As Object, e As EventArgs) Handles AHL.ValueChanged
        If aktuall Then Call Reg.Schreiben(Key, "AHL", CInt(AHL.Value))
    End Sub

    Private Sub AHR_ValueChanged(sender As Object, e As EventArgs) Handles AHR.ValueChanged
        If aktuall Then Call Reg.Schreiben(Key, "AHR", CInt(AHR.Value))
    End Sub

    Private Sub AHO_ValueChanged(sender As Object, e As EventArgs) Handles AHO.ValueChanged
        If aktuall Then Call Reg.Schreiben(Key, "AHO", CInt(AHO.Value))
    End Sub

    Private Sub AHU_ValueChanged(sender As Object, e As EventArgs) Handles AHU.ValueChanged
        If aktuall Then Call Reg.Schreiben(Key, "AHU", CInt(AHU.Value))
    End Sub

    ''' <summary>
    ''' Choosing a header image stores its folder and file name, shows the name on the button and
    ''' rebuilds only if portrait is the current orientation.
    ''' </summary>
    Private Sub BildPfad_B_H_Click(sender As Object, e As EventArgs) Handles BildPfad_B_H.Click
        Dim PDia As New OpenFileDialog
        With PDia
            .Title = "Kopfbild für Hochformat einfügen"
            .InitialDirectory = CStr(Reg.Lesen(Key, "KopfBildPfad"))
            .FileName = CStr(Reg.Lesen(Key, "KopfBildNamen_H"))
            .Filter = "Kopfdatei (*.gif)|*.gif"
            .FilterIndex = 2
            .RestoreDirectory = True
            If .ShowDialog = DialogResult.OK Then
                Call Reg.Schreiben(Key, "KopfBildPfad", .FileName.Substring(0, InStrRev(.FileName, "\")))
                Call Reg.Schreiben(Key, "KopfBildNamen_H", .SafeFileName)
                BildPfad_B_H.Text = .SafeFileName
                If Reg.Lesen(Key, "DruckRichtung").ToString = "H" Then Call DatenLaden()
            End If
        End With
    End Sub

    ''' <summary>
    ''' Landscape counterpart: the document is rebuilt only when Q is the current orientation.
    ''' </summary>
    Private Sub AZDZPSQ_ValueChanged(sender As Object, e As EventArgs) Handles AZDZPSQ.ValueChanged
        If aktuall Then
            Call Reg.Schreiben(Key, "AZDZPSQ", CInt(AZDZPSQ.Value))
            If Reg.Lesen(Key, "DruckRichtung").ToString = "Q" Then Call DatenLaden()
        End If
    End Sub

    Private Sub AQL_ValueChanged(sender As Object, e As EventArgs) Handles AQL.ValueChanged
        If aktuall Then Call Reg.Schreiben(Key, "AQL", CInt(AQL.Value))
    End Sub

    Private Sub AQR_ValueChanged(sender As Object, e As EventArgs) Handles AQR.ValueChanged
        If aktuall Then Call Reg.Schreiben(Key, "AQR", CInt(AQR.Value))
    End Sub

    Private Sub AQO_ValueChanged(sender As Object, e As EventArgs) Handles AQO.ValueChanged
        If aktuall Then Call Reg.Schreiben(Key, "AQO", CInt(AQO.Value))
    End Sub

    Private Sub AQU_ValueChanged(sender As Object, e As EventArgs) Handles AQU.ValueChanged
        If aktuall Then Call Reg.Schreiben(Key, "AQU", CInt(AQU.Value))
    End Sub

    ''' <summary>
    ''' Writes the same KopfBildPfad entry as the portrait image, so a choice here also moves the
    ''' folder used to find the portrait image.
    ''' </summary>
    Private Sub BildPfad_B_Q_Click(sender As Object, e As EventArgs) Handles BildPfad_B_Q.Click
        Dim PDia As New OpenFileDialog
        With PDia
            .Title = "Kopfbild für Querformat einfügen"
            .InitialDirectory = CStr(Reg.Lesen(Key, "KopfBildPfad"))
            .FileName = CStr(Reg.Lesen(Key, "KopfBildNamen_Q"))
            .Filter = "Kopfdatei (*.gif)|*.gif"
            .FilterIndex = 2
            .RestoreDirectory = True
            If .ShowDialog = DialogResult.OK Then
                Call Reg.Schreiben(Key, "KopfBildPfad", .FileName.Substring(0, InStrRev(.FileName, "\")))
                Call Reg.Schreiben(Key, "KopfBildNamen_Q", .SafeFileName)
                BildPfad_B_Q.Text = .SafeFileName
                If Reg.Lesen(Key, "DruckRichtung").ToString = "Q" Then Call DatenLaden()
            End If
        End With
    End Sub

    ''' <summary>
    ''' Each layout option is stored and triggers a full rebuild through DatenLaden; if rtbDoc holds
    ''' unsaved edits the user is asked first.
    ''' </summary>
    Private Sub mSF_CheckedChanged(sender As Object, e As EventArgs) Handles mSF.CheckedChanged
        If aktuall Then
            Call Reg.Schreiben(Key, "mSF", mSF.Checked)
            Call DatenLaden()
        End If
    End Sub

    Private Sub mS_CheckedChanged(sender As Object, e As EventArgs) Handles mS.CheckedChanged
        If aktuall Then
            Call Reg.Schreiben(Key, "mS", mS.Checked)
            Call DatenLaden()
        End If
    End Sub

    Private Sub mB_CheckedChanged(sender As Object, e As EventArgs) Handles mB.CheckedChanged
        If aktuall Then
            Call Reg.Schreiben(Key, "mB", mB.Checked)
            Call DatenLaden()
        End If
    End Sub

    ''' <summary>
    ''' mK also gates mS and mB, so OptionenAK runs before the rebuild.
    ''' </summary>
    Private Sub mK_CheckedChanged(sender As Object, e As EventArgs) Handles mK.CheckedChanged
        If aktuall Then
            Call Reg.Schreiben(Key, "mK", mK.Checked)
            Call OptionenAK()
            Call DatenLaden()
        End If
    End Sub


    ''' <summary>
    ''' mnuTsErw stores its state only when aktuall is True, while mnuTsFix stores unconditionally;
    ''' both then call Fu.FensterAnpassen again.
    ''' </summary>
    Private Sub mnuTsErw_Click(sender As Object, e As EventArgs) Handles mnuTsErw.Click
        If aktuall Then
            Call Reg.Schreiben(Key, "TsErw", mnuTsErw.Checked)
            Call Fu.FensterAnpassen(Me, Key, 1, StartCode, Nothing, Nothing, Nothing, Nothing)
        End If
    End Sub

    Private Sub mnuTsFix_Click(sender As Object, e As EventArgs) Handles mnuTsFix.Click
        Call Reg.Schreiben(Key, "TsFix", mnuTsFix.Checked)
        Call Fu.FensterAnpassen(Me, Key, 1, StartCode, Nothing, Nothing, Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Saves to the path last used by open or save-as (EdPfad plus EdNamen): an .rtf extension in
    ''' any case as rich text, any other as plain text without formatting; Modified is cleared so
    ''' the next open or rebuild does not ask to save.
    ''' </summary>
    Private Sub mnuTsSpeichern_Click(sender As Object, e As EventArgs) Handles mnuTsSpeichern.Click
        If mnuTsSpeichern.Enabled Then
            Dim sw As IO.StreamWriter
            Dim datei As String = CStr(Reg.Lesen(Key, "EdPfad")) & CStr(Reg.Lesen(Key, "EdNamen"))
            Select Case IO.Path.GetExtension(datei).ToUpper
                Case ".RTF"
                    rtbDoc.SaveFile(datei, RichTextBoxStreamType.RichText)
                    mnuTsSpeichern.Enabled = True
                Case Else
                    sw = New IO.StreamWriter(datei)
                    sw.Write(rtbDoc.Text)
                    sw.Close()
                    sw = Nothing
            End Select
            rtbDoc.Modified = False
        End If
    End Sub

    Private Sub mnuTsSpeichernAls_Click(sender As Object, e As EventArgs) Handles mnuTsSpeichernAls.Click
        Call DateiSpeichernAls()
    End Sub

    ''' <summary>
    ''' With unsaved changes, Yes only runs save-as and does not open afterwards, No discards the
    ''' changes and opens, and Cancel does nothing.
    ''' </summary>
    Private Sub mnuTsÖffnen_Click(sender As Object, e As EventArgs) Handles mnuTsÖffnen.Click
        If rtbDoc.Modified Then
            Select Case MsgBox("Änderung speichen?", MsgBoxStyle.YesNoCancel Or MsgBoxStyle.Question Or MsgBoxStyle.SystemModal Or MsgBoxStyle.MsgBoxSetForeground, Me.Text)
                Case Is = MsgBoxResult.Yes
                    Call DateiSpeichernAls()
                Case Is = MsgBoxResult.No
                    Call DateiÖffnen()
                Case Is = MsgBoxResult.Abort
                Case Is = MsgBoxResult.Cancel
            End Select
        Else
            Call DateiÖffnen()
        End If
    End Sub

    ''' <summary>
    ''' Printing goes through PrintDocument1, whose BeginPrint and PrintPage handlers below set the
    ''' margins and split the text into pages.
    ''' </summary>
    Private Sub mnuTsDrucken_Click(sender As Object, e As EventArgs) Handles mnuTsDrucken.Click
        PrintDialog1.Document = PrintDocument1
        If PrintDialog1.ShowDialog() = DialogResult.OK Then
            PrintDocument1.Print()
        End If
    End Sub

    ''' <summary>
    ''' The form is hidden while the modal preview is open and shown again when it closes.
    ''' </summary>
    Private Sub mnuTsDruckenVor_Click(sender As Object, e As EventArgs) Handles mnuTsDruckenVor.Click
        Me.Visible = False
        PrintPreviewDialog1.Document = PrintDocument1
        PrintPreviewDialog1.ShowDialog()
        Me.Visible = True
    End Sub

    ''' <summary>
    ''' The two orientation items act as a pair of which only one is checked; the choice is stored
    ''' as H or Q and the document rebuilt with that orientation's line count, width and header
    ''' image.
    ''' </summary>
    Private Sub mnuTsDruckenHoch_Click(sender As Object, e As EventArgs) Handles mnuTsDruckenHoch.Click
        If aktuall Then
            mnuTsDruckenHoch.Checked = True
            mnuTsDruckenQuer.Checked = False
            Call Reg.Schreiben(Key, "DruckRichtung", "H")
            Call DatenLaden()
        End If
    End Sub

    Private Sub mnuTsDruckenQuer_Click(sender As Object, e As EventArgs) Handles mnuTsDruckenQuer.Click
        If aktuall Then
            mnuTsDruckenHoch.Checked = False
            mnuTsDruckenQuer.Checked = True
            Call Reg.Schreiben(Key, "DruckRichtung", "Q")
            Call DatenLaden()
        End If
    End Sub

    Private Sub mnuTsMin_Click(sender As Object, e As EventArgs) Handles mnuTsMin.Click
        ' aktuall is cleared around minimizing so the Resize handler does not store the minimized
        ' size.
        aktuall = False : Me.WindowState = FormWindowState.Minimized : aktuall = True
    End Sub

    Private Sub mnuTsHilf_Click(sender As Object, e As EventArgs) Handles mnuTsHilf.Click
        Dim helpfile As String = "pm_editor.html"
        Call Fu.HilfeDateiStart(helpfile)
    End Sub

    Private Sub mnuTsAus_Click(sender As Object, e As EventArgs) Handles mnuTsAus.Click
        Me.Close()
    End Sub


#End Region

    ''' <summary>
    ''' Sums the flag values of the selection font's styles, Bold 1, Italic 2, Underline 4,
    ''' Strikeout 8; italic and strikeout, for example, give 10. Every caller checks SelectionFont
    ''' for Nothing first.
    ''' </summary>
    Private Function CmStyleErmittelen(currentFont As Font) As Short
        Dim asy As Short
        If rtbDoc.SelectionFont.Bold Then asy += 1
        If rtbDoc.SelectionFont.Italic Then asy += 2
        If rtbDoc.SelectionFont.Underline Then asy += 4
        If rtbDoc.SelectionFont.Strikeout Then asy += 8
        Return asy
    End Function

    ''' <summary>
    ''' Opens an .rtf file as rich text or any other file as plain text, then remembers folder, name
    ''' and filter index for the next dialog, clears Modified, shows the path in the title and
    ''' enables plain saving; a canceled dialog changes nothing.
    ''' </summary>
    Private Sub DateiÖffnen()
        Dim ODia As New OpenFileDialog
        Dim sr As IO.StreamReader
        Dim spfad As String

        With ODia
            .Title = "Öffne Datei RFT oder TXT"
            .DefaultExt = "rtf"
            .Filter = "Rich-Datei|*.rtf|Text-Datei|*.txt"
            .FilterIndex = CInt(Reg.Lesen(Key, "FilterIndex"))
            .InitialDirectory = CStr(Reg.Lesen(Key, "EdPfad"))
            .FileName = CStr(Reg.Lesen(Key, "EdNamen"))

            If .ShowDialog = DialogResult.Cancel Then
            Else
                spfad = IO.Path.GetExtension(.FileName).ToUpper
                Select Case spfad
                    Case ".RTF"
                        rtbDoc.LoadFile(.FileName, RichTextBoxStreamType.RichText)
                        mnuTsSpeichern.Enabled = True
                    Case Else
                        sr = New IO.StreamReader(.FileName)
                        rtbDoc.Text = sr.ReadToEnd
                        sr.Close()
                        sr = Nothing
                End Select

                rtbDoc.SelectionStart = 0
                rtbDoc.SelectionLength = 0
                mnuTsSpeichern.Enabled = True
                Call Reg.Schreiben(Key, "EdPfad", .FileName.Substring(0, InStrRev(.FileName, "\")))
                Call Reg.Schreiben(Key, "EdNamen", .SafeFileName)
                Call Reg.Schreiben(Key, "FilterIndex", .FilterIndex)
                rtbDoc.Modified = False
                Me.Text = Sp.Ed(0) & "  -  " & .FileName
                rtbDoc.Visible = True
            End If
        End With
    End Sub

    ''' <summary>
    ''' Mirrors DateiÖffnen for writing: the chosen extension decides rich or plain text, and the
    ''' dialog's path becomes the target of the plain save command.
    ''' </summary>
    Private Sub DateiSpeichernAls()
        Dim SDia As New SaveFileDialog
        Dim sw As IO.StreamWriter
        Dim spfad As String

        With SDia
            .Title = "Sichere Datei als RFT oder TXT"
            .DefaultExt = "rtf"
            .Filter = "Rich-Datei|*.rtf|Text-Datei|*.txt"
            .FilterIndex = CInt(Reg.Lesen(Key, "FilterIndex"))
            .InitialDirectory = CStr(Reg.Lesen(Key, "EdPfad"))
            .FileName = CStr(Reg.Lesen(Key, "EdNamen"))
            If .ShowDialog() = DialogResult.Cancel Then
            Else
                spfad = IO.Path.GetExtension(.FileName).ToUpper
                Select Case spfad
                    Case ".RTF"
                        rtbDoc.SaveFile(.FileName, RichTextBoxStreamType.RichText)
                        mnuTsSpeichern.Enabled = True
                    Case Else
                        sw = New IO.StreamWriter(.FileName)
                        sw.Write(rtbDoc.Text)
                        sw.Close()
                        sw = Nothing
                End Select

                rtbDoc.SelectionStart = 0
                rtbDoc.SelectionLength = 0
                mnuTsSpeichern.Enabled = True
                Call Reg.Schreiben(Key, "EdPfad", .FileName.Substring(0, InStrRev(.FileName, "\")))
                ' The name is everything after the last backslash: for C:\Listen\a.rtf InStrRev
                ' gives 10 and Substring(10) is a.rtf.
                Call Reg.Schreiben(Key, "EdNamen", .FileName.Substring(InStrRev(.FileName, "\")))
                Call Reg.Schreiben(Key, "FilterIndex", .FilterIndex)
                rtbDoc.Modified = False
                Me.Text = Sp.Ed(0) & "  -  " & .FileName

            End If
        End With
    End Sub

    ''' <summary>
    ''' Rebuilds the view from the list file named in Liste and the RTF header named in Kopf.
    ''' Without mSF it shows the list, with the header in front when mK is set; with mSF it also
    ''' breaks pages after the line count of the current orientation, repeats the header at each
    ''' page start and replaces each ***Seite*** marker. Both names must be non-empty, otherwise the
    ''' layout options are disabled.
    ''' </summary>
    Private Sub DatenLaden()
        Dim pfadbr, start, zzs, zamseit, zsp As Integer
        Dim dateiname, kopfdatei, kopfbild, altrtf, neurtf As String
        Dim ed As Double
        Dim format As DataFormats.Format
        Dim bilddatei As Image
        Dim akt As Boolean
        Dim zdzps As Short

        dateiname = CStr(Reg.Lesen(Key, "Liste"))
        kopfdatei = CStr(Reg.Lesen(Key, "Kopf"))
        kopfbild = ""

        ' Example: a portrait text width of 210 − 25 − 10 = 175 mm times 3.937 gives 688.98,
        ' stored as 689 hundredths of an inch.
        ed = 3.937007874015748      ' Umrechnung mm in 1/100 Zoll

        aktuall = False
        If Not dateiname = "" And Not kopfdatei = "" Then
            Try
                ' Unsaved edits are offered for saving; only No goes on to rebuild, so Yes saves
                ' and keeps the current text, and Cancel keeps it unsaved.
                If rtbDoc.Modified Then
                    Select Case MsgBox("Änderung speichen?", MsgBoxStyle.YesNoCancel Or MsgBoxStyle.Question Or MsgBoxStyle.SystemModal Or MsgBoxStyle.MsgBoxSetForeground, Me.Text)
                        Case Is = MsgBoxResult.Yes
                            Call DateiSpeichernAls()
                            akt = False
                        Case Is = MsgBoxResult.No
                            akt = True
                        Case MsgBoxResult.Cancel, MsgBoxResult.Abort
                            akt = False
                    End Select
                Else
                    akt = True
                End If

                If akt Then
                    rtbDoc.Visible = False
                    ' The orientation picks the line count per page, the paper orientation, the
                    ' header image and the text width, which is the paper width of 210 mm
                    ' (portrait) or 297 mm (landscape) minus both side margins. Any other value
                    ' leaves zdzps at 0 and kopfbild empty.
                    Select Case Reg.Lesen(Key, "DruckRichtung").ToString
                        Case "H"
                            zdzps = CShort(AZDZPSH.Value)
                            PrintDocument1.DefaultPageSettings.Landscape = False
                            kopfbild = CStr(Reg.Lesen(Key, "KopfBildPfad")) & CStr(Reg.Lesen(Key, "KopfBildNamen_H"))
                            rtbDoc.RightMargin = CInt(CDbl(210 - AHL.Value - AHR.Value) * ed)
                        Case "Q"
                            zdzps = CShort(AZDZPSQ.Value)
                            PrintDocument1.DefaultPageSettings.Landscape = True
                            kopfbild = CStr(Reg.Lesen(Key, "KopfBildPfad")) & CStr(Reg.Lesen(Key, "KopfBildNamen_Q"))
                            rtbDoc.RightMargin = CInt(CDbl(297 - AQL.Value - AQR.Value) * ed)
                    End Select

                    ' Without page formatting the header's RTF loses its last 8 characters, the
                    ' list is appended and the text closed with }, after which the text from the
                    ' first ***Seite*** through the next line feed is cut; a missing marker or
                    ' line feed throws inside the inner Try and leaves the text as it is.
                    If Not mSF.Checked Then
                        ' keine Formatierung erwünscht
                        rtbDoc.Clear()

                        ' The list file is read as raw text and spliced into the RTF, so each CRLF
                        ' becomes a \par paragraph mark while the rest of its text enters the RTF
                        ' unchanged.
                        If mK.Checked Then
                            ' Schriftkopf erwünscht
                            rtbDoc.LoadFile(kopfdatei, RichTextBoxStreamType.RichText)
                            ' Die Liste einlesen
                            altrtf = IO.File.ReadAllText(dateiname)
                            ' Neue Daten zeileweise vorbereiten
                            neurtf = altrtf.Replace(vbCrLf, "\par ")
                            ' Schriftkopf und Daten  zusamensetzen
                            rtbDoc.Rtf = rtbDoc.Rtf.Substring(0, rtbDoc.Rtf.Length - 8) & neurtf & "}"
                            ' Anhängselmarkierung Text löschen
                            pfadbr = 0 : Try : pfadbr = rtbDoc.Text.IndexOf("***Seite***", pfadbr) : rtbDoc.SelectionStart = pfadbr : pfadbr = rtbDoc.Text.IndexOf(ChrW(10), pfadbr) : rtbDoc.SelectionLength = pfadbr - rtbDoc.SelectionStart + 1 : If pfadbr > 0 Then rtbDoc.Cut()
                            Catch ex As Exception
                            End Try
                        Else
                            ' nur die Liste ohne Schriftkopf anzeigen
                            rtbDoc.Text = IO.File.ReadAllText(dateiname)
                        End If
                    Else
                        ' Formatierung erwünscht
                        rtbDoc.Clear()

                        ' With page formatting and a header, the header is loaded, given the image
                        ' at its start when mB is set, and then cut to the clipboard so it can be
                        ' pasted again at each page start; the RTF of the emptied document is then
                        ' joined with the list as in the unformatted case.
                        If mK.Checked Then
                            ' Schriftkopf erwünscht
                            rtbDoc.LoadFile(kopfdatei, RichTextBoxStreamType.RichText)
                            If mB.Checked Then
                                ' erster Seite Kopfbild erwünscht
                                rtbDoc.SelectionStart = 0
                                ' The header image is pasted at position 0 through the clipboard
                                ' and disposed; the cut that follows replaces it on the clipboard.
                                bilddatei = Image.FromFile(kopfbild)
                                Clipboard.SetDataObject(bilddatei)
                                format = DataFormats.GetFormat(DataFormats.Bitmap)
                                If rtbDoc.CanPaste(format) Then rtbDoc.Paste(format)
                                bilddatei.Dispose()
                            End If
                            rtbDoc.SelectAll()
                            rtbDoc.Cut()

                            ' DIE LISTE EINLESEN und Zeilenende
                            altrtf = IO.File.ReadAllText(dateiname)
                            ' Neue Daten zeileweise vorbereiten
                            neurtf = altrtf.Replace(vbCrLf, "\par ")
                            ' Schriftkopf ( Text) und Daten  zusamensetzen
                            rtbDoc.Rtf = rtbDoc.Rtf.Substring(0, rtbDoc.Rtf.Length - 8) & neurtf & "}"

                        Else
                            ' kein Schriftkopf erwünscht
                            ' nur Liste einlesen
                            rtbDoc.Text = IO.File.ReadAllText(dateiname)
                        End If

                        ' Formatierung starten
                        neurtf = rtbDoc.Rtf
                        ' zzs counts \par marks on the current page, zamseit the pages, and start
                        ' is the search position in the RTF string.
                        start = 0 : zzs = 0 : zamseit = 1

                        ' Seitenumbrüche einfügen
                        While neurtf.Length > start
                            ' Textabschnitt  suchen
                            start = neurtf.IndexOf("\par", start)

                            ' Example with zdzps 60: the first 60 marks are only counted; the 61st
                            ' is found with zzs equal to 60, its four characters \par are replaced
                            ' by \page followed by a space, start moves past those 6 characters,
                            ' and zzs restarts at 1.
                            If start <> -1 Then
                                ' Textabschnitt  wurde gefunden
                                ' Seitenumbruch einfügen
                                If zzs = zdzps Then
                                    ' Zeilenzahl Seitengröße erreicht -> Seitenumbruch einfügen
                                    zamseit += 1
                                    altrtf = neurtf.Substring(0, start)
                                    neurtf = neurtf.Substring(start + 4)
                                    neurtf = altrtf & "\page " & neurtf
                                    start += 5
                                    zzs = 0
                                End If
                                start += 1
                                zzs += 1
                            Else
                                ' Ende der Textabschnitte erreicht -> Durchlauf  beenden
                                Exit While
                            End If
                        End While

                        ' The paged RTF replaces the content; then the clipboard content, which is
                        ' the header cut earlier when mK is set, is pasted at the start of the
                        ' first page.
                        rtbDoc.Clear()
                        rtbDoc.Rtf = neurtf
                        rtbDoc.SelectionStart = 0
                        rtbDoc.Paste()

                        ' In the plain text each \page shows as a form feed, ChrW(12); the
                        ' clipboard content is pasted right after each one, and the search
                        ' continues two characters further on.
                        While rtbDoc.Rtf.Length > start
                            ' Textabschnitt  suchen
                            start = rtbDoc.Text.IndexOf(ChrW(12), start + 2)
                            ' Textabschnitt  wurde gefunden
                            If start <> -1 Then
                                ' Clipboard am Seitenanfang einfügen
                                rtbDoc.SelectionStart = start + 1
                                rtbDoc.Paste()
                            Else
                                ' Ende der Textabschnitte erreicht -> Durchlauf  beenden
                                Exit While
                            End If
                        End While

                        ' Clearing the clipboard removes the header copy once all pages have it.
                        Clipboard.Clear()

                        ' Seitenbeschriftung einfügen
                        zsp = 1 : start = 0 : neurtf = rtbDoc.Rtf
                        ' Markers are numbered in the order they occur in the RTF: with zamseit 3
                        ' the second becomes Seite 2 von 3. Without mS the marker is removed
                        ' together with the nine characters that follow it.
                        While neurtf.Length > start
                            ' Textabschnitt  suchen
                            start = neurtf.IndexOf("***Seite***", start)

                            If start <> -1 Then
                                ' Textabschnitt  wurde gefunden
                                ' Seitenbeschriftung einfügen
                                altrtf = neurtf.Substring(0, start)
                                neurtf = neurtf.Substring(start + 11)
                                If mS.Checked Then
                                    neurtf = altrtf & "Seite " & zsp.ToString & " von " & zamseit.ToString & neurtf
                                Else
                                    start = 0
                                    start = neurtf.IndexOf("\par", start)
                                    neurtf = altrtf & neurtf.Substring(9)
                                End If
                                ' With mS the inserted label is at least 13 characters long, so
                                ' searching on from 12 past the marker position cannot find the
                                ' same marker again.
                                start += 12
                                zsp += 1
                            Else
                                ' Ende der Textabschnitte erreicht -> Durchlauf  beenden
                                Exit While
                            End If
                        End While

                        rtbDoc.Clear()
                        rtbDoc.Rtf = neurtf

                    End If

                    ' The rebuilt content counts as unmodified, so it is not offered for saving.
                    rtbDoc.Modified = False
                End If
                rtbDoc.Visible = True

            Catch ex As Exception
                ' A failure while reading or pasting shows the message and leaves rtbDoc visible
                ' with whatever content it had reached.
                rtbDoc.Visible = True
                MsgBox("Fehler beim einlesen der Datei!" & vbCrLf & vbCrLf & ex.Message, (64 + 64 + 4096 + 65536), Sp.Ues(0) & Definitionen.Programm.Überschrift)
            End Try

        Else
            ' Without both a list and a header file, the layout options and orientation items are
            ' disabled.
            Call AnzeigeDeAktivieren()
        End If
        ' aktuall is restored on every path, since exceptions inside the rebuild are caught above.
        aktuall = True

    End Sub

    ''' <summary>
    ''' mS and mB only apply with a header, so their enabled state follows mK.
    ''' </summary>
    Private Sub OptionenAK()
        If mK.Checked Then
            mS.Enabled = True
            mB.Enabled = True
        Else
            mS.Enabled = False
            mB.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Nothing in this form enables mSF, mK or the orientation items again once they are disabled
    ''' here.
    ''' </summary>
    Private Sub AnzeigeDeAktivieren()
        mSF.Enabled = False
        mK.Enabled = False
        mS.Enabled = False
        mB.Enabled = False
        mnuTsDruckenHoch.Enabled = False
        mnuTsDruckenQuer.Enabled = False
    End Sub

    ''' <summary>
    ''' Margins are converted from the stored millimetres to hundredths of an inch: a 25 mm left
    ''' margin becomes 98. checkPrint restarts at 0 so each print job begins at the first character.
    ''' </summary>
    Private Sub PrintDocument1_BeginPrint(sender As Object, e As System.Drawing.Printing.PrintEventArgs) Handles PrintDocument1.BeginPrint
        Dim dsr As Printing.Margins = New Printing.Margins : Dim mmzuinchen As Double
        mmzuinchen = 3.937007874015748
        Select Case Reg.Lesen(Key, "DruckRichtung").ToString
            Case "H"
                dsr.Left = CInt(CDbl(AHL.Value) * mmzuinchen)
                dsr.Right = CInt(CDbl(AHR.Value) * mmzuinchen)
                dsr.Top = CInt(CDbl(AHO.Value) * mmzuinchen)
                dsr.Bottom = CInt(CDbl(AHU.Value) * mmzuinchen)
                PrintDocument1.DefaultPageSettings.Landscape = False
            Case "Q"
                dsr.Left = CInt(CDbl(AQL.Value) * mmzuinchen)
                dsr.Right = CInt(CDbl(AQR.Value) * mmzuinchen)
                dsr.Top = CInt(CDbl(AQO.Value) * mmzuinchen)
                dsr.Bottom = CInt(CDbl(AQU.Value) * mmzuinchen)
                PrintDocument1.DefaultPageSettings.Landscape = True
        End Select
        PrintDocument1.DefaultPageSettings.Margins = dsr
        checkPrint = 0
    End Sub

    ''' <summary>
    ''' Each page prints from checkPrint onward, and the returned position becomes the start of the
    ''' next page; a further page is requested only while that position is below TextLength.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(sender As Object, e As Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        ' Print the content of RichTextBox. Store the last character printed.
        checkPrint = rtbDoc.Print(checkPrint, rtbDoc.TextLength, e)
        ' Check for more pages
        If checkPrint < rtbDoc.TextLength Then
            e.HasMorePages = True
        Else
            e.HasMorePages = False
        End If
    End Sub

    Private Sub rtbDoc_HelpRequested(sender As Object, hlpevent As HelpEventArgs) Handles rtbDoc.HelpRequested

    End Sub

    ''' <summary>
    ''' Once aktuall is set, any text change disables the layout options, so no rebuild through
    ''' those controls can follow an edit; DatenLaden clears aktuall to keep its own changes from
    ''' triggering this.
    ''' </summary>
    Private Sub rtbDoc_TextChanged(sender As Object, e As EventArgs) Handles rtbDoc.TextChanged
        If aktuall Then Call AnzeigeDeAktivieren()
    End Sub

    ''' <summary>
    ''' Mouse movement over the toolbar, both splitter panels, the exit item and the text box all go
    ''' to Fu.FormVordergrund with this form.
    ''' </summary>
    Private Sub FormVordergrund(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuTS.MouseMove, SC1.Panel1.MouseMove, SC1.Panel2.MouseMove, mnuTsAus.MouseMove, rtbDoc.MouseMove
        Call Fu.FormVordergrund(Me)
    End Sub

End Class
