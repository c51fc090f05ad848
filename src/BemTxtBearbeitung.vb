''' <summary>
''' Form for choosing one of twenty text edits for CAD dimensions and applying it to a selection. On
''' load it restores the settings stored under Key through Reg, takes its captions from Sp, and
''' restores the stored choice through WahlAktive. Clicking a Wahl item writes the new number to Reg
''' at once, so ok later reads the choice back from Reg rather than from the controls. ok runs when
''' the Wahl strip is double-clicked or mnuTsOK is clicked: it calls CAD.Start, lets the user select
''' dimensions and rewrites their TextOverride or precision properties according to the stored
''' number. The aktuall flag stays false until loading ends and while the form is minimizing, so
''' Move and CheckedChanged events raised during setup write nothing back.
''' </summary>
Public Class BemTxtBearbeitung
    ''' <summary>
    ''' Registry section used by every Reg call in this form, so position, choice, check state and
    ''' TsFix are all stored together under it.
    ''' </summary>
    Public Const Key As String = "BEM_TEXT"
    ''' <summary>
    ''' Set to true only at the end of Load and again after minimizing. While it is false, Form_Move
    ''' and prüfen_CheckedChanged skip their work, so events raised by setup code do not persist
    ''' intermediate values.
    ''' </summary>
    Public aktuall As Boolean
    ''' <summary>
    ''' Identifier passed to Fu.FensterAnpassen and Fu.StarteBefehl on load, on close, when TsFix is
    ''' toggled and from the Tol menu item.
    ''' </summary>
    Public Const StartCode As String = "B_TB"
    Const FensterArt As FormBorderStyle = FormBorderStyle.FixedSingle

    Private Sub BemTxtBearbeitung_Load(eventSender As Object, eventArgs As EventArgs) Handles Me.Load
        '## Steuerdaten laden
        Reg.Vorgabe(Key, "L", 0)
        Reg.Vorgabe(Key, "T", 0)
        ' Minimum and maximum get the same number: 292 for the width and 360 for the height.
        Reg.Schreiben(Key, "Wmin", 292)             'Projektdefinition
        Reg.Schreiben(Key, "Wmax", 292)             'Projektdefinition
        Reg.Schreiben(Key, "Hmin", 360)             'Projektdefinition
        Reg.Schreiben(Key, "Hmax", 360)             'Projektdefinition
        Reg.Vorgabe(Key, "Wahl", 1)
        Reg.Vorgabe(Key, "prüfen", True)
        '## Texte einsetzen
        Text = Sp.BT(0) & Definitionen.Programm.Überschrift
        prüfen.Text = Sp.BT(21)
        mnuTsTol.Text = Sp.Tol(0)
        '## Anzeige
        Visible = False
        ' The mTT setting in the shared Einstellungen section decides both whether the control box
        ' appears and whether tooltips are filled. WahlAktive rereads the same flag.
        If CBool(Reg.Lesen("Einstellungen", "mTT")) Then
            ControlBox = True
            '## Tooltips
            TT.Active = True
            TT.SetToolTip(prüfen, Sp.BT(22))
            ' Tooltip indices do not match the item numbers. Wahl1 to Wahl12 use BT(2) to BT(13),
            ' Wahl13 uses BT(1), and Wahl14 to Wahl20 use BT(14) to BT(20). WahlAktive and the
            ' status texts in ok follow the same mapping, so any change must be made in all three
            ' places.
            Wahl1.ToolTipText = Sp.BT(2)
            Wahl2.ToolTipText = Sp.BT(3)
            Wahl3.ToolTipText = Sp.BT(4)
            Wahl4.ToolTipText = Sp.BT(5)
            Wahl5.ToolTipText = Sp.BT(6)
            Wahl6.ToolTipText = Sp.BT(7)
            Wahl7.ToolTipText = Sp.BT(8)
            Wahl8.ToolTipText = Sp.BT(9)
            Wahl9.ToolTipText = Sp.BT(10)
            Wahl10.ToolTipText = Sp.BT(11)
            Wahl11.ToolTipText = Sp.BT(12)
            Wahl12.ToolTipText = Sp.BT(13)
            Wahl13.ToolTipText = Sp.BT(1)
            Wahl14.ToolTipText = Sp.BT(14)
            Wahl15.ToolTipText = Sp.BT(15)
            Wahl16.ToolTipText = Sp.BT(16)
            Wahl17.ToolTipText = Sp.BT(17)
            Wahl18.ToolTipText = Sp.BT(18)
            Wahl19.ToolTipText = Sp.BT(19)
            Wahl20.ToolTipText = Sp.BT(20)
            mnuTsFix.ToolTipText = Sp.Alle(26)
            mnuTsMin.ToolTipText = Sp.Alle(27)
            mnuTsHilf.ToolTipText = Sp.Alle(28)
            mnuTsAus.ToolTipText = Sp.Alle(29)
        Else
            ControlBox = False
            TT.Active = False
            ' Without tooltips the OK item's tooltip is emptied here. With tooltips it is set
            ' further down by WahlAktive from the stored choice.
            mnuTsOK.ToolTipText = ""
        End If
        '## letzte Einstellungen
        prüfen.Checked = CBool(Reg.Lesen(Key, "prüfen"))
        Wahl.Cursor = Cursors.Hand
        ' Restores the last chosen edit. This writes the same number back to Reg, sets the check
        ' marks and the OK tooltip, and sets prüfen's visibility.
        WahlAktive(CType(Reg.Lesen(Key, "Wahl"), Short))
        mnuTS.Cursor = Cursors.Hand
        mnuTsFix.Checked = CBool(Reg.Lesen(Key, "TsFix"))

        ' The same call with the same arguments is repeated in mnuTsFix_Click.
        Fu.FensterAnpassen(Me, Key, 1, StartCode, Nothing, Nothing, Nothing, Nothing)
        ' From here on, moves and checkbox changes are persisted.
        aktuall = True
    End Sub
    ''' <summary>
    ''' Opens the same help page as mnuTsHilf_Click, so the file name must be changed in both places
    ''' together.
    ''' </summary>
    Private Sub BemTxtBearbeitung_HelpButtonClicked(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.HelpButtonClicked
        Dim f As String
        f = "textbearbeitung.html"
        Call Fu.HilfeDateiStart(f)
    End Sub
    Private Sub BemTxtBearbeitung_FormClosing(eventSender As Object, eventArgs As FormClosingEventArgs) Handles Me.FormClosing
        ' Runs on every close, including the close started by the mnuTsAus item.
        Call Fu.StarteBefehl(StartCode, "*L", "")
    End Sub
    Private Sub Form_Move(sender As Object, e As System.EventArgs) Handles Me.Move
        ' Skips Fu.FormMove while aktuall is false, so moves caused during load or by minimizing
        ' are ignored.
        If aktuall Then
            Call Fu.FormMove(Me)
        End If
    End Sub

    ''' <summary>
    ''' ok reads the choice from Reg, not from the item under the pointer. The item that runs is
    ''' therefore the one last stored by WahlAktive.
    ''' </summary>
    Private Sub Wahl_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles Wahl.MouseDoubleClick
        ok()
    End Sub
    Private Sub Wahl_ItemClicked(sender As Object, e As ToolStripItemClickedEventArgs) Handles Wahl.ItemClicked
        ' Tag is converted implicitly to Short, so each WahlN item's Tag must hold its own number
        ' from 1 to 20. The value goes to Reg with no range check.
        WahlAktive(e.ClickedItem.Tag)
    End Sub
    ''' <summary>
    ''' Stores Nr and makes the menu match it. The item whose number equals Nr is checked and every
    ''' other item is cleared. For any Nr outside 1 to 20, all items are unchecked and prüfen keeps
    ''' its previous visibility.
    ''' </summary>
    Private Sub WahlAktive(Nr As Short)
        Reg.Schreiben(Key, "Wahl", Nr)
        If Nr = 1 Then Wahl1.Checked = True Else Wahl1.Checked = False
        If Nr = 2 Then Wahl2.Checked = True Else Wahl2.Checked = False
        If Nr = 3 Then Wahl3.Checked = True Else Wahl3.Checked = False
        If Nr = 4 Then Wahl4.Checked = True Else Wahl4.Checked = False
        If Nr = 5 Then Wahl5.Checked = True Else Wahl5.Checked = False
        If Nr = 6 Then Wahl6.Checked = True Else Wahl6.Checked = False
        If Nr = 7 Then Wahl7.Checked = True Else Wahl7.Checked = False
        If Nr = 8 Then Wahl8.Checked = True Else Wahl8.Checked = False
        If Nr = 9 Then Wahl9.Checked = True Else Wahl9.Checked = False
        If Nr = 10 Then Wahl10.Checked = True Else Wahl10.Checked = False
        If Nr = 11 Then Wahl11.Checked = True Else Wahl11.Checked = False
        If Nr = 12 Then Wahl12.Checked = True Else Wahl12.Checked = False
        If Nr = 13 Then Wahl13.Checked = True Else Wahl13.Checked = False
        If Nr = 14 Then Wahl14.Checked = True Else Wahl14.Checked = False
        If Nr = 15 Then Wahl15.Checked = True Else Wahl15.Checked = False
        If Nr = 16 Then Wahl16.Checked = True Else Wahl16.Checked = False
        If Nr = 17 Then Wahl17.Checked = True Else Wahl17.Checked = False
        If Nr = 18 Then Wahl18.Checked = True Else Wahl18.Checked = False
        If Nr = 19 Then Wahl19.Checked = True Else Wahl19.Checked = False
        If Nr = 20 Then Wahl20.Checked = True Else Wahl20.Checked = False
        ' Applies the same index mapping as Load. For example, Nr 5 gives BT(6), Nr 13 gives BT(1)
        ' and Nr 16 gives BT(16), so the OK tooltip matches the tooltip of the chosen item.
        If CBool(Reg.Lesen("Einstellungen", "mTT")) Then mnuTsOK.ToolTipText = Sp.BT(If(Nr < 13, Nr + 1, If(Nr = 13, 1, Nr)))
        ' Only branches 1 to 3 of ok read Prüf, so the checkbox is shown only for those choices.
        Select Case Nr
            Case 1, 2, 3
                prüfen.Visible = True
            Case 4 To 20
                prüfen.Visible = False
        End Select
    End Sub
    Private Sub prüfen_CheckedChanged(sender As Object, e As System.EventArgs) Handles prüfen.CheckedChanged
        ' This guard stops the programmatic Checked assignment in Load from writing back.
        If aktuall Then
            Call Reg.Schreiben(Key, "prüfen", prüfen.Checked)
        End If
    End Sub

    Private Sub mnuTsFix_Click(sender As Object, e As EventArgs) Handles mnuTsFix.Click
        ' Stores the new TsFix state first, then reruns the same window setup as Load, so the
        ' setup runs with the new value already in Reg.
        Call Reg.Schreiben(Key, "TsFix", mnuTsFix.Checked)
        Call Fu.FensterAnpassen(Me, Key, 1, StartCode, Nothing, Nothing, Nothing, Nothing)
    End Sub
    Private Sub mnuTsOK_Click(sender As Object, e As EventArgs) Handles mnuTsOK.Click
        ok()
    End Sub
    Private Sub mnuTsTol_Click(sender As Object, e As EventArgs) Handles mnuTsTol.Click
        Call Fu.StarteBefehl(StartCode, "B_TO", "")
    End Sub
    Private Sub mnuTsMin_Click(sender As Object, e As EventArgs) Handles mnuTsMin.Click
        ' aktuall is cleared around the state change so that the Move events it raises skip
        ' Fu.FormMove.
        aktuall = False
        WindowState = FormWindowState.Minimized
        aktuall = True
    End Sub
    Private Sub mnuTsHilf_Click(sender As Object, e As EventArgs) Handles mnuTsHilf.Click
        '## zugehörige Hilfeseite aufrufen
        Dim f As String
        f = "textbearbeitung.html"
        Call Fu.HilfeDateiStart(f)
    End Sub
    Private Sub mnuTsAus_Click(sender As Object, e As EventArgs) Handles mnuTsAus.Click
        ' Closing passes through the FormClosing handler above.
        Close()
    End Sub
    ''' <summary>
    ''' Runs the edit whose number WahlAktive last stored in Reg. Most branches select dimensions,
    ''' then loop over the selection by index and either rewrite TextOverride or set precision and
    ''' format properties. Each TextOverride branch assigns "&lt;&gt;" or builds a string around it;
    ''' "&lt;&gt;" is the CAD placeholder for the measured value.
    ''' </summary>
    Private Sub ok()
        Dim dim1, i, p As Integer
        Dim s, p1 As String
        Dim t As String
        Dim GB, GA As Definitionen.LiGe
        ' Declared as Object, so count, item, Measurement, TextOverride and the precision
        ' properties are resolved at run time. A misspelled member fails only when its branch
        ' runs.
        Dim Auswahlsatz As Object
        ' The check state is read once at the start, so every dimension in one run uses the same
        ' value.
        Dim Prüf As Boolean = prüfen.Checked
        Dim GeMa As Boolean = False

        '## Anfangsroutine
        If CAD.Start(True, True) Then

            ' Paired with FensterEinAus(Me, True) after the Select. An Exit Select caused by an
            ' empty selection still reaches that second call.
            Call Fu.FensterEinAus(Me, False)

            '## Aufgabe
            Select Case CType(Reg.Lesen(Key, "Wahl"), Short)
                Case 1
                    CAD.StatusAnzeige(Sp.BT(0) & " - " & Sp.BT(2), False)
                    ' A Nothing result leaves the Select at once, and the loop below never runs.
                    Auswahlsatz = CAD.AuswahlsatzWählen("DIMENSION", "")
                    If IsNothing(Auswahlsatz) Then Exit Select
                    'les die benötigten Gewindedaten in die Liste GA ein
                    GA = Listen.GewindeListen(1)
                    GB = Listen.GewindeListen(2)
                    For dim1 = 0 To CInt(Auswahlsatz.count - 1)

                        'MGewinde auf NGewinde prüfen
                        GeMa = False
                        If Prüf = True Then
                            ' With checking on, only rotated dimensions are candidates, and every
                            ' other type keeps its text.
                            If Auswahlsatz.item(dim1).EntityName = "AcDbRotatedDimension" Then

                                'Nenngewinde die in der Zeichnung benutzt werden
                                For i = 0 To GA.LG.Length - 1
                                    ' Both sides use "{0:N1}" under the current culture, so values
                                    ' are compared after rounding to one decimal. For example, a
                                    ' measurement of 9.96 and a list value of 10.0 both format as
                                    ' "10.0" (or "10,0") and match.
                                    s = String.Format("{0:N1}", GA.LG(i).MutterAußen)

                                    'Zeichnungstext im Nenngewinde Ma
                                    If s = String.Format("{0:N1}", Auswahlsatz.Item(dim1).Measurement) Then

                                        ' The prefix is added in front of the placeholder, so the
                                        ' shown value still follows the geometry.
                                        Auswahlsatz.item(dim1).TextOverride = "M<>"
                                        GeMa = True

                                        'end bei Nenngewinde gefunden
                                        Exit For
                                    End If

                                Next

                                'MGewinde auf NGewinde prüfen
                                If GeMa = False Then

                                    'Nenngewinde die in der Zeichnung benutzt werden
                                    For i = 0 To GB.LG.Length - 1
                                        s = String.Format("{0:N1}", GB.LG(i).MutterAußen)

                                        'Zeichnungstext im Nenngewinde Ma
                                        If s = String.Format("{0:N1}", Auswahlsatz.Item(dim1).Measurement) Then

                                            Auswahlsatz.item(dim1).TextOverride = "M<>"
                                            GeMa = True

                                            'end bei Nenngewinde gefunden
                                            Exit For
                                        End If

                                    Next
                                End If

                            End If
                        Else
                            ' With checking off, every selected dimension of any type gets the
                            ' prefix without a lookup.
                            Auswahlsatz.item(dim1).TextOverride = "M<>"
                        End If

                    Next


                Case 2
                    CAD.StatusAnzeige(Sp.BT(0) & " - " & Sp.BT(3), False)
                    Auswahlsatz = CAD.AuswahlsatzWählen("DIMENSION", "")
                    If IsNothing(Auswahlsatz) Then Exit Select
                    ' Only list 3 is searched in this branch.
                    GB = Listen.GewindeListen(3)
                    For dim1 = 0 To CInt(Auswahlsatz.count - 1)
                        If Prüf = True Then
                            If Auswahlsatz.item(dim1).EntityName = "AcDbRotatedDimension" Then

                                For i = 0 To GB.LG.Length - 1
                                    ' Unlike case 1, a match replaces the text entirely with "G",
                                    ' the entry's nd text and a double quote (Chr(34)). No "<>"
                                    ' remains, so the text no longer follows the geometry, and
                                    ' unmatched dimensions stay unchanged.
                                    s = String.Format("{0:N1}", GB.LG(i).MutterAußen)

                                    'Zeichnungstext im Nenngewinde Ma
                                    If s = String.Format("{0:N1}", Auswahlsatz.Item(dim1).Measurement) Then

                                        'Bemassungstext mit Gewinde zuweisen
                                        Auswahlsatz.item(dim1).TextOverride = "G" & GB.LG(i).nd & Chr(34)
                                        'end bei Nenngewinde gefunden
                                        Exit For
                                    End If
                                Next

                            End If
                        Else
                            ' With checking off, the measurement is kept and only prefixed with G,
                            ' with no trailing quote.
                            Auswahlsatz.item(dim1).TextOverride = "G<>"
                        End If
                    Next

                Case 3
                    CAD.StatusAnzeige(Sp.BT(0) & " - " & Sp.BT(4), False)
                    Auswahlsatz = CAD.AuswahlsatzWählen("DIMENSION", "")
                    If IsNothing(Auswahlsatz) Then Exit Select
                    ' Only list 4 is searched. The match rule is the same as in case 2, but a
                    ' match writes "PG" plus nd, with no quote.
                    GB = Listen.GewindeListen(4)
                    For dim1 = 0 To CInt(Auswahlsatz.count - 1)
                        If Prüf = True Then
                            If Auswahlsatz.item(dim1).EntityName = "AcDbRotatedDimension" Then
                                For i = 0 To GB.LG.Length - 1
                                    s = String.Format("{0:N1}", GB.LG(i).MutterAußen)
                                    'Zeichnungstext im Nenngewinde Ma
                                    If s = String.Format("{0:N1}", Auswahlsatz.Item(dim1).Measurement) Then
                                        'Bemassungstext mit Gewinde zuweisen
                                        Auswahlsatz.item(dim1).TextOverride = "PG" & GB.LG(i).nd
                                        'end bei Nenngewinde gefunden
                                        Exit For
                                    End If
                                Next
                            End If
                        Else
                            ' With checking off, the measurement placeholder is kept.
                            Auswahlsatz.item(dim1).TextOverride = "PG<>"
                        End If

                    Next

                Case 4
                    CAD.StatusAnzeige(Sp.BT(0) & " - " & Sp.BT(5), False)
                    Auswahlsatz = CAD.AuswahlsatzWählen("DIMENSION", "")
                    If IsNothing(Auswahlsatz) Then Exit Select
                    For dim1 = 0 To CInt(Auswahlsatz.count - 1)
                        ' Keeps everything from the first "<>" onward and prefixes it with %%c.
                        ' For example, "R<>mm" gives p = 2 (1-based), Substring(1) gives "<>mm",
                        ' and the result is "%%c<>mm". Text before "<>" is dropped. Running the
                        ' branch again on "%%c<>mm" gives p = 4 and the same result.
                        p1 = Auswahlsatz.item(dim1).TextOverride
                        p = InStr(p1, "<>")
                        ' An empty override, or one without "<>", is replaced by "%%c<>", which
                        ' discards its existing text.
                        If p = 0 Then
                            Auswahlsatz.item(dim1).TextOverride = "%%c<>"
                        Else
                            ' p - 1 converts InStr's 1-based position to Substring's 0-based
                            ' index.
                            p1 = p1.Substring(p - 1)
                            Auswahlsatz.item(dim1).TextOverride = "%%c" & p1
                        End If
                    Next

                Case 5
                    CAD.StatusAnzeige(Sp.BT(0) & " - " & Sp.BT(6), False)
                    ' Arc dimensions are also accepted here. Any existing override is replaced
                    ' completely.
                    Auswahlsatz = CAD.AuswahlsatzWählen("DIMENSION,ARC_DIMENSION", "")
                    If IsNothing(Auswahlsatz) Then Exit Select
                    For dim1 = 0 To CInt(Auswahlsatz.count - 1)
                        Auswahlsatz.item(dim1).TextOverride = "%%p<>"
                    Next

                Case 6
                    CAD.StatusAnzeige(Sp.BT(0) & " - " & Sp.BT(7), False)
                    Auswahlsatz = CAD.AuswahlsatzWählen("DIMENSION", "")
                    If IsNothing(Auswahlsatz) Then Exit Select
                    For dim1 = 0 To CInt(Auswahlsatz.count - 1)
                        ' The whole override is replaced by this fixed formatting string, and any
                        ' previous text is lost.
                        Auswahlsatz.item(dim1).TextOverride = "{\fSimSun|c128;\A1;□}\A1;<>"
                    Next

                Case 7
                    CAD.StatusAnzeige(Sp.BT(0) & " - " & Sp.BT(8), False)
                    Auswahlsatz = CAD.AuswahlsatzWählen("DIMENSION", "")
                    If IsNothing(Auswahlsatz) Then Exit Select
                    For dim1 = 0 To CInt(Auswahlsatz.count - 1)
                        ' Replaces any existing override, placing the placeholder first.
                        Auswahlsatz.item(dim1).TextOverride = "<>x45%%d"
                    Next

                Case 8
                    CAD.StatusAnzeige(Sp.BT(0) & " - " & Sp.BT(9), False)
                    Auswahlsatz = CAD.AuswahlsatzWählen("DIMENSION", "")
                    If IsNothing(Auswahlsatz) Then Exit Select
                    For dim1 = 0 To CInt(Auswahlsatz.count - 1)
                        ' Also replaces the override completely.
                        Auswahlsatz.item(dim1).TextOverride = "<>%%d"
                    Next

                Case 9
                    CAD.StatusAnzeige(Sp.BT(0) & " - " & Sp.BT(10), False)
                    Auswahlsatz = CAD.AuswahlsatzWählen("DIMENSION,ARC_DIMENSION", "")
                    If IsNothing(Auswahlsatz) Then Exit Select
                    For dim1 = 0 To CInt(Auswahlsatz.count - 1)
                        ' Toggles parentheses around the override. An empty override becomes
                        ' "(<>)". Plain text such as "12" becomes "(12)", and "(12)" becomes "12"
                        ' again.
                        t = Auswahlsatz.item(dim1).TextOverride
                        If t = "" Then
                            Auswahlsatz.item(dim1).TextOverride = "(<>)"
                        Else
                            ' Overrides that begin with %%u or %%o are handled separately. If they
                            ' contain any parenthesis, all parentheses are removed, so
                            ' "%%u(<>)%%u" becomes "%%u<>%%u". Otherwise the whole text is
                            ' wrapped, giving "(%%u<>%%u)".
                            If t.StartsWith(Chr(37) & Chr(37) & "u") Or t.StartsWith(Chr(37) & Chr(37) & "o") Then
                                ' The two InStr positions are Or-ed as integers, and any nonzero
                                ' result counts as True. For example, positions 4 and 7 give 7.
                                If (InStr(t, "(")) Or (InStr(t, ")")) Then
                                    t = t.Replace("(", "").Replace(")", "")
                                    Auswahlsatz.item(dim1).TextOverride = t
                                Else
                                    Auswahlsatz.item(dim1).TextOverride = "(" & t & ")"
                                End If
                            Else
                                ' TrimStart and TrimEnd remove every leading "(" and trailing ")",
                                ' so "(12" and "((12))" both become "12". A wrapped "(%%u<>%%u)"
                                ' also ends up here, because it starts with "(", and is restored
                                ' to "%%u<>%%u".
                                If t.StartsWith("(") Or t.EndsWith(")") Then
                                    t = t.TrimStart("("c)
                                    t = t.TrimEnd(")"c)
                                    Auswahlsatz.item(dim1).TextOverride = t
                                Else
                                    Auswahlsatz.item(dim1).TextOverride = "(" & t & ")"
                                End If
                            End If
                        End If
                    Next

                Case 10
                    CAD.StatusAnzeige(Sp.BT(0) & " - " & Sp.BT(11), False)
                    ' No selection is made here. The whole step is handled by Bem.UmrandenEinAus.
                    Bem.UmrandenEinAus()

                Case 11
                    CAD.StatusAnzeige(Sp.BT(0) & " - " & Sp.BT(12), False)
                    Auswahlsatz = CAD.AuswahlsatzWählen("DIMENSION,ARC_DIMENSION", "")
                    If IsNothing(Auswahlsatz) Then Exit Select
                    For dim1 = 0 To CInt(Auswahlsatz.count - 1)
                        ' Toggles %%u markers. An empty override becomes "%%u<>%%u", and "<>mm"
                        ' becomes "%%u<>mm%%u". If the text already contains %%u anywhere, every
                        ' occurrence is removed instead.
                        t = Auswahlsatz.item(dim1).TextOverride
                        If t = "" Then
                            Auswahlsatz.item(dim1).TextOverride = "%%u<>%%u"
                        Else
                            If InStr(t, Chr(37) & Chr(37) & "u") = 0 Then
                                ' When "\A" is present, the closing marker goes directly after
                                ' "<>" instead of at the end. For example, "\A1;<>x" becomes
                                ' "%%u\A1;<>%%ux". A nonzero InStr position counts as True.
                                If InStr(t, "\A") Then
                                    Auswahlsatz.item(dim1).TextOverride = "%%u" & t.Replace("<>", "<>%%u")
                                Else
                                    Auswahlsatz.item(dim1).TextOverride = "%%u" & t & "%%u"
                                End If
                            Else
                                t = t.Replace(Chr(37) & Chr(37) & "u", "")
                                Auswahlsatz.item(dim1).TextOverride = t
                            End If
                        End If
                    Next


                Case 12
                    CAD.StatusAnzeige(Sp.BT(0) & " - " & Sp.BT(13), False)
                    Auswahlsatz = CAD.AuswahlsatzWählen("DIMENSION,ARC_DIMENSION", "")
                    If IsNothing(Auswahlsatz) Then Exit Select
                    For dim1 = 0 To CInt(Auswahlsatz.count - 1)
                        ' Same toggle as case 11, with %%o in place of %%u. An empty override
                        ' becomes "%%o<>%%o", and an override that already contains %%o has every
                        ' occurrence removed.
                        t = Auswahlsatz.item(dim1).TextOverride
                        If t = "" Then
                            Auswahlsatz.item(dim1).TextOverride = "%%o<>%%o"
                        Else
                            If InStr(t, Chr(37) & Chr(37) & "o") = 0 Then
                                ' With "\A" present, the closing %%o is placed directly after
                                ' "<>", the same rule as case 11.
                                If InStr(t, "\A") Then
                                    Auswahlsatz.item(dim1).TextOverride = "%%o" & t.Replace("<>", "<>%%o")
                                Else
                                    Auswahlsatz.item(dim1).TextOverride = "%%o" & t & "%%o"
                                End If
                            Else
                                t = t.Replace(Chr(37) & Chr(37) & "o", "")
                                Auswahlsatz.item(dim1).TextOverride = t
                            End If
                        End If
                    Next


                Case 13
                    ' Handled entirely by Bem. Unlike the other branches, no status text is set
                    ' first.
                    Call Bem.BemaßungsTextWiederherstellen()


                Case 14
                    CAD.StatusAnzeige(Sp.BT(0) & " - " & Sp.BT(14), False)
                    Auswahlsatz = CAD.AuswahlsatzWählen("DIMENSION", "")
                    If IsNothing(Auswahlsatz) Then Exit Select

                    ' Only angular dimensions are changed. Cases 14, 15 and 16 set TextPrecision
                    ' to 0, 1 and 3 respectively, all with AngleFormat 1.
                    For dim1 = 0 To CInt(Auswahlsatz.count - 1)
                        ' Any exception on one entity is swallowed, so the loop moves on to the
                        ' next dimension and leaves that one partly or wholly unchanged.
                        Try
                            t = Auswahlsatz.item(dim1).EntityName.ToString
                            Select Case t
                                Case "AcDb2LineAngularDimension", "AcDb3PointAngularDimension"
                                    Auswahlsatz.item(dim1).TextPrecision = 0
                                    Auswahlsatz.item(dim1).AngleFormat = 1
                                    Auswahlsatz.item(dim1).SuppressLeadingZeros = True
                                    Auswahlsatz.item(dim1).SuppressTrailingZeros = False
                            End Select
                        Catch ex As System.Exception
                        End Try

                    Next

                Case 15
                    CAD.StatusAnzeige(Sp.BT(0) & " - " & Sp.BT(15), False)
                    ' Same as case 14 with TextPrecision 1. Arc dimensions are not selected here.
                    Auswahlsatz = CAD.AuswahlsatzWählen("DIMENSION", "")
                    If IsNothing(Auswahlsatz) Then Exit Select

                    For dim1 = 0 To CInt(Auswahlsatz.count - 1)
                        Try
                            t = Auswahlsatz.item(dim1).EntityName.ToString
                            Select Case t
                                Case "AcDb2LineAngularDimension", "AcDb3PointAngularDimension"
                                    Auswahlsatz.item(dim1).TextPrecision = 1
                                    Auswahlsatz.item(dim1).AngleFormat = 1
                                    Auswahlsatz.item(dim1).SuppressLeadingZeros = True
                                    Auswahlsatz.item(dim1).SuppressTrailingZeros = False
                            End Select
                        Catch ex As System.Exception
                        End Try

                    Next

                Case 16
                    CAD.StatusAnzeige(Sp.BT(0) & " - " & Sp.BT(16), False)
                    ' Same as case 14 with TextPrecision 3.
                    Auswahlsatz = CAD.AuswahlsatzWählen("DIMENSION", "")
                    If IsNothing(Auswahlsatz) Then Exit Select

                    For dim1 = 0 To CInt(Auswahlsatz.count - 1)
                        Try
                            t = Auswahlsatz.item(dim1).EntityName.ToString
                            Select Case t
                                Case "AcDb2LineAngularDimension", "AcDb3PointAngularDimension"
                                    Auswahlsatz.item(dim1).TextPrecision = 3
                                    Auswahlsatz.item(dim1).AngleFormat = 1
                                    Auswahlsatz.item(dim1).SuppressLeadingZeros = True
                                    Auswahlsatz.item(dim1).SuppressTrailingZeros = False
                            End Select
                        Catch ex As System.Exception
                        End Try

                    Next


                Case 17
                    CAD.StatusAnzeige(Sp.BT(0) & " - " & Sp.BT(17), False)
                    ' Arc dimensions are included here, unlike cases 14 to 16.
                    Auswahlsatz = CAD.AuswahlsatzWählen("DIMENSION,ARC_DIMENSION", "")

                    If IsNothing(Auswahlsatz) Then Exit Select
                    For dim1 = 0 To CInt(Auswahlsatz.count - 1)
                        Try
                            t = Auswahlsatz.item(dim1).EntityName.ToString
                            Select Case t
                                ' Linear, aligned, diametric, radial and arc dimensions get
                                ' PrimaryUnitsPrecision 0. Angular dimensions get TextPrecision 0
                                ' with AngleFormat 0, which differs from the 1 used in cases 14 to
                                ' 16. Cases 18, 19 and 20 repeat this branch with the precision
                                ' set to 1, 2 and 3.
                                Case "AcDbRotatedDimension", "AcDbAlignedDimension", "AcDbDiametricDimension", "AcDbRadialDimension", "AcDbArcDimension"
                                    Auswahlsatz.item(dim1).PrimaryUnitsPrecision = 0
                                    Auswahlsatz.item(dim1).SuppressLeadingZeros = True
                                    Auswahlsatz.item(dim1).SuppressTrailingZeros = False

                                Case "AcDb2LineAngularDimension", "AcDb3PointAngularDimension"
                                    Auswahlsatz.item(dim1).TextPrecision = 0
                                    Auswahlsatz.item(dim1).AngleFormat = 0
                                    Auswahlsatz.item(dim1).SuppressLeadingZeros = True
                                    Auswahlsatz.item(dim1).SuppressTrailingZeros = False
                            End Select
                        Catch ex As System.Exception
                        End Try

                    Next

                Case 18
                    CAD.StatusAnzeige(Sp.BT(0) & " - " & Sp.BT(18), False)
                    Auswahlsatz = CAD.AuswahlsatzWählen("DIMENSION,ARC_DIMENSION", "")

                    If IsNothing(Auswahlsatz) Then Exit Select
                    For dim1 = 0 To CInt(Auswahlsatz.count - 1)
                        ' Exceptions are swallowed per entity, as in cases 14 to 16, so one
                        ' failing dimension does not stop the rest.
                        Try
                            t = Auswahlsatz.item(dim1).EntityName.ToString
                            Select Case t
                                Case "AcDbRotatedDimension", "AcDbAlignedDimension", "AcDbDiametricDimension", "AcDbRadialDimension", "AcDbArcDimension"
                                    Auswahlsatz.item(dim1).PrimaryUnitsPrecision = 1
                                    Auswahlsatz.item(dim1).SuppressLeadingZeros = True
                                    Auswahlsatz.item(dim1).SuppressTrailingZeros = False

                                Case "AcDb2LineAngularDimension", "AcDb3PointAngularDimension"
                                    Auswahlsatz.item(dim1).TextPrecision = 1
                                    Auswahlsatz.item(dim1).AngleFormat = 0
                                    Auswahlsatz.item(dim1).SuppressLeadingZeros = True
                                    Auswahlsatz.item(dim1).SuppressTrailingZeros = False
                            End Select
                        Catch ex As System.Exception
                        End Try

                    Next

                Case 19
                    CAD.StatusAnzeige(Sp.BT(0) & " - " & Sp.BT(19), False)
                    Auswahlsatz = CAD.AuswahlsatzWählen("DIMENSION,ARC_DIMENSION", "")
                    If IsNothing(Auswahlsatz) Then Exit Select
                    For dim1 = 0 To CInt(Auswahlsatz.count - 1)
                        Try
                            ' The precision value 2 is applied to both the linear and angular
                            ' groups.
                            t = Auswahlsatz.item(dim1).EntityName.ToString
                            Select Case t
                                Case "AcDbRotatedDimension", "AcDbAlignedDimension", "AcDbDiametricDimension", "AcDbRadialDimension", "AcDbArcDimension"
                                    Auswahlsatz.item(dim1).PrimaryUnitsPrecision = 2
                                    Auswahlsatz.item(dim1).SuppressLeadingZeros = True
                                    Auswahlsatz.item(dim1).SuppressTrailingZeros = False

                                Case "AcDb2LineAngularDimension", "AcDb3PointAngularDimension"
                                    Auswahlsatz.item(dim1).TextPrecision = 2
                                    Auswahlsatz.item(dim1).AngleFormat = 0
                                    Auswahlsatz.item(dim1).SuppressLeadingZeros = True
                                    Auswahlsatz.item(dim1).SuppressTrailingZeros = False
                            End Select
                        Catch ex As System.Exception
                        End Try
                    Next
                Case 20
                    CAD.StatusAnzeige(Sp.BT(0) & " - " & Sp.BT(20), False)
                    Auswahlsatz = CAD.AuswahlsatzWählen("DIMENSION,ARC_DIMENSION", "")
                    If IsNothing(Auswahlsatz) Then Exit Select
                    For dim1 = 0 To CInt(Auswahlsatz.count - 1)
                        Try
                            t = Auswahlsatz.item(dim1).EntityName.ToString
                            Select Case t
                                Case "AcDbRotatedDimension", "AcDbAlignedDimension", "AcDbDiametricDimension", "AcDbRadialDimension", "AcDbArcDimension"
                                    ' The precision value 3 is applied to both groups.
                                    Auswahlsatz.item(dim1).PrimaryUnitsPrecision = 3
                                    Auswahlsatz.item(dim1).SuppressLeadingZeros = True
                                    Auswahlsatz.item(dim1).SuppressTrailingZeros = False

                                Case "AcDb2LineAngularDimension", "AcDb3PointAngularDimension"
                                    Auswahlsatz.item(dim1).TextPrecision = 3
                                    Auswahlsatz.item(dim1).AngleFormat = 0
                                    Auswahlsatz.item(dim1).SuppressLeadingZeros = True
                                    Auswahlsatz.item(dim1).SuppressTrailingZeros = False
                            End Select
                        Catch ex As System.Exception
                        End Try
                    Next
            End Select

            ' Reached after every branch, including those left early through Exit Select.
            Call Fu.FensterEinAus(Me, True)
        End If
        ' Runs whether or not CAD.Start succeeded, so any status text set by a branch is cleared.
        CAD.StatusAnzeige("", False)
    End Sub
    Private Sub FormVordergrund(sender As Object, e As EventArgs) Handles SC1.Panel1.MouseMove, mnuTS.MouseMove, Wahl.MouseMove, prüfen.MouseMove, mnuTsAus.MouseMove
        ' Called on every mouse move over the panel, the strip, the menu, the checkbox and the Aus
        ' item.
        Call Fu.FormVordergrund(Me)
    End Sub
End Class
