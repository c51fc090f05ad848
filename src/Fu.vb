Option Strict Off
Option Explicit On

Imports System.IO
Imports System.Globalization

''' <summary>
''' Allgemeine Funktionen der Dialoge: Fenster, Bilder, Hilfe, Zahlen und Texte.
''' Fu.StarteBefehl steht in Fu.StarteBefehl.vb.
''' </summary>
Partial Module Fu

    Public Const Wahr As Boolean = True
    Public Const Falsch As Boolean = False
    ''' <summary>Arten der Meldungen: INFO eingerückt in Listen, NACHRICHT auf neuer Zeile.</summary>
    Public Const INFO As Single = 1
    Public Const NACHRICHT As Single = 2

    ''' <summary>Programmart (Definitionen.Programm.ProgArtWahl) der Normteile.</summary>
    Public Enum ProgArt As Short
        Grundeinstellung = 0
        Pneumatik = 3
        B0 = 4
    End Enum

    ''' <summary>Programmart (ProgArtWahl) der Senkungen: Fenster ist die volle Ausstattung.</summary>
    Public Enum eProgArt As Short
        Fenster = 0
        normal = 3
        Pauschal = 4
    End Enum

    '-----------------------------
    ' Fenster
    '-----------------------------

    ''' <summary>
    ''' Stellt Lage und Größe eines Dialoges aus seinem Registry-Abschnitt her: L, T, Wmin/Hmin
    ''' (kompakt) oder Wmax/Hmax (erweitert, TsErw) in den Maßen des Designers; jeder Splitter behält
    ''' seine Lage, SC2 bis SC5 nehmen die Werte gleichen Namens. Art ist die FormBorderStyle des
    ''' Dialoges; TsFix hält ihn im Vordergrund.
    ''' </summary>
    Public Sub FensterAnpassen(ByVal F As Form, ByVal Key As String, ByVal Art As Short, ByVal StartCode As String,
                               Optional ByVal SC2 As SplitContainer = Nothing, Optional ByVal SC3 As SplitContainer = Nothing,
                               Optional ByVal SC4 As SplitContainer = Nothing, Optional ByVal SC5 As SplitContainer = Nothing)
        Dim W, H As Integer
        DesignerMaße(F)
        ' Die Splitter behalten ihre Lage aus dem Designer (oder vom letzten Aufruf) und werden nach der
        ' Fenstergröße wieder gesetzt; ein Splitter mit fester Panel2 rückte im schmaleren Fenster sonst
        ' an den Rand. Solange das Fenster verborgen ist, rechnet Mono dessen Lage mit der Breite 0 für
        ' Panel2, daher gilt dort die Größe der Panel2 selbst (Bounds). Aus demselben Grund legt Mono
        ' die Panel1 eines solchen Splitters verborgen über dessen ganze Breite: ein Splitter darin
        ' (Stapelverarbeitung SC3, SC4) bekam seine Lage in dieser Breite, behielt beim Zeigen seine
        ' Panel2, und der Editor wurde 75 Punkte schmal. Bis alle Lagen gesetzt sind, ist daher keine
        ' Panel2 fest.
        Dim Splitter As List(Of SplitContainer) = ElementListe(Of SplitContainer)(F)
        Dim Abstände As New List(Of Integer)
        Dim Panel2Breiten As New List(Of Integer)
        For Each SC As SplitContainer In Splitter
            Panel2Breiten.Add(SC.Panel2.Bounds.Width)
            If SC.FixedPanel <> FixedPanel.Panel2 Then
                Abstände.Add(SC.SplitterDistance)
            ElseIf SC.Orientation = Orientation.Vertical Then
                Abstände.Add(SC.Width - SC.SplitterWidth - SC.Panel2.Bounds.Width)
            Else
                Abstände.Add(SC.Height - SC.SplitterWidth - SC.Panel2.Bounds.Height)
            End If
        Next
        Dim FestePanel2 As List(Of SplitContainer) = Splitter.FindAll(Function(SC) SC.FixedPanel = FixedPanel.Panel2)
        For Each SC As SplitContainer In FestePanel2
            SC.FixedPanel = FixedPanel.None
        Next
        F.FormBorderStyle = CType(Art, FormBorderStyle)
        F.StartPosition = FormStartPosition.Manual
        F.Left = CInt(RegWert(Key, "L", 0))
        F.Top = CInt(RegWert(Key, "T", 0))
        Dim Erweitert As Boolean = CBool(RegWert(Key, "TsErw", False))
        If Erweitert Then
            W = CInt(RegWert(Key, "Wmax", F.Width))
            H = CInt(RegWert(Key, "Hmax", F.Height))
        Else
            W = CInt(RegWert(Key, "Wmin", F.Width))
            H = CInt(RegWert(Key, "Hmin", F.Height))
        End If
        ' Windows macht ein Fenster höchstens 12 Punkte größer als den Bildschirm, Mono nicht: die erweiterte
        ' Stapelverarbeitung (Wmax 1500) lag auf 1280 Punkten mit Schließen hinter dem Rand.
        Dim Bildschirm As Rectangle = Screen.FromControl(F).Bounds
        W = Math.Min(W, Bildschirm.Width + 12)
        H = Math.Min(H, Bildschirm.Height + 12)
        If W > 0 Then F.Width = W
        If H > 0 Then F.Height = H
        F.TopMost = CBool(RegWert(Key, "TsFix", False))
        For i As Integer = 0 To Splitter.Count - 1
            Dim SC As SplitContainer = Splitter(i)
            Dim d As Integer = Abstände(i)
            Dim Platz As Integer = If(SC.Orientation = Orientation.Vertical, SC.Width, SC.Height)
            If Array.IndexOf(New SplitContainer() {SC2, SC3, SC4, SC5}, SC) >= 0 Then
                d = CInt(RegWert(Key, SC.Name, d))
            ElseIf FestePanel2.Contains(SC) AndAlso SC.Orientation = Orientation.Vertical AndAlso Erweitert Then
                ' Im erweiterten Fenster behält die feste Panel2 wenigstens ihre Breite von vorher, soweit
                ' die Panel1 so breit bleibt wie im kompakten Fenster: in der Projektverwaltung, deren Wmax
                ' schmaler ist als der Designer, stand sie sonst als Streifen von 51 Punkten da.
                d = Math.Max(Math.Min(d, Platz - SC.SplitterWidth - Panel2Breiten(i)), Math.Min(d, Platz - W + CInt(RegWert(Key, "Wmin", W)) - SC.SplitterWidth - 1))
            ElseIf FestePanel2.Contains(SC) AndAlso d + SC.SplitterWidth + SC.Panel2MinSize > Platz Then
                ' Im kompakten Fenster liegt die Panel2 hinter dem Rand; mit ihrer Mindestbreite drückte
                ' sie die Panel1 zusammen und stand selbst als Streifen da (Design: "Ver-bin-dlic-he").
                ' Schmaler als ihre Mindestbreite ist sie nicht zu lesen und liegt ganz hinter dem Rand
                ' (Design: der schmalere Rahmen unter Mono ließ 8 Punkte davon stehen). Einen Punkt breit
                ' bleibt sie: einem Element der Breite 0 gibt Mono beim Zeigen die Breite seines X-Fensters
                ' von vorher zurück (Projektverwaltung: die Panel2 stand 178 breit da, die links und rechts
                ' verankerten Elemente darin mit der Breite 0).
                SC.Panel2MinSize = 0
                d = Platz - SC.SplitterWidth - 1
            End If
            Try
                If d > 0 AndAlso d <> SC.SplitterDistance Then SC.SplitterDistance = d
            Catch ex As Exception
                ' Ein gespeicherter Wert außerhalb des Platzes bleibt unbeachtet.
            End Try
        Next
        For Each SC As SplitContainer In FestePanel2
            SC.FixedPanel = FixedPanel.Panel2
        Next
        ' Ein Fenster außerhalb aller Bildschirme kommt auf den Hauptbildschirm zurück.
        Dim sichtbar As Boolean = False
        For Each S As Screen In Screen.AllScreens
            If S.WorkingArea.IntersectsWith(F.Bounds) Then sichtbar = True
        Next
        If Not sichtbar Then F.Location = Screen.PrimaryScreen.WorkingArea.Location
        F.Visible = True
    End Sub

    ''' <summary>
    ''' Gibt dem Dialog die Maße seines Designers zurück, in denen auch die Größen aus der Registry und
    ''' aus dem Code gelten: Mono misst die Schrift der Dialoge (Microsoft Sans Serif 8,25) mit 7 x 14
    ''' statt 6 x 13 Punkten und vergrößert sie beim Laden um diesen Faktor, die SplitterDistance aber
    ''' nicht. Die Vergrößerung wird einmal zurückgenommen. Dazu zeigt er Labels, Knöpfe, Options- und
    ''' Kontrollkästchen, Zahlenfelder, Listen, Tabellen, Werkzeugleisten und verankerte Elemente so, wie
    ''' Windows es tut: die Zahlenfelder übernehmen jede getippte Zahl, eine Tabelle ohne MultiSelect hält
    ''' eine Zeile gewählt, und nach einem modalen Dialog hat das Feld wieder den Fokus, das ihn vorher hatte.
    ''' </summary>
    Public Sub DesignerMaße(ByVal F As Form)
        RemoveHandler F.EnabledChanged, AddressOf FokusZurückgeben
        AddHandler F.EnabledChanged, AddressOf FokusZurückgeben
        ' Beim Zurücknehmen (Scale) legt Mono die Behälter sofort neu an (ein TabControl gibt seinen Seiten
        ' die neue Größe, bevor deren Elemente an der Reihe sind): verankerte Elemente schrumpften erst mit
        ' der Seite und dann noch einmal (Elemente reduzieren: Zahlenfeld über dem Text). Ein Zahlenfeld in
        ' einem SplitContainer hat Mono beim Laden nur versetzt, nicht vergrößert (als ContainerControl nimmt
        ' es den Faktor seines Behälters, und der hat keinen): es behält seine Größe.
        Dim Alle As List(Of Control) = ElementListe(Of Control)(F)
        Dim Größen As Dictionary(Of Control, Size) = Alle.Where(Function(C) TypeOf C Is UpDownBase AndAlso Behälter(C) IsNot F).ToDictionary(Function(C) C, Function(C) C.Size)
        Alle.ForEach(Sub(C) C.SuspendLayout())
        If F.AutoScaleMode = AutoScaleMode.Font AndAlso Not F.AutoScaleDimensions.IsEmpty AndAlso F.AutoScaleDimensions <> New SizeF(6, 13) Then
            F.Scale(New SizeF(6 / F.AutoScaleDimensions.Width, 13 / F.AutoScaleDimensions.Height))
            F.AutoScaleMode = AutoScaleMode.None
        End If
        For Each G As KeyValuePair(Of Control, Size) In Größen
            G.Key.Size = G.Value
        Next
        Alle.ForEach(Sub(C) C.ResumeLayout())
        ' Mono zeichnet den Text eines Labels nicht, das innen niedriger ist als eine Zeile seiner Schrift
        ' (DejaVu braucht 14 Punkte, wo Windows' Schrift mit 13 auskommt): in Pos blieben die Zeilen von
        ' Pos.-Nr. bis Material leer. Solche Labels werden so hoch wie eine Zeile.
        For Each L As Label In Alle.OfType(Of Label)()
            Dim Fehlt As Integer = TextRenderer.MeasureText("X", L.Font).Height - L.ClientSize.Height + L.Padding.Vertical
            If L.Text <> "" AndAlso Fehlt > 0 Then L.Height += Fehlt
        Next
        ' Ebenso bei einem Knopf, der innerhalb seines Randes von 4 Punkten niedriger ist als eine Zeile: in
        ' Ansicht blieb "Weitere Ansicht ableiten" leer, in Federn "?", in der Stückliste "Gewicht summieren".
        For Each B As Button In Alle.OfType(Of Button)()
            Dim Fehlt As Integer = TextRenderer.MeasureText("X", B.Font).Height + 8 - B.Height
            If B.Text <> "" AndAlso Fehlt > 0 Then B.Height += Fehlt
        Next
        ' Mono misst Labels und Knöpfe mit AutoSize in seiner breiteren Schrift (DejaVu statt MS Sans Serif),
        ' sie reichten über den Anfang des nächsten Elements ihrer Zeile (Wälzlager: "ohne" über dem Kreis
        ' von Z). Sie enden, wo der Designer das nächste hinsetzt.
        For Each C As Control In Alle.Where(Function(x) x.AutoSize AndAlso x.Dock = DockStyle.None AndAlso (TypeOf x Is Label OrElse TypeOf x Is ButtonBase))
            Dim Rechts As List(Of Control) = C.Parent.Controls.Cast(Of Control)().Where(Function(N) N.Left > C.Left AndAlso N.Top < C.Bottom AndAlso N.Bottom > C.Top).ToList()
            If Rechts.Count > 0 Then C.MaximumSize = New Size(Rechts.Min(Function(N) N.Left) - C.Left, 0)
        Next
        ' Mono schreibt den Text eines Kontrollkästchens oder Optionsfelds immer mittig in den Raum
        ' innerhalb seines Padding, Windows oben, wenn TextAlign es sagt (RAL-Farben: "Such Filter ein"
        ' lag unter dem Filterfeld). Der Raum endet unter dem Text.
        For Each B As ButtonBase In Alle.OfType(Of ButtonBase)().Where(Function(x) (TypeOf x Is CheckBox OrElse TypeOf x Is RadioButton) AndAlso x.Text <> "" AndAlso x.TextAlign <= ContentAlignment.TopRight)
            Dim Höhe As Integer = TextRenderer.MeasureText(B.Text, B.Font, New Size(B.ClientSize.Width - B.Padding.Horizontal - Kästchen, 0), TextFormatFlags.WordBreak).Height
            B.Padding = New Padding(B.Padding.Left, B.Padding.Top, B.Padding.Right, Math.Max(B.Padding.Bottom, B.ClientSize.Height - B.Padding.Top - Höhe))
        Next
        ' DejaVu Sans ist um 7 zu 6 breiter als die Schrift des Designers: ein Text, der unter Windows vor
        ' dem Feld endet, das vor ihm liegt (bei AutoSize vor dem nächsten Element), lief darunter oder
        ' wurde abgeschnitten (Elemente reduzieren: "Linien entfernen, die kürzer sind als:"). Er wird
        ' kleiner geschrieben, bis er dort endet; was auch unter Windows verdeckt ist, bleibt (GewindeEcht3D).
        For Each C As Control In Alle.Where(Function(x) x.Text <> "" AndAlso (TypeOf x Is Label OrElse TypeOf x Is CheckBox OrElse TypeOf x Is RadioButton))
            Dim Anfang As Integer = C.Left + C.Padding.Left + If(TypeOf C Is Label, 0, Kästchen)
            Dim Vorn As List(Of Control) = C.Parent.Controls.Cast(Of Control)().Where(Function(N) N.Left > Anfang AndAlso (C.AutoSize OrElse C.Parent.Controls.IndexOf(N) < C.Parent.Controls.IndexOf(C)) AndAlso N.Top < C.Bottom - C.Padding.Bottom AndAlso N.Bottom > C.Top + C.Padding.Top).ToList()
            If Vorn.Count = 0 Then Continue For
            Dim Frei As Integer = Math.Min(Vorn.Min(Function(N) N.Left), If(C.AutoSize, Integer.MaxValue, C.Right - C.Padding.Right)) - Anfang
            SchriftWieImDesigner(C, Function() TextRenderer.MeasureText(C.Text, C.Font, Size.Empty, TextFormatFlags.NoPadding).Width, Frei)
        Next
        ' Ebenso brach der Text eines Options- oder Kontrollkästchens, dem der Designer gerade Platz gab, an
        ' einem Leerzeichen in eine zweite Zeile um, die nicht zu sehen war (Fase: aus "A =" wurde "A").
        For Each C As Control In Alle.Where(Function(x) (TypeOf x Is CheckBox OrElse TypeOf x Is RadioButton) AndAlso Not x.AutoSize AndAlso x.Height < 2 * x.Font.Height)
            SchriftWieImDesigner(C, Function() TextRenderer.MeasureText(C.Text, C.Font).Width, C.ClientSize.Width - C.Padding.Horizontal - 16)
        Next
        ' Mono rechnet den Abstand eines links und rechts verankerten Elements zum rechten Rand neu, wenn
        ' sein Behälter sichtbar wird, auch während es im zu schmalen Behälter auf die Breite 0 gedrückt
        ' ist (Panel2 des kompakten Fensters): im erweiterten Fenster lief es dann über den Rand hinaus
        ' (Rändeln d1, d2). Der Abstand aus dem Designer gilt weiter.
        For Each C As Control In Alle.Where(Function(x) (x.Anchor And (AnchorStyles.Left Or AnchorStyles.Right)) = (AnchorStyles.Left Or AnchorStyles.Right) AndAlso x.Dock = DockStyle.None)
            Dim Abstand As Object = Nothing
            If RechterAbstand.TryGetValue(C, Abstand) Then Continue For
            RechterAbstand.Add(C, C.Parent.DisplayRectangle.Right - C.Right)
            RemoveHandler C.Parent.Layout, AddressOf BreiteNachAnker
            AddHandler C.Parent.Layout, AddressOf BreiteNachAnker
        Next
        ' Mono dockt das Textfeld eines NumericUpDown vor dessen Pfeilen an, so dass diese die rechten
        ' Ziffern verdecken (aus 20 wurde "2"); nach vorn gebracht, füllt es nur den Platz daneben.
        ' Schreibt Mono den Wert ins Feld, setzt es ChangingText und nimmt es erst mit der nächsten
        ' Textänderung zurück, Windows gleich danach. Stand der Text schon so da, hielt Mono die nächste
        ' getippte Änderung für seine eigene und übernahm sie nie (eine Ziffer über der Auswahl ging
        ' verloren); jede Taste im Feld nimmt ChangingText daher zurück.
        For Each N As NumericUpDown In Alle.OfType(Of NumericUpDown)()
            Dim Feld As TextBox = N.Controls.OfType(Of TextBox)().First()
            Feld.BringToFront()
            RemoveHandler Feld.KeyDown, AddressOf TasteImZahlenfeld
            AddHandler Feld.KeyDown, AddressOf TasteImZahlenfeld
        Next
        ' Windows öffnet die Liste einer ComboBox mindestens so breit wie das Feld, Mono genau so breit
        ' wie DropDownWidth (Zahnrad 25, Ansicht 1): die Einträge waren abgeschnitten.
        For Each C As ComboBox In Alle.OfType(Of ComboBox)()
            If C.DropDownWidth < C.Width Then C.DropDownWidth = C.Width
        Next
        ' Windows schreibt die Zeilen einer ListBox (DrawMode Normal) so hoch wie ihre Schrift, Mono so hoch
        ' wie ItemHeight: in den Infolisten (Stapelverarbeitung, Elemente reduzieren: 11 Punkte für 13)
        ' überlagerten sich die Zeilen. Zeilen niedriger als eine Zeile der Schrift werden so hoch wie sie,
        ' gemessen wie bei den Labels (mit Font.Height fehlten die Unterlängen: "gelöscht").
        For Each L As ListBox In Alle.OfType(Of ListBox)().Where(Function(x) x.DrawMode = DrawMode.Normal)
            Dim Zeile As Integer = TextRenderer.MeasureText("X", L.Font).Height
            If L.ItemHeight < Zeile Then L.ItemHeight = Zeile
        Next
        ' Mono lässt den Text einer Tabellenzeile weg, die niedriger ist als ihre Schrift samt Rand,
        ' Windows zeigt ihn: die Rahmenlisten (Zeilen 15 Punkte hoch) blieben leer. Solche Zeilen
        ' werden so hoch wie nötig; Trennzeilen (auf ihre Mindesthöhe gesetzt) bleiben.
        For Each G As DataGridView In Alle.OfType(Of DataGridView)()
            For Each R As DataGridViewRow In G.Rows
                ZeileHochGenug(R)
            Next
            RemoveHandler G.RowsAdded, AddressOf ZeilenHinzugefügt
            AddHandler G.RowsAdded, AddressOf ZeilenHinzugefügt
            RemoveHandler G.RowHeightChanged, AddressOf ZeilenhöheGeändert
            AddHandler G.RowHeightChanged, AddressOf ZeilenhöheGeändert
            RemoveHandler G.SelectionChanged, AddressOf NurEineZeileGewählt
            AddHandler G.SelectionChanged, AddressOf NurEineZeileGewählt
            NurEineZeileGewählt(G, EventArgs.Empty)
        Next
        ' Mono legt die rechts ausgerichteten Knöpfe einer Werkzeugleiste an ihren Rand, auch wenn dort
        ' der Überlaufpfeil steht: in der Layerverwaltung lag Schließen unter dem Pfeil, und ein Klick
        ' auf den Pfeil schloss das Fenster. Die Leiste hält den Platz des Pfeils frei, solange er steht.
        For Each T As ToolStrip In Alle.OfType(Of ToolStrip)()
            RemoveHandler T.LayoutCompleted, AddressOf ÜberlaufpfeilFreihalten
            AddHandler T.LayoutCompleted, AddressOf ÜberlaufpfeilFreihalten
            ÜberlaufpfeilFreihalten(T, EventArgs.Empty)
        Next
    End Sub

    ''' <summary>Das Kästchen (13 Punkte) eines Kontrollkästchens oder Optionsfelds und sein Abstand zum Text unter Mono.</summary>
    Private Const Kästchen As Integer = 17

    ''' <summary>
    ''' Schreibt den Text von C kleiner, bis seine Breite (in DejaVu Sans gemessen) in Frei passt, wenn er
    ''' in der Schrift des Designers (6/7 davon) dort passt; sonst bleibt er, wie er ist.
    ''' </summary>
    Private Sub SchriftWieImDesigner(ByVal C As Control, ByVal Breite As Func(Of Integer), ByVal Frei As Integer)
        If Breite() * 6 / 7 > Frei Then Exit Sub
        Do While Breite() > Frei
            C.Font = New Font(C.Font.FontFamily, C.Font.Size - 0.25F, C.Font.Style, C.Font.Unit)
        Loop
    End Sub

    Private Sub TasteImZahlenfeld(ByVal sender As Object, ByVal e As KeyEventArgs)
        GetType(UpDownBase).GetProperty("ChangingText", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).SetValue(CType(sender, Control).Parent, False)
    End Sub

    ''' <summary>Die Abstände der links und rechts verankerten Elemente zum rechten Rand im Designer.</summary>
    Private RechterAbstand As New Runtime.CompilerServices.ConditionalWeakTable(Of Control, Object)

    Private Sub BreiteNachAnker(ByVal sender As Object, ByVal e As LayoutEventArgs)
        Dim B As Control = CType(sender, Control)
        For Each C As Control In B.Controls
            Dim Abstand As Object = Nothing
            If Not RechterAbstand.TryGetValue(C, Abstand) Then Continue For
            Dim Breite As Integer = Math.Max(0, B.DisplayRectangle.Right - CInt(Abstand) - C.Left)
            If C.Width <> Breite Then C.Width = Breite
        Next
    End Sub

    ''' <summary>Das nächste ContainerControl über C (der Dialog, ein SplitContainer, ...).</summary>
    Private Function Behälter(ByVal C As Control) As Control
        Dim B As Control = C.Parent
        Do Until TypeOf B Is ContainerControl
            B = B.Parent
        Loop
        Return B
    End Function

    Private Sub ÜberlaufpfeilFreihalten(ByVal sender As Object, ByVal e As EventArgs)
        Dim T As ToolStrip = CType(sender, ToolStrip)
        Dim Pfeil As Integer = T.OverflowButton.Width
        If Not T.Items.Cast(Of ToolStripItem)().Any(Function(K) K.Alignment = ToolStripItemAlignment.Right) Then Exit Sub
        If T.OverflowButton.Visible AndAlso T.Padding.Right < Pfeil Then
            T.Padding = New Padding(T.Padding.Left, T.Padding.Top, T.Padding.Right + Pfeil, T.Padding.Bottom)
        ElseIf Not T.OverflowButton.Visible AndAlso T.Padding.Right >= Pfeil Then
            T.Padding = New Padding(T.Padding.Left, T.Padding.Top, T.Padding.Right - Pfeil, T.Padding.Bottom)
        End If
    End Sub

    Private Sub ZeileHochGenug(ByVal R As DataGridViewRow)
        Dim Nötig As Integer = R.DataGridView.Font.Height + 5
        If R.Height > R.MinimumHeight AndAlso R.Height < Nötig Then R.Height = Nötig
    End Sub

    Private Sub ZeilenHinzugefügt(ByVal sender As Object, ByVal e As DataGridViewRowsAddedEventArgs)
        For i As Integer = e.RowIndex To e.RowIndex + e.RowCount - 1
            ZeileHochGenug(CType(sender, DataGridView).Rows(i))
        Next
    End Sub

    Private Sub ZeilenhöheGeändert(ByVal sender As Object, ByVal e As DataGridViewRowEventArgs)
        ZeileHochGenug(e.Row)
    End Sub

    ' Windows hält in einer Tabelle ohne MultiSelect nur die zuletzt gewählte Zeile gewählt, Mono
    ' auch die vorigen (zwei Zeilen markiert): Rows(i).Selected = True auf eine noch gewählte Zeile
    ' blieb ohne SelectionChanged, und SelectedRows(0), bei Mono die zuletzt gewählte Zeile, gab die
    ' alte Größe. Nach jeder Wahl bleibt SelectedRows(0) allein gewählt.
    Private Sub NurEineZeileGewählt(ByVal sender As Object, ByVal e As EventArgs)
        Dim G As DataGridView = CType(sender, DataGridView)
        If G.MultiSelect Then Exit Sub
        For Each R As DataGridViewRow In G.SelectedRows.Cast(Of DataGridViewRow)().Skip(1).ToList
            R.Selected = False
        Next
    End Sub

    ' Windows gibt nach einem modalen Dialog (Datei öffnen, Speichern unter, Meldung) dem Feld, das
    ' vorher den Fokus hatte, diesen zurück. Mono sperrt die Fenster während des Dialoges und gibt den
    ' Fokus erst mit der Aktivierung durch einen Fenstermanager zurück, die ohne ihn ausbleibt; ein Klick
    ' in das Feld gab ihn auch nicht, da es das aktive Element seines Containers blieb (das Textfeld des
    ' Editors nahm keine Taste an). Hat beim Freigeben kein Fenster den Fokus, bekommt das Feld ihn zurück.
    Private ReadOnly FokusVorDerSperre As New Runtime.CompilerServices.ConditionalWeakTable(Of Form, Control)

    Private Sub FokusZurückgeben(ByVal sender As Object, ByVal e As EventArgs)
        Dim F As Form = CType(sender, Form)
        Dim C As Control = Nothing
        If Not F.Enabled Then
            C = ElementListe(Of Control)(F).FirstOrDefault(Function(x) x.Focused)
            If C IsNot Nothing Then FokusVorDerSperre.Remove(F) : FokusVorDerSperre.Add(F, C)
        ElseIf FokusVorDerSperre.TryGetValue(F, C) AndAlso Not Application.OpenForms.Cast(Of Form)().Any(Function(x) x.ContainsFocus) Then
            ' Mono gibt das Fenster frei, bevor es den Dialog schließt; der Fokus folgt danach.
            F.BeginInvoke(New MethodInvoker(Sub() C.Focus()))
        End If
    End Sub

    ''' <summary>
    ''' Blendet den Dialog aus (False), während in der Zeichnung gearbeitet wird, und holt ihn
    ''' danach wieder nach vorn (True).
    ''' </summary>
    Public Sub FensterEinAus(ByVal F As Form, ByVal Ein As Boolean)
        If Ein Then
            F.Enabled = True
            F.Visible = True
            If F.WindowState = FormWindowState.Minimized Then F.WindowState = FormWindowState.Normal
            F.Activate()
        Else
            ' Windows nimmt dem gesperrten Dialog sofort den Fokus und übernimmt dabei eine getippte Zahl
            ' (ValueChanged schreibt sie in die Registry, bevor der Befehl sie liest); Mono tut das erst
            ' später. Das Lesen von Value übernimmt sie hier.
            For Each N As NumericUpDown In ElementListe(Of NumericUpDown)(F)
                Dim Übernommen As Decimal = N.Value
            Next
            F.Enabled = False
            ' Ein modaler Dialog würde beim Ausblenden geschlossen, er bleibt nur gesperrt.
            If Not F.Modal Then F.Visible = False
        End If
        Application.DoEvents()
    End Sub

    ''' <summary>Speichert die Lage (L, T) des Dialoges unter seinem Key.</summary>
    Public Sub FormMove(ByVal F As Form)
        If F.WindowState <> FormWindowState.Normal Then Exit Sub
        Dim Key As String = FormKey(F)
        If Key = "" Then Exit Sub
        Reg.Schreiben(Key, "L", F.Left)
        Reg.Schreiben(Key, "T", F.Top)
    End Sub

    ''' <summary>Holt den Dialog nach vorn, sobald die Maus über ihn fährt.</summary>
    Public Sub FormVordergrund(ByVal F As Form)
        If F.Enabled And F.Visible And Form.ActiveForm IsNot F Then F.Activate()
    End Sub

    ''' <summary>
    ''' Speichert Größe und Splitter nach einem Resize oder SplitterMoved: erweitert (TsErw) als
    ''' Wmax/Hmax, sonst als Wmin/Hmin mit gleichem Abstand zu Wmax; die SplitContainer des
    ''' Dialoges unter ihrem Namen.
    ''' </summary>
    Public Sub resizeUndSplitterSichern(ByVal F As Form, ByVal Key As String)
        If F.WindowState <> FormWindowState.Normal Then Exit Sub
        If CBool(RegWert(Key, "TsErw", False)) Then
            Reg.Schreiben(Key, "Wmax", F.Width)
            Reg.Schreiben(Key, "Hmax", F.Height)
        Else
            Dim i As Integer = CInt(RegWert(Key, "Wmax", F.Width)) - CInt(RegWert(Key, "Wmin", F.Width))
            Reg.Schreiben(Key, "Wmin", F.Width)
            Reg.Schreiben(Key, "Wmax", F.Width + i)
            Reg.Schreiben(Key, "Hmin", F.Height)
        End If
        For Each SC As SplitContainer In ElementListe(Of SplitContainer)(F)
            Reg.Schreiben(Key, SC.Name, SC.SplitterDistance)
        Next
    End Sub

    Private Function ElementListe(Of T As Control)(ByVal C As Control) As List(Of T)
        Dim l As New List(Of T)
        For Each u As Control In C.Controls
            If TypeOf u Is T Then l.Add(CType(u, T))
            l.AddRange(ElementListe(Of T)(u))
        Next
        Return l
    End Function

    Private Function FormKey(ByVal F As Form) As String
        Dim fi As Reflection.FieldInfo = F.GetType.GetField("Key", Reflection.BindingFlags.Public Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static Or Reflection.BindingFlags.Instance)
        If fi Is Nothing Then Return ""
        Return CStr(fi.GetValue(F))
    End Function

    ''' <summary>Liest einen Wert; fehlt er, gilt die Vorgabe.</summary>
    Private Function RegWert(ByVal Key As String, ByVal Name As String, ByVal Vorgabe As Object) As Object
        Dim o As Object = Reg.Lesen(Key, Name)
        If o Is Nothing OrElse o.ToString = "" Then Return Vorgabe
        Return o
    End Function

    ''' <summary>Wartet die Sekunden ab und lässt dabei die Oberfläche arbeiten.</summary>
    Public Sub Anhalten(ByVal Sekunden As Double)
        Dim Ende As Date = Now.AddSeconds(Sekunden)
        Do
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop While Now < Ende
    End Sub

    '-----------------------------
    ' Hilfe und Bilder
    '-----------------------------

    ''' <summary>Öffnet die Hilfeseite (Datei im Hilfe-Ordner "Pfad\Hilfe") im Fenster Hilfe.</summary>
    Public Sub HilfeDateiStart(ByVal Datei As String)
        Dim Pfad As String = CStr(Reg.Lesen("Pfad", "Hilfe"))
        Dim Ziel As String = Path.Combine(Pfad.Replace("\", Path.DirectorySeparatorChar), Datei)
        If Not Hilfe.Visible Then Hilfe.Show()
        Try
            Hilfe.WebBrowser.Navigate(New Uri(Path.GetFullPath(Ziel)))
        Catch ex As Exception
            Hilfe.WebBrowser.DocumentText = "<html><body>" & Datei & "</body></html>"
        End Try
        Hilfe.Activate()
    End Sub

    ''' <summary>
    ''' Zeigt das Vorschaubild Datei aus dem Bilder-Ordner des Programms in Bild; Bild.Tag behält
    ''' den Pfad für ZoomBildAnzeigen. Ein fehlendes Bild lässt das Feld leer.
    ''' </summary>
    Public Sub BildAnzeigen(ByVal Datei As String, ByVal Bild As PictureBox)
        If Datei Is Nothing Then Datei = ""
        Dim Pfad As String = BildPfad(Datei)
        Bild.Image = BildLaden(Pfad)
        Bild.Tag = Pfad
    End Sub

    ''' <summary>Zeigt das Bild Datei vergrößert im Fenster ZoomWmf mit der Hintergrundfarbe.</summary>
    Public Sub ZoomBildAnzeigen(ByVal Datei As String, ByVal Hintergrund As Color)
        If Datei Is Nothing Then Datei = ""
        If Not ZoomWmf.Visible Then ZoomWmf.Show()
        ZoomWmf.Bild.BackColor = Hintergrund
        ZoomWmf.BackColor = Hintergrund
        ZoomWmf.Bild.Image = BildLaden(Datei)
        ZoomWmf.Activate()
    End Sub

    Private Function BildPfad(ByVal Datei As String) As String
        Dim Ordner As String = Path.Combine(CStr(Reg.Lesen("Pfad", "App")).Replace("\", Path.DirectorySeparatorChar), "Bilder")
        If Directory.Exists(Ordner) Then
            ' Die Namen stehen in den Dialogen in wechselnder Schreibweise (".WMF", ".wmf").
            For Each f As String In Directory.GetFiles(Ordner)
                If String.Equals(Path.GetFileName(f), Datei, StringComparison.OrdinalIgnoreCase) Then Return f
            Next
        End If
        Return Path.Combine(Ordner, Datei)
    End Function

    Private Function BildLaden(ByVal Pfad As String) As Image
        If Not File.Exists(Pfad) Then Return Nothing
        Try
            Using fs As New FileStream(Pfad, FileMode.Open, FileAccess.Read)
                Return New Bitmap(Image.FromStream(fs))
            End Using
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    '-----------------------------
    ' Zahlen
    '-----------------------------

    Public Function GradInBogenmass(ByVal Grad As Double) As Double
        Return Grad * Math.PI / 180.0
    End Function

    Public Function BogenmassInGrad(ByVal Bogenmass As Double) As Double
        Return Bogenmass * 180.0 / Math.PI
    End Function

    ''' <summary>
    ''' Liest eine Zahl mit Komma oder Punkt als Dezimalzeichen ("2,5" und "2.5" sind 2.5).
    ''' Leer, Nothing oder kein Zahlentext ergibt 0.
    ''' </summary>
    Public Function StringInDouble(ByVal Wert As Object) As Double
        If Wert Is Nothing OrElse IsDBNull(Wert) Then Return 0
        If TypeOf Wert Is Double OrElse TypeOf Wert Is Single OrElse TypeOf Wert Is Decimal OrElse TypeOf Wert Is Integer OrElse TypeOf Wert Is Short OrElse TypeOf Wert Is Long Then Return CDbl(Wert)
        Dim s As String = Wert.ToString.Trim.Replace(" ", "")
        If s = "" Then Return 0
        ' Das letzte Komma oder der letzte Punkt ist das Dezimalzeichen, davor stehende trennen Tausender.
        Dim p As Integer = Math.Max(s.LastIndexOf(","c), s.LastIndexOf("."c))
        If p >= 0 Then s = s.Substring(0, p).Replace(",", "").Replace(".", "") & "." & s.Substring(p + 1)
        Dim d As Double
        If Double.TryParse(s, NumberStyles.Float, CultureInfo.InvariantCulture, d) Then Return d
        Return 0
    End Function

    ''' <summary>
    ''' Gibt die Zahl als Text mit Punkt aus, wie ihn Lisp und Listen brauchen: Art "D" als
    ''' Kommazahl, "I" als ganze Zahl (gerundet).
    ''' </summary>
    Public Function StringInZahl(ByVal Wert As Object, ByVal Art As String) As String
        Dim d As Double = StringInDouble(Wert)
        Select Case Art
            Case "I"
                Return CLng(Math.Round(d)).ToString(CultureInfo.InvariantCulture)
            Case Else
                Return d.ToString("0.0###########", CultureInfo.InvariantCulture)
        End Select
    End Function

    ''' <summary>Nothing und DBNull werden "", alles andere sein Text.</summary>
    Public Function StringIfNothing(ByVal Wert As Object) As String
        If Wert Is Nothing OrElse IsDBNull(Wert) Then Return ""
        Return Wert.ToString
    End Function

    ''' <summary>True, wenn im Wert alle Bits von Bit gesetzt sind (z.B. OSMODE 35 enthält 32).</summary>
    Public Function BitInBytevorhanden(ByVal Wert As Integer, ByVal Bit As Integer) As Boolean
        Return Bit <> 0 AndAlso (Wert And Bit) = Bit
    End Function

    '-----------------------------
    ' Maßstab der Zeichnung
    '-----------------------------

    ''' <summary>Der Beschriftungsmaßstab der Zeichnung als Text, z.B. "1:2".</summary>
    Public Function MassstabLesen() As String
        Dim s As String = ""
        Try
            s = CStr(CAD.ParameterGet("CANNOSCALE"))
        Catch ex As Exception
        End Try
        If s Is Nothing OrElse s.Trim = "" Then s = "1:1"
        Return s.Trim
    End Function

    ''' <summary>
    ''' Der Faktor, mit dem Symbole und Überstände wachsen: 1 / CANNOSCALEVALUE (Maßstab 1:2 gibt
    ''' 2), auf Stellen Nachkommastellen gerundet; ohne Zeichnung 1.
    ''' </summary>
    Public Function MassstabSkalierungAsDouble(ByVal Stellen As Short) As Double
        Dim v As Double = 0
        Try
            v = StringInDouble(CAD.ParameterGet("CANNOSCALEVALUE"))
        Catch ex As Exception
        End Try
        If v <= 0 Then Return 1
        Dim f As Double = Math.Round(1 / v, Stellen)
        If f <= 0 Then f = 1
        Return f
    End Function

    '-----------------------------
    ' Texte und Dateien
    '-----------------------------

    ''' <summary>
    ''' Ersetzt die Zeichen, die in Datei-, Block- und Layernamen nicht stehen dürfen, durch Ersatz.
    ''' </summary>
    Public Function SonderZeichenEntfernenErsetzen(ByVal Text As String, Optional ByVal Ersatz As String = "") As String
        If Text Is Nothing Then Return ""
        For Each c As Char In "<>/\"":;?*|=,'`".ToCharArray
            Text = Text.Replace(c, Ersatz)
        Next
        Return Text
    End Function

    ''' <summary>
    ''' Liest die festen Einstellungen der Positionsliste (23 Zeilen) nach PosDatenSteuerung.
    ''' Abschnitt "PosListe", Wert "Z00" bis "Z22": Alias|Sichtbar|PosHinzu|Rechtsbündig.
    ''' </summary>
    Public Sub LiWahlLesen()
        ReDim PosDatenSteuerung.Zeile(22)
        For i As Integer = 0 To 22
            Dim n As String = "Z" & i.ToString.PadLeft(2, "0"c)
            ' Vorgabe: alle Zeilen sichtbar, die Positionsnummer (1) bildet den Text.
            Reg.Vorgabe("PosListe", n, "|True|" & (i = 1).ToString & "|False")
            Dim w() As String = CStr(Reg.Lesen("PosListe", n)).Split("|"c)
            With PosDatenSteuerung.Zeile(i)
                .NamenAlias = w(0)
                .Sichtbar = w.Length > 1 AndAlso w(1) = "True"
                .PosHinzu = w.Length > 2 AndAlso w(2) = "True"
                .Rechtsbündig = w.Length > 3 AndAlso w(3) = "True"
            End With
        Next
    End Sub

    ''' <summary>
    ''' Baut den Positionstext: die Felder 0 bis 16, deren Schalter in WahlPositionsText "1" ist,
    ''' in Zeilenfolge, getrennt durch Trennzeichen.
    ''' </summary>
    Public Function PositionsTextErstellen(ByVal TI As PosNrSatz) As String
        Dim Felder() As String = {TI.PosAnzeige, TI.Positionsnummer, TI.ZeichnungNr, TI.Bezeichnung1, TI.Bezeichnung2,
                                  CStr(TI.Stückzahl), CStr(TI.Länge), CStr(TI.Breite), CStr(TI.Höhe), TI.LängenEinheit,
                                  CStr(TI.Gewicht), TI.GewichtsEinheit, CStr(TI.PreisStück), TI.PreisStückEinheit,
                                  CStr(TI.PreisLGF), TI.PreisLGFEinheit, TI.Bemerkung}
        Dim Wahl() As String = StringIfNothing(TI.WahlPositionsText).Split("|"c)
        Dim Teile As New List(Of String)
        For i As Integer = 0 To Felder.Length - 1
            If i < Wahl.Length AndAlso Wahl(i) = "1" AndAlso StringIfNothing(Felder(i)) <> "" Then Teile.Add(Felder(i))
        Next
        Return String.Join(StringIfNothing(TI.Trennzeichen), Teile)
    End Function

    ''' <summary>Ein Punkt (x, y[, z]) als Lisp-Liste " (list x y z) " für Befehlszeilen.</summary>
    Public Function ObjektInList(ByVal Punkt As Object) As String
        Dim s As String = " (list"
        For Each w As Object In CType(Punkt, Array)
            s &= " " & StringInZahl(w, "D")
        Next
        Return s & ") "
    End Function

    ''' <summary>
    ''' Name eines Bauteils (Block) aus Bezeichnung und Nummer, ggf. mit Eigentümer und Zusatz,
    ''' durch "_" verbunden und von Sonderzeichen befreit.
    ''' </summary>
    Public Function KomponentenNamen(ByVal Bezeichnung As String, ByVal Nummer As String, ByVal Eigentümer As String, ByVal Zusatz As String) As String
        Dim Teile As New List(Of String)
        For Each t As String In New String() {Eigentümer, Bezeichnung, Nummer, Zusatz}
            If t IsNot Nothing AndAlso t.Trim <> "" Then Teile.Add(t.Trim)
        Next
        Return SonderZeichenEntfernenErsetzen(String.Join("_", Teile), "_")
    End Function

    ''' <summary>
    ''' 0 die Datei fehlt, 1 sie ist frei (nicht geöffnet), 2 ein anderes Programm hält sie,
    ''' 3 sie ist in BricsCAD offen.
    ''' </summary>
    Public Function IstDateiGeöffnet(ByVal Datei As String) As Short
        If Not File.Exists(Datei) Then Return 0
        Try
            If BCadObj IsNot Nothing Then
                For i As Integer = 0 To BCadObj.Documents.Count - 1
                    If String.Equals(BCadObj.Documents.Item(i).FullName, Datei, StringComparison.OrdinalIgnoreCase) Then Return 3
                Next
            End If
        Catch ex As Exception
        End Try
        Try
            Using fs As New FileStream(Datei, FileMode.Open, FileAccess.ReadWrite, FileShare.None)
            End Using
        Catch ex As IOException
            Return 2
        End Try
        Return 1
    End Function

    ''' <summary>
    ''' True, wenn der Update- und Bibliotheksserver erreichbar ist (eine TCP-Verbindung zu Host
    ''' und Port aus den Einstellungen "Strato" gelingt binnen 3 s).
    ''' </summary>
    Public Function InternetOk() As Boolean
        Try
            Using c As New Net.Sockets.TcpClient
                Dim ar As IAsyncResult = c.BeginConnect(Strato.Host, Strato.Port, Nothing, Nothing)
                If Not ar.AsyncWaitHandle.WaitOne(3000) Then Return False
                c.EndConnect(ar)
                Return True
            End Using
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>Kurze Pause (eine halbe Sekunde), damit CAD eine Datei fertig schreibt.</summary>
    Public Sub Anhalten()
        Anhalten(0.5)
    End Sub

End Module
