' Lets the user pick a thread standard, a size and a feature type, then draws that feature into
' the CAD drawing, either as 2D lines and arcs or as a revolved 3D solid, with optional
' dimensions. Load seeds the settings in Reg and restores the controls. GewindeEinlesen fills the
' combo G and the grid L2 from the thread list chosen by GA. WahlAktive1 enables inputs, shows
' grid columns and picks the picture for the chosen feature. Change handlers write every value
' back through Reg, and EingabePrüfen keeps the lengths Gl, Lg and Ls consistent. OK reads the
' settings and the selected grid row back, builds point arrays and calls CAD. The shared flag
' aktuall keeps handlers quiet while the form sets its own controls.
Option Strict Off
Option Explicit On

Imports Microsoft.Office.Interop
Imports System.ComponentModel

Friend Class Gewinde
	Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Section name for every per-form setting in the Reg calls; it is also passed to
    ''' Fu.FensterAnpassen. Settings read or written under "Einstellungen" (mM, vZ, mB, mH, aB, mTT
    ''' and the dimension spacings) live in a separate section rather than this one.
    ''' </summary>
    Public Const Key As String = "Gewinde"
    ''' <summary>
    ''' False from construction until the very end of Load. Every change handler checks it before
    ''' writing to Reg or calling EingabePrüfen, so values the form assigns to its own controls are
    ''' neither persisted nor re-validated. GewindeEinlesen, EingabePrüfen, L2_SelectionChanged and
    ''' mnuTsMin lower it while they change controls themselves.
    ''' </summary>
    Public aktuall As Boolean                                     ' gibt an, ob aktuelle Einstellung aktiv
	''' <summary>
	''' Replaced by GewindeEinlesen whenever GA changes. Its rows fill G and L2, and WahlAktive1
	''' splits its Überschrift text into column headers, so GewindeEinlesen has to run before
	''' WahlAktive1.
	''' </summary>
	Public LI As Definitionen.LiGe                      ' Listdaten Gewinde
	
	''' <summary>
	''' Passed to Fu.FensterAnpassen on load and menu changes, and to Fu.StarteBefehl when the form
	''' closes.
	''' </summary>
	Public Const StartCode As String = "Z_GE" ' Kennung für StartArt
	'UPGRADE_NOTE: FormBorderStyle wurde aktualisiert. Klicken Sie hier, um weitere Informationen zu erhalten: "ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="0385CADD-19B7-479E-8A1C-8FCE4032BE3C"'
    Const FensterArt As System.Windows.Forms.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle


    ''' <summary>
    ''' The order matters: controls are enabled by program level, defaults are seeded, texts and
    ''' tooltips are set, and the lists are filled. Only then are the saved values restored into the
    ''' controls. aktuall is still False throughout, so none of the change events raised here writes
    ''' back, and it is raised only as the last step.
    ''' </summary>
    Private Sub Gewinde_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ' Only the values 0, 1 and 2 are handled. Any other ProgArtWahl leaves aB2, Wahl4 and
        ' Wahl8 in their designer state. Wahl4 and Wahl8 are the two feature choices that build a
        ' 3D solid in OK.
        Select Case Definitionen.Programm.ProgArtWahl
            Case Is = 0 '                          Basis
                aB2.Enabled = False
                Wahl4.Enabled = False
                Wahl8.Enabled = False

            Case Is = 1 '                          Standard
                aB2.Enabled = False
                Wahl4.Enabled = True
                Wahl8.Enabled = True

            Case Is = 2 '                          Experte
                aB2.Enabled = True
                Wahl4.Enabled = True
                Wahl8.Enabled = True
        End Select

        ' Keys seeded with Reg.Vorgabe are the ones this form reads back later. The four size keys
        ' use Reg.Schreiben instead, so they are written with these fixed numbers on every load,
        ' whatever was stored before.
        Reg.Vorgabe(Key, "L", 0)
        Reg.Vorgabe(Key, "T", 0)
        Reg.Schreiben(Key, "Wmin", 268)
        Reg.Schreiben(Key, "Wmax", 580)
        Reg.Schreiben(Key, "Hmin", 655)
        Reg.Schreiben(Key, "Hmax", 655)
        Reg.Vorgabe(Key, "Wahl1", 1) ' letzte Bohrkontur DrehTeil o.ä.
        Reg.Vorgabe(Key, "GA", 0) ' Gewindeart Metrisch -Regelgewinde
        Reg.Vorgabe(Key, "Gl", 10) '      Gewindelänge
        Reg.Vorgabe(Key, "GlW", 0) '      Gewindelängerart
        Reg.Vorgabe(Key, "Lg", (15.0)) '      Bohrtiefe Gewinde
        Reg.Vorgabe(Key, "Ls", (16.4772158318793)) '      Senktiefe
        Reg.Vorgabe(Key, "Lw", 0) '      Senk in Gewinde(0) oder davor(1)
        Reg.Vorgabe(Key, "Lsw", 0)


        Wahl_A.Cursor = Cursors.Hand

        Me.Text = Sp.Ge(0) & Definitionen.Programm.Überschrift

        mM.Text = Sp.Alle(1)
        vZ.Text = Sp.Alle(0)
        mB.Text = Sp.Alle(2)
        mH.Text = Sp.Alle(4)
        aB0.Text = Sp.Alle(44)
        aB1.Text = Sp.Alle(46)
        aB2.Text = Sp.Alle(48)

        Me.Visible = False
        ' The single "mTT" setting switches the tooltip component and the ControlBox together.
        ' When it is off, the Wahl and GWL items keep whatever ToolTipText they already had. OK
        ' later uses the chosen WahlN.ToolTipText as the block description Bez, so this setting
        ' also affects that text.
        If CBool(Reg.Lesen("Einstellungen", "mTT")) = True Then
            ControlBox = True
            TT.Active = True
            TT.SetToolTip(aB0, Sp.Alle(45))
            TT.SetToolTip(aB1, Sp.Alle(47))
            TT.SetToolTip(aB2, Sp.Alle(49))

            ' Each feature tooltip is built by concatenating pieces from Sp. The same string is
            ' passed to CAD.InsertMR as the description when the feature is drawn.
            Wahl1.ToolTipText = Sp.Ge(0) & Sp.Ge(1) & Sp.Alle(51)
            Wahl2.ToolTipText = Sp.Ge(0) & Sp.Ge(2) & Sp.Alle(51)
            Wahl3.ToolTipText = Sp.Ge(0) & Sp.Ge(1) & Sp.Alle(50) & Sp.Alle(40)
            Wahl4.ToolTipText = Sp.Ge(0) & Sp.Ge(1) & Sp.Alle(52)
            Wahl5.ToolTipText = Sp.Ge(0) & Sp.Ge(3) & Sp.Ge(4) & Sp.Alle(51)
            Wahl6.ToolTipText = Sp.Ge(0) & Sp.Ge(3) & Sp.Alle(51)
            Wahl7.ToolTipText = Sp.Ge(0) & Sp.Ge(3) & Sp.Alle(50)
            Wahl8.ToolTipText = Sp.Ge(0) & Sp.Ge(3) & Sp.Alle(52)
            Wahl9.ToolTipText = Sp.Ge(0) & Sp.Ge(2) & Sp.Alle(50) & Sp.Alle(40)

            TT.SetToolTip(LgT, Sp.Alle(11))
            TT.SetToolTip(LsT, Sp.Alle(10))
            TT.SetToolTip(GlM, Sp.Alle(8))
            TT.SetToolTip(LgM, Sp.Alle(8))
            TT.SetToolTip(LsM, Sp.Alle(8))
            TT.SetToolTip(InfoBild, Sp.Alle(67))
            TT.SetToolTip(Lsw, Sp.Sw(0))
            GWL_0.ToolTipText = Sp.Ge(9)
            GWL_1.ToolTipText = Sp.Ge(10)
            GWL_2.ToolTipText = Sp.Ge(11)
            GWL_3.ToolTipText = Sp.Ge(12)
            GWL_4.ToolTipText = Sp.Ge(13)
            GWL_5.ToolTipText = Sp.Ge(14)
            GWL_6.ToolTipText = Sp.Ge(15)
            GWL_7.ToolTipText = Sp.Ge(16)

            mnuTsOK.ToolTipText = Sp.Ge(5)
            mnuTsErw.ToolTipText = Sp.Alle(25)
            mnuTsFix.ToolTipText = Sp.Alle(26)
            mnuTsMin.ToolTipText = Sp.Alle(27)
            mnuTsHilf.ToolTipText = Sp.Alle(28)
            mnuTsAus.ToolTipText = Sp.Alle(29)
        Else
            ControlBox = False
            TT.Active = False
        End If

        ' Has to come before WahlAktive1, because WahlAktive1 splits LI.Überschrift into the L2
        ' column headers, and LI is only assigned here.
        GewindeEinlesen()

        ' Fills Lsw before its items are indexed with the stored "Lsw" position at the end of
        ' Load.
        Listen.SpitzenwinkleListe(Lsw)

        ' WahlAktive1 takes GA and Lw straight from Reg rather than from the controls, so it can
        ' run before GeWa, GL, Lg, Ls and the LgT/LsT buttons are restored.
        WahlAktive1(CShort(Reg.Lesen(Key, "Wahl1")))

        ' Ten entries. Their order must match the GA index that GewindeEinlesen maps to a thread
        ' list and a prefix (0 to 9).
        GeWa.Items.Clear()
        GeWa.Items.Add(Sp.Alle(16))
        GeWa.Items.Add(Sp.Alle(17))
        GeWa.Items.Add(Sp.Alle(18))
        GeWa.Items.Add(Sp.Alle(19))
        GeWa.Items.Add(Sp.Alle(59))
        GeWa.Items.Add(Sp.Alle(60))
        GeWa.Items.Add(Sp.Alle(61))
        GeWa.Items.Add(Sp.Alle(62))
        GeWa.Items.Add(Sp.Alle(63))
        GeWa.Items.Add(Sp.Alle(64))

        ' Assigning Value raises ValueChanged, but aktuall is False, so nothing is stored and
        ' EingabePrüfen does not run. A NumericUpDown throws if the stored number lies outside its
        ' Minimum/Maximum range.
        GL.Value = CDec(Reg.Lesen(Key, "Gl"))
        Lg.Value = CDec(Reg.Lesen(Key, "Lg"))
        Ls.Value = CDec(Reg.Lesen(Key, "Ls"))
        ' The Object result from Reg.Lesen is compared directly, which Option Strict Off allows.
        ' Any value other than 0 or 1 leaves both LgT and LsT unchecked.
        Select Case Reg.Lesen(Key, "Lw")
            Case Is = 0 : LgT.Checked = True
            Case Is = 1 : LsT.Checked = True
        End Select
        ' Setting SelectedIndex raises GeWa_SelectedIndexChanged. Because aktuall is still False,
        ' this does not reload the list a second time. A stored GA outside 0 to 9 throws here.
        GeWa.SelectedIndex = CInt(Reg.Lesen(Key, "GA"))

        GWL.Cursor = Cursors.Hand
        ' GWL_Aktive both checks the matching GWL item and writes the number back to Reg.
        GWL_Aktive(CShort(Reg.Lesen(Key, "GLW")))

        ' The stored integers map onto CheckState: 0 is Unchecked, 1 is Checked and 2 is
        ' Indeterminate.
        mM.CheckState = CInt(Reg.Lesen("Einstellungen", "mM"))
        vZ.CheckState = CInt(Reg.Lesen("Einstellungen", "vZ"))
        mB.CheckState = CInt(Reg.Lesen("Einstellungen", "mB"))
        mH.CheckState = CInt(Reg.Lesen("Einstellungen", "mH"))
        ' Exactly one of the aB radio buttons is checked for the stored values 0, 1 and 2. Any
        ' other value leaves them as designed.
        Select Case CInt(Reg.Lesen("Einstellungen", "aB"))
            Case Is = 0 : aB0.Checked = True
            Case Is = 1 : aB1.Checked = True
            Case Is = 2 : aB2.Checked = True
        End Select

        Reg.Vorgabe(Key, "TsErw", False)
        Reg.Vorgabe(Key, "TsFix", False)
        mnuTS.Cursor = Cursors.Hand
        mnuTsErw.Checked = CBool(Reg.Lesen(Key, "TsErw"))
        mnuTsFix.Checked = CBool(Reg.Lesen(Key, "TsFix"))

        ' Called after the TsErw and TsFix menu states are restored. The same call is repeated
        ' whenever either menu item changes.
        Fu.FensterAnpassen(Me, Key, 1, StartCode)

        ' An "Lsw" index outside Lsw.Items raises an exception.
        Lsw.Text = CStr(Lsw.Items.Item(CInt(Reg.Lesen(Key, "Lsw"))))

        ' Only from this point on do the change handlers persist edits.
        aktuall = True
    End Sub

    ''' <summary>
    ''' Opens the same help file as the help menu item.
    ''' </summary>
    Private Sub Gewinde_HelpButtonClicked(sender As Object, e As CancelEventArgs) Handles Me.HelpButtonClicked
        Dim Hilfedatei As String = "gewinde.html"
        Fu.HilfeDateiStart(Hilfedatei)
    End Sub

    ''' <summary>
    ''' On every close, StartCode is passed to Fu.StarteBefehl together with the argument "*L".
    ''' </summary>
    Private Sub Gewinde_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Fu.StarteBefehl(StartCode, "*L", "")
    End Sub

    Private Sub InfoBild_Click(ByVal sender As System.Object,
                      ByVal e As System.EventArgs) Handles InfoBild.Click
        Fu.ZoomBildAnzeigen(InfoBild.Tag, InfoBild.BackColor)
    End Sub

    ''' <summary>
    ''' Guarded so that position changes made during Load, and the minimize in mnuTsMin, are not
    ''' forwarded to Fu.FormMove.
    ''' </summary>
    Private Sub Form_Move(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Move
        If aktuall = True Then
            Fu.FormMove(Me)
        End If
    End Sub

    Private Sub WahlA_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles Wahl_A.MouseDoubleClick
        OK()
    End Sub

    ''' <summary>
    ''' The clicked item's Tag holds the feature number 1 to 9. A tag that cannot be converted by
    ''' CShort throws.
    ''' </summary>
    Private Sub WahlA_ItemClicked(sender As Object, e As ToolStripItemClickedEventArgs) Handles Wahl_A.ItemClicked
        WahlAktive1(CShort(e.ClickedItem.Tag))
    End Sub

    ''' <summary>
    ''' Applies a feature choice in four steps. It checks the matching menu item and stores the
    ''' number, enables the length and angle inputs that apply, sets the L2 headers and visible
    ''' columns, and shows the matching picture. It is called from Load, from a menu click and after
    ''' every thread-kind change.
    ''' </summary>
    Private Sub WahlAktive1(ByVal MenüAuswahl As Short)

        Dim i As Short
        ' Slot meaning, taken from the enable statements below: 0 is the Gl group, 1 the Lg group,
        ' 2 the Ls group, 3 the angle Lsw/SwT and 4 the mH checkbox.
        Dim mAktiv(4) As Boolean
        Dim Iw() As Boolean = Nothing

        ' Checks exactly the item whose number matches and unchecks the other eight. A number
        ' outside 1 to 9 leaves all nine unchecked.
        If MenüAuswahl = 1 Then
            Wahl1.Checked = True
        Else
            Wahl1.Checked = False
        End If
        If MenüAuswahl = 2 Then
            Wahl2.Checked = True
        Else
            Wahl2.Checked = False
        End If
        If MenüAuswahl = 3 Then
            Wahl3.Checked = True
        Else
            Wahl3.Checked = False
        End If
        If MenüAuswahl = 4 Then
            Wahl4.Checked = True
        Else
            Wahl4.Checked = False
        End If
        If MenüAuswahl = 5 Then
            Wahl5.Checked = True
        Else
            Wahl5.Checked = False
        End If
        If MenüAuswahl = 6 Then
            Wahl6.Checked = True
        Else
            Wahl6.Checked = False
        End If
        If MenüAuswahl = 7 Then
            Wahl7.Checked = True
        Else
            Wahl7.Checked = False
        End If
        If MenüAuswahl = 8 Then
            Wahl8.Checked = True
        Else
            Wahl8.Checked = False
        End If
        If MenüAuswahl = 9 Then
            Wahl9.Checked = True
        Else
            Wahl9.Checked = False
        End If

        ' Stored before the picture selection further down reassigns the ByVal parameter, so Reg
        ' keeps the real choice (for example 4, not 1).
        Reg.Schreiben(Key, "Wahl1", MenüAuswahl)

        ' A number outside 1 to 9 matches no case here, so every slot stays False and every
        ' dependent input is disabled.
        Select Case MenüAuswahl
            Case Is = 1, 3 ' Gewinde Sacklochbohrung, Gewinde Durchgangslochbohrung
                'Gl , Lg , Sw  , mH CheckBox
                mAktiv(0) = True
                mAktiv(1) = True
                mAktiv(2) = True
                mAktiv(3) = True
                mAktiv(4) = True
            Case Is = 2, 9  '  zylindrischer Zapfen
                'Gl , Lg , Sw  , mH CheckBox
                mAktiv(0) = True
                mAktiv(1) = False
                mAktiv(2) = False
                mAktiv(3) = False
                mAktiv(4) = True
            Case Is = 4 ' konischer Zapfen
                'Gl , Lg , Sw  , mH CheckBox
                mAktiv(0) = True
                mAktiv(1) = True
                mAktiv(2) = True
                mAktiv(3) = True
                mAktiv(4) = False
            Case Is = 5 ' Innengewinde
                'Gl , Lg , Sw  , mH CheckBox
                mAktiv(0) = True
                mAktiv(1) = False
                mAktiv(2) = False
                mAktiv(3) = False
                mAktiv(4) = True
            Case Is = 6  '  Gewindebolzen
                'Gl , Lg , Sw  , mH CheckBox
                mAktiv(0) = True
                mAktiv(1) = False
                mAktiv(2) = False
                mAktiv(3) = False
                mAktiv(4) = False
            Case Is = 7  '  Gewindesacklochstift
                'Gl , Lg , Sw  , mH CheckBox
                mAktiv(0) = False
                mAktiv(1) = False
                mAktiv(2) = False
                mAktiv(3) = False
                mAktiv(4) = False
            Case Is = 8  '  Gewindesackloch
                'Gl , Lg , Sw  , mH CheckBox
                mAktiv(0) = True
                mAktiv(1) = False
                mAktiv(2) = False
                mAktiv(3) = False
                mAktiv(4) = False
        End Select

        ' For choices 1, 3 and 4 the stored Lw decides which of Lg or Ls is editable, overriding
        ' the first table. For example, choice 1 with Lw = 1 disables Lg and enables Ls. Both
        ' option buttons stay enabled so the user can switch.
        Select Case MenüAuswahl
            Case Is = 1, 3, 4 ' Gewinde Sacklochbohrung, Durchgangsloch, Zapfen
                'LgT , LsT , mB CheckBox
                Select Case Reg.Lesen(Key, "Lw")
                    Case 0
                        mAktiv(1) = True
                        mAktiv(2) = False
                    Case 1
                        mAktiv(1) = False
                        mAktiv(2) = True
                End Select
                LgT.Enabled = True
                LsT.Enabled = True
            ' For every other choice the option buttons just follow slots 1 and 2. These are False
            ' for choices 2 and 5 to 9, so both buttons are disabled.
            Case Else
                LgT.Enabled = mAktiv(1)
                LsT.Enabled = mAktiv(2)
        End Select
        ' The value box and its measure button always share one enable state. This matches what
        ' LgT_Click and LsT_Click set when the user switches later.
        Lg.Enabled = mAktiv(1)
        LgM.Enabled = mAktiv(1)
        Ls.Enabled = mAktiv(2)
        LsM.Enabled = mAktiv(2)
        GLT.Enabled = mAktiv(0)
        GL.Enabled = mAktiv(0)
        GlM.Enabled = mAktiv(0)
        SwT.Enabled = mAktiv(3)
        Lsw.Enabled = mAktiv(3)
        mH.Enabled = mAktiv(4)

        ' Überschriften der Liste2 füllen
        Dim GewiA As Short = CShort(Reg.Lesen(Key, "GA"))
        ' Each "|"-separated part of LI.Überschrift becomes the header of the column with the same
        ' index. More parts than L2 has columns would throw.
        Dim Ueber() As String = LI.Überschrift.Split("|"c)
        For i = 0 To CShort(Ueber.Length - 1)
            L2.Columns.Item(i).HeaderText = Ueber(i)
        Next

        ' Position i of Iw shows or hides column i of L2. Each array has eight entries, so L2 must
        ' not have more columns than that. Iw is only assigned for choices 1 to 9.
        Select Case MenüAuswahl
            Case Is = 1, 2           ' Gewinde Sacklochbohrung, Zapfen Kern
                Iw = {True, True, False, True, False, True, True, False}
            Case Is = 3, 9           ' Durchgangsloch
                Iw = {True, True, False, True, False, False, False, False}
            Case Is = 4              ' d1,d3,d2,d4,d5,P,a,Lg
                Iw = {True, True, False, True, False, True, True, False}
            Case Is = 5           ' zyl. Zapfen für Gew.dbl
                Iw = {True, True, True, False, False, True, True, True}
            Case Is = 6           ' Gewindebolzen
                Iw = {True, True, True, False, False, True, True, False}
            Case Is = 7           ' Gewindesacklochstift
                Iw = {True, True, True, False, False, False, False, False}
            Case Is = 8           ' Gewindesackloch
                Iw = {True, True, True, False, False, True, True, False}
        End Select

        ' Applies the visibility flags by column index, independent of the header loop above.
        For i = 0 To CShort(L2.Columns.Count - 1)
            L2.Columns.Item(i).Visible = Iw(i)
        Next

        ' Choices 3, 7 and 9 use a picture named only by the choice. Every other choice also
        ' depends on GA. Choice 4 borrows the picture of 1, and choice 8 borrows the picture of 5.
        Select Case MenüAuswahl
            Case 3, 7, 9 'Durchgangsloch, Zylindrischer Zapfen, Durchgangsloch D1 D2
                Fu.BildAnzeigen("Gewinde_" & MenüAuswahl.ToString & ".WMF", InfoBild)
            Case Else
                ' Example: GA 6 with choice 8 gives "Gewinde_6_5.WMF". GA 2 with choice 4 gives
                ' "Gewinde_1.WMF". GA 8 and 9 use the fixed prefixes "Gewinde_7_" and "Gewinde_5_"
                ' rather than their own number.
                Select Case GewiA
                    Case Is = 0, 1, 2, 3, 4
                        Select Case MenüAuswahl
                            Case Is = 4 'zylindrischer Zapfen
                                MenüAuswahl = 1
                            Case Is = 8 'Gewindesackloch
                                MenüAuswahl = 5
                        End Select
                        Fu.BildAnzeigen("Gewinde_" & MenüAuswahl.ToString & ".WMF", InfoBild)

                    Case Is = 8 ' UNC zöllig
                        Select Case MenüAuswahl
                            Case Is = 4 'zylindrischer Zapfen
                                MenüAuswahl = 1
                            Case Is = 8 'Gewindesackloch
                                MenüAuswahl = 5
                        End Select
                        Fu.BildAnzeigen("Gewinde_7_" & MenüAuswahl.ToString & ".WMF", InfoBild)

                    Case Is = 9 'Kennelgewinde
                        Select Case MenüAuswahl
                            Case Is = 4 'zylindrischer Zapfen
                                MenüAuswahl = 1
                            Case Is = 8 'Gewindesackloch
                                MenüAuswahl = 5
                        End Select
                        Fu.BildAnzeigen("Gewinde_5_" & MenüAuswahl.ToString & ".WMF", InfoBild)

                    Case Else
                        Select Case MenüAuswahl
                            Case Is = 4 'zylindrischer Zapfen
                                MenüAuswahl = 1
                            Case Is = 8 'Gewindesackloch
                                MenüAuswahl = 5
                        End Select
                        Fu.BildAnzeigen("Gewinde_" & GewiA.ToString & "_" & MenüAuswahl.ToString & ".WMF", InfoBild)
                End Select
        End Select
    End Sub

    ''' <summary>
    ''' A change of thread kind stores GA, reloads G and L2 for the new list, and reapplies the
    ''' stored feature choice. Headers, column visibility and the picture all depend on GA.
    ''' </summary>
    Private Sub GeWa_SelectedIndexChanged(sender As Object, e As EventArgs) Handles GeWa.SelectedIndexChanged
        If aktuall = True Then
            Reg.Schreiben(Key, "GA", GeWa.SelectedIndex)
            GewindeEinlesen()
            WahlAktive1(CShort(Reg.Lesen(Key, "Wahl1")))
        End If
    End Sub
    Private Sub GeWa_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles GeWa.MouseDoubleClick
        OK()
    End Sub

    ''' <summary>
    ''' Loads the thread list for the stored GA into the combo G and the grid L2 with identical row
    ''' order. It then restores the row remembered for that GA. Because G and L2 share row indexes,
    ''' G.SelectedIndex can address L2.Rows directly elsewhere.
    ''' </summary>
    Private Sub GewindeEinlesen()

        Dim i, j, k, NeueZ As Short
        Dim Text As String = ""
        Dim MerkeAktive As Boolean

        ' Saves and restores the flag instead of forcing it, because the method runs both from
        ' Load (flag False) and from GeWa_SelectedIndexChanged (flag True).
        MerkeAktive = aktuall
        aktuall = False

        ' Gewindeliste aktualisieren
        k = CShort(Reg.Lesen(Key, "GA"))
        ' The GA index and the list number are not the same. For example, GA 4 loads list 6 and GA
        ' 5 loads list 5. GA 8 and 9 share list 9 and differ only in the prefix below. Any other
        ' GA leaves LI unchanged.
        Select Case k
            Case 0
                LI = Listen.GewindeListen(1)                    '   1 = Metrisch - Regelgewinde
            Case 1
                LI = Listen.GewindeListen(2)                    '   2 = Metrisch - Feingewinde
            Case 2
                LI = Listen.GewindeListen(3)                    '   3 = Gewinderohr
            Case 3
                LI = Listen.GewindeListen(4)                    '   4 = Pg-Gewinde (cm-Zoll)
            Case 4
                LI = Listen.GewindeListen(6)                    '   6 = amerikanische Gewinde NPT in Zoll
            Case 5
                LI = Listen.GewindeListen(5)                    '   5 = Trapezgewinde
            Case 6
                LI = Listen.GewindeListen(7)                    '   7 = Rundgewinde
            Case 7
                LI = Listen.GewindeListen(8)                    '   8 = Kegelgewinde (aussen)
            Case 8, 9
                LI = Listen.GewindeListen(9)
        End Select
        ' Autosizing is switched off while rows are added and switched back on afterwards, so
        ' sizing is computed once over all rows instead of per added row.
        L2.AutoSizeColumnsMode = Windows.Forms.DataGridViewAutoSizeColumnsMode.None
        L2.AutoSizeRowsMode = Windows.Forms.DataGridViewAutoSizeRowsMode.None

        ' GewindeComboBox aktualisieren
        G.Items.Clear()
        L2.Rows.Clear()
        ' The displayed name is a prefix chosen by GA plus the row's nd text, for example "M " &
        ' "10" gives "M 10". GA 4 also appends a double-quote character. The same text goes into G
        ' and into the L1_G cell, and OK later reads it back as the dimension label.
        For j = 0 To CShort(LI.Anzahl - 1)
            Select Case k
                Case 0 '1=Metrisch Regelgewinde
                    Text = "M " & LI.LG(j).nd
                Case 1 '2=Metrisch Feingewinde
                    Text = "M " & LI.LG(j).nd
                Case 2 '3=Gewinderohr
                    Text = "G " & LI.LG(j).nd
                Case 3 '4=Pg Fett-Kabelverschraubung
                    Text = "Pg " & LI.LG(j).nd
                Case 4 '5=Nippon Pipe Tapered (NPT)
                    Text = "NPT " & LI.LG(j).nd & Chr(34)
                Case 5 '6=Trapezgewinde
                    Text = "TR " & LI.LG(j).nd
                Case 6 '7=Rundgewinde
                    Text = "Rd " & LI.LG(j).nd
                Case 7 '8=Kegelgewinde (aussen)
                    Text = "S " & LI.LG(j).nd
                Case 8 '9=kennelgewinde fein
                    Text = "KS " & LI.LG(j).nd
                Case 9 '10=kennelgewinde fein
                    Text = "KT " & LI.LG(j).nd
            End Select
            G.Items.Add(Text)

            ' Every row copies the diameters, pitch and flank angle from LI. L1_a is derived as
            ' three pitches: P = 1.5 gives 4.5.
            NeueZ = L2.Rows.Add
            L2.Rows.Item(NeueZ).Cells("L1_G").Value = Text
            L2.Rows.Item(NeueZ).Cells("L1_MutterAußen").Value = LI.LG(j).MutterAußen
            L2.Rows.Item(NeueZ).Cells("L1_BolzenAußen").Value = LI.LG(j).BolzenAußen
            L2.Rows.Item(NeueZ).Cells("L1_BolzenKern").Value = LI.LG(j).BolzenKern
            L2.Rows.Item(NeueZ).Cells("L1_MutterKern").Value = LI.LG(j).MutterKern
            L2.Rows.Item(NeueZ).Cells("L1_P").Value = LI.LG(j).P
            L2.Rows.Item(NeueZ).Cells("L1_W").Value = LI.LG(j).Flankenwinkel
            L2.Rows.Item(NeueZ).Cells("L1_a").Value = (LI.LG(j).P * 3)

        Next
        L2.AutoSizeColumnsMode = Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        L2.AutoSizeRowsMode = Windows.Forms.DataGridViewAutoSizeRowsMode.AllCellsExceptHeaders


        'letzte Gewindewahl einlesen und anzeigen
        Dim GewiP As Short = CShort(Reg.Lesen(Key, "GA" & Reg.Lesen(Key, "GA").ToString & "Pos"))
        G.Text = G.Items(GewiP).ToString
        L2.Rows.Item(GewiP).Selected = True

        L2.FirstDisplayedScrollingRowIndex = G.SelectedIndex

        aktuall = MerkeAktive

    End Sub

    ''' <summary>
    ''' Keeps the grid row in step with the combo and re-runs EingabePrüfen, because the depth rules
    ''' depend on the selected row's MutterKern diameter.
    ''' </summary>
    Private Sub G_SelectedIndexChanged(sender As Object, e As EventArgs) Handles G.SelectedIndexChanged
        If aktuall = True Then
            L2.Rows(G.SelectedIndex).Selected = True
            L2.FirstDisplayedScrollingRowIndex = G.SelectedIndex
            EingabePrüfen()
        End If
    End Sub

    ''' <summary>
    ''' Each length edit is stored and then passed through EingabePrüfen. That method may change
    ''' this and the other two values and store them again.
    ''' </summary>
    Private Sub Gl_ValueChanged(sender As Object, e As EventArgs) Handles GL.ValueChanged
        If aktuall = True Then
            Reg.Schreiben(Key, "Gl", GL.Value)
            EingabePrüfen()
        End If
    End Sub
    Private Sub GlM_Click(sender As Object, e As EventArgs) Handles GlM.Click
        If aktuall = True Then CAD.Eingabe_Messen(Me, GL)
    End Sub

    ''' <summary>
    ''' Lw = 0 makes the drill depth Lg the edited value and Ls the derived one. The enable pattern
    ''' matches the one WahlAktive1 applies for Lw = 0.
    ''' </summary>
    Private Sub LgT_Click(sender As Object, e As EventArgs) Handles LgT.Click
        If aktuall = True Then
            Reg.Schreiben(Key, "Lw", 0)
            Lg.Enabled = True
            LgM.Enabled = True
            Ls.Enabled = False
            LsM.Enabled = False
        End If
    End Sub

    Private Sub Lg_ValueChanged(sender As Object, e As EventArgs) Handles Lg.ValueChanged
        If aktuall = True Then
            Reg.Schreiben(Key, "Lg", Lg.Value)
            EingabePrüfen()
        End If
    End Sub
    Private Sub LgM_Click(sender As Object, e As EventArgs) Handles LgM.Click
        If aktuall = True Then CAD.Eingabe_Messen(Me, Lg)
    End Sub

    ''' <summary>
    ''' Lw = 1 makes the counterbore depth Ls the edited value, and EingabePrüfen then derives Lg
    ''' from it.
    ''' </summary>
    Private Sub LsT_Click(sender As Object, e As EventArgs) Handles LsT.Click
        If aktuall = True Then
            Reg.Schreiben(Key, "Lw", 1)
            Lg.Enabled = False
            LgM.Enabled = False
            Ls.Enabled = True
            LsM.Enabled = True
        End If
    End Sub
    Private Sub Ls_ValueChanged(sender As Object, e As EventArgs) Handles Ls.ValueChanged
        If aktuall = True Then
            Reg.Schreiben(Key, "Ls", Ls.Value)
            EingabePrüfen()
        End If
    End Sub
    Private Sub LsM_Click(sender As Object, e As EventArgs) Handles LsM.Click
        If aktuall = True Then CAD.Eingabe_Messen(Me, Ls)
    End Sub

    ''' <summary>
    ''' The index is stored. The angle itself is later parsed from Lsw.Text in EingabePrüfen and in
    ''' OK.
    ''' </summary>
    Private Sub Lsw_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Lsw.SelectedIndexChanged
        If aktuall = True Then
            Reg.Schreiben(Key, "Lsw", Lsw.SelectedIndex)
            EingabePrüfen()
        End If
    End Sub

    ''' <summary>
    ''' Stores the selected row under the per-thread-kind key and mirrors its text into G. aktuall
    ''' is lowered meanwhile, so the resulting combo change does not bounce back into L2 or
    ''' EingabePrüfen.
    ''' </summary>
    Private Sub L2_SelectionChanged(sender As Object, e As EventArgs) Handles L2.SelectionChanged
        If aktuall = True AndAlso L2.SelectedRows.Count > 0 Then
            aktuall = False
            Dim GewiP As Short = CShort(L2.SelectedRows(0).Index)
            Reg.Schreiben(Key, "GA" & Reg.Lesen(Key, "GA").ToString & "Pos", GewiP)
            G.Text = G.Items(GewiP).ToString
            aktuall = True
        End If
    End Sub
    Private Sub L2_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles L2.MouseDoubleClick
        OK()
    End Sub

    ''' <summary>
    ''' The drawing option checkboxes and the insert mode are stored under "Einstellungen" rather
    ''' than under Key. That is the same section Load reads them from.
    ''' </summary>
    Private Sub mM_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mM.CheckStateChanged
        If aktuall = True Then Reg.Schreiben("Einstellungen", "mM", CInt(mM.CheckState))
    End Sub
    Private Sub vZ_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles vZ.CheckStateChanged
        If aktuall = True Then Reg.Schreiben("Einstellungen", "vZ", CInt(vZ.CheckState))
    End Sub
    Private Sub mB_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mB.CheckStateChanged
        If aktuall = True Then Reg.Schreiben("Einstellungen", "mB", CInt(mB.CheckState))
    End Sub
    Private Sub mH_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mH.CheckStateChanged
        If aktuall = True Then Reg.Schreiben("Einstellungen", "mH", CInt(mH.CheckState))
    End Sub
    Private Sub aB0_CheckedChanged(sender As Object, e As EventArgs) Handles aB0.CheckedChanged
        If aktuall = True Then Reg.Schreiben("Einstellungen", "aB", 0)
    End Sub
    Private Sub aB1_CheckedChanged(sender As Object, e As EventArgs) Handles aB1.CheckedChanged
        If aktuall = True Then Reg.Schreiben("Einstellungen", "aB", 1)
    End Sub
    Private Sub aB2_CheckedChanged(sender As Object, e As EventArgs) Handles aB2.CheckedChanged
        If aktuall = True Then Reg.Schreiben("Einstellungen", "aB", 2)
    End Sub

    ''' <summary>
    ''' Makes Gl, Lg and Ls consistent for the selected thread and angle, clamps them to 1 to 100,
    ''' and writes them back to the controls and Reg. It is only called from handlers that already
    ''' checked aktuall, so ending with aktuall True restores the previous state.
    ''' </summary>
    Private Sub EingabePrüfen()
        Dim Gewinde As DataGridViewRow
        Dim D1, Sw, GlWert, LgWert, LsWert As Double
        Dim Lw As Short
        Dim ls1, ls2, bs As Double

        aktuall = False
        ' Needs a selected L2 row; with none, SelectedRows(0) throws.
        Gewinde = L2.Rows(L2.SelectedRows(0).Index)
        D1 = CDbl(Gewinde.Cells("L1_MutterKern").Value)
        ' The first three characters of the Lsw text, with spaces trimmed, are parsed as the angle
        ' in degrees. A text beginning "90 " gives 90. A text shorter than three characters
        ' throws.
        Sw = CDbl(Lsw.Text.Substring(0, 3).Trim(CChar(" ")))
        GlWert = CDbl(GL.Value)
        LgWert = CDbl(Lg.Value)
        LsWert = CDbl(Ls.Value)
        Lw = CShort(Reg.Lesen(Key, "Lw"))

        ' Only the upper limit is applied to all three values. The lower limit is used only for Lg
        ' in the Lw = 1 branch.
        Const Min As Double = 1
        Const Max As Double = 100
        If GlWert > Max Then GlWert = Max
        If LgWert > Max Then LgWert = Max
        If LsWert > Max Then LsWert = Max

        ' Mindestlänge mB
        ls1 = D1 / 2 / System.Math.Sin(Sw / 2 * (0.017453292519943295))
        ls2 = D1 / 2
        bs = System.Math.Sqrt((ls1 * ls1 - ls2 * ls2))

        Select Case Lw
            Case Is = 0 ' Gw geht in Tiefe
                ' The drill depth is never shorter than the thread length. Example with bs =
                ' 2.8868: Gl 12 and Lg 10 give Lg 12 and Ls 14.8868. With Lg 99, Lg exceeds 100 −
                ' bs, so Ls becomes 100 and Lg becomes 97.1132.
                If GlWert > LgWert Then LgWert = GlWert
                LsWert = LgWert + bs
                If LgWert > (Max - bs) Then
                    LsWert = Max
                    LgWert = Max - bs
                End If
            Case Is = 1 ' Senk geht in Tiefe
                ' Ls is raised only if the thread would not fit above the cone. Example: Gl 12 and
                ' Ls 13 give 12 > 10.1132, so Ls becomes 14.8868 and Lg becomes 12. If the derived
                ' Lg falls below 1, Lg is set to 1 and Ls to 1 + bs.
                If GlWert > (LsWert - bs) Then LsWert = GlWert + bs
                LgWert = LsWert - bs
                If LgWert < Min Then
                    LgWert = Min
                    LsWert = LgWert + bs
                End If
        End Select

        ' aktuall is False here, so these assignments do not re-enter the ValueChanged handlers.
        ' Each value is therefore stored explicitly.
        GL.Value = CDec(GlWert)
        Reg.Schreiben(Key, "Gl", GL.Value)
        Lg.Value = CDec(LgWert)
        Reg.Schreiben(Key, "Lg", Lg.Value)
        Ls.Value = CDec(LsWert)
        Reg.Schreiben(Key, "Ls", Ls.Value)
        aktuall = True
    End Sub
    Private Sub GWL_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles GWL.MouseDoubleClick
        OK()
    End Sub

    Private Sub GWL__ItemClicked(sender As Object, e As ToolStripItemClickedEventArgs) Handles GWL.ItemClicked
        GWL_Aktive(CShort(e.ClickedItem.Tag))
    End Sub
    ''' <summary>
    ''' Checks exactly the GWL item matching Nr and stores Nr as "GlW". OK reads it back as IBL,
    ''' which selects the arc angles in the top-view features 3, 7 and 9. A number outside 0 to 7
    ''' unchecks all eight but is still stored.
    ''' </summary>
    Private Sub GWL_Aktive(ByVal Nr As Short)

        Dim mAktiv(4) As Boolean

        If Nr = 0 Then GWL_0.Checked = True Else GWL_0.Checked = False
        If Nr = 1 Then GWL_1.Checked = True Else GWL_1.Checked = False
        If Nr = 2 Then GWL_2.Checked = True Else GWL_2.Checked = False
        If Nr = 3 Then GWL_3.Checked = True Else GWL_3.Checked = False
        If Nr = 4 Then GWL_4.Checked = True Else GWL_4.Checked = False
        If Nr = 5 Then GWL_5.Checked = True Else GWL_5.Checked = False
        If Nr = 6 Then GWL_6.Checked = True Else GWL_6.Checked = False
        If Nr = 7 Then GWL_7.Checked = True Else GWL_7.Checked = False

        Reg.Schreiben(Key, "GlW", Nr)

    End Sub

    ''' <summary>
    ''' Stores the new checked state and re-runs the window fitting. Unlike the TsFix handler, this
    ''' one is skipped while aktuall is False.
    ''' </summary>
    Private Sub mnuTsErw_Click(sender As Object, e As EventArgs) Handles mnuTsErw.Click
        If aktuall = True Then
            Reg.Schreiben(Key, "TsErw", mnuTsErw.Checked)
            Fu.FensterAnpassen(Me, Key, 1, StartCode)
        End If
    End Sub

    Private Sub mnuTsFix_Click(sender As Object, e As EventArgs) Handles mnuTsFix.Click
        Reg.Schreiben(Key, "TsFix", mnuTsFix.Checked)
        Fu.FensterAnpassen(Me, Key, 1, StartCode)
    End Sub

    Private Sub mnuTsOK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuTsOK.Click
        OK()
    End Sub

    ''' <summary>
    ''' aktuall is lowered around the minimize so the resulting move is not passed to Fu.FormMove.
    ''' </summary>
    Private Sub mnuTsMin_Click(sender As Object, e As EventArgs) Handles mnuTsMin.Click
        aktuall = False
        Me.WindowState = FormWindowState.Minimized
        aktuall = True
    End Sub

    Private Sub mnuTsHilf_Click(sender As Object, e As EventArgs) Handles mnuTsHilf.Click
        Dim Hilfedatei As String = "gewinde.html"
        Fu.HilfeDateiStart(Hilfedatei)
    End Sub

    Private Sub mnuTsAus_Click(sender As Object, e As EventArgs) Handles mnuTsAus.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Runs only when CAD.Start returns True. It hides the form, saves CAD state and reads all
    ''' inputs from Reg and the selected L2 row. It then builds the points for the stored feature
    ''' choice, draws and dimensions them, and inserts the new elements as a block. Finally it
    ''' restores CAD state and shows the form again. The two 3D choices exit early with the same
    ''' restore sequence when CAD.ImPapierbereich is True.
    ''' </summary>
    Private Sub OK()

        Dim SenkWi, EckA, EckE, Aw270p, Aw90Z, Aw90p, Aw270Z, S1ec, Z1, Z2 As Double
        ' Twelve points for the 2D features: columns 0 to 2 hold x, y and z. Column 3 is set only
        ' for the circle point of features 3 and 7 and for the arc end point.
        Dim OBVAZA(,) As Double = New Double(11, 3) {}
        Dim P1(0, 3) As Double
        Dim P(0, 2) As Double

        If CAD.Start(True, True) = True Then
            Fu.FensterEinAus(Me, False)
            Dim OBVAZA1() As Double
            Dim Ra1, D2w, D3W, D1w, D4w, Pw, aw, ZW, Aw90, Aw270, GewL, Lgw, LsWert, Lwe, GwLaDor, Wi, Ladd1, Aa, Sw, tz, Ii As Double
            Dim Bez, Gzi, GlText As String
            Dim aGewinde As DataGridViewRow
            Dim j, GwZus, GwReg, GwPkt, Lgwk, IB, IBL As Short
            Dim GewiA As Short = CShort(Reg.Lesen(Key, "GA"))
            tz = 1.78333
            Bez = ""

            ' These save calls are paired with AltParameterSetzen, BksSetzen and ZurückEnde at the
            ' end, and in both early exits.
            CAD.ZurückAnfang()
            CAD.StatusAnzeige(Sp.Ge(0), False)

            CAD.BksSichernWsetzen()
            CAD.AltParameterSichern()

            ' Every offset read from "Einstellungen" is multiplied by this factor, so the
            ' extension (ZW) and dimension spacings (Aw90, Aw270) follow the drawing scale.
            Ra1 = Fu.MassstabSkalierungAsDouble(0)

            aGewinde = L2.Rows.Item(L2.SelectedRows(0).Index)
            Gzi = aGewinde.Cells("L1_G").Value.ToString ' Gewindeangabe Bemassung
            GlText = Gzi

            ZW = CDbl(Reg.Lesen("Einstellungen", "MlÜs")) * Ra1
            Aw90 = CDbl(Reg.Lesen("Einstellungen", "AbVollBem")) * Ra1
            Aw270 = CDbl(Reg.Lesen("Einstellungen", "AbBemBem")) * Ra1

            ' Gewindewerte lesen
            GewL = CDbl(Reg.Lesen(Key, "Gl"))
            Lgw = CDbl(Reg.Lesen(Key, "Lg"))
            LsWert = CDbl(Reg.Lesen(Key, "Ls"))
            ' The part of the counterbore depth below the drill depth. Lg 12 and Ls 14.8868 give
            ' Lwe = 2.8868, the cone tip height when EingabePrüfen has run.
            Lwe = LsWert - Lgw

            ' Parsed the same way as in EingabePrüfen. Wi = 180 suppresses the cone dimensions and
            ' the bottom line in the blind-hole feature.
            Wi = CDbl(Lsw.Text.Substring(0, 3).Trim(CChar(" ")))

            Lgwk = CShort(CInt(Reg.Lesen(Key, "Lw")))

            IB = CShort(CInt(Reg.Lesen(Key, "Wahl1")))
            IBL = CShort(CInt(Reg.Lesen(Key, "GLW")))

            ' Aufnahme A setzen
            D2w = CDbl(aGewinde.Cells("L1_MutterAußen").Value)
            D1w = CDbl(aGewinde.Cells("L1_MutterKern").Value)
            D3W = CDbl(aGewinde.Cells("L1_BolzenAußen").Value)
            D4w = CDbl(aGewinde.Cells("L1_BolzenKern").Value)
            Pw = CDbl(aGewinde.Cells("L1_P").Value)
            aw = CDbl(aGewinde.Cells("L1_a").Value)
            ' Half the flank angle, so 60 in the grid gives Ii = 30. The division acts on the
            ' late-bound cell value, which Option Strict Off allows.
            Ii = CDbl(aGewinde.Cells("L1_W").Value / 2)

            ' For the outer features 5 to 8, GA 5 and 6 use BolzenKern as the outer diameter. GA 8
            ' and 9 shift both values, and D2w is taken from D3W before D3W is overwritten.
            Select Case GewiA
                Case Is = 5, 6
                    Select Case IB
                        Case Is = 5, 6, 7, 8
                            D2w = D4w
                    End Select
                Case Is = 8, 9
                    Select Case IB
                        Case Is = 5, 6, 7, 8
                            D2w = D3W
                            D3W = D4w
                    End Select
            End Select

            '1 - Element
            P(0, 0) = 0
            P(0, 1) = 0
            P(0, 2) = 0
            ' The element count before drawing. Together with Zmax after drawing, it bounds the
            ' range that is rotated and inserted as a block, so it must be read before the first
            ' Add call.
            Dim Zei As Integer = CAD.LetztesElement()

            ' Bemassung Gewindebohrtiefe
            Gzi = Gzi.Replace("1/10", "\A1;{\H0.3x;\H2.367x;\S1^;}/\A1;{\H0.3x;\H2.367x;\S^10;}""")
            Gzi = Gzi.Replace("1/8", "\A1;{\H0.3x;\H2.367x;\S1^;}/\A1;{\H0.3x;\H2.367x;\S^8;}""")
            Gzi = Gzi.Replace("1/6", "\A1;{\H0.3x;\H2.367x;\S1^;}/\A1;{\H0.3x;\H2.367x;\S^6;}""")
            Gzi = Gzi.Replace("1/4", "\A1;{\H0.3x;\H2.367x;\S1^;}/\A1;{\H0.3x;\H2.367x;\S^4;}""")
            Gzi = Gzi.Replace("3/8", "\A1;{\H0.3x;\H2.367x;\S3^;}/\A1;{\H0.3x;\H2.367x;\S^8;}""")
            Gzi = Gzi.Replace("1/2", "\A1;{\H0.3x;\H2.367x;\S1^;}/\A1;{\H0.3x;\H2.367x;\S^2;}""")
            Gzi = Gzi.Replace("5/8", "\A1;{\H0.3x;\H2.367x;\S5^;}/\A1;{\H0.3x;\H2.367x;\S^8;}""")
            Gzi = Gzi.Replace("3/4", "\A1;{\H0.3x;\H2.367x;\S3^;}/\A1;{\H0.3x;\H2.367x;\S^4;}""")
            Gzi = Gzi.Replace(" ", "")

            Dim Zmax As Integer
            Dim R, Hi As Object
            Dim Gwoki As Boolean

            ' Sets the radial flank height GwLaDor, the axial flank length Sw and the flat length
            ' Ladd1 used by the 3D profile loops. Two flanks plus two flats make up one pitch.
            Select Case GewiA
                ' If Fu.GradInBogenmass converts degrees like the constant does, Sw comes out as
                ' Pw/2 and Ladd1 as 0, giving a profile of flanks only.
                Case Is = 4 ' NPT-Gewinde
                    GwLaDor = Pw / 2 / System.Math.Tan(Fu.GradInBogenmass(Ii))
                    Sw = System.Math.Tan(0.017453292519943295 * Ii) * GwLaDor
                    Ladd1 = ((Pw - Sw) - Sw) / 2
                ' Z1 and Z2 are fixed multiples of Pw, set only for choices 4 and 8. The four
                ' angles tilt the arc end points by Ii away from vertical.
                Case Is = 6 ' Rundgewinde
                    Ladd1 = Pw / 4
                    Select Case IB
                        Case Is = 4
                            Z1 = 0.25597 * Pw
                            Z2 = 0.22105 * Pw
                        Case Is = 8
                            Z1 = 0.23851 * Pw
                            Z2 = Z1
                    End Select
                    Aw270p = Fu.GradInBogenmass(90 - Ii)
                    Aw90Z = Fu.GradInBogenmass(270 + Ii)
                    Aw90p = Fu.GradInBogenmass(90 + Ii)
                    Aw270Z = Fu.GradInBogenmass(270 - Ii)

                    GwLaDor = (D2w - D1w) / 2
                    Sw = Pw / 2
                    Ladd1 = Pw / 2
                ' Here Ladd1 is tan(2·Ii)·GwLaDor, and Sw takes half of what is left of the pitch,
                ' so Sw + Ladd1 + Sw = Pw.
                Case Is = 7 ' Kegelgewinde
                    GwLaDor = (D2w - D1w) / 2
                    Ladd1 = System.Math.Tan(0.017453292519943295 * Ii * 2) * GwLaDor
                    Sw = (Pw - Ladd1) / 2
                ' Example: D2w 10, D3W 8.8, Ii 30 and Pw 1.5 give GwLaDor 0.6, Sw 0.3464 and Ladd1
                ' 0.4036. Two of each sum to 1.5.
                Case Else
                    GwLaDor = (D2w - D3W) / 2
                    Sw = System.Math.Tan(0.017453292519943295 * Ii) * GwLaDor
                    Ladd1 = ((Pw - Sw) - Sw) / 2
            End Select


            ' IB is the stored feature choice 1 to 9. Each case fills its own point layout, so
            ' point numbers mean different things in different cases.
            Select Case IB
                ' Side section of a blind hole with the top at the origin. Points 0 to 4 trace the
                ' bore at diameter D1w down to Lgw, with the tip on the axis at Lgw + Lwe. Points
                ' 7 to 10 are the thread diameter D2w down to GewL. Points 5 and 6 span the axis
                ' plus ZW beyond each end.
                Case Is = 1 ' Gewinde Sacklochbohrung
                    SenkWi = 270
                    OBVAZA(0, 0) = P(0, 0) - D1w / 2
                    OBVAZA(0, 1) = P(0, 1)
                    OBVAZA(0, 2) = 0
                    OBVAZA(1, 0) = OBVAZA(0, 0)
                    OBVAZA(1, 1) = OBVAZA(0, 1) - Lgw
                    OBVAZA(1, 2) = 0
                    OBVAZA(2, 0) = P(0, 0)
                    OBVAZA(2, 1) = (P(0, 1) - Lgw) - Lwe
                    OBVAZA(2, 2) = 0
                    OBVAZA(4, 0) = P(0, 0) + D1w / 2
                    OBVAZA(4, 1) = P(0, 1)
                    OBVAZA(4, 2) = 0
                    OBVAZA(3, 0) = OBVAZA(4, 0)
                    OBVAZA(3, 1) = OBVAZA(4, 1) - Lgw
                    OBVAZA(3, 2) = 0
                    OBVAZA(7, 0) = P(0, 0) - D2w / 2
                    OBVAZA(7, 1) = P(0, 1)
                    OBVAZA(7, 2) = 0
                    OBVAZA(8, 0) = OBVAZA(7, 0)
                    OBVAZA(8, 1) = OBVAZA(7, 1) - GewL
                    OBVAZA(8, 2) = 0
                    OBVAZA(10, 0) = P(0, 0) + D2w / 2
                    OBVAZA(10, 1) = P(0, 1)
                    OBVAZA(10, 2) = 0

                    OBVAZA(9, 0) = OBVAZA(10, 0)
                    OBVAZA(9, 1) = OBVAZA(4, 1) - GewL
                    OBVAZA(9, 2) = 0
                    OBVAZA(5, 0) = P(0, 0)
                    OBVAZA(5, 1) = P(0, 1) + ZW
                    OBVAZA(5, 2) = 0
                    OBVAZA(6, 0) = P(0, 0)
                    OBVAZA(6, 1) = P(0, 1) - Lgw - Lwe - ZW
                    OBVAZA(6, 2) = 0

                    ' For GA 4 the vertical edge points are replaced by intersections that
                    ' CAD.Inters computes along the directions 270° ± tz. The bore and the thread
                    ' lines then taper.
                    If GewiA = 4 Then
                        'Inters 1,8,9,3
                        Hi = CAD.Inters(OBVAZA, 0, Nothing, Fu.GradInBogenmass(270 + tz), 1, 2, Nothing, 3)
                        OBVAZA(1, 0) = Hi(0)
                        OBVAZA(1, 1) = Hi(1)
                        OBVAZA(1, 2) = Hi(2)

                        Hi = CAD.Inters(OBVAZA, 4, Nothing, Fu.GradInBogenmass(270 - tz), 3, 2, Nothing, 3)
                        OBVAZA(3, 0) = Hi(0)
                        OBVAZA(3, 1) = Hi(1)
                        OBVAZA(3, 2) = Hi(2)

                        Hi = CAD.Inters(OBVAZA, 7, Nothing, Fu.GradInBogenmass(270 + tz), 8, 9, Nothing, 3)
                        OBVAZA(8, 0) = Hi(0)
                        OBVAZA(8, 1) = Hi(1)
                        OBVAZA(8, 2) = Hi(2)

                        Hi = CAD.Inters(OBVAZA, 10, Nothing, Fu.GradInBogenmass(270 - tz), 8, 9, Nothing, 3)
                        OBVAZA(9, 0) = Hi(0)
                        OBVAZA(9, 1) = Hi(1)
                        OBVAZA(9, 2) = Hi(2)
                    End If

                    ' vZ chooses the layers: unchecked puts the bore on layer 1 and the thread
                    ' lines on layer 2, checked puts both on layer 3. mM uses layer 5, mB layer 9
                    ' and mH layer 7 throughout OK.
                    If vZ.CheckState = CheckState.Unchecked Then Layer.NummerSeiteSetzen(1, "ZE", False) Else Layer.NummerSeiteSetzen(3, "ZE", False)
                    CAD.AddLwPolyline(OBVAZA, 0, 4, False)

                    ' The line across the bore bottom is skipped for a flat 180° bottom, or when
                    ' the thread runs the full drill depth.
                    If Wi <> 180 And GewL <> Lgw Then CAD.AddLine(OBVAZA, 1, 3, 0, 0)
                    CAD.AddLine(OBVAZA, 8, 9, 0, 0)
                    If vZ.CheckState = CheckState.Unchecked Then Layer.NummerSeiteSetzen(2, "ZE", False) Else Layer.NummerSeiteSetzen(3, "ZE", False)
                    CAD.AddLine(OBVAZA, 7, 8, 0, 0)
                    CAD.AddLine(OBVAZA, 9, 10, 0, 0)
                    If mM.CheckState = CheckState.Checked Then
                        Layer.NummerSeiteSetzen(5, "ZE", False)
                        CAD.AddLine(OBVAZA, 5, 6, 0, 0)
                    End If

                    ' Vertical thread length on the left, thread diameter labelled with Gzi on
                    ' top, and drill depth on the right. With an angle other than 180, the tip
                    ' depth is offset by Aw90 + Aw270 and the cone angle is added too.
                    If mB.CheckState = CheckState.Checked Then
                        Layer.NummerSeiteSetzen(9, "ZE", False)
                        CAD.AddDimLinear(OBVAZA, 7, 8, CSng(-Aw90), "V", "")
                        CAD.AddDimLinear(OBVAZA, 7, 10, CSng(Aw90), "H", Gzi)
                        If Wi <> 180 Then
                            CAD.AddDimLinear(OBVAZA, 10, 3, CSng(Aw90), "V", "")
                            CAD.AddDimLinear(OBVAZA, 10, 2, CSng(Aw90 + Aw270), "V", "")
                            CAD.AddDimAngular(OBVAZA, 1, 2, 3, CSng(-Aw90), "")
                        Else
                            CAD.AddDimLinear(OBVAZA, 10, 3, CSng(Aw90), "V", "")
                        End If
                    End If
                    If mH.CheckState = CheckState.Checked Then
                        Layer.NummerSeiteSetzen(7, "ZE", False)
                        CAD.AddLine(OBVAZA, 7, 10, 0, 0)
                    End If
                ' Two vertical pairs at D1w and D2w down to GewL, drawn as separate lines rather
                ' than a polyline. Points 4 and 5 form the axis.
                Case Is = 2 ' Zapfen Gewindekern bei Gew-Dbl
                    SenkWi = 270
                    OBVAZA(0, 0) = P(0, 0) - D1w / 2
                    OBVAZA(0, 1) = P(0, 1)
                    OBVAZA(0, 2) = 0
                    OBVAZA(1, 0) = OBVAZA(0, 0)
                    OBVAZA(1, 1) = OBVAZA(0, 1) - GewL
                    OBVAZA(1, 2) = 0
                    OBVAZA(2, 0) = P(0, 0) + D1w / 2
                    OBVAZA(2, 1) = P(0, 1)
                    OBVAZA(2, 2) = 0
                    OBVAZA(3, 0) = OBVAZA(2, 0)
                    OBVAZA(3, 1) = OBVAZA(2, 1) - GewL
                    OBVAZA(3, 2) = 0
                    OBVAZA(4, 0) = P(0, 0)
                    OBVAZA(4, 1) = P(0, 1) + ZW
                    OBVAZA(4, 2) = 0
                    OBVAZA(5, 0) = P(0, 0)
                    OBVAZA(5, 1) = (P(0, 1) - GewL) - ZW
                    OBVAZA(5, 2) = 0
                    OBVAZA(6, 0) = P(0, 0) - D2w / 2
                    OBVAZA(6, 1) = P(0, 1)
                    OBVAZA(6, 2) = 0
                    OBVAZA(7, 0) = OBVAZA(6, 0)
                    OBVAZA(7, 1) = OBVAZA(6, 1) - GewL
                    OBVAZA(7, 2) = 0
                    OBVAZA(8, 0) = P(0, 0) + D2w / 2
                    OBVAZA(8, 1) = P(0, 1)
                    OBVAZA(8, 2) = 0
                    OBVAZA(9, 0) = OBVAZA(8, 0)
                    OBVAZA(9, 1) = OBVAZA(8, 1) - GewL
                    OBVAZA(9, 2) = 0
                    If GewiA = 4 Then
                        ' Inters 0_7,1_9,6_2_7,9,3_6_7_9
                        Hi = CAD.Inters(OBVAZA, 0, Nothing, Fu.GradInBogenmass(270 + tz), 7, 9, Nothing, 3)
                        OBVAZA(1, 0) = Hi(0)
                        OBVAZA(1, 1) = Hi(1)
                        OBVAZA(1, 2) = Hi(2)

                        Hi = CAD.Inters(OBVAZA, 2, Nothing, Fu.GradInBogenmass(270 - tz), 7, 9, Nothing, 3)
                        OBVAZA(3, 0) = Hi(0)
                        OBVAZA(3, 1) = Hi(1)
                        OBVAZA(3, 2) = Hi(2)

                        Hi = CAD.Inters(OBVAZA, 6, Nothing, Fu.GradInBogenmass(270 + tz), 7, 9, Nothing, 3)
                        OBVAZA(7, 0) = Hi(0)
                        OBVAZA(7, 1) = Hi(1)
                        OBVAZA(7, 2) = Hi(2)

                        Hi = CAD.Inters(OBVAZA, 8, Nothing, Fu.GradInBogenmass(270 - tz), 7, 9, Nothing, 3)
                        OBVAZA(9, 0) = Hi(0)
                        OBVAZA(9, 1) = Hi(1)
                        OBVAZA(9, 2) = Hi(2)
                    End If
                    If vZ.CheckState = CheckState.Unchecked Then Layer.NummerSeiteSetzen(1, "ZE", False) Else Layer.NummerSeiteSetzen(3, "ZE", False)
                    CAD.AddLine(OBVAZA, 0, 1, 0, 0)
                    CAD.AddLine(OBVAZA, 2, 3, 0, 0)
                    If vZ.CheckState = CheckState.Unchecked Then Layer.NummerSeiteSetzen(2, "ZE", False) Else Layer.NummerSeiteSetzen(3, "ZE", False)
                    CAD.AddLine(OBVAZA, 6, 7, 0, 0)
                    CAD.AddLine(OBVAZA, 8, 9, 0, 0)
                    If mM.CheckState = CheckState.Checked Then
                        Layer.NummerSeiteSetzen(5, "ZE", False)
                        CAD.AddLine(OBVAZA, 4, 5, 0, 0)
                    End If
                    If mB.CheckState = CheckState.Checked Then
                        Layer.NummerSeiteSetzen(9, "ZE", False)
                        CAD.AddDimLinear(OBVAZA, 6, 7, CSng(-Aw90), "V", "")
                        CAD.AddDimLinear(OBVAZA, 6, 8, CSng(Aw90), "H", Gzi)
                    End If
                    If mH.CheckState = CheckState.Checked Then
                        Layer.NummerSeiteSetzen(7, "ZE", False)
                        CAD.AddLine(OBVAZA, 6, 8, 0, 0)
                        CAD.AddLine(OBVAZA, 7, 9, 0, 0)
                    End If
                ' Top view on the origin: a circle for the core and an arc on the D2w/2 circle.
                ' Points 0 to 3 span cross lines extending ZW beyond D2w/2, and points 4 and 5
                ' carry the diameter dimension.
                Case Is = 3, 9 ' Durchgangsloch, Durchgangsloch ohne Senkung D1 D2
                    SenkWi = 0
                    OBVAZA(0, 0) = P(0, 0) - D2w / 2 - ZW
                    OBVAZA(0, 1) = P(0, 1)
                    OBVAZA(0, 2) = 0
                    OBVAZA(1, 0) = P(0, 0) + D2w / 2 + ZW
                    OBVAZA(1, 1) = P(0, 1)
                    OBVAZA(1, 2) = 0
                    OBVAZA(2, 0) = P(0, 0)
                    OBVAZA(2, 1) = P(0, 1) + D2w / 2 + ZW
                    OBVAZA(2, 2) = 0
                    OBVAZA(3, 0) = P(0, 0)
                    OBVAZA(3, 1) = P(0, 1) - D2w / 2 - ZW
                    OBVAZA(3, 2) = 0
                    OBVAZA(4, 0) = P(0, 0) - D2w / 2
                    OBVAZA(4, 1) = P(0, 1)
                    OBVAZA(4, 2) = 0
                    OBVAZA(5, 0) = P(0, 0) + D2w / 2
                    OBVAZA(5, 1) = P(0, 1)
                    OBVAZA(5, 2) = 0
                    OBVAZA(6, 0) = P(0, 0)
                    OBVAZA(6, 1) = P(0, 1)
                    OBVAZA(6, 2) = 0
                    OBVAZA(6, 3) = D1w / 2
                    ' Ansatz Sechseck SL und  oder SW
                    Select Case IBL
                        Case Is = 0 ' Wi=257.5 
                            EckA = Fu.GradInBogenmass(257.5)
                            EckE = Fu.GradInBogenmass(192.5)
                            S1ec = 3.43084
                        Case Is = 1 ' Senk Wi=347.5
                            EckA = Fu.GradInBogenmass(347.5)
                            EckE = Fu.GradInBogenmass(282.5)
                            S1ec = 3.43084
                        Case Is = 2 ' Senktiefe Wi=77.5
                            EckA = Fu.GradInBogenmass(77.5)
                            EckE = Fu.GradInBogenmass(12.5)
                            S1ec = 3.43084
                        Case Is = 3 ' Gewindebl-Wi=167.5
                            EckA = Fu.GradInBogenmass(167.5)
                            EckE = Fu.GradInBogenmass(102.5)
                            S1ec = 3.43084
                        Case Is = 4
                            EckA = Fu.GradInBogenmass(257.5)
                            EckE = Fu.GradInBogenmass(167.5)
                            S1ec = 2.41421042
                        Case Is = 5
                            EckA = Fu.GradInBogenmass(347.5)
                            EckE = Fu.GradInBogenmass(257.5)
                            S1ec = 2.41421042
                        Case Is = 6
                            EckA = Fu.GradInBogenmass(77.5)
                            EckE = Fu.GradInBogenmass(347.5)
                            S1ec = 2.41421042
                        Case Is = 7
                            EckA = Fu.GradInBogenmass(167.5)
                            EckE = Fu.GradInBogenmass(77.5)
                            S1ec = 2.41421042
                    End Select
                    ' The arc end points lie on radius D2w/2 around point 6. The S1ec value goes
                    ' into column 3 of the end point before AddArc is called.
                    R = CAD.Polar(OBVAZA, 6, EckA, D2w / 2)
                    OBVAZA(7, 0) = R(0)
                    OBVAZA(7, 1) = R(1)
                    OBVAZA(7, 2) = 0
                    R = CAD.Polar(OBVAZA, 6, EckE, D2w / 2)
                    OBVAZA(8, 0) = R(0)
                    OBVAZA(8, 1) = R(1)
                    OBVAZA(8, 2) = 0
                    OBVAZA(8, 3) = S1ec
                    If vZ.CheckState = CheckState.Unchecked Then Layer.NummerSeiteSetzen(1, "ZE", False) Else Layer.NummerSeiteSetzen(3, "ZE", False)
                    CAD.AddCircle(OBVAZA, 6)
                    If vZ.CheckState = CheckState.Unchecked Then Layer.NummerSeiteSetzen(2, "ZE", False) Else Layer.NummerSeiteSetzen(3, "ZE", False)
                    CAD.AddArc(OBVAZA, 7, 8)
                    If mM.CheckState = CheckState.Checked Then
                        Layer.NummerSeiteSetzen(5, "ZE", False)
                        CAD.AddLine(OBVAZA, 0, 1, 0, 0)
                        CAD.AddLine(OBVAZA, 2, 3, 0, 0)
                    End If
                    If mB.CheckState = CheckState.Checked Then
                        Layer.NummerSeiteSetzen(9, "ZE", False)
                        CAD.AddDimLinear(OBVAZA, 4, 5, CSng(D2w / 2 + Aw90), "H", Gzi)
                    End If
                ' 3D feature: a profile of GwPkt alternating thread points is built in Ker, closed
                ' over the drill depth and cone, turned into a region, revolved and then rotated
                ' into place.
                Case Is = 4 ' konischer Zapfen
                    SenkWi = 0
                    ' No solid is built in paper space. The same restore steps as at the end of OK
                    ' run before the form reappears.
                    If CAD.ImPapierbereich = True Then
                        '3D nicht im Papierbereich
                        CAD.StatusAnzeige("", False)
                        CAD.AltParameterSetzen()
                        CAD.BksSetzen()
                        CAD.ZurückEnde()
                        Fu.FensterEinAus(Me, True)
                        Exit Sub
                    End If
                    ' One loop pass covers half a pitch and writes two points, so the count is
                    ' rounded down to whole half pitches. GewL 12 and Pw 1.5 give 32 points in 16
                    ' passes. GewL below Pw/2 gives 0, and the loop is skipped.
                    GwPkt = CShort(Int(GewL / Pw * 2) * 2) ' Anzahl Punkte Gewindelänge
                    GwReg = GwPkt + 5
                    GwZus = 10

                    ' Sized so the highest index written, j + 9 with j = GwPkt + 1 after the loop,
                    ' is exactly GwPkt + GwZus.
                    Dim Ker(GwPkt + GwZus, 3) As Double

                    Ker(0, 0) = P(0, 0) + D1w / 2
                    Ker(0, 1) = P(0, 1)
                    Ker(0, 2) = 0

                    ' Toggles on every pass, so consecutive passes alternate between the outer x
                    ' (Ker(0,0) + GwLaDor) and the inner x.
                    Gwoki = True
                    Select Case GewiA
                        Case Is = 6 '  Rundgewinde
                            ' Each pass moves the centre P1 down by Pw/2 and places two points on
                            ' a circle around it. Passes alternate between radius Z1 centred at
                            ' D2w/2 − Z1 and radius Z2 at D3W/2 + Z2. The first point is pinned to
                            ' y = 0. Column 3 of the second point gets CAD.RadiusInAusbuchtung,
                            ' negated for the Z1 passes.
                            P1(0, 1) = Pw / 4
                            For j = 1 To GwPkt Step 2
                                If Gwoki = True Then
                                    P1(0, 0) = D2w / 2 - Z1
                                    P1(0, 1) = P1(0, 1) - Pw / 2
                                    OBVAZA1 = CAD.Polar(P1, 0, Aw90Z, Z1)
                                    Ker(j, 0) = OBVAZA1(0)
                                    If j = 1 Then
                                        Ker(j, 1) = 0
                                        P1(0, 1) = P1(0, 1) - OBVAZA1(1)
                                    Else
                                        Ker(j, 1) = OBVAZA1(1)
                                    End If
                                    OBVAZA1 = CAD.Polar(P1, 0, Aw270p, Z1)
                                    Ker(j + 1, 0) = OBVAZA1(0)
                                    Ker(j + 1, 1) = OBVAZA1(1)
                                    Ker(j + 1, 3) = -CAD.RadiusInAusbuchtung(Ker, j, j + 1, Z1)
                                    Gwoki = False
                                Else
                                    P1(0, 0) = D3W / 2 + Z2
                                    P1(0, 1) = P1(0, 1) - Pw / 2
                                    OBVAZA1 = CAD.Polar(P1, 0, Aw90p, Z2)
                                    Ker(j, 0) = OBVAZA1(0)
                                    Ker(j, 1) = OBVAZA1(1)
                                    OBVAZA1 = CAD.Polar(P1, 0, Aw270Z, Z2)
                                    Ker(j + 1, 0) = OBVAZA1(0)
                                    Ker(j + 1, 1) = OBVAZA1(1)
                                    Ker(j + 1, 3) = CAD.RadiusInAusbuchtung(Ker, j, j + 1, Z2)
                                    Gwoki = True
                                End If
                            Next
                        ' Over two passes the y drops by Sw, Sw + Ladd1 and Sw in turn, which sums
                        ' to one pitch.
                        Case Is = 7 '  Kegelgewinde
                            For j = 1 To GwPkt Step 2
                                If Gwoki = True Then
                                    Ker(j, 0) = Ker(0, 0) + GwLaDor
                                    Ker(j + 1, 0) = Ker(0, 0) + GwLaDor
                                    Ker(j, 1) = Ker(j - 1, 1)
                                    Ker(j, 2) = 0
                                    Ker(j + 1, 1) = Ker(j, 1) - Sw
                                    Ker(j + 1, 2) = 0
                                    Gwoki = False
                                Else
                                    Ker(j, 0) = Ker(0, 0)
                                    Ker(j + 1, 0) = Ker(0, 0)
                                    Ker(j, 1) = Ker(j - 1, 1) - Ladd1
                                    Ker(j, 2) = 0
                                    Ker(j + 1, 1) = Ker(j, 1) - Sw
                                    Ker(j + 1, 2) = 0
                                    Gwoki = True
                                End If
                            Next
                        ' Each pass steps down Sw along the flank and then Ladd1 along the flat. x
                        ' alternates between outer and inner, so two passes complete one pitch.
                        Case Else
                            For j = 1 To GwPkt Step 2
                                If Gwoki = True Then
                                    Ker(j, 0) = Ker(0, 0) + GwLaDor
                                    Ker(j + 1, 0) = Ker(0, 0) + GwLaDor
                                    Gwoki = False
                                Else
                                    Ker(j, 0) = Ker(0, 0)
                                    Ker(j + 1, 0) = Ker(0, 0)
                                    Gwoki = True
                                End If
                                Ker(j, 1) = Ker(j - 1, 1) - Sw
                                Ker(j, 2) = 0
                                Ker(j + 1, 1) = Ker(j, 1) - Ladd1
                                Ker(j + 1, 2) = 0
                                ' For NPT, every x is shifted by tan(tz) times its y. Since y is
                                ' negative below the top, the profile narrows with depth.
                                If GewiA = 4 Then
                                    Ker(j, 0) = Ker(j, 0) + Math.Tan(Fu.GradInBogenmass(tz)) * Ker(j, 1)
                                    Ker(j + 1, 0) = Ker(j + 1, 0) + Math.Tan(Fu.GradInBogenmass(tz)) * Ker(j + 1, 1)
                                End If
                            Next j
                    End Select
                    ' After the loop j = GwPkt + 1, the first free row. The profile ends at depth
                    ' GewL, and when the last y equals the previous one the x is set to D1w/3.
                    If Gwoki = True Then
                        Ker(j, 0) = P(0, 0) + D1w / 2
                        Ker(j, 1) = P(0, 1) - GewL
                        Ker(j, 2) = 0
                        'Gewindekern aufweiten(entgraten)
                        If Ker(j, 1) = Ker(j - 1, 1) Then Ker(j, 0) = P(0, 0) + D1w / 3
                    Else
                        Ker(j, 0) = P(0, 0) + D1w / 2
                        Ker(j, 1) = P(0, 1) - GewL
                        Ker(j, 2) = 0
                    End If
                    ' For GA 4 the end point gets the same taper shift as the profile. Otherwise
                    ' its x is reset to the start x Ker(0,0).
                    If GewiA = 4 Then
                        Ker(j, 0) = Ker(j, 0) + Math.Tan(Fu.GradInBogenmass(tz)) * Ker(j, 1)
                    Else
                        Ker(j, 0) = Ker(0, 0)
                    End If
                    Ker(j, 1) = Ker(0, 1) - GewL
                    Ker(j, 2) = 0
                    Ker(j + 1, 0) = Ker(j, 0)
                    Ker(j + 1, 1) = Ker(0, 1) - Lgw
                    Ker(j + 1, 2) = 0
                    ' For NPT the drill-depth point is raised by the horizontal shift between the
                    ' start and the end point.
                    If GewiA = 4 Then
                        Ker(j + 1, 1) = Ker(j + 1, 1) + Ker(0, 0) - Ker(j, 0)
                    End If
                    ' The cone tip on the axis, then the origin, then back to the start point.
                    ' This closes the region passed to AddRegion, which runs from row 0 to j + 4
                    ' (GwReg = GwPkt + 5).
                    Ker(j + 2, 0) = P(0, 0)
                    Ker(j + 2, 1) = P(0, 1) - Lgw - Lwe
                    Ker(j + 2, 2) = 0
                    Ker(j + 3, 0) = P(0, 0)
                    Ker(j + 3, 1) = P(0, 1)
                    Ker(j + 3, 2) = 0
                    Ker(j + 4, 0) = Ker(0, 0)
                    Ker(j + 4, 1) = Ker(0, 1)
                    Ker(j + 4, 2) = 0
                    'Schablone Ki Kontur grenzen
                    Ker(j + 5, 0) = 0
                    Ker(j + 5, 1) = 1
                    Ker(j + 5, 2) = 0

                    'Konturn grenze (offene Schnitt-Kontur)
                    Ker(j + 6, 0) = P(0, 0) - D1w / 2
                    Ker(j + 6, 1) = P(0, 1)
                    Ker(j + 6, 2) = 0
                    Ker(j + 7, 0) = Ker(2, 0) - D2w / 2
                    Ker(j + 7, 1) = Ker(j, 1)
                    Ker(j + 7, 2) = 0
                    Ker(j + 8, 0) = Ker(j + 6, 0) - GwLaDor
                    Ker(j + 8, 1) = Ker(j + 6, 1) - Sw
                    Ker(j + 8, 2) = 0
                    Ker(j + 9, 0) = P(0, 0) - D1w / 2
                    Ker(j + 9, 1) = Ker(j + 1, 1)
                    Ker(j + 9, 2) = 0

                    ' OBVAZA is reused here only for the axis line, extended ZW beyond the top and
                    ' the tip.
                    OBVAZA(0, 0) = P(0, 0)
                    OBVAZA(0, 1) = P(0, 1) + ZW
                    OBVAZA(0, 2) = 0
                    OBVAZA(1, 0) = P(0, 0)
                    OBVAZA(1, 1) = (P(0, 1) - Lgw - Lwe) - ZW
                    OBVAZA(1, 2) = 0

                    If vZ.CheckState = CheckState.Unchecked Then Layer.NummerSeiteSetzen(1, "ZE", False) Else Layer.NummerSeiteSetzen(3, "ZE", False)
                    ' The region runs over rows 0 to GwReg and is revolved around the axis from
                    ' row j + 3 to row j + 5.
                    CAD.AddRevolvedSolid(CAD.AddRegion(Ker, 0, GwReg), Ker, j + 3, j + 5)

                    If mB.CheckState = CheckState.Checked Then
                        Layer.NummerSeiteSetzen(9, "ZE", False)
                        CAD.AddDimLinear(Ker, j + 6, j + 7, CSng(-Aw90), "V", "")
                        CAD.AddDimLinear(Ker, j + 8, 1, CSng(Aw90), "H", Gzi)
                        CAD.AddDimLinear(Ker, 0, j + 1, CSng(Aw90), "V", "")
                        If Wi <> 180 Then
                            CAD.AddDimLinear(Ker, 0, j + 2, CSng(Aw90 + Aw270), "V", "")
                            CAD.AddDimAngular(Ker, j + 9, j + 2, j + 1, CSng(-Aw90), "")
                        End If
                    End If
                    If mM.CheckState = CheckState.Checked Then
                        Layer.NummerSeiteSetzen(5, "ZE", False)
                        CAD.AddLine(OBVAZA, 0, 1, 0, 0)
                    End If
                    ' Everything added since Zei, the solid and any dimensions and axis, is
                    ' rotated a quarter turn about X at the origin.
                    Zmax = CAD.LetztesElement()
                    'Elemente drehen um x um 90
                    CAD.Rotate(Zei, Zmax, P, "X"c, CSng(Math.PI / 2))
                ' Outer thread side view with chamfers: Aa is half the diameter difference, so the
                ' chamfer at the end is Aa by Aa. Points 6 to 9 mark a second line at depth aw
                ' (three pitches).
                Case Is = 5 '  zyl. Zapfen für Gew.dbl
                    SenkWi = 270
                    Aa = (D2w - D3W) / 2
                    OBVAZA(0, 0) = P(0, 0) - D2w / 2 : OBVAZA(0, 1) = P(0, 1) : OBVAZA(0, 2) = 0
                    OBVAZA(5, 0) = OBVAZA(0, 0) + D2w : OBVAZA(5, 1) = OBVAZA(0, 1) : OBVAZA(5, 2) = 0
                    OBVAZA(1, 0) = OBVAZA(0, 0) : OBVAZA(1, 1) = OBVAZA(0, 1) - GewL + Aa : OBVAZA(1, 2) = 0
                    OBVAZA(2, 0) = OBVAZA(1, 0) + Aa : OBVAZA(2, 1) = OBVAZA(1, 1) - Aa : OBVAZA(2, 2) = 0

                    OBVAZA(3, 0) = OBVAZA(2, 0) + D3W : OBVAZA(3, 1) = OBVAZA(2, 1) : OBVAZA(3, 2) = 0
                    OBVAZA(4, 0) = OBVAZA(1, 0) + D2w : OBVAZA(4, 1) = OBVAZA(1, 1) : OBVAZA(4, 2) = 0
                    OBVAZA(6, 0) = OBVAZA(0, 0) : OBVAZA(6, 1) = OBVAZA(0, 1) - aw : OBVAZA(6, 2) = 0
                    OBVAZA(7, 0) = OBVAZA(6, 0) + Aa : OBVAZA(7, 1) = OBVAZA(6, 1) : OBVAZA(7, 2) = 0
                    OBVAZA(8, 0) = OBVAZA(7, 0) + D3W : OBVAZA(8, 1) = OBVAZA(6, 1) : OBVAZA(8, 2) = 0
                    OBVAZA(9, 0) = OBVAZA(6, 0) + D2w : OBVAZA(9, 1) = OBVAZA(6, 1) : OBVAZA(9, 2) = 0
                    OBVAZA(10, 0) = P(0, 0) : OBVAZA(10, 1) = P(0, 1) + ZW : OBVAZA(10, 2) = 0
                    OBVAZA(11, 0) = P(0, 0) : OBVAZA(11, 1) = (P(0, 1) - GewL) - ZW : OBVAZA(11, 2) = 0

                    ' For GA 4 the edges are tapered by intersections along 270° ± tz, as in the
                    ' other 2D cases.
                    If GewiA = 4 Then
                        ' Inters 0_1_4,5_4,7_2_3,8_2_3
                        Hi = CAD.Inters(OBVAZA, 0, Nothing, Fu.GradInBogenmass(270 + tz), 1, 4, Nothing, 3)
                        OBVAZA(1, 0) = Hi(0)
                        OBVAZA(1, 1) = Hi(1)
                        OBVAZA(1, 2) = Hi(2)

                        Hi = CAD.Inters(OBVAZA, 5, Nothing, Fu.GradInBogenmass(270 - tz), 1, 4, Nothing, 3)
                        OBVAZA(4, 0) = Hi(0)
                        OBVAZA(4, 1) = Hi(1)
                        OBVAZA(4, 2) = Hi(2)

                        Hi = CAD.Inters(OBVAZA, 7, Nothing, Fu.GradInBogenmass(270 + tz), 2, 3, Nothing, 3)
                        OBVAZA(2, 0) = Hi(0)
                        OBVAZA(2, 1) = Hi(1)
                        OBVAZA(2, 2) = Hi(2)

                        Hi = CAD.Inters(OBVAZA, 8, Nothing, Fu.GradInBogenmass(270 - tz), 2, 3, Nothing, 3)
                        OBVAZA(3, 0) = Hi(0)
                        OBVAZA(3, 1) = Hi(1)
                        OBVAZA(3, 2) = Hi(2)
                    End If
                    ' The polyline from point 0 to 5 is the outline at D2w with the chamfered end.
                    ' The core lines run from the top down to the chamfer points.
                    If vZ.CheckState = CheckState.Unchecked Then Layer.NummerSeiteSetzen(1, "ZE", False) Else Layer.NummerSeiteSetzen(3, "ZE", False)
                    CAD.AddLwPolyline(OBVAZA, 0, 5, False)
                    CAD.AddLine(OBVAZA, 6, 9, 0, 0)
                    CAD.AddLine(OBVAZA, 1, 4, 0, 0)
                    If vZ.CheckState = CheckState.Unchecked Then Layer.NummerSeiteSetzen(2, "ZE", False) Else Layer.NummerSeiteSetzen(3, "ZE", False)
                    CAD.AddLine(OBVAZA, 0, 7, 0, 0)
                    CAD.AddLine(OBVAZA, 7, 2, 0, 0)
                    CAD.AddLine(OBVAZA, 5, 8, 0, 0)
                    CAD.AddLine(OBVAZA, 8, 3, 0, 0)
                    If mM.CheckState = CheckState.Checked Then
                        Layer.NummerSeiteSetzen(5, "ZE", False)
                        CAD.AddLine(OBVAZA, 10, 11, 0, 0)
                    End If
                    If mB.CheckState = CheckState.Checked Then
                        Layer.NummerSeiteSetzen(9, "ZE", False)
                        CAD.AddDimLinear(OBVAZA, 6, 2, CSng(-Aw90), "V", "")
                        CAD.AddDimLinear(OBVAZA, 0, 5, CSng(Aw90), "H", Gzi)
                        CAD.AddDimLinear(OBVAZA, 5, 3, CSng(Aw90), "V", "")
                    End If
                    If mH.CheckState = CheckState.Checked Then
                        Layer.NummerSeiteSetzen(7, "ZE", False)
                        CAD.AddLine(OBVAZA, 0, 5, 0, 0)
                    End If
                ' Stud outline with chamfers Aa at both ends. A closed polyline runs through
                ' points 0 to 7, with D3W at top and bottom and D2w in between.
                Case Is = 6 ' Gewindebolzen
                    SenkWi = 270
                    Aa = (D2w - D3W) / 2
                    OBVAZA(0, 0) = P(0, 0) - D3W / 2
                    OBVAZA(0, 1) = P(0, 1)
                    OBVAZA(0, 2) = 0
                    OBVAZA(1, 0) = P(0, 0) - D2w / 2
                    OBVAZA(1, 1) = P(0, 1) - Aa
                    OBVAZA(1, 2) = 0
                    OBVAZA(2, 0) = OBVAZA(1, 0)
                    OBVAZA(2, 1) = OBVAZA(1, 1) - GewL + Aa + Aa
                    OBVAZA(2, 2) = 0
                    OBVAZA(3, 0) = OBVAZA(0, 0)
                    OBVAZA(3, 1) = OBVAZA(0, 1) - GewL
                    OBVAZA(3, 2) = 0
                    OBVAZA(4, 0) = OBVAZA(3, 0) + D3W
                    OBVAZA(4, 1) = OBVAZA(3, 1)
                    OBVAZA(4, 2) = 0
                    OBVAZA(5, 0) = OBVAZA(2, 0) + D2w
                    OBVAZA(5, 1) = OBVAZA(2, 1)
                    OBVAZA(5, 2) = 0
                    OBVAZA(6, 0) = OBVAZA(1, 0) + D2w
                    OBVAZA(6, 1) = OBVAZA(1, 1)
                    OBVAZA(6, 2) = 0
                    OBVAZA(7, 0) = OBVAZA(0, 0) + D3W
                    OBVAZA(7, 1) = OBVAZA(0, 1)
                    OBVAZA(7, 2) = 0
                    OBVAZA(8, 0) = P(0, 0)
                    OBVAZA(8, 1) = P(0, 1) + ZW
                    OBVAZA(8, 2) = 0
                    OBVAZA(9, 0) = P(0, 0)
                    OBVAZA(9, 1) = P(0, 1) - GewL - ZW
                    OBVAZA(9, 2) = 0

                    If GewiA = 4 Then
                        ' Inters 0_4_7,1_4_7,7_2_5_6,6_2_5_6
                        Hi = CAD.Inters(OBVAZA, 0, Nothing, Fu.GradInBogenmass(270 + tz), 3, 4, Nothing, 3)
                        OBVAZA(3, 0) = Hi(0)
                        OBVAZA(3, 1) = Hi(1)
                        OBVAZA(3, 2) = Hi(2)

                        Hi = CAD.Inters(OBVAZA, 7, Nothing, Fu.GradInBogenmass(270 - tz), 3, 4, Nothing, 3)
                        OBVAZA(4, 0) = Hi(0)
                        OBVAZA(4, 1) = Hi(1)
                        OBVAZA(4, 2) = Hi(2)

                        Hi = CAD.Inters(OBVAZA, 1, Nothing, Fu.GradInBogenmass(270 + tz), 2, 5, Nothing, 3)
                        OBVAZA(2, 0) = Hi(0)
                        OBVAZA(2, 1) = Hi(1)
                        OBVAZA(2, 2) = Hi(2)

                        Hi = CAD.Inters(OBVAZA, 6, Nothing, Fu.GradInBogenmass(270 - tz), 2, 5, Nothing, 3)
                        OBVAZA(5, 0) = Hi(0)
                        OBVAZA(5, 1) = Hi(1)
                        OBVAZA(5, 2) = Hi(2)
                    End If
                    If vZ.CheckState = CheckState.Unchecked Then Layer.NummerSeiteSetzen(1, "ZE", False) Else Layer.NummerSeiteSetzen(3, "ZE", False)
                    CAD.AddLwPolyline(OBVAZA, 0, 7, True)
                    CAD.AddLine(OBVAZA, 1, 6, 0, 0)
                    CAD.AddLine(OBVAZA, 2, 5, 0, 0)
                    If vZ.CheckState = CheckState.Unchecked Then Layer.NummerSeiteSetzen(2, "ZE", False) Else Layer.NummerSeiteSetzen(3, "ZE", False)
                    CAD.AddLine(OBVAZA, 0, 3, 0, 0)
                    CAD.AddLine(OBVAZA, 7, 4, 0, 0)
                    If mM.CheckState = CheckState.Checked Then
                        Layer.NummerSeiteSetzen(5, "ZE", False)
                        CAD.AddLine(OBVAZA, 8, 9, 0, 0)
                    End If
                    If mB.CheckState = CheckState.Checked Then
                        Layer.NummerSeiteSetzen(9, "ZE", False)
                        CAD.AddDimLinear(OBVAZA, 7, 4, CSng(Aw90 + Aa), "V", "")
                        CAD.AddDimLinear(OBVAZA, 1, 6, CSng(Aw90 + Aa), "H", Gzi)
                    End If
                ' Same top view as features 3 and 9, but the circle radius is D2w/2 and the arc
                ' lies on D3W/2.
                Case Is = 7 ' Gewindesackloch  o.Gewindesackstift
                    'D1 D2 ohne Senkung
                    SenkWi = 0
                    OBVAZA(0, 0) = P(0, 0) - D2w / 2 - ZW
                    OBVAZA(0, 1) = P(0, 1)
                    OBVAZA(0, 2) = 0
                    OBVAZA(1, 0) = P(0, 0) + D2w / 2 + ZW
                    OBVAZA(1, 1) = P(0, 1)
                    OBVAZA(1, 2) = 0
                    OBVAZA(2, 0) = P(0, 0)
                    OBVAZA(2, 1) = P(0, 1) + D2w / 2 + ZW
                    OBVAZA(2, 2) = 0
                    OBVAZA(3, 0) = P(0, 0)
                    OBVAZA(3, 1) = P(0, 1) - D2w / 2 - ZW
                    OBVAZA(3, 2) = 0
                    OBVAZA(4, 0) = P(0, 0) - D2w / 2
                    OBVAZA(4, 1) = P(0, 1)
                    OBVAZA(4, 2) = 0
                    OBVAZA(5, 0) = P(0, 0) + D2w / 2
                    OBVAZA(5, 1) = P(0, 1)
                    OBVAZA(5, 2) = 0
                    OBVAZA(6, 0) = P(0, 0)
                    OBVAZA(6, 1) = P(0, 1)
                    OBVAZA(6, 2) = 0
                    OBVAZA(6, 3) = D2w / 2
                    ' Ansatz Sechseck SL und oder SW
                    Select Case IBL
                        Case Is = 0 ' Wi=257.5 
                            EckA = Fu.GradInBogenmass(257.5)
                            EckE = Fu.GradInBogenmass(192.5)
                            S1ec = 3.43084
                        Case Is = 1 ' Senk Wi=347.5
                            EckA = Fu.GradInBogenmass(347.5)
                            EckE = Fu.GradInBogenmass(282.5)
                            S1ec = 3.43084
                        Case Is = 2 ' Senktiefe Wi=77.5
                            EckA = Fu.GradInBogenmass(77.5)
                            EckE = Fu.GradInBogenmass(12.5)
                            S1ec = 3.43084
                        Case Is = 3 ' Gewindeblindloch - Wi=167.5
                            EckA = Fu.GradInBogenmass(167.5)
                            EckE = Fu.GradInBogenmass(102.5)
                            S1ec = 3.43084
                        Case Is = 4
                            EckA = Fu.GradInBogenmass(257.5)
                            EckE = Fu.GradInBogenmass(167.5)
                            S1ec = 2.41421042
                        Case Is = 5
                            EckA = Fu.GradInBogenmass(347.5)
                            EckE = Fu.GradInBogenmass(257.5)
                            S1ec = 2.41421042
                        Case Is = 6
                            EckA = Fu.GradInBogenmass(77.5)
                            EckE = Fu.GradInBogenmass(347.5)
                            S1ec = 2.41421042
                        Case Is = 7
                            EckA = Fu.GradInBogenmass(167.5)
                            EckE = Fu.GradInBogenmass(77.5)
                            S1ec = 2.41421042
                    End Select
                    ' Same angle table as features 3 and 9. A difference here would make the two
                    ' top views disagree.
                    R = CAD.Polar(OBVAZA, 6, EckA, D3W / 2)
                    OBVAZA(7, 0) = R(0)
                    OBVAZA(7, 1) = R(1)
                    OBVAZA(7, 2) = 0
                    R = CAD.Polar(OBVAZA, 6, EckE, D3W / 2)
                    OBVAZA(8, 0) = R(0)
                    OBVAZA(8, 1) = R(1)
                    OBVAZA(8, 2) = 0
                    OBVAZA(8, 3) = S1ec
                    If vZ.CheckState = CheckState.Unchecked Then Layer.NummerSeiteSetzen(1, "ZE", False) Else Layer.NummerSeiteSetzen(3, "ZE", False)
                    CAD.AddCircle(OBVAZA, 6)
                    If vZ.CheckState = CheckState.Unchecked Then Layer.NummerSeiteSetzen(2, "ZE", False) Else Layer.NummerSeiteSetzen(3, "ZE", False)
                    CAD.AddArc(OBVAZA, 7, 8)
                    If mM.CheckState = CheckState.Checked Then
                        Layer.NummerSeiteSetzen(5, "ZE", False)
                        CAD.AddLine(OBVAZA, 0, 1, 0, 0)
                        CAD.AddLine(OBVAZA, 2, 3, 0, 0)
                    End If
                    If mB.CheckState = CheckState.Checked Then
                        Layer.NummerSeiteSetzen(9, "ZE", False)
                        CAD.AddDimLinear(OBVAZA, 4, 5, CSng(D2w / 2 + Aw90), "H", Gzi)
                    End If
                ' Second 3D feature: like feature 4, but it starts at D3W and closes straight back
                ' along the axis at depth GewL, without drill depth or cone.
                Case Is = 8 'Gewindesackl
                    SenkWi = 0
                    If CAD.ImPapierbereich = True Then
                        '3D nicht im Papierbereich
                        CAD.StatusAnzeige("", False)
                        CAD.AltParameterSetzen()
                        CAD.BksSetzen()
                        CAD.ZurückEnde()
                        Fu.FensterEinAus(Me, True)
                        Exit Sub
                    End If
                    ' Four closing rows plus two anchor rows, so GwZus = 6. The region runs from
                    ' row 0 to j + 3, and the revolve axis runs from the origin at j + 2 to (0, 1)
                    ' at j + 4.
                    GwPkt = CShort(Int(GewL / Pw * 2) * 2) ' Anzahl Punkte Gewindelänge
                    GwReg = GwPkt + 4
                    GwZus = 6
                    Dim Ker(0, 0) As Double
                    ReDim Ker(GwPkt + GwZus, 3)
                    Ker(0, 0) = P(0, 0) + D3W / 2
                    Ker(0, 1) = P(0, 1)
                    Ker(0, 2) = 0
                    Gwoki = True
                    ' Aufnahme A setzen
                    Select Case GewiA
                        Case Is = 6 '  Rundgewinde
                            P1(0, 1) = Pw / 4
                            For j = 1 To GwPkt Step 2
                                If Gwoki = True Then
                                    P1(0, 0) = D2w / 2 - Z1
                                    P1(0, 1) = P1(0, 1) - Pw / 2
                                    OBVAZA1 = CAD.Polar(P1, 0, Aw90Z, Z1)
                                    Ker(j, 0) = OBVAZA1(0)
                                    If j = 1 Then
                                        Ker(j, 1) = 0
                                        P1(0, 1) = P1(0, 1) - OBVAZA1(1)
                                    Else
                                        Ker(j, 1) = OBVAZA1(1)
                                    End If
                                    OBVAZA1 = CAD.Polar(P1, 0, Aw270p, Z1)
                                    Ker(j + 1, 0) = OBVAZA1(0)
                                    Ker(j + 1, 1) = OBVAZA1(1)
                                    Ker(j + 1, 3) = -CAD.RadiusInAusbuchtung(Ker, j, j + 1, Z1)
                                    Gwoki = False
                                Else
                                    P1(0, 0) = D3W / 2 + Z2
                                    P1(0, 1) = P1(0, 1) - Pw / 2
                                    OBVAZA1 = CAD.Polar(P1, 0, Aw90p, Z2)
                                    Ker(j, 0) = OBVAZA1(0)
                                    Ker(j, 1) = OBVAZA1(1)
                                    OBVAZA1 = CAD.Polar(P1, 0, Aw270Z, Z2)
                                    Ker(j + 1, 0) = OBVAZA1(0)
                                    Ker(j + 1, 1) = OBVAZA1(1)
                                    Ker(j + 1, 3) = CAD.RadiusInAusbuchtung(Ker, j, j + 1, Z2)
                                    Gwoki = True
                                End If
                            Next j
                        Case Is = 7 '  Kegelgewinde
                            For j = 1 To GwPkt Step 2
                                If Gwoki = True Then
                                    Ker(j, 0) = Ker(0, 0) + GwLaDor
                                    Ker(j + 1, 0) = Ker(0, 0) + GwLaDor
                                    Ker(j, 1) = Ker(j - 1, 1)
                                    Ker(j, 2) = 0
                                    Ker(j + 1, 1) = Ker(j, 1) - Sw
                                    Ker(j + 1, 2) = 0
                                    Gwoki = False
                                Else
                                    Ker(j, 0) = Ker(0, 0)
                                    Ker(j + 1, 0) = Ker(0, 0)
                                    Ker(j, 1) = Ker(j - 1, 1) - Ladd1
                                    Ker(j, 2) = 0
                                    Ker(j + 1, 1) = Ker(j, 1) - Sw
                                    Ker(j + 1, 2) = 0
                                    Gwoki = True
                                End If
                                If GewiA = 4 Then
                                    Ker(j, 0) = Ker(j, 0) + Math.Tan(Fu.GradInBogenmass(tz)) * Ker(j, 1)
                                    Ker(j + 1, 0) = Ker(j + 1, 0) + Math.Tan(Fu.GradInBogenmass(tz)) * Ker(j + 1, 1)
                                End If
                            Next
                        Case Else
                            For j = 1 To GwPkt Step 2
                                If Gwoki = True Then
                                    Ker(j, 0) = Ker(0, 0) + GwLaDor
                                    Ker(j + 1, 0) = Ker(0, 0) + GwLaDor
                                    Gwoki = False
                                Else
                                    Ker(j, 0) = Ker(0, 0)
                                    Ker(j + 1, 0) = Ker(0, 0)
                                    Gwoki = True
                                End If
                                Ker(j, 1) = Ker(j - 1, 1) - Sw
                                Ker(j, 2) = 0
                                Ker(j + 1, 1) = Ker(j, 1) - Ladd1
                                Ker(j + 1, 2) = 0
                                If GewiA = 4 Then
                                    Ker(j, 0) = Ker(j, 0) + Math.Tan(Fu.GradInBogenmass(tz)) * Ker(j, 1)
                                    Ker(j + 1, 0) = Ker(j + 1, 0) + Math.Tan(Fu.GradInBogenmass(tz)) * Ker(j + 1, 1)
                                End If
                            Next
                    End Select
                    ' As in feature 4, j is GwPkt + 1 after the loop, and the last profile point
                    ' is set to depth GewL.
                    If Gwoki = True Then
                        Ker(j, 0) = P(0, 0) + D3W / 2
                        Ker(j, 1) = P(0, 1) - GewL
                        Ker(j, 2) = 0
                        'Gewindekern aufweiten (entgraten) Gwo.
                        If Ker(j, 1) = Ker(j - 1, 1) Then Ker(j, 0) = P(0, 0) + D3W / 3
                    Else
                        Ker(j, 0) = P(0, 0) + D3W / 2
                        Ker(j, 1) = P(0, 1) - GewL
                        Ker(j, 2) = 0
                    End If
                    Ker(j + 1, 0) = P(0, 0)
                    Ker(j + 1, 1) = P(0, 1) - GewL
                    Ker(j + 1, 2) = 0
                    Ker(j + 2, 0) = P(0, 0)
                    Ker(j + 2, 1) = P(0, 1)
                    Ker(j + 2, 2) = 0
                    Ker(j + 3, 0) = Ker(0, 0)
                    Ker(j + 3, 1) = Ker(0, 1)
                    Ker(j + 3, 2) = 0
                    Ker(j + 4, 0) = 0
                    Ker(j + 4, 1) = 1
                    Ker(j + 4, 2) = 0
                    Ker(j + 5, 0) = P(0, 0) - D2w / 2
                    Ker(j + 5, 1) = Ker(1, 1)
                    Ker(j + 5, 2) = 0

                    OBVAZA(0, 0) = P(0, 0)
                    OBVAZA(0, 1) = P(0, 1) + ZW
                    OBVAZA(0, 2) = 0
                    OBVAZA(1, 0) = P(0, 0)
                    OBVAZA(1, 1) = (P(0, 1) - GewL) - ZW
                    OBVAZA(1, 2) = 0

                    If vZ.CheckState = CheckState.Unchecked Then Layer.NummerSeiteSetzen(1, "ZE", False) Else Layer.NummerSeiteSetzen(3, "ZE", False)
                    ' The region is revolved around the y axis through rows j + 2 and j + 4, and
                    ' then rotated a quarter turn about X, as in feature 4.
                    R = CAD.AddRegion(Ker, 0, GwReg)
                    R = CAD.AddRevolvedSolid(R, Ker, j + 2, j + 4)
                    'Bemassung
                    If mB.CheckState = CheckState.Checked Then
                        Layer.NummerSeiteSetzen(9, "ZE", False)
                        CAD.AddDimLinear(Ker, j + 5, 1, CSng(Aw90), "H", Gzi)
                        CAD.AddDimLinear(Ker, 0, j + 0, CSng(Aw90 + Sw), "V", "")
                    End If
                    If mM.CheckState = CheckState.Checked Then
                        Layer.NummerSeiteSetzen(5, "ZE", False)
                        CAD.AddLine(OBVAZA, 0, 1, 0, 0)
                    End If
                    Zmax = CAD.LetztesElement()
                    'Elemente drehen um x um 90
                    CAD.Rotate(Zei, Zmax, P, "X"c, CSng(Math.PI / 2))
            End Select

            ' Taken again after the Select, so the inserted range includes whatever the chosen
            ' case added, including the rotated 3D elements.
            Zmax = CAD.LetztesElement()

            ' The description passed to InsertMR is the tooltip of the chosen menu item. Load
            ' assigns those tooltips only when tooltips are enabled.
            Select Case IB
                Case Is = 1
                    Bez = Wahl1.ToolTipText
                Case Is = 2
                    Bez = Wahl2.ToolTipText
                Case Is = 3
                    Bez = Wahl3.ToolTipText
                Case Is = 4
                    Bez = Wahl4.ToolTipText
                Case Is = 5
                    Bez = Wahl5.ToolTipText
                Case Is = 6
                    Bez = Wahl6.ToolTipText
                Case Is = 7
                    Bez = Wahl7.ToolTipText
                Case Is = 8
                    Bez = Wahl8.ToolTipText
                Case Is = 9
                    Bez = Wahl9.ToolTipText
            End Select

            ' Any exception raised while inserting is shown to the user, and the closing calls
            ' below still run.
            Try
                ' aB 0 calls InsertMR with True and ignores the result. For aB 1 and 2 the layer
                ' is reset first, and the attribute string is written only when InsertMR returns
                ' True.
                Select Case CInt(Reg.Lesen("Einstellungen", "aB"))
                    Case Is = 0 ' nicht in Aufnahmeblöcke einfügen, aber auch
                        CAD.InsertMR(Zei, Zmax, "ZENDERO_GEWINDE_", SenkWi, Bez, "", True, -1)
                    Case Is = 1, 2 ' Aufnahmeblöcke 1+2, bei 2 Senkung auch f Kernloch
                        Layer.NullSetzen()
                        Dim MrAttA As String
                        If CAD.InsertMR(Zei, Zmax, "ZENDERO_GEWINDE_", SenkWi, Bez, "", False, -1) = True Then
                            Select Case IB
                                Case 3 ' Gewinde Durchgangsloch
                                    ' Fields joined with "|", for example "G1|M
                                    ' 10|10|8.376|1.5|12|12|14.8868|120". CStr formats with the
                                    ' current culture, so the decimal separator can be a comma.
                                    MrAttA = "G1|" & GlText & "|" &
                         CStr(D2w) & "|" & CStr(D1w) & "|" &
                         CStr(Pw) & "|" & CStr(GewL) & "|" &
                         CStr(Lgw) & "|" & CStr(LsWert) & "|" & CStr(Wi)
                                    ' The data goes to the element just before the last one in
                                    ' CAD.Bereich after the insert.
                                    CAD.OBVAZA_CNC_BohrlochDatenSchreiben(CAD.Bereich().Item(CAD.LetztesElement() - 1), MrAttA)
                                Case Is = 9 ' Gewinde Durchgangsloch D1 D2
                                    MrAttA = "G2|" & GlText & "|" &
                         CStr(D2w) & "|" & CStr(D1w) & "|" &
                         CStr(Pw) & "|" & CStr(GewL)
                                    CAD.OBVAZA_CNC_BohrlochDatenSchreiben(CAD.Bereich().Item(CAD.LetztesElement() - 1), MrAttA)
                            End Select
                        End If
                End Select
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Exclamation)
            End Try
            ' Runs on success and after a caught exception. It restores what the start of OK saved
            ' and shows the form again.
            CAD.StatusAnzeige("", False)
            CAD.AltParameterSetzen()

            CAD.BksSetzen()
            CAD.ZurückEnde()
            Fu.FensterEinAus(Me, True)
        End If
    End Sub
    ''' <summary>
    ''' Mouse movement over the menu, the first split panel, GeWa or Wahl_A calls Fu.FormVordergrund
    ''' for this form.
    ''' </summary>
    Private Sub FormVordergrund(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuTS.MouseMove, SC1.Panel1.MouseMove, GeWa.MouseMove, Wahl_A.MouseMove
        Fu.FormVordergrund(Me)
    End Sub

End Class
