''' <summary>
''' Emulates a command tablet on screen. It reads menu files (*.mnu) from the template folder and
''' shows the matching picture on B. It maps the mouse position to a grid cell, a region and a
''' button command, and sends that command to the CAD application on click. All state sits in the
''' shared Menü structure, in this order: DatenEinlesen fills Menü.Datei, GewähltesMenuAnzeigen
''' picks Menü.aktiv by the stored name and loads the image, DatenAktuallisieren turns the stored
''' grid fractions into pixels, B_MouseMove resolves the button under the cursor, and B_Paint and
''' B_MouseClick use that result. The flag aktuall blocks most event handlers while the code changes
''' controls itself, and methods that touch controls clear it and restore it afterwards. TaEm_Load
''' restores options and enables aktuall; TaEm_Shown then reads the files and computes the geometry
''' that the mouse and paint handlers rely on.
''' </summary>
Public Class TaEm

    ' Formkennung für Reg-Eintrag und Forms Hashcode (Name des Formes)
    Public Const Key As String = "TaEm"
    ' Aktuallisierungen laufen
    Public aktuall As Boolean = False
    ' Programmspezifische Variablen
    Structure M1
        ''' <summary>
        ''' One entry per *.mnu file, in the order DatenEinlesen received them; rows of mnuListe and
        ''' items of mnuTSVorlageListe are added in that same order, so a list index is also an
        ''' index into this array.
        ''' </summary>
        Dim Datei() As M2       ' alle Menüdaten
        ''' <summary>
        ''' Set to the file count inside the per-file read loop and used by DatenEinlesen to pull
        ''' aktiv back into range after files were removed.
        ''' </summary>
        Dim Anzahl As Short     ' Anzahl der eingelesenen Datein
        ''' <summary>
        ''' Index into Datei of the menu on screen; GewähltesMenuAnzeigen sets it by matching the
        ''' name stored under MENUNamen, and the geometry, hit test and paint steps all read
        ''' Datei(aktiv).
        ''' </summary>
        Dim aktiv As Short      ' Datei ,die im Menü Angezeigt werden solll
        ''' <summary>
        ''' Pixel size of B captured by DatenAktuallisieren; stored grid fractions are multiplied by
        ''' these, and mode 1 clicks divide the mouse position by them.
        ''' </summary>
        Dim W As Single
        Dim H As Single
        ''' <summary>
        ''' Display mode 0 to 3, persisted as "Tooltip": 0 shows the description and runs commands
        ''' on click, 1 lets clicks place the grid corners, 2 runs commands without a tooltip, 3
        ''' shows full details and opens TE_PMENU popups only on click.
        ''' </summary>
        Dim ToolTipWahl As Short
        Dim BildMarkierungEin As Boolean
        ''' <summary>
        ''' Rx1/Ry1 are the pixel offset of the grid's top-left corner, while Rx2/Ry2 hold its total
        ''' width and height, not its far corner; DatenAktuallisieren has a worked example.
        ''' </summary>
        Dim Rx1 As Single
        Dim Rx2 As Single
        Dim Ry1 As Single
        Dim Ry2 As Single
        ''' <summary>
        ''' Highlight rectangle of the button under the cursor as x, y, width and height, computed
        ''' by B_MouseMove and zeroed by DatenAktuallisieren.
        ''' </summary>
        Dim Bx1 As Single
        Dim Bx2 As Single
        Dim By1 As Single
        Dim By2 As Single
        ''' <summary>
        ''' Pixel size of one grid cell: grid width divided by Datei(aktiv).Spalten, grid height
        ''' divided by Zeilen.
        ''' </summary>
        Dim SpaltenAbstand As Single
        Dim ZeilenAbstand As Single
        ''' <summary>
        ''' 1-based grid cell under the cursor, or -1 when the cursor is left of or above the grid
        ''' or past its last column or row.
        ''' </summary>
        Dim AktiveSpalte As Short
        Dim AktiveZeile As Short
        ''' <summary>
        ''' Copy of the first region whose cell range contains the active cell; only meaningful
        ''' while BereichGefunden is True.
        ''' </summary>
        Dim AktiverBereich As M3
        ''' <summary>
        ''' Button under the cursor; reset to an empty structure on each mouse move, so its Code is
        ''' Nothing when no region or button matches.
        ''' </summary>
        Dim AktiverBefehle As M4
        Dim BereichGefunden As Boolean
        ''' <summary>
        ''' Last mouse position in B's pixel coordinates, kept for clicks in mode 1 and for placing
        ''' the TE_PMENU popup.
        ''' </summary>
        Dim eX As Short
        Dim eY As Short
    End Structure
    Public Menü As M1
    ''' <summary>
    ''' One menu file with its whole-image grid, its regions and the paths of its three sibling
    ''' files.
    ''' </summary>
    Structure M2
        ''' <summary>
        ''' Regions parsed from the third and later file sections, in file order, which is also the
        ''' order the hit test tries them in.
        ''' </summary>
        Dim Bereich() As M3
        ''' <summary>
        ''' Number of file sections minus the description and header sections, never below zero.
        ''' </summary>
        Dim BereichAnzahl As Short
        ''' <summary>
        ''' Size of the whole grid in cells, from fields 1 and 2 of the header line;
        ''' DatenAktuallisieren divides the grid's pixel size by these.
        ''' </summary>
        Dim Spalten As Short
        Dim Zeilen As Short
        Dim BereichsNamen As String
        Dim Beschreibung As String
        ''' <summary>
        ''' File name without folder and extension; it is the value stored under MENUNamen to
        ''' remember which menu was selected.
        ''' </summary>
        Dim Namen As String
        ''' <summary>
        ''' Built as template folder plus Namen plus .mnu, .wmf or .dwg with no separator added, so
        ''' the "Vorlagen" path setting has to end with a backslash.
        ''' </summary>
        Dim TextPfad As String
        Dim BildPfad As String
        Dim DwgPfad As String
        ''' <summary>
        ''' Grid corners as fractions of B's width and height, from fields 3 to 6 of the header
        ''' line. Mode 1 clicks change them and DatenSchreiben writes them back, so the grid scales
        ''' with the form.
        ''' </summary>
        Dim xF1 As Single
        Dim yF1 As Single
        Dim xF2 As Single
        Dim yF2 As Single
        ''' <summary>
        ''' Empty after a successful read; otherwise the description of the step being parsed plus
        ''' the exception message, shown as a red tooltip in mnuListe.
        ''' </summary>
        Dim Fehler As String
        ''' <summary>
        ''' Holds the last syntax note produced while reading command lines; a later well-formed
        ''' one-field line resets it to empty.
        ''' </summary>
        Dim Hinweis As String
    End Structure
    ''' <summary>
    ''' A rectangle of grid cells Xl..Xr by Yo..Yu, 1-based and inclusive, divided into S by Z
    ''' buttons; DatenEinlesen reads the header fields in the order name, S, Z, Xl, Yo, Xr, Yu.
    ''' </summary>
    Structure M3   ' Format: xl;xr;yo;yu;S;Z;Namen;Befehlszeilen
        Dim Xl As Short         ' breite
        Dim Xr As Short
        Dim Yo As Short         ' höhe
        Dim Yu As Short
        Dim S As Short          ' Spalten
        Dim Z As Short          ' Zeilen
        Dim Namen As String
        ''' <summary>
        ''' Buttons in row-major order: button column c and row r sit at index c + r * S, matching
        ''' both the hit test and the frame loop in B_Paint.
        ''' </summary>
        Dim Befehle() As M4     ' komma getrennter befehl
        ''' <summary>
        ''' True when the region name began with "#"; only such regions have their buttons checked
        ''' against the current CAD settings in B_Paint.
        ''' </summary>
        Dim markierenprüfen As Boolean
    End Structure
    Structure M4   ' Format:   code;beschreibung;[Hinweis]
        ''' <summary>
        ''' Command text with its trailing ";" and without a leading "#"; empty for lines that carry
        ''' no usable command.
        ''' </summary>
        Dim Code As String
        Dim Bem As String
        ''' <summary>
        ''' Raw line as read, kept because PMENU needs every tab-separated field, not only the first
        ''' two.
        ''' </summary>
        Dim CodeZeile As String
        ''' <summary>
        ''' True when the code began with "#", which makes B_Paint frame the button while the
        ''' matching CAD setting is active.
        ''' </summary>
        Dim markierenprüfen As Boolean
        ''' <summary>
        ''' Syntax note for this single line, appended to the mode 3 tooltip.
        ''' </summary>
        Dim Hinweis As String
    End Structure

    Public Produktnamen As String

    Public Const StartCode = "P_TE"
    Private Const FensterArt As FormBorderStyle = FormBorderStyle.Sizable

#Region "Fensterdaten und -aktuallisierungen"
    ''' <summary>
    ''' Restores saved options and localized captions before the form is shown. aktuall stays False
    ''' until the end, so the CheckedChanged handlers fired by these assignments do not write the
    ''' values straight back.
    ''' </summary>
    Private Sub TaEm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If Programm.ProgArtWahl = 4 Then
            Icon = My.Resources.TE_16x16
        Else
            Select Case Programm.LizenzArtNr
                Case 14, 15, 16 ' TE_PRO
                    Icon = My.Resources.TE_16x16
            End Select
        End If
        aktuall = False

        ' Defaults for each setting this form reads under Key, so the Reg.Lesen calls here and in
        ' the handlers below have a value on first run.
        Reg.Vorgabe(Key, "BildmarkierungEin", True)
        Reg.Vorgabe(Key, "Tooltip", 0)
        Reg.Vorgabe(Key, "HG", 255)
        Reg.Vorgabe(Key, "T", 0)
        Reg.Vorgabe(Key, "L", 0)
        Reg.Vorgabe(Key, "Wmin", 550)
        Reg.Vorgabe(Key, "Wmax", 900)
        Reg.Vorgabe(Key, "Hmin", 650)
        Reg.Vorgabe(Key, "Hmax", 650)
        Reg.Vorgabe(Key, "TsErw", True)
        Reg.Vorgabe(Key, "TsFix", False)
        Reg.Vorgabe(Key, "MENUNamen", "")

        mnuTsErw.Checked = Reg.Lesen(Key, "TsErw")
        mnuTsFix.Checked = Reg.Lesen(Key, "TsFix")

        Text = Sp.Te(0) & Programm.Überschrift
        BildmarkierungEin.Text = Sp.Te(6)
        TooltipWahl2.Text = Sp.Te(8)
        TooltipWahl0.Text = Sp.Te(10)
        TooltipWahl3.Text = Sp.Te(12)
        TooltipWahl1.Text = Sp.Te(14)
        HinterGrundFarbeT.Text = Sp.Te(16)
        Visible = False

        ' The global "mTT" setting decides whether the control box and all tooltips are active.
        If Reg.Lesen("Einstellungen", "mTT") Then
            ControlBox = True
            TT.Active = True
            mnuTsErw.ToolTipText = Sp.Alle(25)
            mnuTsFix.ToolTipText = Sp.Alle(26)
            mnuTsMin.ToolTipText = Sp.Alle(27)
            mnuTsHilf.ToolTipText = Sp.Alle(28)
            mnuTsAus.ToolTipText = Sp.Alle(29)

            MnuÖffnen.ToolTipText = Sp.Te(1)
            WMFöffnen.ToolTipText = Sp.Te(2)
            DwgÖffnen.ToolTipText = Sp.Te(70)
            mnuLöschen.ToolTipText = Sp.Te(3)
            mnuPfad.ToolTipText = Sp.Te(4)
            mnuDownload.ToolTipText = Sp.OB(0) & vbCrLf & Sp.OB(17)
            mnuHilfe.ToolTipText = Sp.Te(5)

            TTI.SetToolTip(BildmarkierungEin, Sp.Te(7))
            TTI.SetToolTip(TooltipWahl2, Sp.Te(9))
            TTI.SetToolTip(TooltipWahl0, Sp.Te(11))
            TTI.SetToolTip(TooltipWahl3, Sp.Te(13))
            TTI.SetToolTip(TooltipWahl1, Sp.Te(15))
            TTI.SetToolTip(HinterGrundFarbeT, Sp.Te(17))
            TTI.SetToolTip(HinterGrundFarbe, Sp.Te(17))

        Else
            ControlBox = False
            TT.Active = False
        End If

        Stautsanzeige("OK", Color.Black)
        HinterGrundFarbe.Value = Reg.Lesen(Key, "HG")
        HinterGrundFarbeAnpasen()
        ' ToolTipWahl must be set before AnzeigeOptionAK, which checks the matching radio button
        ' from it and persists it again.
        Menü.ToolTipWahl = Reg.Lesen(Key, "Tooltip")
        BildmarkierungEin.Checked = Reg.Lesen(Key, "BildmarkierungEin")
        Menü.BildMarkierungEin = BildmarkierungEin.Checked
        AnzeigeOptionAK()
        mnuListeMenü.Cursor = Cursors.Hand
        mnuTS.Cursor = Cursors.Hand

        Visible = False ' falls minimiert
        ' aktuall is only enabled after FensterAnpassen, so any Move or ResizeEnd it raises is
        ' ignored.
        FensterAnpassen(Me, Key, 4, StartCode, Nothing, Nothing, Nothing, Nothing)
        aktuall = True
    End Sub
    ''' <summary>
    ''' Menu files are read only once the form is shown, and the geometry is then derived from the
    ''' final size of B; the mouse handlers depend on both.
    ''' </summary>
    Private Sub TaEm_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        DatenEinlesen()
        ' DatenEinlesen leaves an empty array when the folder holds no *.mnu file, and only then
        ' is the download offered.
        If Menü.Datei.Length = 0 Then
            If Hinweis(Sp.Te(46) & vbCrLf & Sp.Te(47), vbYesNo + vbQuestion + MsgBoxStyle.MsgBoxSetForeground) = MsgBoxResult.Yes Then
                Reg.Schreiben("OB", "Programm", "TE")
                OnlineBibliothek.ShowDialog()
            End If
        End If
        ' With no menus, the Datei(aktiv) access fails and DatenAktuallisieren's own Try leaves
        ' the geometry unchanged.
        DatenAktuallisieren()
    End Sub
    Private Sub TaEm_Move(sender As Object, e As EventArgs) Handles Me.Move
        ' Position is saved only after loading, so layout applied in TaEm_Load does not overwrite
        ' the stored position.
        If aktuall Then FormMove(Me)
    End Sub
    Private Sub TaEm_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        aktuall = False ' Mono's DataGridView clears its selection while disposed: mnuListe_SelectedIndexChanged must not run then
        mnuEditor.Close()
        StarteBefehl(StartCode, "*L", "")
    End Sub
    Private Sub TaEm_ResizeBegin(sender As Object, e As EventArgs) Handles Me.ResizeBegin
    End Sub
    ''' <summary>
    ''' Grid pixel geometry depends on B's size, so it is recomputed after every resize or splitter
    ''' move, once the new layout has been saved.
    ''' </summary>
    Private Sub TaEm_ResizeEnd(sender As Object, e As EventArgs) Handles Me.ResizeEnd
        If aktuall Then
            resizeUndSplitterSichern(Me, Key)
            DatenAktuallisieren()
        End If
    End Sub
    Private Sub SC1_SplitterMoved(sender As Object, e As SplitterEventArgs) Handles SC1.SplitterMoved
        If aktuall Then
            resizeUndSplitterSichern(Me, Key)
            DatenAktuallisieren()
        End If
    End Sub
    Private Sub TaEm_HelpButtonClicked(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.HelpButtonClicked
        HilfeDateiStart("tablett-emulator_beschreibung.html")
    End Sub
#End Region

#Region "Tablett-Emulator"
    ''' <summary>
    ''' What a click does depends on ToolTipWahl. Modes 0, 2 and 3 act only on the left button and
    ''' only when LizenzArtNr is above zero; otherwise a notice is shown.
    ''' </summary>
    Private Sub B_MouseClick(sender As Object, e As MouseEventArgs) Handles B.MouseClick
        Select Case Menü.ToolTipWahl
            Case 0, 2
                Select Case (e.Button)
                    Case MouseButtons.Left
                        Select Case Programm.LizenzArtNr
                            Case > 0
                                ' A Nothing code means the cursor is not over a button (see
                                ' B_MouseMove), so nothing is sent.
                                If Menü.AktiverBefehle.Code IsNot Nothing Then BefehleAufrufen(Menü.AktiverBefehle.Code)
                            Case Else
                                Hinweis(Sp.Fe(6), vbInformation)
                        End Select
                End Select

            Case 3
                Select Case (e.Button)
                    Case MouseButtons.Left
                        Select Case Programm.LizenzArtNr
                            Case > 0
                                ' In mode 3 a TE_PMENU button opens its popup on click, because
                                ' B_Paint does not open it automatically in this mode.
                                Select Case Menü.AktiverBefehle.Code
                                    Case "TE_PMENU;"
                                        PMENU(Menü.AktiverBefehle.CodeZeile)
                                    Case Else
                                        BefehleAufrufen(Menü.AktiverBefehle.Code)
                                End Select
                            Case Else
                                Hinweis(Sp.Fe(6), vbInformation)
                        End Select
                End Select

            ' Grid calibration: left click sets the top-left corner and right click the
            ' bottom-right, both as fractions of B's size taken from the last mouse position; for
            ' example eX = 120 with W = 800 stores 0.15.
            Case 1 ' Bildeditieren
                With Menü.Datei(Menü.aktiv)
                    Select Case e.Button
                        Case MouseButtons.Left
                            .xF1 = Menü.eX / Menü.W
                            .yF1 = Menü.eY / Menü.H
                        Case MouseButtons.Right
                            .xF2 = Menü.eX / Menü.W
                            .yF2 = Menü.eY / Menü.H
                    End Select
                    ' Geometry is recomputed first so the new grid shows at once; then only the
                    ' header line of the file is rewritten.
                    DatenAktuallisieren()
                    DatenSchreiben()
                End With
        End Select
    End Sub
    ''' <summary>
    ''' Hit test run on every mouse move. It finds the grid cell, the region containing it, the
    ''' button within that region and its highlight rectangle, then updates cursor, tooltip and
    ''' status for the current mode and repaints.
    ''' </summary>
    Private Sub B_MouseMove(sender As Object, e As MouseEventArgs) Handles B.MouseMove
        If aktuall Then
            Menü.eX = e.X
            Menü.eY = e.Y

            With Menü
                Dim Spaltenummer As Short = 1 ' Spaltennummer innerhalb des gefundenen Bereichs
                Dim Zeilennummer As Short = 1 ' Zeilennummer innerhalb des gefundenen Bereichs
                Dim BereichsP As String = ""  ' Bereich des gewählten Order im Tooltip and Statusanzeige informationen anzeigen
                .BereichGefunden = False ' markierung.... Aktuellen Bereich in reg voll anzeigen
                Dim ITEi As Short ' schleifenlaufer

                ' suchen in welche spalte der curser zeigt
                .AktiveSpalte = -1 ' Spalte indem die Maus zum jeztigen Zeitpunkt staht, also die Spalte die configuriert werden soll.
                ' The first column boundary right of the cursor gives the 1-based column. Example:
                ' Rx1 = 80, SpaltenAbstand = 20, eX = 125; 45 is not below 0, 20 or 40 but is
                ' below 60, so AktiveSpalte = 3. A hit at ITEi = 0 means left of the grid and
                ' leaves -1.
                For ITEi = 0 To .Datei(.aktiv).Spalten
                    If .eX - .Rx1 < .SpaltenAbstand * ITEi Then
                        If ITEi <> 0 Then .AktiveSpalte = ITEi
                        Exit For
                    End If
                Next
                ' suchen in welche zeile der curser zeigt
                .AktiveZeile = -1 ' Zeile indem die Maus zum jeztigen Zeitpunkt staht, also die Zeile die configuriert werden soll.
                ' Same search for rows, using Ry1 and ZeilenAbstand.
                For ITEi = 0 To .Datei(.aktiv).Zeilen
                    If .eY - .Ry1 < .ZeilenAbstand * ITEi Then
                        If ITEi <> 0 Then .AktiveZeile = ITEi
                        Exit For
                    End If
                Next

                ' suchen in welche bereich der curser zeigt
                .BereichGefunden = False
                .AktiverBefehle = Nothing
                ' Regions are tested in file order and the loop stops at the first one found, so
                ' where regions overlap the earlier one wins.
                For ITEi = 0 To .Datei(.aktiv).BereichAnzahl - 1
                    If .BereichGefunden = True Then Exit For
                    If .AktiveSpalte < .Datei(.aktiv).Bereich(ITEi).Xl Then Continue For
                    If .AktiveSpalte > .Datei(.aktiv).Bereich(ITEi).Xr Then Continue For
                    If .AktiveZeile < .Datei(.aktiv).Bereich(ITEi).Yo Then Continue For
                    If .AktiveZeile > .Datei(.aktiv).Bereich(ITEi).Yu Then Continue For
                    .AktiverBereich = .Datei(.aktiv).Bereich(ITEi)
                    .BereichGefunden = True

                    ' Region size in cells, with inclusive bounds. Spalten and Zeilen become the
                    ' cells per button, rounded to Short; e.g. Xl = 3, Xr = 8, S = 3 gives 6 cells
                    ' and 2 cells per button.
                    Dim BereichsBreite As Short = .AktiverBereich.Xr - .AktiverBereich.Xl + 1
                    Dim BereichsHeight As Short = .AktiverBereich.Yu - .AktiverBereich.Yo + 1
                    Dim Spalten As Short = BereichsBreite / .AktiverBereich.S
                    Dim Zeilen As Short = BereichsHeight / .AktiverBereich.Z

                    ' Bx1
                    Dim mc As Short ' merker
                    Dim i As Short    ' schleifenlaufer
                    ' mc counts 1..Spalten across the region and wraps, so it ends as the cell's
                    ' position inside its button. With 2 cells per button, offset 3 (the fourth
                    ' cell) yields Spaltenummer = 2.
                    mc = 1
                    For i = 0 To BereichsBreite - 1
                        If i = .AktiveSpalte - .AktiverBereich.Xl Then ' rote rahmen
                            Spaltenummer = mc
                            Exit For
                        End If
                        If Spalten = mc Then mc = 0
                        mc = mc + 1
                    Next

                    ' By1
                    mc = 1
                    For i = 0 To BereichsHeight - 1
                        If i = .AktiveZeile - .AktiverBereich.Yo Then
                            Zeilennummer = mc
                            Exit For
                        End If
                        If Zeilen = mc Then mc = 0
                        mc = mc + 1
                    Next

                    ' Stepping back Spaltenummer cells from the 1-based active column gives the
                    ' button's left edge. AktiveSpalte = 6 with Spaltenummer = 2 puts Bx1 at the
                    ' left of cell 5, since the button spans cells 5 and 6.
                    .Bx1 = .Rx1 + (.AktiveSpalte - Spaltenummer) * .SpaltenAbstand ' startpunkt des rechteckes
                    .Bx2 = .SpaltenAbstand * Spalten      ' Bx2

                    .By1 = .Ry1 + (.AktiveZeile - Zeilennummer) * .ZeilenAbstand
                    .By2 = .ZeilenAbstand * Zeilen

                    ' Bereichsbefehle herstellen
                    Dim CSpA As Double = (.AktiveSpalte - .AktiverBereich.Xl) / Spalten 'Aktuele Spalte
                    Dim CZeA As Double = (.AktiveZeile - .AktiverBereich.Yo) / Zeilen   ' Aktuele Zeile
                    ' An index past the end of Befehle, as when a region lists fewer lines than S
                    ' * Z, lands in the Catch and leaves no active command.
                    Try
                        .AktiverBefehle = .AktiverBereich.Befehle(Math.Truncate(CSpA) + (Math.Truncate(CZeA) * .AktiverBereich.S))
                        '!!! Math.Truncate entfernt den nachkomma
                    Catch ex As Exception
                        .AktiverBefehle = Nothing
                    End Try
                Next ' AkTuele Bereich herrausgefunden

                Select Case Menü.ToolTipWahl

                    Case 0 '0- Nur Tooltip mit Erklärung .

                        ' A missing code (Nothing) compares equal to "" here, so only TE_PMENU
                        ' buttons skip this branch; their popup is opened by B_Paint instead of a
                        ' tooltip.
                        If .AktiverBefehle.Code <> "TE_PMENU;" Then
                            If .BereichGefunden Then
                                B.Cursor = Cursors.Hand
                                TT.Active = True
                                TT.ToolTipIcon = ToolTipIcon.None
                                TT.ToolTipTitle = ""
                                TT.SetToolTip(B, .AktiverBefehle.Bem)

                            Else
                                B.Cursor = Cursors.Arrow
                                TT.Active = False
                                Stautsanzeige("", Color.White)
                            End If
                        End If
                    ' Calibration mode: cross cursor and a fixed instruction in both tooltip and
                    ' status.
                    Case 1 ' reine linienzeichnung
                        B.Cursor = Cursors.Cross
                        TT.Active = True
                        Stautsanzeige(Sp.Te(20) & "    " & Sp.Te(18) & "   " & Sp.Te(19), Color.Green)
                        TT.ToolTipIcon = ToolTipIcon.Info
                        TT.ToolTipTitle = Sp.Te(20) & ":"
                        TT.SetToolTip(B, Sp.Te(18) & vbCrLf & Sp.Te(19))

                    Case 2 ' TTi Bereich (nur edi) Tooltip mit Erklärung
                        TT.Active = False
                        Stautsanzeige("", Color.White)
                        If .BereichGefunden Then
                            B.Cursor = Cursors.Hand
                        Else
                            B.Cursor = Cursors.Arrow
                        End If
                    ' Builds a multi-line text with region name, description, code, the cell as
                    ' "column;row" and any syntax note. The same text goes to the tooltip and,
                    ' flattened to one line, to the status bar.
                    Case 3 ' TTi Befehl (edi) Tooltip mit Erklärung
                        B.Cursor = Cursors.Arrow
                        TT.Active = True
                        TT.ToolTipIcon = ToolTipIcon.Info
                        TT.ToolTipTitle = Sp.Te(21)
                        If .BereichGefunden Then
                            BereichsP = BereichsP & .AktiverBereich.Namen
                        Else
                            BereichsP = BereichsP & Sp.Te(22)
                        End If
                        BereichsP = BereichsP & vbCrLf

                        ' A missing command has Bem Nothing, which VB treats as "", so the
                        ' placeholder text is shown.
                        If .AktiverBefehle.Bem = "" Then
                            BereichsP = BereichsP & Sp.Te(23)
                        Else
                            BereichsP = BereichsP & .AktiverBefehle.Bem

                        End If
                        BereichsP = BereichsP & vbCrLf

                        Select Case (.AktiverBefehle.Code)
                            Case ""
                                BereichsP = BereichsP & Sp.Te(24)
                            Case "TE_PMENU;"
                                BereichsP = BereichsP & "Klicken um Menü anzuzeigen"
                            Case Else
                                BereichsP = BereichsP & .AktiverBefehle.Code
                        End Select
                        BereichsP = BereichsP & vbCrLf & vbCrLf & String.Format("{0:N0}", .AktiveSpalte) & String.Format(";{0:N0}", .AktiveZeile) & "    " & Sp.Te(25)
                        If Menü.AktiverBefehle.Hinweis <> "" Then BereichsP = BereichsP & vbCrLf & vbCrLf & Menü.AktiverBefehle.Hinweis

                        TT.SetToolTip(B, BereichsP)
                        Stautsanzeige(BereichsP, Color.Red)

                End Select

                ' Refresh raises B_Paint, which draws the rectangle and popup state computed
                ' above.
                B.Refresh()
            End With
        End If
    End Sub
    ''' <summary>
    ''' Draws the button highlight, opens or closes the TE_PMENU popup and draws the grid in mode 1.
    ''' For regions marked with "#" it frames each button whose CAD setting is currently active.
    ''' </summary>
    Private Sub B_Paint(sender As Object, e As PaintEventArgs) Handles B.Paint
        If aktuall Then
            Dim RPenMark As New Drawing.Pen(Drawing.Color.FromName("MenuHighlight"), 3)
            Dim RPenBefehle As New Drawing.Pen(Drawing.Color.FromName("Darkred"), 4)
            Dim RPenRaster As New Drawing.Pen(Drawing.Color.FromName("green"), 3)

            ' Momentane ObjektFangEinstellungen ermitteln
            Dim Osnap As Integer = CAD.ParameterGet("OSMODE")
            Dim Osnap3D As Integer = CAD.ParameterGet("3DOSMODE")
            Dim aktuelleLayer As String = CAD.ParameterGet("CLAYER")
            Dim OsnapZWert As Integer = CAD.ParameterGet("OSNAPZ")

            Dim OsnapOptionen As Integer = CAD.ParameterGet("OSOPTIONS")

            ' Bildrechteck markieren
            With Menü
                ' The highlight is not drawn in calibration mode.
                If BildmarkierungEin.Checked And (.ToolTipWahl <> 1) Then
                    If .BereichGefunden Then e.Graphics.DrawRectangle(RPenMark, .Bx1, .By1, .Bx2, .By2)
                End If

                ' In modes 0 and 2 the popup follows the cursor whenever it is over a TE_PMENU
                ' button. In every other case, mode 3 included, it is closed on each repaint.
                If Menü.AktiverBefehle.Code = "TE_PMENU;" And (Menü.ToolTipWahl = 0 Or Menü.ToolTipWahl = 2) Then PMENU(Menü.AktiverBefehle.CodeZeile) Else mnuPmenu.Close()

                ' Rasterrechteck zeichnen
                If TooltipWahl1.Checked Then e.Graphics.DrawRectangle(RPenRaster, .Rx1, .Ry1, .Rx2, .Ry2) ' schule

                Dim ITEi As Short ' schleifenlaufer
                Dim MS As Short   ' merk spalte
                Dim MZ As Short   ' merk zeile
                Dim LayerName As String
                Dim Wert As String
                ' CAD.ObjektSuchen is called when BCadObj is Nothing, before any marked button is
                ' examined.
                If BCadObj Is Nothing Then CAD.ObjektSuchen()
                For ITEi = 0 To .Datei(.aktiv).BereichAnzahl - 1 ' maximal anzahl der bereiche durchlaufen
                    ' [Bereich anzeigen]
                    If .Datei(.aktiv).Bereich(ITEi).markierenprüfen Then
                        ' MS and MZ track button column and row in the same row-major order as
                        ' Befehle, so each frame lands on the button its command belongs to.
                        MS = 0   ' merke spalte
                        MZ = 0
                        For i2 = 0 To .Datei(.aktiv).Bereich(ITEi).Befehle.Length - 1   'maximale anzahl der befeln im bereich durchlaufen
                            ' schalter zur anzeige des rahmens deaktivieren
                            Dim Ok As Boolean = False

                            ' Fehler in den Markierungen
                            If .Datei(.aktiv).Bereich(ITEi).Befehle(i2).markierenprüfen Then
                                ' Select Case True takes the first code prefix that matches; codes
                                ' with any other prefix are never framed.
                                Select Case True
                                    Case .Datei(.aktiv).Bereich(ITEi).Befehle(i2).Code.StartsWith("TE_LAYER_EIN")
                                        ' Code form "TE_LAYER_EIN number page;": werte(1) is the
                                        ' layer number, and werte(2) is a page number or "*" for
                                        ' the page stored under LSNr/NZ.
                                        Dim werte As Array = .Datei(.aktiv).Bereich(ITEi).Befehle(i2).Code.TrimEnd(";").Split(" ")
                                        Dim LayerInfo As Layer.LI = Layer.RegLesen(werte(1))

                                        If werte(2).ToString = "*" Then
                                            ' The expected layer name is the number padded left to
                                            ' two digits, then the name from Layer.RegLesen, then
                                            ' the page padded right to two characters; number "5",
                                            ' name "X" and page "3" give "05X30".
                                            LayerName = werte(1).ToString.PadLeft(2, "0") & LayerInfo.Namen & Reg.Lesen("LSNr", "NZ").ToString.PadRight(2, "0")
                                        Else
                                            LayerName = werte(1).ToString.PadLeft(2, "0") & LayerInfo.Namen & werte(2).ToString.PadRight(2, "0") ' eigentliche suche
                                        End If
                                        ' Framed only when that name equals CLAYER exactly.
                                        If aktuelleLayer = LayerName Then Ok = True

                                    Case .Datei(.aktiv).Bereich(ITEi).Befehle(i2).Code.StartsWith("TE_OSNAPZ")
                                        If OsnapZWert = 1 Then Ok = True

                                    Case .Datei(.aktiv).Bereich(ITEi).Befehle(i2).Code.StartsWith("TE_OSOPTIONS")
                                        Wert = .Datei(.aktiv).Bereich(ITEi).Befehle(i2).Code
                                        ' InStrRev returns a 1-based position, so using it as a
                                        ' 0-based Substring start skips the space itself;
                                        ' "TE_OSOPTIONS 2;" yields "2".
                                        Wert = Wert.Substring(InStrRev(Wert, " ")).TrimEnd(";")
                                        ' This setting is framed when its bit is absent, the
                                        ' opposite of the mode checks below.
                                        If BitInBytevorhanden(OsnapOptionen, CInt(Wert)) = False Then Ok = True

                                    Case .Datei(.aktiv).Bereich(ITEi).Befehle(i2).Code.StartsWith("TE_OSNAPM")
                                        Wert = .Datei(.aktiv).Bereich(ITEi).Befehle(i2).Code
                                        Wert = Wert.Substring(InStrRev(Wert, " ")).TrimEnd(";")
                                        ' Framed when the value equals the whole OSMODE value or
                                        ' when its bit is present in it.
                                        If CInt(Wert) = Osnap Then
                                            Ok = True
                                        Else
                                            If BitInBytevorhanden(Osnap, CInt(Wert)) Then Ok = True
                                        End If

                                    Case .Datei(.aktiv).Bereich(ITEi).Befehle(i2).Code.StartsWith("TE_3OSNAPM")
                                        Wert = .Datei(.aktiv).Bereich(ITEi).Befehle(i2).Code
                                        Wert = Wert.Substring(InStrRev(Wert, " ")).TrimEnd(";")
                                        If CInt(Wert) = Osnap3D Then
                                            Ok = True
                                        Else
                                            If BitInBytevorhanden(Osnap3D, CInt(Wert)) Then Ok = True
                                        End If
                                End Select
                            End If

                            ' Wraps to the next row once S buttons have been counted, before the
                            ' frame is computed, so MS stays within 0..S-1 here.
                            If MS = .Datei(.aktiv).Bereich(ITEi).S Then ' einen neue zeile
                                MS = 0
                                MZ = MZ + 1
                            End If
                            If Ok Then ' wen ok "true" dann rechteck zeichnen
                                Dim Spalten As Short = (.Datei(.aktiv).Bereich(ITEi).Xr - .Datei(.aktiv).Bereich(ITEi).Xl + 1) / .Datei(.aktiv).Bereich(ITEi).S
                                Dim Zeilen As Short = (.Datei(.aktiv).Bereich(ITEi).Yu - .Datei(.aktiv).Bereich(ITEi).Yo + 1) / .Datei(.aktiv).Bereich(ITEi).Z
                                ' Cells are 1-based, hence Xl - 1 and Yo - 1. The frame is inset
                                ' by 4 pixels on each side, so 8 is taken from width and height.
                                e.Graphics.DrawRectangle(RPenBefehle, .Rx1 + ((.Datei(.aktiv).Bereich(ITEi).Xl + MS * Spalten - 1) * .SpaltenAbstand) + 4, .Ry1 + ((.Datei(.aktiv).Bereich(ITEi).Yo + MZ * Zeilen - 1) * .ZeilenAbstand) + 4, Spalten * .SpaltenAbstand - 8, Zeilen * .ZeilenAbstand - 8)
                            End If
                            MS = MS + 1
                        Next
                    End If
                Next

            End With
            ' Pens are disposed on each paint, since a new set is created every time.
            RPenMark.Dispose()
            RPenBefehle.Dispose()
            RPenRaster.Dispose()
        End If
    End Sub
#End Region

#Region "Pmenu"
    ''' <summary>
    ''' Each popup item carries its command in Tag; the closing item added by PMENU carries "AB".
    ''' </summary>
    Private Sub mnuPmenu_ItemClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles mnuPmenu.ItemClicked
        Select Case e.ClickedItem.Tag
            Case "AB"
                mnuPmenu.Close()
            Case Else   ' Befehl POPUP
                BefehleAufrufen(e.ClickedItem.Tag)
        End Select

    End Sub
#End Region

#Region "Menüliste KlickEreignisse"
    ''' <summary>
    ''' Shared by both menu lists. Clearing aktuall while one list is set to match the other keeps
    ''' the second selection event from running this handler again.
    ''' </summary>
    Private Sub mnuListe_SelectedIndexChanged(sender As Object, e As EventArgs) Handles mnuListe.SelectionChanged, mnuTSVorlageListe.SelectedIndexChanged
        ' For mnuListe, a SelectionChanged without any selected row is ignored.
        If aktuall AndAlso (sender Is mnuTSVorlageListe OrElse mnuListe.SelectedRows.Count > 0) Then
            Dim Index As Integer
            aktuall = False
            Select Case sender.name
                Case "mnuTSVorlageListe"
                    Index = mnuTSVorlageListe.SelectedIndex
                Case "mnuListe"
                    Index = mnuListe.SelectedRows(0).Index
            End Select
            mnuListe.Rows(Index).Selected = True
            mnuTSVorlageListe.SelectedIndex = Index
            ' The name is written before GewähltesMenuAnzeigen runs, because it finds aktiv by
            ' that stored name.
            Reg.Schreiben(Key, "MENUNamen", Menü.Datei(Index).Namen)
            GewähltesMenuAnzeigen()
            DatenAktuallisieren()
            aktuall = True
            B.Refresh()
        End If
    End Sub
    ''' <summary>
    ''' Opening the editor switches to mode 3 and disables the list, the editing buttons and the
    ''' grid-mode radio while the editor works on the current menu.
    ''' </summary>
    Private Sub mnuListe_CellContentDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles mnuListe.CellContentDoubleClick
        Menü.ToolTipWahl = 3
        AnzeigeOptionAK()
        EditMenü(False)
        TooltipWahl1.Enabled = False
        mnuEditor.Show()
    End Sub
    Private Sub MnuÖffnen_Click(sender As Object, e As EventArgs) Handles MnuÖffnen.Click
        Menü.ToolTipWahl = 3
        AnzeigeOptionAK()
        EditMenü(False)
        TooltipWahl1.Enabled = False
        mnuEditor.Show()
    End Sub
    ''' <summary>
    ''' Opens the current image in the program stored as "wmfPfad", defaulting to mspaint.exe in the
    ''' system folder; Shell waits until that program exits.
    ''' </summary>
    Private Sub WMFöffnen_Click_1(sender As Object, e As EventArgs) Handles WMFöffnen.Click
        Try
            ' aktuelles menü als bild zur bearbeitung in MsPaint öffnen
            Reg.Vorgabe(Key, "wmfPfad", Environment.SystemDirectory & "\mspaint.exe")
            Dim wmfPfad As String = Reg.Lesen(Key, "wmfPfad")
            Shell(wmfPfad & " " & Chr(34) & Menü.Datei(Menü.aktiv).BildPfad, 1, True)
        Catch ex As Exception
            Hinweis(Sp.Te(42), vbExclamation)
        End Try
    End Sub
    ''' <summary>
    ''' The drawing is opened only when its file exists and CAD.Start(False, False) returns True.
    ''' </summary>
    Private Sub DwgÖffnen_Click(sender As Object, e As EventArgs) Handles DwgÖffnen.Click
        Dim DwgPfad As String = Menü.Datei(Menü.aktiv).DwgPfad
        Try
            If IO.File.Exists(DwgPfad) Then
                If CAD.Start(False, False) Then CAD.DocOpen(DwgPfad)
            Else
                Hinweis(Sp.Te(69), vbInformation)
            End If
        Catch ex As Exception
            Hinweis(Sp.Te(68), vbExclamation)
        End Try
    End Sub
    ''' <summary>
    ''' After confirmation, sends the menu's .mnu, .wmf and .dwg files to the recycle bin; only a
    ''' failure on the .mnu file is reported. aktuall stays False until the folder has been read
    ''' again.
    ''' </summary>
    Private Sub mnuLöschen_Click_1(sender As Object, e As EventArgs) Handles mnuLöschen.Click
        ' Gewähltes Menü löschen
        Dim Antwort As MsgBoxResult
        Antwort = Hinweis(Sp.Te(37), vbQuestion + vbYesNo + MsgBoxStyle.MsgBoxSetForeground + vbSystemModal)
        If Antwort = vbYes Then
            aktuall = False
            Try
                My.Computer.FileSystem.DeleteFile(Menü.Datei(Menü.aktiv).TextPfad, Microsoft.VisualBasic.FileIO.UIOption.OnlyErrorDialogs, Microsoft.VisualBasic.FileIO.RecycleOption.SendToRecycleBin)
            Catch ex As Exception
                Hinweis(Sp.Te(41) & "MNU", vbInformation + vbSystemModal)
            End Try

            Try
                ' B's image is released first, because an image loaded with Image.FromFile keeps
                ' its file locked until disposed.
                BildFreigeben()
                My.Computer.FileSystem.DeleteFile(Menü.Datei(Menü.aktiv).BildPfad, Microsoft.VisualBasic.FileIO.UIOption.OnlyErrorDialogs, Microsoft.VisualBasic.FileIO.RecycleOption.SendToRecycleBin)
            Catch ex As Exception

            End Try

            Try
                My.Computer.FileSystem.DeleteFile(Menü.Datei(Menü.aktiv).DwgPfad, Microsoft.VisualBasic.FileIO.UIOption.OnlyErrorDialogs, Microsoft.VisualBasic.FileIO.RecycleOption.SendToRecycleBin)
            Catch ex As Exception

            End Try

            ' Rereading the folder rebuilds both lists and moves aktiv back into range before the
            ' geometry is recomputed.
            DatenEinlesen()
            aktuall = True
            DatenAktuallisieren()
        End If
    End Sub
    Private Sub mnuPfad_Click_1(sender As Object, e As EventArgs) Handles mnuPfad.Click
        Try
            ' explorer.exe is taken from the parent of the system folder and opened with /e on the
            ' template folder.
            Dim ExplorerPfad As String = New IO.DirectoryInfo(Environment.SystemDirectory).Parent.FullName
            Dim VorlagenPfad As String = Reg.Lesen("Pfad", "Vorlagen")
            Shell(ExplorerPfad & "\explorer.exe /e," & VorlagenPfad, 1, False)
        Catch ex As Exception
            Hinweis(Sp.Te(43), vbExclamation)
        End Try
    End Sub
    ''' <summary>
    ''' The library dialog is modal; afterwards the folder is reread and the stored menu shown,
    ''' since the dialog may have added files.
    ''' </summary>
    Private Sub mnuDownload_Click_1(sender As Object, e As EventArgs) Handles mnuDownload.Click
        Reg.Schreiben("OB", "Programm", "TE")
        OnlineBibliothek.ShowDialog()
        DatenEinlesen()
        GewähltesMenuAnzeigen()
    End Sub
    Private Sub mnuHilfe_Click_1(sender As Object, e As EventArgs) Handles mnuHilfe.Click
        HilfeDateiStart("vorlagen.html")
    End Sub
#End Region

#Region "Optionen"
    Private Sub BildmarkierungEin_CheckedChanged(sender As Object, e As EventArgs) Handles BildmarkierungEin.CheckedChanged
        If aktuall Then
            ' CInt of a Boolean stores -1 for checked and 0 for unchecked.
            Reg.Schreiben(Key, "BildmarkierungEin", CInt(BildmarkierungEin.Checked))
            Menü.BildMarkierungEin = BildmarkierungEin.Checked
        End If
    End Sub
    ''' <summary>
    ''' Unchecking the previous radio also raises CheckedChanged, so each of these handlers acts
    ''' only for the radio that became checked.
    ''' </summary>
    Private Sub TooltipWahl0_CheckedChanged(sender As Object, e As EventArgs) Handles TooltipWahl0.CheckedChanged
        If aktuall And TooltipWahl0.Checked Then
            Menü.ToolTipWahl = 0
            AnzeigeOptionAK()
        End If
    End Sub
    Private Sub TooltipWahl1_CheckedChanged(sender As Object, e As EventArgs) Handles TooltipWahl1.CheckedChanged
        If aktuall And TooltipWahl1.Checked Then
            Menü.ToolTipWahl = 1
            AnzeigeOptionAK()
        End If
    End Sub
    Private Sub TooltipWahl2_CheckedChanged(sender As Object, e As EventArgs) Handles TooltipWahl2.CheckedChanged
        If aktuall And TooltipWahl2.Checked Then
            Menü.ToolTipWahl = 2
            AnzeigeOptionAK()
        End If
    End Sub
    Private Sub TooltipWahl3_CheckedChanged(sender As Object, e As EventArgs) Handles TooltipWahl3.CheckedChanged
        If aktuall And TooltipWahl3.Checked Then
            Menü.ToolTipWahl = 3
            AnzeigeOptionAK()
        End If
    End Sub

    Private Sub HinterGrundFarbe_Scroll(sender As Object, e As EventArgs) Handles HinterGrundFarbe.Scroll
        If aktuall Then
            Reg.Schreiben(Key, "HG", HinterGrundFarbe.Value)
            HinterGrundFarbeAnpasen()
        End If
    End Sub
#End Region

    ''' <summary>
    ''' Brings the radios in line with ToolTipWahl and persists the mode. With aktuall True, the
    ''' check triggers that radio's handler, which calls back here once; the second call sets an
    ''' already checked radio and raises no further event.
    ''' </summary>
    Private Sub AnzeigeOptionAK()
        Select Case Menü.ToolTipWahl
            Case 0
                TooltipWahl0.Checked = True
            Case 1  ' nur datenanzeigen
                TooltipWahl1.Checked = True
            Case 2
                TooltipWahl2.Checked = True
            Case 3
                TooltipWahl3.Checked = True
        End Select


        ' DatenAktuallisieren reads the mode back from this setting, so it must be written here.
        Reg.Schreiben(Key, "Tooltip", Menü.ToolTipWahl)
        B.Refresh()
    End Sub

    Private Sub mnuTsErw_Click(sender As Object, e As EventArgs) Handles mnuTsErw.Click
        If aktuall Then
            Reg.Schreiben(Key, "TsErw", mnuTsErw.Checked)
            FensterAnpassen(Me, Key, 4, StartCode, Nothing, Nothing, Nothing, Nothing)
        End If
    End Sub
    ''' <summary>
    ''' Pinning changes B's size, so the geometry is recomputed after the layout is applied.
    ''' </summary>
    Private Sub mnuTsFix_Click(sender As Object, e As EventArgs) Handles mnuTsFix.Click
        Reg.Schreiben(Key, "TsFix", mnuTsFix.Checked)
        FensterAnpassen(Me, Key, 4, StartCode, Nothing, Nothing, Nothing, Nothing)
        DatenAktuallisieren()
    End Sub
    Private Sub mnuTsMin_Click(sender As Object, e As EventArgs) Handles mnuTsMin.Click
        ' aktuall is cleared so the Move raised by minimizing is not stored as the window
        ' position.
        aktuall = False
        WindowState = FormWindowState.Minimized
        aktuall = True
    End Sub

    Private Sub mnuTSVorlageListe_DropDown(sender As Object, e As EventArgs) Handles mnuTSVorlageListe.DropDown
        mnuTSVorlageListe.Width = 400
    End Sub

    Private Sub mnuTSVorlageListe_DropDownClosed(sender As Object, e As EventArgs) Handles mnuTSVorlageListe.DropDownClosed
        mnuTSVorlageListe.Width = 300
    End Sub

    Private Sub mnuTSVorlageListe_MouseHover(sender As Object, e As EventArgs) Handles mnuTSVorlageListe.MouseHover
        mnuTSVorlageListe.Focus()
    End Sub

    Private Sub mnuTsHilf_Click(sender As Object, e As EventArgs) Handles mnuTsHilf.Click
        HilfeDateiStart("tablett-emulator.html")
    End Sub
    Private Sub mnuTsAus_Click(sender As Object, e As EventArgs) Handles mnuTsAus.Click
        Close()
    End Sub

#Region "Befehle"

    ''' <summary>
    ''' Runs a button's command string. Each ";" ends one command and text after the last ";" is
    ''' ignored, so "TE_OSNAP 32;LINE;" runs "TE_OSNAP 32" then "LINE", while a string without a
    ''' trailing ";" loses its last command. The first space-separated word picks an internal
    ''' handler; anything else goes to CAD unchanged. Any exception shows the command in a notice.
    ''' </summary>
    Private Sub BefehleAufrufen(Befehl As String)
        If Programm.LizenzArtNr > 0 Then
            Try
                If CAD.Start(True, True) Then
                    Dim BefehlsZeile As String = Befehl
                    Dim Befehle As Array = BefehlsZeile.Split(";")
                    Dim Zeile As Array
                    Dim AF As String
                    Dim i As Short
                    For i = 0 To Befehle.Length - 2      ' letzte zeile ist immer leer
                        Befehle(i) = Befehle(i).ToString.Trim
                        Zeile = Befehle(i).Split(" ")
                        AF = Zeile(0).ToString

                        Select Case AF
                            Case "TE_OSNAP" : OSNAPE(Zeile)
                            Case "TE_OSNAPZ" : OSNAPZ()
                            Case "TE_OSOPTIONS" : OSOPTIONS(Zeile)
                            Case "TE_OSNAPM" : OSNAPE(Zeile)
                            Case "TE_3OSNAP" : OSNAPE_3D(Zeile)
                            Case "TE_3OSNAPM" : OSNAPE_3D(Zeile)
                            Case "TE_LAYER_EIN" : Layer_ein(Zeile) ' Muss letzte gesezt werd. damit liniengewichte richtig Angezeigt werden.
                            Case "TE_LAYERSEITEN_NS" : LayerSeitenNummerSetzen(Zeile)
                            Case "TE_LISP" : LISP(Zeile)
                            Case "TE_PM" : PM(Zeile)

                            Case Else
                                ' The ";" removed by Split is appended again; TeCommandSend turns
                                ' it into a space.
                                Call TeCommandSend(Befehle(i) & ";")
                        End Select
                    Next

                    ' After all commands have run, the CAD window is activated.
                    AppActivate(BCadObj.Caption)

                End If

            Catch
                Hinweis(Sp.Te(35) & vbCrLf & Befehl, vbInformation)
            End Try
        Else
            Hinweis(Sp.Fe(6), vbInformation)
        End If
    End Sub
    ''' <summary>
    ''' TE_OSNAP sets or clears one bit of OSMODE: 0 clears all bits, a negative value removes its
    ''' absolute value if present, a positive value adds it if absent. TE_OSNAPM toggles the bit
    ''' instead. Befehl(1) is a string from Split and is compared and added numerically through late
    ''' binding.
    ''' </summary>
    Private Sub OSNAPE(Befehl As Array)
        Dim Osnap As Integer
        Select Case Befehl(0).ToString
            Case "TE_OSNAP"
                Select Case Befehl(1)
                    Case 0 : CAD.ParameterSet("OSMODE", 0)
                    Case < 0
                        Befehl(1) = Math.Abs(Befehl(1))
                        Osnap = CAD.ParameterGet("OSMODE")
                        If BitInBytevorhanden(Osnap, Befehl(1)) Then
                            CAD.ParameterSet("OSMODE", Osnap - Befehl(1))
                        End If
                    Case Else
                        Osnap = CAD.ParameterGet("OSMODE")
                        If BitInBytevorhanden(Osnap, Befehl(1)) = False Then
                            CAD.ParameterSet("OSMODE", Osnap + Befehl(1))
                        End If
                End Select
            Case "TE_OSNAPM"
                Select Case Befehl(1)
                    Case 0 : CAD.ParameterSet("OSMODE", 0)
                    Case Else
                        Osnap = CAD.ParameterGet("OSMODE")
                        ' Values 32, 2048 and 4096 partly exclude each other: choosing 32 removes
                        ' 2048 and 4096, and choosing 2048 or 4096 removes 32. Example: OSMODE =
                        ' 2049 with TE_OSNAPM 32 removes 2048, leaving 1, then adds 32, giving 33.
                        Select Case Befehl(1)
                            Case 32
                                If BitInBytevorhanden(Osnap, 2048) Then Osnap -= 2048
                                If BitInBytevorhanden(Osnap, 4096) Then Osnap -= 4096
                            Case 2048
                                If BitInBytevorhanden(Osnap, 32) Then Osnap -= 32
                                ' When 2048 is already set, this writes OSMODE without it; the
                                ' toggle below still sees the bit in Osnap and writes the same
                                ' value again, so the bit ends up off.
                                If BitInBytevorhanden(Osnap, 2048) Then CAD.ParameterSet("OSMODE", Osnap - 2048)
                            Case 4096
                                If BitInBytevorhanden(Osnap, 32) Then Osnap -= 32
                                If BitInBytevorhanden(Osnap, 4096) Then CAD.ParameterSet("OSMODE", Osnap - 4096)
                        End Select

                        If BitInBytevorhanden(Osnap, Befehl(1)) Then
                            CAD.ParameterSet("OSMODE", Osnap - Befehl(1))
                        Else
                            CAD.ParameterSet("OSMODE", Osnap + Befehl(1))
                        End If
                End Select
            Case Else
                Hinweis(Sp.Te(36), vbInformation)
        End Select
    End Sub
    ''' <summary>
    ''' Toggles OSNAPZ between 1 and 0; any value other than 1 counts as off.
    ''' </summary>
    Private Sub OSNAPZ()
        If CAD.ParameterGet("OSNAPZ") = 1 Then
            CAD.ParameterSet("OSNAPZ", 0)
        Else
            CAD.ParameterSet("OSNAPZ", 1)
        End If
    End Sub
    ''' <summary>
    ''' Toggles one bit of OSOPTIONS by adding or subtracting its value.
    ''' </summary>
    Private Sub OSOPTIONS(Befehl As Array)
        Dim OsnapO As Short = CAD.ParameterGet("OSOPTIONS")
        Dim ParameterBit As Short = (Befehl(1))
        If BitInBytevorhanden(OsnapO, ParameterBit) Then
            CAD.ParameterSet("OSOPTIONS", OsnapO - ParameterBit)
        Else
            CAD.ParameterSet("OSOPTIONS", OsnapO + ParameterBit)
        End If
    End Sub
    ''' <summary>
    ''' Same rules as OSNAPE, applied to 3DOSMODE, with no bits excluding each other.
    ''' </summary>
    Private Sub OSNAPE_3D(Befehl As Array)
        Dim Osnap As Integer
        Select Case Befehl(0).ToString
            Case "TE_3OSNAP"
                Select Case Befehl(1)
                    Case 0 : CAD.ParameterSet("3DOSMODE", 0)
                    Case < 0
                        Befehl(1) = Math.Abs(Befehl(1))
                        Osnap = CAD.ParameterGet("3DOSMODE")
                        If BitInBytevorhanden(Osnap, Befehl(1)) Then
                            CAD.ParameterSet("3DOSMODE", Osnap - Befehl(1))
                        End If
                    Case Else
                        Osnap = CAD.ParameterGet("3DOSMODE")
                        If BitInBytevorhanden(Osnap, Befehl(1)) = False Then
                            CAD.ParameterSet("3DOSMODE", Osnap + Befehl(1))
                        End If
                End Select
            Case "TE_3OSNAPM"
                Select Case Befehl(1)
                    Case 0 : CAD.ParameterSet("3DOSMODE", 0)
                    Case Else
                        Osnap = CAD.ParameterGet("3DOSMODE")
                        If BitInBytevorhanden(Osnap, Befehl(1)) Then
                            CAD.ParameterSet("3DOSMODE", Osnap - Befehl(1))
                        Else
                            CAD.ParameterSet("3DOSMODE", Osnap + Befehl(1))
                        End If
                End Select
            Case Else
                Hinweis(Sp.Te(39), vbInformation)
        End Select
    End Sub
    ''' <summary>
    ''' For "TE_LAYER_EIN number page" with a page other than "*", the page, padded to two digits,
    ''' is written to LSNr/NZ for the duration of the Layer.Setzen call, and the previous value is
    ''' written back afterwards; with "*" the stored page stays.
    ''' </summary>
    Private Sub Layer_ein(BefehlsZeile As Array)
        ' klassische reinfolgen abfrage ist nich mehr gefordert .
        If Not (BefehlsZeile(2).ToString = "*") Then ' ---------> ist für linien gewicht und ein ausblendungen erforderlich .... ist aber ein problem bei der bemaßungs einstellung und beim direkten erstellen eines bemaßungs layers.
            Dim arbeitsSeiteNr As String = Reg.Lesen("LSNr", "NZ")                     ' <----- es darf auch nur mit denn Zeichen der letzten Seite gearbeitet worden eine abfrage Seitenunabhängig
            Reg.Schreiben("LSNr", "NZ", BefehlsZeile(2).ToString.PadLeft(2, "0"))
            Layer.Setzen(BefehlsZeile(1))
            Reg.Schreiben("LSNr", "NZ", arbeitsSeiteNr)
        Else
            Layer.Setzen(BefehlsZeile(1))
        End If
    End Sub
    ''' <summary>
    ''' Stores the page number padded left to two digits, e.g. "3" becomes "03".
    ''' </summary>
    Private Sub LayerSeitenNummerSetzen(BefehlsZeile As Array)
        Reg.Schreiben("LSNr", "NZ", BefehlsZeile(1).ToString.PadLeft(2, "0"))
    End Sub
    ''' <summary>
    ''' Builds or repositions the popup for a TE_PMENU line. Fields are tab-separated: field 0 is
    ''' the code, field 1 the title, then pairs of command and caption, where command "__" gives a
    ''' separator. Fields are read in pairs, so the line needs an even count unless it ends with
    ''' "__".
    ''' </summary>
    Private Sub PMENU(BefehlsZeile As String)
        ' Format TE_PMENU   Titel     Befehl ;  Titel     Befehl ;......
        Dim Menu As ToolStripMenuItem   ' für die popup eingabe zeilen
        Dim Zeile As Array = BefehlsZeile.Split(vbTab)

        With mnuPmenu
            ' An already open popup is only moved to the cursor, so repeated paints while hovering
            ' do not rebuild its items.
            If .Visible Then   ' Menu ist bereits geöfnet
                ' neue menüposition anpassen
                .Left = Me.Left + Menü.eX
                If mnuTsFix.Checked Then
                    .Top = Me.Top + Menü.eY
                Else  ' Nur wenn sie nicht oben angeheftet sind
                    .Top = Me.Top + Menü.eY + 31
                End If
            Else
                ' neu erstellen
                .Visible = True
                .Items.Clear()
                .Left = Me.Left + Menü.eX
                If mnuTsFix.Checked Then
                    .Top = Me.Top + Menü.eY
                Else  ' Nur wenn sie nicht oben angeheftet sind
                    .Top = Me.Top + Menü.eY + 31
                End If


                For i = 0 To (Zeile.Length - 1) Step 2
                    ' The title goes into the shortcut text of a disabled first item, followed by
                    ' a separator.
                    If i = 0 Then   ' die erste zeile enthält das MenüThema LSB deshalb als Titel anzeigen
                        Menu = .Items.Add("")
                        Menu.ShortcutKeyDisplayString = SpracheWählen(Zeile(i + 1).ToString)
                        Menu.Tag = Zeile(i + 1)
                        Menu.Enabled = False
                        .Items.Add(New ToolStripSeparator)
                    Else
                        If Zeile(i) = "__" Then ' Trenner
                            .Items.Add(New ToolStripSeparator)
                        Else
                            Menu = .Items.Add(SpracheWählen(Zeile(i + 1)))
                            ' The command is kept in Tag, and mnuPmenu_ItemClicked runs it through
                            ' BefehleAufrufen.
                            Menu.Tag = Zeile(i)
                        End If
                    End If
                Next
                .Items.Add(New ToolStripSeparator)
                ' A final item tagged "AB" closes the popup.
                Menu = .Items.Add("")
                Menu.ShortcutKeyDisplayString = Sp.Alle(39)
                Menu.Tag = "AB"
                Menu.Image = My.Resources.mnuPV_loeschen
            End If
        End With

    End Sub

    ''' <summary>
    ''' "TE_LISP name function" loads name + ".LSP" from the folder stored as PfadLSP, which must
    ''' end with a separator, then calls the function. Backslashes become forward slashes inside the
    ''' LISP string, and ESC is sent first.
    ''' </summary>
    Private Sub LISP(ByRef Befehl As Array)
        Dim Datei As String = Reg.Lesen(Key, "PfadLSP") & Befehl(1) & ".LSP"
        If IO.File.Exists(Datei) Then
            Datei = Datei.Replace("\", "/")
            TeCommandSend(ChrW(27))
            TeCommandSend("(Load" & Chr(34) & Datei & Chr(34) & ") ")
            TeCommandSend(Befehl(2) & " ")
        Else
            Hinweis(Sp.Te(38) & vbCrLf &
                    Datei & vbCrLf &
                    Sp.CAD(11) & " " & Befehl(1), vbInformation + vbSystemModal)
        End If
    End Sub
    ''' <summary>
    ''' Passes a program name and an optional argument to StarteBefehl depending on LizenzArtNr.
    ''' Values 1 to 10 accept any name; 14 to 16 accept only "F_LS", which then also needs an
    ''' argument field; all others show a notice.
    ''' </summary>
    Private Sub PM(Befehl As Array)
        Select Case Programm.LizenzArtNr
            Case 1 To 10 ' Einfache Programm Modus
                Select Case Befehl.Length
                    Case 0 ' nist out
                    Case 1 ' nichts
                    Case 2
                        StarteBefehl("*O", Befehl(1), "")
                    Case 3
                        StarteBefehl("*O", Befehl(1), Befehl(2))
                End Select

            Case 14 To 16 ' Spezielle Programm Modus
                If Befehl(1) = "F_LS" Then
                    StarteBefehl("*O", Befehl(1), Befehl(2))
                Else
                    Hinweis(Sp.Te(44) & vbCrLf & Sp.Te(45) & vbCrLf & _
                    Befehl(0).ToString & "  " & Befehl(1).ToString, vbInformation)
                End If

            Case Else
                Hinweis(Sp.Te(44) & vbCrLf & Sp.Te(45) & vbCrLf &
                        Befehl(0).ToString, vbInformation)
        End Select

    End Sub
    ''' <summary>
    ''' "^C" becomes ESC and each ";" becomes a space before the text is sent to the active
    ''' document; then the CAD window gets focus.
    ''' </summary>
    Private Sub TeCommandSend(ByRef Befehl As String)
        Befehl = Befehl.Replace("^C", ChrW(27))
        Befehl = Befehl.Replace(";", " ")
        BCadObj.ActiveDocument.SendCommand(Befehl)
        AppActivate(BCadObj.Caption)
    End Sub
#End Region

    ''' <summary>
    ''' Message box with the form title as its caption.
    ''' </summary>
    Private Function Hinweis(Msg As String, MBS As MsgBoxStyle) As MsgBoxResult
        Return MsgBox(Msg, MBS, Text)
    End Function

#Region "Daten"
    ''' <summary>
    ''' Reads every *.mnu file in the template folder into Menü.Datei, then refills both lists and
    ''' selects the stored menu. Sections are separated by "☻☻☻": section 0 is a description,
    ''' section 1 a header "name;Spalten;Zeilen;xF1;yF1;xF2;yF2", and each further section a region.
    ''' A region's first line is "name;S;Z;Xl;Yo;Xr;Yu", followed by one
    ''' "code&lt;tab&gt;description" line per command. A parse failure stops only that file and is
    ''' recorded in its Fehler.
    ''' </summary>
    Public Sub DatenEinlesen()
        Dim Daten, Bereiche, Zeile, Datei As Array
        Dim i As Short    ' Schleifür datei
        Dim ii As Short   ' Bereich
        Dim iii As Short  ' befeh
        Dim Checkstring As String
        Dim TmpPfad As String = Reg.Lesen("Pfad", "Vorlagen")

        ' GetFiles does not guarantee an order, so list indices are only valid until the next
        ' read.
        Datei = IO.Directory.GetFiles(TmpPfad, "*.mnu")
        ' ReDim to -1 gives an empty array when no file is found.
        ReDim Menü.Datei(Datei.Length - 1)
        Checkstring = ""
        Dim TmpAktiv As Boolean = aktuall
        ' aktuall is cleared while the lists are rebuilt, so the selection events they raise are
        ' ignored; the caller's value is restored at the end.
        aktuall = False

        For i = 0 To (Datei.Length - 1)
            ' Cuts the text between the last "\" and the last "."; for "C:\V\Plan.mnu", InStrRev
            ' gives 5 and 10, so Substring(5, 4) returns "Plan".
            Menü.Datei(i).Namen = Datei(i).ToString.Substring(InStrRev(Datei(i).ToString, "\"), InStrRev(Datei(i).ToString, ".") - 1 - InStrRev(Datei(i).ToString, "\"))
            ' The first file becomes the stored selection when none is stored yet.
            If Reg.Lesen(Key, "MENUNamen") = "" Then Reg.Schreiben(Key, "MENUNamen", Menü.Datei(i).Namen)

            Menü.Datei(i).TextPfad = TmpPfad & Menü.Datei(i).Namen & ".mnu"
            Menü.Datei(i).BildPfad = TmpPfad & Menü.Datei(i).Namen & ".wmf"
            Menü.Datei(i).DwgPfad = TmpPfad & Menü.Datei(i).Namen & ".dwg"
        Next

        For i = 0 To (Menü.Datei.Length - 1)    ' menübild durchlaufen

            Try ' Datei [i] einlesen und aufbereiten
                Menü.Datei(i).Fehler = ""
                Checkstring = Sp.Te(26) & vbCrLf & Menü.Datei(i).TextPfad

                Menü.Anzahl = Menü.Datei.Length

                Daten = My.Computer.FileSystem.ReadAllText(Menü.Datei(i).TextPfad).Split("☻☻☻", 1000000, StringSplitOptions.RemoveEmptyEntries)
                ' Command lines are split on line breaks and the piece after the last break is
                ' discarded, so appending a line break keeps the final command of the last
                ' section.
                Daten(Daten.Length - 1) = Daten(Daten.Length - 1) & vbCrLf ' kein fehler auch bei den letzten zeilen wird es mit dem crlf importiert.
                ' Example: a description, a header and three regions make five sections, so
                ' BereichAnzahl = 3.
                Menü.Datei(i).BereichAnzahl = Daten.Length - 2             'Bereichsanzahl in Config fest Legen , abzüglich der beschreibung und bildeinstellung, könnte jedoch auch durch heraus finden der bereichsnummern gesetzt werd.. somit wäre bereichsanzahlnicht fest eingebaut.
                If Menü.Datei(i).BereichAnzahl < 0 Then Menü.Datei(i).BereichAnzahl = 0

                ReDim Menü.Datei(i).Bereich(Menü.Datei(i).BereichAnzahl - 1)

                Try
                    Menü.Datei(i).Beschreibung = Daten(0)
                Catch ex As Exception
                    Menü.Datei(i).Beschreibung = ""
                End Try

                'Bild (Nummer1) dem anzuzeigendem bild zuweisen.

                Checkstring = Sp.Te(27) & vbCrLf & Daten(1).ToString
                Bereiche = Daten(1).split(";")                               ' Feld Bereiche argumenten auf [1]
                Menü.Datei(i).BereichsNamen = SpracheWählen(Bereiche(0))
                ' Header fields are strings converted implicitly to Short and Single; a field that
                ' does not convert throws and marks the whole file in Fehler.
                Menü.Datei(i).Spalten = Bereiche(1)
                Menü.Datei(i).Zeilen = Bereiche(2)
                Menü.Datei(i).xF1 = Bereiche(3)
                Menü.Datei(i).yF1 = Bereiche(4)
                Menü.Datei(i).xF2 = Bereiche(5)
                Menü.Datei(i).yF2 = Bereiche(6)

                For ii = 0 To (Menü.Datei(i).BereichAnzahl - 1) ' Bereiche durchlaufen
                    Checkstring = Sp.Te(28) & vbCrLf & Bereiche(0).ToString

                    ' Section ii + 2 holds region ii, since sections 0 and 1 are the description
                    ' and the header.
                    Bereiche = Daten(ii + 2).split(vbCrLf) ' [2] ist die erste adresze für einen bereich
                    Zeile = Bereiche(0).Split(";")
                    Menü.Datei(i).Bereich(ii).Namen = SpracheWählen(Zeile(0))  ' Text zur Namen
                    Menü.Datei(i).Bereich(ii).S = Zeile(1)       ' Spalten
                    Menü.Datei(i).Bereich(ii).Z = Zeile(2)       ' Zeilen
                    Menü.Datei(i).Bereich(ii).Xl = Zeile(3)      ' links - in config festgelegte Pixabmessung Breite
                    Menü.Datei(i).Bereich(ii).Yo = Zeile(4)      ' oben  - in config festgelegte Pixelabmessung Heigt
                    Menü.Datei(i).Bereich(ii).Xr = Zeile(5)      ' rechts - Breite + Breite links
                    Menü.Datei(i).Bereich(ii).Yu = Zeile(6)      ' unten  - Heigt + Heigt oben

                    If Menü.Datei(i).Bereich(ii).Namen.StartsWith("#") Then
                        Menü.Datei(i).Bereich(ii).Namen = Menü.Datei(i).Bereich(ii).Namen.TrimStart("#")
                        Menü.Datei(i).Bereich(ii).markierenprüfen = True
                    Else
                        Menü.Datei(i).Bereich(ii).markierenprüfen = False
                    End If

                    ' The pieces are the header line, the command lines and a trailing piece, so
                    ' there are Length - 2 commands: "H", "A", "B" plus an empty end make 4 pieces
                    ' and 2 commands.
                    ReDim Menü.Datei(i).Bereich(ii).Befehle(Bereiche.Length - 3)   ' Reihen Bereich (befehlsarray) die vorhanden sind
                    For iii = 1 To CType(Menü.Datei(i).Bereich(ii).Befehle.Length, Short)   ' fehler   in deren namen
                        Checkstring = Sp.Te(29) & vbCrLf & Bereiche(iii)
                        Menü.Datei(i).Bereich(ii).Befehle(iii - 1).CodeZeile = Bereiche(iii) ' Code in einer zeile
                        ' The number of tab-separated fields decides the kind of line; leading
                        ' line feeds are trimmed from the code because the line split can leave
                        ' them in.
                        Zeile = Bereiche(iii).Split(vbTab)
                        Select Case Zeile.Length
                            Case 1  ' leerzeile
                                ' A one-field line never carries a command. An empty line gets a
                                ' missing-line note, a lone ";" gets a placeholder note, and other
                                ' text gets a note only when its ";" is missing.
                                Select Case Zeile(0).ToString.Trim(vbLf)
                                    Case ""
                                        Menü.Datei(i).Hinweis = Sp.Te(30) & vbCrLf & "    " & Sp.Te(31) & vbCrLf & "    " & Sp.Te(32) & "  " & Menü.Datei(i).Bereich(ii).Namen & vbCrLf & "    " & Sp.Te(33) & "   " & iii.ToString
                                        Menü.Datei(i).Bereich(ii).Befehle(iii - 1).Hinweis = Menü.Datei(i).Hinweis
                                    Case ";"
                                        Menü.Datei(i).Hinweis = ""
                                        Menü.Datei(i).Bereich(ii).Befehle(iii - 1).Hinweis = Sp.Te(30) & " Leerzeile"
                                    Case Else
                                        If Not Zeile(0).ToString.Trim(vbLf).EndsWith(";") Then
                                            Menü.Datei(i).Hinweis = Sp.Te(30) & vbCrLf & "    " & "Strichpunkt hinter den Befehl fehlt" & vbCrLf & "    " & Sp.Te(32) & "  " & Menü.Datei(i).Bereich(ii).Namen & vbCrLf & "    " & Sp.Te(33) & "   " & iii.ToString
                                            Menü.Datei(i).Bereich(ii).Befehle(iii - 1).Hinweis = Menü.Datei(i).Hinweis
                                        Else
                                            Menü.Datei(i).Hinweis = ""
                                            Menü.Datei(i).Bereich(ii).Befehle(iii - 1).Hinweis = ""
                                        End If
                                End Select

                                Menü.Datei(i).Bereich(ii).Befehle(iii - 1).Code = ""
                                Menü.Datei(i).Bereich(ii).Befehle(iii - 1).Bem = ""

                            Case 2  ' beschreibungstext
                                Menü.Datei(i).Bereich(ii).Befehle(iii - 1).Code = Zeile(0).ToString.Trim(vbLf)
                                Menü.Datei(i).Bereich(ii).Befehle(iii - 1).Bem = SpracheWählen(Zeile(1))
                                If Menü.Datei(i).Bereich(ii).Befehle(iii - 1).Code.StartsWith("#") Then
                                    Menü.Datei(i).Bereich(ii).Befehle(iii - 1).Code = Menü.Datei(i).Bereich(ii).Befehle(iii - 1).Code.TrimStart("#")
                                    Menü.Datei(i).Bereich(ii).Befehle(iii - 1).markierenprüfen = True
                                Else
                                    Menü.Datei(i).Bereich(ii).Befehle(iii - 1).markierenprüfen = False
                                End If

                            ' Three or more fields are allowed only for TE_PMENU, whose extra
                            ' fields PMENU reads from CodeZeile; any other line gets a note and an
                            ' empty code.
                            Case >= 3 ' Schalter
                                If Zeile(0).ToString.Trim(vbLf).Trim(";") = "TE_PMENU" Then
                                    Menü.Datei(i).Bereich(ii).Befehle(iii - 1).Code = Zeile(0).ToString.Trim(vbLf)
                                    Menü.Datei(i).Bereich(ii).Befehle(iii - 1).Bem = SpracheWählen(Zeile(1))
                                    Menü.Datei(i).Bereich(ii).Befehle(iii - 1).markierenprüfen = False
                                Else
                                    Menü.Datei(i).Hinweis = Sp.Te(30) & vbCrLf & "    " & Sp.Te(34) & vbCrLf & "    " & Sp.Te(32) & "  " & Menü.Datei(i).Bereich(ii).Namen & vbCrLf & "    " & Sp.Te(33) & "   " & iii.ToString

                                    Menü.Datei(i).Bereich(ii).Befehle(iii - 1).Code = ""
                                    Menü.Datei(i).Bereich(ii).Befehle(iii - 1).Bem = ""
                                End If
                        End Select
                    Next '  Befehlszeile
                Next ' Bereiche
            Catch ex As Exception
                ' Checkstring names the step being parsed when the exception occurred.
                Menü.Datei(i).Fehler = Checkstring & vbCrLf & ex.Message
            End Try
        Next ' Datei durchtticken

        ' With no files, B is hidden and editing is disabled.
        If Menü.Datei.Length = 0 Then
            B.Visible = False
            mnuListe.ClearSelection()
            mnuListe.Rows.Clear()
            EditMenü(False)
        Else
            B.Visible = True
            ' Editing controls stay disabled while the editor is open.
            If mnuEditor.Visible = False Then EditMenü(True)

            ' aktiv is brought into range; when files were removed it goes back by one, e.g. 5
            ' menus with aktiv = 4 and one deleted gives 3. GewähltesMenuAnzeigen below can still
            ' replace it by the stored name.
            Select Case Menü.aktiv
                Case -1 ' nicht gesetzt oder gelöscht
                    Menü.aktiv = 0
                Case 0  ' schon ok aber auch des indexes wegen voll Geprüft
                    Menü.aktiv = 0
                Case >= Menü.Anzahl ' Wen das anzeigemenu größer als die neu eingelesen menüanzahl lieht dan...
                    Menü.aktiv -= 1
            End Select

            ' Both lists are rebuilt in Datei order, so a row index equals a Datei index.
            mnuListe.Rows.Clear()
            mnuTSVorlageListe.Items.Clear()
            For i = 0 To (Menü.Datei.Length - 1)
                Try     ' Bereichsnamen anzeigen
                    mnuListe.Rows.Add(Menü.Datei(i).BereichsNamen)
                Catch ex As Exception ' falls fehler  Dateinamen anzeigen
                    mnuListe.Rows.Add(Menü.Datei(i).Namen)
                End Try

                ' Fehlerhinweise bei Datei / Bereichen sichtbar machen.
                Try
                    ' Files that failed to read show their error in red; the others show their
                    ' last syntax note as a tooltip.
                    If Menü.Datei(i).Fehler = "" Then
                        If Menü.Datei(i).Hinweis IsNot "" Then mnuListe.Rows(i).Cells(0).ToolTipText = Menü.Datei(i).Hinweis
                    Else
                        mnuListe.Rows(i).Cells(0).ToolTipText = Menü.Datei(i).Fehler
                        mnuListe.Rows(i).Cells(0).Style.ForeColor = Color.Red
                    End If
                Catch ex As Exception
                End Try

                Try   ' Bereichsnamen anzeigen
                    mnuTSVorlageListe.Items.Add(Menü.Datei(i).BereichsNamen)
                Catch ex As Exception ' falls fehler  Dateinamen anzeigen
                    mnuTSVorlageListe.Items.Add(Menü.Datei(i).Namen)
                End Try
            Next

            ' Selects by the stored name and loads the image; the row selection follows
            ' afterwards.
            GewähltesMenuAnzeigen()
            Try ' auswahl
                mnuListe.Rows(Menü.aktiv).Selected = True
                mnuTSVorlageListe.Text = Menü.Datei(Menü.aktiv).BereichsNamen
            Catch ex As Exception
            End Try
            Reg.Schreiben(Key, "MENUNamen", Menü.Datei(Menü.aktiv).Namen)
        End If
        aktuall = TmpAktiv
    End Sub
#End Region

    ''' <summary>
    ''' The background is a gray with all three channels set to the stored value from 0 to 255; the
    ''' default 255 gives white.
    ''' </summary>
    Public Sub HinterGrundFarbeAnpasen()
        Dim RGB As Integer
        RGB = Reg.Lesen(Key, "HG")
        Dim BackColorNeu As Color = Color.FromArgb(RGB, RGB, RGB)
        B.BackColor = BackColorNeu
    End Sub
    ''' <summary>
    ''' Sets aktiv to the file whose Namen matches MENUNamen, leaving aktiv unchanged if none does.
    ''' It then loads that file's .wmf image into B, or clears the image when the file is missing.
    ''' </summary>
    Public Sub GewähltesMenuAnzeigen()
        Dim TmpAktuall As Boolean = aktuall
        aktuall = False

        Dim i As Short
        Dim Checkstring As String = Reg.Lesen(Key, "MENUNamen")
        For i = 0 To (Menü.Datei.Length - 1)
            If Menü.Datei(i).Namen = Checkstring Then
                Menü.aktiv = i
                Exit For
            End If
        Next

        Try
            If Menü.aktiv >= 0 Then
                ' The previous image is disposed first, so its file is not left locked.
                BildFreigeben()
                If IO.File.Exists(Menü.Datei(Menü.aktiv).BildPfad) Then
                    B.Image = Drawing.Image.FromFile(Menü.Datei(Menü.aktiv).BildPfad)
                Else
                    B.Image = Nothing
                End If
            Else
                Reg.Schreiben(Key, "MENUNamen", "")
            End If
        Catch ex As Exception
        End Try
        aktuall = TmpAktuall
    End Sub
    ''' <summary>
    ''' B is cleared before the old image is disposed, so B never paints a disposed image.
    ''' </summary>
    Private Sub BildFreigeben()
        Dim AltBild As Drawing.Image = B.Image
        B.Image = Nothing
        If AltBild IsNot Nothing Then AltBild.Dispose()
    End Sub
    ''' <summary>
    ''' Line breaks become spaces for the single-line status text. The status is only updated when
    ''' the text changes, since this runs on every mouse move.
    ''' </summary>
    Private Sub Stautsanzeige(msg As String, Textfarbe As Color)
        msg = msg.Replace(vbCr, " ").Replace(vbLf, " ")
        If mnuText.Text <> msg Then

            mnuText.ForeColor = Textfarbe
            mnuText.Text = msg
            mnuTS.Refresh()
        End If
    End Sub
    ''' <summary>
    ''' File texts may hold two languages as "first|second": Sp.Nr 0 takes the first part, 1 the
    ''' second, and any other value gives "". A text with one part is returned as is; with three or
    ''' more parts the result is "".
    ''' </summary>
    Private Function SpracheWählen(Text As String) As String
        Dim ReturnString As String = ""
        Dim Sprache As Array = Text.Split("|")
        Select Case Sprache.Length
            Case 0  ' Keien Sprache vorhanden Leer lassen
                ReturnString = ""
            Case 1  ' nur die Standartsprache vorhanden
                ReturnString = Sprache(0).ToString
            Case 2  ' zweisprachig und Windows wert beachten (0=Deutsch, 1= Englisch)
                Select Case Sp.Nr
                    Case 0  ' Deutsch
                        ReturnString = Sprache(0)
                    Case 1  ' englisch
                        ReturnString = Sprache(1)
                End Select
        End Select
        Return ReturnString
    End Function
    ''' <summary>
    ''' Brings the form to the front whenever the mouse moves over its toolbar, list or options.
    ''' </summary>
    Private Sub FormVordergrund(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTS.MouseMove, mnuTsErw.MouseMove, mnuTsFix.MouseMove, mnuTsHilf.MouseMove, mnuTsMin.MouseMove, mnuListe.MouseMove, mnuListeMenü.MouseMove, Tooltipwahl.MouseMove
        Fu.FormVordergrund(Me)
    End Sub
    ''' <summary>
    ''' Derives pixel geometry from B's size and the stored fractions. Example: W = 800, H = 600,
    ''' xF1 = 0.1, yF1 = 0.2, xF2 = 0.9, yF2 = 0.8 and a 32 by 24 grid give Rx1 = 80, Ry1 = 120, Rx2
    ''' = 640, Ry2 = 360 and cells of 20 by 15 pixels. Exceptions, such as no menu loaded, leave the
    ''' previous values.
    ''' </summary>
    Private Sub DatenAktuallisieren()
        Try
            With Menü
                .ToolTipWahl = Reg.Lesen(Key, "Tooltip")
                .W = B.Width
                .H = B.Height
                .Rx1 = (Menü.W * .Datei(.aktiv).xF1)         ' absoluter pixelabstand zum linken rand
                .Ry1 = (Menü.H * .Datei(.aktiv).yF1)        ' absolute pixelabstand zum oberen rand
                .Rx2 = (Menü.W * .Datei(.aktiv).xF2) - .Rx1  ' gesamtbreite des rasters
                .Ry2 = (Menü.H * .Datei(.aktiv).yF2) - .Ry1  ' gesamthöhe des rasters
                .SpaltenAbstand = .Rx2 / .Datei(.aktiv).Spalten ' zu Messender abstand der Spalten und Zeilen
                .ZeilenAbstand = .Ry2 / .Datei(.aktiv).Zeilen

                ' bildmarkierung
                .Bx1 = 0
                .Bx2 = 0
                .By1 = 0
                .By2 = 0
                B.Refresh()
            End With
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Rewrites only fields 3 to 6 of the current file's header line with the fractions in memory.
    ''' The header is the text from the first "☻☻☻" up to the next line break. The description
    ''' before it and the sections after it are kept unchanged, so the file must contain the marker
    ''' and a line break after it.
    ''' </summary>
    Public Sub DatenSchreiben()
        Dim TrenZei As String = ";"
        With Menü
            Dim Daten As String = My.Computer.FileSystem.ReadAllText(.Datei(.aktiv).TextPfad)
            Dim N1 As Short = InStr(Daten, "☻☻☻")
            ' InStr is 1-based, so N1 - 1 is the 0-based start of the marker, and D1 ends just
            ' before it.
            Dim D1 As String = Daten.Substring(0, N1 - 1)     ' Beschreibung
            Dim D2 As String = Daten.Substring(N1 - 1)        ' bereiche
            N1 = InStr(D2, vbCrLf)
            ' N1 is the 1-based position of the CR, so N1 + 1 skips the CR and LF pair; D2 keeps
            ' the marker at its start, which Zeile(0) carries back into the file.
            Dim D3 As String = D2.Substring(N1 + 1)                                                                 ' befehlsbereich
            D2 = D2.Substring(0, N1)                                                                   ' bereichs einstellung
            Dim Zeile As Array = D2.Split(";")                                                            ' Bereichsinformationen
            Zeile(6) = Zeile(6).trim(vbCrLf)
            Zeile(3) = .Datei(.aktiv).xF1
            Zeile(4) = .Datei(.aktiv).yF1
            Zeile(5) = .Datei(.aktiv).xF2
            Zeile(6) = .Datei(.aktiv).yF2

            ' Fields 0 to 2 are kept; the header is rebuilt with spaces before field 3 and a line
            ' break at the end.
            D2 = Zeile(0) & TrenZei & Zeile(1) & TrenZei & Zeile(2) & TrenZei & "   " & Zeile(3) & TrenZei & Zeile(4) & TrenZei & Zeile(5) & TrenZei & Zeile(6) & vbCrLf ' neue bereichsdaten
            Daten = D1 & D2 & D3   'neue daten
            My.Computer.FileSystem.WriteAllText(.Datei(.aktiv).TextPfad, Daten, False)
        End With
    End Sub
    ''' <summary>
    ''' Enables or disables the list and the open, image and delete commands together.
    ''' </summary>
    Public Sub EditMenü(Ein As Boolean)
        mnuListe.Enabled = Ein
        MnuÖffnen.Enabled = Ein
        WMFöffnen.Enabled = Ein
        mnuLöschen.Enabled = Ein
    End Sub
End Class
