' Runs a BricsCAD form for managing "layer pages". A layer page is a set of layers whose names are
' a two-digit number, one of 16 registered names and a two-digit page number, as tested by
' SeitenNamenPrüfen. ListenAK reads the drawing's layer table and fills five lists: free page
' numbers, existing pages, pages with frozen or off layers, pages with visible layers, and pages
' to turn to. Each list handler passes the picked page to a Layer routine and then rebuilds the
' lists. Window sizes, the toggles and the per-name options are stored through Reg under the
' section Key. The shared flag aktuall must be False whenever code changes controls, so that their
' handlers return early.
Option Explicit On
Option Strict Off

Imports BricscadApp
Imports BricscadDb
Imports PellaTra.Definitionen

''' <summary>
''' The form's event handlers all share the aktuall flag and the Reg section Key. The page lists are
''' rebuilt from the drawing only by ListenAK.
''' </summary>
Friend Class LSV
    ''' <summary>
    ''' Registry section for every setting this form reads or writes, including the LayNaE_ option
    ''' flags.
    ''' </summary>
    Public Const Key As String = "LayerSeitenverwaltung"
    ''' <summary>
    ''' Set to True only at the end of LSV_Load. ListenAK, L_Um, LSV_Resize and mnuTsMin clear it
    ''' while they change controls or the window, so the guarded handlers skip those changes instead
    ''' of acting on them.
    ''' </summary>
    Public aktuall As Boolean = False
    ''' <summary>
    ''' Passed as the caller code to Fu.StarteBefehl and Fu.FensterAnpassen.
    ''' </summary>
    Public Const StartCode As String = "O_LS"
    Const FensterArt As FormBorderStyle = FormBorderStyle.FixedSingle

    '-----------------------------
    ' Layerverwaltung-Steuerung
    '-----------------------------
    Private Sub LSV_Load(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles MyBase.Load
        ' Keeps the handlers below inert while the toggles and the ImEin checkbox are loaded from
        ' the registry. Otherwise ImEin_CheckedChanged would write the value straight back.
        aktuall = False
        Reg.Vorgabe(Key, "L", 0)
        Reg.Vorgabe(Key, "T", 0)
        ' The size limits are overwritten with Reg.Schreiben on every load, so values stored by
        ' LSV_Resize do not carry over to the next load. L, T and the toggles use Reg.Vorgabe
        ' instead.
        Reg.Schreiben(Key, "Wmin", 478)
        Reg.Schreiben(Key, "Wmax", 710)
        Reg.Schreiben(Key, "Hmin", 349)
        Reg.Schreiben(Key, "Hmax", 540)
        ' The keys must exist before the Reg.Lesen calls further down convert them with CBool.
        Reg.Vorgabe(Key, "TsErw", False)
        Reg.Vorgabe(Key, "TsFix", False)
        Reg.Vorgabe(Key, "ImEin", True)
        '
        '           L A N G U A G E                             
        '
        Me.Text = "Layser-Seiten-Verwaltung" + Programm.Überschrift
        LSW.Text = "Layser-Seite ..."
        L_Neu_T.Text = "...neu erstellen"
        L_Setzen_T.Text = "...setzen/ein"
        L_Ein_T.Text = "...EINschalten"
        L_Ein_B.Text = "alle EIN"
        L_Aus_T.Text = "...AUSschalten"
        L_Aus_B.Text = "alle AUS"
        L_Um_T.Text = "...umblättern"
        ImEin.Text = "99 nicht"
        gewählteElement.Text = "Gewählte Elemente auf die aktuelle Layerseite holen" ' "gewählteElement"
        alleLayerEntfernen.Text = "Alle nicht benötigten Layer entfernen" ' "alleLayerEntfernen"
        vonLayer.Text = Sp.La(10)
        OpAlleEin.Text = "alle ein..."
        OpAlleAus.Text = "alle aus..."
        OpHinweis.Text = "Folgend Layerseiten werden im PM benutzt." & vbCrLf &
                         "    01 = 2D Standard (Zeichnen)" & vbCrLf &
                         "    10 = 3D² Standard (Zeichnen)" & vbCrLf &
                         "    98 = Positionen" & vbCrLf &
                         "    99 = Rahmen und Schriftkopf"
        ' The form stays hidden while Fu.FensterAnpassen sizes and places it.
        Me.Visible = False
        '
        '           ToolTip 
        '
        If CBool(Reg.Lesen("Einstellungen", "mTT")) Then
            ControlBox = True
            TT.Active = True
            TT.SetToolTip(L_Neu, "Zum Erstellen einer Layerseite, klicken Sie auf eine Seitenzahl")
            TT.SetToolTip(L_Setzen, "Zum Setzen, klicken Sie auf eine Seitenzahl")
            TT.SetToolTip(L_Ein, "Zum einschalten, klicken Sie auf eine Seitenzahl")
            TT.SetToolTip(L_Ein_B, "Alle angezeiten Layerseiten einschalten")
            TT.SetToolTip(L_Aus, "Zum ausschalten, klicken Sie auf eine Seitenzahl")
            TT.SetToolTip(L_Aus_B, "Alle angezeiten Layerseiten ausschalten")
            TT.SetToolTip(L_Um, "Zum umblättern, klicken Sie auf eine Seitenzahl" & vbCrLf &
                                "Es wird nur die gewähltes Layerseite angezeigt" & vbCrLf &
                                "Alle andern PM Layer werden ausgeschalten.")
            TT.SetToolTip(ImEin, "Wenn die Layerseite 99 vorhanden ist, nicht ausschalten.")
            TT.SetToolTip(OpAlleEin, "Schaltet alle Layernamen ein, die zum " &
                                     "ein- und ausschalten der Layerseiten berücksichtig werden sollen.")
            TT.SetToolTip(OpAlleAus, "Schaltet alle Layernamen aus, die zum " &
                                     "ein- und ausschalten der Layerseiten berücksichtig werden sollen.")

            mnuTsErw.ToolTipText = Sp.Alle(25)
            mnuTsFix.ToolTipText = Sp.Alle(26)
            mnuTsMin.ToolTipText = Sp.Alle(27)
            mnuLS.ToolTipText = Sp.La(0)
            mnuTsHilf.ToolTipText = Sp.Alle(28)
            mnuTsAus.ToolTipText = Sp.Alle(29)
        Else
            ControlBox = False
            TT.Active = False
        End If

        ' The wait text stays visible until LSV_Shown has built the lists.
        TextAnzeige(True)
        ' Runs while aktuall is still False, so the CheckedChanged event this raises does not
        ' store anything.
        ImEin.Checked = CBool(Reg.Lesen(Key, "ImEin"))
        mnuTS.Cursor = Cursors.Hand
        mnuTsErw.Checked = CBool(Reg.Lesen(Key, "TsErw"))
        mnuTsFix.Checked = CBool(Reg.Lesen(Key, "TsFix"))
        ' Run after the TsErw and TsFix toggles are set, presumably so the window layout can take
        ' them into account.
        Fu.FensterAnpassen(Me, Key, 1, StartCode, Nothing, Nothing, Nothing, Nothing)
        aktuall = True
    End Sub
    ''' <summary>
    ''' The lists are filled only once the form is shown. This keeps the slow scan of the layer
    ''' table out of Load, and the wait text set in Load is already on screen.
    ''' </summary>
    Private Sub LSV_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        OpListeEinAK()
        ListenAK()
    End Sub
    Private Sub LSV_HelpButtonClicked(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles MyBase.HelpButtonClicked
        Dim value As String
        value = "layerseitenverwaltung.html"
        Fu.HilfeDateiStart(value)
    End Sub
    Private Sub LSV_FormClosing(eventSender As Object, eventArgs As FormClosingEventArgs) Handles MyBase.FormClosing
        ' Sends the command "*L" under StartCode as the form closes.
        Fu.StarteBefehl(StartCode, "*L", "")
    End Sub
    Private Sub Form_Move(sender As Object, e As EventArgs) Handles MyBase.Move
        ' Skips saving the position during Load and while mnuTsMin minimizes the form.
        If Not aktuall Then Exit Sub
        Fu.FormMove(Me)
    End Sub
    ''' <summary>
    ''' In extended mode (mnuTsErw checked) it stores the splitter distance as Wmin and the current
    ''' size as Wmax/Hmax. Otherwise it shifts the stored width range to the new width and keeps its
    ''' span. Example: with Wmin 478 and Wmax 710 the span is 232, so a width of 500 stores Wmin 500
    ''' and Wmax 732.
    ''' </summary>
    Private Sub LSV_Resize(ByVal sender As Object, ByVal e As EventArgs)
        Dim Breite As Short

        If Not aktuall Then Exit Sub
        ' Clearing the flag keeps resize and move events raised during the registry writes from
        ' coming back in.
        aktuall = False
        If mnuTsErw.Checked Then
            Reg.Schreiben(Key, "Wmin", SC1.SplitterDistance)
            Reg.Schreiben(Key, "Wmax", Me.Width)
            Reg.Schreiben(Key, "Hmax", Me.Height)
        Else
            Breite = Reg.Lesen(Key, "Wmax") - Reg.Lesen(Key, "Wmin")
            Reg.Schreiben(Key, "Wmin", Me.Width)
            Reg.Schreiben(Key, "Wmax", Me.Width + Breite)
            Reg.Schreiben(Key, "Hmin", Me.Height)
        End If
        aktuall = True
    End Sub
    Private Sub mnuTsErw_Click(sender As Object, e As EventArgs) Handles mnuTsErw.Click
        ' Unlike mnuTsFix_Click, this one is ignored while aktuall is False.
        If Not aktuall Then Exit Sub
        Reg.Schreiben(Key, "TsErw", mnuTsErw.Checked)
        Fu.FensterAnpassen(Me, Key, 1, StartCode, Nothing, Nothing, Nothing, Nothing)
    End Sub
    Private Sub mnuTsFix_Click(sender As Object, e As EventArgs) Handles mnuTsFix.Click
        Reg.Schreiben(Key, "TsFix", mnuTsFix.Checked)
        Fu.FensterAnpassen(Me, Key, 1, StartCode, Nothing, Nothing, Nothing, Nothing)
    End Sub
    Private Sub mnuAktuallisieren_Click(sender As Object, e As EventArgs) Handles mnuAktuallisieren.Click
        ListenAK()
    End Sub
    Private Sub mnuLSV_Click(sender As Object, e As EventArgs) Handles mnuLS.Click
        Fu.StarteBefehl(StartCode, "O_LA", "")
    End Sub
    Private Sub mnuTsMin_Click(sender As Object, e As EventArgs) Handles mnuTsMin.Click
        ' Keeps Form_Move and LSV_Resize from storing the minimized geometry.
        aktuall = False
        WindowState = FormWindowState.Minimized
        aktuall = True
    End Sub
    Private Sub mnuTsHilf_Click(sender As Object, e As EventArgs) Handles mnuTsHilf.Click
        Dim value As String = "layerseitenverwaltung.html"
        Fu.HilfeDateiStart(value)
    End Sub
    Private Sub mnuTsAus_Click(sender As Object, e As EventArgs) Handles mnuTsAus.Click
        Close()
    End Sub
    ''' <summary>
    ''' Picking a free page number creates it through SeiteAlleLayerSetzen. The rebuild that follows
    ''' removes that number from L_Neu.
    ''' </summary>
    Private Sub L_Neu_SelectedIndexChanged(sender As Object, e As EventArgs) Handles L_Neu.SelectedIndexChanged
        If Not aktuall Then Exit Sub
        TextAnzeige(True)
        ' SelectedItem is Nothing if the selection was cleared, and ToString would then fail.
        ' ListenAK clears the lists only with aktuall False, so that clearing never reaches this
        ' line.
        Call Layer.SeiteAlleLayerSetzen(L_Neu.SelectedItem.ToString)
        ListenAK()
        TextAnzeige()
    End Sub
    Private Sub L_Setzen_SelectedIndexChanged(sender As Object, e As EventArgs) Handles L_Setzen.SelectedIndexChanged
        If Not aktuall Then Exit Sub
        TextAnzeige(True)
        Call Layer.SeiteAlleLayerSetzen(L_Setzen.SelectedItem.ToString)
        ListenAK()
        TextAnzeige()
    End Sub
    Private Sub L_Ein_SelectedIndexChanged(sender As Object, e As EventArgs) Handles L_Ein.SelectedIndexChanged
        If Not aktuall Then Exit Sub
        TextAnzeige(True)
        Call Layer.SeiteAlleLayerEin(L_Ein.SelectedItem.ToString)
        ListenAK()
        TextAnzeige()
    End Sub
    ''' <summary>
    ''' Runs without the aktuall guard and switches on every page listed in L_Ein. The list is
    ''' rebuilt only after the loop, so the items stay stable while they are read.
    ''' </summary>
    Private Sub L_Ein_B_Click(sender As Object, e As EventArgs) Handles L_Ein_B.Click
        Dim Index As Int16

        TextAnzeige(True)
        For Index = 0 To L_Ein.Items.Count - 1
            Call Layer.SeiteAlleLayerEin(L_Ein.Items.Item(Index).ToString)
        Next Index
        ListenAK()
        TextAnzeige()
    End Sub
    Private Sub L_Aus_SelectedIndexChanged(sender As Object, e As EventArgs) Handles L_Aus.SelectedIndexChanged
        If Not aktuall Then Exit Sub
        TextAnzeige(True)
        Call Layer.SeiteAlleLayerAus(L_Aus.SelectedItem.ToString)
        ListenAK()
        TextAnzeige()
    End Sub
    ''' <summary>
    ''' Same pattern as L_Ein_B_Click, for every page in L_Aus.
    ''' </summary>
    Private Sub L_Aus_B_Click(sender As Object, e As EventArgs) Handles L_Aus_B.Click
        Dim Index As Int16

        TextAnzeige(True)
        For Index = 0 To L_Aus.Items.Count - 1
            Call Layer.SeiteAlleLayerAus(L_Aus.Items.Item(Index).ToString)
        Next Index
        ListenAK()
        TextAnzeige()
    End Sub
    ''' <summary>
    ''' After turning the page, the list is rebuilt. The old position is then selected again with
    ''' aktuall False, so the restored selection does not trigger a second page turn.
    ''' </summary>
    Private Sub L_Um_SelectedIndexChanged(sender As Object, e As EventArgs) Handles L_Um.SelectedIndexChanged
        If Not aktuall Then Exit Sub
        Dim L As Int16

        TextAnzeige(True)
        Call Layer.SeiteAlleLayerUmblättern(L_Um.SelectedItem.ToString)
        ' The index is read before ListenAK clears L_Um. It is used as a position in the rebuilt
        ' list, which holds the same pages as long as the turn created or removed none.
        L = L_Um.SelectedIndex
        ListenAK()
        aktuall = False
        L_Um.SelectedIndex = L
        aktuall = True
        TextAnzeige()
    End Sub
    Private Sub ImEin_CheckedChanged(sender As Object, e As EventArgs) Handles ImEin.CheckedChanged
        If Not aktuall Then Exit Sub
        Reg.Schreiben(Key, "ImEin", ImEin.Checked)
    End Sub
    Private Sub gewählteElement_Click(sender As Object, e As EventArgs) Handles gewählteElement.Click
        ' Continues only when CAD.ObjektSuchen returns 2. The same check guards
        ' alleLayerEntfernen_Click.
        If Not CAD.ObjektSuchen() = 2 Then Exit Sub
        Dim W, X, Y, LayerLength As Int16
        Dim Ny As String
        Dim SeitenNummer As String
        Dim ObjektNamen As String
        Dim LayerName As Definitionen.LayerSeitenNamenPrüfung
        Dim Entity As AcadEntity
        Dim Blocks As AcadBlocks
        Dim Auswahl As AcadSelectionSet

        ' The form is hidden while the user selects objects in the drawing, and shown again at the
        ' end.
        Fu.FensterEinAus(Me, False)
        CAD.ZurückAnfang()
        CAD.StatusAnzeige(Sp.LS(0), False)
        Auswahl = CAD.AuswahlsatzFenster("")
        If Auswahl.Count <> 0 Then
            ' Target page number for all selected objects. ListenAK also selects this value in
            ' L_Neu and L_Setzen.
            SeitenNummer = CStr(Reg.Lesen("LSNr", "NZ"))
            For W = 0 To Auswahl.Count - 1
                Entity = Auswahl.Item(W)
                Ny = Entity.Layer
                LayerLength = Ny.Length
                LayerName = SeitenNamenPrüfen(Ny)
                If LayerName.LayerInPmLayerSystem Then
                    ' Replaces the last two characters (the page number) and keeps the number and
                    ' name part. Example: "03Wand07" with NZ "12" becomes "03Wand12", provided
                    ' "Wand" is a registered name.
                    Ny = Ny.Substring(0, LayerLength - 2) + SeitenNummer
                    Auswahl.Item(W).Layer = Ny
                End If
                ' For block references, the entities inside the matching block definition are
                ' moved as well. This affects every insertion of that block, not only the selected
                ' one.
                If Not Entity.ObjectName.ToString = "AcDbBlockReference" Then Continue For
                ObjektNamen = Entity.name
                Blocks = BCadObj.ActiveDocument.Blocks
                For X = 0 To Blocks.Count - 1
                    ' Finds the definition by comparing the reference's name with every block
                    ' name. The loop does not stop at the first match.
                    If ObjektNamen <> Blocks.Item(X).Name.ToString Then Continue For
                    For Y = 0 To Blocks.Item(X).Count - 1
                        Entity = Blocks.Item(X).Item(Y)
                        Ny = Entity.Layer
                        LayerLength = Ny.Length
                        LayerName = SeitenNamenPrüfen(Ny)
                        If LayerName.LayerInPmLayerSystem Then
                            Ny = Ny.Substring(0, LayerLength - 2) + SeitenNummer
                            Entity.Layer = Ny
                        End If
                    Next Y
                Next X
            Next W
        End If
        CAD.ZurückEnde()
        CAD.StatusAnzeige("", False)
        Fu.FensterEinAus(Me, True)
    End Sub
    Private Sub alleLayerEntfernen_Click(sender As Object, e As EventArgs) Handles alleLayerEntfernen.Click
        If Not CAD.ObjektSuchen() = 2 Then Exit Sub
        TextAnzeige(True)
        ' Makes layer "0" current first, because purge does not remove the current layer.
        CAD.ParameterSet("CLAYER", "0")
        CAD.Bereinig("_LA")
        ' A short pause before ListenAK reads the layer table again after the purge.
        Fu.Anhalten(1.0R)
        ListenAK()
    End Sub
    Private Sub vonLayer_Click(sender As Object, e As EventArgs) Handles vonLayer.Click
        TextAnzeige(True)
        Call Layer.vonLayerSetzen()
        MsgBox("Alle Elemente auf 'vonLayer' setzen" & vbCrLf & "beendet", vbInformation + vbMsgBoxSetForeground, Me.Text)
        TextAnzeige()
    End Sub
    ''' <summary>
    ''' Rebuilds all five page lists from the current drawing. The aktuall value is saved on entry
    ''' and restored on exit, so clearing and filling the lists fires no handler actions, even when
    ''' called from a handler.
    ''' </summary>
    Private Sub ListenAK()
        Dim Layers As AcadLayers
        Dim LayerName As LayerSeitenNamenPrüfung
        Dim Index As Int32
        Dim SuchText As String
        Dim Nr As Int32
        Dim sa As Boolean = aktuall

        aktuall = False
        L_Neu.Items.Clear()
        L_Setzen.Items.Clear()
        L_Ein.Items.Clear()
        L_Aus.Items.Clear()
        L_Um.Items.Clear()
        '
        '       Layerliste erstellen
        '
        For Index = 0 To 99
            ' Starts with every page 00 to 99. Pages that exist are removed below, so L_Neu ends
            ' up holding only free numbers.
            L_Neu.Items.Add(Index.ToString.PadLeft(2, CChar("0")))
        Next Index
        ' Without a CAD connection the lists stay as built above and the whole layer-page area is
        ' disabled.
        If CAD.Start(False, True) Then
            Layers = BCadObj.ActiveDocument.Layers
            If Layers.Count = 0 Then
                LSW.Enabled = False
                TextAnzeige(False, "Keine Layerseite(n) gefunden")
            Else
                LSW.Enabled = True
                TextAnzeige(True)
                For Index = 0 To Layers.Count - 1
                    ' Every layer is tested. Layers outside the naming scheme are ignored.
                    LayerName = SeitenNamenPrüfen(Layers.Item(Index).Name)
                    If LayerName.LayerInPmLayerSystem Then
                        SuchText = LayerName.LayerSeitenNummer
                        ' The page numbers are all two digits long, so a prefix search with
                        ' FindString matches only an identical entry. This keeps each page in the
                        ' lists once, however many of its layers exist.
                        Nr = L_Setzen.FindString(SuchText)
                        If Nr < 0 Then
                            L_Setzen.Items.Add(SuchText)
                            L_Um.Items.Add(SuchText)
                            L_Neu.Items.Remove(SuchText)
                        End If
                        ' A page goes into L_Ein if any of its layers is frozen or off, and into
                        ' L_Aus if any is visible. A page with mixed layers therefore appears in
                        ' both lists.
                        If Layers.Item(Index).Freeze Or Not Layers.Item(Index).LayerOn Then
                            Nr = L_Ein.FindString(SuchText)
                            If Nr < 0 Then L_Ein.Items.Add(SuchText)
                        Else
                            Nr = L_Aus.FindString(SuchText)
                            If Nr < 0 Then L_Aus.Items.Add(SuchText)
                        End If
                    End If
                Next Index
                ' An empty list disables its control together with its label (and its "all"
                ' button), so no handler can be reached with nothing to pick.
                If L_Neu.Items.Count = 0 Then
                    L_Neu.Enabled = False
                    L_Neu_T.Enabled = False
                Else
                    L_Neu.Enabled = True
                    L_Neu_T.Enabled = True
                End If
                If L_Setzen.Items.Count = 0 Then
                    L_Setzen.Enabled = False
                    L_Setzen_T.Enabled = False
                Else
                    L_Setzen.Enabled = True
                    L_Setzen_T.Enabled = True
                End If
                If L_Ein.Items.Count = 0 Then
                    L_Ein.Enabled = False
                    L_Ein_T.Enabled = False
                    L_Ein_B.Enabled = False
                Else
                    L_Ein.Enabled = True
                    L_Ein_T.Enabled = True
                    L_Ein_B.Enabled = True
                End If
                If L_Aus.Items.Count = 0 Then
                    L_Aus.Enabled = False
                    L_Aus_T.Enabled = False
                    L_Aus_B.Enabled = False
                Else
                    L_Aus.Enabled = True
                    L_Aus_T.Enabled = True
                    L_Aus_B.Enabled = True
                End If
                If L_Um.Items.Count = 0 Then
                    L_Um.Enabled = False
                    L_Um_T.Enabled = False
                Else
                    L_Um.Enabled = True
                    L_Um_T.Enabled = True
                End If
                TextAnzeige()
                ' The selection is set while aktuall is still False, so SelectedIndexChanged does
                ' not create or set the page here.
                SuchText = CStr(Reg.Lesen("LSNr", "NZ"))
                L_Neu.SelectedItem = SuchText
                L_Setzen.SelectedItem = SuchText
            End If
        Else
            TextAnzeige(False, Sp.Alle(33))
            LSW.Enabled = False
        End If
        aktuall = sa
    End Sub
    ''' <summary>
    ''' With BitteWarten it shows the wait text. Otherwise it shows msg, and the default empty msg
    ''' clears the field. Refresh repaints the strip at once, because the layer work that follows
    ''' runs on the UI thread and would delay painting.
    ''' </summary>
    Private Sub TextAnzeige(Optional ByVal BitteWarten As Boolean = False, Optional ByVal msg As String = "")
        If BitteWarten Then
            mnuTsFehler.Text = Sp.Alle(38)
            mnuTS.Refresh()
        Else
            mnuTsFehler.Text = msg
            mnuTS.Refresh()
        End If
    End Sub
    '-----------------------------
    ' Layername-Verarbeitung
    '-----------------------------
    Public Function SeitenNamenPrüfen(ByVal LayerNamen As String) As LayerSeitenNamenPrüfung
        ' LN and LSN are set only when their two-digit parts are valid. On the early return below
        ' they keep their default values.
        SeitenNamenPrüfen = Nothing
        Dim W2, W As String
        Dim LN1, LS1, N1 As Boolean
        Dim Index As Int16
        Dim Length As Int16

        Length = LayerNamen.Length
        ' Four characters is the minimum: two digits at each end, plus a middle part that may be
        ' empty.
        If Length < 4 Then
            SeitenNamenPrüfen.LayerNummer = ""
            SeitenNamenPrüfen.LayerNamen = ""
            SeitenNamenPrüfen.LayerSeitenNummer = ""
            SeitenNamenPrüfen.LayerInPmLayerSystem = False
            Exit Function
        End If
        W = LayerNamen.Substring(0, 1)
        W2 = LayerNamen.Substring(1, 1)
        ' Tests that both characters are ASCII digits 0 to 9 (codes 48 to 57). The And operator is
        ' not short-circuit, so every test runs, but the length check above keeps all substrings
        ' in range.
        If Asc(W) > 47 And Asc(W) < 58 And Asc(W2) > 47 And Asc(W2) < 58 Then
            SeitenNamenPrüfen.LayerNummer = W + W2
            SeitenNamenPrüfen.LN = CInt(SeitenNamenPrüfen.LayerNummer)
            LN1 = True
        Else
            SeitenNamenPrüfen.LayerNummer = ""
            LN1 = False
        End If

        ' The middle part is everything between the first two and the last two characters. For
        ' "03Wand07" that is "Wand".
        W = LayerNamen.Substring(2, Length - 4)
        LS1 = False
        SeitenNamenPrüfen.LayerNamen = ""
        ' Compared against the 16 registered names returned by Layer.RegLesen(0) to
        ' Layer.RegLesen(15). The comparison is exact and case-sensitive.
        For Index = 0 To 15
            If W = Layer.RegLesen(Index).Namen Then
                SeitenNamenPrüfen.LayerNamen = W
                LS1 = True
                Exit For
            End If
        Next Index

        W = LayerNamen.Substring(Length - 2, 1)
        W2 = LayerNamen.Substring(Length - 1, 1)
        If Asc(W) > 47 And Asc(W) < 58 And Asc(W2) > 47 And Asc(W2) < 58 Then
            SeitenNamenPrüfen.LayerSeitenNummer = W + W2
            SeitenNamenPrüfen.LSN = CInt(SeitenNamenPrüfen.LayerSeitenNummer)
            N1 = True
        Else
            SeitenNamenPrüfen.LayerSeitenNummer = ""
            N1 = False
        End If

        ' A layer counts as a page layer only when all three parts are valid. One failing part
        ' leaves the layer outside the system, even if the other parts are filled in.
        If LN1 And LS1 And N1 Then
            SeitenNamenPrüfen.LayerInPmLayerSystem = True
        Else
            SeitenNamenPrüfen.LayerInPmLayerSystem = False
        End If

    End Function
    '-----------------------------
    ' Optionen-Verarbeitung
    '-----------------------------
    Private Sub OpAlleEin_Click(sender As Object, e As EventArgs) Handles OpAlleEin.Click
        OpListeAlleEinAus(True)
    End Sub
    Private Sub OpAlleAus_Click(sender As Object, e As EventArgs) Handles OpAlleAus.Click
        OpListeAlleEinAus(False)
    End Sub
    ''' <summary>
    ''' Toggles the SP1 checkbox of the clicked row and stores the new state. The registry key is
    ''' built from the row index padded to two digits, for example row 3 gives "LayNaE_03".
    ''' </summary>
    Private Sub OpListeEin_CellContentClick(sender As Object, e As DataGridViewCellEventArgs)
        Dim Index As Int16
        Dim IndexS As String
        Dim value As Boolean

        Index = e.RowIndex
        IndexS = Index.ToString.PadLeft(2, CChar("0"))
        value = CBool(OpListeEin.Rows(e.RowIndex).Cells("SP1").Value)
        If value Then
            OpListeEin.Rows(e.RowIndex).Cells("SP1").Value = False
            Reg.Schreiben(Key, "LayNaE_" + IndexS, False)
        Else
            OpListeEin.Rows(e.RowIndex).Cells("SP1").Value = True
            Reg.Schreiben(Key, "LayNaE_" + IndexS, True)
        End If
        ' Pushes the value set in code to the cell that is currently being edited, so the checkbox
        ' shows the new state.
        OpListeEin.RefreshEdit()
    End Sub
    Private Sub OpListeAlleEinAus(ByVal Ein As Boolean)
        Dim Index As Int16
        Dim IndexS As String
        With Me.OpListeEin
            For Index = 0 To .Rows.Count - 1
                ' Here the key comes from the layer number stored in the hidden SP3 column, not
                ' from the row index.
                IndexS = CStr(.Rows(Index).Cells("SP3").Value)
                If Ein Then
                    Reg.Schreiben(Key, "LayNaE_" + IndexS, True)
                    .Rows(Index).Cells("SP1").Value = True
                Else
                    Reg.Schreiben(Key, "LayNaE_" + IndexS, False)
                    .Rows(Index).Cells("SP1").Value = False
                End If
            Next Index
        End With
    End Sub
    ''' <summary>
    ''' Builds one row for each of the 16 registered names. Each row's SP1 checkbox comes from
    ''' LayNaE_ plus that name's layer number, with a default of True set first.
    ''' </summary>
    Private Sub OpListeEinAK()
        Dim listenIndex As Int16
        Dim ZL As Layer.LI
        Dim Index As Int16

        With OpListeEin
            .Rows.Clear()
            For listenIndex = 0 To 15
                ZL = Layer.RegLesen(listenIndex)
                Reg.Vorgabe(Key, "LayNaE_" + ZL.Layernummer, True)

                Index = .Rows.Add()
                .Rows(Index).Cells("SP1").Value = Reg.Lesen(Key, "LayNaE_" + ZL.Layernummer)
                ' SP2 shows the list position padded to two digits, followed by the name. SP3
                ' holds the layer number for OpListeAlleEinAus.
                .Rows(Index).Cells("SP2").Value = listenIndex.ToString.PadLeft(2, CChar("0")) + ZL.Namen
                .Rows(Index).Cells("SP3").Value = ZL.Layernummer.ToString
            Next listenIndex
        End With
    End Sub
    ''' <summary>
    ''' Hovering over any of these controls brings the form to the front through Fu.FormVordergrund.
    ''' </summary>
    Private Sub FormVordergrund(sender As Object, e As EventArgs) Handles LSW.MouseMove,
                                                                           L_Um.MouseMove,
                                                                           L_Aus.MouseMove,
                                                                           L_Ein.MouseMove,
                                                                           L_Setzen.MouseMove,
                                                                           L_Neu.MouseMove,
                                                                           mnuTS.MouseMove,
                                                                           mnuTsAus.MouseMove,
                                                                           OpHinweis.MouseMove,
                                                                           OpListeEin.MouseMove,
                                                                           SC1.Panel1.MouseMove,
                                                                           Panel1.MouseMove
        Fu.FormVordergrund(Me)
    End Sub

End Class
