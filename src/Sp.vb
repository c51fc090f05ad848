''' <summary>
''' Texts of the program in the current language. AktuelleSpracheEinlesen reads the block [Nr] of
''' the file AktuelleSprache.PmX beside the program; each line there is Abschnitt(Index)=Text and
''' fills Sp.Abschnitt(Index).
''' </summary>
Module Sp
    Public Const SprachDatei As String = "AktuelleSprache.PmX"
    ''' <summary>Language: 0 German, 1 English (stored as Einstellungen\SpracheNr).</summary>
    Public Nr As Short

    Public AL3(), Alle(), An(), ATT(), BB3(), Bem(), BL(), Bo() As String
    Public BO3(), BT(), BuS(), BZ(), CAD(), DE(), Des(), Ed() As String
    Public EI3(), Eingabe(), Eins(), Einstell(), ER(), Fas(), Fe(), Fed() As String
    Public FLT(), FR3(), Fre(), GC3(), Ge(), GE3(), GS(), GZ3() As String
    Public Hilfe(), Ka(), La(), LS(), Mass(), Mit(), Mu(), ND() As String
    Public NT3(), Nu(), OB(), OFZ(), PL3(), Pol(), PosEi(), PosER() As String
    Public PosListe(), PosSo(), PosSt(), Pro(), Ra(), RA3(), Rad(), Rae() As String
    Public Ref(), Regist(), SA(), Sch(), Schw(), Se(), SE3(), SI() As String
    Public SiRi(), Sprache(), SRA(), SS(), SSI(), SV(), Sw(), Te() As String
    Public TE3(), Text(), Tol(), Txt(), Ues(), Ver(), Wälz(), ZA() As String
    Public ZAA(), ZE3(), Zen(), Zoom(), ZPv() As String

    ''' <summary>Reads the texts of language Nr; False when the file is missing.</summary>
    Public Function AktuelleSpracheEinlesen() As Boolean
        Dim Datei As String = IO.Path.Combine(IO.Path.GetDirectoryName(Reflection.Assembly.GetExecutingAssembly().Location), SprachDatei)
        If Not IO.File.Exists(Datei) Then Return False
        Reg.Vorgabe("Einstellungen", "SpracheNr", 0)
        Nr = CShort(Reg.Lesen("Einstellungen", "SpracheNr"))

        ' Section names match case-insensitively, and each section keeps its texts sorted by
        ' index.
        Dim Texte As New Dictionary(Of String, SortedDictionary(Of Integer, String))(StringComparer.OrdinalIgnoreCase)
        Dim Block As String = ""
        For Each Zeile As String In IO.File.ReadAllLines(Datei, System.Text.Encoding.UTF8)
            If Zeile.Trim = "" OrElse Zeile.StartsWith(";") Then Continue For
            ' A header line sets the current block with brackets and spaces trimmed, so "[ 1 ]"
            ' gives "1".
            If Zeile.StartsWith("[") Then Block = Zeile.Trim("["c, "]"c, " "c) : Continue For
            ' Only lines in the block whose name equals the language number are kept.
            If Block <> CStr(Nr) Then Continue For
            ' Math.Max keeps Substring valid when a line has no "(".
            Dim Klammer = Zeile.IndexOf("("c), Gleich = Zeile.IndexOf(")="), Abschnitt = Zeile.Substring(0, Math.Max(Klammer, 0))
            ' A line needs a name before "(" and ")=" after it; other lines are skipped.
            If Klammer < 1 OrElse Gleich < Klammer Then Continue For
            If Not Texte.ContainsKey(Abschnitt) Then Texte(Abschnitt) = New SortedDictionary(Of Integer, String)
            ' A later line with the same index replaces the earlier text.
            Texte(Abschnitt)(CInt(Zeile.Substring(Klammer + 1, Gleich - Klammer - 1))) = Zeile.Substring(Gleich + 2)
        Next

        ' Every public String() field of this module is filled by its name, so a new array field
        ' here picks up the matching section.
        For Each Feld In Reflection.MethodBase.GetCurrentMethod().DeclaringType.GetFields()
            If Feld.FieldType IsNot GetType(String()) Then Continue For
            ' Fields with no section in the file get an empty array.
            Dim Liste(-1) As String
            If Texte.ContainsKey(Feld.Name) Then
                ' Sized to the largest index, so indices 1 and 5 give six entries, with 0, 2, 3
                ' and 4 left Nothing.
                ReDim Liste(Texte(Feld.Name).Keys.Max)
                For Each T In Texte(Feld.Name) : Liste(T.Key) = T.Value : Next
            End If
            Feld.SetValue(Nothing, Liste)
        Next
        Return True
    End Function
End Module
