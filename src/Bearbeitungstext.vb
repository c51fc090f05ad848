' Lets the user compose a text annotation, preview its leader layout in a picture box and place it
' in a CAD drawing. Settings are persisted through Reg under Key and read back in the handlers and
' in Ok, so the stored value, not the control state, drives painting and placement. These settings
' include the layout kind "Art", the text height, the end symbol, column visibility and the two
' inputs. A list of saved texts is loaded from and written back to TEXT.TXT in the program data
' folder, one pipe-separated row per line, with line breaks inside a field stored as \P. The
' aktuall flag is off during Load and during programmatic list or input changes, so change
' handlers don't write settings or the file mid-update; Ok hides the window, brackets all drawing
' work between the CAD save and restore calls, then shows the window again.
Option Strict Off
Option Explicit On
Imports System.ComponentModel
Imports System.IO
Imports System.Runtime.InteropServices

Friend Class Bearbeitungstext
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Section name passed with every Reg call of this form, so all its settings share it;
    ''' Fu.FensterAnpassen receives it too.
    ''' </summary>
    Public Const Key As String = "Text1"
    ''' <summary>
    ''' Set True only at the end of Text_Load; handlers that persist settings, save the list or
    ''' forward window moves check it first, and code that changes controls itself clears it
    ''' temporarily so those handlers stay quiet.
    ''' </summary>
    Public aktuall As Boolean
    ''' <summary>
    ''' Appended directly to the ProgrammDaten path without a separator; the same full path is used
    ''' for reading, writing and opening in Notepad.
    ''' </summary>
    Public Const TextDateiNamen As String = "TEXT.TXT"
    ''' <summary>
    ''' Passed to Fu.FensterAnpassen and, on closing, as the first argument to Fu.StarteBefehl.
    ''' </summary>
    Public Const StartCode As String = "S_TE"
    Private Const FensterArt As FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle

    Private Sub Text_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        ' versteckte Registry schreiben
        Reg.Schreiben(Key, "L", 0)
        Reg.Schreiben(Key, "T", 0)

        ' Written unconditionally on every load, unlike the Vorgabe defaults below; width 380 to
        ' 600, height 275 to 600.
        Reg.Schreiben(Key, "Wmin", 380)
        Reg.Schreiben(Key, "Wmax", 600)
        Reg.Schreiben(Key, "Hmin", 275)
        Reg.Schreiben(Key, "Hmax", 600)

        ' normale Registry lesen / vorgeben
        Reg.Vorgabe(Key, "LP", 0)
        ' Art selects the layout 0 to 7 drawn in PictureBox1_Paint and placed by Ok; the default 3
        ' is a leader running into an underline.
        Reg.Vorgabe(Key, "Art", 3)
        ' TextHöhe 1 to 8 maps to heights 2.5, 3.5, 5, 7, 10, 14, 20 and 30 in Ok and picks the
        ' preview color; the default 2 gives 3.5.
        Reg.Vorgabe(Key, "TextHöhe", 2)
        Reg.Vorgabe(Key, "SP1ein", True)
        Reg.Vorgabe(Key, "SP2ein", False)
        Reg.Vorgabe(Key, "SP3ein", True)
        Reg.Vorgabe(Key, "Eingabe1", "Geben Sie hier Ihren Text ein" & vbCrLf & "oder wählen Sie aus der Liste einen")
        Reg.Vorgabe(Key, "Eingabe2", "001")
        Reg.Vorgabe(Key, "FarbeAnpassen", True)
        Reg.Vorgabe(Key, "Zahlerhöhen", True)
        ' Symbol is the index 0 to 7 of the eight combo entries added below; Ok translates it to a
        ' different numbering before passing it on.
        Reg.Vorgabe(Key, "Symbol", 0)
        ' 1 gives a black preview background, 0 a white one, as applied in Bild_HintergrundFarbe.
        Reg.Vorgabe(Key, "BildHinterFarbeAnpassen", 1)
        Reg.Vorgabe(Key, "TsErw", False)
        Reg.Vorgabe(Key, "TsFix", False)

        Me.Text = Sp.Text(0) & Definitionen.Programm.Überschrift

        ' Listbox
        mnuZeileEingabe.Text = Sp.Text(1)
        mnuEingabeZeile.Text = Sp.Text(2)
        mnuZeileEinfügen.Text = Sp.Text(3)
        MnuZeileLöschen.Text = Sp.Text(4)
        mnuÖffnen.Text = Sp.Text(5)
        mnuOrdnerÖffnen.Text = Sp.Text(6)

        ' mnuBild
        mnuHinSchwarz.Text = Sp.Text(7)
        mnuHinWeiß.Text = Sp.Text(8)

        ' Schaltflächen
        Art0.ToolTipText = Sp.Text(10)
        Art1.ToolTipText = Sp.Text(11)
        Art2.ToolTipText = Sp.Text(12)
        Art3.ToolTipText = Sp.Text(13)
        Art4.ToolTipText = Sp.Text(14)
        Art5.ToolTipText = Sp.Text(15)
        Art6.ToolTipText = Sp.Text(16)
        Art7.ToolTipText = Sp.Text(17)

        Sp1ein.Text = Sp.Text(19)
        Sp2ein.Text = Sp.Text(20)
        SP3ein.Text = Sp.Text(21)

        FarbeAnpassen.Text = Sp.Alle(6)
        Zahlerhöhen.Text = Sp.Text(22)
        SymbolT.Text = Sp.Text(23)

        Symbol.Items.Add(Sp.Text(24))
        Symbol.Items.Add(Sp.Text(25))
        Symbol.Items.Add(Sp.Text(26))
        Symbol.Items.Add(Sp.Text(27))
        Symbol.Items.Add(Sp.Text(28))
        Symbol.Items.Add(Sp.Text(29))
        Symbol.Items.Add(Sp.Text(30))
        Symbol.Items.Add(Sp.Text(31))

        Me.Visible = False

        ' Tooltips and the control box are only enabled when the global Einstellungen/mTT setting
        ' is true.
        If Reg.Lesen("Einstellungen", "mTT") Then
            ControlBox = True
            TT.Active = True
            TT.SetToolTip(Bild, Sp.Text(9))
            TT.SetToolTip(Eingabe1, Sp.Text(9))
            TT.SetToolTip(Eingabe2, Sp.Text(9))

            TextHöhe1.ToolTipText = Sp.Text(18) & " 2.5"
            TextHöhe2.ToolTipText = Sp.Text(18) & " 3.5"
            TextHöhe3.ToolTipText = Sp.Text(18) & " 5"
            TextHöhe4.ToolTipText = Sp.Text(18) & " 7"
            TextHöhe5.ToolTipText = Sp.Text(18) & " 10"
            TextHöhe6.ToolTipText = Sp.Text(18) & " 14"
            TextHöhe7.ToolTipText = Sp.Text(18) & " 20"
            TextHöhe8.ToolTipText = Sp.Text(18) & " 30"

            'Titelleiste
            mnuTsErw.ToolTipText = Sp.Alle(25)
            mnuTsOK.ToolTipText = Sp.Text(32)
            mnuTsFix.ToolTipText = Sp.Alle(26)
            mnuTsMin.ToolTipText = Sp.Alle(27)
            mnuTsHilf.ToolTipText = Sp.Alle(28)
            mnuTsAus.ToolTipText = Sp.Alle(29)

        Else
            ControlBox = False
            TT.Active = False
            TextHöhe.ShowItemToolTips = False
        End If

        ' aktuall is still False here, so the TextChanged handlers don't write these values
        ' straight back.
        Eingabe1.Text = Reg.Lesen(Key, "Eingabe1")
        Eingabe2.Text = Reg.Lesen(Key, "Eingabe2")

        ' Sets the background color that PictureBox1_Paint later matches against white or black to
        ' choose its fill brush.
        Bild_HintergrundFarbe()

        ' Text H
        TextHöheAk(Reg.Lesen(Key, "TextHöhe"))
        TextHöhe.Cursor = Cursors.Hand
        ' die vorgegebene Textart anhaken
        ArtAk(Reg.Lesen(Key, "Art"))
        ' Mauszeiger auf Hand ändern 
        Art.Cursor = Cursors.Hand

        ' With aktuall still False the CheckedChanged handlers skip, so column visibility is
        ' applied explicitly below.
        Sp1ein.Checked = Reg.Lesen(Key, "SP1ein")
        Sp2ein.Checked = Reg.Lesen(Key, "SP2ein")
        SP3ein.Checked = Reg.Lesen(Key, "SP3ein")

        TextListe.Columns("S1").Visible = Sp1ein.Checked
        TextListe.Columns("S2").Visible = Sp2ein.Checked
        TextListe.Columns("S3").Visible = SP3ein.Checked

        FarbeAnpassen.Checked = Reg.Lesen(Key, "FarbeAnpassen")
        Zahlerhöhen.Checked = Reg.Lesen(Key, "Zahlerhöhen")
        ' Setting SelectedIndex raises SelectedIndexChanged, which likewise does nothing until
        ' aktuall is set.
        Symbol.SelectedIndex = Reg.Lesen(Key, "Symbol")

        ' Fills the list and restores the row saved as LP.
        DateiLesen()

        ' Enables the scale button only when CAD.ObjektSuchen() returns 2.
        SkalierungButtonAnzeigeAK()

        mnuTS.Cursor = Cursors.Hand
        mnuTsErw.Checked = Reg.Lesen(Key, "TsErw")
        mnuTsFix.Checked = Reg.Lesen(Key, "TsFix")

        Eingabe1.Focus()

        ' Called before aktuall becomes True, so any Move events it triggers don't reach
        ' Fu.FormMove.
        Fu.FensterAnpassen(Me, Key, 1, StartCode, Nothing, Nothing, Nothing, Nothing)

        aktuall = True

    End Sub
    Private Sub Text_HelpButtonClicked(sender As Object, e As CancelEventArgs) Handles Me.HelpButtonClicked
        Dim SuchText As String = "texte.htm" : Fu.HilfeDateiStart(SuchText)
    End Sub
    Private Sub Text_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Fu.StarteBefehl(StartCode, "*L", "")
    End Sub
    Private Sub Form_Move(sender As Object, e As EventArgs) Handles Me.Move
        ' Window moves are forwarded only once loading is done and not while minimizing through
        ' mnuTsMin_Click.
        If aktuall Then Fu.FormMove(Me)
    End Sub
    Private Sub Eingabe1_TextChanged(sender As System.Object, e As System.EventArgs) Handles Eingabe1.TextChanged
        ' Each keystroke persists the input, so Ok and the next load see the current text.
        If aktuall Then Reg.Schreiben(Key, "Eingabe1", Eingabe1.Text)
    End Sub
    Private Sub Eingabe2_TextChanged(sender As System.Object, e As System.EventArgs) Handles Eingabe2.TextChanged
        If aktuall Then Reg.Schreiben(Key, "Eingabe2", Eingabe2.Text)
    End Sub
    ''' <summary>
    ''' Double-clicking either input places the annotation at once through Ok.
    ''' </summary>
    Private Sub Eingabe1_Click(sender As Object, e As EventArgs) Handles Eingabe1.DoubleClick
        Ok()
    End Sub
    Private Sub Eingabe2_Click(sender As Object, e As EventArgs) Handles Eingabe2.DoubleClick
        Ok()
    End Sub
    Private Sub mnuHinSchwarz_Click(sender As System.Object, e As System.EventArgs) Handles mnuHinSchwarz.Click
        ' The Paint handler picks its background brush from the color this produces.
        Reg.Schreiben(Key, "BildHinterFarbeAnpassen", 1)
        Bild_HintergrundFarbe()
    End Sub
    Private Sub mnuHinWeiß_Click(sender As System.Object, e As System.EventArgs) Handles mnuHinWeiß.Click
        Reg.Schreiben(Key, "BildHinterFarbeAnpassen", 0)
        Bild_HintergrundFarbe()
    End Sub
    Private Sub Bild_DoubleClick(sender As Object, e As EventArgs) Handles Bild.DoubleClick
        Ok()
    End Sub
    ''' <summary>
    ''' Redraws a schematic preview from the stored Art, Symbol and TextHöhe values rather than from
    ''' the menu check marks, and also recolors both inputs and toggles which input box is visible.
    ''' </summary>
    Private Sub PictureBox1_Paint(sender As System.Object, e As System.Windows.Forms.PaintEventArgs) Handles Bild.Paint
        Dim Breite, Höhe As Double
        Dim GradX, GradY, GradY1 As Double

        Dim Art As Short = Reg.Lesen(Key, "Art")

        Dim Symbol As Short = Reg.Lesen(Key, "Symbol")

        Dim LineColor As Color, LineBrush As Brush

        ' With FarbeAnpassen on, the color follows the text height: 1 magenta, 2 red, 3 lime, 4
        ' gold, 5 to 8 blue; with it off the preview is red.
        If FarbeAnpassen.Checked Then
            Select Case Reg.Lesen(Key, "TextHöhe")
                Case 1 ' Hellmagenta
                    LineColor = Color.Magenta
                    LineBrush = Brushes.Magenta
                Case 2 ' Rot
                    LineColor = Color.Red
                    LineBrush = Brushes.Red
                Case 3 ' Hellgrün
                    LineColor = Color.Lime
                    LineBrush = Brushes.Lime
                Case 4 ' Dunkelgelb
                    LineColor = Color.Gold
                    LineBrush = Brushes.Gold
                Case 5, 6, 7, 8 ' Blau
                    LineColor = Color.Blue
                    LineBrush = Brushes.Blue
            End Select
        Else
            LineColor = Color.Red
            LineBrush = Brushes.Red
        End If

        Dim LineStift As System.Drawing.Pen
        ' The 2-pixel pen is disposed at the end of the method; the brushes are the shared system
        ' brushes and are not disposed.
        LineStift = New System.Drawing.Pen(LineColor, 2)

        Eingabe1.ForeColor = LineColor
        Eingabe2.ForeColor = LineColor

        Dim BackBrush As Brush = Nothing
        ' Only white and black are matched, the two colors Bild_HintergrundFarbe sets; hollow
        ' symbols are filled with this brush so the leader end under them is covered.
        Select Case Bild.BackColor
            Case Color.White
                BackBrush = Brushes.White
            Case Color.Black
                BackBrush = Brushes.Black
        End Select

        Dim Bilde, Bildb As Short
        Dim eingabeb, eingabeh As Short
        Dim p1, p4, pSymbol, pz1, PZ2, PZ3 As Drawing.Point

        Dim p2 As New Point

        Bilde = Bild.Width
        Bildb = Bild.Height

        ' The input box size plus a 10-pixel margin defines the text area the leader lines frame.
        eingabeb = Eingabe1.Width + 10
        eingabeh = Eingabe1.Height + 10

        p1 = New Point(15, Bildb - 15)

        ' Example: Bild 400x300 and Eingabe1 200x40 give eingabeb 210 and eingabeh 50, so pz1 =
        ' (153, 160), PZ2 = (363, 160), PZ3 = (153, 110), p4 = (363, 110), p2 = (153, 135) and
        ' pSymbol = (258, 160); p1 sits 15 pixels in from the bottom-left corner, (15, 285).
        pz1 = New Point((Bilde - eingabeb) / 2 + 58, Bildb / 2 + eingabeh / 2 - 15)
        PZ2 = New Point((Bilde - eingabeb) / 2 + eingabeb + 58, pz1.Y)
        PZ3 = New Point(pz1.X, Bildb / 2 - eingabeh / 2 - 15)
        p4 = New Point(PZ2.X, PZ3.Y)
        pSymbol = New Point(pz1.X + (eingabeb / 2), pz1.Y)

        p2 = New Point(pz1.X, pz1.Y - (eingabeh / 2))

        ' Art 0 draws nothing, 1 only the underline, 2 a slanted leader to p2, 3 leader plus
        ' underline, 4 adds a rectangle around the text area, 5 and 6 are 3 and 4 with the leader
        ' ending at pSymbol, and 7 shows Eingabe2 with a leader, a horizontal segment and a
        ' 100-pixel circle.
        Select Case Art
            Case 0
                Eingabe1.Visible = True
                Eingabe2.Visible = False
            Case 1 ' S1
                Eingabe1.Visible = True
                Eingabe2.Visible = False
                e.Graphics.DrawLine(LineStift, pz1, PZ2)
            Case 2 ' S2
                Eingabe1.Visible = True
                Eingabe2.Visible = False
                e.Graphics.DrawLine(LineStift, p1, p2)
            Case 3 ' S1 S2
                Eingabe1.Visible = True
                Eingabe2.Visible = False
                e.Graphics.DrawLine(LineStift, p1, pz1)
                e.Graphics.DrawLine(LineStift, pz1, PZ2)
            Case 4 ' S1 S2 S3
                Eingabe1.Visible = True
                Eingabe2.Visible = False
                e.Graphics.DrawLine(LineStift, p1, p2)
                e.Graphics.DrawLine(LineStift, pz1, PZ2)
                e.Graphics.DrawLine(LineStift, pz1, PZ3)
                e.Graphics.DrawLine(LineStift, PZ3, p4)
                e.Graphics.DrawLine(LineStift, p4, PZ2)
            Case 5 ' S1 S2
                Eingabe1.Visible = True
                Eingabe2.Visible = False
                e.Graphics.DrawLine(LineStift, p1, pSymbol)
                e.Graphics.DrawLine(LineStift, pz1, PZ2)
            Case 6 ' S1 S2 S3
                Eingabe1.Visible = True
                Eingabe2.Visible = False
                e.Graphics.DrawLine(LineStift, p1, pSymbol)
                e.Graphics.DrawLine(LineStift, pz1, PZ2)
                e.Graphics.DrawLine(LineStift, pz1, PZ3)
                e.Graphics.DrawLine(LineStift, PZ3, p4)
                e.Graphics.DrawLine(LineStift, p4, PZ2)
            Case 7 ' Positionsnr
                Eingabe1.Visible = False
                Eingabe2.Visible = True
                e.Graphics.DrawLine(LineStift, p1.X, p1.Y, p2.X + 50, p2.Y)
                e.Graphics.DrawLine(LineStift, p2.X + 50, p2.Y, p2.X + 100, p2.Y)
                e.Graphics.DrawEllipse(LineStift, p2.X + 100, p2.Y - 50, 100, 100)
        End Select

        ' Art 0 and 1 draw no line from p1, so they get no end symbol.
        Select Case Art
            Case 0, 1
            Case Else

                Select Case Symbol
                    Case 0 ' ohne
                    Case 1, 2 ' Pfeil offen, Pfeil gefült
                        Select Case Art
                            Case 2
                                ' Each layout with a leader has its own arrow angle, with side
                                ' lengths 50 and 46 or 47.
                                Breite = 50 : Höhe = 47 : GradX = Fu.GradInBogenmass(47)
                            Case 3
                                Breite = 50 : Höhe = 46 : GradX = Fu.GradInBogenmass(30)
                            Case 4
                                Breite = 50 : Höhe = 47 : GradX = Fu.GradInBogenmass(47)
                            Case 5
                                Breite = 50 : Höhe = 46 : GradX = Fu.GradInBogenmass(25)
                            Case 6
                                Breite = 50 : Höhe = 46 : GradX = Fu.GradInBogenmass(25)
                            Case 7
                                Breite = 50 : Höhe = 46 : GradX = Fu.GradInBogenmass(40)
                        End Select

                        ' The two arrow corners lie 8 degrees either side of GradX, e.g. Art 3
                        ' uses 30, giving 38 and 22 degrees; x is offset from p1.X while y is
                        ' measured up from the bottom edge Bildb.
                        GradY = GradX + Fu.GradInBogenmass(8)
                        GradY1 = GradX - Fu.GradInBogenmass(8)
                        Dim p5 As New Point
                        Dim p6 As New Point

                        p5.X = Math.Cos(GradY) * Breite + p1.X
                        p5.Y = Bildb - Math.Sin(GradY) * Breite
                        p6.X = Math.Cos(GradY1) * Höhe + p1.X
                        p6.Y = Bildb - Math.Sin(GradY1) * Höhe

                        ' The Points convert implicitly to PointF and the tip is p1; symbol 1
                        ' fills with the background and outlines, symbol 2 fills with the line
                        ' color.
                        Dim dreieck() As PointF = {p1, p5, p6}
                        If Symbol = 1 Then
                            e.Graphics.FillPolygon(BackBrush, dreieck)
                            e.Graphics.DrawPolygon(LineStift, dreieck)
                        Else
                            e.Graphics.FillPolygon(LineBrush, dreieck)
                        End If
                    Case 3 ' Punkt leer
                        ' Symbols 3 to 7 are circles centered on p1, radius 10 for the large and 5
                        ' for the small ones; hollow ones fill with the background first to mask
                        ' the leader end.
                        e.Graphics.FillEllipse(BackBrush, p1.X - 10, p1.Y - 10, 20, 20)
                        e.Graphics.DrawEllipse(LineStift, p1.X - 10, p1.Y - 10, 20, 20)
                    Case 4 ' Punkt gefüllt
                        e.Graphics.FillEllipse(LineBrush, p1.X - 10, p1.Y - 10, 20, 20)
                        e.Graphics.DrawEllipse(LineStift, p1.X - 10, p1.Y - 10, 20, 20)
                    Case 5 ' kleiner Punkt leer
                        e.Graphics.DrawEllipse(LineStift, p1.X - 5, p1.Y - 5, 10, 10)
                    Case 6 ' kleiner Punkt gefüllt
                        e.Graphics.FillEllipse(LineBrush, p1.X - 5, p1.Y - 5, 10, 10)
                        e.Graphics.DrawEllipse(LineStift, p1.X - 5, p1.Y - 5, 10, 10)
                    Case 7 ' Kreis und leerer kleiner Punkt
                        e.Graphics.FillEllipse(BackBrush, p1.X - 10, p1.Y - 10, 20, 20)
                        e.Graphics.DrawEllipse(LineStift, p1.X - 10, p1.Y - 10, 20, 20)
                        e.Graphics.DrawEllipse(LineStift, p1.X - 5, p1.Y - 5, 10, 10)
                End Select
        End Select
        LineStift.Dispose()
    End Sub
    Private Sub Bild_HintergrundFarbe()
        ' Values other than 0 and 1 leave the colors unchanged.
        Select Case CInt(Reg.Lesen(Key, "BildHinterFarbeAnpassen"))
            Case 0
                Bild.BackColor = Color.White
                Eingabe1.BackColor = Color.White
                Eingabe2.BackColor = Color.White
            Case 1
                Bild.BackColor = Color.Black
                Eingabe1.BackColor = Color.Black
                Eingabe2.BackColor = Color.Black
        End Select
    End Sub
    Private Sub TextListe_SelectionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextListe.SelectionChanged
        ' LP keeps the selected row index that DateiLesen restores and the insert and delete menu
        ' items act on; writes are skipped while aktuall is False, so reloading or removing rows
        ' cannot overwrite it.
        If aktuall AndAlso TextListe.SelectedRows.Count > 0 Then
            Dim Zeile As Short = CShort(TextListe.SelectedRows(0).Index)
            Reg.Schreiben(Key, "LP", Zeile)
        End If
    End Sub
    Private Sub TextListe_DoubleClick(sender As Object, e As EventArgs) Handles TextListe.DoubleClick
        ListeInEingabe()
    End Sub
    Private Sub TextListe_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles TextListe.CellEndEdit
        ' Every finished cell edit rewrites the whole file.
        If aktuall Then DateiSchreiben()
    End Sub
    ''' <summary>
    ''' A missing file gives an empty list. Fields beyond the grid's columns are ignored, and the
    ''' line itself is still read.
    ''' </summary>
    Private Sub DateiLesen()
        Dim Datei As String = Reg.Lesen("Pfad", "ProgrammDaten") & TextDateiNamen, i As Short, s As Short, z As Short

        Dim x As Array, y As Array

        ' The previous aktuall value is restored on both paths, so Rows.Clear and Rows.Add don't
        ' trigger SelectionChanged or CellEndEdit writes.
        Dim AktuellE As Boolean = aktuall : aktuall = False

        Try

            TextListe.Rows.Clear()

            If File.Exists(Datei) Then
                x = IO.File.ReadAllLines(Datei, System.Text.Encoding.UTF8)
                For i = 0 To x.Length - 1
                    ' Example: "*Heading|note" splits into two fields and gives a gray row with
                    ' white text filling columns 0 and 1; the star stays in the value, so
                    ' DateiSchreiben writes it back as "*Heading|note|".
                    y = x(i).ToString.Split("|"c)
                    z = TextListe.Rows.Add()
                    If x(i).ToString.StartsWith("*") Then
                        TextListe.Rows(z).DefaultCellStyle.BackColor = Color.Gray
                        TextListe.Rows(z).DefaultCellStyle.ForeColor = Color.White
                        For s = 0 To Math.Min(y.Length, TextListe.Columns.Count) - 1
                            TextListe.Item(s, z).Value = y(s)
                        Next
                    Else
                        For s = 0 To Math.Min(y.Length, TextListe.Columns.Count) - 1
                            TextListe.Item(s, z).Value = y(s)
                        Next
                    End If
                Next
            End If

            ' If LP is past the end, the inner Catch selects row 0; with an empty list that throws
            ' as well and the outer Catch only restores aktuall.
            Dim Zeile As Short = Reg.Lesen(Key, "LP")
            Try
                TextListe.Rows(Zeile).Selected = True
                TextListe.SelectedRows(0).Selected = True
                TextListe.FirstDisplayedScrollingRowIndex = Zeile
                TextListe.Refresh()
            Catch ex As Exception
                TextListe.Rows(0).Selected = True
            End Try

            aktuall = AktuellE
        Catch ex As Exception
            aktuall = AktuellE
        End Try
    End Sub
    Private Sub DateiSchreiben()

        Dim Datei As String = Reg.Lesen("Pfad", "ProgrammDaten") & TextDateiNamen, i As Short

        ' One line per grid row, always three fields joined with "|": a row holding "A" and two
        ' empty cells becomes "A||", since empty cell values concatenate as empty strings.
        Dim x(TextListe.Rows.Count - 1) As String, z As Short = x.Length - 1

        For i = 0 To z
            x(i) = TextListe.Item(0, i).Value & "|"c & TextListe.Item(1, i).Value & "|"c & TextListe.Item(2, i).Value
        Next

        Try
            ' Write errors are shown in a message box and the grid keeps its content.
            IO.File.WriteAllLines(Datei, x, System.Text.Encoding.UTF8)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub
    Private Sub mnuZeileEingabe_Click(sender As Object, e As EventArgs) Handles mnuZeileEingabe.Click
        ListeInEingabe()
    End Sub
    Private Sub mnuEingabeZeile_Click(sender As Object, e As EventArgs) Handles mnuEingabeZeile.Click

        ' aktuall is cleared so the selection changes and cell writes below don't trigger
        ' SelectionChanged or CellEndEdit saves; the file is written once at the end.
        aktuall = False

        Dim Zeile As Short = Reg.Lesen(Key, "LP")

        ' InsertCopies takes the source index first: one row based on row Zeile+1 is inserted at
        ' Zeile, pushing the old row down; with LP 2, the input lands in row 2 and the former row
        ' 2 becomes row 3.
        TextListe.Rows.InsertCopies(Zeile + 1, Zeile, 1)
        TextListe.Rows(Zeile).Selected = True
        Try
            TextListe.Item(0, Zeile).Selected = True
        Catch ex As Exception
        End Try

        ' The position-number layout stores Eingabe2; every other layout stores Eingabe1 with CRLF
        ' encoded as \P, and columns 1 and 2 are cleared.
        Select Case CInt(Reg.Lesen(Key, "Art"))
            Case 7
                TextListe.Item(0, Zeile).Value = Eingabe2.Text
                TextListe.Item(1, Zeile).Value = ""
                TextListe.Item(2, Zeile).Value = ""
            Case Else
                TextListe.Item(0, Zeile).Value = Eingabe1.Text.Replace(vbCrLf, "\P")
                TextListe.Item(1, Zeile).Value = ""
                TextListe.Item(2, Zeile).Value = ""
        End Select
        DateiSchreiben()

        aktuall = True

    End Sub
    Private Sub MnuZeileEinfügen_Click(eventSender As System.Object, eventArgs As System.EventArgs) Handles mnuZeileEinfügen.Click

        ' Unlike mnuEingabeZeile_Click, aktuall stays set here, so the selection change below also
        ' stores LP through SelectionChanged.
        Dim Zeile As Short = Reg.Lesen(Key, "LP")

        TextListe.Rows.InsertCopies(Zeile + 1, Zeile, 1)
        TextListe.Rows(Zeile).Selected = True
        Try
            TextListe.Item(0, Zeile).Selected = True
        Catch ex As Exception
        End Try

        ' The inserted row is saved as it stands; cells without a value become empty fields.
        DateiSchreiben()

    End Sub
    Private Sub MnuZeileLöschen_Click(eventSender As System.Object, eventArgs As System.EventArgs) Handles MnuZeileLöschen.Click

        If MsgBox(Sp.Text(36), vbQuestion + vbMsgBoxSetForeground + vbYesNo, Me.Text) = vbYes Then

            Dim Zeile As Short = Reg.Lesen(Key, "LP")
            Dim AR As DataGridViewRow = TextListe.Rows(Zeile)

            ' Cleared only around Remove, so the selection shift caused by removing the row
            ' doesn't overwrite LP.
            aktuall = False
            TextListe.Rows.Remove(AR)
            aktuall = True

            DateiSchreiben()

        End If

    End Sub
    Private Sub mnuÖffnen_Click(eventSender As System.Object, eventArgs As System.EventArgs) Handles mnuÖffnen.Click

        ' Waiting with timeout -1 blocks until Notepad closes, so the list is reloaded and the
        ' preview repainted only after the user's edits.
        Shell("notepad.exe """ & Reg.Lesen("Pfad", "ProgrammDaten") & TextDateiNamen & """",
             vbNormalFocus, True, -1)

        DateiLesen()

        Bild.Refresh()

    End Sub
    Private Sub mnuOrdnerÖffnen_Click(sender As Object, e As EventArgs) Handles mnuOrdnerÖffnen.Click
        Try
            ' The Windows folder is taken as the parent of the system directory; Explorer is
            ' started without waiting.
            Dim directoryWindowsPath As String = New System.IO.DirectoryInfo(Environment.SystemDirectory).Parent.FullName
            Dim directoryOpenPath As String = Reg.Lesen("Pfad", "ProgrammDaten")
            Shell(directoryWindowsPath + "\explorer.exe /e,""" + directoryOpenPath + """", AppWinStyle.NormalFocus, False, -1)
        Catch ex As Exception
            MsgBox(Sp.ND(41), vbMsgBoxSetForeground + vbInformation, Me.Text)
        End Try
    End Sub
    Private Sub TextHöhe_DoubleClick(sender As Object, e As EventArgs) Handles TextHöhe.DoubleClick
        Ok()
    End Sub
    Private Sub TextHöhe_ItemClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles TextHöhe.ItemClicked

        ' Tag holds the height number 1 to 8; Option Strict Off converts it to Short.
        Dim Nr As Short = e.ClickedItem.Tag
        TextHöheAk(Nr)
        Bild.Refresh()

    End Sub
    ''' <summary>
    ''' Checks exactly the matching item and stores Nr, which Paint and Ok read; a value outside 1
    ''' to 8 clears every check mark but is still stored.
    ''' </summary>
    Private Sub TextHöheAk(ByVal Nr As Short)

        If Nr = 1 Then TextHöhe1.Checked = True Else TextHöhe1.Checked = False
        If Nr = 2 Then TextHöhe2.Checked = True Else TextHöhe2.Checked = False
        If Nr = 3 Then TextHöhe3.Checked = True Else TextHöhe3.Checked = False
        If Nr = 4 Then TextHöhe4.Checked = True Else TextHöhe4.Checked = False
        If Nr = 5 Then TextHöhe5.Checked = True Else TextHöhe5.Checked = False
        If Nr = 6 Then TextHöhe6.Checked = True Else TextHöhe6.Checked = False
        If Nr = 7 Then TextHöhe7.Checked = True Else TextHöhe7.Checked = False
        If Nr = 8 Then TextHöhe8.Checked = True Else TextHöhe8.Checked = False

        Reg.Schreiben(Key, "TextHöhe", Nr)

    End Sub
    Private Sub Art_DoubleClick(sender As Object, e As EventArgs) Handles Art.DoubleClick
        Ok()
    End Sub
    Private Sub Art_ItemClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles Art.ItemClicked

        ' Tag holds the layout number 0 to 7.
        Dim Nr As Short = e.ClickedItem.Tag
        ArtAk(Nr)
        Bild.Refresh()

    End Sub
    ''' <summary>
    ''' Same pattern as TextHöheAk for the eight layout items; the stored value, not the check mark,
    ''' drives Paint and Ok.
    ''' </summary>
    Private Sub ArtAk(ByVal Nr As Short)

        If Nr = 0 Then Art0.Checked = True Else Art0.Checked = False
        If Nr = 1 Then Art1.Checked = True Else Art1.Checked = False
        If Nr = 2 Then Art2.Checked = True Else Art2.Checked = False
        If Nr = 3 Then Art3.Checked = True Else Art3.Checked = False
        If Nr = 4 Then Art4.Checked = True Else Art4.Checked = False
        If Nr = 5 Then Art5.Checked = True Else Art5.Checked = False
        If Nr = 6 Then Art6.Checked = True Else Art6.Checked = False
        If Nr = 7 Then Art7.Checked = True Else Art7.Checked = False


        Reg.Schreiben(Key, "Art", Nr)

    End Sub
    Private Sub Sp1ein_CheckedChanged(sender As Object, e As EventArgs) Handles Sp1ein.CheckedChanged
        If aktuall Then
            ' Skipped during load; the checkbox also decides whether ListeInEingabe copies this
            ' column into the input.
            Reg.Schreiben(Key, "Sp1Ein", Sp1ein.Checked)
            TextListe.Columns("S1").Visible = Sp1ein.Checked
        End If
    End Sub
    Private Sub Sp2ein_CheckedChanged(sender As Object, e As EventArgs) Handles Sp2ein.CheckedChanged
        If aktuall Then
            Reg.Schreiben(Key, "Sp2Ein", Sp2ein.Checked)
            TextListe.Columns("S2").Visible = Sp2ein.Checked
        End If
    End Sub
    Private Sub Sp3ein_CheckedChanged(sender As Object, e As EventArgs) Handles SP3ein.CheckedChanged
        If aktuall Then
            Reg.Schreiben(Key, "Sp3Ein", SP3ein.Checked)
            TextListe.Columns("S3").Visible = SP3ein.Checked
        End If
    End Sub
    Private Sub FarbeAnpassen_CheckedChanged(sender As Object, e As EventArgs) Handles FarbeAnpassen.CheckedChanged
        If aktuall Then
            Reg.Schreiben(Key, "FarbeAnpassen", FarbeAnpassen.Checked)
            Bild.Refresh()
        End If
    End Sub
    Private Sub Zahlerhöhen_CheckedChanged(sender As Object, e As EventArgs) Handles Zahlerhöhen.CheckedChanged
        ' Read by Ok to decide whether it advances Eingabe2 to the next number.
        If aktuall Then Reg.Schreiben(Key, "Zahlerhöhen", Zahlerhöhen.Checked)
    End Sub
    Private Sub PosSy_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Symbol.SelectedIndexChanged
        If aktuall Then
            ' The stored index is what Paint and Ok read.
            Reg.Schreiben(Key, "Symbol", Symbol.SelectedIndex)
            Bild.Refresh()
        End If
    End Sub
    Private Sub SkalierungButton_Click(eventSender As System.Object, eventArgs As System.EventArgs) Handles SkalierungButton.Click
        ' The button state is re-checked before the command runs; if it changed, the click only
        ' disables the button.
        If SkalierungButtonAnzeigeAK() Then Fu.StarteBefehl("*L", "O_MA", "")
    End Sub
    Public Function SkalierungButtonAnzeigeAK() As Boolean
        ' The caption is reset only when disabling; the enabled caption comes from
        ' OFZ_VisibleChanged.
        If CAD.ObjektSuchen() = 2 Then
            SkalierungButton.Enabled = True
            Return True
        Else
            SkalierungButton.Enabled = False
            SkalierungButton.Text = Sp.Mass(0)
            Return False
        End If
    End Function
    Private Sub OFZ_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        ' Refreshes the scale caption whenever the form is shown or hidden, once loading is done.
        If aktuall And SkalierungButton.Enabled Then SkalierungButton.Text = Fu.MassstabLesen()
    End Sub
    Private Sub mnuTsErw_Click(eventSender As System.Object, eventArgs As System.EventArgs) Handles mnuTsErw.Click
        If aktuall Then
            ' Stores the check state and reapplies the window layout; mnuTsFix_Click does the same
            ' without the aktuall check.
            Reg.Schreiben(Key, "TsErw", mnuTsErw.Checked)
            Fu.FensterAnpassen(Me, Key, 1, StartCode, Nothing, Nothing, Nothing, Nothing)
        End If
    End Sub
    Private Sub mnuTsFix_Click(eventSender As System.Object, eventArgs As System.EventArgs) Handles mnuTsFix.Click
        Reg.Schreiben(Key, "TsFix", mnuTsFix.Checked)
        Fu.FensterAnpassen(Me, Key, 1, StartCode, Nothing, Nothing, Nothing, Nothing)
    End Sub
    Private Sub mnuTsOK_Click(eventSender As System.Object, eventArgs As System.EventArgs) Handles mnuTsOK.Click
        Ok()
    End Sub
    Private Sub mnuTsMin_Click(eventSender As System.Object, eventArgs As System.EventArgs) Handles mnuTsMin.Click
        ' Cleared so the Move raised by minimizing is not passed to Fu.FormMove.
        aktuall = False
        WindowState = FormWindowState.Minimized
        aktuall = True
    End Sub
    Private Sub mnuTsHilf_Click(eventSender As System.Object, eventArgs As System.EventArgs) Handles mnuTsHilf.Click
        Dim SuchText As String = "texte.htm" : Fu.HilfeDateiStart(SuchText)
    End Sub
    Private Sub mnuTsAus_Click(eventSender As System.Object, eventArgs As System.EventArgs) Handles mnuTsAus.Click
        Close()
    End Sub
    ''' <summary>
    ''' Places the chosen annotation in the drawing while the dialog is hidden. On an error the Catch
    ''' runs the CAD restore steps, shows the window again and reports the message.
    ''' </summary>
    Private Sub Ok()

        ' Referenz is a single three-coordinate point left at the origin for the MText layouts.
        Dim Referenz(0, 2) As Double
        Dim x, DimName, Text As String
        Dim oAddText As Object
        Dim Faktor, HöheX As Double
        Dim Símbolo As Integer, COLOR_T As Integer
        Dim [OF] As Integer, NF As Integer
        Dim CadParameterVor As Short
        Dim DefaultAttributeNameHelpValue As String

        Try
            ' Returns without changes if CAD.Start gives False; everything after runs inside the
            ' Try, so the window is shown again on any error.
            If CAD.Start(True, True) = False Then Exit Sub

            ' The dialog stays hidden for the whole placement and is shown again only at the end
            ' or in the Catch.
            Call Fu.FensterEinAus(Me, False)

            ' ZurückAnfang, BksSichernWsetzen and AltParameterSichern are paired with ZurückEnde,
            ' BksSetzen and AltParameterSetzen, which run in reverse order on both the success and
            ' the error path.
            CAD.ZurückAnfang()

            Call CAD.BksSichernWsetzen()
            Call CAD.AltParameterSichern()
            CAD.TextStyle_PM()

            ' ##########################################################
            DimName = "PM mechanical"
            DefaultAttributeNameHelpValue = ""
            Faktor = Fu.MassstabSkalierungAsDouble(2)
            ' ##########################################################
            Text = Eingabe1.Text

            Símbolo = Reg.Lesen(Key, "Symbol")

            ' The tick count makes the name unique per call; it names the insert for layouts 0 and
            ' 1 and the block for layout 7.
            x = "ZENDERO_TEXT__" & Date.Now.Ticks.ToString

            ' Height 1 to 8 gives 2.5, 3.5, 5, 7, 10, 14, 20 or 30 and a color from layer entries
            ' 11 to 15, with heights 5 to 8 sharing entry 15; the numbering matches the preview
            ' and the tooltips.
            Select Case CShort(Reg.Lesen(Key, "TextHöhe"))
                Case 1
                    HöheX = 2.5
                    COLOR_T = Layer.RegLesen(11).AKFarbe
                Case 2
                    HöheX = 3.5
                    COLOR_T = Layer.RegLesen(12).AKFarbe
                Case 3
                    HöheX = 5
                    COLOR_T = Layer.RegLesen(13).AKFarbe
                Case 4
                    HöheX = 7
                    COLOR_T = Layer.RegLesen(14).AKFarbe
                Case 5
                    HöheX = 10
                    COLOR_T = Layer.RegLesen(15).AKFarbe
                Case 6
                    HöheX = 14
                    COLOR_T = Layer.RegLesen(15).AKFarbe
                Case 7
                    HöheX = 20
                    COLOR_T = Layer.RegLesen(15).AKFarbe
                Case 8
                    HöheX = 30
                    COLOR_T = Layer.RegLesen(15).AKFarbe
            End Select
            ' -1 replaces the layer color when color matching is off; the branches below also pass
            ' -1 directly when FarbeAnpassen is unchecked.
            If Reg.Lesen(Key, "FarbeAnpassen") = False Then COLOR_T = -1
            ' Translates the combo index into the number passed to addMLeaderText and
            ' addMLeaderBlock; the orderings differ, e.g. index 2 becomes 0 and index 0 becomes
            ' 19.
            Select Case Símbolo
                Case 0 ' ohne
                    Símbolo = 19
                Case 1 ' Pfeil offen
                    Símbolo = 1
                Case 2 ' Pfeil gefült
                    Símbolo = 0
                Case 3 ' Punkt leer
                    Símbolo = 12
                Case 4 ' Punkt gefüllt
                    Símbolo = 3
                Case 5 ' kleiner Punkt leer
                    Símbolo = 13
                Case 6 ' kleiner Punkt gefüllt
                    Símbolo = 11
                Case 7 ' Kreis und leerer kleiner Punkt
                    Símbolo = 8
            End Select

            Layer.NummerSeiteSetzen(6, "SY", False)

            Select Case CShort(Reg.Lesen(Key, "Art"))
                Case 0
                    ' Layout 0 adds plain MText at the origin; the elements created between NF and
                    ' OF, the last element before and after, go to InsertMR under the name x.
                    Referenz(0, 0) = 0
                    Referenz(0, 1) = 0
                    Referenz(0, 2) = 0
                    NF = CAD.LetztesElement()

                    ' INSUNITS is saved, set to 4 only around AddMText and then restored.
                    CadParameterVor = CAD.ParameterGet("INSUNITS")
                    CAD.ParameterSet("INSUNITS", 4)
                    oAddText = CAD.AddMText(Referenz, 0, Text, 0, HöheX, COLOR_T, "LU")
                    CAD.ParameterSet("INSUNITS", CadParameterVor)

                    oAddText.StyleName = DimName
                    If FarbeAnpassen.Checked Then CAD.FarbeÄndern(Nothing, oAddText, COLOR_T)
                    [OF] = CAD.LetztesElement()
                    CAD.InsertMR(NF, [OF], x, 0, "", "", False, 1)
                Case 1
                    ' Layout 1 matches layout 0 except that the text gets the \L prefix and
                    ' INSUNITS is left unchanged.
                    Referenz(0, 0) = 0
                    Referenz(0, 1) = 0
                    Referenz(0, 2) = 0

                    NF = CAD.LetztesElement()
                    oAddText = CAD.AddMText(Referenz, 0, "\L" & Text,
                    0, HöheX, COLOR_T, "LU")
                    oAddText.StyleName = DimName
                    If FarbeAnpassen.Checked Then CAD.FarbeÄndern(Nothing, oAddText, COLOR_T)

                    [OF] = CAD.LetztesElement()
                    CAD.InsertMR(NF, [OF], x, 0, "", "", False, 1)
                Case 2
                    ' Layouts 2 to 6 become multileaders: CR is dropped and LF becomes \P, so "a"
                    ' CRLF "b" turns into "a\Pb"; each registers its own style name, and 2 to 4
                    ' pass -1 where 5 and 6 pass 1.
                    Text = Text.Replace(vbCr, "") : Text = Text.Replace(vbLf, "\P")
                    CAD.addPmMleaderStandardStyle("TEXT2", HöheX)
                    If FarbeAnpassen.Checked Then
                        CAD.addMLeaderText(Text, HöheX, HöheX, Símbolo, Faktor, -1, COLOR_T)
                    Else
                        CAD.addMLeaderText(Text, HöheX, HöheX, Símbolo, Faktor, -1, -1)
                    End If
                Case 3
                    Text = Text.Replace(vbCr, "") : Text = Text.Replace(vbLf, "\P")
                    CAD.addPmMleaderStandardStyle("TEXT3", HöheX)
                    If FarbeAnpassen.Checked Then
                        CAD.addMLeaderText(Text, HöheX, HöheX, Símbolo, Faktor, -1, COLOR_T)
                    Else
                        CAD.addMLeaderText(Text, HöheX, HöheX, Símbolo, Faktor, -1, -1)
                    End If
                Case 4
                    Text = Text.Replace(vbCr, "") : Text = Text.Replace(vbLf, "\P")
                    CAD.addPmMleaderStandardStyle("TEXT4", HöheX)
                    If FarbeAnpassen.Checked Then
                        CAD.addMLeaderText(Text, HöheX, HöheX, Símbolo, Faktor, -1, COLOR_T)
                    Else
                        CAD.addMLeaderText(Text, HöheX, HöheX, Símbolo, Faktor, -1, -1)
                    End If
                Case 5
                    Text = Text.Replace(vbCr, "") : Text = Text.Replace(vbLf, "\P")
                    CAD.addPmMleaderStandardStyle("TEXT5", HöheX)
                    If FarbeAnpassen.Checked Then
                        CAD.addMLeaderText(Text, HöheX, HöheX, Símbolo, Faktor, 1, COLOR_T)
                    Else
                        CAD.addMLeaderText(Text, HöheX, HöheX, Símbolo, Faktor, 1, -1)
                    End If
                Case 6
                    Text = Text.Replace(vbCr, "") : Text = Text.Replace(vbLf, "\P")
                    CAD.addPmMleaderStandardStyle("TEXT6", HöheX)
                    If FarbeAnpassen.Checked Then
                        CAD.addMLeaderText(Text, HöheX, HöheX, Símbolo, Faktor, 1, COLOR_T)
                    Else
                        CAD.addMLeaderText(Text, HöheX, HöheX, Símbolo, Faktor, 1, -1)
                    End If
                Case 7 ' Positionsnr
                    Dim p(0, 3) As Double
                    Dim Text2 As String = ""
                    Text = Eingabe2.Text
                    ' Example: "007" stays "007" and Eingabe2 becomes "008", which its TextChanged
                    ' handler also stores; "99" leads to "100" because padding never shortens;
                    ' non-numeric input makes CInt throw, so the text is used as typed and
                    ' Eingabe2 is not advanced.
                    If Reg.Lesen(Key, "Zahlerhöhen") Then
                        Try
                            Text = CInt(Text).ToString.PadLeft(Text.Length, "0"c)
                            Eingabe2.Text = (CDbl(Text) + 1).ToString.PadLeft(Text.Length, "0"c)
                        Catch ex As Exception
                            Text = Eingabe2.Text
                        End Try
                    End If

                    ' Only the fourth value of p is set, to 1.5 times the text height (5.25 for
                    ' height 3.5); circle and text share this array.
                    p(0, 3) = HöheX * 1.5

                    CAD.addPmMleaderStandardStyle("TEXTpos", HöheX)

                    NF = CAD.LetztesElement()
                    Dim oAddCircle = CAD.AddCircle(p, 0)
                    If FarbeAnpassen.Checked Then CAD.FarbeÄndern(Nothing, oAddCircle, COLOR_T)

                    oAddText = CAD.AddText(p, 0, Text, HöheX, "ZM")
                    oAddText.StyleName = DimName
                    If FarbeAnpassen.Checked Then CAD.FarbeÄndern(Nothing, oAddText, COLOR_T)

                    [OF] = CAD.LetztesElement()

                    ' The circle and text created between NF and OF are gathered into a selection
                    ' set and written as block x, which the multileader then references.
                    Dim qq = CAD.AuswahlSatzErstellen(NF, [OF])
                    CAD.AddWBlock(qq, "", x, Nothing)

                    If FarbeAnpassen.Checked Then
                        CAD.addMLeaderBlock(x, HöheX, Símbolo, Faktor, COLOR_T, False, -1)
                    Else
                        CAD.addMLeaderBlock(x, HöheX, Símbolo, Faktor, -1, False, -1)
                    End If

            End Select

            CAD.AltParameterSetzen()
            CAD.BksSetzen()

            CAD.ZurückEnde()

            Call Fu.FensterEinAus(Me, True)
        Catch ex As Exception
            Try
                ' The restore steps run in the same order as on success; their own errors are
                ' swallowed so the window is still shown and the original message reported.
                CAD.AltParameterSetzen()
                CAD.BksSetzen()
                CAD.ZurückEnde()
            Catch
            End Try
            Call Fu.FensterEinAus(Me, True)
            MsgBox(ex.Message, vbMsgBoxSetForeground + vbExclamation, Me.Text)
        End Try

    End Sub
    Private Sub ListeInEingabe()

        If aktuall = True Then

            ' Expects a selected row; S1 and S2 are added only when their checkboxes are ticked,
            ' with \P turned back into line breaks.
            Dim Zeile As Short = CShort(TextListe.SelectedRows(0).Index)
            aktuall = False
            Eingabe1.Text = ""

            Try
                ' Example: S1 "A\PB" and S2 "C" give "A" CRLF "B" CRLF "C"; with only S1 ticked
                ' the trailing break is trimmed, leaving "A" CRLF "B"; an empty cell makes
                ' ToString throw, keeping the untrimmed text built so far.
                If Sp1ein.Checked Then Eingabe1.Text = Eingabe1.Text & _
               TextListe.Rows(Zeile).Cells("S1").Value.ToString.Replace("\P", vbCrLf) & vbCrLf
                If Sp2ein.Checked Then Eingabe1.Text = Eingabe1.Text & _
               TextListe.Rows(Zeile).Cells("S2").Value.ToString.Replace("\P", vbCrLf)

                Eingabe1.Text = Eingabe1.Text.Trim(vbCrLf).Trim
            Catch ex As Exception
            End Try

            ' aktuall was cleared so TextChanged skipped each partial change; the result is stored
            ' once here.
            Reg.Schreiben(Key, "Eingabe1", Eingabe1.Text)
            aktuall = True

        End If

    End Sub
    ''' <summary>
    ''' Mouse movement over any of these controls calls Fu.FormVordergrund with this form.
    ''' </summary>
    Private Sub FormVordergrund(sender As Object, e As EventArgs) Handles Art.MouseMove, TextHöhe.MouseMove,
        TextListe.MouseMove, Bild.MouseMove, mnuTS.MouseMove, mnuTsAus.MouseMove, SC1.Panel1.MouseMove
        Call Fu.FormVordergrund(Me)
    End Sub
End Class
