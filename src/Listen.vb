Option Strict Off
Option Explicit On

Imports System.IO

''' <summary>
''' Die Normtabellen der Dialoge. Jede Tabelle ist eine Textdatei im Ordner "Listen" neben dem
''' Programm: Zeilen "#Feld=Wert" geben Zusatzfelder, die erste andere Zeile ist die Überschrift
''' (Spalten durch "|" getrennt), jede weitere eine Datenzeile. Die Datenzeilen gehen durch "♪"
''' verbunden an die Dialoge.
''' </summary>
Module Listen

    Public Const Zeilentrenner As Char = ChrW(9834)

    Public Enum Gewindeart As Short
        DIN13 = 1           ' Metrisch Regelgewinde
        DIN13Fein = 2       ' Metrisch Feingewinde
        ISO1 = 3            ' Rohrgewinde (ISO 228-1)
        Pg = 4
        TR_DIN103 = 5       ' Trapezgewinde
        NPT = 6
        Rd = 7
        Kegel = 8
        KegelFein = 9
    End Enum

    Public Function ListenOrdner() As String
        Return Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Listen")
    End Function

    ''' <summary>
    ''' Liest die Tabelle Name: Felder("Überschrift"), Felder("Daten") und die "#"-Felder. Fehlt
    ''' die Datei, sind alle Felder leer.
    ''' </summary>
    Public Function TabelleLesen(ByVal Name As String) As Dictionary(Of String, String)
        Dim Felder As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
        Felder("Überschrift") = ""
        Felder("Daten") = ""
        Dim Datei As String = Path.Combine(ListenOrdner, Name & ".txt")
        If Not File.Exists(Datei) Then Return Felder
        Dim Daten As New List(Of String)
        Dim KopfDa As Boolean = False
        For Each z As String In File.ReadAllLines(Datei, System.Text.Encoding.UTF8)
            If z.Trim = "" Then Continue For
            If z.StartsWith("#") Then
                Dim p As Integer = z.IndexOf("="c)
                If p > 1 Then Felder(z.Substring(1, p - 1).Trim) = z.Substring(p + 1)
            ElseIf Not KopfDa Then
                Felder("Überschrift") = z
                KopfDa = True
            Else
                Daten.Add(z)
            End If
        Next
        Felder("Daten") = String.Join(Zeilentrenner, Daten)
        Return Felder
    End Function

    Private Function Feld(ByVal F As Dictionary(Of String, String), ByVal Name As String) As String
        If F.ContainsKey(Name) Then Return F(Name)
        Return ""
    End Function

    ''' <summary>Gewindetabelle der Art: nd | MutterAußen d | MutterKern D1 | BolzenAußen d3 (der Kern des Bolzens, wie die Dialoge ihn lesen) | BolzenKern d4 | P | Flankenwinkel; bei Kegelgewinde (8, 9) Bolzen außen, dann Bolzen Kern.</summary>
    Public Function GewindeListen(ByVal Art As Gewindeart) As LiGe
        Dim F = TabelleLesen("Gewinde" & CInt(Art).ToString)
        Dim L As LiGe
        L.Überschrift = F("Überschrift")
        L.Zusatzliste = Feld(F, "Zusatzliste")
        Dim Zeilen() As String = If(F("Daten") = "", New String() {}, F("Daten").Split(Zeilentrenner))
        ReDim L.LG(Zeilen.Length - 1)
        For i As Integer = 0 To Zeilen.Length - 1
            Dim w() As String = Zeilen(i).Split("|"c)
            L.LG(i).nd = w(0).Trim
            L.LG(i).MutterAußen = Fu.StringInDouble(w(1))
            L.LG(i).MutterKern = Fu.StringInDouble(w(2))
            L.LG(i).BolzenAußen = Fu.StringInDouble(w(3))
            L.LG(i).BolzenKern = Fu.StringInDouble(w(4))
            L.LG(i).P = Fu.StringInDouble(w(5))
            L.LG(i).Flankenwinkel = Fu.StringInDouble(w(6))
        Next
        L.Anzahl = CShort(Zeilen.Length)
        Return L
    End Function

    ''' <summary>Die Maßstäbe, "A:B | Faktor" je Eintrag, durch "♪" getrennt.</summary>
    Public Function Maßstab() As String
        Return TabelleLesen("Masstab")("Daten")
    End Function

    ''' <summary>Füllt die Auswahl mit den Spitzenwinkeln der Bohrer.</summary>
    Public Sub SpitzenwinkleListe(ByVal Auswahl As ComboBox)
        Auswahl.Items.Clear()
        For Each w As String In TabelleLesen("Spitzenwinkel")("Daten").Split(Zeilentrenner)
            If w.Trim <> "" Then Auswahl.Items.Add(w.Trim)
        Next
    End Sub

    Public Function BohrungsListen() As LiBohr
        Dim F = TabelleLesen("Bohrungen")
        Return New LiBohr With {.Überschrift = F("Überschrift"), .Daten = F("Daten")}
    End Function

    ''' <summary>RAL-Farben als flache Dreiergruppen: Name, Beschreibung, "r,g,b".</summary>
    Public Function RalListen() As Array
        Dim l As New List(Of String)
        For Each z As String In TabelleLesen("RAL")("Daten").Split(Zeilentrenner)
            If z.Trim <> "" Then l.AddRange((z & "||").Split("|"c).Take(3))
        Next
        Return l.ToArray
    End Function

    Public Function EinstichListen(ByVal Norm As String) As LiEinstich
        Dim F = TabelleLesen("Einstich_" & Norm)
        Return New LiEinstich With {.Überschrift = F("Überschrift"), .Daten = F("Daten"), .Beschreibung = Feld(F, "Beschreibung"),
                                    .DatenZeile = F("Daten").Split(Zeilentrenner)}
    End Function

    Public Function ZentrierbohrungsListen(ByVal Norm As String) As LiZentr
        Dim F = TabelleLesen("Zentrierbohrung_" & Norm)
        Return New LiZentr With {.Überschrift = F("Überschrift"), .Daten = F("Daten"), .Beschreibung = Feld(F, "Beschreibung")}
    End Function

    Public Function FreistichListen(ByVal Norm As String) As LiFrei
        Dim F = TabelleLesen("Freistich_" & Norm)
        ' Der Dialog sucht die Spalten des Durchmesserbereichs unter Sp.Fre(11) und Sp.Fre(12), also in der aktuellen Sprache.
        Dim Kopf() As String = F("Überschrift").Split("|"c)
        Kopf(0) = Sp.Fre(11) : Kopf(1) = Sp.Fre(12)
        Return New LiFrei With {.Überschrift = String.Join("|", Kopf), .Daten = F("Daten"), .Beschreibung = Feld(F, "Beschreibung")}
    End Function

    Public Function SenkungsListen(ByVal Norm As String) As LiSenk
        Dim F = TabelleLesen("Senkung_" & Norm)
        Return New LiSenk With {.Überschrift = F("Überschrift"), .Daten = F("Daten"), .FürSchrauben = Feld(F, "FürSchrauben"),
                                .SenkWinkel = Fu.StringInDouble(Feld(F, "SenkWinkel")), .d2mehrFach = Feld(F, "d2mehrFach"),
                                .t1mehrFach = Feld(F, "t1mehrFach"), .t1t2unterschiedlich = Feld(F, "t1t2unterschiedlich") = "True",
                                .DinBez = Feld(F, "DinBez")}
    End Function

    Public Function NutenListen(ByVal Art As Short) As LiNuten
        Dim F = TabelleLesen("Nuten" & Art.ToString)
        Return New LiNuten With {.Überschrift = F("Überschrift"), .Daten = F("Daten"), .Länge = Feld(F, "Länge")}
    End Function

    ''' <summary>
    ''' ISO-Toleranz für Nennmaß, Toleranzbuchstaben und Qualität aus der Tabelle
    ''' "Toleranz_Buchstabe": Kopfzeile die oberen Grenzen der Nennmaßbereiche, jede Datenzeile
    ''' eine Qualität mit "oben;unten" (µm) je Bereich. Liste ist die ganze Tabelle (Kopf ♪ Zeilen).
    ''' Fehler, wenn Nennmaß, Buchstabe oder Qualität nicht in der Tabelle stehen.
    ''' </summary>
    Public Function ListenToleranzen(ByVal Nennmaß As String, ByVal Buchstaben As String, ByVal Qualität As String) As Toleranz
        Dim T As Toleranz
        Buchstaben = Buchstaben.Trim
        T.Nennmaß = CSng(Fu.StringInDouble(Nennmaß))
        T.ToleranzBuchtaben = Buchstaben
        T.Qualität = CShort(Val(Qualität))
        T.Fehler = True
        ' Groß- und Kleinbuchstaben (Bohrung/Welle) sind verschiedene Tabellen.
        Dim Name As String = "Toleranz_" & If(Buchstaben = Buchstaben.ToUpper, "B_", "W_") & Buchstaben
        Dim F = TabelleLesen(Name)
        T.Liste = F("Überschrift") & If(F("Daten") = "", "", Zeilentrenner & F("Daten"))
        If F("Daten") = "" Then Return T
        Dim Grenzen() As String = F("Überschrift").Split("|"c)
        Dim Bereich As Integer = -1
        For i As Integer = 0 To Grenzen.Length - 1
            If T.Nennmaß <= Fu.StringInDouble(Grenzen(i)) Then Bereich = i : Exit For
        Next
        If Bereich < 0 Or T.Nennmaß <= 0 Then Return T
        For Each z As String In F("Daten").Split(Zeilentrenner)
            Dim w() As String = z.Split("|"c)
            If w(0).Trim = Qualität.Trim AndAlso Bereich + 1 < w.Length Then
                Dim a() As String = w(Bereich + 1).Split(";"c)
                If a.Length < 2 Then Return T
                T.OberesAbmaß = CSng(Fu.StringInDouble(a(0)) / 1000)
                T.UnteresAbmaß = CSng(Fu.StringInDouble(a(1)) / 1000)
                T.Größtmaß = T.Nennmaß + T.OberesAbmaß
                T.Kleinstmaß = T.Nennmaß + T.UnteresAbmaß
                T.Fehler = False
                Return T
            End If
        Next
        Return T
    End Function

    '-----------------------------
    ' Referenzlisten (Teilenummer -> Daten), Tabulator-getrennt im Programmdaten-Ordner
    '-----------------------------

    Private Function RefDatei(ByVal Name As String) As String
        Return Path.Combine(CStr(Reg.Lesen("Pfad", "ProgrammDaten")).Replace("\", Path.DirectorySeparatorChar), Name)
    End Function

    Private Sub RefListeLesen(ByVal Datei As String, ByVal Liste As DataGridView)
        Liste.Rows.Clear()
        If Not File.Exists(Datei) Then Exit Sub
        For Each z As String In File.ReadAllLines(Datei, System.Text.Encoding.UTF8)
            If z = "" Then Continue For
            Dim w() As String = z.Split(vbTab)
            Dim r As Integer = Liste.Rows.Add()
            For i As Integer = 0 To Math.Min(w.Length, Liste.Columns.Count) - 1
                Liste.Rows(r).Cells(i).Value = w(i)
            Next
        Next
    End Sub

    Private Sub RefListeSchreiben(ByVal Datei As String, ByVal Liste As DataGridView)
        Dim Zeilen As New List(Of String)
        For Each r As DataGridViewRow In Liste.Rows
            If r.IsNewRow Then Continue For
            Dim w As New List(Of String)
            For Each c As DataGridViewCell In r.Cells
                w.Add(Fu.StringIfNothing(c.Value))
            Next
            Zeilen.Add(String.Join(vbTab, w))
        Next
        Directory.CreateDirectory(Path.GetDirectoryName(Datei))
        File.WriteAllLines(Datei, Zeilen, System.Text.Encoding.UTF8)
    End Sub

    Public Sub ProgrammRefListeLesen(ByVal Liste As DataGridView)
        RefListeLesen(RefDatei("ProgrammRefListe.txt"), Liste)
    End Sub

    Public Sub ProgrammRefListeSchreiben(ByVal Liste As DataGridView)
        RefListeSchreiben(RefDatei("ProgrammRefListe.txt"), Liste)
    End Sub

    Public Sub KundenRefListeLesen(ByVal Liste As DataGridView)
        RefListeLesen(RefDatei("KundenRefListe.txt"), Liste)
    End Sub

    Public Sub KundenRefListeSchreiben(ByVal Liste As DataGridView)
        RefListeSchreiben(RefDatei("KundenRefListe.txt"), Liste)
    End Sub

End Module
