' Windows Forms dialog that collects gear parameters (module, tooth count, clearance, and
' dimensions for the outer gear, inner gear and rack) and keeps each one in the settings store
' under Key through Reg. Form_Load writes defaults, rebuilds AkWahl from the "Wahl" string, fills
' texts, restores every input from Reg and then calls AnzeigenAK. Form_Shown sets aktuall to True,
' and only then do the change, move and resize handlers act. Each input handler then saves its
' value and usually calls ZahnradAnzeigeBerechnungAK. Form_Closing serializes AkWahl back into
' "Wahl" in the format Form_Load parses.
Imports System.ComponentModel

Partial Public Class Zahnrad
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' WithEvents is needed so the Handles clauses below, such as ZI_B_M.Click and
    ''' ZS_BD_E.ValueChanged, can bind to these fields.
    ''' </summary>
    Public WithEvents ZI_B_M As System.Windows.Forms.Button
    Public WithEvents ZI_B_T As System.Windows.Forms.Label
    Friend WithEvents ZahnradAußenEingabeNN As System.Windows.Forms.Panel
    Friend WithEvents ZA_ND2_E As System.Windows.Forms.NumericUpDown
    Public WithEvents ZA_NL2_M As System.Windows.Forms.Button
    Friend WithEvents ZA_NL2_E As System.Windows.Forms.NumericUpDown
    Public WithEvents ZA_ND2_M As System.Windows.Forms.Button
    Public WithEvents ZA_NL2_T As System.Windows.Forms.Label
    Public WithEvents ZA_ND2_T As System.Windows.Forms.Label
    Public WithEvents aB2 As System.Windows.Forms.RadioButton
    Public WithEvents aB1 As System.Windows.Forms.RadioButton
    Public WithEvents aB0 As System.Windows.Forms.RadioButton
    Friend WithEvents Einfügen As System.Windows.Forms.Panel
    Friend WithEvents ZahnstangeEingabe As System.Windows.Forms.Panel
    Friend WithEvents ZS_BD_E As System.Windows.Forms.NumericUpDown
    Public WithEvents ZS_BD_M As System.Windows.Forms.Button
    Public WithEvents ZS_BD_T As System.Windows.Forms.Label
    Friend WithEvents ZS_LG_E As System.Windows.Forms.NumericUpDown
    Public WithEvents ZS_LG_M As System.Windows.Forms.Button
    Public WithEvents ZS_LG_T As System.Windows.Forms.Label
    Friend WithEvents AnimationStart As System.Windows.Forms.ToolStripButton
    Friend WithEvents PanelModulWahl As System.Windows.Forms.GroupBox
    Friend WithEvents InfoText As System.Windows.Forms.TextBox
    Friend WithEvents ZähnezahlEingabe As System.Windows.Forms.Panel
    Friend WithEvents KopfspielEingabe As System.Windows.Forms.Panel

#Region "Allgemein"

    ''' <summary>
    ''' Order matters here: Vorgabe runs for every key before any Reg.Lesen of that key, and
    ''' controls are filled before AnzeigenAK. Setting control values raises their ValueChanged
    ''' handlers, but aktuall is only set True in Form_Shown, so while it is still False those
    ''' handlers return without writing to Reg or recalculating.
    ''' </summary>
    Private Sub Form_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Reg.Vorgabe(Key, "L", 0)
        Reg.Vorgabe(Key, "T", 0)
        Reg.Vorgabe(Key, "Wmin", 423)
        Reg.Vorgabe(Key, "Wmax", 762)
        Reg.Vorgabe(Key, "Hmin", 455)
        Reg.Vorgabe(Key, "Hmax", 659)
        Reg.Vorgabe(Key, "BrowserAnzeigeArt", 2)
        ' "Wahl" format: the part before the first ♪ is PosDatenSatz, and each following
        ' ♪-separated part is one record "Normnamen|AnsichsNr". The default yields PosDatenSatz 0
        ' and six records, the first being ZA780 with AnsichsNr 1.
        Reg.Vorgabe(Key, "Wahl", "0♪ZA780|1♪ZAN780|1♪ZANN780|1♪ZI780|1♪ZS780|1♪ZSR780|1")
        Reg.Vorgabe(Key, "m", "4")
        Reg.Vorgabe(Key, "z", "12")
        Reg.Vorgabe(Key, "c", "0")
        Reg.Vorgabe(Key, "VR", 1)
        Reg.Vorgabe(Key, "B", "10")
        Reg.Vorgabe(Key, "ZA_B", "10")
        Reg.Vorgabe(Key, "NL1", "5")
        Reg.Vorgabe(Key, "NL2", "5")
        Reg.Vorgabe(Key, "ND1", "5")
        Reg.Vorgabe(Key, "ND2", "5")
        Reg.Vorgabe(Key, "BO", "3")
        Reg.Vorgabe(Key, "ZI_AD", "100")
        Reg.Vorgabe(Key, "ZI_B", "10")
        Reg.Vorgabe(Key, "ZS_BD", "10")
        Reg.Vorgabe(Key, "ZS_LG", "100")
        Reg.Vorgabe(Key, "TsErw", False)
        Reg.Vorgabe(Key, "TsFix", False)

        ' ss(0) holds the position and ss(1) onward hold the records, so ss must have at least one
        ' element before CShort(ss(0)).
        Dim ss() = Reg.Lesen(Key, "Wahl").ToString.Split("♪"c)
        AkWahl.PosDatenSatz = CShort(ss(0))
        ' An upper bound of Length - 2 gives exactly one slot per record. The default string
        ' splits into 7 parts, so this allocates Daten(0..5). A "Wahl" with no ♪ gives ReDim to
        ' -1, an empty array, and the loop body never runs.
        ReDim AkWahl.Daten(ss.Length - 2)
        For i As Short = 1 To ss.Length - 1
            ' Each record needs a "|" so that d(1) exists; a record without one throws
            ' IndexOutOfRangeException when AnsichsNr is read.
            Dim d() = ss(i).ToString.Split("|"c)
            With AkWahl.Daten(i - 1)
                .Normnamen = CStr(d(0))
                .AnsichsNr = CStr(d(1))
            End With
        Next


        Text = Sp.ZA(0) & Definitionen.Programm.Überschrift

        'Texte eintragen
        '===============================================================================
        Modul_T.Text = "m"
        Z_T.Text = "z"
        c_T.Text = "c"
        ZA_Bo_T.Text = "Bo"
        ZA_B_T.Text = "B"
        ZA_NL1_T.Text = "NL1"
        ZA_ND1_T.Text = "ND1"
        ZA_NL2_T.Text = "NL2"
        ZA_ND2_T.Text = "ND2"
        ZI_AD_T.Text = "D"
        ZI_B_T.Text = "B"
        ZS_LG_T.Text = "LG"

        vZ.Text = Sp.Alle(0)
        mM.Text = Sp.Alle(1)
        mH.Text = Sp.Alle(4)
        aB0.Text = Sp.Alle(44)
        aB1.Text = Sp.Alle(46)
        aB2.Text = Sp.Alle(48)
        mnuText.Text = Sp.Alle(12)
        mnuTextUndBilder.Text = Sp.Alle(13)
        PanelModulWahl.Text = Sp.ZA(1)
        VR1.Text = Sp.ZA(2)
        VR2.Text = Sp.ZA(3)


        'TT / Bedienerführung ausschalten
        '-------------------------------------------------------------------------------
        Visible = False
        ' When the "mTT" flag in "Einstellungen" is False, the control box is hidden and none of
        ' the tooltip or menu tooltip texts below are assigned.
        If Not CBool(Reg.Lesen("Einstellungen", "mTT")) Then
            ControlBox = False
            TT.Active = False

        Else
            ControlBox = True

            'ControlTips
            '..........................................................................
            TT.SetToolTip(Modul_T, Sp.ZA(4))
            TT.SetToolTip(Z_T, Sp.ZA(5))
            TT.SetToolTip(c_T, Sp.ZA(6))

            TT.SetToolTip(ZA_Bo_T, Sp.ZA(7))
            TT.SetToolTip(ZA_B_T, Sp.ZA(8))
            TT.SetToolTip(ZA_NL1_T, Sp.ZA(9))
            TT.SetToolTip(ZA_ND1_T, Sp.ZA(10))
            TT.SetToolTip(ZA_NL2_T, Sp.ZA(11))
            TT.SetToolTip(ZA_ND2_T, Sp.ZA(12))

            TT.SetToolTip(ZI_AD_T, Sp.ZA(13))

            ' ZI_B_T reuses Sp.ZA(8), the same text given to ZA_B_T, since both labels read "B".
            TT.SetToolTip(ZI_B_T, Sp.ZA(8))
            TT.SetToolTip(ZI_B_E, Sp.ZA(14))

            TT.SetToolTip(vZ, Sp.ZA(15))
            TT.SetToolTip(mM, Sp.ZA(16))
            TT.SetToolTip(mH, Sp.ZA(17))

            TT.Active = True
            TT.SetToolTip(aB0, Sp.Alle(45))
            TT.SetToolTip(aB1, Sp.Alle(47))
            TT.SetToolTip(aB2, Sp.Alle(49))
            TT.SetToolTip(InfoBild, Sp.Alle(67))

            'Menüs
            '..........................................................................
            mnuTsOK.ToolTipText = Sp.ZA(18)
            mnuErweitern.Text = Sp.Alle(14)
            mnuReduzieren.Text = Sp.Alle(15)
            mnuTsErw.ToolTipText = Sp.Alle(25)
            mnuTsFix.ToolTipText = Sp.Alle(26)
            AnimationStart.ToolTipText = Sp.ZAA(0) & " - " & Sp.ZA(19)
            mnuTsMin.ToolTipText = Sp.Alle(27)
            mnuTsHilf.ToolTipText = Sp.Alle(28)
            mnuTsAus.ToolTipText = Sp.Alle(29)

        End If

        ModulListeAnzeigen()
        Modul_L.Text = CStr(Reg.Lesen(Key, "m"))
        Z_E.Value = CDec(Reg.Lesen(Key, "z"))
        ' "c" is stored from Decimal.ToString and read back through Fu.StringInDouble before CDec,
        ' unlike the other numeric keys, which go straight through CDec.
        c_E.Value = CDec(Fu.StringInDouble(CStr(Reg.Lesen(Key, "c"))))
        ' A stored "VR" other than 1 or 2 leaves both VR1 and VR2 in their designer state.
        Select Case CInt(Reg.Lesen(Key, "VR"))
            Case 1
                VR1.Checked = True
            Case 2
                VR2.Checked = True
        End Select

        ZA_Bo_E.Value = CDec(Reg.Lesen(Key, "BO"))
        ZA_B_E.Value = CDec(Reg.Lesen(Key, "B"))
        ZA_NL1_E.Value = CDec(Reg.Lesen(Key, "NL1"))
        ZA_NL2_E.Value = CDec(Reg.Lesen(Key, "NL2"))
        ZA_ND1_E.Value = CDec(Reg.Lesen(Key, "ND1"))
        ZA_ND2_E.Value = CDec(Reg.Lesen(Key, "ND2"))

        ZI_AD_E.Value = CDec(Reg.Lesen(Key, "ZI_AD"))
        ZI_B_E.Value = CDec(Reg.Lesen(Key, "ZI_B"))

        ZS_BD_E.Value = CDec(Reg.Lesen(Key, "ZS_BD"))
        ZS_LG_E.Value = CDec(Reg.Lesen(Key, "ZS_LG"))

        ' The stored integers map onto CheckState: 0 Unchecked, 1 Checked, 2 Indeterminate.
        vZ.CheckState = CType(CInt(Reg.Lesen("Einstellungen", "vZ")), CheckState)
        mM.CheckState = CType(CInt(Reg.Lesen("Einstellungen", "mM")), CheckState)
        mH.CheckState = CType(CInt(Reg.Lesen("Einstellungen", "mH")), CheckState)

        ' An "aB" value outside 0 to 2 checks none of the three radio buttons.
        Select Case CInt(Reg.Lesen("Einstellungen", "aB"))
            Case 0
                aB0.Checked = True
            Case 1
                aB1.Checked = True
            Case 2
                aB2.Checked = True
        End Select

        mnuTS.Cursor = Cursors.Hand
        mnuTsErw.Checked = CBool(Reg.Lesen(Key, "TsErw"))
        mnuTsFix.Checked = CBool(Reg.Lesen(Key, "TsFix"))

        'GUI Setup
        '-------------------------------------------------------------------------------
        AnzeigenAK()

        'aktuelle Fenstergröße und Lage setzen
        '-------------------------------------------------------------------------------
        Fu.FensterAnpassen(Me, Key, 4, StartCode)

    End Sub

    ''' <summary>
    ''' Restores the browser display mode by calling the same handlers the menu items use: 1 gives
    ''' text only, 2 gives text and images, and any other value changes nothing. aktuall is set only
    ''' after this and the focus change, so the guarded handlers stay inactive until the form is
    ''' fully shown.
    ''' </summary>
    Private Sub Form_Shown(sender As Object, e As EventArgs) Handles Me.Shown

        Select Case CInt(Reg.Lesen(Key, "BrowserAnzeigeArt"))
            Case 1
                mnuText_Click(sender, e)

            Case 2
                mnuTextUndBilder_Click(sender, e)

        End Select

        L.Select()

        aktuall = True

    End Sub

    ''' <summary>
    ''' Rebuilds "Wahl" in the layout parsed by Form_Load. For example, PosDatenSatz 0 with records
    ''' ZA780/1 and ZI780/1 gives "0♪ZA780|1♪ZI780|1♪", and TrimEnd drops the trailing separator. An
    ''' empty Daten yields "0", which Form_Load reads back as an empty array.
    ''' </summary>
    Private Sub Form_Closing(eventSender As Object, eventArgs As FormClosingEventArgs) Handles Me.FormClosing

        Dim D = CStr(AkWahl.PosDatenSatz) & "♪"
        For i As Int16 = 0 To AkWahl.Daten.Length - 1
            With AkWahl.Daten(i)
                D += .Normnamen & "|"
                D += .AnsichsNr & "♪"
            End With
        Next

        Reg.Schreiben(Key, "Wahl", D.TrimEnd("♪"c))

        Fu.StarteBefehl(StartCode, "*L")

    End Sub

    Private Sub HelpButton_Clicked(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.HelpButtonClicked

        Dim HelpFile = "zahnrader.html"
        Fu.HilfeDateiStart(HelpFile)

    End Sub

    Private Sub Form_Move(sender As Object, e As EventArgs) Handles Me.Move

        ' Without this guard, the move events raised while the form is being positioned during
        ' load would already call Fu.FormMove.
        If Not aktuall Then Exit Sub
        Fu.FormMove(Me)

    End Sub

    Private Sub InfoBild_Click(sender As Object, e As EventArgs) Handles InfoBild.Click

        Fu.ZoomBildAnzeigen(CStr(InfoBild.Tag), InfoBild.BackColor)

    End Sub

    ''' <summary>
    ''' Splitter and resize changes are saved only after Form_Shown, so the layout applied by
    ''' Fu.FensterAnpassen during load is not written back immediately.
    ''' </summary>
    Private Sub SC1_SplitterMoved(sender As Object, e As SplitterEventArgs) Handles SC1.SplitterMoved

        If Not aktuall Then Exit Sub
        Fu.resizeUndSplitterSichern(Me, Key)

    End Sub

    Private Sub Zahnrad_Resize(sender As Object, e As EventArgs) Handles Me.Resize

        If Not aktuall Then Exit Sub
        Fu.resizeUndSplitterSichern(Me, Key)

    End Sub

#End Region

#Region "Eingabeparameter"

    ''' <summary>
    ''' Each input follows the same pattern: ignore events before aktuall, store the new value as
    ''' text under its own key, then recalculate through ZahnradAnzeigeBerechnungAK.
    ''' </summary>
    Private Sub Modul_L_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Modul_L.SelectedIndexChanged

        If Not aktuall Then Exit Sub

        Reg.Schreiben(Key, "m", Modul_L.Text.ToString)
        ZahnradAnzeigeBerechnungAK()

    End Sub

    Private Sub Z_E_ValueChanged(sender As Object, e As EventArgs) Handles Z_E.ValueChanged

        If Not aktuall Then Exit Sub

        Reg.Schreiben(Key, "z", Z_E.Value.ToString)
        ZahnradAnzeigeBerechnungAK()

    End Sub

    Private Sub c_E_ValueChanged(sender As Object, e As EventArgs) Handles c_E.ValueChanged

        If Not aktuall Then Exit Sub

        Reg.Schreiben(Key, "c", c_E.Value.ToString)
        ZahnradAnzeigeBerechnungAK()

    End Sub

    ''' <summary>
    ''' This measure-button handler writes nothing to Reg itself. If Eingabe_Messen changes
    ''' c_E.Value, the value is stored by c_E_ValueChanged, and the explicit call below still
    ''' recalculates.
    ''' </summary>
    Private Sub c_M_Click(sender As Object, e As EventArgs) Handles c_M.Click

        If Not aktuall Then Exit Sub

        CAD.Eingabe_Messen(Me, c_E)
        ZahnradAnzeigeBerechnungAK()

    End Sub


#End Region

#Region "Zahnrad Außen"

    Private Sub ZA_Bo_E_ValueChanged(sender As Object, e As EventArgs) Handles ZA_Bo_E.ValueChanged

        If Not aktuall Then Exit Sub

        Reg.Schreiben(Key, "BO", ZA_Bo_E.Value.ToString)
        ZahnradAnzeigeBerechnungAK()

    End Sub
    Private Sub ZA_Bo_M_Click(sender As Object, e As EventArgs) Handles ZA_Bo_M.Click

        If Not aktuall Then Exit Sub

        CAD.Eingabe_Messen(Me, ZA_Bo_E)
        ZahnradAnzeigeBerechnungAK()

    End Sub

    ''' <summary>
    ''' Unlike most inputs, a change here only stores "B" and does not call
    ''' ZahnradAnzeigeBerechnungAK; the ZA_B_M button does recalculate. ZA_NL1_E, ZA_NL2_E and
    ''' ZI_B_E behave the same way.
    ''' </summary>
    Private Sub B_E_ValueChanged(sender As Object, e As EventArgs) Handles ZA_B_E.ValueChanged

        If Not aktuall Then Exit Sub

        Reg.Schreiben(Key, "B", ZA_B_E.Value.ToString)

    End Sub
    Private Sub ZA_B_M_Click(sender As Object, e As EventArgs) Handles ZA_B_M.Click

        If Not aktuall Then Exit Sub

        CAD.Eingabe_Messen(Me, ZA_B_E)
        ZahnradAnzeigeBerechnungAK()

    End Sub

    Private Sub ZA_NL1_E_ValueChanged(sender As Object, e As EventArgs) Handles ZA_NL1_E.ValueChanged

        If Not aktuall Then Exit Sub

        Reg.Schreiben(Key, "NL1", ZA_NL1_E.Value.ToString)

    End Sub
    Private Sub ZA_NL1_M_Click(sender As Object, e As EventArgs) Handles ZA_NL1_M.Click

        If Not aktuall Then Exit Sub

        CAD.Eingabe_Messen(Me, ZA_NL1_E)
        ZahnradAnzeigeBerechnungAK()

    End Sub

    ''' <summary>
    ''' ND1 and ND2 changes, unlike NL1 and NL2, trigger a recalculation straight away.
    ''' </summary>
    Private Sub ND1_E_ValueChanged(sender As Object, e As EventArgs) Handles ZA_ND1_E.ValueChanged

        If Not aktuall Then Exit Sub

        Reg.Schreiben(Key, "ND1", ZA_ND1_E.Value.ToString)
        ZahnradAnzeigeBerechnungAK()

    End Sub
    Private Sub ZA_ND1_M_Click(sender As Object, e As EventArgs) Handles ZA_ND1_M.Click

        If Not aktuall Then Exit Sub

        CAD.Eingabe_Messen(Me, ZA_ND1_E)
        ZahnradAnzeigeBerechnungAK()

    End Sub

    Private Sub ZA_NL2_E_ValueChanged(sender As Object, e As EventArgs) Handles ZA_NL2_E.ValueChanged

        If Not aktuall Then Exit Sub

        Reg.Schreiben(Key, "NL2", ZA_NL2_E.Value.ToString)

    End Sub
    Private Sub ZA_NL2_M_Click(sender As Object, e As EventArgs) Handles ZA_NL2_M.Click

        If Not aktuall Then Exit Sub

        CAD.Eingabe_Messen(Me, ZA_NL2_E)
        ZahnradAnzeigeBerechnungAK()

    End Sub

    Private Sub ZA_ND2_EValueChanged(sender As Object, e As EventArgs) Handles ZA_ND2_E.ValueChanged

        If Not aktuall Then Exit Sub

        Reg.Schreiben(Key, "ND2", ZA_ND2_E.Value.ToString)
        ZahnradAnzeigeBerechnungAK()

    End Sub
    Private Sub ZA_ND2_M_Click(sender As Object, e As EventArgs) Handles ZA_ND2_M.Click

        If Not aktuall Then Exit Sub

        CAD.Eingabe_Messen(Me, ZA_ND2_E)
        ZahnradAnzeigeBerechnungAK()

    End Sub

#End Region

#Region "Zahnrad Innen"

    ''' <summary>
    ''' The inner-gear value is stored under "ZI_AD", a key separate from the outer-gear keys, so
    ''' both sets of settings survive side by side.
    ''' </summary>
    Private Sub ZI_AD_E_ValueChanged(sender As Object, e As EventArgs) Handles ZI_AD_E.ValueChanged

        If Not aktuall Then Exit Sub

        Reg.Schreiben(Key, "ZI_AD", ZI_AD_E.Value.ToString)
        ZahnradAnzeigeBerechnungAK()

    End Sub

    Private Sub ZI_AD_M_Click(sender As Object, e As EventArgs) Handles ZI_AD_M.Click

        If Not aktuall Then Exit Sub

        CAD.Eingabe_Messen(Me, ZI_AD_E)
        ZahnradAnzeigeBerechnungAK()

    End Sub

    ''' <summary>
    ''' Like ZA_B_E, this only stores "ZI_B"; a recalculation comes from ZI_B_M or from another
    ''' input.
    ''' </summary>
    Private Sub ZI_B_E_ValueChanged(sender As Object, e As EventArgs) Handles ZI_B_E.ValueChanged

        If Not aktuall Then Exit Sub

        Reg.Schreiben(Key, "ZI_B", ZI_B_E.Value.ToString)

    End Sub
    Private Sub ZI_B_M_Click(sender As Object, e As EventArgs) Handles ZI_B_M.Click

        If Not aktuall Then Exit Sub

        CAD.Eingabe_Messen(Me, ZI_B_E)
        ZahnradAnzeigeBerechnungAK()

    End Sub


    ''' <summary>
    ''' The rack inputs use keys "ZS_BD" and "ZS_LG" and recalculate on every change, even though
    ''' they sit in the inner-gear region.
    ''' </summary>
    Private Sub ZS_BD_E_ValueChanged(sender As Object, e As EventArgs) Handles ZS_BD_E.ValueChanged

        If Not aktuall Then Exit Sub

        Reg.Schreiben(Key, "ZS_BD", ZS_BD_E.Value.ToString)
        ZahnradAnzeigeBerechnungAK()

    End Sub

    Private Sub ZS_BD_M_Click(sender As Object, e As EventArgs) Handles ZS_BD_M.Click

        If Not aktuall Then Exit Sub

        CAD.Eingabe_Messen(Me, ZS_BD_E)
        ZahnradAnzeigeBerechnungAK()

    End Sub

    ''' <summary>
    ''' ZS_LG_E follows the same store-then-recalculate pattern. Its value is restored at load from
    ''' "ZS_LG", which defaults to "100".
    ''' </summary>
    Private Sub ZS_LG_E_ValueChanged(sender As Object, e As EventArgs) Handles ZS_LG_E.ValueChanged

        If Not aktuall Then Exit Sub

        Reg.Schreiben(Key, "ZS_LG", ZS_LG_E.Value.ToString)
        ZahnradAnzeigeBerechnungAK()

    End Sub

#End Region

End Class
