' Sets up and drives an input form with two parallel input groups, D_ and Z_. On Load it enables
' options by program type, seeds default values in the registry, fills captions and tooltips from
' the Sp text tables, fills the two value lists and restores each control from stored settings.
' Shown then loads the list and sets aktuall to True. Most change handlers test that flag, so
' values assigned during Load are neither written back nor re-checked. After that, user changes
' are stored with Reg.Schreiben, either in the form's Key section or in the shared Einstellungen
' section, and D_ or Z_ edits are clamped by DruckEingabePrüfen or ZugEingabePrüfen.
Option Strict Off
Option Explicit On

Imports System.ComponentModel
Partial Friend Class Federn
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Declared WithEvents so the Handles clauses below can bind to these controls.
    ''' </summary>
    Public WithEvents NurGanzeSpalte As System.Windows.Forms.CheckBox
    Public WithEvents FilterEin As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' The three aB radio buttons store 0, 1 or 2 under "aB" in the shared Einstellungen section,
    ''' not under Key.
    ''' </summary>
    Public WithEvents aB2 As System.Windows.Forms.RadioButton
    Public WithEvents aB0 As System.Windows.Forms.RadioButton
    Public WithEvents aB1 As System.Windows.Forms.RadioButton

    Private Sub Federn_Load(eventSender As Object, eventArgs As EventArgs) Handles MyBase.Load

        ' ProgArtWahl 0 disables aB2, WahlA3 and WahlA4, 1 disables only aB2, and 2 enables all
        ' three. Any other value leaves their designer state unchanged.
        Select Case Programm.ProgArtWahl
            Case 0  ' Räder
                aB2.Enabled = False
                WahlA3.Enabled = False
                WahlA4.Enabled = False
            Case 1  ' Kette
                aB2.Enabled = False
                WahlA3.Enabled = True
                WahlA4.Enabled = True
            Case 2  ' Fahrwerk
                aB2.Enabled = True
                WahlA3.Enabled = True
                WahlA4.Enabled = True
        End Select

        ' Anfangswerte in Register schreiben, wenn noch nicht vorhanden 
        Reg.Vorgabe(Key, "L", 0)
        ' Vorgabe only supplies these values when the entry is missing, so a user's stored inputs
        ' survive a reload.
        Reg.Vorgabe(Key, "T", 0)
        ' Unlike Vorgabe, Schreiben overwrites these four size limits on every load. Minimum and
        ' maximum height are both 510, so only the width can vary.
        Reg.Schreiben(Key, "Wmin", 255)  ' Fenstermindestbreite
        Reg.Schreiben(Key, "Wmax", 600)  ' Fenstermaximalbreite
        Reg.Schreiben(Key, "Hmin", 510)  ' Fenstermindesthöhe
        Reg.Schreiben(Key, "Hmax", 510)  ' Fenstermaximalhöhe
        Reg.Vorgabe(Key, "WahlA", 1)
        Reg.Vorgabe(Key, "D_d", "1,00")
        Reg.Vorgabe(Key, "D_Dm", 10)
        Reg.Vorgabe(Key, "D_Lg", 20)
        Reg.Vorgabe(Key, "D_n", "5")
        Reg.Vorgabe(Key, "Z_d", "1,00")
        Reg.Vorgabe(Key, "Z_Dm", 10)
        Reg.Vorgabe(Key, "Z_Lg", 40)
        Reg.Vorgabe(Key, "Z_n", "4")
        Reg.Vorgabe(Key, "Z_G", 0)
        Reg.Vorgabe(Key, "TsErw", False)
        Reg.Vorgabe(Key, "TsFix", False)

        ' Int truncates the stored selection number. It is read again further down before it is
        ' used.
        Dim WahlNr As Short = Int(Reg.Lesen(Key, "WahlA"))
        Reg.Vorgabe(Key, "FilterEin", 0)
        Reg.Vorgabe(Key, "NGZ", 0)
        Reg.Vorgabe(Key, "SuchEingabe", "?")

        ' Textzuweisung 
        Me.Text = Sp.Fed(0) & Programm.Überschrift

        mM.Text = Sp.Alle(1)
        vZ.Text = Sp.Alle(0)
        mB.Text = Sp.Alle(2)
        mH.Text = Sp.Alle(4)
        iSch.Text = Sp.Alle(7)
        aB0.Text = Sp.Alle(44)
        aB1.Text = Sp.Alle(46)
        aB2.Text = Sp.Alle(48)
        FilterEin.Text = Sp.Wälz(16)
        SuchEingabe.Text = Reg.Lesen(Key, "SuchEingabe")

        Me.Visible = False

        ' The stored mTT flag switches tooltips on and also decides whether the control box is
        ' shown. When it is off, both are disabled and no tooltip texts are assigned.
        If Reg.Lesen("Einstellungen", "mTT") Then
            ControlBox = True
            TT.Active = True
            WahlA1.ToolTipText = Sp.Fed(1)
            WahlA2.ToolTipText = Sp.Fed(2)
            WahlA3.ToolTipText = Sp.Fed(3)
            WahlA4.ToolTipText = Sp.Fed(4)
            WahlA5.ToolTipText = Sp.Fed(7)
            WahlA6.ToolTipText = Sp.Fed(8)

            TT.SetToolTip(D_md, Sp.Alle(8))
            TT.SetToolTip(D_mL, Sp.Alle(8))
            TT.SetToolTip(D_n, Sp.Fed(5))
            TT.SetToolTip(Z_n, Sp.Fed(5))
            TT.SetToolTip(InfoBild, Sp.Alle(67))
            TT.SetToolTip(aB0, Sp.Alle(45))
            TT.SetToolTip(aB1, Sp.Alle(47))
            TT.SetToolTip(aB2, Sp.Alle(49))

            mnuTsOK.ToolTipText = Sp.Fed(9)
            mnuTsErw.ToolTipText = Sp.Alle(25)
            mnuTsFix.ToolTipText = Sp.Alle(26)
            mnuTsMin.ToolTipText = Sp.Alle(27)
            mnuTsHilf.ToolTipText = Sp.Alle(28)
            mnuTsAus.ToolTipText = Sp.Alle(29)

            TT.SetToolTip(InfoBild, Sp.Alle(67))

        Else
            ControlBox = False
            TT.Active = False
        End If

        Dim i As Short
        ' These comma-decimal strings become the D_d dropdown items. DruckEingabePrüfen converts
        ' D_d.Text implicitly to Single, so parsing follows the current culture.
        Dim D_Werte As Array = "0,10|0,12|0,16|0,20|0,25|0,30|0,32|0,40|0,50|0,55|0,60|0,63|0,70|0,75|0,80|0,90|1,00|1,10|1,20|1,25|1,30|1,40|1,50|1,60|1,75|1,80|2,00|2,20|2,25|2,30|2,35|2,40|2,50|2,70|2,80|2,90|3,00|3,10|3,20|3,30|3,60|4,00|4,50|5,00|5,50|5,80|6,00|6,30|6,50|7,00|8,00|9,00|10,00|11,00|12,00|14,00|15,00|16,00|18,00|20,00".Split("|")
        ' Same scheme for Z_d, with a shorter and narrower series read by ZugEingabePrüfen.
        Dim Z_Werte As Array = "0,20|0,25|0,32|0,36|0,40|0,45|0,50|0,55|0,63|0,70|0,80|0,90|1,00|1,10|1,25|1,30|1,40|1,50|1,60|1,80|2,00|2,20|2,50|2,80|3,00|3,20|3,60|4,00|4,50".Split("|")

        WahlA.Cursor = Cursors.Hand

        ' Checkstate aus Register auslesen
        mM.CheckState = Reg.Lesen("Einstellungen", "mM")
        vZ.CheckState = Reg.Lesen("Einstellungen", "vZ")
        mB.CheckState = Reg.Lesen("Einstellungen", "mB")
        mH.CheckState = Reg.Lesen("Einstellungen", "mH")
        iSch.CheckState = Reg.Lesen("Einstellungen", "iSch")

        NurGanzeSpalte.Text = Sp.Wälz(15)

        ' Setting Text and Value here raises the change events. Their handlers test aktuall, so
        ' the loaded values are not re-clamped or rewritten at this point.
        For i = 0 To D_Werte.Length - 1 : D_d.Items.Add(D_Werte(i)) : Next i
        D_d.Text = Reg.Lesen(Key, "D_d")
        D_Dm.Value = Reg.Lesen(Key, "D_Dm")
        D_Lg.Value = Reg.Lesen(Key, "D_Lg")
        D_n.Value = Reg.Lesen(Key, "D_n")
        For i = 0 To Z_Werte.Length - 1 : Z_d.Items.Add(Z_Werte(i)) : Next i
        Z_d.Text = Reg.Lesen(Key, "Z_d")
        Z_Dm.Value = Reg.Lesen(Key, "Z_Dm")
        Z_Lg.Value = Reg.Lesen(Key, "Z_Lg")
        Z_n.Value = Reg.Lesen(Key, "Z_n")
        FilterEin.CheckState = Reg.Lesen(Key, "FilterEin")
        NurGanzeSpalte.CheckState = Reg.Lesen(Key, "NGZ")

        Dim ZG As Object

        WahlNr = Reg.Lesen(Key, "WahlA")

        ' WahlAktive clears every WahlA item, stores the number again and picks the visible panel
        ' and image. The If lines below then re-check the matching item, because WahlAktive leaves
        ' all of them unchecked.
        WahlAktive(WahlNr)

        If WahlNr = 1 Then WahlA1.Checked = True
        If WahlNr = 2 Then WahlA2.Checked = True
        If WahlNr = 3 Then WahlA3.Checked = True
        If WahlNr = 4 Then WahlA4.Checked = True

        If WahlNr = 4 Then WahlA4.Checked = True
        If WahlNr = 5 Then WahlA5.Checked = True
        If WahlNr = 6 Then WahlA6.Checked = True

        ZG = Reg.Lesen(Key, "Z_G")
        ' ZG is late-bound. Values 0 to 3 check the matching angle button and show its picture in
        ' IB; any other value leaves both untouched.
        If ZG = 0 Then
            Z_G0.Checked = True
            BildAnzeigen("FederGrad0.wmf", IB)
        ElseIf ZG = 1 Then
            Z_G90.Checked = True
            BildAnzeigen("FederGrad90.wmf", IB)
        ElseIf ZG = 2 Then
            Z_G180.Checked = True
            BildAnzeigen("FederGrad180.wmf", IB)
        ElseIf ZG = 3 Then
            Z_G270.Checked = True
            BildAnzeigen("FederGrad270.wmf", IB)
        End If

        ' Checkstate aus Register auslesen
        mM.CheckState = Reg.Lesen("Einstellungen", "mM")
        vZ.CheckState = Reg.Lesen("Einstellungen", "vZ")
        mB.CheckState = Reg.Lesen("Einstellungen", "mB")
        mH.CheckState = Reg.Lesen("Einstellungen", "mH")
        iSch.CheckState = Reg.Lesen("Einstellungen", "iSch")

        ' A stored aB outside 0 to 2 leaves all three buttons unchecked.
        Select Case CInt(Reg.Lesen("Einstellungen", "aB"))
            Case 0 : aB0.Checked = True
            Case 1 : aB1.Checked = True
            Case 2 : aB2.Checked = True
        End Select

        mnuTS.Cursor = Cursors.Hand

        mnuTsErw.Checked = Reg.Lesen(Key, "TsErw")
        mnuTsFix.Checked = Reg.Lesen(Key, "TsFix")

        ' Runs last, after all controls hold their restored values, and passes StartCode together
        ' with the form's Key.
        FensterAnpassen(Me, Key, 1, StartCode, Nothing, Nothing, Nothing, Nothing)

    End Sub
    Private Sub Federn_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' The list is loaded before aktuall becomes True. From then on, handlers save changes and
        ' WahlAktive may reload the list.
        FederListeeinLesen()
        aktuall = True
    End Sub
    Private Sub Federn_HelpButtonClicked(ByVal sender As Object, e As CancelEventArgs) Handles Me.HelpButtonClicked
        HilfeDateiStart("federn.htm")
    End Sub

    Private Sub Federn_FormClosing(ByVal eventSender As Object, ByVal eventArgs As FormClosingEventArgs) Handles Me.FormClosing
        ' On closing, StartCode is sent to StarteBefehl with "*L".
        StarteBefehl(StartCode, "*L", "")
    End Sub

    Private Sub Form_Move(sender As Object, e As EventArgs) Handles Me.Move
        ' Move events raised during setup are ignored until Shown has set aktuall.
        If aktuall = True Then FormMove(Me)
    End Sub
    Private Sub InfoBild_Click(sender As Object, e As EventArgs) Handles InfoBild.Click
        ZoomBildAnzeigen(InfoBild.Tag, InfoBild.BackColor)
    End Sub
    Private Sub D_d_SelectedValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles D_d.SelectedValueChanged
        If aktuall = True Then DruckEingabePrüfen()
    End Sub
    Private Sub D_Dm_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles D_Dm.ValueChanged
        If aktuall = True Then DruckEingabePrüfen()
    End Sub
    Private Sub D_Lg_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles D_Lg.ValueChanged
        If aktuall = True Then DruckEingabePrüfen()
    End Sub
    Private Sub D_n_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles D_n.ValueChanged
        If aktuall = True Then DruckEingabePrüfen()
    End Sub
    ''' <summary>
    ''' Enforces the dependent limits among D_d, D_Dm, D_Lg and D_n and stores each result. Example:
    ''' D_d 2,00 with D_Lg 5 raises D_Lg to 8, Mwn = Fix(8 / 2) = 4, and D_n is capped at 3.
    ''' </summary>
    Private Sub DruckEingabePrüfen()

        Dim akt As Boolean = aktuall
        ' aktuall is cleared so that the Value assignments below do not re-enter this method
        ' through the ValueChanged handlers. The previous state is restored at the end.
        aktuall = False

        Dim wd As Single = D_d.Text

        ' Stored with two decimals through N2, so for example 1 becomes "1,00" under a
        ' comma-decimal culture.
        Reg.Schreiben(Key, "D_d", String.Format("{0:N2}", wd))
        ' D_Dm is kept at least three times D_d. D_d 1,00 with the default 10 stays unchanged.
        If wd * 3 > D_Dm.Value Then D_Dm.Value = wd * 3

        Reg.Schreiben(Key, "D_Dm", D_Dm.Value)
        If wd * 4 > D_Lg.Value Then D_Lg.Value = wd * 4

        Reg.Schreiben(Key, "D_Lg", D_Lg.Value)
        ' Mwn is how many times D_d fits into D_Lg, truncated. With the defaults 20 / 1,00 this
        ' gives 20, so D_n may reach 19 and the default 5 is kept.
        Dim Mwn = Fix((D_Lg.Value) / wd)

        If Mwn - 1 < D_n.Value Then D_n.Value = Mwn - 1
        Reg.Schreiben(Key, "D_n", Fix(D_n.Value))

        aktuall = akt
    End Sub
    ''' <summary>
    ''' Gated by aktuall, unlike the Z_ counterparts. After Eingabe_Messen returns, the D_Dm value
    ''' is stored and the limits are checked again.
    ''' </summary>
    Private Sub D_md_Click(sender As Object, e As System.EventArgs) Handles D_md.Click
        If aktuall = True Then
            Eingabe_Messen(Me, D_Dm)
            Reg.Schreiben(Key, "D_Dm", D_Dm.Value)
            DruckEingabePrüfen()
        End If
    End Sub

    Private Sub D_mL_Click(sender As Object, e As EventArgs) Handles D_mL.Click
        If aktuall = True Then
            Eingabe_Messen(Me, D_Lg)
            Reg.Schreiben(Key, "D_Lg", D_Lg.Value)
            DruckEingabePrüfen()
        End If
    End Sub
    Private Sub Z_d_SelectedValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Z_d.SelectedValueChanged
        If aktuall = True Then ZugEingabePrüfen()
    End Sub
    Private Sub Z_Dm_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Z_Dm.ValueChanged
        If aktuall = True Then ZugEingabePrüfen()
    End Sub
    Private Sub Z_Lg_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Z_Lg.ValueChanged
        If aktuall = True Then ZugEingabePrüfen()
    End Sub
    Private Sub Z_n_SelectedValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Z_n.ValueChanged
        If aktuall = True Then ZugEingabePrüfen()
    End Sub
    ''' <summary>
    ''' Z_ version of the check, with different limits. Z_Dm must be at least 3 × Z_d, Z_Lg at least
    ''' 3 × Z_Dm, and Z_n at most Mwn − 1, where Mwn = Fix((Z_Lg − 2 × Z_Dm) / Z_d). Defaults 1,00 /
    ''' 10 / 40 give Mwn = 20, so Z_n 4 stays.
    ''' </summary>
    Private Sub ZugEingabePrüfen()
        Dim akt As Boolean = aktuall
        aktuall = False
        Dim wd As Single = Z_d.Text
        Reg.Schreiben(Key, "Z_d", String.Format("{0:N2}", wd))
        If wd * 3 > Z_Dm.Value Then Z_Dm.Value = wd * 3
        Reg.Schreiben(Key, "Z_Dm", Z_Dm.Value)
        ' This bound uses Z_Dm rather than Z_d, so raising Z_Dm can also push Z_Lg up. For
        ' example, Z_Dm 15 forces Z_Lg to at least 45.
        If Z_Dm.Value * 3 > Z_Lg.Value Then Z_Lg.Value = Z_Dm.Value * 3
        Reg.Schreiben(Key, "Z_Lg", Z_Lg.Value)
        Dim Mwn = Fix(((Z_Lg.Value - Z_Dm.Value) - Z_Dm.Value) / wd)
        If Mwn - 1 < Z_n.Value Then Z_n.Value = Mwn - 1
        ' Unlike D_n, this value is stored without Fix.
        Reg.Schreiben(Key, "Z_n", Z_n.Value)
        aktuall = akt
    End Sub
    ''' <summary>
    ''' Runs whether or not aktuall is set. Stores Z_Dm after Eingabe_Messen and re-runs the Z_
    ''' check.
    ''' </summary>
    Private Sub Z_md_Click(sender As Object, e As EventArgs) Handles Z_md.Click
        Eingabe_Messen(Me, Z_Dm)
        Reg.Schreiben(Key, "Z_Dm", Z_Dm.Value)
        ZugEingabePrüfen()
    End Sub

    Private Sub Z_mL_Click(sender As Object, e As EventArgs) Handles Z_mL.Click
        Eingabe_Messen(Me, Z_Lg)
        Reg.Schreiben(Key, "Z_Lg", Z_Lg.Value)
        ZugEingabePrüfen()
    End Sub
    Private Sub Z_G0_CheckedChanged(sender As Object, e As EventArgs) Handles Z_G0.CheckedChanged
        ' CheckedChanged fires for both the button being cleared and the one being set. The
        ' Checked test lets only the newly selected button store its code (0 to 3) and switch the
        ' IB picture.
        If aktuall And sender.Checked Then
            Reg.Schreiben(Key, "Z_G", 0) : BildAnzeigen("FederGrad0.wmf", IB)
        End If
    End Sub
    Private Sub Z_G90_CheckedChanged(sender As Object, e As EventArgs) Handles Z_G90.CheckedChanged
        If aktuall And sender.Checked Then
            Reg.Schreiben(Key, "Z_G", 1) : BildAnzeigen("FederGrad90.wmf", IB)
        End If
    End Sub
    Private Sub Z_G180_CheckedChanged(sender As Object, e As EventArgs) Handles Z_G180.CheckedChanged
        If aktuall And sender.Checked Then
            Reg.Schreiben(Key, "Z_G", 2) : BildAnzeigen("FederGrad180.wmf", IB)
        End If
    End Sub
    Private Sub Z_G270_CheckedChanged(sender As Object, e As EventArgs) Handles Z_G270.CheckedChanged
        If aktuall And sender.Checked Then
            Reg.Schreiben(Key, "Z_G", 3) : BildAnzeigen("FederGrad270.wmf", IB)
        End If
    End Sub

    Private Sub WahlA_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles WahlA.MouseDoubleClick
        FederZeichnen()
    End Sub
    Private Sub WahlA_ItemClicked(sender As Object, e As ToolStripItemClickedEventArgs) Handles WahlA.ItemClicked
        ' The clicked item's Tag is converted implicitly to Short, so each WahlA item is expected
        ' to carry a number from 1 to 6.
        WahlAktive(e.ClickedItem.Tag)
    End Sub

    ''' <summary>
    ''' Applies selection nr and saves it under "WahlA". Numbers 1, 3 and 5 show the DF panel, and
    ''' 2, 4 and 6 show the ZF panel. A number outside 1 to 6 leaves mH and iSch disabled and
    ''' changes no panel.
    ''' </summary>
    Private Sub WahlAktive(nr As Short)
        Dim tbl(2) As Boolean
        Dim IBt As String = ""

        WahlA1.Checked = False
        WahlA2.Checked = False
        WahlA3.Checked = False
        WahlA4.Checked = False
        WahlA5.Checked = False
        WahlA6.Checked = False

        Reg.Schreiben(Key, "WahlA", nr)

        Select Case nr
            Case 1
                ' tbl(0) drives mH.Enabled and tbl(1) drives iSch.Enabled. mH is enabled for 1, 2,
                ' 5 and 6, and iSch only for 5.
                tbl(0) = True : tbl(1) = False : tbl(2) = False
            Case 2
                tbl(0) = True : tbl(1) = False : tbl(2) = False
            Case 3
                tbl(0) = False : tbl(1) = False : tbl(2) = True
            Case 4
                tbl(0) = False : tbl(1) = False : tbl(2) = True
            Case 5
                tbl(0) = True : tbl(1) = True : tbl(2) = False
            Case 6
                tbl(0) = True : tbl(1) = False : tbl(2) = False
        End Select

        mH.Enabled = tbl(0)
        iSch.Enabled = tbl(1)

        ' welche BildNr?
        Select Case nr
            Case 1
                DF.Visible = True : ZF.Visible = False
                BildAnzeigen("FedernDruck_01.wmf", InfoBild)
                ' The list is reloaded only after Shown has run and only when the other kind is
                ' currently loaded. The marker is updated either way, so switching between 1, 3
                ' and 5 causes no reload.
                If aktuall And ListeFederArtEingelesen <> "D" Then FederListeeinLesen()
                ListeFederArtEingelesen = "D"

            Case 3, 5
                DF.Visible = True : ZF.Visible = False
                BildAnzeigen("FedernDruck_02.wmf", InfoBild)
                If aktuall And ListeFederArtEingelesen <> "D" Then FederListeeinLesen()
                ListeFederArtEingelesen = "D"

            Case 2
                DF.Visible = False : ZF.Visible = True
                BildAnzeigen("FedernZug_01.wmf", InfoBild)
                If aktuall And ListeFederArtEingelesen <> "Z" Then FederListeeinLesen()
                ListeFederArtEingelesen = "Z"

            Case 4, 6
                DF.Visible = False : ZF.Visible = True
                BildAnzeigen("FedernZug_02.wmf", InfoBild)
                If aktuall And ListeFederArtEingelesen <> "Z" Then FederListeeinLesen()
                ListeFederArtEingelesen = "Z"
        End Select

    End Sub
    Private Sub mM_CheckStateChanged(eventSender As Object, eventArgs As EventArgs) Handles mM.CheckedChanged
        ' CheckState is stored as an integer, which is the form Load reads back into CheckState.
        If aktuall Then Reg.Schreiben("Einstellungen", "mM", CInt(mM.CheckState))
    End Sub
    Private Sub vZ_CheckStateChanged(eventSender As Object, eventArgs As EventArgs) Handles vZ.CheckedChanged
        If aktuall Then Reg.Schreiben("Einstellungen", "vZ", CInt(vZ.CheckState))
    End Sub
    Private Sub mB_CheckStateChanged(eventSender As Object, eventArgs As EventArgs) Handles mB.CheckedChanged
        If aktuall Then Reg.Schreiben("Einstellungen", "mB", CInt(mB.CheckState))
    End Sub
    Private Sub mH_CheckStateChanged(eventSender As Object, eventArgs As EventArgs) Handles mH.CheckedChanged
        If aktuall Then Reg.Schreiben("Einstellungen", "mH", CInt(mH.CheckState))
    End Sub
    Private Sub aB0_CheckedChanged(sender As Object, e As EventArgs) Handles aB0.CheckedChanged
        If aktuall Then Reg.Schreiben("Einstellungen", "aB", 0)
    End Sub
    Private Sub aB1_CheckedChanged(sender As Object, e As EventArgs) Handles aB1.CheckedChanged
        If aktuall Then Reg.Schreiben("Einstellungen", "aB", 1)
    End Sub
    Private Sub aB2_CheckedChanged(sender As Object, e As EventArgs) Handles aB2.CheckedChanged
        If aktuall Then Reg.Schreiben("Einstellungen", "aB", 2)
    End Sub
    Private Sub iSch_CheckStateChanged(eventSender As Object, eventArgs As EventArgs) Handles iSch.CheckedChanged
        If aktuall Then Reg.Schreiben("Einstellungen", "iSch", CInt(iSch.CheckState))
    End Sub
    Private Sub L1_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles L1.SelectionChanged
        ' Each list kind keeps its own stored row index, under L1Pos_D or L1Pos_Z. Selection
        ' changes with no selected row are not saved.
        If aktuall AndAlso L1.SelectedRows.Count > 0 Then Reg.Schreiben(Key, "L1Pos_" & ListeFederArtEingelesen.ToString, L1.SelectedRows(0).Index)
    End Sub
End Class
