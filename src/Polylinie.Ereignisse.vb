' Runs the event handling for a dialog that offers six polyline operations on the current CAD
' drawing and keeps every setting under Key through Reg. The operations are: 3D to 2D, 2D to 3D,
' spline, lines/arcs to polyline, and two CNC modes. Load writes defaults, fills the texts,
' restores the controls and only then sets aktuall True. Each value-change handler writes back to
' Reg only while aktuall is True, so restoring controls during Load causes no writes. WahlAktive
' stores the chosen operation number, and ok later reads that stored number to pick the routine to
' run. The CAD routines hide the form, bracket their work with ZurückAnfang/ZurückEnde and BKS
' save/restore, and show the form again at the end.
Partial Public Class Polylinie
    Inherits System.Windows.Forms.Form

#Region "Deklarationen"

    'CNC
#End Region

#Region "Form Ereignisse"

    Private Sub Polylinie_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        'Default WerteV
        Reg.Vorgabe(Key, "L", 0)
        Reg.Vorgabe(Key, "T", 0)
        Reg.Schreiben(Key, "Wmin", 238)
        Reg.Schreiben(Key, "Wmax", 650)
        Reg.Schreiben(Key, "Hmin", 360)
        Reg.Schreiben(Key, "Hmax", 360)

        Reg.Vorgabe(Key, "Wahl", 1)
        Reg.Vorgabe(Key, "W1_Z", "0")
        Reg.Vorgabe(Key, "W2_Z", "0")
        Reg.Vorgabe(Key, "W2_BinL", True)
        ' Decimal defaults are stored as strings with a comma separator, such as "0,1", and are
        ' later assigned straight to the numeric controls.
        Reg.Vorgabe(Key, "W2_Lmax", "0,1")
        Reg.Vorgabe(Key, "InP", 1)
        Reg.Vorgabe(Key, "mSL", "3")
        Reg.Vorgabe(Key, "mAw", "0,1")
        Reg.Vorgabe(Key, "W4_TolT", True)
        Reg.Vorgabe(Key, "W4_Tol", "0,1")
        Reg.Vorgabe(Key, "W5_GKE", False)
        Reg.Vorgabe(Key, "W5_NKN", False)
        Reg.Vorgabe(Key, "TsErw", False)
        Reg.Vorgabe(Key, "TsFix", False)

        ' Sp.Pol indices 0 to 13 supply captions; 14 to 20 supply tooltips. Indices 14, 18 and 19
        ' are reused as CAD status texts by the operations below.
        Me.Text = Sp.Pol(0) & Programm.Überschrift
        W1_ZT.Text = Sp.Pol(1)
        W2_ZT.Text = Sp.Pol(2)
        W2_BinLT.Text = Sp.Pol(3)
        W3_InP1.Text = Sp.Pol(4)
        W3_InP2.Text = Sp.Pol(5)
        W3_InP3.Text = Sp.Pol(6)
        W3_mSLT.Text = Sp.Pol(7)
        W3_mAwT.Text = Sp.Pol(8)
        W4_TolT.Text = Sp.Pol(9)
        W5_GKE.Text = Sp.Pol(10)
        W5_NKN.Text = Sp.Pol(11)
        W5_ListeAnzeigen.Text = Sp.Pol(12)
        W5_Nullpunkt.Text = Sp.Pol(13)

        ' The form stays hidden while its controls are filled.
        Visible = False
        '-------------------------------------------------------------------------------------------------------------------------

        If Reg.Lesen("Einstellungen", "mTT") Then
            ControlBox = True
            TT.Active = True
            Wahl1.ToolTipText = Sp.Pol(14)
            Wahl2.ToolTipText = Sp.Pol(15)
            Wahl3.ToolTipText = Sp.Pol(16)
            Wahl4.ToolTipText = Sp.Pol(17)
            Wahl5.ToolTipText = Sp.Pol(18)
            Wahl6.ToolTipText = Sp.Pol(19)
            TT.SetToolTip(W5_ListeAnzeigen, Sp.Pol(20))
            TT.SetToolTip(InfoBild, Sp.Alle(67))
            mnuTsErw.ToolTipText = Sp.Alle(25)
            mnuTsFix.ToolTipText = Sp.Alle(26)
            mnuTsMin.ToolTipText = Sp.Alle(27)
            mnuTsHilf.ToolTipText = Sp.Alle(28)
            mnuTsAus.ToolTipText = Sp.Alle(29)
        Else
            ControlBox = False
            TT.Active = False
        End If

        W5_ListeAnzeigen.Enabled = False

        '-------------------------------------------------------------------------------------------------------------------------
        'Form zeichnen
        Wahl.Cursor = Cursors.Hand
        mnuTS.Cursor = Cursors.Hand
        '-------------------------------------------------------------------------------------------------------------------------

        'Inhalt lesen

        WahlAktive(Reg.Lesen(Key, "Wahl"))
        ' These assignments raise ValueChanged and CheckedChanged, but aktuall is not yet True, so
        ' the handlers do not write the values back. WahlAktive, called just before, writes Wahl
        ' regardless.
        W1_Z.Value = Reg.Lesen(Key, "W1_Z")
        W2_Z.Value = Reg.Lesen(Key, "W2_Z")
        W2_BinLT.Checked = Reg.Lesen(Key, "W2_BinL")
        W2_Lmax.Value = Reg.Lesen(Key, "W2_Lmax")
        ' Only the values 1, 2 and 3 select a radio button; any other stored value leaves all
        ' three unchanged.
        Select Case CInt(Reg.Lesen(Key, "InP"))
            Case 1
                W3_InP1.Checked = True
            Case 2
                W3_InP2.Checked = True
            Case 3
                W3_InP3.Checked = True
        End Select
        W3_mSL.Value = Reg.Lesen(Key, "mSL")
        W3_mAw.Value = Reg.Lesen(Key, "mAw")
        W4_TolT.Checked = Reg.Lesen(Key, "W4_TolT")
        W4_Tol.Value = Reg.Lesen(Key, "W4_Tol")
        W5_GKE.Checked = Reg.Lesen(Key, "W5_GKE")
        W5_NKN.Checked = Reg.Lesen(Key, "W5_NKN")
        mnuTsErw.Checked = Reg.Lesen(Key, "TsErw")
        mnuTsFix.Checked = Reg.Lesen(Key, "TsFix")

        'Form anpassen
        Fu.FensterAnpassen(Me, Key, 1, StartCode, Nothing, Nothing, Nothing, Nothing)
        ' AnzeigeAK runs after the two checkboxes are restored, so the enabled state of the
        ' dependent fields matches the loaded settings.
        AnzeigeAK()
        ' Set last: from here on, value changes are saved and window moves are passed to
        ' Fu.FormMove.
        aktuall = True
    End Sub

    ''' <summary>
    ''' The title-bar help button always opens the general page, whereas mnuTsHilf opens the page
    ''' for the selected operation.
    ''' </summary>
    Private Sub Polylinie_HelpButtonClicked(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.HelpButtonClicked
        Dim Datei As String = "polylinie.html"
        Fu.HilfeDateiStart(Datei)
    End Sub

    '-------------------------------------------------------------------------------------------------------------------------
    Private Sub Polylinie_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Closing the form, including through mnuTsAus, hands StartCode and "*L" to
        ' Fu.StarteBefehl.
        Fu.StarteBefehl(StartCode, "*L", "")
    End Sub

    '-------------------------------------------------------------------------------------------------------------------------
    Private Sub InfoBild_Click(sender As Object, e As System.EventArgs) Handles InfoBild.Click
        ' The zoomed view is built from the picture box's Tag and background color.
        Fu.ZoomBildAnzeigen(InfoBild.Tag, InfoBild.BackColor)
    End Sub

    '-------------------------------------------------------------------------------------------------------------------------
    Private Sub Form_Move(sender As Object, e As System.EventArgs) Handles Me.Move
        ' Moves that occur before Load finishes, or while mnuTsMin minimizes, are ignored.
        If aktuall = True Then Fu.FormMove(Me)
    End Sub

#End Region

#Region "Einstellungen"

    ''' <summary>
    ''' A double click on the selection strip runs the operation already stored under Wahl.
    ''' </summary>
    Private Sub Wahl_MouseDoubleClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Wahl.MouseDoubleClick
        ok()
    End Sub

    Private Sub Wahl_ItemClicked(sender As Object, e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles Wahl.ItemClicked
        ' The clicked item's Tag carries its operation number, 1 to 6, which is converted
        ' implicitly to Int16.
        WahlAktive(e.ClickedItem.Tag)
    End Sub

    ''' <summary>
    ''' Stores the number under Wahl and checks only the matching strip button. It shows one options
    ''' panel and loads that operation's picture. A number outside 1 to 6 unchecks every button,
    ''' hides all five panels and leaves the picture unchanged.
    ''' </summary>
    Private Sub WahlAktive(ByVal Nr As Int16)
        ' Indices 1 to 5 map to the five panels; index 0 is not used.
        Dim N(5) As Boolean

        Reg.Schreiben(Key, "Wahl", Nr)
        If Nr = 1 Then Wahl1.Checked = True Else Wahl1.Checked = False
        If Nr = 2 Then Wahl2.Checked = True Else Wahl2.Checked = False
        If Nr = 3 Then Wahl3.Checked = True Else Wahl3.Checked = False
        If Nr = 4 Then Wahl4.Checked = True Else Wahl4.Checked = False
        If Nr = 5 Then Wahl5.Checked = True Else Wahl5.Checked = False
        If Nr = 6 Then Wahl6.Checked = True Else Wahl6.Checked = False

        Select Case Nr
            Case 1
                N(1) = True
                N(2) = False
                N(3) = False
                N(4) = False
                N(5) = False
            Case 2
                N(1) = False
                N(2) = True
                N(3) = False
                N(4) = False
                N(5) = False
            Case 3
                N(1) = False
                N(2) = False
                N(3) = True
                N(4) = False
                N(5) = False
            Case 4
                N(1) = False
                N(2) = False
                N(3) = False
                N(4) = True
                N(5) = False
            Case 5
                N(1) = False
                N(2) = False
                N(3) = False
                N(4) = False
                N(5) = True
            ' Choices 5 and 6 share panel 5, so both CNC modes use the same options and list or
            ' zero-point buttons.
            Case 6
                N(1) = False
                N(2) = False
                N(3) = False
                N(4) = False
                N(5) = True
        End Select
        PanelWahl1.Visible = N(1)
        PanelWahl2.Visible = N(2)
        PanelWahl3.Visible = N(3)
        PanelWahl4.Visible = N(4)
        PanelWahl5.Visible = N(5)

        ' The picture differs for 5 and 6 even though their panel is the same.
        Select Case Nr
            Case 1
                Fu.BildAnzeigen("Poly_3D_2D.wmf", InfoBild)
            Case 2
                Fu.BildAnzeigen("Poly_2D_3D.wmf", InfoBild)
            Case 3
                Fu.BildAnzeigen("SPline.wmf", InfoBild)
            Case 4
                Fu.BildAnzeigen("B_L_Pline.wmf", InfoBild)
            Case 5
                Fu.BildAnzeigen("Poly_CNC_F.wmf", InfoBild)
            Case 6
                Fu.BildAnzeigen("Poly_CNC_D.wmf", InfoBild)
        End Select
    End Sub

#Region "Wahl 1 3d-2d"

    Private Sub W1_Z_ValueChanged(sender As Object, e As System.EventArgs) Handles W1_Z.ValueChanged
        ' The value is saved only after Load has finished.
        If aktuall = True Then Reg.Schreiben(Key, "W1_Z", W1_Z.Value)
    End Sub

    Private Sub W1_ZM_Click(sender As Object, e As System.EventArgs) Handles W1_ZM.Click
        ' The measure button hands the numeric control itself to CAD.Eingabe_Messen.
        If aktuall = True Then CAD.Eingabe_Messen(Me, W1_Z)
    End Sub

#End Region

#Region "Wahl 2 2d-3d"

    Private Sub W2_Z_ValueChanged(sender As Object, e As System.EventArgs) Handles W2_Z.ValueChanged
        If aktuall = True Then Reg.Schreiben(Key, "W2_Z", W2_Z.Value)
    End Sub

    Private Sub W2_ZM_Click(sender As Object, e As System.EventArgs) Handles W2_ZM.Click
        If aktuall = True Then CAD.Eingabe_Messen(Me, W2_Z)
    End Sub

    ''' <summary>
    ''' Toggling also refreshes AnzeigeAK, because this checkbox decides whether W2_Lmax and its
    ''' measure button are enabled.
    ''' </summary>
    Private Sub W2_BinLT_CheckedChanged(sender As Object, e As System.EventArgs) Handles W2_BinLT.CheckedChanged
        If aktuall = True Then
            Reg.Schreiben(Key, "W2_BinL", W2_BinLT.Checked)
            AnzeigeAK()
        End If
    End Sub

    Private Sub W2_BinL_ValueChanged(sender As Object, e As System.EventArgs) Handles W2_Lmax.ValueChanged
        ' This handler is attached to W2_Lmax and saves its value under W2_Lmax.
        If aktuall = True Then Reg.Schreiben(Key, "W2_Lmax", W2_Lmax.Value)
    End Sub

    Private Sub W2_LmaxM_Click(sender As Object, e As System.EventArgs) Handles W2_LmaxM.Click
        If aktuall = True Then CAD.Eingabe_Messen(Me, W2_Lmax)
    End Sub

#End Region

#Region "Wahl 3 Spline"

    Private Sub W3_InP1_CheckedChanged(sender As Object, e As System.EventArgs) Handles W3_InP1.CheckedChanged
        ' The three radio handlers store the fixed numbers 1, 2 and 3, the same codes that Load
        ' maps back to the radios.
        If aktuall = True Then Reg.Schreiben(Key, "InP", 1)
    End Sub

    Private Sub W3_InP2_CheckedChanged(sender As Object, e As System.EventArgs) Handles W3_InP2.CheckedChanged
        If aktuall = True Then Reg.Schreiben(Key, "InP", 2)
    End Sub

    Private Sub W3_InP3_CheckedChanged(sender As Object, e As System.EventArgs) Handles W3_InP3.CheckedChanged
        If aktuall = True Then Reg.Schreiben(Key, "InP", 3)
    End Sub

    Private Sub W3_mSL_ValueChanged(sender As Object, e As System.EventArgs) Handles W3_mSL.ValueChanged
        If aktuall = True Then Reg.Schreiben(Key, "mSL", W3_mSL.Value)
    End Sub

    Private Sub W3_mAw_ValueChanged(sender As Object, e As System.EventArgs) Handles W3_mAw.ValueChanged
        If aktuall = True Then Reg.Schreiben(Key, "mAw", W3_mAw.Value)
    End Sub

    Private Sub W3_mSLM_Click(sender As Object, e As System.EventArgs) Handles W3_mSLM.Click
        If aktuall = True Then CAD.Eingabe_Messen(Me, W3_mSL)
    End Sub

    Private Sub W3_mAwM_Click(sender As Object, e As System.EventArgs) Handles W3_mAwM.Click
        If aktuall = True Then CAD.Eingabe_Messen(Me, W3_mAw)
    End Sub

#End Region

#Region "Wahl 4 Bogen-Pline"

    ''' <summary>
    ''' Like W2_BinLT, this checkbox gates a value field and its measure button through AnzeigeAK.
    ''' </summary>
    Private Sub W4_TolT_CheckedChanged(sender As Object, e As System.EventArgs) Handles W4_TolT.CheckedChanged
        If aktuall = True Then
            Reg.Schreiben(Key, "W4_TolT", W4_TolT.Checked)
            AnzeigeAK()
        End If
    End Sub

    Private Sub W4_Tol_ValueChanged(sender As Object, e As System.EventArgs) Handles W4_Tol.ValueChanged
        If aktuall = True Then Reg.Schreiben(Key, "W4_Tol", W4_Tol.Value)
    End Sub

    Private Sub W4_TolM_Click(sender As Object, e As System.EventArgs) Handles W4_TolM.Click
        If aktuall = True Then CAD.Eingabe_Messen(Me, W4_Tol)
    End Sub

#End Region

#Region "Wahl 5 CNC"

    Private Sub W5_GKE_CheckedChanged(sender As Object, e As System.EventArgs) Handles W5_GKE.CheckedChanged
        If aktuall = True Then
            ' Switching either CNC option empties ListenText, so the list button cannot show a
            ' list produced under the previous option.
            Reg.Schreiben(Key, "W5_GKE", W5_GKE.Checked)
            'KUnterdrücken alte Listang löschen
            ListenText = ""
        End If
    End Sub

    Private Sub W5_NKN_CheckedChanged(sender As Object, e As System.EventArgs) Handles W5_NKN.CheckedChanged
        If aktuall = True Then
            Reg.Schreiben(Key, "W5_NKN", W5_NKN.Checked)
            'KUnterdrücken alte Listang löschen
            ListenText = ""
        End If
    End Sub

    ''' <summary>
    ''' Builds an RTF header file and a plain-text list file in the Temp folder, records both paths
    ''' under the ED key and then starts "O_ED". Each file is deleted first and rewritten whole. The
    ''' Temp value is concatenated directly with the file names, so it must end with a path
    ''' separator.
    ''' </summary>
    Private Sub W5_ListeAnzeigen_Click(sender As Object, e As System.EventArgs) Handles W5_ListeAnzeigen.Click
        Dim Datei, Txt As String

        Datei = Reg.Lesen("Pfad", "Temp") & "CNC-Kopf.rft"
        Reg.Schreiben("ED", "Kopf", Datei)
        If System.IO.File.Exists(Datei) Then System.IO.File.Delete(Datei)

        ' The font table line depends on the two CNC options: Times New Roman if either is
        ' checked, Lucida Console if neither is.
        If W5_GKE.Checked = True Or W5_NKN.Checked = True Then
            Txt = "{\rtf1\ansi\ansicpg1252\deff0\deflang1031\deflangfe1031{\fonttbl{\f0\fswiss\fcharset0 Times New Roman;}}"
        Else
            Txt = "{\rtf1\ansi\ansicpg1252\deff0\deflang1031\deflangfe1031{\fonttbl{\f0\fswiss\fcharset8 Lucida Console;}}"
        End If
        Txt = Txt & "\viewkind4\uc1\pard\f0\fs20\par "
        ' Wahl is compared with the strings "5" and "6"; for any other value the header gets no
        ' title line.
        Select Case Reg.Lesen(Key, "Wahl")
            Case "5"
                Txt = Txt & "\b CNC-Code - Fr\'e4skontur \b0\par "
            Case "6"
                Txt = Txt & "\b CNC-Code - Drehkontur \b0\par "
        End Select
        ' Now is inserted with the current culture's date and time format.
        Txt = Txt & "\b Datum: " & Now & "\b0\par "
        Txt = Txt & "\b ***Seite***\b0\par "
        Txt = Txt & "\b -------------------------------------------------------------------- \b0\par" & "\par "
        ' This brace closes the RTF group opened in the first header line.
        Txt = Txt & "}"
        System.IO.File.WriteAllText(Datei, Txt)

        Datei = Reg.Lesen("Pfad", "Temp") & "CNC-Liste.TXT"
        Reg.Schreiben("ED", "Liste", Datei)
        If System.IO.File.Exists(Datei) Then System.IO.File.Delete(Datei)
        ' ListenText is written as it currently stands; after a CNC option change it is empty.
        System.IO.File.WriteAllText(Datei, ListenText)
        Fu.StarteBefehl("*L", "O_ED", "")
    End Sub
    '-------------------------------------------------------------------------------------------------------------------------
    Private Sub W5_Nullpunkt_Click(sender As Object, e As System.EventArgs) Handles W5_Nullpunkt.Click
        ' Moves the CNC zero-point block to a point the user picks. If the drawing has no such
        ' block, it is first inserted from the DWG in the App folder at 0,0,0 on layer 6, with
        ' scale 1 and rotation 0.
        Dim PfadApp As String = Reg.Lesen("Pfad", "App")
        Dim P(1, 3) As Double
        Dim Refferenzpunkt As Object
        Dim AP As Object = Nothing

        ' Everything runs only if CAD.Start returns True; otherwise the click does nothing.
        If CAD.Start(True, True) = True Then
            Try
                Fu.FensterEinAus(Me, False)
                CAD.ZurückAnfang()

                If CInt(Reg.Lesen(Key, "Wahl")) = 5 Then
                    ' The status text is chosen from Wahl: Sp.Pol(18) for milling, Sp.Pol(19)
                    ' otherwise.
                    CAD.StatusAnzeige(Sp.Pol(18), False)
                Else
                    CAD.StatusAnzeige(Sp.Pol(19), False)
                End If
                CAD.BksSichernWsetzen()
                Refferenzpunkt = BlockSuchen("ZENDERO_CncNullPunkt", False)
                If Refferenzpunkt Is Nothing Then
                    P(0, 0) = 0 : P(0, 1) = 0 : P(0, 2) = 0
                    Layer.Setzen(6)
                    Refferenzpunkt = CAD.AddInsert(PfadApp & "ZENDERO_CncNullPunkt.DWG", P, 1, 1, 1, 0)
                End If

                ' The block's insertion point is the base for the pick; if the pick returns
                ' Nothing, the block stays where it is.
                AP = CAD.GetPoint(Refferenzpunkt.InsertionPoint, Sp.Eingabe(3))
                If Not AP Is Nothing Then
                    ' Row 0 of P holds the from point and row 1 the to point. For example, an
                    ' insertion point of 0,0,0 and a pick of 10,5,0 shift the block by 10,5,0.
                    P(0, 0) = Refferenzpunkt.InsertionPoint(0)
                    P(0, 1) = Refferenzpunkt.InsertionPoint(1)
                    P(0, 2) = Refferenzpunkt.InsertionPoint(2)
                    P(1, 0) = AP(0)
                    P(1, 1) = AP(1)
                    P(1, 2) = AP(2)
                    CAD.MoveObjekt(Refferenzpunkt, P, 0, 1)
                End If
            Catch ex As Exception
                ' Any error is shown in a message box, and the restore steps below still run.
                MsgBox(ex.Message, vbExclamation Or vbMsgBoxSetForeground Or vbSystemModal, Me.Text)
            End Try
            ' These restore steps follow the Try block, so they run after both success and error.
            CAD.StatusAnzeige("", False)
            CAD.BksSetzen()
            CAD.ZurückEnde()
            Fu.FensterEinAus(Me, True)
        End If
    End Sub
#End Region

#Region "Menü Schalter"
    Private Sub mnuTsErw_Click(sender As Object, e As System.EventArgs) Handles mnuTsErw.Click
        ' Unlike mnuTsFix, this toggle is saved only after Load has finished. Both reapply the
        ' window layout at once.
        If aktuall = True Then
            Reg.Schreiben(Key, "TsErw", mnuTsErw.Checked)
            Fu.FensterAnpassen(Me, Key, 1, StartCode, Nothing, Nothing, Nothing, Nothing)
        End If
    End Sub
    Private Sub mnuTsFix_Click(sender As Object, e As System.EventArgs) Handles mnuTsFix.Click
        Reg.Schreiben(Key, "TsFix", mnuTsFix.Checked)
        Fu.FensterAnpassen(Me, Key, 1, StartCode, Nothing, Nothing, Nothing, Nothing)
    End Sub
    Private Sub mnuTsOK_Click(sender As Object, e As System.EventArgs) Handles mnuTsOK.Click
        ok()
    End Sub
    Private Sub mnuTsMin_Click(sender As Object, e As System.EventArgs) Handles mnuTsMin.Click
        ' aktuall is dropped while minimizing, so the resulting Move events do not reach
        ' Fu.FormMove.
        aktuall = False
        WindowState = FormWindowState.Minimized
        aktuall = True
    End Sub
    Private Sub mnuTsHilf_Click(sender As Object, e As System.EventArgs) Handles mnuTsHilf.Click
        Dim Datei As String
        ' The help page follows the stored Wahl; a value outside 1 to 6 opens nothing.
        Select Case CInt(Reg.Lesen(Key, "Wahl"))
            Case 1
                Datei = "3d--2d.html"
                Fu.HilfeDateiStart(Datei)
            Case 2
                Datei = "2d--3d.html"
                Fu.HilfeDateiStart(Datei)
            Case 3
                Datei = "spline--polylinie.html"
                Fu.HilfeDateiStart(Datei)
            Case 4
                Datei = "linen-bogen--polylinien.html"
                Fu.HilfeDateiStart(Datei)
            Case 5
                Datei = "polylinen--cnc_-_frasen.html"
                Fu.HilfeDateiStart(Datei)
            Case 6
                Datei = "polylinen--cnc_-_drehen.html"
                Fu.HilfeDateiStart(Datei)
        End Select
    End Sub
    Private Sub mnuTsAus_Click(sender As Object, e As System.EventArgs) Handles mnuTsAus.Click
        ' Close raises FormClosing, which sends the "*L" command.
        Close()
    End Sub
#End Region

#End Region

#Region "Subs"
    ''' <summary>
    ''' Enables each value field and its measure button only while the checkbox that governs it is
    ''' checked.
    ''' </summary>
    Private Sub AnzeigeAK()
        If W2_BinLT.Checked = True Then
            W2_Lmax.Enabled = True
            W2_LmaxM.Enabled = True
        Else
            W2_Lmax.Enabled = False
            W2_LmaxM.Enabled = False
        End If

        If W4_TolT.Checked = True Then
            W4_Tol.Enabled = True
            W4_TolM.Enabled = True
        Else
            W4_Tol.Enabled = False
            W4_TolM.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Dispatches on the stored Wahl setting, not on the strip buttons, so WahlAktive must have run
    ''' first.
    ''' </summary>
    Private Sub ok()
        Select Case CInt(Reg.Lesen(Key, "Wahl"))
            Case 1
                Poly3Din2D()
            Case 2
                Poly2Din3D()
            Case 3
                SpolyInPolyline()
            Case 4
                LinienBögenInPoly()
            Case 5
                PcncF()
            Case 6
                PcncD()
        End Select
    End Sub
    ''' <summary>
    ''' Replaces each selected 3D polyline with a lightweight polyline built from its X and Y
    ''' values. Optionally the new polyline is then moved up by the value of W1_Z. Selected
    ''' polylines of any other entity type are skipped.
    ''' </summary>
    Private Sub Poly3Din2D()
        Dim Layer As String
        Dim Objekt, Polyline As Object

        Dim PolyKopieren As Object
        Dim P As Array
        Dim i, k, j, n As Int32
        Dim P1D(,) As Double
        Dim ZWert As Double = W1_Z.Value

        If CAD.Start(True, True) = True Then
            Fu.FensterEinAus(Me, False)
            CAD.ZurückAnfang()

            CAD.StatusAnzeige(Sp.Pol(14), False)
            CAD.BksSichernWsetzen()
            CAD.AltParameterSichern()
            CAD.ParameterSet("CMDECHO", 0)

            ' If the selection is empty, a message is shown and the restore steps still run.
            Objekt = CAD.AuswahlsatzWählen("POLYLINE", "")

            If Objekt.Count > 0 Then
                Dim Closed As Boolean
                For i = 0 To Objekt.Count - 1
                    ' The prompt shows the running index as progress.
                    CAD.Prompt(i.ToString & " " & Sp.Pol(23), 0)
                    Polyline = Objekt.Item(i)
                    If Polyline.EntityName = "AcDb3dPolyline" Then
                        ' Layer and Closed are read before the original polyline is deleted,
                        ' because the new one takes them over.
                        Layer = Polyline.Layer
                        Closed = Polyline.Closed

                        ' Coordinates come as one flat array of x,y,z triplets.
                        P = Objekt.Item(i).Coordinates
                        ' n is the last vertex index. For example, 12 coordinates give 12 / 3 - 1
                        ' = 3, so there are 4 vertices (0 to 3).
                        n = (P.Length / 3 - 1)
                        ReDim P1D(n, 3)
                        j = 0
                        For k = 0 To n
                            ' Each row takes x and y from the triplet; column 2 is set to 0, which
                            ' drops the original Z.
                            P1D(k, 0) = P(j)
                            P1D(k, 1) = P(j + 1)
                            P1D(k, 2) = 0
                            P1D(k, 3) = 0
                            j = j + 3
                        Next

                        Polyline.delete()
                        PolyKopieren = CAD.AddLwPolyline(P1D, 0, n, Closed)
                        PolyKopieren.Layer = Layer
                        If Not ZWert = 0 Then
                            ' After the polyline exists, rows 0 and 1 of P1D are reused as a
                            ' from/to pair. Because column 2 is 0, the move goes from Z 0 to Z =
                            ' ZWert; for example, ZWert 5 lifts the polyline by 5.
                            P1D(1, 0) = P1D(0, 0)
                            P1D(1, 1) = P1D(0, 1)
                            P1D(1, 2) = P1D(0, 2) + ZWert
                            CAD.MoveObjekt(PolyKopieren, P1D, 0, 1)
                        End If
                    End If
                Next

            Else
                MsgBox(Sp.Pol(22), vbInformation Or vbMsgBoxSetForeground Or vbSystemModal, Me.Text)
            End If

            ' The restore steps run in reverse order of setup: status, saved parameters, BKS, end
            ' of the undo group, then showing the form again.
            CAD.Prompt("OK", 2)
            CAD.StatusAnzeige("", False)
            CAD.AltParameterSetzen()
            CAD.BksSetzen()
            CAD.ZurückEnde()
            Fu.FensterEinAus(Me, True)
        End If
    End Sub

#End Region
End Class
