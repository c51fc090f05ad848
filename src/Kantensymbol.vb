''' <summary>
''' A settings dialog that keeps a symbol's options in the registry, draws a live preview of the
''' symbol and, on confirmation, builds the symbol in the CAD drawing. The symbol is made of lines,
''' a filled triangle and one or two size texts. Every option control writes its value under Key as
''' soon as it changes and then repaints Bild. Bild_Paint and ok both read those registry values
''' rather than the controls, so the stored values are the single source for preview and output. The
''' aktuall flag stays False until Load has finished restoring the controls, so the change handlers
''' ignore the events that loading itself raises. ok computes a point table scaled by the chosen
''' text height and adds the geometry through CAD. It then groups the geometry, or stores it as a
''' block and inserts it as a leader, and restores the CAD state it saved at the start.
''' </summary>
Public Class Kantensymbol
#Region "Deklarationen"
    ''' <summary>
    ''' Section name used for every setting of this dialog; Load, all change handlers, Bild_Paint
    ''' and ok pass it to Reg, so renaming it orphans previously stored values.
    ''' </summary>
    Public Const Key As String = "Kanten"                 'Registry Key
    ''' <summary>
    ''' False until the last line of Load and briefly while minimising; Form_Move and the change
    ''' handlers test it, so events raised by restoring controls or by the window state change do
    ''' not write back to the registry or repaint.
    ''' </summary>
    Public aktuall As Boolean                             'TRUE, wenn Daten im Dialog aktuell sind
    Public weiter As Boolean
    ''' <summary>
    ''' Passed to Fu.FensterAnpassen and, on closing, as the first argument of Fu.StarteBefehl.
    ''' </summary>
    Public Const StartCode As String = "S_KS"             'Startcode
    ''' <summary>
    ''' Border style handed to every Fu.FensterAnpassen call (Load, mnuTsErw, mnuTsFix).
    ''' </summary>
    Const FensterArt As FormBorderStyle = FormBorderStyle.FixedSingle
#End Region

    ''' <summary>
    ''' Runs once, with aktuall False throughout: it registers defaults, fills captions and lists,
    ''' and restores every control from the registry. Only then does it set aktuall to True, so none
    ''' of the handlers fired along the way persist anything.
    ''' </summary>
    Private Sub Kanten_Load(eventSender As System.Object, eventArgs As System.EventArgs) Handles MyBase.Load

        ' Variablen initialisieren
        Reg.Vorgabe(Key, "L", 0)                    'Function Call in Globale Funktion
        Reg.Vorgabe(Key, "T", 0)                    'Function Call in Globale Funktion
        ' Unlike the Reg.Vorgabe keys around them, these four window limits are written with
        ' Reg.Schreiben on every load, whatever was stored before.
        Reg.Schreiben(Key, "Wmin", 405)
        Reg.Schreiben(Key, "Wmax", 750)
        Reg.Schreiben(Key, "Hmin", 390)
        Reg.Schreiben(Key, "Hmax", 400)
        Reg.Vorgabe(Key, "Ka", 1)
        Reg.Vorgabe(Key, "Gr", 0)
        Reg.Vorgabe(Key, "TextHöhe", 1)
        Reg.Vorgabe(Key, "L1", 0)
        Reg.Vorgabe(Key, "L2", "-0,1")
        Reg.Vorgabe(Key, "L3", "")
        Reg.Vorgabe(Key, "BildHinterFarbeAnpassen", 1)
        Reg.Vorgabe(Key, "TsErw", False)
        Reg.Vorgabe(Key, "TsFix", False)
        Reg.Vorgabe(Key, "RU", False)
        Reg.Vorgabe(Key, "FSa", False)
        Reg.Vorgabe(Key, "Objektfang", True)


        Text = Sp.Ka(0) & Programm.Überschrift           'Text

        mnuHinSchwarz.Text = Sp.Ka(1)
        mnuHinWeiß.Text = Sp.Ka(2)
        gr0.Text = Sp.Ka(4)
        gr1.Text = Sp.Ka(5)
        gr2.Text = Sp.Ka(6)
        ka0.Text = Sp.Ka(7)
        ka1.Text = Sp.Ka(8)
        ka2.Text = Sp.Ka(9)
        ka3.Text = Sp.Ka(10)
        L1.Items.Add(Sp.Ka(11))
        L1.Items.Add(Sp.Ka(12))
        L1.Items.Add(Sp.Ka(13))
        L1.Items.Add(Sp.Ka(14))
        ' The stored L1 value is used as an index into the four items just added, so it must lie
        ' in 0..3; Liste2Erstellen reads the same key to pick its value groups.
        L1.Text = L1.Items(Reg.Lesen(Key, "L1"))
        ' Called while aktuall is False, so it only fills the item lists; the stored L2 and L3
        ' texts are restored next, and their TextChanged handlers do not clear L3 or write back.
        Liste2Erstellen()
        L2.Text = Reg.Lesen(Key, "L2")
        L3.Text = Reg.Lesen(Key, "L3")
        ru.Text = Sp.Ka(15)
        FarbeAnpassen.Text = Sp.Alle(6)
        Objektfang.Text = Sp.Ka(16)
        Visible = False

        ' The "mTT" setting from the "Einstellungen" section switches tooltips and the control box
        ' together; Bild_Paint checks the same setting before building its tooltip.
        If Reg.Lesen("Einstellungen", "mTT") Then
            ControlBox = True
            TT.Active = True
            ' Assumes TextHöhe holds at least eight items, matching the eight TextHöhe0..TextHöhe7
            ' entries that TextHöheAk checks.
            For i As Int16 = 0 To 7
                TextHöhe.Items(i).ToolTipText = Sp.Ka(3) & " " & TextHöhe.Items(i).Text
            Next
            TT.SetToolTip(InfoBild, Sp.Alle(67)) 'Hinweis auf Zoom
            mnuTsOK.ToolTipText = Sp.Ka(17)
            mnuTsFix.ToolTipText = Sp.Alle(26)
            mnuTsMin.ToolTipText = Sp.Alle(27)
            mnuTsHilf.ToolTipText = Sp.Alle(28)
            mnuTsAus.ToolTipText = Sp.Alle(29)
        Else
            ControlBox = False
            TT.Active = False
            TextHöhe.ShowItemToolTips = False
        End If

        Bild_HintergrundFarbe()                               'Hintergrundfarbe der Vorschau anpassen
        ' TextHöheAk also writes the index back under "TextHöhe", so the stored value is rewritten
        ' unchanged here.
        TextHöheAk(Reg.Lesen(Key, "TextHöhe"))                'Vorschau markieren

        TextHöhe.Cursor = Cursors.Hand

        ' Vorgaben übernehmen

        Select Case CInt(Reg.Lesen(Key, "Ka"))
            ' Checking a radio button raises its CheckedChanged handler, which does nothing yet
            ' because aktuall is False; a stored value outside 0..3 leaves every ka button
            ' unchecked.
            Case 0
                ka0.Checked = True
            Case 1
                ka1.Checked = True
            Case 2
                ka2.Checked = True
            Case 3
                ka3.Checked = True
        End Select

        Select Case CInt(Reg.Lesen(Key, "Gr"))
            Case 0
                gr0.Checked = True
            Case 1
                gr1.Checked = True
            Case 2
                gr2.Checked = True
        End Select


        ru.Checked = Reg.Lesen(Key, "RU")
        Fu.BildAnzeigen("Kanten.wmf", InfoBild)
        Objektfang.Checked = Reg.Lesen(Key, "Objektfang")
        FarbeAnpassen.Checked = Reg.Lesen(Key, "FSa")

        ' Only the enabled state and caption matter here; the Boolean result is used by
        ' SkalierungButton_Click.
        SkalierungButtonAnzeigeAK()                         'Skalierungsbutton sichtbar schalten


        mnuTS.Cursor = Cursors.Hand
        mnuTsErw.Checked = Reg.Lesen(Key, "TsErw")
        mnuTsFix.Checked = Reg.Lesen(Key, "TsFix")


        ' Done after all controls are filled so the window is positioned with its final content.
        Fu.FensterAnpassen(Me, Key, FensterArt, StartCode, Nothing, Nothing, Nothing, Nothing)              'Fensterposition am Bildschirm

        ' From here on, control changes are persisted and repaint the preview.
        aktuall = True

    End Sub
    Private Sub Kanten_HelpButtonClicked(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles MyBase.HelpButtonClicked
        Dim htmName As String = "werkstuckkanten.html"
        Fu.HilfeDateiStart(htmName)
    End Sub
    Private Sub Kanten_FormClosing(eventSender As System.Object, eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Closing the dialog passes StartCode and "*L" to Fu.StarteBefehl; SkalierungButton_Click
        ' uses "*L" as the first argument instead.
        Fu.StarteBefehl(StartCode, "*L", "")

    End Sub
    Private Sub Form_Move(sender As Object, e As System.EventArgs) Handles Me.Move
        ' Ignored while loading and while mnuTsMin minimises the form.
        If aktuall Then Fu.FormMove(Me)
    End Sub
    Private Sub mnuHinSchwarz_Click(sender As Object, e As EventArgs) Handles mnuHinSchwarz.Click
        Reg.Schreiben(Key, "BildHinterFarbeAnpassen", 1)            'in der Reg schreiben
        Bild_HintergrundFarbe()                                          'Bild Vorschau Hintergrundfarbe
    End Sub
    Private Sub mnuHinWeiß_Click(sender As Object, e As EventArgs) Handles mnuHinWeiß.Click
        Reg.Schreiben(Key, "BildHinterFarbeAnpassen", 0)            'in der Reg schreiben
        Bild_HintergrundFarbe()                                          'Bild Vorschau Hintergrundfarbe ändern
    End Sub

    Private Sub Bild_DoubleClick(sender As System.Object, e As System.EventArgs) Handles Bild.DoubleClick
        ok()
    End Sub
    ''' <summary>
    ''' Stored value 0 gives a white preview and 1 a black one; any other value leaves the current
    ''' colour unchanged.
    ''' </summary>
    Private Sub Bild_HintergrundFarbe()

        Select Case CInt(Reg.Lesen(Key, "BildHinterFarbeAnpassen"))
            Case 0
                Bild.BackColor = Color.White
            Case 1
                Bild.BackColor = Color.Black
        End Select

    End Sub
    ''' <summary>
    ''' Draws the preview purely from registry values plus the L2, L3, ru and FarbeAnpassen
    ''' controls, on a grid of 24 by 20 cells. For example, a 240 by 200 pixel Bild gives x = 10 and
    ''' y = 10, so grid point (1, 2) becomes pixel (10, 180).
    ''' </summary>
    Private Sub Bild_Paint(sender As Object, e As System.Windows.Forms.PaintEventArgs) Handles Bild.Paint
        Dim w As Int16 = Bild.Width
        Dim h As Int16 = Bild.Height
        Dim x As Single = w / 24
        Dim y As Single = h / 20

        ' The font size follows the cell height: y = 10 gives 25 points, so the texts scale with
        ' the preview size.
        Dim SchriFt As New Font("Microsoft Sans Serif", 2.5 * y, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))        'Micro 7
        Dim mycol As Color = New Color()
        Dim myBrush As Brush = Nothing

        Dim GrA As String = ""
        Dim GrE As String = ""

        ' The colour follows the TextHöhe index (0 magenta, 1 red, 2 lime, 3 gold, 4 to 7 blue);
        ' ok maps the same index to its size factor and layer colour. Without FarbeAnpassen the
        ' colour is always red.
        If FarbeAnpassen.Checked Then
            Select Case CInt(Reg.Lesen(Key, "TextHöhe"))
                Case 0
                    mycol = System.Drawing.Color.Magenta : myBrush = Brushes.Magenta
                Case 1
                    mycol = System.Drawing.Color.Red : myBrush = Brushes.Red
                Case 2
                    mycol = System.Drawing.Color.Lime : myBrush = Brushes.Lime
                Case 3
                    mycol = System.Drawing.Color.Gold : myBrush = Brushes.Gold
                Case 4, 5, 6, 7
                    mycol = System.Drawing.Color.Blue : myBrush = Brushes.Blue
            End Select
        Else
            mycol = System.Drawing.Color.Red : myBrush = Brushes.Red
        End If

        ' Coordinates below are written as h - y * n so that n counts upward from the bottom edge;
        ' the Single products are narrowed into Point, and Point converts to PointF for the
        ' polygon arrays. The pen and font are disposed at the end, while the shared Brushes
        ' objects are not.
        Dim myPen As Pen = New Pen(mycol, 3)

        '    'Pfeilspitze
        Dim SpP1 As Point = New Point(x * 0, h - y * 0)
        Dim SpP2 As Point = New Point(x * 1, h - y * 2)
        Dim SpP3 As Point = New Point(x * 2, h - y * 1)

        Dim Sp() As PointF = New PointF() {SpP1, SpP2, SpP3}

        '    'Unterschnitt
        Dim UsP1 As Point = New Point(x * 7, h - y * 7)
        Dim UsP2 As Point = New Point(x * 15, h - y * 7)

        Dim UsP3 As Point = New Point(x * 4, h - y * 4)
        Dim UsP4 As Point = New Point(x * 5, h - y * 6)
        Dim UsP5 As Point = New Point(x * 6, h - y * 5)

        Dim US() As PointF = New PointF() {UsP3, UsP4, UsP5}

        '    'Y
        Dim YsP1 As Point = New Point(x * 8, h - y * 8)
        Dim YsP2 As Point = New Point(x * 14, h - y * 8)
        Dim YsP3 As Point = New Point(x * 8, h - y * 14)

        Dim YsP4 As Point = New Point(x * 4, h - y * 8)
        Dim YsP5 As Point = New Point(x * 8, h - y * 4)

        Dim YuP1 As Point = New Point(x * 0, h - y * 4)
        Dim YuP4 As Point = New Point(x * 4, h - y * 0)

        '    'Text
        Dim TexP1 As Point = New Point(x * 7, h - y * 17)
        Dim TexP2 As Point = New Point(x * 7, h - y * 20)

        Dim Tex2P1 As Point = New Point(x * 9, h - y * 12)
        Dim Tex2P2 As Point = New Point(x * 9, h - y * 15)

        Dim Tex3P1 As Point = New Point(x * 14, h - y * 10)
        Dim Tex3P2 As Point = New Point(x * 14, h - y * 13)

        ' Ka chooses the variant: 0 shows the filled triangle and its upper line, 1 adds two lines
        ' downward from UsP3 toward the bottom edge, 2 adds two lines up to YsP4 and YsP5, and 3
        ' replaces the triangle with the arrowhead at the bottom left joined to UsP1.
        Select Case CInt(Reg.Lesen(Key, "Ka"))
            Case 0
                e.Graphics.FillPolygon(myBrush, US)                           'Unterschnitt AUSGEFÜLLT
                e.Graphics.DrawLine(myPen, UsP3, UsP1)                        'Unterschnitt olbere Linie

            Case 1
                e.Graphics.FillPolygon(myBrush, US)                           'Unterschnitt AUSGEFÜLLT
                e.Graphics.DrawLine(myPen, UsP3, UsP1)                        'Unterschnitt olbere Linie
                e.Graphics.DrawLine(myPen, UsP3, YuP1)                        'Y unten links
                e.Graphics.DrawLine(myPen, UsP3, YuP4)                        'Y unten rechts

            Case 2
                e.Graphics.FillPolygon(myBrush, US)
                e.Graphics.DrawLine(myPen, UsP3, UsP1)                        'Y obere Linie     
                e.Graphics.DrawLine(myPen, UsP3, YsP4)                        'Y oben links
                e.Graphics.DrawLine(myPen, UsP3, YsP5)                        'Y oben rechts
            Case 3
                e.Graphics.FillPolygon(myBrush, Sp)                           'Pfeilspitze AUSGEFÜLLT
                e.Graphics.DrawLine(myPen, SpP1, UsP1)                        'obere Linie
        End Select

        ' These three lines are common to every Ka variant.
        e.Graphics.DrawLine(myPen, UsP1, UsP2)                          'untere Linie
        e.Graphics.DrawLine(myPen, YsP1, YsP2)                          'Y obere Linie
        e.Graphics.DrawLine(myPen, YsP1, YsP3)                          'Y untere Linie

        Try
            ' Orders the two sizes so that GrE holds the larger and GrA the smaller, with comma
            ' decimals parsed by the current culture. For example, L2 "+0,5" and L3 "-0,3" give
            ' GrE = "+0,5" and GrA = "-0,3". When both are equal, only GrA is kept.
            Select Case CSng(L2.Text) 'größe Betrag zuerst
                Case CSng(L3.Text)
                    GrE = ""
                    GrA = L2.Text
                Case Is > CSng(L3.Text)
                    GrE = L2.Text
                    GrA = L3.Text
                Case Is < CSng(L3.Text)
                    GrE = L3.Text
                    GrA = L2.Text
            End Select
        Catch ex As Exception
            ' Reached whenever either text does not convert, most often an empty L3, since
            ' CSng("") throws; the texts are then used in their entered order.
            GrE = L3.Text
            GrA = L2.Text
        End Try

        ' Größen anzeigen
        Select Case CInt(Reg.Lesen(Key, "Gr"))
            ' GrA goes at grid height 17 and GrE three cells higher at 20; Gr 1 and 2 move the
            ' same pair to columns 9 and 14 at lower heights. DrawString treats each point as the
            ' text's top-left corner.
            Case 0
                e.Graphics.DrawString(GrA, SchriFt, myBrush, TexP1.X, TexP1.Y)       'oberes Masß
                ' The second size is drawn only when L3 has text, so an equal pair or an empty L3
                ' shows a single value.
                If L3.Text.Length > 0 Then
                    e.Graphics.DrawString(GrE, SchriFt, myBrush, TexP2.X, TexP2.Y)   'unteres Masß
                End If

            Case 1
                e.Graphics.DrawString(GrA, SchriFt, myBrush, Tex2P1.X, Tex2P1.Y)    'oberes Masß mit Fase
                If L3.Text.Length > 0 Then
                    e.Graphics.DrawString(GrE, SchriFt, myBrush, Tex2P2.X, Tex2P2.Y)  'unteres Masß mit Fase
                End If

            Case 2
                e.Graphics.DrawString(GrA, SchriFt, myBrush, Tex3P1.X, Tex3P1.Y)  'oberes Masß verdeckt
                If L3.Text.Length > 0 Then
                    e.Graphics.DrawString(GrE, SchriFt, myBrush, Tex3P2.X, Tex3P2.Y)  'unteres Masß verdeckt
                End If
        End Select

        'RU mit Radius
        If ru.Checked Then
            ' A fixed 20 pixel circle centred on UsP1; unlike the rest of the preview, it does not
            ' scale with the control size.
            e.Graphics.DrawEllipse(myPen, UsP1.X - 10, UsP1.Y - 10, 20, 20)
        End If
        myPen.Dispose()
        SchriFt.Dispose()

        'ToolTipp
        Dim TTtext As String = ""
        ' The tooltip is rebuilt on every paint from the captions of the currently stored Gr and
        ' Ka options, one per line.
        If Reg.Lesen("Einstellungen", "mTT") Then
            Select Case Reg.Lesen(Key, "Gr")
                Case 0 : TTtext = gr0.Text
                Case 1 : TTtext = gr1.Text
                Case 2 : TTtext = gr2.Text
            End Select
            TTtext &= vbNewLine

            Select Case Reg.Lesen(Key, "Ka")
                Case 0 : TTtext &= ka0.Text
                Case 1 : TTtext &= ka1.Text
                Case 2 : TTtext &= ka2.Text
                Case 3 : TTtext &= ka3.Text
            End Select

            TT.SetToolTip(Bild, TTtext)
        End If

    End Sub
    ''' <summary>
    ''' A new L1 choice selects a different value group, so both lists are rebuilt; with aktuall
    ''' True this also resets L2 and L3 to their first entries.
    ''' </summary>
    Private Sub L1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles L1.SelectedIndexChanged

        If aktuall Then
            Reg.Schreiben(Key, "L1", L1.SelectedIndex)
            Liste2Erstellen()
        End If
    End Sub
    Private Sub L2_SelectedValueChanged(sender As Object, e As EventArgs) Handles L2.TextChanged

        If aktuall Then
            ' Any L2 edit clears L3, which raises L3's TextChanged handler and so also stores an
            ' empty "L3" and repaints.
            Reg.Schreiben(Key, "L2", L2.Text) : L3.Text = "" : Bild.Refresh()
        End If

    End Sub
    Private Sub L3_SelectedValueChanged(sender As Object, e As EventArgs) Handles L3.TextChanged
        If aktuall Then
            Reg.Schreiben(Key, "L3", L3.Text) : Bild.Refresh()
        End If
    End Sub

    ''' <summary>
    ''' Fills L2 and L3 from two fixed tables, each split at "♪" into four groups indexed by the
    ''' stored L1 value. For example, L1 = 2 lists "-0,1" to "-2,5" in L2 and "", "-0,3" ... "-5" in
    ''' L3, with L3 enabled.
    ''' </summary>
    Private Sub Liste2Erstellen()
        Dim z, WB As Int16
        Dim Listen, Werte As Array
        Dim Liste1, Liste2 As String

        Liste1 = "+2,5|+1|+0,5|+0,3|+0,1♪+0,05|+0,02|-0,02|-0,05♪-0,1|-0,3|-0,5|-1|-2,5♪±2,5|±1|±0,5|±0,3|±0,1|±0,05|±0,02"
        ' Groups 1 and 3 of this table are empty, so L3 then gets one blank item and is disabled
        ' below; groups 0 and 2 start with a blank item, so L3 defaults to no second size.
        Liste2 = "|+5|+2,5|+1|+0,5|+0,3|+0,1♪♪|-0,3|-0,5|-1|-2,5|-5♪"

        ' --- Werte für die L2 ---
        Listen = Liste1.Split("♪")
        L2.Items.Clear()
        WB = CInt(Reg.Lesen(Key, "L1"))
        Werte = Listen(WB).ToString.Split("|")
        For z = 0 To (Werte.Length - 1)
            L2.Items.Add(Werte(z))
        Next
        ' Skipped during Load, so the stored texts restored there are not overwritten by the first
        ' list entry.
        If aktuall Then L2.Text = L2.Items(0).ToString

        '--- Werte für die L3 ---
        Listen = Liste2.Split("♪")
        L3.Items.Clear()
        WB = CInt(Reg.Lesen(Key, "L1"))
        Werte = Listen(WB).ToString.Split("|")
        For z = 0 To (Werte.Length - 1)
            L3.Items.Add(Werte(z))
        Next
        If aktuall Then L3.Text = L3.Items(0).ToString

        ' L3 stays usable only for groups 0 and 2, the ones with real second-size values.
        Select Case WB
            Case 0, 2 : L3.Enabled = True
            Case 1, 3 : L3.Enabled = False
        End Select

    End Sub
    Private Sub ru_CheckedChanged(sender As Object, e As EventArgs) Handles ru.CheckedChanged
        If aktuall Then
            Reg.Schreiben(Key, "RU", ru.Checked) : Bild.Refresh()
        End If
    End Sub

    Private Sub TextHöhe_DoubleClick(sender As System.Object, e As System.EventArgs) Handles TextHöhe.DoubleClick
        ok()
    End Sub
    ''' <summary>
    ''' Each TextHöhe item's Tag must hold its index 0..7 in a form convertible to Int16; that index
    ''' drives the preview colour and the factor in ok.
    ''' </summary>
    Private Sub TextHöhe_ItemClicked(sender As System.Object, e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles TextHöhe.ItemClicked

        Dim Nr As Int16 = e.ClickedItem.Tag
        TextHöheAk(Nr)                                     'Vorschau und Text in Reg beschreiben
        Bild.Refresh()

    End Sub
    ''' <summary>
    ''' Checks exactly one of the eight entries and stores the index; a value outside 0..7 unchecks
    ''' all of them but is still stored.
    ''' </summary>
    Private Sub TextHöheAk(ByVal Nr As Int16)

        If Nr = 0 Then TextHöhe0.Checked = True Else TextHöhe0.Checked = False
        If Nr = 1 Then TextHöhe1.Checked = True Else TextHöhe1.Checked = False
        If Nr = 2 Then TextHöhe2.Checked = True Else TextHöhe2.Checked = False
        If Nr = 3 Then TextHöhe3.Checked = True Else TextHöhe3.Checked = False
        If Nr = 4 Then TextHöhe4.Checked = True Else TextHöhe4.Checked = False
        If Nr = 5 Then TextHöhe5.Checked = True Else TextHöhe5.Checked = False
        If Nr = 6 Then TextHöhe6.Checked = True Else TextHöhe6.Checked = False
        If Nr = 7 Then TextHöhe7.Checked = True Else TextHöhe7.Checked = False

        Reg.Schreiben(Key, "TextHöhe", Nr)                 'in der Reg. schreiben
    End Sub

    ''' <summary>
    ''' A radio switch also raises CheckedChanged on the button being unchecked; testing Checked
    ''' makes only the newly selected one store its value. The colon-joined statements both belong
    ''' to the single-line If.
    ''' </summary>
    Private Sub gr0_CheckedChanged(sender As Object, e As EventArgs) Handles gr0.CheckedChanged
        If aktuall And gr0.Checked Then Reg.Schreiben(Key, "Gr", 0) : Bild.Refresh()
    End Sub
    Private Sub gr1_CheckedChanged(sender As Object, e As EventArgs) Handles gr1.CheckedChanged
        If aktuall And gr1.Checked Then Reg.Schreiben(Key, "Gr", 1) : Bild.Refresh()
    End Sub
    Private Sub gr2_CheckedChanged(sender As Object, e As EventArgs) Handles gr2.CheckedChanged
        If aktuall And gr2.Checked Then Reg.Schreiben(Key, "Gr", 2) : Bild.Refresh()
    End Sub
    Private Sub ka0_CheckedChanged(sender As Object, e As EventArgs) Handles ka0.CheckedChanged
        If aktuall And ka0.Checked Then Reg.Schreiben(Key, "Ka", 0) : Bild.Refresh()
    End Sub
    Private Sub ka1_CheckedChanged(sender As Object, e As EventArgs) Handles ka1.CheckedChanged
        If aktuall And ka1.Checked Then Reg.Schreiben(Key, "Ka", 1) : Bild.Refresh()
    End Sub
    Private Sub ka2_CheckedChanged(sender As Object, e As EventArgs) Handles ka2.CheckedChanged
        If aktuall And ka2.Checked Then Reg.Schreiben(Key, "Ka", 2) : Bild.Refresh()
    End Sub
    Private Sub ka3_CheckedChanged(sender As Object, e As EventArgs) Handles ka3.CheckedChanged
        If aktuall And ka3.Checked Then Reg.Schreiben(Key, "Ka", 3) : Bild.Refresh()
    End Sub
    Private Sub InfoBild_Click(sender As Object, e As EventArgs) Handles InfoBild.Click
        Fu.ZoomBildAnzeigen(InfoBild.Tag, InfoBild.BackColor)
    End Sub
    Private Sub Objektfang_CheckedChanged(sender As Object, e As EventArgs) Handles Objektfang.CheckedChanged
        If aktuall Then Reg.Schreiben(Key, "Objektfang", Objektfang.Checked)
    End Sub
    Private Sub FarbeAnpassen_CheckedChanged(sender As Object, e As EventArgs) Handles FarbeAnpassen.CheckedChanged
        ' Stores the CheckState as an integer, which Load converts back to Checked.
        If aktuall Then Reg.Schreiben(Key, "FSa", CInt(FarbeAnpassen.CheckState)) : Bild.Refresh()
    End Sub

    Private Sub SkalierungButton_Click(sender As Object, e As EventArgs) Handles SkalierungButton.Click
        ' Rechecks the state before starting the command, so the click does nothing unless the
        ' check still returns True.
        If SkalierungButtonAnzeigeAK() Then Fu.StarteBefehl("*L", "O_MA", "")
    End Sub
    ''' <summary>
    ''' Enables the button and returns True only when ObjektSuchen returns 2; otherwise it disables
    ''' the button, resets its caption from Sp.Mass(0) and returns False.
    ''' </summary>
    Function SkalierungButtonAnzeigeAK() As Boolean

        If ObjektSuchen() = 2 Then
            SkalierungButton.Enabled = True
            Return True
        Else
            SkalierungButton.Enabled = False
            SkalierungButton.Text = Sp.Mass(0)
            Return False
        End If

    End Function
    Private Sub OFZ_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        ' Refreshes the caption with Fu.MassstabLesen only for an enabled button, leaving the
        ' caption set by SkalierungButtonAnzeigeAK otherwise.
        If aktuall And SkalierungButton.Enabled Then
            SkalierungButton.Text = Fu.MassstabLesen()
        End If
    End Sub

    Private Sub mnuTsErw_Click(sender As Object, e As System.EventArgs) Handles mnuTsErw.Click
        ' Unlike mnuTsFix_Click, this is skipped while aktuall is False; both store their check
        ' state and then re-run the window layout.
        If aktuall Then
            Reg.Schreiben(Key, "TsErw", mnuTsErw.Checked)
            Fu.FensterAnpassen(Me, Key, FensterArt, StartCode, Nothing, Nothing, Nothing, Nothing)                 'Fensterposition am Bildschirm
        End If
    End Sub
    Private Sub mnuTsFix_Click(sender As System.Object, e As System.EventArgs) Handles mnuTsFix.Click
        Reg.Schreiben(Key, "TsFix", mnuTsFix.Checked)
        Fu.FensterAnpassen(Me, Key, FensterArt, StartCode, Nothing, Nothing, Nothing, Nothing)                 'Fensterposition am Bildschirm
    End Sub
    Private Sub mnuTsOK_Click(sender As Object, e As System.EventArgs) Handles mnuTsOK.Click
        ok()
    End Sub
    Private Sub mnuTsMin_Click(sender As Object, e As System.EventArgs) Handles mnuTsMin.Click
        ' aktuall is cleared around the state change so the Move handler does not react to the
        ' minimise.
        aktuall = False : Me.WindowState = FormWindowState.Minimized : aktuall = True
    End Sub
    Private Sub mnuTsHilf_Click(sender As Object, e As System.EventArgs) Handles mnuTsHilf.Click
        Dim htmName As String = "werkstuckkanten.html"
        Fu.HilfeDateiStart(htmName)
    End Sub
    Private Sub mnuTsAus_Click(sender As System.Object, e As System.EventArgs) Handles mnuTsAus.Click
        Close()
    End Sub

    ''' <summary>
    ''' Builds the symbol in the drawing from the stored settings and the current L2 and L3 texts.
    ''' It hides the dialog, saves CAD state, computes point table P scaled by Faktor, adds lines,
    ''' texts and optional circle, then either groups the elements (KA 0 to 2) or stores them as a
    ''' block and inserts a leader with it (KA 3). Afterwards it restores CAD state and shows the
    ''' dialog again.
    ''' </summary>
    Private Sub ok()
        Dim GruppenName As String = "ZENDERO_KAN_"
        ' Appending the current tick count makes the block name differ from one call to the next.
        Dim TempGruppe As String = GruppenName & Date.Now.Ticks.ToString
        Dim GrE, GrA As String
        '    'Eingabe Kantensymbol
        Dim Eing As RwEingabe2Punkt

        Dim EckeNr As Int32, ElementB As Int32
        Dim U(2), M, Faktor, WDim As Double
        Dim Farbe As Int32

        ' Row i holds point i as X, Y, Z in columns 0 to 2; column 3 is used only in row 0.
        Dim P(20, 3) As Double
        Dim UsK, UsE, AE As Object

        GrA = ""
        GrE = ""
        UsK = Nothing : UsE = Nothing

        ' Nothing happens unless CAD.Start returns True; the dialog is then hidden until the
        ' closing calls at the end.
        If CAD.Start(True, True) Then
            Fu.FensterEinAus(Me, False)
            CAD.ZurückAnfang()
            CAD.StatusAnzeige(Sp.Ka(0), False)                                 'Statusleiste
            ' These save calls are undone in reverse at the end by AltParameterSetzen, BksSetzen
            ' and ZurückEnde, so any new early exit must still run those calls.
            CAD.BksSichernWsetzen()                                       'BKS sichern und wsetzen
            CAD.AltParameterSichern()                                                 'Spureinstellung
            CAD.TextStyle_PM()
            If Reg.Lesen(Key, "Objektfang") Then CAD.ParameterSet("OSMODE", 513)    'Objektfang: kein, nur Endpunkt 
            Layer.NummerSeiteSetzen(6, "SY", False)
            Eing.Initialize()

            '--------------------------------
            '--- Verfahrensspezifischer Teil
            '--------------------------------

            Dim Anfang() As Double = {0, 0, 0} 'Ursprung

            Dim FarbeAF As Boolean = FarbeAnpassen.Checked
            Dim Gr As Int32 = Reg.Lesen(Key, "Gr")
            Dim KA As Int32 = Reg.Lesen(Key, "KA")

            ' Read before anything is added; the later ElementB is read after the last element,
            ' and the pair is passed to AuswahlSatzErstellen and InsertMR.
            EckeNr = CAD.LetztesElement()
            ' Only the leader variant (KA 3) uses this value.
            M = Fu.MassstabSkalierungAsDouble(2)

            ' The TextHöhe index sets the size factor from 0.25 to 3 and the layer colour; indexes
            ' 4 to 7 share one layer entry and differ only in size.
            Select Case CInt(Reg.Lesen(Key, "TextHöhe"))
                Case 0 : Faktor = 0.25 : Farbe = Layer.RegLesen(11).AKFarbe
                Case 1 : Faktor = 0.35 : Farbe = Layer.RegLesen(12).AKFarbe
                Case 2 : Faktor = 0.5 : Farbe = Layer.RegLesen(13).AKFarbe
                Case 3 : Faktor = 0.7 : Farbe = Layer.RegLesen(14).AKFarbe
                Case 4 : Faktor = 1 : Farbe = Layer.RegLesen(15).AKFarbe
                Case 5 : Faktor = 1.4 : Farbe = Layer.RegLesen(15).AKFarbe
                Case 6 : Faktor = 2 : Farbe = Layer.RegLesen(15).AKFarbe
                Case 7 : Faktor = 3 : Farbe = Layer.RegLesen(15).AKFarbe
            End Select

            Layer.NummerSeiteSetzen(6, "SY", False)

            ' Punktekoordinaten berechnen
            '    'Pfeilspitze
            P(0, 0) = 0 : P(0, 1) = 0 : P(0, 2) = 0 : P(0, 3) = Faktor * 2          'Pfeilspitze, letzte Koordinate = Bulge
            P(1, 0) = P(0, 0) + Faktor * 17 : P(1, 1) = P(0, 1) + Faktor * 0 : P(1, 2) = P(0, 2)
            P(2, 0) = P(0, 0) + Faktor * 2 : P(2, 1) = P(0, 1) + Faktor * 17 : P(2, 2) = P(0, 2)
            P(3, 0) = P(0, 0) + Faktor * 2 : P(3, 1) = P(0, 1) + Faktor * 2 : P(3, 2) = P(0, 2)

            '    'Unterschnitt
            P(4, 0) = P(0, 0) + Faktor * 17 : P(4, 1) = P(0, 1) + Faktor * 2 : P(4, 2) = P(0, 2)

            ' P(5) is where the first size text starts. With Faktor 0.5, Gr 0 gives (0, 9.5), Gr 1
            ' gives (2, 2) and Gr 2 gives (9.5, -1.5).
            Select Case Gr
                Case 0 : P(5, 0) = P(0, 0) : P(5, 1) = P(0, 1) + Faktor * 19 : P(5, 2) = P(0, 2)
                Case 1 : P(5, 0) = P(3, 0) + Faktor * 2 : P(5, 1) = P(3, 1) + Faktor * 2 : P(5, 2) = P(3, 2)
                Case 2 : P(5, 0) = P(4, 0) + Faktor * 2 : P(5, 1) = P(4, 1) - Faktor * 5 : P(5, 2) = P(4, 2)
            End Select

            ' The second text sits 12 units of Faktor above the first, e.g. (0, 15.5) for Gr 0
            ' with Faktor 0.5.
            P(6, 0) = P(5, 0) : P(6, 1) = P(5, 1) + Faktor * 12 : P(6, 2) = P(5, 2)


            '    'Y
            P(8, 0) = P(0, 0) - Faktor * 20 : P(8, 1) = P(0, 1) - Faktor * 20 : P(8, 2) = P(0, 2)

            ' Only KA 1 and 2 compute the two extra points P(7) and P(9), which only those cases
            ' draw; with Faktor 0.5, KA 1 gives (-15, -10) and (-10, -15), and KA 2 gives (-10,
            ' -5) and (-5, -10).
            Select Case KA
                Case 0
                Case 1

                    P(7, 0) = P(8, 0) - Faktor * 10 : P(7, 1) = P(8, 1) : P(7, 2) = P(8, 2)
                    P(9, 0) = P(8, 0) : P(9, 1) = P(8, 1) - Faktor * 10 : P(9, 2) = P(8, 2)
                Case 2
                    P(7, 0) = P(8, 0) : P(7, 1) = P(8, 1) + Faktor * 10 : P(7, 2) = P(8, 2)
                    P(9, 0) = P(8, 0) + Faktor * 10 : P(9, 1) = P(8, 1) : P(9, 2) = P(8, 2)
                Case 3
            End Select

            P(10, 0) = P(8, 0) : P(10, 1) = P(8, 1) : P(10, 2) = P(8, 2)
            ' P(11) lies 5 units of Faktor diagonally from P(10); the line P(11) to P(0) and the
            ' short polyline P(10) to P(11) form the leader in KA 0 to 2.
            P(11, 0) = P(10, 0) + Faktor * 5 : P(11, 1) = P(10, 1) + Faktor * 5 : P(11, 2) = P(10, 2)

                ' Used as the base point for CAD.Move in KA 0 to 2.
                Anfang(0) = P(8, 0) : Anfang(1) = P(8, 1)

                'Farbe Pfeil
                U(0) = P(0, 0) : U(0) = P(0, 1)

                ' A-Sstelle
                Try
                    ' Same ordering as in Bild_Paint, so preview and drawing place the larger size
                    ' as GrE; the two copies must be changed together.
                    Select Case CSng(L2.Text) 'größe Betrag zuerst
                        Case CSng(L3.Text)
                            GrE = ""
                            GrA = L2.Text
                        Case Is > CSng(L3.Text)
                            GrE = L2.Text
                            GrA = L3.Text
                        Case Is < CSng(L3.Text)
                            GrE = L3.Text
                            GrA = L2.Text
                    End Select
                Catch ex As Exception
                    GrE = L3.Text
                    GrA = L2.Text
                End Try

                ' Größen schreiben
                AE = CAD.AddText(P, 5, GrA, Faktor * 10, "LU")

                ' GetBoundingBox fills UsK and UsE through its arguments with the lower-left and
                ' upper-right corners; their X difference is the text width.
                AE.GetBoundingBox(UsK, UsE)                               'Größe der Ecken
                WDim = CDbl(UsE(0) - UsK(0))                          'Breite des Textes (Differenz X-Werte)

                ' The resets before the second GetBoundingBox call let it fill fresh values; WDim
                ' then holds the wider of the two texts.
                If L3.Text.Length > 0 Then
                    AE = CAD.AddText(P, 6, GrE, Faktor * 10, "LU")

                    UsK = Nothing : UsE = Nothing
                    AE.GetBoundingBox(UsK, UsE)                               'Größe der Ecken
                    WDim = Math.Max(WDim, CDbl(UsE(0) - UsK(0)))                    'Breite des Textes (Differenz X-Werte)
                End If

                ' The line P(0) to P(1) is lengthened to fit the widest text. With Faktor 0.5 and
                ' WDim 12, Gr 0 gives P(1, 0) = 12, and Gr 1 (threshold 6.5) gives 2 + 12 = 14; Gr
                ' 2 is never lengthened.
                Select Case Gr
                    Case 0
                        If Faktor * 17 < WDim Then P(1, 0) = P(0, 0) + WDim
                    Case 1
                        If Faktor * 13 < WDim Then P(1, 0) = P(0, 0) + Faktor * 4 + WDim
                End Select

                ' Drawn in every variant: the line from P(0) to P(1) and the polyline through
                ' P(2), P(3) and P(4).
                CAD.AddLine(P, 0, 1, 0, 0)                                      'Linie Pfeilspitze
                CAD.AddLwPolyline(P, 2, 4, False)                               'Linie Unterschnitt
                If Reg.Lesen(Key, "ru") Then CAD.AddCircle(P, 0)                  'Kreis Unterschnitt-Ecke

                ' KA 1 and 2 add the three-point polyline P(7), P(8), P(9) before the shared
                ' leader steps; KA 0 skips it.
                Select Case KA
                    Case 0
                        CAD.AddLine(P, 11, 0, 0, 0)                             'Masskette als Linie
                        AE = CAD.AddLwPolyline(P, 10, 11, False)                 'Masskette als Polylinie
                        AE.SetWidth(0, 0, 3 * Faktor)
                        ElementB = CAD.LetztesElement()                         'Nummer des elzen Elementes = Masspfeil(l)
                        ' The range from EckeNr to ElementB is moved, optionally recoloured and
                        ' then passed with GruppenName to InsertMR.
                        AE = CAD.AuswahlSatzErstellen(EckeNr, ElementB)

                        CAD.Move(AE, Anfang, U)
                        If FarbeAF Then CAD.FarbeÄndern(AE, Nothing, Farbe)
                        CAD.InsertMR(EckeNr, ElementB, GruppenName, -1, "", "", False, 1) 'Elemente in Gruppe einfügen
                    Case 1
                        CAD.AddLwPolyline(P, 7, 9, False)                   'Y-Buchstabe als Polylinie mit 0-Linien
                        CAD.AddLine(P, 11, 0, 0, 0)                             'Masskette als Linie
                        AE = CAD.AddLwPolyline(P, 10, 11, False)                 'Masskette als Polylinie
                        AE.SetWidth(0, 0, 3 * Faktor)
                        ElementB = CAD.LetztesElement()                         'Nummer des elzen Elementes = Masspfeil(l)
                        AE = CAD.AuswahlSatzErstellen(EckeNr, ElementB)

                        CAD.Move(AE, Anfang, U)
                        If FarbeAF Then CAD.FarbeÄndern(AE, Nothing, Farbe)
                        CAD.InsertMR(EckeNr, ElementB, GruppenName, -1, "", "", False, 1) 'Elemente in Gruppe einfügen
                    Case 2
                        CAD.AddLwPolyline(P, 7, 9, False)                   'Y-Buchstabe als Polylinie mit 0-Linien
                        CAD.AddLine(P, 11, 0, 0, 0)                             'Masskette als Linie
                        AE = CAD.AddLwPolyline(P, 10, 11, False)                 'Masskette als Polylinie
                        AE.SetWidth(0, 0, 3 * Faktor)
                        ElementB = CAD.LetztesElement()                         'Nummer des elzen Elementes = Masspfeil(l)
                        AE = CAD.AuswahlSatzErstellen(EckeNr, ElementB)

                        CAD.Move(AE, Anfang, U)
                        If FarbeAF Then CAD.FarbeÄndern(AE, Nothing, Farbe)
                        CAD.InsertMR(EckeNr, ElementB, GruppenName, -1, "", "", False, 1) 'Elemente in Gruppe einfügen
                    Case 3
                        ' KA 3 adds no leader geometry of its own; it stores the drawn elements as
                        ' a block under the unique TempGruppe name and inserts it with
                        ' addMLeaderBlock.
                        ElementB = CAD.LetztesElement()                   'Nummer des elzen Elementes = Masspfeil(l)
                        AE = CAD.AuswahlSatzErstellen(EckeNr, ElementB)
                        If FarbeAF Then CAD.FarbeÄndern(AE, Nothing, Farbe)

                        AE = CAD.AddWBlock(AE, "", TempGruppe, Nothing)                     'als WBlock speichern

                        CAD.addPmMleaderStandardStyle("KANTEN", 1)
                        ' When colour matching is off, -1 is passed in place of the layer colour.
                        If FarbeAnpassen.Checked Then
                            AE = CAD.addMLeaderBlock(TempGruppe, Faktor * 10, -1, M, Farbe, False, -1)
                        Else
                            AE = CAD.addMLeaderBlock(TempGruppe, Faktor * 10, -1, M, -1, False, -1)
                        End If

                End Select

            ' Verfahrensspezifischer Teil Ende
            '======================================================

            CAD.StatusAnzeige("", False)
            ' Restores, in order, the parameters, the coordinate setting and the undo bracket
            ' saved at the start, then shows the dialog again.
            CAD.AltParameterSetzen()
            CAD.BksSetzen()
            CAD.ZurückEnde()
            Fu.FensterEinAus(Me, True)
        End If

    End Sub

#Region "Vordergrund"
    ''' <summary>
    ''' Mouse movement over the preview, the size list, the split panels or the menu passes the form
    ''' to Fu.FormVordergrund.
    ''' </summary>
    Private Sub FormVordergrund(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextHöhe.MouseMove, Bild.MouseMove,
       SC1.Panel1.MouseMove, SC1.Panel2.MouseMove, mnuTS.MouseMove, mnuTsAus.MouseMove

        Fu.FormVordergrund(Me)

    End Sub

#End Region

End Class
