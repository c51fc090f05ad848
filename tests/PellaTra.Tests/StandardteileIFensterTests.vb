' Every dialog of the palette at its opening size, in the 2D and the 3D variant: under Mono every control of
' its left panel (of the whole window if it has none) that starts inside the window can be seen and clicked,
' no field or button is covered by a control in front of it, a number field's digits lie beside its arrows,
' a list opens at least as wide as its box, a table's rows are high enough for Mono to draw their text,
' a label is high enough for Mono to draw a line of its text, a label or button sized to its text ends before
' the next control of its row and no button of a window's tool strip lies under its overflow arrow. In the whole
' window, a list's rows are as high as its font, a check box's text aligned to its top stands there, and a text
' that would end before the field in front of it or in one line of its check box in the designer's font (6/7 of
' DejaVu's width) ends there too; at the opening size and 300 px wider, a number field shows its whole number, a
' button is high enough for Mono to draw a line of its text inside its 4 px margin and a control anchored to the
' right keeps its designer's distance to its container's right edge; no split panel inside the window is pushed
' to its minimum width and a splitter stands where the value of its name under the dialog's key puts it.
' The expanded batch window is no wider than the screen and 12 px.
Public Class StandardteileIFensterTests

    <Fact>
    Public Sub Dialoge_BedienelementeLiegenImFenster()
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("de-DE")
        Programmstart.Init()
        Sp.AktuelleSpracheEinlesen()
        NeuesCadLog()
        Dim Fehler As New List(Of String)
        Dim Alle As Func(Of Control, IEnumerable(Of Control)) = Nothing
        Alle = Function(B) B.Controls.Cast(Of Control).SelectMany(Function(C) {C}.Concat(If(TypeOf C Is UpDownBase, {}, Alle(C))))
        Dim Prüfen As Action(Of Form, String) =
            Sub(F, Code)
                Dim SC1 = F.Controls.Find("SC1", False).OfType(Of SplitContainer)().FirstOrDefault()
                Dim Schlüsselfeld = F.GetType.GetField("Key", Reflection.BindingFlags.Public Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static Or Reflection.BindingFlags.Instance)
                Dim Schlüssel = If(Schlüsselfeld Is Nothing, Nothing, CStr(Schlüsselfeld.GetValue(F)))
                Dim Innen As Action(Of Control) = Nothing
                Innen = Sub(Behälter)
                            Dim Rand = F.RectangleToClient(Behälter.RectangleToScreen(Behälter.ClientRectangle))
                            Dim Vorn As New List(Of Control)
                            For Each C As Control In Behälter.Controls
                                If Not C.Visible Then Continue For
                                Dim Ort = Code & " " & F.Name & "." & C.Name & "(" & C.GetType.Name & ") " & C.Bounds.ToString
                                ' What starts inside the window shows half of it, or 40 x 10 px; the opening size may cut off the rest.
                                Dim ImFenster = F.RectangleToClient(Behälter.RectangleToScreen(C.Bounds))
                                Dim Sicht = Drawing.Rectangle.Intersect(Drawing.Rectangle.Intersect(ImFenster, Rand), F.ClientRectangle)
                                If F.ClientRectangle.Contains(ImFenster.Location) AndAlso (Sicht.Width < Math.Min(C.Width / 2, 40) OrElse Sicht.Height < Math.Min(C.Height / 2, 10)) Then Fehler.Add(Ort & " nicht sichtbar in " & Behälter.ClientSize.ToString)
                                Dim Feld = TypeOf C Is TextBoxBase OrElse TypeOf C Is UpDownBase OrElse TypeOf C Is ListControl OrElse TypeOf C Is DataGridView OrElse
                                           TypeOf C Is TreeView OrElse (TypeOf C Is ButtonBase AndAlso Not TypeOf C Is CheckBox AndAlso Not TypeOf C Is RadioButton)
                                If Feld AndAlso Vorn.Any(Function(V) V.Bounds.IntersectsWith(C.Bounds)) Then Fehler.Add(Ort & " verdeckt")
                                If TypeOf C Is ComboBox AndAlso CType(C, ComboBox).DropDownWidth < C.Width Then Fehler.Add(Ort & " Liste schmaler als das Feld")
                                If TypeOf C Is DataGridView AndAlso CType(C, DataGridView).Rows.Cast(Of DataGridViewRow).Any(Function(R) R.Height > R.MinimumHeight AndAlso R.Height < C.Font.Height + 5) Then Fehler.Add(Ort & " Zeile zu niedrig für ihren Text")
                                If TypeOf C Is Label AndAlso C.Text <> "" AndAlso C.ClientSize.Height - C.Padding.Vertical < TextRenderer.MeasureText("X", C.Font).Height Then Fehler.Add(Ort & " zu niedrig für eine Zeile Text")
                                If C.AutoSize AndAlso (TypeOf C Is Label OrElse TypeOf C Is ButtonBase) AndAlso Behälter.Controls.Cast(Of Control).Any(Function(N) N.Visible AndAlso N.Left > C.Left AndAlso N.Left < C.Right AndAlso N.Top < C.Bottom AndAlso N.Bottom > C.Top) Then Fehler.Add(Ort & " reicht über das nächste Element")
                                Vorn.Add(C)
                                If TypeOf C Is Panel OrElse TypeOf C Is GroupBox OrElse TypeOf C Is SplitContainer OrElse TypeOf C Is UpDownBase Then Innen(C)
                            Next
                        End Sub
                Innen(If(SC1 Is Nothing, CType(F, Control), SC1.Panel1))
                For Each SC In Alle(F).OfType(Of SplitContainer)()
                    Dim Ort = Code & " " & F.Name & "." & SC.Name
                    For Each P In {SC.Panel1, SC.Panel2}
                        Dim Mindestens = If(P Is SC.Panel1, SC.Panel1MinSize, SC.Panel2MinSize)
                        Dim Breite = If(SC.Orientation = Orientation.Vertical, P.Width, P.Height)
                        If P.Visible AndAlso Mindestens > 0 AndAlso Breite = Mindestens AndAlso F.ClientRectangle.Contains(F.RectangleToClient(P.RectangleToScreen(P.ClientRectangle))) Then Fehler.Add(Ort & " Panel an die Mindestbreite gedrückt")
                    Next
                    Dim Stelle = If(SC Is SC1 OrElse Schlüssel Is Nothing, Nothing, Reg.Lesen(Schlüssel, SC.Name))
                    If Stelle IsNot Nothing AndAlso CInt(Stelle) <> SC.SplitterDistance Then Fehler.Add(Ort & " Splitter bei " & SC.SplitterDistance & " statt " & Stelle.ToString)
                Next
                For Each T In F.Controls.OfType(Of ToolStrip)().Where(Function(x) x.OverflowButton.Visible)
                    If T.Items.Cast(Of ToolStripItem).Any(Function(K) K.Placement = ToolStripItemPlacement.Main AndAlso K.Available AndAlso K.Bounds.IntersectsWith(T.OverflowButton.Bounds)) Then Fehler.Add(Code & " " & F.Name & "." & T.Name & " Knopf unter dem Überlaufpfeil")
                Next
                ' The texts of the whole window; Mono writes a check box's text after a box of 17 px, in the middle of the
                ' room inside its padding.
                For Each C In Alle(F).Where(Function(x) x.Visible)
                    Dim Ort = Code & " " & F.Name & "." & C.Name & "(" & C.GetType.Name & ") " & C.Bounds.ToString
                    If TypeOf C Is ListBox AndAlso CType(C, ListBox).ItemHeight < TextRenderer.MeasureText("X", C.Font).Height Then Fehler.Add(Ort & " Zeile zu niedrig für ihren Text")
                    Dim Kästchen = If(TypeOf C Is Label, 0, 17), Text = C.Text <> "" AndAlso (TypeOf C Is Label OrElse TypeOf C Is CheckBox OrElse TypeOf C Is RadioButton)
                    If Text AndAlso Kästchen > 0 AndAlso CType(C, ButtonBase).TextAlign <= Drawing.ContentAlignment.TopRight AndAlso C.ClientSize.Height - C.Padding.Vertical > TextRenderer.MeasureText(C.Text, C.Font, New Drawing.Size(C.ClientSize.Width - C.Padding.Horizontal - Kästchen, 0), TextFormatFlags.WordBreak).Height Then Fehler.Add(Ort & " Text mittig statt oben")
                    Dim Anfang = C.Left + C.Padding.Left + Kästchen, Davor = C.Parent.Controls.Cast(Of Control).Take(C.Parent.Controls.IndexOf(C)).Where(Function(N) N.Visible AndAlso N.Left > Anfang AndAlso N.Top < C.Bottom - C.Padding.Bottom AndAlso N.Bottom > C.Top + C.Padding.Top).ToList()
                    Dim Frei = Math.Min(Davor.Select(Function(N) N.Left).DefaultIfEmpty(0).Min(), C.Right - C.Padding.Right) - Anfang, Breite = TextRenderer.MeasureText(C.Text, C.Font, Drawing.Size.Empty, TextFormatFlags.NoPadding).Width
                    If Text AndAlso Not C.AutoSize AndAlso Davor.Count > 0 AndAlso Breite > Frei AndAlso Breite * 6 / 7 <= Frei Then Fehler.Add(Ort & " Text " & Breite & " läuft unter " & Davor.First.Name & " (" & Frei & " frei)")
                Next
            End Sub
        ' The whole window; distances to the right edge against the same dialog made anew and given the
        ' designer's measures.
        Dim Ganz As Action(Of Form, String) =
            Sub(F, Code)
                Dim Vorlage = CType(Activator.CreateInstance(F.GetType()), Form)
                Fu.DesignerMaße(Vorlage)
                For Each C In Alle(F).Where(Function(x) x.Visible AndAlso x.Name <> "" AndAlso x.Dock = DockStyle.None AndAlso x.Left < x.Parent.ClientSize.Width)
                    Dim V = Vorlage.Controls.Find(C.Name, True).FirstOrDefault()
                    ' A control anchored left and right in a container too narrow for it has no width to show.
                    If V Is Nothing OrElse ((C.Anchor And AnchorStyles.Left) <> 0 AndAlso (C.Anchor And AnchorStyles.Right) <> 0 AndAlso V.Width + C.Parent.DisplayRectangle.Width - V.Parent.DisplayRectangle.Width <= 0) Then Continue For
                    Dim Ort = Code & " " & F.Name & "." & C.Name & " " & C.Bounds.ToString
                    If TypeOf C Is UpDownBase AndAlso TextRenderer.MeasureText(C.Text, C.Font, Drawing.Size.Empty, TextFormatFlags.NoPadding).Width > C.Controls.OfType(Of TextBox).First().ClientSize.Width Then Fehler.Add(Ort & " Zahl abgeschnitten")
                    ' Mono wraps a check or radio box's text wider than the room beside its box at a space, out of sight.
                    Dim Platz = C.ClientSize.Width - C.Padding.Horizontal - 16, Zeile = TextRenderer.MeasureText(C.Text, C.Font).Width
                    If (TypeOf C Is CheckBox OrElse TypeOf C Is RadioButton) AndAlso Not C.AutoSize AndAlso C.Width = V.Width AndAlso C.Height < 2 * C.Font.Height AndAlso Zeile > Platz AndAlso Zeile * 6 / 7 <= Platz Then Fehler.Add(Ort & " Text bricht in eine zweite Zeile um")
                    If TypeOf C Is Button AndAlso C.Text <> "" AndAlso C.Height - 8 < TextRenderer.MeasureText("X", C.Font).Height Then Fehler.Add(Ort & " zu niedrig für eine Zeile Text")
                    Dim Ist = C.Parent.DisplayRectangle.Right - C.Right, Soll = V.Parent.DisplayRectangle.Right - V.Right
                    If (C.Anchor And AnchorStyles.Right) <> 0 AndAlso Math.Abs(Ist - Soll) > 3 Then Fehler.Add(Ort & " " & Ist & " statt " & Soll & " vom rechten Rand")
                Next
                Vorlage.Dispose()
            End Sub
        ' Messages while a dialog loads or closes (no printer, demo, save changes?) are answered No, modal
        ' dialogs checked and closed.
        Dim Uhr As New Timer With {.Interval = 100}
        AddHandler Uhr.Tick, Sub()
                                 For Each M In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.Modal AndAlso x.Visible).ToList()
                                     If M.GetType.Name <> "MessageBoxForm" Then Prüfen(M, "modal")
                                     Dim Nein = M.Controls.OfType(Of Button)().FirstOrDefault(Function(b) b.DialogResult = DialogResult.No OrElse b.Text = "No")
                                     If Nein IsNot Nothing Then Nein.PerformClick() Else M.Close()
                                 Next
                             End Sub
        Uhr.Start()
        Dim Vorher = Programm.ProgArtWahl
        Try
            For Each Variante As Short In {0, 2}
                Programm.ProgArtWahl = Variante
                For Each Code In {"Z_BO", "3_BO", "Z_GE", "3_GE", "3_GZ", "Z_NU", "3_NT", "Z_SE", "3_SE", "Z_EI", "3_EI", "Z_SR", "S_FS", "3_FS",
                                  "S_RA", "3_RA", "S_ZB", "3_ZB", "3_GC", "3_BB", "A_RA", "A_FA", "A_PO", "S_TE", "S_KS", "B_TB", "B_TO", "B_TL",
                                  "M_SC", "M_MU", "M_SSI", "M_SA", "M_SS", "M_GS", "M_SR", "M_FE", "M_KU", "M_ZA", "V_NE", "V_RA", "V_AN", "V_PO",
                                  "V_PS", "V_ST", "V_OE", "V_DE", "P_TE", "P_ER", "P_SV", "P_BL", "P_DE", "O_LA", "O_LS", "O_RE", "O_ED"}
                    Fu.StarteBefehl("", Code, "")
                    Application.DoEvents()
                    ' A dialog that hid itself (the tolerance list in the demo) is freed, so later tests find one.
                    For Each F In Application.OpenForms.Cast(Of Form)().Where(Function(x) Not TypeOf x Is Übersicht).ToList()
                        If F.Visible Then
                            Prüfen(F, Code)
                            Ganz(F, Code)
                            F.Width += 300
                            Application.DoEvents()
                            Ganz(F, Code & " breiter")
                            F.Width -= 300
                            F.Close()
                        Else
                            F.Dispose()
                        End If
                        Application.DoEvents()
                    Next
                Next
            Next
            ' The expanded window (Wmax 1500) stays within the screen and 12 px, as Windows keeps it.
            Reg.Schreiben("Stapelverarbeitung", "TsErw", True)
            Fu.StarteBefehl("", "P_SV", "")
            Dim Erweitert = Application.OpenForms.OfType(Of Stapelverarbeitung)().First()
            If Erweitert.Width > Screen.FromControl(Erweitert).Bounds.Width + 12 Then Fehler.Add("P_SV erweitert " & Erweitert.Bounds.ToString & " breiter als der Bildschirm")
            Erweitert.Close()
        Finally
            Reg.Schreiben("Stapelverarbeitung", "TsErw", False)
            Programm.ProgArtWahl = Vorher
            Uhr.Dispose()
        End Try
        Assert.True(Fehler.Count = 0, String.Join(vbLf, Fehler))
    End Sub

End Class
