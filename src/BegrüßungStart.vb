''' <summary>
''' Shows the start-up welcome window, which lets the user choose the program variant and language,
''' request a test or activation code by e-mail, and enter an activation code. The Load handler
''' fills the form from registry values while the aktuall flag is still False, then sets it so that
''' later edits are written straight back. FensterAK then uses Definitionen.Programm.LizenzArtNr
''' either to size and show the menu or to close the form at once. PanelEinAus and the Height sums
''' switch between the menu, the data-entry view and the code-entry view. SprachUpdate rebuilds
''' every visible text from the Sp tables after any language, variant or licence change.
''' </summary>
Public Class BegrüßungStart
    Public Const Key As String = "Begrüßung"
    ''' <summary>
    ''' Gate for every TextChanged and selection handler: it stays False (the field default) while
    ''' Load copies registry values into the controls, so those assignments are not written back;
    ''' Load sets it True only after all fields are filled.
    ''' </summary>
    Public aktuall As Boolean

    Private Sub BegrüßungStart_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Start in the menu view with only PanelMenü visible; FensterAK later decides whether the
        ' form stays open.
        PanelEinAus(True, False, False, False, False, False, False)
        ' Hidden until FensterAK finds a licence number (0 or 1) that keeps the form open; for any
        ' other value it stays hidden.
        Statusbar.Visible = False
        Statusbar.Cursor = Cursors.Hand

        ' Only language numbers 0 and 1 tick a menu entry; any other Sp.Nr leaves both unticked.
        Select Case Sp.Nr
            Case 0
                deutsch.Checked = True
            Case 1
                englisch.Checked = True
        End Select

        ' The stored variant must be read before SprachUpdate, because SprachUpdate picks
        ' InfoText_2, InfoText_3 and the picture from ProgArtWahl.
        Definitionen.Programm.ProgArtWahl = Reg.Lesen("Einstellungen", "WahlBe1")
        InfoText_5.Text = ""
        SprachUpdate()

        ProgWahl.Cursor = Cursors.Hand
        ' Same 0–4 mapping as in Wahl_Click and in SprachUpdate; a stored value outside 0–4 leaves
        ' no variant ticked.
        Select Case Definitionen.Programm.ProgArtWahl
            Case 0
                ProgWahl_2D.Checked = True
            Case 1
                ProgWahl_3D.Checked = True
            Case 2
                ProgWahl_3Q.Checked = True
            Case 3
                ProgWahl_BS.Checked = True
            Case 4
                ProgWahl_Te.Checked = True
        End Select

        regFirmaW.Text = Reg.ObvazaLesen("REG", "Firma")
        regAnredeW.Text = Reg.ObvazaLesen("REG", "Anrede")
        regVornamenW.Text = Reg.ObvazaLesen("REG", "Vornamen")
        regNamenW.Text = Reg.ObvazaLesen("REG", "Namen")
        regStrasseW.Text = Reg.ObvazaLesen("REG", "Strasse")
        regPzlW.Text = Reg.ObvazaLesen("REG", "PLZ")
        regOrtW.Text = Reg.ObvazaLesen("REG", "Ort")
        regLandW.Text = Reg.ObvazaLesen("REG", "Land")
        regEmailW.Text = Reg.ObvazaLesen("REG", "eMail")
        regBemW.Text = Reg.ObvazaLesen("REG", "Bem")
        ' The dealer box gets two fixed entries, but its Text comes from the registry, so a stored
        ' value not in the list still shows.
        regHaendlerW.Items.Add("OBVAZA Eldabex")
        regHaendlerW.Items.Add("BricSys")
        regHaendlerW.Text = Reg.ObvazaLesen("REG", "Haendler")

        ' Code and name come from the plain settings section, not from the REG section used for
        ' the address fields.
        regAkCodeW.Text = Reg.Lesen("Einstellungen", "AkCode")
        regAkNamenW.Text = Reg.Lesen("Einstellungen", "AkName")

        ' From here on, field edits and variant clicks persist immediately.
        aktuall = True
        FensterAK()
    End Sub

#Region "Programm/Test/Vollversion/Aktivieren/Beenden"
    ''' <summary>
    ''' Shared by all five variant items; each item's Tag holds its variant number 0–4, which is
    ''' stored and then drives the tick and SprachUpdate.
    ''' </summary>
    Private Sub Wahl_Click(sender As Object, e As EventArgs) Handles ProgWahl_2D.Click, ProgWahl_3D.Click, ProgWahl_3Q.Click, ProgWahl_BS.Click, ProgWahl_Te.Click

        ' Ignored until Load has finished, so no selection change during start-up is persisted.
        If aktuall = True Then
            ProgWahl_2D.Checked = False
            ProgWahl_3D.Checked = False
            ProgWahl_3Q.Checked = False
            ProgWahl_BS.Checked = False
            ProgWahl_Te.Checked = False

            ' Late-bound Tag read converted to Short; e.g. clicking the item tagged 2 stores 2 and
            ' ticks ProgWahl_3Q. A Tag outside 0–4 is still stored but ticks nothing.
            Dim T As Short = sender.tag
            Reg.Schreiben("Einstellungen", "WahlBe1", T)
            Definitionen.Programm.ProgArtWahl = T
            Select Case T
                Case 0
                    ProgWahl_2D.Checked = True
                Case 1
                    ProgWahl_3D.Checked = True
                Case 2
                    ProgWahl_3Q.Checked = True
                Case 3
                    ProgWahl_BS.Checked = True
                Case 4
                    ProgWahl_Te.Checked = True
            End Select
            SprachUpdate()
        End If

    End Sub
    ''' <summary>
    ''' A double-click on a variant also fires Click first, so the choice is saved before the window
    ''' closes.
    ''' </summary>
    Private Sub Wahl_DoubleClick(sender As Object, e As EventArgs) Handles ProgWahl_2D.DoubleClick, ProgWahl_3D.DoubleClick, ProgWahl_3Q.DoubleClick, ProgWahl_BS.DoubleClick, ProgWahl_Te.DoubleClick
        Me.Close()
    End Sub
    Private Sub Weiter_Click(sender As Object, e As EventArgs) Handles Weiter.Click
        Me.Close()
    End Sub
    Private Sub ÖffneTestVersion_Click(sender As Object, e As EventArgs) Handles TestVersionAnfordern.Click
        PanelEinAus(False, False, True, True, False, False, True)
        ' The window height is the sum of the visible panels plus a 25-pixel margin; each view
        ' change recomputes it the same way and re-centres the window.
        Me.Height = PanelInfo.Height + PanelDatenEin.Height + PanelButtosReg.Height + Statusbar.Height + 25
        Me.CenterToScreen()
    End Sub
    Private Sub ÖffneAnfordern_Click(sender As Object, e As EventArgs) Handles AkAnfordern.Click
        PanelEinAus(False, False, True, False, True, False, True)
        Me.Height = PanelInfo.Height + PanelDatenEin.Height + PanelButtosAk.Height + Statusbar.Height + 25
        Me.CenterToScreen()
    End Sub
    Private Sub CodeEin_Click(sender As Object, e As EventArgs) Handles CodeEin.Click
        ' Code-entry view: only PanelEinCode is shown, the cursor goes to the code box and
        ' InfoAnzeige(0) puts the instruction text in the info label without a delay.
        PanelEinAus(False, True, False, False, False, False, True)
        Me.Height = PanelInfo.Height + PanelEinCode.Height + Statusbar.Height + 25
        Me.CenterToScreen()
        regAkCodeW.Select()

        InfoAnzeige(Art:=0)
    End Sub

#End Region

#Region "Reg / Ak"
    ''' <summary>
    ''' Sets the visibility of the menu, code-entry, data-entry and the two button panels;
    ''' Hilfe_Click and Beenden_Click_1 later read these flags to find out which view is active.
    ''' </summary>
    Private Sub PanelEinAus(menuEin As Boolean, CodeEin As Boolean, DatenEin As Boolean, ButtonregEin As Boolean, ButtonAkEIn As Boolean, ButtonAngEin As Boolean, ButtonZurEin As Boolean)
        PanelMenü.Visible = menuEin
        PanelEinCode.Visible = CodeEin
        PanelDatenEin.Visible = DatenEin
        PanelButtosReg.Visible = ButtonregEin
        PanelButtosAk.Visible = ButtonAkEIn
    End Sub

    ''' <summary>
    ''' Each KeyPress handler moves focus to the next field on Enter, giving the chain Firma,
    ''' Anrede, Vornamen, Namen, Strasse, PLZ, Ort, Land, eMail, dealer, remarks.
    ''' </summary>
    Private Sub regFirmaW_KeyPress(sender As Object, e As KeyPressEventArgs) Handles regFirmaW.KeyPress
        If e.KeyChar = ChrW(Keys.Enter) Then regAnredeW.Focus()
    End Sub
    Private Sub regFirmaW_TextChanged(sender As Object, e As EventArgs) Handles regFirmaW.TextChanged
        ' Every TextChanged handler writes the field to the REG section on every keystroke once
        ' aktuall is True, so no separate save step exists.
        If aktuall = True Then Reg.ObvazaSchreiben("REG", "Firma", regFirmaW.Text)
    End Sub
    Private Sub regAnredeW_KeyPress(sender As Object, e As KeyPressEventArgs) Handles regAnredeW.KeyPress
        If e.KeyChar = ChrW(Keys.Enter) Then regVornamenW.Focus()
    End Sub
    Private Sub regAnredeW_TextChanged(sender As Object, e As EventArgs) Handles regAnredeW.TextChanged
        If aktuall = True Then Reg.ObvazaSchreiben("REG", "Anrede", regAnredeW.Text)
    End Sub
    Private Sub regVornamenW_KeyPress(sender As Object, e As KeyPressEventArgs) Handles regVornamenW.KeyPress
        If e.KeyChar = ChrW(Keys.Enter) Then regNamenW.Focus()
    End Sub
    Private Sub regVornamenW_TextChanged(sender As Object, e As EventArgs) Handles regVornamenW.TextChanged
        If aktuall = True Then Reg.ObvazaSchreiben("REG", "Vornamen", regVornamenW.Text)
    End Sub
    Private Sub regNamenW_KeyPress(sender As Object, e As KeyPressEventArgs) Handles regNamenW.KeyPress
        If e.KeyChar = ChrW(Keys.Enter) Then regStrasseW.Focus()
    End Sub
    Private Sub regNamenW_TextChanged(sender As Object, e As EventArgs) Handles regNamenW.TextChanged
        If aktuall = True Then Reg.ObvazaSchreiben("REG", "Namen", regNamenW.Text)
    End Sub
    Private Sub regStrasseW_KeyPress(sender As Object, e As KeyPressEventArgs) Handles regStrasseW.KeyPress
        If e.KeyChar = ChrW(Keys.Enter) Then regPzlW.Focus()
    End Sub
    Private Sub regStrasseW_TextChanged(sender As Object, e As EventArgs) Handles regStrasseW.TextChanged
        If aktuall = True Then Reg.ObvazaSchreiben("REG", "Strasse", regStrasseW.Text)
    End Sub
    Private Sub regPzlW_KeyPress(sender As Object, e As KeyPressEventArgs) Handles regPzlW.KeyPress
        If e.KeyChar = ChrW(Keys.Enter) Then regOrtW.Focus()
    End Sub
    Private Sub regPzlW_TextChanged(sender As Object, e As EventArgs) Handles regPzlW.TextChanged
        If aktuall = True Then Reg.ObvazaSchreiben("REG", "PLZ", regPzlW.Text)
    End Sub
    Private Sub regOrtW_KeyPress(sender As Object, e As KeyPressEventArgs) Handles regOrtW.KeyPress
        If e.KeyChar = ChrW(Keys.Enter) Then regLandW.Focus()
    End Sub
    Private Sub regOrtW_TextChanged(sender As Object, e As EventArgs) Handles regOrtW.TextChanged
        If aktuall = True Then Reg.ObvazaSchreiben("REG", "Ort", regOrtW.Text)
    End Sub
    Private Sub regLandW_KeyPress(sender As Object, e As KeyPressEventArgs) Handles regLandW.KeyPress
        If e.KeyChar = ChrW(Keys.Enter) Then regEmailW.Focus()
    End Sub
    Private Sub regLandW_TextChanged(sender As Object, e As EventArgs) Handles regLandW.TextChanged
        If aktuall = True Then Reg.ObvazaSchreiben("REG", "Land", regLandW.Text)
    End Sub
    Private Sub regEmailW_KeyPress(sender As Object, e As KeyPressEventArgs) Handles regEmailW.KeyPress
        If e.KeyChar = ChrW(Keys.Enter) Then regHaendlerW.Focus()
    End Sub
    Private Sub regEmailW_TextChanged(sender As Object, e As EventArgs) Handles regEmailW.TextChanged
        If aktuall = True Then Reg.ObvazaSchreiben("REG", "eMail", regEmailW.Text)
    End Sub
    Private Sub regHaendlerW_KeyPress(sender As Object, e As KeyPressEventArgs) Handles regHaendlerW.KeyPress
        ' Unlike the other fields, the Enter move from the dealer box is also gated by aktuall.
        If aktuall = True Then
            If e.KeyChar = ChrW(Keys.Enter) Then regBemW.Focus()
        End If
    End Sub
    Private Sub regHaendlerW_TextChanged(sender As Object, e As EventArgs) Handles regHaendlerW.TextChanged
        If aktuall = True Then Reg.ObvazaSchreiben("REG", "Haendler", regHaendlerW.Text)
    End Sub
    Private Sub regBemW_TextChanged(sender As Object, e As EventArgs) Handles regBemW.TextChanged
        If aktuall = True Then Reg.ObvazaSchreiben("REG", "Bem", regBemW.Text)
    End Sub

#Region "Registrieren / Anfordern"
    ''' <summary>
    ''' Shared by both request buttons; the clicked button's Name selects the subject and body
    ''' texts, and the result is opened as a mailto link in the default mail handler.
    ''' </summary>
    Private Sub Reg_Click(sender As Object, e As EventArgs) Handles regAkaB.Click, regRegB.Click
        Dim empfänger As String = "registrierung@vendor.example"
        Dim sb As New System.Text.StringBuilder(empfänger)
        Dim sb_s As String = ""
        Dim sb_t As String = ""
        ' Any other sender name leaves subject and body empty, so only the bare address is opened.
        Select Case sender.name
            Case "regRegB"
                sb_s = Sp.Regist(44)
                sb_t = (Emailtext(Sp.Regist(34), Sp.Regist(35), Sp.Regist(36), Sp.Regist(37)))
            Case "regAkaB"
                sb_s = Sp.Regist(16)
                sb_t = (Emailtext(Sp.Regist(39), Sp.Regist(40), Sp.Regist(41), Sp.Regist(42)))
        End Select

        ' Inserted at index 0 so the builder, which was started with the recipient, becomes
        ' mailto:recipient?subject=…&body=….
        sb.Insert(0, "mailto:")
        sb.AppendFormat("?subject={0}", sb_s) ' Betreff
        sb.AppendFormat("&body={0}", sb_t) ' Text
        Dim pi As ProcessStartInfo
        Try
            pi = New ProcessStartInfo(sb.ToString())
            ' With ErrorDialog the system shows its own message if no program can handle the link.
            pi.ErrorDialog = True
            Process.Start(pi)
        Catch ex As Exception
            Throw ex
        End Try
        ' The pause comes before the message box, so the note about the request appears after the
        ' mail program has had time to start.
        Anhalten(2)
        MsgBox(Sp.Regist(18) & vbNewLine & Sp.Regist(19) & vbNewLine & Sp.Regist(20), vbInformation + vbMsgBoxSetForeground + vbSystemModal, "Code-Anforderung")

    End Sub
#End Region

#Region "AkCode / aktivieren"
    Private Sub regAkCodeW_TextChanged(sender As Object, e As EventArgs) Handles regAkCodeW.TextChanged
        ' Trimmed before storing, so leading or trailing spaces typed or pasted with the code are
        ' not saved.
        If aktuall = True Then Reg.Schreiben("Einstellungen", "AkCode", regAkCodeW.Text.Trim)
    End Sub
    Private Sub regAkNamenW_TextChanged(sender As Object, e As EventArgs) Handles regAkNamenW.TextChanged
        If aktuall = True Then Reg.Schreiben("Einstellungen", "AkName", regAkNamenW.Text.Trim)
    End Sub
    ''' <summary>
    ''' Activation: inputs are locked while the code is checked, so a second click or edit cannot
    ''' start a parallel check.
    ''' </summary>
    Private Sub regB_Click(sender As Object, e As EventArgs) Handles regB.Click
        regAkCodeW.Enabled = False
        regAkNamenW.Enabled = False
        regB.Enabled = False
        Statusbar.Enabled = False
        ' Written again here because the TextChanged writes depend on aktuall; this guarantees
        ' VersionsArtPrüfen reads the current values.
        Reg.Schreiben("Einstellungen", "AkCode", regAkCodeW.Text.Trim)
        Reg.Schreiben("Einstellungen", "AkName", regAkNamenW.Text.Trim)

        ' Shows the progress animation before the check runs.
        InfoAnzeige(Art:=1)

        ' VersionsArtPrüfen(True) returns a message text and sets LizenzArtNr; success is judged
        ' only by LizenzArtNr being greater than 0, not by the message.
        Dim FeherMeldung As String = VersionsArtPrüfen(True)
        If Not Definitionen.Programm.LizenzArtNr > 0 Then

            SprachUpdate()
            ' The error is shown with its own progress delay, then InfoAnzeige(0) restores the
            ' instruction text and the controls are unlocked for another try.
            InfoAnzeige(Art:=2, Fehler:=FeherMeldung)
            InfoAnzeige(Art:=0)

            regAkCodeW.Enabled = True
            regAkNamenW.Enabled = True
            regB.Enabled = True
            Statusbar.Enabled = True
            Exit Sub
        End If

        SprachUpdate()
        ' Success shows the green confirmation with the longest delay (Zeit 20) before the window
        ' closes.
        InfoAnzeige(Art:=3)
        Me.Close()
    End Sub
#End Region

#End Region

#Region "Sprache"
    Private Sub deutsch_Click(sender As Object, e As EventArgs) Handles deutsch.Click
        ' Each language item stores its number, reloads the Sp tables and then refreshes every
        ' label; SprachUpdate must come after AktuelleSpracheEinlesen or the old texts would be
        ' shown.
        Sp.Nr = 0
        Reg.Schreiben("Einstellungen", "SpracheNr", Sp.Nr)
        Sp.AktuelleSpracheEinlesen()
        SprachUpdate()
        deutsch.Checked = True
        englisch.Checked = False
    End Sub
    Private Sub englisch_Click(sender As Object, e As EventArgs) Handles englisch.Click
        Sp.Nr = 1
        Reg.Schreiben("Einstellungen", "SpracheNr", Sp.Nr)
        Sp.AktuelleSpracheEinlesen()
        SprachUpdate()
        deutsch.Checked = False
        englisch.Checked = True
    End Sub
#End Region

#Region "Registrierung zurücksetzen"
    Private Sub RegZurück_Click(sender As Object, e As EventArgs) Handles RegZurück.Click
        ' Reset needs an explicit Yes; any other answer leaves all settings untouched.
        Select Case MsgBox(Sp.Regist(88) & vbNewLine & Sp.Regist(89) & vbNewLine & Sp.Regist(90), MsgBoxStyle.YesNo + MsgBoxStyle.Critical + MsgBoxStyle.Question + MsgBoxStyle.SystemModal + MsgBoxStyle.MsgBoxSetForeground, Me.Text)
            Case MsgBoxResult.Yes
                ' LizenzArtNr is set to -1 before the registry entries are removed; the form
                ' closes and the application restarts so that start-up runs again from empty
                ' settings.
                Definitionen.Programm.LizenzArtNr = -1
                Reg.RegLösAll()
                Me.Close()
                Application.Restart()
            Case Else
                Exit Sub
        End Select
    End Sub
#End Region

    Private Sub Hilfe_Click(sender As Object, e As EventArgs) Handles Hilfe.Click
        ' Select Case True takes the first visible panel in this order, so the reg-button view
        ' wins over the activation view, then code entry, and the menu's page is the fallback.
        Select Case True
            Case PanelButtosReg.Visible = True
                HilfeDateiStart("testversionscodeformular.htm")
            Case PanelButtosAk.Visible = True
                HilfeDateiStart("aktivierungscodeformular.htm")
            Case PanelEinCode.Visible = True
                HilfeDateiStart("codeeingabe.html")
            Case Else
                HilfeDateiStart("begrussung.html")
        End Select
    End Sub
    Private Sub Beenden_Click_1(sender As Object, e As EventArgs) Handles Beenden.Click
        Select Case True
            ' In any sub-view the button acts as "back" and restores the menu-sized window; only
            ' from the menu does it set LizenzArtNr to -1 and close.
            Case PanelButtosReg.Visible = True Or PanelButtosAk.Visible = True Or PanelEinCode.Visible = True
                PanelEinAus(True, False, False, False, False, False, False)

                Me.Height = PanelInfo.Height + Statusbar.Height + PanelMenü.Height + 25
                Me.CenterToScreen()
            Case Else
                Definitionen.Programm.LizenzArtNr = -1
                Me.Close()
        End Select
    End Sub

    ''' <summary>
    ''' Art 0 shows the instructions; 1, 2 and 3 show the progress, error and success texts with an
    ''' animated wait of Zeit steps; Fehler is used only by Art 2.
    ''' </summary>
    Private Sub InfoAnzeige(Art As Short, Optional Fehler As String = "")
        Dim Zeit As Short = 0
        InfoText_5.Text = ""

        ' Art values other than 0–3 leave the label unchanged and Zeit at 0, so no wait occurs.
        Select Case Art
            Case 0
                regAkCodeInfo.TextAlign = ContentAlignment.TopLeft
                regAkCodeInfo.ForeColor = Color.Black
                regAkCodeInfo.Text = Sp.Regist(77) & vbNewLine & Sp.Regist(78) & vbNewLine & Sp.Regist(79) & vbNewLine & Sp.Regist(80) & vbNewLine & Sp.Regist(81)
                Dim f As New Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                regAkCodeInfo.Font = f
            Case 1
                regAkCodeInfo.TextAlign = ContentAlignment.MiddleCenter
                regAkCodeInfo.ForeColor = Color.Blue
                regAkCodeInfo.Text = Sp.Regist(85) & "    " & Sp.Regist(82)
                Dim f As New Font("Microsoft Sans Serif", 12, FontStyle.Regular)
                regAkCodeInfo.Font = f
                Zeit = 5
            Case 2
                regAkCodeInfo.TextAlign = ContentAlignment.MiddleCenter
                regAkCodeInfo.ForeColor = Color.Red
                regAkCodeInfo.Text = Sp.Regist(83) & vbNewLine & Sp.Regist(84) & vbNewLine & Fehler
                Dim f As New Font("Microsoft Sans Serif", 14, FontStyle.Bold)
                regAkCodeInfo.Font = f
                Zeit = 10
            Case 3
                regAkCodeInfo.TextAlign = ContentAlignment.MiddleCenter
                regAkCodeInfo.ForeColor = Color.Green
                regAkCodeInfo.Text = Sp.Regist(86) & vbNewLine & Sp.Regist(87) & vbNewLine & Sp.Regist(85)
                Dim f As New Font("Microsoft Sans Serif", 10, FontStyle.Regular)
                regAkCodeInfo.Font = f
                Zeit = 20
        End Select

        ' The loop runs from 0 to Zeit inclusive; for Art 3 that is 21 calls to Anhalten(0.7) plus
        ' one Anhalten(1). PB.Maximum equals Zeit, so the last value set stays in range.
        If Zeit <> 0 Then
            PB.Maximum = Zeit
            PB.Value = 0
            ' regB is hidden while the bar runs, so it cannot be pressed during the wait.
            regB.Visible = False
            PB.Visible = True
            For i As Short = 0 To Zeit
                PB.Value = i
                Anhalten(0.7)
            Next
            Anhalten(1)
            PB.Visible = False
            regB.Visible = True
        End If
    End Sub

#Region "Updates"
    ''' <summary>
    ''' Rebuilds all texts in the current language from the licence state and the chosen variant;
    ''' called after loading, after each variant or language change and after an activation attempt.
    ''' </summary>
    Private Sub SprachUpdate()
        TT.ToolTipTitle = Sp.Regist(30)

        If Definitionen.Programm.unbegrenzt Then
            InfoText_1.Text = Sp.Regist(12) & "  " & Sp.Regist(62)
        Else
            InfoText_1.Text = AnzeigeAblaufDatum()
        End If
        ' The licence letter sets InfoText_4 first; the LizenzArtNr cases below may overwrite it
        ' for the same call.
        Select Case Definitionen.Programm.LizenzArt
            Case "D"
                InfoText_4.Text = Sp.Regist(23)
            Case "T"
                InfoText_4.Text = Sp.Regist(11)
            Case "F"
                InfoText_4.Text = Sp.Regist(55) & " / " & Sp.Regist(76) & " / " & Sp.Regist(31) & vbNewLine
            Case "N"
                InfoText_4.Text = Sp.Regist(55) & " / " & Sp.Regist(75) & " / " & Sp.Regist(32)
            Case "B"
                InfoText_4.Text = Sp.Regist(55) & " / " & Sp.Regist(76) & " / " & Sp.Regist(32)
            Case "H"
                InfoText_4.Text = Sp.Regist(55) & " / " & Sp.Regist(76) & " / " & Sp.Regist(21) & " / " & Sp.Regist(32)
        End Select

        Select Case Definitionen.Programm.LizenzArtNr
            ' LizenzArtNr 0 and 1 re-run VersionsArtPrüfen(False) before the texts are set.
            Case 0
                VersionsArtPrüfen(False)
                InfoText_4.Text = Sp.Regist(23)
                Weiter.Text = Sp.Regist(28)
                TT.SetToolTip(Weiter, Sp.Regist(63) & vbNewLine & Sp.Regist(68))
            Case 1
                VersionsArtPrüfen(False)
                InfoText_4.Text = Sp.Regist(11)
                Weiter.Text = Sp.Regist(50)
                ' In state 1 the test-version button is hidden and the activation button moves up
                ' into its place, taking the code button's height.
                TestVersionAnfordern.Visible = False
                AkAnfordern.Top = TestVersionAnfordern.Top
                AkAnfordern.Height = CodeEin.Height
                TT.SetToolTip(Weiter, Sp.Regist(65) & vbNewLine & Sp.Regist(68))


            Case 2
                InfoText_2.Text = Sp.Regist(60)
            Case 3
                InfoText_2.Text = Sp.Regist(61)
                InfoText_4.Text = Sp.Regist(55)
            Case 4
                InfoText_2.Text = Sp.Regist(56)
                InfoText_4.Text = Sp.Regist(55)

            Case 5
                InfoText_2.Text = Sp.Regist(61)
                InfoText_4.Text = Sp.Regist(75)
            Case 6
                InfoText_2.Text = Sp.Regist(61)
                InfoText_4.Text = Sp.Regist(75)
            Case 7
                InfoText_2.Text = Sp.Regist(61)
                InfoText_4.Text = Sp.Regist(75)

            Case 8
                InfoText_2.Text = Sp.Regist(60)
                InfoText_4.Text = Sp.Regist(55) & " " & Sp.Einstell(18)
            Case 9
                InfoText_2.Text = Sp.Regist(61)
                InfoText_4.Text = Sp.Regist(55) & " " & Sp.Einstell(18)
            Case 10
                InfoText_2.Text = Sp.Regist(56)
                InfoText_4.Text = Sp.Regist(55) & " " & Sp.Einstell(18)

            Case 11
                ' Ampersands are doubled because label text treats a single & as a mnemonic
                ' marker; doubling shows a literal &.
                InfoText_2.Text = Sp.Regist(69).Replace("&", "&&")
                InfoText_4.Text = Sp.Regist(55)
            Case 12
                InfoText_2.Text = Sp.Regist(69).Replace("&", "&&")
                InfoText_4.Text = Sp.Regist(75)
            Case 13
                InfoText_2.Text = Sp.Regist(69).Replace("&", "&&")
                InfoText_4.Text = Sp.Regist(55)

            Case 14
                InfoText_2.Text = Sp.Regist(70)
                InfoText_4.Text = Sp.Regist(55)
            Case 15
                InfoText_2.Text = Sp.Regist(70)
                InfoText_4.Text = Sp.Regist(75)
            Case 16
                InfoText_2.Text = Sp.Regist(70)
                InfoText_4.Text = Sp.Regist(55)
        End Select
        InfoText_3.Text = Sp.Einstell(1) & "  "
        Select Case Definitionen.Programm.ProgArtWahl
            Case 0
                InfoText_3.Text &= Sp.Regist(57)
            Case 1
                InfoText_3.Text &= Sp.Regist(58)
            Case 2
                InfoText_3.Text &= Sp.Regist(59)
            Case 3
                InfoText_3.Text &= Sp.Regist(70)
            Case 4
                InfoText_3.Text &= Sp.Regist(71)
        End Select
        ' For ProgArtWahl 0–4 this overwrites the InfoText_2 set by the licence number above, so
        ' the chosen variant decides that text and the picture.
        Select Case Definitionen.Programm.ProgArtWahl
            Case 0
                InfoText_2.Text = Sp.Regist(60)
                Bild.BackgroundImage = My.Resources.PM_2D
            Case 1
                InfoText_2.Text = Sp.Regist(61)
                Bild.BackgroundImage = My.Resources.PM_3D
            Case 2
                InfoText_2.Text = Sp.Regist(56)
                Bild.BackgroundImage = My.Resources.PM_3D2
            Case 3
                InfoText_2.Text = Sp.Regist(69).Replace("&", "&&")
                Bild.BackgroundImage = My.Resources.BS
            Case 4
                InfoText_2.Text = Sp.Regist(70)
                Bild.BackgroundImage = My.Resources.TE

        End Select

        InfoText_3.Text &= " " & My.Application.Info.Version.ToString() & "-64 Bit"

        ProgWahlText.Text = Sp.Regist(27)
        ProgWahl_2D.ToolTipText = Sp.Regist(60)
        ProgWahl_3D.ToolTipText = Sp.Regist(61)

        ProgWahl_3Q.ToolTipText = Sp.Regist(56)
        ProgWahl_BS.ToolTipText = Sp.Regist(69)
        ProgWahl_Te.ToolTipText = Sp.Regist(70)
        TestVersionAnfordern.Text = Sp.Regist(49)
        AkAnfordern.Text = Sp.Regist(16)
        CodeEin.Text = Sp.Regist(13)
        TT.SetToolTip(CodeEin, Sp.Regist(67) & vbNewLine & Sp.Regist(68))

        regFirmaT.Text = Sp.Regist(0)
        regAnredeT.Text = Sp.Regist(1)
        regVornamenT.Text = Sp.Regist(2)
        regNamenT.Text = Sp.Regist(3)
        regPlzT.Text = Sp.Regist(4)
        regOrtT.Text = Sp.Regist(5)
        regStrasseT.Text = Sp.Regist(6)
        regLandT.Text = Sp.Regist(7)
        regEmailT.Text = Sp.Regist(8)
        regBemT.Text = Sp.Regist(9)
        regHaendlerT.Text = Sp.Regist(10)
        regRegB.Text = Sp.Regist(49)
        regAkaB.Text = Sp.Regist(51)
        TT.SetToolTip(TestVersionAnfordern, Sp.Regist(65) & vbNewLine & Sp.Regist(68))
        TT.SetToolTip(AkAnfordern, Sp.Regist(66) & vbNewLine & Sp.Regist(68))

        regAkCodeT.Text = Sp.Regist(33)
        TT.SetToolTip(regAkCodeW, Sp.Regist(22))
        regAkNamenT.Text = Sp.Regist(14)
        regB.Text = Sp.Regist(17)

        deutsch.ToolTipText = Sp.Sprache(0)
        englisch.ToolTipText = Sp.Sprache(1)
        RegZurück.ToolTipText = Sp.Regist(29)

        Rechte.Text = Sp.Einstell(8)

        Beenden.ToolTipText = Sp.Regist(53)
        Me.Hilfe.ToolTipText = Sp.Regist(54)

    End Sub
    ''' <summary>
    ''' Decides from LizenzArtNr whether the welcome window stays: 0 and 1 show the menu-sized
    ''' window with the status bar; the other listed numbers collapse the window and close it at
    ''' once; unlisted values (such as -1) change nothing.
    ''' </summary>
    Private Sub FensterAK()
        Select Case Definitionen.Programm.LizenzArtNr
            Case 0
                Me.Height = PanelInfo.Height + PanelMenü.Height + Statusbar.Height + 25
                Me.CenterToScreen()
                Statusbar.Visible = True
            Case 1

                Me.Height = PanelInfo.Height + PanelMenü.Height + Statusbar.Height + 25
                Me.CenterToScreen()
                Statusbar.Visible = True

            Case 2, 3, 4, 8, 9, 10, 11, 13, 14, 16
                ' The collapse before Close keeps the form from briefly showing at full size while
                ' it closes.
                Me.Height = PanelMenü.Height + 25

                PanelEinAus(False, False, False, False, False, False, False)
                Statusbar.Visible = False
                Me.CenterToScreen()
                Me.Close()

            Case 5, 6, 7, 12, 15
                Me.Height = PanelMenü.Height + 25

                PanelEinAus(False, False, False, False, False, False, False)
                Statusbar.Visible = False
                Me.CenterToScreen()
                Me.Close()

        End Select
    End Sub
#End Region

    ''' <summary>
    ''' Builds the mail body: T0 as the opening line, the labelled address fields from the form, the
    ''' request code and the three lines T1–T3, all joined with the Zeile separator and Tab indents.
    ''' </summary>
    Private Function Emailtext(T0 As String, T1 As String, T2 As String, T3 As String) As String
        Dim Zeile As String = "%0B"
        Dim Tab As String = "          "
        Dim Leer As String = " "
        ' The key string is reversed before splitting on "-"; its parts are later used in the
        ' order 2, 0, 1, 4, 3.
        Dim Lickey() As String = StrReverse(CAD.BricscadStartErmittelnLickey()).Split("-")
        Dim ANCode As String
        Try
            ' Each part is converted to a number for Hex, e.g. parts "10-255-…" give A-FF-…; a
            ' non-numeric part or fewer than five parts throws, and then only the AnCodeErstellen
            ' part is sent.
            ANCode = AnCodeErstellen() & "-" & Hex(Lickey(2)) & "-" & Hex(Lickey(0)) & "-" & Hex(Lickey(1)) & "-" & Hex(Lickey(4)) & "-" & Hex(Lickey(3))
        Catch ex As Exception
            ANCode = AnCodeErstellen()
        End Try


        ' The form fields are read at the moment of sending, so the text matches what the REG
        ' section holds; the body ends with a fixed sender line.
        Return T0 & Zeile & Zeile &
            Sp.Regist(26) & Zeile & Tab & Sp.Regist(0) & ":" & Zeile & Tab & Tab & regFirmaW.Text & Zeile & Tab & Sp.Regist(1) & " " & Sp.Regist(2) & " " & Sp.Regist(3) & ":" & Zeile & Tab & Tab & regAnredeW.Text & Leer & regVornamenW.Text & Leer & regNamenW.Text & Zeile & Tab & Sp.Regist(6) & ":" & Zeile & Tab & Tab & regStrasseW.Text & Zeile & Tab & Sp.Regist(4) & " " & Tab & Sp.Regist(5) & ":" & Zeile & Tab & Tab & regPzlW.Text & Leer & regOrtW.Text & Zeile & Tab & Sp.Regist(7) & ":" & Zeile & Tab & Tab & regLandW.Text & Zeile & Tab & Sp.Regist(8) & ":" & Zeile & Tab & Tab & regEmailW.Text & Zeile & Tab & Sp.Regist(9) & ":" & Zeile & Tab & Tab & regBemW.Text & Zeile & Tab & Sp.Regist(10) & ":" & Zeile & Tab & Tab & regHaendlerW.Text &
            Zeile & Zeile & Sp.Regist(33) & ":" & Zeile & Tab & ANCode & Zeile & Zeile &
            Sp.Regist(24) & ":" & Zeile & Tab & T1 & Zeile & Tab & T2 & Zeile & Tab & T3 & Zeile & Tab & Sp.Regist(25) & Zeile & Zeile & Zeile &
            Tab & Tab & "OBVAZA Eldabex, D-12345 Musterstadt, Musterstraße 1"
    End Function
End Class
