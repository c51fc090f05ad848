Imports System.Collections.ObjectModel
Imports System.Reflection

''' <summary>The start: welcome dialog, language, licence code, palette.</summary>
Public Class StartTests

    ''' <summary>
    ''' xUnit builds a new instance of the class for each test, so this runs before every test. It
    ''' puts back German as the language, clears the stored licence code, turns the update check off
    ''' and resets WahlBe1. It then reads the language and reruns the licence check, so every test
    ''' starts from the demo state that the text and LizenzArtNr assertions expect.
    ''' </summary>
    Public Sub New()
        Programmstart.Init()
        Reg.Schreiben("Einstellungen", "SpracheNr", 0)
        Reg.Schreiben("Einstellungen", "AkCode", "")
        Reg.Schreiben("Einstellungen", "UpdatePrüfen", False)
        Reg.Schreiben("Einstellungen", "WahlBe1", 0)
        ' Every later text comparison rests on the language file being read, so a failed read
        ' stops here instead of showing up as a wrong text further on.
        Assert.True(Sp.AktuelleSpracheEinlesen())
        Lizenz.VersionsArtPrüfen(True)
    End Sub

    ''' <summary>Runs Aktion while a timer hands each newly opened form of type T to Behandeln.</summary>
    Private Shared Sub MitFenster(Of T As Form)(Aktion As Action, Behandeln As Action(Of T))
        ' Aktion may show a modal dialog and not return until that dialog closes. Timer ticks
        ' still run on the same thread inside that message loop, every 200 ms. Each tick looks for
        ' the first visible form of type T. If no such form ever shows, Behandeln never runs, and
        ' the timer is disposed once Aktion returns.
        Dim Uhr As New Timer With {.Interval = 200}
        AddHandler Uhr.Tick, Sub()
                                 Dim F = Application.OpenForms.OfType(Of T)().FirstOrDefault(Function(x) x.Visible)
                                 If F Is Nothing Then Return
                                 ' The timer stops before Behandeln runs, so a tick that comes
                                 ' while Behandeln is working cannot hand over the same form a
                                 ' second time.
                                 Uhr.Stop()
                                 Behandeln(F)
                             End Sub
        Uhr.Start()
        Aktion()
        Uhr.Dispose()
    End Sub

    ''' <summary>
    ''' Art goes into ProgArtWahl before the palette code is started: 0 for 2D and 2 for 3D in the
    ''' tests below. Single() also checks that exactly one palette is open, so a palette a test
    ''' forgot to close makes the next call throw.
    ''' </summary>
    Private Shared Function PaletteÖffnen(Optional Art As Short = 0) As Übersicht
        Programm.ProgArtWahl = Art
        Fu.StarteBefehl("", Übersicht.StartCode, "")
        Return Application.OpenForms.OfType(Of Übersicht)().Single()
    End Function

    <Fact>
    Public Sub Begrüßung_kommt_als_Demo()
        Using B As New BegrüßungStart
            B.Show()
            Assert.True(B.Visible)
            ' The constructor cleared the code, so the licence type must be 0, which the dialog
            ' shows as the demo version.
            Assert.Equal(0, Programm.LizenzArtNr)
            Assert.Equal("Weiter als Demoversion", B.Weiter.Text)
            Assert.Equal("Demoversion", B.InfoText_4.Text)
            Assert.True(B.deutsch.Checked)
        End Using
    End Sub

    <Fact>
    Public Sub Englisch_wechselt_die_Texte()
        Using B As New BegrüßungStart
            B.Show()
            B.englisch.PerformClick()
            Assert.Equal("Continue as demo version", B.Weiter.Text)
            Assert.Equal("Enter code", B.CodeEin.Text)
            Assert.Equal(1, CInt(Reg.Lesen("Einstellungen", "SpracheNr")))
            B.deutsch.PerformClick()
            Assert.Equal("Code eingeben", B.CodeEin.Text)
        End Using
    End Sub

    <Fact>
    Public Sub Eingegebener_Code_wird_abgelehnt()
        Using B As New BegrüßungStart
            B.Show()
            B.CodeEin.PerformClick()
            B.regAkCodeW.Text = "ABCD-1234-EFGH"
            B.regAkNamenW.Text = "Muster GmbH"
            ' The error shows for a while, then the instructions come back.
            Dim Fehlertext As String = ""
            ' The timer samples the info label every 100 ms and keeps its text only while it is
            ' red. The error text is therefore caught while the click handler is still showing it.
            ' If no tick runs during the click, Fehlertext stays empty and both Contains checks
            ' fail.
            Dim Uhr As New Timer With {.Interval = 100}
            AddHandler Uhr.Tick, Sub() If B.regAkCodeInfo.ForeColor = Drawing.Color.Red Then Fehlertext = B.regAkCodeInfo.Text
            Uhr.Start()
            B.regB.PerformClick()
            Uhr.Dispose()
            Assert.Contains(Sp.Regist(83), Fehlertext)
            Assert.Contains(Sp.Regist(91), Fehlertext)
            Assert.Equal(0, Programm.LizenzArtNr)
            Assert.True(B.Visible)
            Assert.True(B.regB.Enabled)
        End Using
        ' A stored code is refused at every start as well; without a check nothing is refused.
        Reg.Schreiben("Einstellungen", "AkCode", "ABCD-1234-EFGH")
        Assert.Equal(Sp.Regist(91), Lizenz.VersionsArtPrüfen(True))
        Assert.Equal("", Lizenz.VersionsArtPrüfen(False))
        Assert.Equal(0, Programm.LizenzArtNr)
    End Sub

    <Fact>
    Public Sub Weiter_öffnet_die_Palette()
        ' StartFunktionProgramm is non-public, so it is reached by reflection and given an empty
        ' argument list. The welcome dialog it shows is answered with Weiter by MitFenster.
        Dim Start = GetType(Global.PellaTra.My.MyApplication).GetMethod("StartFunktionProgramm", BindingFlags.NonPublic Or BindingFlags.Instance)
        MitFenster(Of BegrüßungStart)(Sub() Start.Invoke(New Global.PellaTra.My.MyApplication(), {New ReadOnlyCollection(Of String)(New String() {})}),
                                      Sub(B) B.Weiter.PerformClick())
        Dim Palette = Application.OpenForms.OfType(Of Übersicht)().Single()
        Assert.True(Palette.Visible)
        Assert.Equal("Übersicht - Demoversion", Palette.Text)
        Palette.Close()
    End Sub

    <Fact>
    Public Sub Icongröße_bleibt_für_den_nächsten_Start()
        Reg.Schreiben(Übersicht.Key, "IG", 36)
        Dim Palette = PaletteÖffnen()
        Palette.IconGröße.Value = 48
        ' Setting Value raises only ValueChanged; TrackBar raises Scroll only for user moves.
        ' Calling the protected OnScroll raises Scroll as a drag would, and the reopened palette
        ' then shows whether the size was stored and applied.
        GetType(TrackBar).GetMethod("OnScroll", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Palette.IconGröße, {EventArgs.Empty})
        Palette.Close()

        Palette = PaletteÖffnen()
        Assert.Equal(48, Palette.IconGröße.Value)
        Assert.Equal(New Drawing.Size(48, 48), Palette.mnuÜbersicht.ImageScalingSize)
        Palette.Close()
    End Sub

    <Fact>
    Public Sub Palette_zeigt_jeden_Punkt_über_der_unteren_Leiste()
        ' 2D and 3D at the default icon size, and the smallest size the slider offers.
        For Each Wahl In {(0S, 36), (2S, 36), (2S, 20)}
            Reg.Schreiben(Übersicht.Key, "IG", Wahl.Item2)
            Dim Palette = PaletteÖffnen(Wahl.Item1)
            ' The visible area is the full client width, from the top down to the bottom tool
            ' strip. Each available button's bounds are taken from strip coordinates to screen
            ' coordinates and then to palette client coordinates before the containment check.
            Dim Sichtbar As New Drawing.Rectangle(0, 0, Palette.ClientSize.Width, Palette.mnuTS.Top)
            For Each Knopf In Palette.mnuÜbersicht.Items.OfType(Of ToolStripButton)().Where(Function(x) x.Available)
                Dim Lage = Palette.RectangleToClient(Palette.mnuÜbersicht.RectangleToScreen(Knopf.Bounds))
                Assert.True(Sichtbar.Contains(Lage), $"{Knopf.Name} {Lage} {Wahl}")
            Next
            Palette.Close()
        Next
        ' IG goes back to its default of 36, so other tests open the palette at the usual size.
        Reg.Schreiben(Übersicht.Key, "IG", 36)
    End Sub

    <Fact>
    Public Sub Palettenpunkt_ohne_Teil_zeigt_die_Meldung()
        Dim Palette = PaletteÖffnen()
        ' A click on an item of the palette's strip (as the mouse does it).
        Dim Klick = GetType(ToolStrip).GetMethod("OnItemClicked", BindingFlags.NonPublic Or BindingFlags.Instance)
        ' PerformClick on the item would raise only the item's own Click event. OnItemClicked
        ' raises the strip's ItemClicked event, which a real mouse click also raises.
        Dim Text = Meldung(Sub() Klick.Invoke(Palette.mnuÜbersicht, {New ToolStripItemClickedEventArgs(Palette.mnuS_OFZ)}))
        ' The expected text is Te(44), Te(45) and the item code S_OF followed by two spaces,
        ' joined by line breaks.
        Assert.Equal(Sp.Te(44) & vbNewLine & Sp.Te(45) & vbNewLine & "S_OF  ", Text)
        Assert.Equal("UE", CStr(Reg.Lesen("Einstellungen", "WinView")))
        Palette.Close()
    End Sub

    <Fact>
    Public Sub Palette_tritt_zur_Seite_und_kommt_zurück()
        Dim Palette = PaletteÖffnen()
        Dim Text = Meldung(Sub() Fu.StarteBefehl("*L", "B_LI", ""))
        Assert.False(Palette.Visible)
        Fu.StarteBefehl("*O", "*L", "")
        Assert.True(Palette.Visible)
        Palette.Close()
    End Sub

    <Fact>
    Public Sub Vorgabe_überschreibt_keinen_Wert()
        Reg.Schreiben("Test", "Wert", 7)
        ' Vorgabe leaves an existing value alone and reports through Neu that nothing was new.
        ' Reading a name that does not exist returns Nothing and sets Fehler.
        Reg.Vorgabe("Test", "Wert", 3)
        Assert.False(Reg.Neu)
        Assert.Equal(7, CInt(Reg.Lesen("Test", "Wert")))
        Reg.Schreiben("Test", "Wahr", True)
        Assert.True(CBool(Reg.Lesen("Test", "Wahr")))
        Assert.Null(Reg.Lesen("Test", "Fehlt"))
        Assert.True(Reg.Fehler)
    End Sub
End Class
