' Lets the user pick one of seven chamfer variants, enter distances, length and angle, and then
' sends matching CHAMFER commands to the CAD application. Every input is stored under Key through
' Schreiben and read back through Lesen, so Load restores the last values. The aktuall flag is
' False while Load fills the controls, so handlers that write settings or call AnzeigeAK stay
' inactive until setup ends. ok() saves drawing parameters, lets the user pick objects, builds and
' sends one command per pass, and then restores the parameters in reverse order.
#Region "Imports"
Imports System
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms
#End Region ' Imports

Public Class Fase

#Region "Deklarationen"
  ''' <summary>
  ''' Section name for all settings of this form, and also the prefix of the picture file names
  ''' AnzeigeAK loads, e.g. variant 3 gives "Fase3.wmf".
  ''' </summary>
  Public Const Key As String = "Fase"
  ''' <summary>
  ''' Gate for event handlers: False during Load and during minimizing, so programmatic value
  ''' changes neither write settings nor trigger window moves.
  ''' </summary>
  Public aktuall As Boolean
  ''' <summary>
  ''' Passed to FensterAnpassen and, with "*L", to StarteBefehl when the form closes.
  ''' </summary>
  Public Const StartCode As String = "A_FA"
  Const FensterArt As FormBorderStyle = FormBorderStyle.FixedSingle
#End Region ' Deklarationen

#Region "Form-Ereignisse"
  Private Sub Fase_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
    ' The seventh variant can only be chosen when ProgArtWahl is 1 or higher.
    If Programm.ProgArtWahl >= 1 Then
      Wahl7.Enabled = True
    Else
      Wahl7.Enabled = False
    End If
    Vorgabe(Key, "L", 0)
    Vorgabe(Key, "T", 0)
    ' These four size values go through Schreiben rather than Vorgabe, so they are written anew on
    ' every load instead of being kept from earlier runs.
    Schreiben(Key, "Wmin", 190)
    Schreiben(Key, "Wmax", 400)
    Schreiben(Key, "Hmin", 405)
    Schreiben(Key, "Hmax", 405)
    Schreiben(Key, "Wahl", 1)
    Vorgabe(Key, "TsErw", False)
    Vorgabe(Key, "TsFix", False)
    Vorgabe(Key, "R", 5)
    Vorgabe(Key, "ABWAHL", 1)
    Vorgabe(Key, "mMW", False)
    Vorgabe(Key, "A1", 5)
    Vorgabe(Key, "A2", 5)
    Vorgabe(Key, "LG", 10)
    Vorgabe(Key, "W", 30)
    Text = Sp.Fas(0) & Programm.Überschrift
    A1T.Text = "A1"
    A2T.Text = "A2"
    ' The three labels read "A ≠", "A =" and "A 0", matching ABWAHL modes 1 to 3 in AnzeigeAK:
    ' separate distances, equal distances, zero distances.
    AbWahl1.Text = "A " & ChrW(8800)
    AbWahl2.Text = "A ="
    AbWahl3.Text = "A " & ChrW(48)
    LgT.Text = "L"
    WiT.Text = "W"
    mMW.Text = Sp.Rad(8)
    Visible = False
    ' Tooltips and the control box depend on the mTT setting in the Einstellungen section.
    If CBool(Lesen("Einstellungen", "mTT")) Then
      ControlBox = True
      TT.Active = True
      Wahl1.ToolTipText = Sp.Fas(1) & " - " & Sp.Fas(4) & " - " & Sp.Fas(6)
      Wahl2.ToolTipText = Sp.Fas(1) & " - " & Sp.Fas(5) & " - " & Sp.Fas(6)
      Wahl3.ToolTipText = Sp.Fas(1) & " - " & Sp.Fas(4) & " - " & Sp.Fas(7)
      Wahl4.ToolTipText = Sp.Fas(1) & " - " & Sp.Fas(5) & " -" & Sp.Fas(7)
      Wahl5.ToolTipText = Sp.Fas(2) & " - " & Sp.Fas(6)
      Wahl6.ToolTipText = Sp.Fas(2) & " - " & Sp.Fas(7)
      Wahl7.ToolTipText = Sp.Fas(3)
      TT.SetToolTip(InfoBild, Sp.Alle(67))
      TT.SetToolTip(AbWahl1, Sp.Fas(8))
      TT.SetToolTip(AbWahl2, Sp.Fas(9))
      TT.SetToolTip(AbWahl3, Sp.Fas(10))
      TT.SetToolTip(InfoBild, Sp.Alle(67))
      mnuTsOK.ToolTipText = Sp.Fas(11)
      mnuTsFix.ToolTipText = Sp.Alle(26)
      mnuTsMin.ToolTipText = Sp.Alle(27)
      mnuTsHilf.ToolTipText = Sp.Alle(28)
      mnuTsAus.ToolTipText = Sp.Alle(29)
    Else
      ControlBox = False
      TT.Active = False
    End If
    Wahl.Cursor = Cursors.Hand
    ' WahlAktive stores the variant, checks its item, shows the matching panels and calls
    ' AnzeigeAK.
    WahlAktive(CShort(Lesen(Key, "Wahl")))
    ' These assignments raise ValueChanged, but aktuall is still False, so nothing is written
    ' back.
    A1.Value = CDec(Lesen(Key, "A1"))
    A2.Value = CDec(Lesen(Key, "A2"))
    Lg.Value = CDec(Lesen(Key, "Lg"))
    Wi.Value = CDec(Lesen(Key, "W"))
    ' A stored value outside 1 to 3 leaves all three options unchecked.
    Select Case CInt(Lesen(Key, "ABWAHL"))
      Case 1
        AbWahl1.Checked = True
      Case 2
        AbWahl2.Checked = True
      Case 3
        AbWahl3.Checked = True
    End Select
    AnzeigeAK()
    mMW.Checked = CBool(Lesen(Key, "mMW"))
    mnuTS.Cursor = Cursors.Hand
    mnuTsErw.Checked = CBool(Lesen(Key, "TsErw"))
    mnuTsFix.Checked = CBool(Lesen(Key, "TsFix"))
    FensterAnpassen(Me, Key, 1, StartCode, Nothing, Nothing, Nothing, Nothing)
    ' Only from here on do the control handlers persist changes.
    aktuall = True
  End Sub

  Private Sub Fase_HelpButtonClicked(ByVal sender As Object, ByVal e As CancelEventArgs) Handles MyBase.HelpButtonClicked
    Dim hilfe As String = "fase.html"
    HilfeDateiStart(hilfe)
  End Sub

  Private Sub InfoBild_Click(ByVal sender As Object, ByVal e As EventArgs) Handles InfoBild.Click
    ZoomBildAnzeigen(CStr(InfoBild.Tag), InfoBild.BackColor)
  End Sub

  Private Sub Fase_FormClosing(ByVal eventSender As Object, ByVal eventArgs As FormClosingEventArgs) Handles MyBase.FormClosing
    StarteBefehl(StartCode, "*L", "")
  End Sub

  Private Sub Form_Move(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Move
    ' Skipped during Load and while mnuTsMin minimizes the form.
    If aktuall Then FormMove(Me)
  End Sub
#End Region

#Region "Steuerelemente"
  ''' <summary>
  ''' A double-click on the variant strip runs the chamfer directly with the current settings.
  ''' </summary>
  Private Sub Wahl_MouseDoubleClick(ByVal sender As Object, ByVal e As MouseEventArgs) Handles Wahl.MouseDoubleClick
    ok()
  End Sub

  Private Sub Wahl_ItemClicked(ByVal sender As Object, ByVal e As ToolStripItemClickedEventArgs) Handles Wahl.ItemClicked
    ' Each variant item carries its number 1 to 7 in Tag.
    WahlAktive(CShort(e.ClickedItem.Tag))
  End Sub

  Private Sub WahlAktive(ByVal Nr As Short)
    ' Panel visibility flags, in order: first distance, second distance, angle, A-mode options.
    Dim s(3) As Boolean
    Schreiben(Key, "Wahl", Nr)
    If Nr = 1 Then Wahl1.Checked = True Else Wahl1.Checked = False
    If Nr = 2 Then Wahl2.Checked = True Else Wahl2.Checked = False
    If Nr = 3 Then Wahl3.Checked = True Else Wahl3.Checked = False
    If Nr = 4 Then Wahl4.Checked = True Else Wahl4.Checked = False
    If Nr = 5 Then Wahl5.Checked = True Else Wahl5.Checked = False
    If Nr = 6 Then Wahl6.Checked = True Else Wahl6.Checked = False
    If Nr = 7 Then Wahl7.Checked = True Else Wahl7.Checked = False
    ' Variants 1 and 3 use two distances and the A-mode, 2 and 4 use the angle panel (ok() sends
    ' Lg and Wi for them), and 5 to 7 use one distance only. Any number outside 1 to 7 leaves
    ' every flag False and hides all four panels.
    Select Case Nr
      Case 1
        s(0) = True 'Abstand1
        s(1) = True 'Abstand2
        s(2) = False 'Winkel
        s(3) = True 'AB-Wahl
      Case 2
        s(0) = False
        s(1) = False
        s(2) = True
        s(3) = False
      Case 3
        s(0) = True
        s(1) = True
        s(2) = False
        s(3) = True
      Case 4
        s(0) = False
        s(1) = False
        s(2) = True
        s(3) = False
      Case 5
        s(0) = True
        s(1) = False
        s(2) = False
        s(3) = False
      Case 6
        s(0) = True
        s(1) = False
        s(2) = False
        s(3) = False
      Case 7
        s(0) = True
        s(1) = False
        s(2) = False
        s(3) = False
    End Select
    PanelAbstand1.Visible = s(0)
    PanelAbstand2.Visible = s(1)
    PanelWinkel.Visible = s(2)
    PanelAbWahl.Visible = s(3)
    AnzeigeAK()
  End Sub
  ''' <summary>
  ''' Only A1 refreshes the display, because in ABWAHL mode 2 AnzeigeAK copies A1 into A2.
  ''' </summary>
  Private Sub A1_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles A1.ValueChanged
    If aktuall Then
      Schreiben(Key, "A1", A1.Value)
      AnzeigeAK()
    End If
  End Sub

  Private Sub A1M_Click(ByVal sender As Object, ByVal e As EventArgs) Handles A1M.Click
    If aktuall Then Eingabe_Messen(Me, A1)
  End Sub

  Private Sub A2_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles A2.ValueChanged
    ' In mode 2 this also fires when AnzeigeAK copies A1 into A2, so the stored A2 follows A1.
    If aktuall Then Schreiben(Key, "A2", A2.Value)
  End Sub

  Private Sub A2M_Click(ByVal sender As Object, ByVal e As EventArgs) Handles A2M.Click
    If aktuall Then Eingabe_Messen(Me, A2)
  End Sub

  Private Sub Lg_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Lg.ValueChanged
    If aktuall Then Schreiben(Key, "LG", Lg.Value)
  End Sub

  Private Sub LgM_Click(ByVal sender As Object, ByVal e As EventArgs) Handles LgM.Click
    If aktuall Then Eingabe_Messen(Me, Lg)
  End Sub

  Private Sub W_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Wi.ValueChanged
    If aktuall Then Schreiben(Key, "W", Wi.Value)
  End Sub

  Private Sub WM_Click(ByVal sender As Object, ByVal e As EventArgs)
    If aktuall Then Eingabe_Messen(Me, Wi)
  End Sub

  Private Sub AbWahl1_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles AbWahl1.CheckedChanged
    ' CheckedChanged also fires on the button being unchecked; the Checked test makes only the
    ' newly chosen button write its mode.
    If aktuall And AbWahl1.Checked Then
      Schreiben(Key, "ABWAHL", 1)
      AnzeigeAK()
    End If
  End Sub

  Private Sub AbWahl2_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles AbWahl2.CheckedChanged
    If aktuall And AbWahl2.Checked Then
      Schreiben(Key, "ABWAHL", 2)
      AnzeigeAK()
    End If
  End Sub

  Private Sub AbWahl3_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles AbWahl3.CheckedChanged
    If aktuall And AbWahl3.Checked Then
      Schreiben(Key, "ABWAHL", 3)
      AnzeigeAK()
    End If
  End Sub

  Private Sub mMW_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles mMW.CheckedChanged
    ' Stored as the text "True" or "False", which Load turns back with CBool.
    If aktuall Then Schreiben(Key, "mMW", mMW.Checked.ToString)
  End Sub

  ''' <summary>
  ''' Mode 2 disables A2 and gives it A1's value; mode 3 disables both, since ok() then sends "0"
  ''' for both distances. The picture name is Key plus the stored variant, e.g. variant 5 loads
  ''' "Fase5.wmf".
  ''' </summary>
  Private Sub AnzeigeAK()
    Select Case CInt(Lesen(Key, "ABWAHL"))
      Case 1
        A1.Enabled = True
        A2.Enabled = True
      Case 2
        A1.Enabled = True
        A2.Enabled = False
        A2.Value = A1.Value
      Case 3
        A1.Enabled = False
        A2.Enabled = False
    End Select
    BildAnzeigen(Key & Lesen(Key, "Wahl").ToString & ".wmf", InfoBild)
  End Sub

  Private Sub mnuTsErw_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuTsErw.Click
    If aktuall Then
      ' Stores the menu's current check state and then applies the window layout again.
      Schreiben(Key, "TsErw", mnuTsErw.Checked)
      FensterAnpassen(Me, Key, 1, StartCode, Nothing, Nothing, Nothing, Nothing)
    End If
  End Sub

  Private Sub mnuTsFix_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuTsFix.Click
    ' Unlike TsErw, this runs even while aktuall is False.
    Schreiben(Key, "TsFix", mnuTsFix.Checked)
    FensterAnpassen(Me, Key, 1, StartCode, Nothing, Nothing, Nothing, Nothing)
  End Sub

  Private Sub mnuTsOK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuTsOK.Click
    ok()
  End Sub

  Private Sub mnuTsMin_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuTsMin.Click
    ' Clearing aktuall keeps the Move events raised by minimizing away from FormMove.
    aktuall = False
    WindowState = FormWindowState.Minimized
    aktuall = True
  End Sub

  Private Sub mnuTsHilf_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuTsHilf.Click
    Dim hilfe As String = "fase.html"
    HilfeDateiStart(hilfe)
  End Sub

  Private Sub mnuTsAus_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuTsAus.Click
    Close()
  End Sub

  Private Sub ok()
    ' If the CAD connection cannot be started, the method returns before any parameter or window
    ' state has changed.
    If CAD.Start(True, True) = False Then Exit Sub
    Dim SubE, SubKa, Points, ints As Object
    Dim wahl, Art As Short
    Dim b As Boolean
    Dim sendCommand, etString, et0 As String
    Dim sRa1, sRa2, sLa, sWa As String
    wahl = CShort(CInt(Lesen(Key, "Wahl")))
    Art = CShort(CInt(Lesen(Key, "ABWAHL")))
    sendCommand = ""
    etString = ""
    et0 = ""
    sRa1 = ""
    sRa2 = ""
    ' The form is disabled and parameters are saved before OSMODE is set to 0, which turns running
    ' object snaps off so that picked points are not snapped.
    FensterEinAus(Me, False)
    wahl = CShort(CInt(Lesen(Key, "Wahl")))
    ZurückAnfang()
    StatusAnzeige(Sp.Fas(0), False)
    BksSichernWsetzen()
    AltParameterSichern()
    ParameterSet("OSMODE", 0)
    Try
      ' Mode 3 sends zero for both distances; mode 2 sends A1 twice.
      Select Case Art
        Case 1
          sRa1 = A1.Value.ToString
          sRa2 = A2.Value.ToString
        Case 2
          sRa1 = A1.Value.ToString
          sRa2 = sRa1
        Case 3
          sRa1 = "0"
          sRa2 = "0"
      End Select
      ' Numbers are converted with dots as decimal sign and put in quotes for the command string,
      ' e.g. a value of 2,5 becomes "2.5".
      sRa1 = """" & sRa1.Replace(",", ".") & """"
      sRa2 = """" & sRa2.Replace(",", ".") & """"
      sLa = """" & Lg.Value.ToString.Replace(",", ".") & """"
      sWa = """" & Wi.Value.ToString.Replace(",", ".") & """"
      b = True
      ' Runs at least once and repeats while mMW is checked, read again at the start of each pass.
      ' An exception thrown during picking or sending leaves the loop through the Catch.
      Do While b
        b = mMW.Checked
        ' TRIMMODE 1 trims the objects and 0 keeps them, so variants 3, 4 and 6 are the
        ' non-trimming forms of 1, 2 and 5.
        Select Case wahl
          Case 1
            ParameterSet("TRIMMODE", 1)
          Case 2
            ParameterSet("TRIMMODE", 1)
          Case 3
            ParameterSet("TRIMMODE", 0)
          Case 4
            ParameterSet("TRIMMODE", 0)
          Case 5
            ParameterSet("TRIMMODE", 1)
          Case 6
            ParameterSet("TRIMMODE", 0)
          Case 7
            ParameterSet("TRIMMODE", 1)
        End Select
        ' Each pick returns its point in Points, which becomes a list with dot decimals, e.g. 10,5
        ' / 20 / 0 gives "(List 10.5 20 0)". Variants 1 to 4 pick two objects; 5 to 7 pick one.
        Select Case wahl
          Case 1
            BCadObj.ActiveDocument.Utility.GetSubEntity(SubE, Points, SubKa, ints, Sp.Alle(69))
            et0 = ("(List " & Points(0).ToString & " " & Points(1).ToString & " " & Points(2).ToString & ")").Replace(",", ".")
            BCadObj.ActiveDocument.Utility.GetSubEntity(SubE, Points, SubKa, ints, Sp.Alle(70))
            etString = ("(List " & Points(0).ToString & " " & Points(1).ToString & " " & Points(2).ToString & ")").Replace(",", ".")
          Case 2
            BCadObj.ActiveDocument.Utility.GetSubEntity(SubE, Points, SubKa, ints, Sp.Alle(69))
            et0 = ("(List " & Points(0).ToString & " " & Points(1).ToString & " " & Points(2).ToString & ")").Replace(",", ".")
            BCadObj.ActiveDocument.Utility.GetSubEntity(SubE, Points, SubKa, ints, Sp.Alle(70))
            etString = ("(List " & Points(0).ToString & " " & Points(1).ToString & " " & Points(2).ToString & ")").Replace(",", ".")
          Case 3
            BCadObj.ActiveDocument.Utility.GetSubEntity(SubE, Points, SubKa, ints, Sp.Alle(69))
            et0 = ("(List " & Points(0).ToString & " " & Points(1).ToString & " " & Points(2).ToString & ")").Replace(",", ".")
            BCadObj.ActiveDocument.Utility.GetSubEntity(SubE, Points, SubKa, ints, Sp.Alle(70))
            etString = ("(List " & Points(0).ToString & " " & Points(1).ToString & " " & Points(2).ToString & ")").Replace(",", ".")
          Case 4
            BCadObj.ActiveDocument.Utility.GetSubEntity(SubE, Points, SubKa, ints, Sp.Alle(69))
            et0 = ("(List " & Points(0).ToString & " " & Points(1).ToString & " " & Points(2).ToString & ")").Replace(",", ".")
            BCadObj.ActiveDocument.Utility.GetSubEntity(SubE, Points, SubKa, ints, Sp.Alle(70))
            etString = ("(List " & Points(0).ToString & " " & Points(1).ToString & " " & Points(2).ToString & ")").Replace(",", ".")
          Case 5
            BCadObj.ActiveDocument.Utility.GetSubEntity(SubE, Points, SubKa, ints, Sp.Rad(10))
            et0 = ("(List " & Points(0).ToString & " " & Points(1).ToString & " " & Points(2).ToString & ")").Replace(",", ".")
          Case 6
            BCadObj.ActiveDocument.Utility.GetSubEntity(SubE, Points, SubKa, ints, Sp.Rad(10))
            et0 = ("(List " & Points(0).ToString & " " & Points(1).ToString & " " & Points(2).ToString & ")").Replace(",", ".")
          Case 7
            BCadObj.ActiveDocument.Utility.GetSubEntity(SubE, Points, SubKa, ints, Sp.Rad(11))
            et0 = ("(List " & Points(0).ToString & " " & Points(1).ToString & " " & Points(2).ToString & ")").Replace(",", ".")
        End Select
        ' Variants 1 and 3 use the distance option with A1 and A2, 2 and 4 the angle option with
        ' length and angle, 5 and 6 the polyline option with A1 twice, and 7 passes the picked
        ' point before and after an empty argument.
        Select Case wahl
          Case 1
            sendCommand = "(Command""_CHAMFER"" ""_D""" & sRa1 & sRa2 & et0 & etString & ") "
          Case 2
            sendCommand = "(Command""_CHAMFER"" ""_A""" & sLa & sWa & et0 & etString & ") "
          Case 3
            sendCommand = "(Command""_CHAMFER"" ""_D""" & sRa1 & sRa2 & et0 & etString & ") "
          Case 4
            sendCommand = "(Command""_CHAMFER"" ""_A""" & sLa & sWa & et0 & etString & ") "
          Case 5
            sendCommand = "(Command""_CHAMFER"" ""_D""" & sRa1 & sRa1 & """_P""" & et0 & ") "
          Case 6
            sendCommand = "(Command""_CHAMFER"" ""_D""" & sRa1 & sRa1 & """_P""" & et0 & ") "
          Case 7
            sendCommand = "(Command""_CHAMFER"" " & et0 & """""" & sRa1 & sRa1 & et0 & """"") "
        End Select
        CommandSend(sendCommand, False, False)
      Loop
    Catch ex As Exception
      ' After a cancel or error the cleanup below still runs, so the form is enabled again and the
      ' saved parameters come back.
      BefehlAbbruch()
    End Try
    ' Cleanup runs in the reverse order of the setup steps in front of the Try.
    StatusAnzeige("", False)
    AltParameterSetzen()
    BksSetzen()
    FensterEinAus(Me, True)
    ZurückEnde()
  End Sub

  Private Sub FormVordergrund(sender As Object, e As EventArgs) Handles SC1.Panel1.MouseMove, mnuTS.MouseMove, mnuTsAus.MouseMove, Wahl.MouseMove
    Fu.FormVordergrund(Me)
  End Sub

#End Region 'Steuerelemente

End Class
