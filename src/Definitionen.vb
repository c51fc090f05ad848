' Declares the project-wide shared state: registry paths, file names, identifier constants,
' mutable globals, and the record structures that other code fills and passes around. Apart from
' one initializer there is no logic here. Module members are visible to the whole project without
' qualification, so every field below is shared process-wide. Fields initialized inline get their
' values when the module is first touched. Array fields inside the structures stay Nothing until
' sized with ReDim, so callers must allocate them before indexing.
Imports Bricscad = BricscadApp
Imports BricscadDb
Imports GEO = BricscadGeometry
Imports Gl = BricscadApp.AcadApplication

Module Definitionen

    ''' <summary>
    ''' A field rather than a Const, so its value can be reassigned at runtime.
    ''' </summary>
    Public BcadSchlüsselNamen As String = "BricscadApp.AcadApplication.20.0"

    ''' <summary>
    ''' Full root-prefixed path ending in a backslash, so a value name can be appended directly.
    ''' </summary>
    Public Const BCADKeyStart_64 As String = "HKEY_CURRENT_USER\Software\Bricsys\BricsCAD\V20x64\"
    Public Const BCADshapeKeyStart_64 As String = "HKEY_CURRENT_USER\Software\Bricsys\BricsCAD Shape\V20x64\"

    Public BCadObj As Bricscad.AcadApplication
    Public BCadVersion As Short
    Public Taste_ESC_gedrückt As Boolean = False
    Public CadMsgZ As Short = 0
    ''' <summary>
    ''' Declared without a type, so it is an Object that starts as Nothing; a Boolean test of
    ''' Nothing yields False.
    ''' </summary>
    Public FensterSkalierungGesperrt
    ''' <summary>
    ''' A Const, so any branch on it is fixed at compile time.
    ''' </summary>
    Public Const Expert As Boolean = False

    'nur bei Release 20
    Public Const AppKeyRegName As String = "HKEY_CURRENT_USER\SOFTWARE\OBVAZA_ELDABEX\"
    ''' <summary>
    ''' Relative to a hive and ending in a backslash, unlike AppKeyBcadName, which has no trailing
    ''' separator.
    ''' </summary>
    Public Const AppSubKey As String = "Software\OBVAZA_PowerMenu\20\"
    '
    Public Const AppKeyLOCAL As String = "HKEY_CURRENT_USER\"
    ''' <summary>
    ''' Root and subkey are split here (AppKeyLOCAL plus this), whereas BCADKeyStart_64 holds both
    ''' in one string.
    ''' </summary>
    Public Const AppKeyBcadName As String = "SOFTWARE\Bricsys\BricsCAD\V20"
    Public Const StilNamen As String = "PM mechanical"


    Public Const AppName1 As String = "ZENDERO_POS_NR"
    Public Const AppName2 As String = "ZENDERO_TEILE_NR"
    Public Const AppName3 As String = "ZENDERO_VIEWPORT_NR"
    Public Const AppName4 As String = "ZENDERO_ZEICH_NR"
    Public Const AppName5 As String = "ZENDERO_CNC_BOHR"
    Public Const AppName6 As String = "ZENDERO_3D_ZEICHNEN"
    Public Const AppName7 As String = "ZENDERO_ZAHNRAD"
    Public Const AppName8 As String = "ZENDERO_ZAHNRAD_LDATEN"
    Public Const AppName9 As String = "ZENDERO_ANSICHT"
    ''' <summary>
    ''' Unlike the other names, this one ends in an underscore.
    ''' </summary>
    Public Const AppName10 As String = "ZENDERO_AuswahlSatz_"
    Public Const AppName11 As String = "ZENDERO_Skalierung"
    '
    Public Const LayerNamen3DSubtract As String = "BIM_SUBTRACT"
    Public Const LayerNamen3DADD As String = "BIM_ADD"
    '
    Public Structure LayerSeitenNamenPrüfung  'zum schreiben und lesen
        ''' <summary>
        ''' LayerNummer and LayerSeitenNummer are the text forms, while LN and LSN hold the same
        ''' values as numbers, so "0200" corresponds to LN = 200 and "0" to LSN = 0; leading zeros
        ''' exist only in the strings.
        ''' </summary>
        Dim LayerNummer As String           'z.B. "0200"
        Dim LayerNamen As String            'z.B. "System_Achsenkreuz"
        Dim LayerSeitenNummer As String     'z.B. "0"
        Dim LN As Short                     'z.B. 200
        Dim LSN As Short                    'z.B. 0
        Dim LayerInPmLayerSystem As Boolean
    End Structure
    Public Const LayerNrAnzahl As Short = 15
    '

    Public DatenBankNamen As String = "PV.DBF"
    Public DatenBankSperrDatei As String = "PV.DBL"
    Public UserInfoDateinamen As String = "ProjektVerwaltungUser_" & My.User.Name.Replace("\", "_") & ".txt"


    ''' <summary>
    ''' These globals are structures, so assigning one to a local copies its scalar fields, but its
    ''' array field is a reference shared with the original.
    ''' </summary>
    Public CoTe As CTg
    Public Programm As Prog
    Public PosDatenSteuerung As PosDS
    Public DatenAltParameter As AP
    Public KlickErwFix As Boolean
    '

    Public UrlHomepage As String = "https://www.cad-werkzeuge.example"
    Public UrlFarben As String = "https://www.cad-werkzeuge.example/Schulung/RAL Farben.pdf"
    Public UrlNews As String = "https://www.cad-werkzeuge.example/Info/News/News.html"
    Public UrlHilfe As String = "https://www.cad-werkzeuge.example/Info/PellaTra/"

    Public Structure ProfDaten
        Dim TeileNr As String
        Dim Maß As String
    End Structure
    Public Structure ZahnradInfo
        Dim Kennung As String       'kurzeErkennung des Eintrages  "Zahnrad z..."
        Dim z As Double             'Zähnezahl 
        Dim m As Double             'Modul 
        ''' <summary>
        ''' A reference to the drawing entity; copies of the structure point at the same entity.
        ''' </summary>
        Dim Obj As AcadEntity       'Objekt-Adresse
        Dim DBH As Double           'Diameter am innenloch
        Dim Fehler As Boolean       'Zur Kontrolle, wenn Teilkreisdurchmesser passt
    End Structure
    Public Structure AP
        Dim Fehler As Boolean
        ''' <summary>
        ''' The field names match system-variable names, so one instance can carry a full set of
        ''' those settings at once.
        ''' </summary>
        Dim CLAYER As String
        Dim OSMODE As Short
        Dim OSMODE3D As Short
        Dim SNAPMODE As Short
        ''' <summary>
        ''' Untyped, so it accepts any value, including an array.
        ''' </summary>
        Dim SNAPUNIT
        Dim ATTREQ As Short
        Dim ATTDIA As Short
        Dim UCSICON As Short
        Dim FILEDIA As Short
        Dim TEXTSTYLE As String
        Dim CMLEADERSTYLE As String
        Dim QUADDISPLAY As Short
        Dim DYNMODE As Short
        Dim ROLLOVERTIPS As Short
        Dim ORTHOMODE As Short
        Dim AUTOSNAP As Short
    End Structure
    Public Structure Prog
        Dim Überschrift As String
        Dim LizenzArt As String ' normale Version, Startversion =0
        Dim LizenzArtNr As Short '0 Standart
        Dim BcadArt As Short '20
        Dim Communicator As Short '1.0
        Dim ProgArtWahl As Short '1 =2D; 2=3D; 3=2D und 3D
        Dim AblaufDatum As Date
        Dim AkInternetDatum As Date
        Dim LicKey As String
        Dim unbegrenzt As Boolean
    End Structure
    Public Structure CTg
        ''' <summary>
        ''' Nothing until sized; each element holds one colour set.
        ''' </summary>
        Dim HD() As CT
    End Structure
    Public Structure CT
        Dim BC1 As System.Drawing.Color       ' Backcolor Navi
        Dim BC2 As System.Drawing.Color       ' Backcolor Zeichnung
        Dim BC3 As System.Drawing.Color       ' Backcolor Display
        Dim FC1 As System.Drawing.Color       ' ForeColor Schriftfarben
    End Structure
    Public Structure PosNSPR        ' Nach der Dateierstellung abgeändert !
        Dim NamenAlias As String
        Dim Sichtbar As Boolean
        Dim PosHinzu As Boolean    ' zur Verartungssteuerung
        Dim Rechtsbündig As Boolean    ' zur Verartungssteuerung
    End Structure
    Public Structure PosDS
        Dim Zeile() As PosNSPR
    End Structure
    Public Structure AttSatz
        Dim AF As String
        Dim We As String
        Dim BE As String
    End Structure
    Public Structure LiFrei
        Dim Daten As String
        Dim Überschrift As String
        Dim Beschreibung As String
    End Structure
    Public Structure LiBohr
        Dim Daten As String
        Dim Überschrift As String
    End Structure
    '
    Public Structure LiGe
        ''' <summary>
        ''' The array length and Anzahl are not linked by any code here, so whoever fills LG must
        ''' keep Anzahl consistent with it.
        ''' </summary>
        Dim LG() As GwSatz
        Dim Anzahl As Short
        Dim Überschrift As String
        Dim Zusatzliste As String
    End Structure
    Public Structure LiSenk
        Dim Daten As String
        Dim Überschrift As String
        Dim FürSchrauben As String
        Dim SenkWinkel As Double
        Dim d2mehrFach As String
        Dim t1mehrFach As String
        Dim t1t2unterschiedlich As Boolean
        Dim DinBez As String
    End Structure
    Public Structure LiZentr
        Dim Daten As String
        Dim Überschrift As String
        Dim Beschreibung As String
    End Structure
    Public Structure LiEinstich
        Dim Daten As String    'kompletter inhalt
        ''' <summary>
        ''' Declared as System.Array, so rank and element type are decided by whatever is assigned.
        ''' </summary>
        Dim DatenZeile As Array
        Dim Überschrift As String
        Dim Beschreibung As String
    End Structure
    Public Structure LiTnut
        Dim Daten As String
        Dim Überschrift As String
        Dim Beschreibung As String
    End Structure
    Public Structure LiNuten        'New 22.02.2019
        Dim Daten As String
        Dim Länge As String
        Dim Überschrift As String
    End Structure
    Public Structure LiAtt
        ''' <summary>
        ''' Same pattern as LiGe: La and Anzahl must be kept in step by the code that fills them.
        ''' </summary>
        Dim La() As AttSatz
        Dim Anzahl As Short
    End Structure '
    '
    Public Structure GwSatz
        Dim nd As String
        Dim MutterAußen As Double
        Dim MutterKern As Double
        Dim BolzenAußen As Double
        Dim BolzenKern As Double
        Dim P As Double
        Dim Flankenwinkel As Double
    End Structure

    Public Structure DB     ' für Projektverwaltung
        ''' <summary>
        ''' Every field is a String, including date, scale and weight, so any numeric handling needs
        ''' explicit conversion.
        ''' </summary>
        Dim Index As String
        Dim DateiNamen As String
        Dim CadBezeichnung1 As String
        Dim CadBezeichnung2 As String
        Dim CadZeichnungsNamen As String
        Dim CadErstellerNamen As String
        Dim CadErstellDatum As String
        Dim CadWaermebehandlung As String
        Dim CadOberflaeche As String
        Dim CadMassstab As String
        Dim CadWerkstoff As String
        Dim CadGewicht As String
        Dim Bemerkung As String
    End Structure
    Public Structure Toleranz
        ''' <summary>
        ''' Single gives about seven significant digits, which limits how finely the nominal size
        ''' and deviations can be stored.
        ''' </summary>
        Dim Nennmaß As Single
        Dim ToleranzBuchtaben As String
        Dim Qualität As Short
        Dim OberesAbmaß As Single
        Dim UnteresAbmaß As Single
        Dim Größtmaß As Single
        Dim Kleinstmaß As Single
        Dim Liste As String
        Dim Fehler As Boolean
    End Structure
    Public Structure Wahl
        ''' <summary>
        ''' Nothing until sized.
        ''' </summary>
        Dim Daten() As WahlWert
        Dim AKDatenSatz As Short
        Dim Flankenwinkel As Double
    End Structure
    Public Structure WahlWert
        Dim Normnamen As String
        Dim GewindeartNr As Short
        Dim AnsichsNr As String
        Dim Indexdatenliste As Short
        Dim Indexlägenliste As Short
    End Structure
    '
    Public Structure AttNamenListe
        Dim Dateinamen() As String
    End Structure
    '
    Public Structure EinSatz
        Dim d1 As Double
        Dim d2 As Double
        Dim m As Double
        Dim N As Double
        Dim s As Double
        Dim a As Double
        Dim B As Double
        Dim d5 As Double
    End Structure
    '

    Public Structure PosNrSatz
        Dim PosAnzeige As String        ' Text für Anzeige
        Dim Positionsnummer As String
        Dim ZeichnungNr As String
        Dim Bezeichnung1 As String
        Dim Bezeichnung2 As String
        ''' <summary>
        ''' A Short, so quantities above 32767 overflow.
        ''' </summary>
        Dim Stückzahl As Short
        Dim Länge As Double
        Dim Breite As Double
        Dim Höhe As Double
        Dim Gewicht As Double
        Dim PreisStück As Double
        Dim PreisStückEinheit As String
        Dim PreisLGF As Double            ' Länge/Gewicht/Fläche 
        Dim PreisLGFEinheit As String ' Einheit bleib erhalten
        Dim Bemerkung As String
        Dim LängenEinheit As String   ' Einheit der Maße
        Dim GewichtsEinheit As String ' Einheit des Gewichtes
        Dim TeileNr As String

        'für Verarbeitung wenn Blockname verändert werden soll
        Dim TeileMaß As String        ' Maß Verarbeitungsdatei

        'für automatisches Erstellen der Objekte
        Dim Fehler As Boolean        ' wenn nicht alle Anforderungen erfüllt
        ''' <summary>
        ''' Untyped, so it can hold an entity reference or any other value.
        ''' </summary>
        Dim Objekt
        Dim Texthöhe As Double
        Dim WahlPositionsText As String
        Dim TextPosition As Short
        Dim Symbol As Short
        Dim Trennzeichen As String
        Dim Umranden As Boolean
        Dim FarbeAnpassen As Boolean
        Dim Volumen As Double
        Dim VolumenEinheit As String
        Dim UmrandungsArt As Short
        Dim Dichte As Double        ' Punktmuster
        Dim DichteEinheit As String ' Punktmuster
        Dim Material As String      ' Punktmuster
        Dim Objekthöhe As Double    ' Punktmuster

    End Structure
    '
    Public Structure BoLoSatz  ' wird in Verarbeitungsdatei angelegt
        ''' <summary>
        ''' Nothing until sized.
        ''' </summary>
        Dim BLS() As BohrLochList
    End Structure
    Public Structure BohrLochList
        Dim NR As Short
        Dim Du As String
        Dim Tol As String
        Dim X As Double
        Dim Y As Double
        Dim Z As Double
        Dim LG As Double
        Dim LS As Double
        Dim SW As Double
        Dim Art As String
        Dim Bem As String
        ''' <summary>
        ''' Untyped; the existing comment lists small integer codes, but any value can be stored.
        ''' </summary>
        Dim Obj ' Innen = 1 Al = 2 'Ausrichtung 2 Beiden zusammen Nr und Ausrichtung
        Dim ST As Double      ' Startpunkt
        Dim So As Double      ' Scheiben OFfset
    End Structure
    '
    Public Structure RwEingabe2Punkt
        ''' <summary>
        ''' VBFixedArray does not allocate anything in a field declaration; it only records the
        ''' bounds. (1, 2) means indices 0..1 by 0..2, a 2×3 array, so L3P is 3×3 and EpS is 1×3.
        ''' </summary>
        <VBFixedArray(1, 2)> Public L2P(,) As Double   'L2PKoOrd
        <VBFixedArray(2, 2)> Public L3P(,) As Double    'L3PKoOrd
        <VBFixedArray(0, 2)> Public EpS(,) As Double      'ersterPunktStandart
        Public Richtung As Boolean                    'Einrohr von Punkt 2 nach Punkt 1
        Public Fehler As Boolean                      'Wenn fehlerhaft sind alle Werte "0"
        ''' <summary>
        ''' Must run before any element is read or written, because the three arrays are Nothing
        ''' until then. ReDim without Preserve discards existing contents, so calling it again
        ''' resets every coordinate to 0. Because this is a structure, call it on the variable that
        ''' will be used; calling it on a copy allocates only the copy's arrays.
        ''' </summary>
        Public Sub Initialize()
            ReDim L2P(1, 2)
            ReDim L3P(2, 2)
            ReDim EpS(0, 2)
        End Sub
    End Structure
    '


End Module
