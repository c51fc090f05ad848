' Tests of the shared modules Fu, Listen and Strato (numbers, angles, bits, standard tables, SFTP).
Imports Xunit

Public Class SharedTests

    <Theory>
    <InlineData("2,5", 2.5)>
    <InlineData("2.5", 2.5)>
    <InlineData(" -0,75 ", -0.75)>
    <InlineData("1.234,5", 1234.5)>
    <InlineData("1,234.5", 1234.5)>
    <InlineData("", 0.0)>
    <InlineData("abc", 0.0)>
    Public Sub ZahlMitKommaOderPunkt(text As String, erwartet As Double)
        ' Assert.Equal with precision 9 compares after rounding to 9 decimals. Comma and point
        ' both work as the decimal mark; when both appear, the later one is taken as decimal
        ' (1.234,5 and 1,234.5 both give 1234.5). Empty or unreadable text gives 0 rather than an
        ' exception.
        Assert.Equal(erwartet, Fu.StringInDouble(text), 9)
    End Sub

    <Fact>
    Public Sub ZahlAlsTextMitPunkt()
        ' Format "D" turns comma input into point-decimal text.
        Assert.Equal("2.5", Fu.StringInZahl("2,5", "D"))
        ' Format "I" rounds to a whole number: 2.6 becomes 3.
        Assert.Equal("3", Fu.StringInZahl("2,6", "I"))
        ' Nothing reads as 0, like empty text.
        Assert.Equal(0.0, Fu.StringInDouble(Nothing))
    End Sub

    <Fact>
    Public Sub GradUndBogenmass()
        Assert.Equal(Math.PI, Fu.GradInBogenmass(180), 12)
        Assert.Equal(90.0, Fu.BogenmassInGrad(Math.PI / 2), 12)
        ' Converting 30 degrees to radians and back must return 30 to 12 decimals.
        Assert.Equal(30.0, Fu.BogenmassInGrad(Fu.GradInBogenmass(30)), 12)
    End Sub

    <Fact>
    Public Sub BitsImWert()
        Assert.True(Fu.BitInBytevorhanden(35, 32))      ' OSMODE 35 = 1 + 2 + 32
        ' Mask 3 covers bits 1 and 2, both set in 35.
        Assert.True(Fu.BitInBytevorhanden(35, 3))
        ' Bit 4 is clear in 35 (1 + 2 + 32), and a zero mask counts as not present.
        Assert.False(Fu.BitInBytevorhanden(35, 4))
        Assert.False(Fu.BitInBytevorhanden(35, 0))
    End Sub

    <Fact>
    Public Sub GewindeListeLesen()
        Dim L = Listen.GewindeListen(Listen.Gewindeart.DIN13)
        Assert.True(L.Anzahl > 0)
        ' Anzahl must match the number of parsed entries in LG.
        Assert.Equal(L.Anzahl, L.LG.Length)
        Dim M10 = L.LG.First(Function(g) g.nd = "10")
        Assert.Equal(1.5, M10.P)
        Assert.Equal(8.376, M10.MutterKern, 6)
        Assert.Equal(60.0, M10.Flankenwinkel)
        ' The header holds 8 columns separated by pipes.
        Assert.Equal(8, L.Überschrift.Split("|"c).Length)
    End Sub

    <Fact>
    Public Sub TabellenMitZeilenUndZusatzfeldern()
        ' Entries are separated by ChrW(9834); within an entry the fields are pipe-separated, and
        ' the scale text comes first.
        Dim m() As String = Listen.Maßstab().Split(ChrW(9834))
        Assert.Contains(m, Function(e) e.Split("|"c)(0).Trim = "1:2")
        Dim e1 = Listen.EinstichListen("DIN471")
        Assert.StartsWith("d1|d2|m|n", e1.Überschrift)
        ' Table data keeps the decimal comma: the first row starts with d1 10 and d2 9,6.
        Assert.StartsWith("10|9,6", e1.Daten)
        Assert.NotEqual("", e1.Beschreibung)
        ' Eine Norm ohne Tabelle gibt leere Daten, kein Fehler.
        Assert.Equal("", Listen.EinstichListen("GIBTESNICHT").Daten)
    End Sub

    <Fact>
    Public Sub IsoToleranzen()
        Dim H7 = Listen.ListenToleranzen("10", "H", "7")
        Assert.False(H7.Fehler)
        Assert.Equal(0.015F, H7.OberesAbmaß, 5)
        Assert.Equal(0.0F, H7.UnteresAbmaß, 5)
        ' The largest size is the nominal size plus the upper deviation: 10 + 0.015 = 10.015.
        Assert.Equal(10.015F, H7.Größtmaß, 4)
        ' Bereichsgrenze: 18 gehört zu "über 10 bis 18".
        Dim g6 = Listen.ListenToleranzen("18", "g", "6")
        Assert.Equal(-0.006F, g6.OberesAbmaß, 5)
        Assert.Equal(-0.017F, g6.UnteresAbmaß, 5)
        Assert.True(Listen.ListenToleranzen("10", "H", "3").Fehler)     ' Qualität fehlt
        ' s hat über 50 feinere Bereiche: 65 liegt in "über 50 bis 65", 70 in "über 65 bis 80".
        Assert.Equal(0.072F, Listen.ListenToleranzen("65", "s", "6").OberesAbmaß, 5)
        Assert.Equal(0.059F, Listen.ListenToleranzen("70", "s", "6").UnteresAbmaß, 5)
        Assert.True(Listen.ListenToleranzen("501", "H", "7").Fehler)    ' Nennmaß außerhalb
        Assert.True(Listen.ListenToleranzen("10", "ZC", "7").Fehler)    ' keine Tabelle
    End Sub

    ''' <summary>Needs the local server of stubs/sftp/start.sh (started by .ci/run) and its settings.</summary>
    <Fact>
    Public Sub DateiUeberSftpHolen()
        ' The SFTP steps below need a network connection.
        Assert.True(Fu.InternetOk())
        Try
            Assert.True(Strato.Verbinden("PM"))
            Assert.True(Strato.Verbunden())
            Dim SE = Strato.VerzeichnisLesen("Download/PM-Daten/")
            ' The callers skip entries 0 and 1.
            Assert.Equal(".", SE(0).Name)
            Assert.Equal("..", SE(1).Name)
            Assert.Contains(SE, Function(f) f.Name = "Flansche")
            ' A fresh GUID folder under the temp path keeps separate runs from overwriting each
            ' other's download.
            Dim Ziel = Path.Combine(Path.GetTempPath(), "pellatra-tests", Guid.NewGuid().ToString("N"), "Flansch.dwg")
            Assert.True(Strato.DownloadFile("Download/PM-Daten/Flansche/ObvazaPbl_Flansch.dwg", Ziel))
            Assert.StartsWith("AC1032", File.ReadAllText(Ziel))
            ' A missing remote file makes DownloadFile return False.
            Assert.False(Strato.DownloadFile("Download/PM-Daten/Flansche/fehlt.dwg", Ziel & "2"))
            ' A missing directory returns Nothing instead of an empty listing.
            Assert.Null(Strato.VerzeichnisLesen("Download/fehlt"))
            ' The update file starts with a four-part dotted number followed by CRLF.
            Assert.Matches("^\d+\.\d+\.\d+\.\d+\r\n", Strato.UpdateDateiLesen())
        Finally
            ' Closing in Finally ends the session even when an assert fails, so the check after
            ' the block holds.
            Strato.Schliesen()
        End Try
        Assert.False(Strato.Verbunden())
    End Sub

End Class
