''' <summary>
''' A dialog that tidies a CAD drawing. On its 2D tab it merges duplicate, overlapping or touching
''' collinear lines, merges arcs that share a center and radius, deletes duplicate circles and
''' deletes short lines. On the 3D tab it deletes small 3D solids, and on the block tab it either
''' deletes block references or runs a LISP routine that explodes and dissolves them. The options
''' live in the registry under Key: Load pushes them into the controls and the change handlers write
''' them back, but only while aktuall is True. The toolbar OK button dispatches by the selected tab;
''' Objekte2D gathers the selection into local ASL, ASC and ASA arrays with values rounded by
''' GenauigkeitBerechnen, then runs the line, short-line, arc and circle steps in that fixed order,
''' each logging its passes to Info through Textanzeigen. While a job runs, Fortschrittsanzeige
''' swaps the toolbar buttons for the progress bar PB.
''' </summary>
Public Class ElementeReduzieren
    ''' <summary>
    ''' Registry section for this dialog's own settings; only the tooltip switch mTT is read from
    ''' the Einstellungen section instead.
    ''' </summary>
    Public Const Key As String = "ElementeReduzieren"
    ''' <summary>
    ''' Raised at the end of Load and lowered while code changes controls (loading, minimizing,
    ''' running the 2D job). While it is False the change handlers write nothing, and Form_Move
    ''' skips Fu.FormMove, so values set by code are not stored back as if the user had chosen them.
    ''' </summary>
    Public aktuall As Boolean

    ''' <summary>
    ''' One line from the selection. gelöscht marks a deleted entity. geändert marks a line whose
    ''' end points were moved by a merge; its Länge is taken again from the entity then. SP,
    ''' EP, Winkel and Länge hold values rounded by GenauigkeitBerechnen.
    ''' </summary>
    Structure ASL
        Dim gelöscht As Boolean
        Dim geändert As Boolean
        Dim SP As System.Array
        Dim EP As System.Array
        Dim Winkel As Double
        Dim Länge As Double
        Dim Objekt As Object
    End Structure
    Dim AL() As ASL

    ''' <summary>
    ''' One circle from the selection. CP and Radius are rounded by GenauigkeitBerechnen, and
    ''' bearbeitet is set once the entity has been deleted as a duplicate.
    ''' </summary>
    Structure ASC
        Dim bearbeitet As Boolean
        Dim CP As System.Array
        Dim Radius As Double
        Dim Objekt As Object
    End Structure
    Dim AC() As ASC

    ''' <summary>
    ''' One arc from the selection. CP and Radius are rounded, while AnfangsWinkel and EndWinkel
    ''' keep the entity's unrounded radians; a start of a full turn is stored as 0. bearbeitet marks
    ''' an arc whose entity was deleted, and a surviving arc's angles are updated when it absorbs
    ''' another.
    ''' </summary>
    Structure ASA
        Dim bearbeitet As Boolean
        Dim CP As System.Array
        Dim AnfangsWinkel As Double
        Dim EndWinkel As Double
        Dim Radius As Double
        Dim Objekt As Object
    End Structure
    Dim AA() As ASA

    Structure ASE
        Dim bearbeitet As Boolean
        Dim Objekt As Object
    End Structure
    Dim AE() As ASE

    ''' <summary>
    ''' Command code handed to Fu.FensterAnpassen and, when the form closes, to Fu.StarteBefehl.
    ''' </summary>
    Public Const StartCode As String = "P_ER"
    Const FensterArt As FormBorderStyle = FormBorderStyle.FixedSingle

    ''' <summary>
    ''' Defaults are registered before any value is read, and the window limits Wmin to Hmax are
    ''' written on every load. aktuall is still False while the stored values are assigned to the
    ''' controls below, so their Changed handlers fire without writing anything back.
    ''' </summary>
    Private Sub ElementeReduzieren_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Reg.Vorgabe(Key, "L", 0)
        Reg.Vorgabe(Key, "T", 0)
        Reg.Schreiben(Key, "Wmin", 260)
        Reg.Schreiben(Key, "Wmax", 600)
        Reg.Schreiben(Key, "Hmin", 210)
        Reg.Schreiben(Key, "Hmax", 400)
        Reg.Vorgabe(Key, "Tab", 0)
        Reg.Vorgabe(Key, "DLE", 1)   'DoppelteLinienEntfernen
        Reg.Vorgabe(Key, "DBE", 1)   'DoppelteBögenEntfernen
        Reg.Vorgabe(Key, "DKE", 1)   'DoppelteKreiseEntfernen
        Reg.Vorgabe(Key, "LEK", 0)   'LinienEntfernenKleiner
        ' The default short-line threshold is built from text by Fu.StringInDouble and stored as a
        ' string, the same form LinienEntfernenKleinerWert_ValueChanged later writes.
        Reg.Vorgabe(Key, "LEKW", Fu.StringInDouble("0,001").ToString)                        'LinienEntfernenKleinerWert
        Reg.Vorgabe(Key, "Genauigkeit", 7)   'LinienEntfernenGenauigkeit
        Reg.Vorgabe(Key, "TsErw", False)
        Reg.Vorgabe(Key, "TsFix", False)

        Reg.Vorgabe(Key, "3DVo", True)            '3D-Solids Löschen unter-Volumnen
        Reg.Vorgabe(Key, "3DVoWe", 1000)          '3D-Solids Volumen-Wert
        Reg.Vorgabe(Key, "3DGr", True)            '3D-Solids Löschen unter-Größe
        Reg.Vorgabe(Key, "3DGrWe", 50)            '3D-Solids Größe-Wert

        Reg.Vorgabe(Key, "BlWa", 0)            'Block Auswahl

        Me.Text = Sp.ER(0) + Programm.Überschrift
        Tab2D.Text = "2D-Elemente"
        Tab3D.Text = "3D-Elemente"
        TabBlock.Text = "Blöcke"
        DoppelteLinienEntfernen.Text = Sp.ER(1)
        DoppelteBögenEntfernen.Text = Sp.ER(2)
        DoppelteKreiseEntfernen.Text = Sp.ER(3)
        LinienEntfernenKleiner.Text = Sp.ER(42)
        GenT.Text = Sp.ER(18)
        SolidsVolumenLöschen.Text = "3D-Festkörper löschen deren Volumen kleiner ist als:"
        SolidsGrößeLöschen.Text = "3D-Festkörper löschen deren maimal Größe kleiner ist als:"
        BlockText.Text = "Alle Blöcke, Referenzen und Komponenten..."
        BlockLöschen.Text = "...löschen"
        BlockAuflösen.Text = "...auflösen"

        Me.Visible = False
        ' Tooltips and the control box are enabled only when the global mTT switch is set;
        ' otherwise both are switched off.
        If Reg.Lesen("Einstellungen", "mTT") Then
            ControlBox = True
            TT.Active = True
            mnuTsErw.ToolTipText = Sp.Alle(25)
            mnuTsFix.ToolTipText = Sp.Alle(26)
            mnuTsMin.ToolTipText = Sp.Alle(27)
            mnuTsHilf.ToolTipText = Sp.Alle(28)
            mnuTsAus.ToolTipText = Sp.Alle(29)
            TT.Active = True
            TT.SetToolTip(GenW, Sp.ER(19) + ControlChars.CrLf + Sp.ER(20) + ControlChars.CrLf + Sp.ER(21))
            TT.SetToolTip(InfoLöschen, Sp.ER(23))
            mnuTsOK.ToolTipText = "Zeichnet die gewählte Scheibe"
        Else
            ControlBox = False
            TT.Active = False
        End If
        Tab.SelectedIndex = Reg.Lesen(Key, "Tab")
        ' DLE, DBE, DKE and LEK hold the integer CheckState (0 unchecked, 1 checked) written by
        ' the CheckedChanged handlers, so they can be assigned straight back to CheckState.
        DoppelteLinienEntfernen.CheckState = Reg.Lesen(Key, "DLE")                 'DoppelteLinienEntfernen
        DoppelteBögenEntfernen.CheckState = Reg.Lesen(Key, "DBE") 'DoppelteBögenEntfernen 
        DoppelteKreiseEntfernen.CheckState = Reg.Lesen(Key, "DKE")  'DoppelteKreiseEntfernen 
        LinienEntfernenKleiner.CheckState = Reg.Lesen(Key, "LEK")
        LinienEntfernenKleinerWert.Value = Reg.Lesen(Key, "LEKW")
        GenW.Value = Reg.Lesen(Key, "Genauigkeit")
        SolidsVolumenLöschen.Checked = Reg.Lesen(Key, "3DVo")
        SolidsVolumen.Value = Reg.Lesen(Key, "3DVoWe")
        SolidsGrößeLöschen.Checked = Reg.Lesen(Key, "3DGr")
        SolidsGröße.Value = Reg.Lesen(Key, "3DGrWe")
        ' BlWa 0 selects delete and 1 selects dissolve; any other stored number leaves both radio
        ' buttons as the designer set them.
        Select Case CInt(Reg.Lesen(Key, "BlWa"))
            Case 0
                BlockLöschen.Checked = True
            Case 1
                BlockAuflösen.Checked = True
        End Select
        mnuTsErw.Checked = Reg.Lesen(Key, "TsErw")
        mnuTsFix.Checked = Reg.Lesen(Key, "TsFix")

        ' The toolbar buttons are restored and TabAK labels OK before Fu.FensterAnpassen runs.
        ' AnzeigeAk then enables OK to match the loaded options, and aktuall is raised only as the
        ' very last step.
        Fortschrittsanzeige(False)
        mnuTS.Cursor = Cursors.Hand
        TabAK()
        Fu.FensterAnpassen(Me, Key, 1, StartCode, Nothing, Nothing, Nothing, Nothing)
        AnzeigeAk()
        aktuall = True
    End Sub

    ''' <summary>
    ''' Opens the same help page as the toolbar help button.
    ''' </summary>
    Private Sub ElementeReduzieren_HelpButtonClicked(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles MyBase.HelpButtonClicked
        Dim Datei As String = "doppelte_objekte.html"
        Fu.HilfeDateiStart(Datei)
    End Sub

    Private Sub ElementeReduzieren_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Fu.StarteBefehl(StartCode, "*L", "")
    End Sub

    Private Sub Form_Move(sender As Object, e As EventArgs) Handles Me.Move
        If aktuall Then Fu.FormMove(Me)
    End Sub

    ''' <summary>
    ''' A tab switch is stored, relabels OK and re-evaluates whether OK is enabled, since only the
    ''' 2D tab can disable it.
    ''' </summary>
    Private Sub Tab_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Tab.SelectedIndexChanged
        If aktuall Then
            Reg.Schreiben(Key, "Tab", Tab.SelectedIndex)
            TabAK()
            AnzeigeAk()
        End If
    End Sub

    Private Sub InfoLöschen_Click(sender As Object, e As EventArgs) Handles InfoLöschen.Click
        Info.Items.Clear()
    End Sub

    Private Sub mnuTsErw_Click(sender As Object, e As EventArgs) Handles mnuTsErw.Click
        If aktuall Then
            Reg.Schreiben(Key, "TsErw", mnuTsErw.Checked)
            Fu.FensterAnpassen(Me, Key, 1, StartCode, Nothing, Nothing, Nothing, Nothing)
        End If
    End Sub

    Private Sub mnuTsFix_Click(sender As Object, e As EventArgs) Handles mnuTsFix.Click
        Reg.Schreiben(Key, "TsFix", mnuTsFix.Checked)
        Fu.FensterAnpassen(Me, Key, 1, StartCode, Nothing, Nothing, Nothing, Nothing)
    End Sub

    Private Sub mnuTsOK_Click(sender As Object, e As EventArgs) Handles mnuTsOK.Click
        OK()
    End Sub

    ''' <summary>
    ''' Minimizing moves the form; aktuall is lowered around it so Form_Move does not call
    ''' Fu.FormMove for the minimized window.
    ''' </summary>
    Private Sub mnuTsMin_Click(sender As Object, e As EventArgs) Handles mnuTsMin.Click
        aktuall = False
        Me.WindowState = FormWindowState.Minimized
        aktuall = True
    End Sub

    Private Sub mnuTsHilf_Click(sender As Object, e As EventArgs) Handles mnuTsHilf.Click
        Dim Datei As String = "doppelte_objekte.html"
        Fu.HilfeDateiStart(Datei)
    End Sub

    Private Sub mnuTsAus_Click(sender As Object, e As EventArgs) Handles mnuTsAus.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Tab indices 0, 1 and 2 start the 2D, 3D and block jobs; TabAK uses the same mapping for the
    ''' button text.
    ''' </summary>
    Private Sub OK()
        Select Case Tab.SelectedIndex
            Case 0
                Objekte2D()
            Case 1
                Objekte3D()
            Case 2
                ObjekteBlock()
        End Select
    End Sub

    ''' <summary>
    ''' The 2D options panel OP2D is visible only on the 2D tab, and OK's text names the job that OK
    ''' will start.
    ''' </summary>
    Private Sub TabAK()
        Select Case Tab.SelectedIndex
            Case 0
                OP2D.Visible = True
                mnuTsOK.Text = "Objekte wählen und 2D-Elemente bearbeiten…"
            Case 1
                OP2D.Visible = False
                mnuTsOK.Text = "3D-Elemente bearbeiten…"
            Case 2
                OP2D.Visible = False
                mnuTsOK.Text = "Blöcke, Referenzen und Komponenten bearbeiten…"
        End Select
    End Sub

    ''' <summary>
    ''' Art 0 adds a heading line and Art 1 an indented detail line; any other Art adds nothing but
    ''' still selects the last entry. Selecting the last item scrolls the list to it, and Refresh
    ''' repaints at once because the jobs loop on the UI thread inside event handlers.
    ''' </summary>
    Private Sub Textanzeigen(ByVal Text As String, ByVal Art As Short)
        Select Case Art
            Case 0
                Info.Items.Add(Text)
            Case 1
                Info.Items.Add("    " + Text)
        End Select
        Info.SelectedIndex = Info.Items.Count - 1
        Info.Refresh()
    End Sub

    ''' <summary>
    ''' While a job runs, all six toolbar buttons are hidden, so none can be clicked, and PB takes
    ''' their place, 18 pixels narrower than the toolbar. Passing False reverses this.
    ''' </summary>
    Private Sub Fortschrittsanzeige(ByVal Ein As Boolean)
        Select Case Ein
            Case True
                mnuTsErw.Visible = False
                mnuTsFix.Visible = False
                mnuTsMin.Visible = False
                mnuTsHilf.Visible = False
                mnuTsAus.Visible = False
                mnuTsOK.Visible = False
                PB.Width = mnuTS.Width - 18
                PB.Visible = True
            Case Else
                PB.Visible = False
                mnuTsErw.Visible = True
                mnuTsFix.Visible = True
                mnuTsMin.Visible = True
                mnuTsHilf.Visible = True
                mnuTsAus.Visible = True
                mnuTsOK.Visible = True
        End Select
    End Sub

    ''' <summary>
    ''' The OK button is enabled when at least one 2D option is checked. On the 3D and block tabs it
    ''' is always enabled.
    ''' </summary>
    Private Sub AnzeigeAk()
        Dim Aktiv As Boolean
        If Tab.SelectedIndex = 0 And DoppelteLinienEntfernen.CheckState = CheckState.Unchecked And LinienEntfernenKleiner.CheckState = CheckState.Unchecked _
            And DoppelteBögenEntfernen.CheckState = CheckState.Unchecked And DoppelteKreiseEntfernen.CheckState = CheckState.Unchecked Then
            Aktiv = False
        Else : Aktiv = True
        End If
        ' Any CheckState other than Unchecked converts to True, so the threshold field is editable
        ' whenever the short-line option is on.
        If LinienEntfernenKleiner.CheckState Then LinienEntfernenKleinerWert.Enabled = True Else LinienEntfernenKleinerWert.Enabled = False
        mnuTsOK.Enabled = Aktiv
    End Sub

    ''' <summary>
    ''' Runs the 2D job. It lets the user pick lines, circles and arcs, gathers them into local
    ''' arrays with rounded values, rewrites their orientation in the drawing, and then calls the
    ''' enabled steps. The form is disabled while this runs and re-enabled on every exit path, the
    ''' Catch included.
    ''' </summary>
    Private Sub Objekte2D()
        Dim Dl As Integer                                            'Anzahl Linien
        Dim Dc As Integer                                            'Anzahl Circle
        Dim Da As Integer                                            'Anzahl Arc
        ' Arcs whose normal was flipped from -Z; this count is reported after the arc step.
        Dim Az As Integer                                            'Anzahl gedrehter Bögen
        Dim i As Integer
        ' Sum of the counts returned by the steps; it picks the closing message, Sp.ER(17) for 0
        ' and Sp.ER(36) otherwise.
        Dim KlErz As Integer                                          'Kleinerwert erzeugt
        Dim ObjO As Object
        Dim ObjL As Object
        Dim ObjC As Object
        Dim ObjA As Object
        ' HFa is the normal checkbox background, given back after each step; HFm highlights the
        ' checkbox of the step that is running.
        Dim HFa As Color = DoppelteLinienEntfernen.BackColor
        Dim HFm As Color = Color.FromName("Highlight")
        ' Rounded full turn, compared against each arc's rounded start angle to fold a start of 2π
        ' down to 0.
        Dim Vollkreis As Double = GenauigkeitBerechnen(Math.PI * 2)
        Try
            If CAD.Start(True, True) Then
                ' Paired with CAD.BksSetzen, which is called on the finished path and when the
                ' user declines a large selection.
                CAD.BksSichernWsetzen()
                CAD.StatusAnzeige(Sp.ER(0), False)
                ' The form is hidden while the user picks entities in the drawing and shown again
                ' right after the pick.
                Fu.FensterEinAus(Me, False)
                Textanzeigen("", 0)
                Textanzeigen(Sp.ER(6), 0)
                Textanzeigen(Sp.ER(24) + " " + GenW.Value.ToString, 1)
                ' Lowering aktuall and Enabled keeps the option handlers from storing anything and
                ' the controls from taking clicks during the job.
                aktuall = False
                Me.Enabled = False

                Dim NV As Array : Fu.Anhalten(0.1)
                ' The filter uses the DXF type names, so only LINE, CIRCLE and ARC entities can be
                ' picked.
                ObjO = CAD.AuswahlsatzWählen("LINE,CIRCLE,ARC", "")

                Fu.FensterEinAus(Me, True)
                Select Case True
                    ' Select Case True takes the first true branch. With LizenzArtNr below 1, a
                    ' selection of more than 20 entities is refused with a message and no entity
                    ' is touched; otherwise processing goes on.
                    Case Programm.LizenzArtNr < 1 And CInt(ObjO.Count) > 20
                        aktuall = True
                        Me.Enabled = True
                        Fortschrittsanzeige(False)
                        Textanzeigen(Sp.ER(41), 1)
                        MsgBox(Sp.ER(41), vbInformation + MsgBoxStyle.SystemModal + MsgBoxStyle.MsgBoxSetForeground, Sp.ER(0))
                        Textanzeigen(Sp.Fe(8), 1)
                    Case Else
                        ' Above 2000 entities the user must confirm. Answering No restores through
                        ' CAD.BksSetzen, re-enables the form and leaves before any entity is
                        ' changed.
                        If ObjO.Count > 2000 Then
                            Textanzeigen(Sp.ER(25) + " " + ObjO.Count.ToString, 1)
                            If MsgBox(Sp.ER(26) + vbCrLf + Sp.ER(27), MsgBoxStyle.YesNo + MsgBoxStyle.Information + MsgBoxStyle.MsgBoxSetForeground) = vbNo Then
                                CAD.BksSetzen()
                                aktuall = True
                                Me.Enabled = True
                                Fortschrittsanzeige(False)
                                Textanzeigen(Sp.ER(28), 1)
                                Textanzeigen(Sp.ER(17), 0)
                                Exit Sub
                            End If
                        End If

                        CAD.StatusAnzeige("", False)
                        ' Each array is sized for the whole selection because any entity might be
                        ' of that type. Only the first Dl, Dc and Da entries get filled, and those
                        ' counts are passed along with the arrays.
                        Dim AL(ObjO.Count - 1) As ASL
                        Dim AC(ObjO.Count - 1) As ASC
                        Dim AA(ObjO.Count - 1) As ASA
                        Fortschrittsanzeige(True)
                        PB.Value = 0
                        ' One progress step per selected entity, whatever its type.
                        PB.Maximum = ObjO.Count
                        Select Case CInt(ObjO.Count)
                            Case 0
                                Textanzeigen(Sp.ER(29), 1)
                            Case 1
                                Textanzeigen(ObjO.Count.ToString + " " + Sp.ER(7), 1)
                            Case Else
                                Textanzeigen(ObjO.Count.ToString + " " + Sp.ER(8), 1)
                        End Select

                        For i = 0 To ObjO.Count - 1
                            PB.Value += 1
                            ObjL = ObjO.Item(i)
                            Select Case ObjL.EntityName.ToString
                                Case "AcDbLine"
                                    ' A line is gathered when either line step is enabled, because
                                    ' both steps read the same AL array.
                                    If DoppelteLinienEntfernen.CheckState = CheckState.Checked Or LinienEntfernenKleiner.CheckState = CheckState.Checked Then
                                        Dim ObjG As Object
                                        ObjG = ObjL
                                        ' A line whose normal has a nonzero X component gets the
                                        ' normal (0,0,1) and has its start and end points
                                        ' exchanged, so it carries a +Z normal before angles are
                                        ' compared.
                                        If ObjG.Normal(0) <> 0 Then                'Richtung drehen
                                            AL(Dl).EP = ObjG.EndPoint
                                            AL(Dl).SP = ObjG.StartPoint
                                            NV = ObjG.Normal
                                            NV(0) = 0 : NV(1) = 0 : NV(2) = 1
                                            ObjG.Normal = NV
                                            ObjG.EndPoint = AL(Dl).SP
                                            ObjG.StartPoint = AL(Dl).EP
                                        End If
                                        ' After the X check has reset the normal, its Y component
                                        ' is 0, so this check no longer fires and the points are
                                        ' exchanged at most once per line.
                                        If ObjG.Normal(1) <> 0 Then                'Richtung drehen
                                            AL(Dl).EP = ObjG.EndPoint
                                            AL(Dl).SP = ObjG.StartPoint
                                            NV = ObjG.Normal
                                            NV(0) = 0 : NV(1) = 0 : NV(2) = 1
                                            ObjG.Normal = NV
                                            ObjG.EndPoint = AL(Dl).SP
                                            ObjG.StartPoint = AL(Dl).EP
                                        End If
                                        AL(Dl).Objekt = ObjG

                                        ' Lines are turned so their rounded angle lies below π: a
                                        ' line at π or more has its end points exchanged in the
                                        ' drawing, which subtracts π. A line from (10,0) to (0,0)
                                        ' has angle π and becomes (0,0) to (10,0) with angle 0, so
                                        ' overlapping lines drawn in opposite directions get the
                                        ' same Winkel.
                                        AL(Dl).Winkel = GenauigkeitBerechnen(ObjG.Angle)
                                        If AL(Dl).Winkel >= GenauigkeitBerechnen(Math.PI) Then
                                            AL(Dl).SP = ObjG.EndPoint
                                            AL(Dl).EP = ObjG.StartPoint
                                            ObjG.EndPoint = AL(Dl).EP
                                            ObjG.StartPoint = AL(Dl).SP
                                            AL(Dl).Winkel = GenauigkeitBerechnen(ObjG.Angle)
                                        Else : AL(Dl).SP = ObjG.StartPoint
                                            AL(Dl).EP = ObjG.EndPoint
                                        End If
                                        ' Länge comes from the entity's own length; the stored SP
                                        ' and EP are then rounded in place on all three axes.
                                        AL(Dl).Länge = GenauigkeitBerechnen(ObjG.Length)
                                        AL(Dl).SP(0) = GenauigkeitBerechnen(AL(Dl).SP(0)) : AL(Dl).SP(1) = GenauigkeitBerechnen(AL(Dl).SP(1)) : AL(Dl).SP(2) = GenauigkeitBerechnen(AL(Dl).SP(2))
                                        AL(Dl).EP(0) = GenauigkeitBerechnen(AL(Dl).EP(0)) : AL(Dl).EP(1) = GenauigkeitBerechnen(AL(Dl).EP(1)) : AL(Dl).EP(2) = GenauigkeitBerechnen(AL(Dl).EP(2))
                                        Dl += 1
                                    End If

                                Case "AcDbCircle"
                                    ' Circles are gathered only for the duplicate-circle step;
                                    ' center and radius are rounded so equal circles compare equal
                                    ' with =.
                                    If DoppelteKreiseEntfernen.CheckState = CheckState.Checked Then
                                        ObjC = ObjL
                                        AC(Dc).CP = ObjC.Center
                                        AC(Dc).CP(0) = GenauigkeitBerechnen(AC(Dc).CP(0)) : AC(Dc).CP(1) = GenauigkeitBerechnen(AC(Dc).CP(1)) : AC(Dc).CP(2) = GenauigkeitBerechnen(AC(Dc).CP(2))
                                        AC(Dc).Radius = GenauigkeitBerechnen(ObjC.Radius)
                                        AC(Dc).Objekt = ObjC
                                        Dc += 1
                                    End If
                                Case "AcDbArc"
                                    If DoppelteBögenEntfernen.CheckState = CheckState.Checked Then
                                        ObjA = ObjL
                                        ' An arc with normal -Z is given +Z. Its old end point
                                        ' (row 0 of Bo) becomes the start and its old start point
                                        ' (row 1) the end, with CAD.Angle given the center row 2
                                        ' for both angles.
                                        If ObjA.Normal(2) = -1 And DoppelteBögenEntfernen.CheckState = CheckState.Checked Then
                                            Dim Bo(2, 3) As Double
                                            Bo(0, 0) = ObjA.EndPoint(0) : Bo(0, 1) = ObjA.EndPoint(1) : Bo(0, 2) = ObjA.EndPoint(2)
                                            Bo(1, 0) = ObjA.StartPoint(0) : Bo(1, 1) = ObjA.StartPoint(1) : Bo(1, 2) = ObjA.StartPoint(2)
                                            Bo(2, 0) = ObjA.Center(0) : Bo(2, 1) = ObjA.Center(1) : Bo(2, 2) = ObjA.Center(2)
                                            NV = ObjA.Normal
                                            NV(0) = 0 : NV(1) = 0 : NV(2) = 1
                                            ObjA.Normal = NV
                                            ObjA.StartAngle = CAD.Angle(Bo, 2, 0) : ObjA.EndAngle = CAD.Angle(Bo, 2, 1)
                                            Az += 1
                                        End If
                                        AA(Da).Objekt = ObjA
                                        AA(Da).CP = ObjA.Center
                                        AA(Da).CP(0) = GenauigkeitBerechnen(AA(Da).CP(0)) : AA(Da).CP(1) = GenauigkeitBerechnen(AA(Da).CP(1)) : AA(Da).CP(2) = GenauigkeitBerechnen(AA(Da).CP(2))
                                        AA(Da).Radius = GenauigkeitBerechnen(ObjA.Radius)
                                        ' A rounded start angle of a full turn or more is set to 0
                                        ' on the entity, and AnfangsWinkel keeps its default 0.
                                        ' Any other start angle, and every end angle, is stored
                                        ' unrounded.
                                        If Vollkreis <= GenauigkeitBerechnen(ObjA.StartAngle) Then ObjA.StartAngle = 0 Else AA(Da).AnfangsWinkel = ObjA.StartAngle
                                        AA(Da).EndWinkel = ObjA.EndAngle
                                        Da += 1
                                    End If
                            End Select
                        Next i
                        KlErz = 0
                        ' The steps run in a fixed order: duplicate lines first, so the short-line
                        ' step then sees the gelöscht and geändert flags. Both steps work on the
                        ' same array object, because arrays are reference types even when passed
                        ' ByVal As Object.
                        If DoppelteLinienEntfernen.CheckState = CheckState.Checked Then
                            ' A comparison needs at least two gathered entities; the short-line
                            ' step below uses the same Dl > 1 gate, so with one line it only logs
                            ' Sp.ER(31).
                            If Dl > 1 Then
                                ' The option's checkbox is highlighted while its step runs and
                                ' gets its old color back afterwards.
                                DoppelteLinienEntfernen.BackColor = HFm : Fu.Anhalten(1) : KlErz = DoppelteLinienBearbeiten(AL, Dl) + KlErz : DoppelteLinienEntfernen.BackColor = HFa
                            Else : Textanzeigen(Sp.ER(31), 1)
                            End If
                        End If
                        If LinienEntfernenKleiner.CheckState = CheckState.Checked Then
                            If Dl > 1 Then
                                LinienEntfernenKleiner.BackColor = HFm : Fu.Anhalten(1) : KlErz = LinienEntfernenKleinerBearbeiten(AL, Dl) + KlErz : LinienEntfernenKleiner.BackColor = HFa
                            Else : Textanzeigen(Sp.ER(31), 1)
                            End If
                        End If
                        If DoppelteBögenEntfernen.CheckState = CheckState.Checked Then
                            If Da > 1 Then
                                DoppelteBögenEntfernen.BackColor = HFm : Fu.Anhalten(1) : KlErz = DoppelteBögenBearbeiten(AA, Da) + KlErz : DoppelteBögenEntfernen.BackColor = HFa
                                ' Az was counted while gathering and is reported only if the arc
                                ' step ran; a count of zero adds no line.
                                Select Case Az
                                    Case 0
                                    Case 1
                                        Textanzeigen(Az.ToString + " " + Sp.ER(32), 1)
                                    Case Else
                                        Textanzeigen(Az.ToString + " " + Sp.ER(33), 1)
                                End Select
                            Else : Textanzeigen(Sp.ER(34), 1)
                            End If
                        End If
                        If DoppelteKreiseEntfernen.CheckState = CheckState.Checked Then
                            If Dc > 1 Then
                                DoppelteKreiseEntfernen.BackColor = HFm : Fu.Anhalten(1) : KlErz = DoppelteKreiseBearbeiten(AC, Dc) + KlErz : DoppelteKreiseEntfernen.BackColor = HFa
                            Else : Textanzeigen(Sp.ER(35), 1)
                            End If
                        End If
                        ' CAD.Regen, below, runs after both the licence refusal and a finished
                        ' job, but not after the user declines a large selection.
                        CAD.BksSetzen()

                        aktuall = True
                        Me.Enabled = True
                        Fortschrittsanzeige(False)
                        If KlErz = 0 Then
                            Textanzeigen(Sp.ER(17), 0)
                        Else
                            Textanzeigen(Sp.ER(36), 0)
                        End If
                End Select
                CAD.Regen()
            End If
        Catch ex As Exception
            Fu.FensterEinAus(Me, True)
            aktuall = True
            Me.Enabled = True
            Fortschrittsanzeige(False)
            Textanzeigen(Sp.Fe(8), 1)
        End Try
    End Sub                    '"2D-Doppelte Objekte"

    ''' <summary>
    ''' Merges duplicate, contained, overlapping and end-to-end collinear lines. Each pass compares
    ''' every pair i &lt; j that is still alive; a merge keeps line i, stretches it to cover both
    ''' lines and deletes j. Passes repeat until one changes nothing, because a stretched line can
    ''' now overlap lines it was already compared with.
    ''' </summary>
    Private Function DoppelteLinienBearbeiten(ByVal AL As Object, ByVal Lz As Integer) As Integer
        Dim Linien() As ASL = CType(AL, ASL())
        Dim i As Integer
        Dim j As Integer
        Dim Lp As Integer                       'Löschpunkte
        Dim Abwin As Double
        Dim Anfpa As Double                     'AnfangsPunktAbstand
        Dim Endpa As Double
        Dim Uml As Double
        Dim Vgz As Integer                      'Versuchsgänge
        ' PB advances once for each outer index, from 0 to Lz - 2.
        PB.Maximum = Lz - 1
        Lp = 1 : Vgz = 1
        Try
            ' Lp starts at 1 so that the first pass always runs.
            Do Until Lp = 0 'alle Objekt mit allen Objekten vergleichen
                Lp = 0 : PB.Value = 0
                For i = 0 To Lz - 2
                    PB.Value += 1
                    If Not Linien(i).gelöscht Then
                        Dim p1, p2 As Array                               'Punkte als Koordinatenarray                     
                        ' p1 and p2 are read from the entity rather than from AL, so they reflect
                        ' merges made in earlier passes.
                        p1 = Linien(i).Objekt.StartPoint : p2 = Linien(i).Objekt.endPoint
                        For j = i + 1 To Lz - 1
                            If Not Linien(i).gelöscht And Not Linien(j).gelöscht Then
                                Linien(j).Objekt.Highlight(True)
                                Dim p3, p4 As Array
                                p3 = Linien(j).Objekt.StartPoint : p4 = Linien(j).Objekt.endPoint
                                ' Winkel is the rounded angle after turning below π, so only
                                ' parallel lines get any further.
                                If Linien(i).Winkel = Linien(j).Winkel Then
                                    ' And binds tighter than Or. The pair goes on if the two
                                    ' starts coincide in X and Y, or if j's start lies on i's
                                    ' direction ahead of p1 (angle p1 to p3) or behind it (angle
                                    ' p3 to p1); parallel lines with an offset fail all three
                                    ' tests.
                                    If GenauigkeitBerechnen(p1(0)) = GenauigkeitBerechnen(p3(0)) And GenauigkeitBerechnen(p1(1)) = GenauigkeitBerechnen(p3(1)) _
                                    Or GenauigkeitBerechnen(Linien(i).Objekt.Angle) = GenauigkeitBerechnen(WinkelBerechnung(p1, p3)) _
                                    Or GenauigkeitBerechnen(Linien(i).Objekt.Angle) = GenauigkeitBerechnen(WinkelBerechnung(p3, p1)) Then
                                        ' Four XY distances between end points decide the case:
                                        ' Anfpa is start to start, Endpa end to end, Abwin i's
                                        ' start to j's end, and Uml j's start to i's end. All are
                                        ' rounded so the equality cases can match. The branches
                                        ' are tried in order, and later ones would also match
                                        ' geometry an earlier one claims.
                                        Anfpa = GenauigkeitBerechnen(Abstand(p1, p3)) : Endpa = GenauigkeitBerechnen(Abstand(p2, p4))
                                        Abwin = GenauigkeitBerechnen(Abstand(p1, p4)) : Uml = GenauigkeitBerechnen(Abstand(p3, p2))
                                        Select Case True
                                            ' Disjoint, with j after i: for i from 0 to 10 and j
                                            ' from 12 to 15, Abwin 15 = 10 + Uml 2 + 3, so nothing
                                            ' happens. Requiring Uml > 0 leaves touching lines to
                                            ' the end-to-end cases.
                                            Case Uml > 0 And Abwin >= Linien(i).Länge + Uml + Linien(j).Länge
                                            ' Disjoint, with j before i: for j from 0 to 3 and i
                                            ' from 5 to 10, Uml 10 = 5 + Abwin 2 + 3, so nothing
                                            ' happens.
                                            Case Abwin > 0 And Uml >= Linien(i).Länge + Abwin + Linien(j).Länge
                                            ' Identical lines: j is deleted.
                                            Case Anfpa = 0 And Endpa = 0
                                                Linien(j).Objekt.delete() : Linien(j).gelöscht = True : Lp += 1
                                            ' j lies inside i: for i from 0 to 10 and j from 2 to
                                            ' 5, 10 = 2 + 3 + 5, so j is deleted and i stays as it
                                            ' is.
                                            Case Linien(i).Länge = Anfpa + Linien(j).Länge + Endpa
                                                Linien(j).Objekt.delete() : Linien(j).gelöscht = True : Lp += 1
                                            ' i lies inside j: i takes both of j's end points, so
                                            ' it covers both lines, and j is deleted.
                                            Case Linien(j).Länge = Anfpa + Linien(i).Länge + Endpa
                                                Linien(i).Objekt.StartPoint = p3
                                                Linien(i).SP = p3
                                                Linien(i).Objekt.endPoint = p4
                                                Linien(i).EP = p4
                                                Linien(j).Objekt.delete()
                                                Linien(j).gelöscht = True
                                                Linien(i).geändert = True
                                                Lp += 1
                                            ' Partial overlap: i is extended towards j's farther
                                            ' end. For i 0 to 10 and j 5 to 15, Abwin 15 > Uml 5,
                                            ' so i's end moves to 15; for i 5 to 15 and j 0 to 10,
                                            ' Abwin 5 < Uml 15, so i's start moves to 0.
                                            Case Anfpa < Linien(i).Länge And Endpa < Linien(j).Länge
                                                If Abwin > Uml Then
                                                    Linien(i).Objekt.EndPoint = p4 : Linien(i).EP = p4
                                                Else : Linien(i).Objekt.StartPoint = p3 : Linien(i).SP = p3
                                                End If
                                                Linien(j).Objekt.delete()
                                                Linien(j).gelöscht = True
                                                Linien(i).geändert = True
                                                Lp += 1
                                            ' Equal lengths meeting end to start; the shared point
                                            ' decides which end of i moves. For i 0 to 5 and j 5
                                            ' to 10, p2 equals p3, so i becomes 0 to 10.
                                            Case Anfpa = Linien(i).Länge And Anfpa = Linien(j).Länge
                                                If GenauigkeitBerechnen(p2(0)) = GenauigkeitBerechnen(p3(0)) And GenauigkeitBerechnen(p2(1)) = GenauigkeitBerechnen(p3(1)) Then
                                                    Linien(i).Objekt.EndPoint = p4 : Linien(i).EP = p4
                                                    Linien(j).Objekt.delete()
                                                    Linien(j).gelöscht = True
                                                    Linien(i).geändert = True
                                                    Lp += 1
                                                ElseIf GenauigkeitBerechnen(p4(0)) = GenauigkeitBerechnen(p1(0)) And GenauigkeitBerechnen(p4(1)) = GenauigkeitBerechnen(p1(1)) Then
                                                    Linien(i).Objekt.StartPoint = p3 : Linien(i).SP = p3
                                                    Linien(j).Objekt.delete()
                                                    Linien(j).gelöscht = True
                                                    Linien(i).geändert = True
                                                    Lp += 1
                                                Else : MsgBox("Fehler ***234")
                                                End If
                                            ' j starts where i ends: for i 0 to 5 and j 5 to 8,
                                            ' Anfpa 5 equals i's Länge, so i's end moves to 8.
                                            Case Anfpa = Linien(i).Länge
                                                Linien(i).Objekt.EndPoint = p4 : Linien(i).EP = p4
                                                Linien(j).Objekt.delete()
                                                Linien(j).gelöscht = True
                                                Linien(i).geändert = True
                                                Lp += 1
                                            ' j ends where i starts: for i 5 to 10 and j 2 to 5,
                                            ' Anfpa 3 equals j's Länge, so i's start moves to 2.
                                            Case Anfpa = Linien(j).Länge
                                                Linien(i).Objekt.StartPoint = p3 : Linien(i).SP = p3
                                                Linien(j).Objekt.delete()
                                                Linien(j).gelöscht = True
                                                Linien(i).geändert = True
                                                Lp += 1
                                            ' A pair that passes the direction test but matches no
                                            ' case is left alone and only reported at the CAD
                                            ' prompt.
                                            Case Else
                                                CAD.Prompt("Eine nicht bearbeitete Linie ist vorhanden", 2)
                                        End Select
                                        ' After a merge, Länge and the points p1 and p2 are
                                        ' refreshed from the entity so the next j is compared with
                                        ' the grown line. geändert stays True, so this refresh
                                        ' repeats for every later j, and it also makes the
                                        ' short-line step skip this line.
                                        If Linien(i).geändert Then p1 = Linien(i).Objekt.StartPoint : p2 = Linien(i).Objekt.endPoint : Linien(i).Länge = GenauigkeitBerechnen(Linien(i).Objekt.Length)
                                    End If
                                End If
                            End If
                        Next
                    End If
                Next
                ' One log line per pass: Vgz numbers the pass, and Lp picks the no-change,
                ' singular or plural text.
                Select Case Lp
                    Case 0
                        Textanzeigen(Vgz.ToString + Sp.ER(37) + " - " + Sp.ER(38), 1)
                    Case 1
                        Textanzeigen(Vgz.ToString + Sp.ER(37) + " - " + Lp.ToString + " " + Sp.ER(11), 1)
                    Case Else
                        Textanzeigen(Vgz.ToString + Sp.ER(37) + " - " + Lp.ToString + " " + Sp.ER(12), 1)
                End Select
                Vgz += 1
            Loop
        Catch ex As Exception
            Textanzeigen(Sp.Fe(8), 1)
        End Try
        ' The loop ends only when a pass deletes nothing, so after a normal run Lp is 0; a nonzero
        ' count comes back only when an exception leaves the loop early.
        Return Lp
    End Function

    ''' <summary>
    ''' Deletes lines shorter than LinienEntfernenKleinerWert. Lines deleted or changed by the
    ''' duplicate step are skipped. It always returns 0, so these deletions do not count toward KlErz, and the log
    ''' always reports a single pass.
    ''' </summary>
    Private Function LinienEntfernenKleinerBearbeiten(ByVal AL As Object, ByVal Lz As Integer) As Integer
        Dim i As Integer
        Dim Lp As Integer                       'Löschpunkte
        Dim Minw As Double
        Dim Linien() As ASL = CType(AL, ASL())
        PB.Maximum = Lz - 1
        Lp = 0                                   'Löschpunkte
        Minw = LinienEntfernenKleinerWert.Value
        For i = 0 To Lz - 1
            ' A line stretched by a merge is never deleted for being short in the same run.
            If Not Linien(i).gelöscht And Not Linien(i).geändert Then
                ' Länge was rounded while gathering, and the test is strict: a line exactly as
                ' long as the threshold stays.
                If Linien(i).Länge < Minw And LinienEntfernenKleiner.Checked Then
                    Linien(i).Objekt.delete
                    Linien(i).gelöscht = True
                    Lp += 1
                End If
            End If
        Next
        Select Case Lp
            Case 0
                Textanzeigen("1" + Sp.ER(37) + " - " + Sp.ER(43), 1)
            Case 1
                Textanzeigen("1" + Sp.ER(37) + " - " + Lp.ToString + " " + Sp.ER(44), 1)
            Case Else
                Textanzeigen("1" + Sp.ER(37) + " - " + Lp.ToString + " " + Sp.ER(45), 1)
        End Select
        Return 0
    End Function

    ''' <summary>
    ''' Merges arcs with equal rounded center and radius. For each pair, every angle is shifted so
    ''' arc i starts at 0; j's shifted start and end are then compared with 0 and with i's shifted
    ''' end to decide whether j lies outside i, overlaps it, contains it or is contained, or whether
    ''' the two arcs make a full circle. Passes repeat until one merges nothing.
    ''' </summary>
    Private Function DoppelteBögenBearbeiten(ByVal AA As Object, ByVal Az As Integer) As Integer

        Dim i, j, vgz, lp As Integer
        Dim Abw, Endp, Anfp As Double
        Dim A As Double
        Dim winkel As Double
        Dim ea As Object
        Dim Bögen() As ASA = CType(AA, ASA())
        PB.Value = 0 : PB.Maximum = Az - 1
        Dim pi2 As Double = Math.PI * 2
        lp = 1 : vgz = 1
        Try
            ' lp starts at 1 so that the first pass always runs.
            While lp <> 0
                lp = 0 : PB.Value = 0
                For i = 0 To Az - 2
                    PB.Value += 1
                    If Not Bögen(i).bearbeitet Then
                        For j = i + 1 To Az - 1
                            If Not Bögen(i).bearbeitet And Not Bögen(j).bearbeitet Then
                                ' Centers and radii were rounded while gathering, so exact =
                                ' compares them at the chosen precision.
                                If Bögen(i).CP(0) = Bögen(j).CP(0) Then
                                    If Bögen(i).CP(1) = Bögen(j).CP(1) Then
                                        If Bögen(i).CP(2) = Bögen(j).CP(2) Then
                                            If Bögen(i).Radius = Bögen(j).Radius Then
                                                ' Abw is arc i's shifted start, which is always 0.
                                                Abw = 0
                                                Select Case True
                                                    ' Arc i crosses angle 0, since its end lies below
                                                    ' its start. In degrees, for i from 300 to 60 the
                                                    ' shift is 60, giving Endp 120; j from 30 to 90
                                                    ' gives Anfp 90 and A 150, so the extend-end case
                                                    ' applies and i becomes 300 to 90.
                                                    Case Bögen(i).EndWinkel < Bögen(i).AnfangsWinkel
                                                        winkel = pi2 - Bögen(i).AnfangsWinkel
                                                        Endp = GenauigkeitBerechnen(Bögen(i).EndWinkel + winkel)
                                                        Anfp = GenauigkeitBerechnen(Bögen(j).AnfangsWinkel + winkel)
                                                        A = GenauigkeitBerechnen(Bögen(j).EndWinkel + winkel)
                                                        ' A shifted j that ends before it starts crosses i's
                                                        ' start, and its start is negated so it counts as
                                                        ' lying before 0. For i 0 to 90 and j 300 to 30
                                                        ' (degrees), Anfp becomes -300; the extend-start
                                                        ' case then applies and i becomes 300 to 90.
                                                        If Anfp > A Then Anfp = -Anfp
                                                    ' Arc i does not cross 0, so subtracting its start
                                                    ' puts it at 0 to Endp. For i 45 to 135 and j 0 to
                                                    ' 90 (degrees), the shift of -45 gives Endp 90, Anfp
                                                    ' -45 and A 45.
                                                    Case Bögen(i).EndWinkel > Bögen(i).AnfangsWinkel
                                                        winkel = -Bögen(i).AnfangsWinkel
                                                        Endp = GenauigkeitBerechnen(Bögen(i).EndWinkel + winkel)
                                                        Anfp = GenauigkeitBerechnen(Bögen(j).AnfangsWinkel + winkel)
                                                        A = GenauigkeitBerechnen(Bögen(j).EndWinkel + winkel)
                                                        If Anfp > A Then Anfp = -Anfp
                                                End Select
                                                Select Case True
                                                    ' j starts after i ends, or ends before i starts: no
                                                    ' overlap, so nothing changes.
                                                    Case Anfp > Endp Or Abw > A
                                                    ' Each arc starts where the other ends, so together
                                                    ' they form a full circle: a circle with i's center
                                                    ' and radius is added and both arcs are deleted.
                                                    Case GenauigkeitBerechnen(Bögen(i).AnfangsWinkel) = GenauigkeitBerechnen(Bögen(j).EndWinkel) _
                                                    And GenauigkeitBerechnen(Bögen(j).AnfangsWinkel) = GenauigkeitBerechnen(Bögen(i).EndWinkel)
                                                        ea = CAD.Bereich().AddCircle(Bögen(i).Objekt.Center, Bögen(i).Objekt.Radius)
                                                        Bögen(i).Objekt.delete() : Bögen(i).bearbeitet = True
                                                        Bögen(j).Objekt.delete() : Bögen(j).bearbeitet = True
                                                        lp += 1 : Exit For
                                                    ' j starts inside i and ends beyond it: i takes j's
                                                    ' end angle and j is deleted. Exit For ends the scan
                                                    ' for this i, and later passes go on with the grown
                                                    ' arc.
                                                    Case Anfp >= Abw And Endp >= Anfp And Endp <= A
                                                        Bögen(i).Objekt.EndAngle = Bögen(j).Objekt.EndAngle : Bögen(i).EndWinkel = Bögen(j).Objekt.EndAngle
                                                        Bögen(j).Objekt.delete() : Bögen(j).bearbeitet = True : lp += 1 : Exit For
                                                    ' j starts before i and ends inside it: i takes j's
                                                    ' start angle and j is deleted.
                                                    Case Anfp <= Abw And Endp >= A And Endp >= A
                                                        Bögen(i).Objekt.StartAngle = Bögen(j).Objekt.StartAngle : Bögen(i).AnfangsWinkel = Bögen(j).Objekt.StartAngle
                                                        Bögen(j).Objekt.delete() : Bögen(j).bearbeitet = True : lp += 1 : Exit For
                                                    ' j lies inside i: j is deleted and i is unchanged.
                                                    ' For i 0 to 180 and j 30 to 60, Anfp 30 >= 0 and
                                                    ' Endp 180 >= A 60.
                                                    Case Abw <= Anfp And Endp >= A
                                                        Bögen(j).Objekt.delete() : Bögen(j).bearbeitet = True : lp += 1
                                                    ' i lies inside j: i takes both of j's angles. For i
                                                    ' 30 to 60 and j 0 to 90, the shift of -30 gives
                                                    ' Anfp -30, Endp 30 and A 60.
                                                    Case Abw >= Anfp And Endp <= A
                                                        Bögen(i).Objekt.EndAngle = Bögen(j).Objekt.EndAngle : Bögen(i).EndWinkel = Bögen(j).Objekt.EndAngle
                                                        Bögen(i).Objekt.StartAngle = Bögen(j).Objekt.StartAngle : Bögen(i).AnfangsWinkel = Bögen(j).Objekt.StartAngle
                                                        Bögen(j).Objekt.delete() : Bögen(j).bearbeitet = True : lp += 1
                                                    ' Any other combination is highlighted, reported in
                                                    ' a message box and left as it is.
                                                    Case Else
                                                        Bögen(i).Objekt.Highlight(True)
                                                        Bögen(j).Objekt.Highlight(True)
                                                        MsgBox("Fehler: Markieret Bögen können nicht bearbeitet werden")
                                                        Bögen(i).Objekt.Highlight(False)
                                                        Bögen(j).Objekt.Highlight(False)
                                                End Select
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        Next
                    End If
                Next
                Select Case lp
                    Case 0 : Textanzeigen(vgz.ToString + Sp.ER(37) + " - " + Sp.ER(39), 1)
                    Case 1 : Textanzeigen(vgz.ToString + Sp.ER(37) + " - " + lp.ToString + " " + Sp.ER(13), 1)
                    Case Else : Textanzeigen(vgz.ToString + Sp.ER(37) + " - " + lp.ToString + " " + Sp.ER(14), 1)

                End Select
                vgz += 1
            End While
        Catch ex As Exception
            Textanzeigen(Sp.Fe(8), 1)
        End Try
        Return lp
    End Function

    ''' <summary>
    ''' Deletes each circle that repeats an earlier one's rounded center and radius, so the lowest
    ''' index of each group survives. Passes repeat until one deletes nothing.
    ''' </summary>
    Private Function DoppelteKreiseBearbeiten(ByVal AC As Object, ByVal cz As Integer) As Integer
        Dim i, j, vgz, lp As Integer
        Dim Kreise() As ASC = CType(AC, ASC())
        PB.Value = 0 : PB.Maximum = cz - 1
        lp = 1 : vgz = 1
        Try
            While lp <> 0
                lp = 0 : PB.Value = 0
                For i = 0 To cz - 2
                    PB.Value += 1
                    For j = i + 1 To cz - 1
                        ' Only j's flag is checked; an i that was already deleted still holds its
                        ' center and radius, so it just flags further copies of itself.
                        If Not Kreise(j).bearbeitet Then
                            If Kreise(i).CP(0) = Kreise(j).CP(0) Then
                                If Kreise(i).CP(1) = Kreise(j).CP(1) Then
                                    If Kreise(i).CP(2) = Kreise(j).CP(2) Then
                                        If Kreise(i).Radius = Kreise(j).Radius Then
                                            Kreise(j).Objekt.delete() : Kreise(j).bearbeitet = True : lp += 1
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    Next
                Next
                Select Case lp
                    Case 0
                        Textanzeigen(vgz.ToString + Sp.ER(37) + " - " + Sp.ER(40), 1)
                    Case 1
                        Textanzeigen(vgz.ToString + Sp.ER(37) + " - " + lp.ToString + " " + Sp.ER(15), 1)
                    Case Else
                        Textanzeigen(vgz.ToString + Sp.ER(37) + " - " + lp.ToString + " " + Sp.ER(16), 1)
                End Select
                vgz += 1
            End While
        Catch ex As Exception
            Textanzeigen(Sp.Fe(8), 1)
        End Try
        Return lp
    End Function

    ''' <summary>
    ''' Rounds W to GenW decimal places by formatting it with the N format of the current culture;
    ''' the string is converted back to Double on return. With GenW at 3, 1.23456 becomes "1.235"
    ''' and then 1.235. Each compared coordinate, angle and length goes through here so = matches
    ''' values that differ only beyond that precision, and GenW is read afresh at every call.
    ''' </summary>
    Private Function GenauigkeitBerechnen(ByVal W As Double) As Double            'Genauigkeit berechnen
        Dim f As String = String.Format("{0:N" + GenW.Value.ToString + "}", (W))                    ' mit „N“- Numerischem Format
        Return f
    End Function

    ''' <summary>
    ''' Angle from the X axis for the direction p1 to p2, taken from the active document's
    ''' Utility.AngleFromXAxis. Points that coincide in XY, and any call that throws, give 0.
    ''' </summary>
    Function WinkelBerechnung(ByVal p1 As Object, ByVal p2 As Object) As Double 'AngleBerechnung
        Dim Winkel As Double
        Try
            If 0 = Abstand(p1, p2) Then
                Winkel = 0
            Else : Winkel = Definitionen.BCadObj.ActiveDocument.Utility.AngleFromXAxis(p1, p2) : End If
        Catch ex As Exception
            Winkel = 0
        End Try
        Return Winkel
    End Function

    ''' <summary>
    ''' Distance in the XY plane only, with Z ignored: from (0,0,0) to (3,4,9) it returns 5.
    ''' </summary>
    Function Abstand(ByVal p1 As Array, ByVal p2 As Array) As Double
        Dim cx As Double = p2(0) - p1(0)
        Dim cy As Double = p2(1) - p1(1)
        Return Math.Sqrt(cx * cx + cy * cy)
    End Function

    ''' <summary>
    ''' Stores the integer CheckState and re-evaluates OK, whose enabled state depends on these four
    ''' options.
    ''' </summary>
    Private Sub DoppelteLinienEntfernen_CheckedChanged(sender As Object, e As EventArgs) Handles DoppelteLinienEntfernen.CheckedChanged
        If aktuall Then
            Reg.Schreiben(Key, "DLE", CInt(DoppelteLinienEntfernen.CheckState))
            AnzeigeAk()
        End If
    End Sub

    Private Sub LinienEntfernenKleiner_CheckedChanged(sender As Object, e As EventArgs) Handles LinienEntfernenKleiner.CheckedChanged
        If aktuall Then
            Reg.Schreiben(Key, "LEK", CInt(LinienEntfernenKleiner.CheckState))
            AnzeigeAk()
        End If
    End Sub

    ''' <summary>
    ''' Stores the threshold as a string, matching the form in which the default was written.
    ''' </summary>
    Private Sub LinienEntfernenKleinerWert_ValueChanged(sender As Object, e As EventArgs) Handles LinienEntfernenKleinerWert.ValueChanged
        If aktuall Then
            Reg.Schreiben(Key, "LEKW", CStr(LinienEntfernenKleinerWert.Value))
            AnzeigeAk()
        End If
    End Sub

    Private Sub DoppelteBögenEntfernen_CheckedChanged(sender As Object, e As EventArgs) Handles DoppelteBögenEntfernen.CheckedChanged
        If aktuall Then
            Reg.Schreiben(Key, "DBE", CInt(DoppelteBögenEntfernen.CheckState))
            AnzeigeAk()
        End If
    End Sub

    Private Sub DoppelteKreiseEntfernen_CheckedChanged(sender As Object, e As EventArgs) Handles DoppelteKreiseEntfernen.CheckedChanged
        If aktuall Then
            Reg.Schreiben(Key, "DKE", CInt(DoppelteKreiseEntfernen.CheckState))
            AnzeigeAk()
        End If
    End Sub

    ''' <summary>
    ''' The value is only stored here; GenauigkeitBerechnen reads GenW.Value itself, so the new
    ''' precision applies from its next call.
    ''' </summary>
    Private Sub GenW_ValueChanged(sender As Object, e As EventArgs) Handles GenW.ValueChanged
        If aktuall Then Reg.Schreiben(Key, "Genauigkeit", GenW.Value)
    End Sub

    Private Sub SolidsVolumenLöschen_CheckedChanged(sender As Object, e As EventArgs) Handles SolidsVolumenLöschen.CheckedChanged
        If aktuall Then
            Reg.Schreiben(Key, "3DVo", SolidsVolumenLöschen.Checked)
        End If
    End Sub

    Private Sub SolidsVolumen_ValueChanged(sender As Object, e As EventArgs) Handles SolidsVolumen.ValueChanged
        If aktuall Then
            Reg.Schreiben(Key, "3DVoWe", SolidsVolumen.Value)
        End If
    End Sub

    Private Sub SolidsGrößeLöschen_CheckedChanged(sender As Object, e As EventArgs) Handles SolidsGrößeLöschen.CheckedChanged
        If aktuall Then
            Reg.Schreiben(Key, "3DGr", SolidsGrößeLöschen.Checked)
        End If
    End Sub

    Private Sub SolidsGröße_ValueChanged(sender As Object, e As EventArgs) Handles SolidsGröße.ValueChanged
        If aktuall Then
            Reg.Schreiben(Key, "3DGrWe", SolidsGröße.Value)
        End If
    End Sub

    ''' <summary>
    ''' Deletes too-small 3D solids in the whole drawing without asking for a selection: first by
    ''' volume, then, for solids still present, by the largest extent of their bounding box. Each
    ''' deletion is logged with its measure, followed by the total.
    ''' </summary>
    Private Sub Objekte3D()                                                     '3D-Elemente
        Dim ObjO As Object
        Dim ObjS As Object = Nothing
        Dim i As Integer
        Dim Gef As Boolean
        Dim On7 As Integer = 0
        Dim P1 As Object
        Dim P2 As Object
        Dim MaxW As Double

        If CAD.Start(True, True) Then
            ' The drawing's unit settings are changed before any volume is read.
            CAD.ParameterSet("INSUNITS", 4)
            CAD.ParameterSet("VOLUMEUNITS", "in ft mi mm")
            ObjO = CAD.AuswahlsatzAlles("")
            Info.Items.Clear()
            Textanzeigen("START - 3D-Festkörper entfernen", 0)
            Textanzeigen(ObjO.count.ToString + "  Anzahl der zu bearbeiten Elemente", 1)
            Fortschrittsanzeige(True)
            PB.Value = 0
            PB.Maximum = ObjO.Count
            For i = 0 To ObjO.count - 1
                Gef = False
                PB.Value += 1
                ObjS = ObjO.item(i)
                ' Only entities named AcDb3dSolid are tested; every other entity counts towards
                ' the total but is left alone.
                If ObjS.EntityName = "AcDb3dSolid" Then
                    If SolidsVolumenLöschen.Checked Then
                        If ObjS.Volume < SolidsVolumen.Value Then
                            Textanzeigen("Element-Volumen gelöscht: " + CInt(ObjS.Volume).ToString, 1)
                            ObjS.Delete
                            Gef = True : On7 += 1
                        End If
                    End If
                    ' Gef keeps a solid already deleted by volume from the size test.
                    If SolidsGrößeLöschen.Checked And Not Gef Then
                        P1 = Nothing : P2 = Nothing
                        ' GetBoundingBox fills the two corners through its ByRef arguments, and
                        ' MaxW is the largest of the three extents. A box of 10 by 30 by 5 gives
                        ' 30, so it is deleted under a limit of 50.
                        ObjS.GetBoundingBox(P1, P2)
                        MaxW = 0
                        MaxW = Math.Max(MaxW, P2(0) - P1(0))
                        MaxW = Math.Max(MaxW, P2(1) - P1(1))
                        MaxW = Math.Max(MaxW, P2(2) - P1(2))
                        If MaxW < Convert.ToDouble(SolidsGröße.Value) Then
                            Textanzeigen("Element-Größe gelöscht: " + MaxW.ToString, 1)
                            ObjS.Delete
                            On7 += 1
                        End If
                    End If
                End If
            Next
            Textanzeigen(On7.ToString + " 3D-Festkörper gelöscht!", 1)
            Textanzeigen("ENDE - 3D-Festkörper entfernen", 0)
            Fortschrittsanzeige(False)
        End If
    End Sub

    ''' <summary>
    ''' Only the radio button that becomes checked writes, so each switch stores 0 or 1 once.
    ''' </summary>
    Private Sub BlockLöschen_CheckedChanged(sender As Object, e As EventArgs) Handles BlockLöschen.CheckedChanged
        If aktuall And BlockLöschen.Checked Then Reg.Schreiben(Key, "BlWa", 0)
    End Sub

    Private Sub BlockAuflösen_CheckedChanged(sender As Object, e As EventArgs) Handles BlockAuflösen.CheckedChanged
        If aktuall And BlockAuflösen.Checked Then Reg.Schreiben(Key, "BlWa", 1)
    End Sub

    ''' <summary>
    ''' Deletes or dissolves block references according to the stored BlWa, 0 for delete and 1 for
    ''' dissolve, and logs the entity count before and after. The work sits between CAD.ZurückAnfang
    ''' and CAD.ZurückEnde.
    ''' </summary>
    Private Sub ObjekteBlock()                                                     'Blöcke, Reverenzen und  Komponenten auflösen
        Dim ObjO As Object
        Dim ObjS As Object = Nothing
        Dim i As Integer
        If CAD.Start(True, True) Then
            CAD.ZurückAnfang()
            ObjO = CAD.AuswahlsatzAlles("")
            Info.Items.Clear()
            ' Only in dissolve mode does the heading name the current layout taken from CTAB.
            Select Case BlockAuflösen.Checked
                Case True
                    Dim CTAB As String = CAD.ParameterGet("CTAB")
                    Textanzeigen("START - Block bearbeiten  (nur " + CTAB + ")", 0)
                Case Else
                    Textanzeigen("START - Block bearbeiten", 0)
            End Select

            Textanzeigen(ObjO.count.ToString + "  Anzahl der zu bearbeiten Elemente", 1)
            Fortschrittsanzeige(True)
            PB.Value = 0
            ' The mode comes from the registry, which the two radio buttons keep in step, not from
            ' the buttons themselves.
            Select Case CInt(Reg.Lesen(Key, "BlWa"))                 'löschen=0,auflösen=1
                Case 0
                    PB.Maximum = ObjO.Count
                    For i = 0 To ObjO.count - 1
                        PB.Value += 1
                        ObjS = ObjO.item(i)
                        ' Every block reference in the drawing is deleted, and its Name is logged
                        ' first.
                        If ObjS.EntityName = "AcDbBlockReference" Then
                            Textanzeigen("Element-Volumen gelöscht: " & ObjS.Name, 1)
                            ObjS.delete
                        End If
                    Next

                Case 1             'Block bearbeiten
                    ' PB takes three steps: one here, one before the LISP call and one after it.
                    PB.Maximum = 3 : PB.Value += 1
                    ' The routine takes every INSERT with ssget "x" and explodes them, then binds
                    ' the name of each remaining insert with -xref Bind, dissolves all with
                    ' bmdissolve, and explodes any inserts still left; princ makes it return
                    ' quietly.
                    Dim AS1 As String = "(defun pm_blockauflösen()" +
                        "(setq as(ssget""x""'((0 . ""insert""))))" +
                        "(if(/= as nil)" +
                        "(progn(command""_explode""as)" +
                        "(setq as(ssget ""x""'((0 . ""insert""))))" +
                        "(if(/= as nil)" +
                        "(progn(setq aslg(sslength as))" +
                        "(setq i 0)" +
                        "(while (/= i aslg)" +
                        "(setq def(entget(ssname as i)))" +
                        "(setq name(cdr(assoc 2 def)))" +
                        "(command""_-xref""""_b""name)" +
                        "(setq i(+ i 1)))" +
                        "(command""_bmdissolve""""_all"""""")" +
                        "(setq as(ssget ""x""'((0 . ""insert""))))" +
                        "(if(/= as nil)" +
                        "(progn(setq aslg(sslength as))" +
                        "(if(/= aslg 0)(command""_explode""as))))))))" +
                        "(princ))"
                    Fu.Anhalten(0.5)
                    PB.Value += 1
                    ' LISP symbols ignore case, so the call "(PM_BlockAuflösen)" runs the routine
                    ' defined as pm_blockauflösen.
                    CAD.LispCodeStart(AS1, "(PM_BlockAuflösen)", 0, True)
                    PB.Value += 1
                    Fu.Anhalten(0.5)
            End Select
            CAD.ZurückEnde()
            ' The whole drawing is selected again so the log shows the entity count after the
            ' change.
            ObjO = CAD.AuswahlsatzAlles("")
            Textanzeigen(ObjO.count.ToString + "  Aktuelle Anzahl der Elemente", 1)
            Textanzeigen("ENDE - Blöcke bearbeiten", 0)
            Fortschrittsanzeige(False)
        End If

    End Sub

    ''' <summary>
    ''' Moving the mouse over any of these controls calls Fu.FormVordergrund.
    ''' </summary>
    Private Sub FormVordergrund(sender As Object, e As EventArgs) Handles SC1.Panel1.MouseMove, Tab2D.MouseMove, Tab3D.MouseMove, TabBlock.MouseMove, Info.MouseMove, GenW.MouseMove, mnuTS.MouseMove, mnuTsAus.MouseMove
        Fu.FormVordergrund(Me)
    End Sub
End Class
