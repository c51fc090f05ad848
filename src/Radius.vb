' A dialog for rounding corners in BricsCAD. The user picks one of five modes, a radius, a
' zero-radius switch and a repeat switch, and each choice is stored under Key through Reg. Load
' fills in defaults, labels and tooltips from Sp, then reads the stored values back into the
' controls. The aktuall flag stays False until the end of Load, so the change handlers don't write
' those values back while they are being restored. ok turns the stored mode into FILLETRAD and
' TRIMMODE values, asks for picks and sends _FILLET as LISP text, between CAD calls that save
' state beforehand and restore it afterwards.
Option Strict Off
Option Explicit On
Imports BricscadApp
Public Class Radius
    Public Const Key As String = "Radíus"
    ''' <summary>
    ''' False until Load finishes and again briefly while minimizing; the handlers that persist
    ''' values or react to moves check it first.
    ''' </summary>
    Public aktuall As Boolean
    Public Const StartCode As String = "A_RA"
    Const FensterArt As FormBorderStyle = FormBorderStyle.FixedSingle

    Private Sub Radius_Load(eventSender As Object, eventArgs As EventArgs) Handles MyBase.Load

        ' Mode 5 is offered only when Programm.ProgArtWahl is 1 or more; modes 1 to 4 are not
        ' switched here.
        If Programm.ProgArtWahl >= 1 Then
            Wahl5.Enabled = True
        Else
            Wahl5.Enabled = False
        End If
        'Vorgaben der Werte
        Reg.Vorgabe(Key, "L", 0)
        Reg.Vorgabe(Key, "T", 0)
        ' The four limits are written with Schreiben on every load, while the remaining keys go
        ' through Vorgabe; Hmin and Hmax are both 330.
        Reg.Schreiben(Key, "Wmin", 190)
        Reg.Schreiben(Key, "Wmax", 400)
        Reg.Schreiben(Key, "Hmin", 330)
        Reg.Schreiben(Key, "Hmax", 330)
        Reg.Vorgabe(Key, "Wahl", 1)
        Reg.Vorgabe(Key, "TsErw", False)
        Reg.Vorgabe(Key, "TsFix", False)
        Reg.Vorgabe(Key, "R", 5)
        ' mMW and RN are kept as the strings "False"/"True", matching the Boolean.ToString values
        ' their handlers write, and are read back with CBool.
        Reg.Vorgabe(Key, "mMW", "False")
        Reg.Vorgabe(Key, "RN", "False")

        'Beschriftung
        Text = Sp.Rad(0) & Programm.Überschrift
        RadiusT.Text = Sp.Rad(6)
        RadiusNull.Text = Sp.Rad(7)
        mMW.Text = Sp.Rad(8)

        Visible = False ' unsichtbar schalten wegen Geschwindigkeit
        ' Tooltips eigenschaften und Texte
        If CBool(Reg.Lesen("Einstellungen", "mTT")) Then
            ControlBox = True
            TT.Active = True
            Wahl1.ToolTipText = Sp.Rad(1) & " - " & Sp.Rad(4)
            Wahl2.ToolTipText = Sp.Rad(1) & " - " & Sp.Rad(5)
            Wahl3.ToolTipText = Sp.Rad(2) & " - " & Sp.Rad(4)
            Wahl4.ToolTipText = Sp.Rad(2) & " - " & Sp.Rad(5)
            Wahl5.ToolTipText = Sp.Rad(3)
            TT.SetToolTip(InfoBild, Sp.Alle(67))
            mnuTsOK.ToolTipText = Sp.Rad(9)
            mnuTsFix.ToolTipText = Sp.Alle(26)
            mnuTsMin.ToolTipText = Sp.Alle(27)
            mnuTsHilf.ToolTipText = Sp.Alle(28)
            mnuTsAus.ToolTipText = Sp.Alle(29)
        Else
            ControlBox = False
            TT.Active = False
        End If
        Wahl.Cursor = Cursors.Hand
        ' Einstellungen lesen
        WahlAktive(CType(Reg.Lesen(Key, "Wahl"), Int16))
        RadiusW.Value = CType(Reg.Lesen(Key, "R"), Decimal)
        RadiusNull.Checked = CBool(Reg.Lesen(Key, "RN"))
        mMW.Checked = CBool(Reg.Lesen(Key, "mMW"))

        mnuTS.Cursor = Cursors.Hand
        mnuTsErw.Checked = CType(Reg.Lesen(Key, "TsErw"), Boolean)
        mnuTsFix.Checked = CType(Reg.Lesen(Key, "TsFix"), Boolean)

        ' Needed because RadiusNull was set above while aktuall was False, so its handler did not
        ' refresh the enabled state.
        AnzeigeAK()    ' Anzeige aktualisieren

        ' aktuall is set only after this call, so Move events raised up to this point skip
        ' Fu.FormMove.
        Fu.FensterAnpassen(Me, Key, 1, Radius.StartCode, Nothing, Nothing, Nothing, Nothing)
        aktuall = True
    End Sub

    Private Sub Radius_HelpButtonClicked(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.HelpButtonClicked
        Dim Datei As String = "radius.html"
        Fu.HilfeDateiStart(Datei)
    End Sub

    Private Sub InfoBild_Click(sender As Object, e As EventArgs) Handles InfoBild.Click
        ' Zoom-Bild anzeigen
        Fu.ZoomBildAnzeigen(CType(InfoBild.Tag, String), InfoBild.BackColor)
    End Sub

    Private Sub Radius_FormClosing(eventSender As Object, eventArgs As FormClosingEventArgs) Handles Me.FormClosing
        ' Runs on every close, including through mnuTsAus.
        Fu.StarteBefehl(Radius.StartCode, "*L", "")
    End Sub

    Private Sub Form_Move(sender As Object, e As EventArgs) Handles Me.Move
        ' Verschieben des Formulares erkennen
        If aktuall Then
            Fu.FormMove(Me)
        End If
    End Sub

    Private Sub Wahl_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles Wahl.MouseDoubleClick
        ok()
    End Sub
    Private Sub Wahl_ItemClicked(sender As Object, e As ToolStripItemClickedEventArgs) Handles Wahl.ItemClicked
        ' Each item's Tag holds its mode number, 1 to 5.
        WahlAktive(CType(e.ClickedItem.Tag, Int16))
    End Sub
    ''' <summary>
    ''' For Nr 1 to 5 exactly one of Wahl1 to Wahl5 ends up checked; any other number clears all
    ''' five and is still stored.
    ''' </summary>
    Private Sub WahlAktive(Nr As Int16)
        Reg.Schreiben(Key, "Wahl", Nr)
        If Nr = 1 Then
            Wahl1.Checked = True
        Else
            Wahl1.Checked = False
        End If
        If Nr = 2 Then
            Wahl2.Checked = True
        Else
            Wahl2.Checked = False
        End If
        If Nr = 3 Then
            Wahl3.Checked = True
        Else
            Wahl3.Checked = False
        End If
        If Nr = 4 Then
            Wahl4.Checked = True
        Else
            Wahl4.Checked = False
        End If
        If Nr = 5 Then
            Wahl5.Checked = True
        Else
            Wahl5.Checked = False
        End If
        AnzeigeAK()
    End Sub

    ''' <summary>
    ''' Example: mode 3 with RadiusNull checked enables RadiusNull, disables RadiusW and loads
    ''' Radius3.wmf into InfoBild. Mode 5 disables RadiusNull whatever its state.
    ''' </summary>
    Private Sub AnzeigeAK()
        ' Zeichenfunktion = Fillet Wahl = 1,2,3,4
        ' Zeichenfunktion = Bogen       Wahl = 5
        Dim WahlNr As Short = CType(Reg.Lesen(Key, "Wahl"), Int16)

        Select Case WahlNr
            Case 1 To 4
                RadiusNull.Enabled = True
                Select Case RadiusNull.Checked
                    Case False
                        RadiusW.Enabled = True
                    Case True
                        RadiusW.Enabled = False
                End Select
            Case 5
                RadiusNull.Enabled = False
                RadiusW.Enabled = True
        End Select

        ' Bild einsetzen
        Fu.BildAnzeigen("Radius" & WahlNr.ToString & ".wmf", InfoBild)
    End Sub

    Private Sub RadiusW_ValueChanged(sender As Object, e As EventArgs) Handles RadiusW.ValueChanged
        If aktuall Then
            ' Stored as Decimal; ok converts it to Double when setting FILLETRAD.
            Reg.Schreiben(Key, "R", CType(RadiusW.Value, Decimal))
        End If
    End Sub

    Private Sub RadiusM_Click(sender As Object, e As EventArgs) Handles RadiusM.Click
        If aktuall Then
            CAD.Eingabe_Messen(Me, RadiusW)
        End If
    End Sub

    Private Sub RadiusNull_CheckedChanged(sender As Object, e As EventArgs) Handles RadiusNull.CheckedChanged
        If aktuall Then
            Reg.Schreiben(Key, "RN", RadiusNull.Checked.ToString)
            ' Refreshes so that RadiusW is disabled while zero radius is chosen.
            AnzeigeAK()
        End If
    End Sub

    Private Sub mMW_CheckedChanged(sender As Object, e As EventArgs) Handles mMW.CheckedChanged
        If aktuall Then
            Reg.Schreiben(Key, "mMW", mMW.Checked.ToString)
        End If
    End Sub

    Private Sub mnuTsErw_Click(sender As Object, e As EventArgs) Handles mnuTsErw.Click
        If aktuall Then
            Reg.Schreiben(Key, "TsErw", mnuTsErw.Checked)
            ' Applied at once so the window follows the new TsErw setting.
            Fu.FensterAnpassen(Me, Radius.Key, 1, Radius.StartCode, Nothing, Nothing, Nothing, Nothing)
        End If
    End Sub

    Private Sub mnuTsFix_Click(sender As Object, e As EventArgs) Handles mnuTsFix.Click
        Reg.Schreiben(Key, "TsFix", mnuTsFix.Checked)
        Fu.FensterAnpassen(Me, Radius.Key, 1, Radius.StartCode, Nothing, Nothing, Nothing, Nothing)
    End Sub
    Private Sub mnuTsOK_Click(sender As Object, e As EventArgs) Handles mnuTsOK.Click
        ok()
    End Sub
    Private Sub mnuTsMin_Click(sender As Object, e As EventArgs) Handles mnuTsMin.Click
        ' Minimizing raises Move; clearing aktuall around it keeps Fu.FormMove from being called.
        aktuall = False
        Me.WindowState = FormWindowState.Minimized
        aktuall = True
    End Sub
    Private Sub mnuTsHilf_Click(sender As Object, e As EventArgs) Handles mnuTsHilf.Click
        Dim Datei As String = "radius.html"
        Fu.HilfeDateiStart(Datei)
    End Sub
    Private Sub mnuTsAus_Click(sender As Object, e As EventArgs) Handles mnuTsAus.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Runs the chosen fillet mode in the drawing, reached by double-clicking the mode list or
    ''' through mnuTsOK.
    ''' </summary>
    Private Sub ok()
        Dim der As Short
        Dim Wahl As Short
        Dim Befehl As String = ""
        Dim Punkt1 As String = ""
        Dim Punkt2 As String = ""
        Dim mehrfach As Boolean
        Dim Punct As Object = Nothing
        Dim PointX As Object = Nothing
        Dim PointY As Object = Nothing
        Dim PointZ As Object = Nothing


        ' Leaves before any state is saved if CAD.Start fails, so none of the restore calls at the
        ' end are needed.
        If CAD.Start(True, True) = False Then Exit Sub
        CAD.ZurückAnfang()
        ' The dialog is hidden for the picks and shown again after the Try block, whether or not
        ' an exception occurred.
        Fu.FensterEinAus(Me, False)

        Wahl = CType(CInt(Reg.Lesen(Key, "Wahl")), Short)
        CAD.StatusAnzeige(Sp.Rad(0), False)
        CAD.BksSichernWsetzen()
        CAD.AltParameterSichern()
        ' OSMODE 0 turns object snapping off for the picks; it, FILLETRAD and TRIMMODE are all set
        ' after AltParameterSichern has run.
        CAD.ParameterSet("OSMODE", 0)

        Try

            ' Example: mode 2 with RadiusNull checked gives FILLETRAD 0, while mode 5 always uses
            ' RadiusW.Value, such as 5 from the default R.
            Select Case Wahl
                Case 1 To 4
                    Select Case RadiusNull.Checked
                        Case False
                            CAD.ParameterSet("FILLETRAD", CType(RadiusW.Value, Double))
                        Case True
                            CAD.ParameterSet("FILLETRAD", 0)
                    End Select
                Case 5
                    CAD.ParameterSet("FILLETRAD", CType(RadiusW.Value, Double))
            End Select

            ' TRIMMODE is 1 for modes 1, 3 and 5 and 0 for modes 2 and 4; a mode outside 1 to 5
            ' leaves der at 0.
            Select Case Wahl
                Case 1
                    der = 1
                Case 2
                    der = 0
                Case 3
                    der = 1
                Case 4
                    der = 0
                Case 5
                    der = 1
            End Select
            CAD.ParameterSet("TRIMMODE", der)

            ' Mehrfachausführung vorbereiten
            mehrfach = True
            ' mehrfach starts True so the body runs at least once. Each pass copies mMW.Checked,
            ' so with it unchecked one pass is done, and with it checked the loop ends only when
            ' an exception leaves the Try.
            Do While mehrfach = True ' Mehrfachdurchläufe
                mehrfach = mMW.Checked
                Select Case Wahl
                    Case 1, 2
                        BCadObj.ActiveDocument.Utility.GetSubEntity(Punct, PointX, PointY, PointZ, Sp.Alle(69))
                        ' PointX receives the picked point as a three-element array, turned into a
                        ' LISP (List x y z) expression. For example, 12,5 / 3 / 0 in a
                        ' comma-decimal culture gives "(List 12,5 3 0)", and after the Replace
                        ' "(List 12.5 3 0)".
                        Punkt1 = "(List " & PointX(0).ToString & " " & PointX(1).ToString & " " & PointX(2).ToString & ")"
                        Punkt1 = Punkt1.Replace(",", ".")
                        BCadObj.ActiveDocument.Utility.GetSubEntity(Punct, PointX, PointY, PointZ, Sp.Alle(70))
                        Punkt2 = "(List " & PointX(0).ToString & " " & PointX(1).ToString & " " & PointX(2).ToString & ")"
                        Punkt2 = Punkt2.Replace(",", ".")
                        ' Both pick points are given to _FILLET as its two object selections.
                        Befehl = "(Command""_FILLET"" " & Punkt1 & Punkt2 & ") "
                        CAD.CommandSend(Befehl, False, False)
                    Case 3, 4
                        BCadObj.ActiveDocument.Utility.GetSubEntity(Punct, PointX, PointY, PointZ, Sp.Rad(10))
                        Punkt1 = "(List " & PointX(0).ToString & " " & PointX(1).ToString & " " & PointX(2).ToString & ")"
                        Punkt1 = Punkt1.Replace(",", ".")
                        ' Modes 3 and 4 use the _P option with a single pick, so only one
                        ' selection is asked for.
                        Befehl = "(Command""_FILLET"" ""_P"" " & Punkt1 & ") "
                        CAD.CommandSend(Befehl, False, False)
                    Case 5
                        BCadObj.ActiveDocument.Utility.GetSubEntity(Punct, PointX, PointY, PointZ, Sp.Rad(11))
                        Punkt1 = "(List " & PointX(0).ToString & " " & PointX(1).ToString & " " & PointX(2).ToString & ")"
                        Punkt1 = Punkt1.Replace(",", ".")
                        ' Mode 5 sends one pick followed by two empty responses, written "" in
                        ' LISP.
                        Befehl = "(Command""_FILLET"" " & Punkt1 & " """" """") "
                        CAD.CommandSend(Befehl, False, False)
                End Select
            Loop

        Catch ex As Exception
            ' Any exception, including one from the picks, cancels the running command; execution
            ' then goes on with the same restore steps as a normal end.
            CAD.BefehlAbbruch()
        End Try

        ' Restores in reverse order of the setup: status text, saved parameters, BksSetzen pairing
        ' BksSichernWsetzen, the window, then ZurückEnde pairing ZurückAnfang.
        CAD.StatusAnzeige("", False)
        CAD.AltParameterSetzen()
        CAD.BksSetzen()
        Fu.FensterEinAus(Me, True)
        CAD.ZurückEnde()
    End Sub

    ''' <summary>
    ''' Moving the mouse over the mode list, the toolstrip, its exit item or the left panel calls
    ''' Fu.FormVordergrund.
    ''' </summary>
    Private Sub FormVordergrund(sender As Object, e As EventArgs) Handles Wahl.MouseMove, mnuTS.MouseMove, mnuTsAus.MouseMove, SC1.Panel1.MouseMove
        Fu.FormVordergrund(Me)
    End Sub


End Class
