' Builds the drill-hole list and the CNC program for this form from the circles, arcs and hole
' blocks in the current CAD drawing. DatenAktuallisieren clears the form's shared CNC state, grid
' and lists, and inserts the zero-point and start-point blocks if they are missing. It then turns
' each selected entity into one or two BohrLochList records in Unsort, with coordinates relative
' to Nullpunkt. Next it filters arc records against circles at the same spot. Finally it moves the
' remaining records one at a time, nearest first, into the grid and the CNC text, either over all
' holes at once or per diameter group, with each group starting from the start point.
Imports Microsoft.Office.Interop
Imports PellaTra.Allgemein
Imports PellaTra.Cnc_Decimal
Imports PellaTra.CncListen
Imports PellaTra.Listen
Imports PellaTra.Pub_Enumeratio
Imports PellaTra.SqlImportTools

Partial Public Class Bohrlochliste
    Inherits Form


    ''' <summary>
    ''' Takes no parameters and returns nothing; it works only on form fields (Unsort, Sort, CNC, L,
    ''' PB1, Nullpunkt, Startpunkt, Pos1, Pos2 and the CNC_ variables), so anything left in them
    ''' from a previous run is reset first.
    ''' </summary>
    Private Sub DatenAktuallisieren()
        Dim i As Integer
        Dim j As Integer
        Dim Max As Integer
        ' Result of matching one BO record against the circles: 1 means no circle at the same X/Y,
        ' 2 means the arc is smaller than that circle, 0 means the arc is equal or larger.
        Dim GefundenByte As Short
        Dim GefundenText As Definitionen.LiGe
        Dim pkt As Array

        ' Becomes True once the arc diameter has matched an entry in one of the two thread lists.
        Dim Marker As Boolean
        Dim MinWert As Double

        Dim p1(1, 3) As Double
        Dim p2(1, 3) As Double
        Dim wx As Double
        Dim wy As Double
        Dim St As Double
        ' In sort mode 2, Parameter1 is the rounded diameter of the record at index i, or -1 past
        ' the end; Parameter2 is the diameter of the group being collected and starts at 0.
        Dim Parameter1 As Double
        Dim Parameter2 As Double
        ' Current tool position relative to Nullpunkt; each hole that is output becomes the
        ' reference point for the next distance calculation.
        Dim WerteInsert(2) As Double
        Dim WerteInsert_2(2) As Double

        Dim PXYZ As Object = Nothing
        Dim BlOringObj As Object
        Dim BlObj As Object
        Dim Bem As String
        Dim ZF As String
        Dim PfadSchrauben As String
        Dim Format As String

        ' Folder of the block drawings; it is joined directly to the file name, so the stored
        ' value must end with a path separator.
        PfadSchrauben = Reg.Lesen("Pfad", "App")

        LinienArt = "CNC_LINE"
        SortiertArt = Reg.Lesen(Key, "SRW")
        ' Number of decimals from NK, inserted into {0:N…}; coordinates and diameters count as
        ' equal when they agree to that many places, e.g. with 2, 12.344 and 12.341 both become
        ' 12.34.
        Format = NK.Value.ToString

        If CAD.Start(False, True) = True Then
            CNC_Rtf = Nothing
            CNC_BefehlAK = ""
            CNC_BefehlVor = ""
            CNC_Werkzeug(0) = ""
            ' Six stages, each ended by one PB1.Value += 1, so the bar reaches exactly its
            ' maximum.
            PB1.Maximum = 6
            PB1.Value = 0
            PB1.Visible = True

            CAD.StatusAnzeige(Sp.BL(60))
            ' The UCS and the old parameters are saved here and restored by AltParameterSetzen and
            ' BksSetzen at the end of this branch.
            CAD.BksSichernWsetzen()
            CAD.AltParameterSichern()

            Unsort.Clear()
            Sort.Clear()
            CNC.Clear()
            CNC_N = 0
            CNC_X = ""
            CNC_Y = ""
            CNC_Z = ""
            CNC.Refresh()
            L.Rows.Clear()

            ' If the drawing has no zero-point block, one is inserted at the world origin on the
            ' CNC layer, so the block exists before NullpunktSetzen runs.
            BlOringObj = BlockSuchen("ZENDERO_CncNullPunkt")
            If BlOringObj Is Nothing Then
                p2(0, 0) = 0
                p2(0, 1) = 0
                p2(0, 2) = 0
                Layer.Setzen(LayerName.cnc)
                BlOringObj = CAD.AddInsert(PfadSchrauben + "ZENDERO_CncNullPunkt.DWG", p2, 1, 1, 1, 0)
            End If

            ' Same for the start-point block; BlOringObj is only a scratch variable here and is
            ' overwritten by the selection set below.
            BlOringObj = BlockSuchen("ZENDERO_CncStartPunkt")
            If BlOringObj Is Nothing Then
                p2(0, 0) = 0
                p2(0, 1) = 0
                p2(0, 2) = 0
                Layer.Setzen(LayerName.cnc)
                BlOringObj = CAD.AddInsert(PfadSchrauben + "ZENDERO_CncStartPunkt.DWG", p2, 1, 1, 1, 0)
            End If


            PB1.Value += 1
            ' Both run before the entity loop and the sorting, which read Nullpunkt and
            ' Startpunkt.
            NullpunktSetzen()
            StartpunktSetzen()

            PB1.Value += 1
            ' With AWa checked, every circle, arc and insert in the drawing is taken; otherwise
            ' the form is hidden while the user picks entities on screen and then shown again.
            If AWa.Checked = True Then
                BlOringObj = CAD.AuswahlsatzAlles("CIRCLE,ARC,INSERT")
            Else
                Fu.FensterEinAus(Me, False)
                BlOringObj = CAD.AuswahlsatzWählen("CIRCLE,ARC,INSERT", "")
                Fu.FensterEinAus(Me, True)
            End If

            PB1.Value += 1

            ' j numbers the records in the order they are created, one or two per entity; CShort
            ' throws an OverflowException once j passes 32767.
            j = 0
            For i = 0 To BlOringObj.count - 1
                PXYZ = BlOringObj.Item(i)
                ' Only arcs, circles and block references create records; any other entity name in
                ' the set is skipped.
                Select Case PXYZ.EntityName
                    Case "AcDbArc"
                        ' Arc diameter formatted to one decimal in the current culture, e.g.
                        ' radius 4.25 gives "8.5"; it is compared as text with the thread lists'
                        ' MutterAußen values, formatted the same way.
                        Bem = String.Format("{0:N1}", PXYZ.Radius * 2)
                        Marker = False
                        ' List 3 is searched first, and list 4 only when nothing matched; the
                        ' first hit wins, and Bem becomes "G", then its nd value, then one
                        ' double-quote character.
                        GefundenText = Listen.GewindeListen(3)

                        For Max = 0 To GefundenText.LG.Length - 1
                            If String.Format("{0:N1}", GefundenText.LG(Max).MutterAußen) = Bem Then
                                Bem = "G" + GefundenText.LG(Max).nd + """"
                                Marker = True
                                Exit For
                            End If
                        Next

                        If Marker = False Then
                            GefundenText = Listen.GewindeListen(4)

                            For Max = 0 To GefundenText.LG.Length - 1
                                If String.Format("{0:N1}", GefundenText.LG(Max).MutterAußen) = Bem Then
                                    Bem = "G" + GefundenText.LG(Max).nd + """"
                                    Marker = True
                                    Exit For
                                End If
                            Next
                        End If

                        ' Without a match the label is the plain size: trailing zeros are cut
                        ' first and then the separator, so "10.0" becomes "M10" while "8.5"
                        ' becomes "M8.5".
                        If Marker = False Then
                            Bem = "M" + Bem.TrimEnd("0").TrimEnd(",").TrimEnd(".")
                        End If

                        ' So holds the diameter rounded to one decimal as a number; the circle
                        ' comparison and the diameter sort below use it.
                        Unsort.Add(New BohrLochList With {
                            .NR = CShort(j),
                            .Art = "BO",
                            .Du = Bem,
                            .So = CDbl(String.Format("{0:N1}", PXYZ.Radius * 2)),
                            .X = PXYZ.Center(0) - Nullpunkt(0),
                            .Y = PXYZ.Center(1) - Nullpunkt(1),
                            .Z = PXYZ.Center(2) - Nullpunkt(2),
                            .Bem = Sp.BL(61) + BemFormat(Bem, "GE"),
                            .Obj = PXYZ})
                        j += 1


                    Case "AcDbCircle"    'Kreis
                        ' Circles become KR records whose Du and So are the unrounded diameter;
                        ' the arc filter below uses them as its reference.
                        Unsort.Add(New BohrLochList With {
                            .NR = CShort(j),
                            .Art = "KR",
                            .Du = PXYZ.Diameter,
                            .So = CDbl(.Du),
                            .X = PXYZ.Center(0) - Nullpunkt(0),
                            .Y = PXYZ.Center(1) - Nullpunkt(1),
                            .Z = PXYZ.Center(2) - Nullpunkt(2),
                            .Bem = Sp.BL(62) & BemFormat(PXYZ.Diameter, "BO"),
                            .Obj = PXYZ})
                        j += 1

                    Case "AcDbBlockReference"    'Insert
                        ' The block data comes back as one pipe-separated string whose first field
                        ' is the type code; a block that returns an empty string is skipped, and
                        ' an unknown code adds nothing.
                        Bem = CAD.OBVAZA_CNC_BohrlochDatenLesen(PXYZ)
                        If Bem <> "" Then
                            ' Each case reads fixed positions, so the string needs enough fields
                            ' (up to pkt(10) for B3, pkt(8) for B4 and G1, pkt(6) for S1/S2) or
                            ' the index throws; numeric fields must also parse in the current
                            ' culture.
                            pkt = Bem.Split("|")
                            Select Case pkt(0)

                                Case "B1"                                                'Senkbohrung
                                    ' B1 keeps the plain code as Art and takes LG, LS and SW from
                                    ' fields 3 to 5, while B2 below has only a length, in field 3.
                                    Unsort.Add(New BohrLochList With {
                                        .NR = CShort(j),
                                        .Art = CType(pkt(0), String),
                                        .Du = CDbl(pkt(1)),
                                        .So = CDbl(.Du),
                                        .Tol = CType(pkt(2), String),
                                        .X = PXYZ.InsertionPoint(0) - Nullpunkt(0),
                                        .Y = PXYZ.InsertionPoint(1) - Nullpunkt(1),
                                        .Z = PXYZ.InsertionPoint(2) - Nullpunkt(2),
                                        .LG = CDbl(pkt(3)),
                                        .LS = CDbl(pkt(4)),
                                        .SW = CDbl(pkt(5)),
                                        .Bem = Sp.BL(63) & BemFormat(pkt(1), "D") & pkt(2) & BemFormat(pkt(3), "LG") & BemFormat(pkt(4), "LS") & BemFormat(pkt(5), "G"),
                                        .Obj = PXYZ})
                                    j += 1

                                Case "B2"                                                'Bohrung
                                    Unsort.Add(New BohrLochList With {
                                        .NR = CShort(j),
                                        .Art = CType(pkt(0), String),
                                        .Du = CDbl(pkt(1)),
                                        .So = CDbl(.Du),
                                        .Tol = pkt(2),
                                        .X = PXYZ.InsertionPoint(0) - Nullpunkt(0),
                                        .Y = PXYZ.InsertionPoint(1) - Nullpunkt(1),
                                        .Z = PXYZ.InsertionPoint(2) - Nullpunkt(2),
                                        .LG = pkt(3),
                                        .Bem = Sp.BL(64) & BemFormat(pkt(1), "D") & pkt(2) & BemFormat(pkt(3), "L"),
                                        .Obj = PXYZ})
                                    j += 1


                                ' B3 and B4 each create two records at the same insertion point,
                                ' marked G (fields 1 to 5) and K (from field 6 on); in sort mode 1
                                ' the duplicate-position pass keeps only the first of the two.
                                Case "B3"                                                'Durchgangsbohrung
                                    Unsort.Add(New BohrLochList With {
                                        .NR = CShort(j),
                                        .Art = CType(pkt(0) & "G", String),
                                        .Du = CDbl(pkt(1)),
                                        .So = CDbl(.Du),
                                        .Tol = pkt(2),
                                        .X = PXYZ.InsertionPoint(0) - Nullpunkt(0),
                                        .Y = PXYZ.InsertionPoint(1) - Nullpunkt(1),
                                        .Z = PXYZ.InsertionPoint(2) - Nullpunkt(2),
                                        .LG = pkt(3),
                                        .LS = pkt(4),
                                        .SW = pkt(5),
                                        .Bem = Sp.BL(63) & BemFormat(pkt(1), "D") & pkt(2) & BemFormat(pkt(3), "LG") & BemFormat(pkt(4), "LS") & BemFormat(pkt(5), "G") & BemFormat(pkt(6), "V"),
                                        .Obj = PXYZ})
                                    j += 1

                                    Unsort.Add(New BohrLochList With {
                                        .NR = CShort(j),
                                        .Art = CType(pkt(0) & "K", String),
                                        .Du = CDbl(pkt(6)),
                                        .So = CDbl(.Du),
                                        .Tol = pkt(7),
                                        .X = PXYZ.InsertionPoint(0) - Nullpunkt(0),
                                        .Y = PXYZ.InsertionPoint(1) - Nullpunkt(1),
                                        .Z = PXYZ.InsertionPoint(2) - Nullpunkt(2),
                                        .LG = pkt(8),
                                        .LS = pkt(9),
                                        .SW = pkt(10),
                                        .Bem = Sp.BL(63) & BemFormat(pkt(6), "D") & pkt(7) & BemFormat(pkt(8), "LG") & BemFormat(pkt(9), "LS") & BemFormat(pkt(10), "G"),
                                        .Obj = PXYZ})
                                    j += 1

                                Case "B4"                                                'Durchgangsbohrung mit Versenkung
                                    Unsort.Add(New BohrLochList With {
                                        .NR = CShort(j),
                                        .Art = CType(pkt(0) & "G", String),
                                        .Du = CDbl(pkt(1)),
                                        .So = CDbl(.Du),
                                        .Tol = pkt(2),
                                        .X = PXYZ.InsertionPoint(0) - Nullpunkt(0),
                                        .Y = PXYZ.InsertionPoint(1) - Nullpunkt(1),
                                        .Z = PXYZ.InsertionPoint(2) - Nullpunkt(2),
                                        .LG = pkt(3),
                                        .LS = pkt(4),
                                        .SW = pkt(5),
                                        .Bem = Sp.BL(63) & BemFormat(pkt(1), "D") & pkt(2) & BemFormat(pkt(3), "LG") & BemFormat(pkt(4), "LS") & BemFormat(pkt(5), "G") & BemFormat(pkt(6), "V"),
                                        .Obj = PXYZ})
                                    j += 1

                                    Unsort.Add(New BohrLochList With {
                                        .NR = CShort(j),
                                        .Art = CType(pkt(0) & "K", String),
                                        .Du = CDbl(pkt(6)),
                                        .So = CDbl(.Du),
                                        .Tol = pkt(7),
                                        .X = PXYZ.InsertionPoint(0) - Nullpunkt(0),
                                        .Y = PXYZ.InsertionPoint(1) - Nullpunkt(1),
                                        .Z = PXYZ.InsertionPoint(2) - Nullpunkt(2),
                                        .LG = pkt(8),
                                        .Bem = Sp.BL(64) & BemFormat(pkt(6), "D") & pkt(7) & BemFormat(pkt(8), "L"),
                                        .Obj = PXYZ})
                                    j += 1

                                ' For threaded holes, the first record keeps the thread
                                ' designation as text in Du and sets So to the sum of fields 2 and
                                ' 4; the K record uses field 3 as its diameter.
                                Case "G1"                                                'Gewindebohrung
                                    Unsort.Add(New BohrLochList With {
                                        .NR = CShort(j),
                                        .Art = CType(pkt(0), String),
                                        .Du = CType(pkt(1), String),
                                        .So = CDbl(pkt(2)) + CDbl(pkt(4)),
                                        .LG = CDbl(pkt(5)),
                                        .X = PXYZ.InsertionPoint(0) - Nullpunkt(0),
                                        .Y = PXYZ.InsertionPoint(1) - Nullpunkt(1),
                                        .Z = PXYZ.InsertionPoint(2) - Nullpunkt(2),
                                        .Bem = Sp.BL(65) + " " + pkt(1).ToString.Replace(" ", "") + BemFormat(pkt(5), "L") + BemFormat(pkt(3), "I") + BemFormat(pkt(4), "P"),
                                        .Obj = PXYZ})
                                    j += 1

                                    Unsort.Add(New BohrLochList With {
                                        .NR = CShort(j),
                                        .Art = CType(pkt(0) & "K", String),
                                        .Du = CDbl(pkt(3)),
                                        .So = CDbl(.Du),
                                        .X = PXYZ.InsertionPoint(0) - Nullpunkt(0),
                                        .Y = PXYZ.InsertionPoint(1) - Nullpunkt(1),
                                        .Z = PXYZ.InsertionPoint(2) - Nullpunkt(2),
                                        .LG = pkt(6),
                                        .LS = pkt(7),
                                        .SW = pkt(8),
                                        .Bem = Sp.BL(66) + " " + pkt(1).ToString.Replace(" ", "") + BemFormat(pkt(3), "D") + BemFormat(pkt(6), "LG") + BemFormat(pkt(7), "LS") + BemFormat(pkt(8), "G"),
                                        .Obj = PXYZ})
                                    j += 1

                                ' Same layout as G1, except that the K record takes its length
                                ' from field 5 and has no LS or SW.
                                Case "G2"                                                'Gewindebohrung mit Versenkung

                                    Unsort.Add(New BohrLochList With {
                                        .Art = CType(pkt(0), String),
                                        .NR = CShort(j),
                                        .Du = CType(pkt(1), String),
                                        .So = CDbl(pkt(2)) + CDbl(pkt(4)),
                                        .LG = CDbl(pkt(5)),
                                        .X = PXYZ.InsertionPoint(0) - Nullpunkt(0),
                                        .Y = PXYZ.InsertionPoint(1) - Nullpunkt(1),
                                        .Z = PXYZ.InsertionPoint(2) - Nullpunkt(2),
                                        .Bem = Sp.BL(67) + " " + pkt(1).ToString.Replace(" ", "") + BemFormat(pkt(5), "L") + BemFormat(pkt(3), "I") + BemFormat(pkt(4), "P"),
                                        .Obj = PXYZ})
                                    j += 1

                                    Unsort.Add(New BohrLochList With {
                                        .NR = CShort(j),
                                        .Art = CType(pkt(0) & "K", String),
                                        .Du = CDbl(pkt(3)),
                                        .So = CDbl(.Du),
                                        .X = PXYZ.InsertionPoint(0) - Nullpunkt(0),
                                        .Y = PXYZ.InsertionPoint(1) - Nullpunkt(1),
                                        .Z = PXYZ.InsertionPoint(2) - Nullpunkt(2),
                                        .LG = pkt(5),
                                        .Bem = Sp.BL(68) + " " + pkt(1).ToString.Replace(" ", "") + BemFormat(pkt(3), "D") + BemFormat(pkt(5), "L"),
                                        .Obj = PXYZ})
                                    j += 1

                                ' ZF adds the G part of the remark only when field 5 is not empty;
                                ' the S record (fields 2, 4, 6) is added before the B record
                                ' (fields 1, 3) at the same position.
                                Case "S1", "S2"
                                    If pkt(5) <> "" Then
                                        ZF = BemFormat(pkt(5), "G")
                                    Else
                                        ZF = ""
                                    End If

                                    Unsort.Add(New BohrLochList With {
                                        .Art = CType(pkt(0) & "S", String),
                                        .NR = CShort(j),
                                        .Du = CDbl(pkt(2)),
                                        .So = CDbl(.Du),
                                        .LG = pkt(4),
                                        .X = PXYZ.InsertionPoint(0) - Nullpunkt(0),
                                        .Y = PXYZ.InsertionPoint(1) - Nullpunkt(1),
                                        .Z = PXYZ.InsertionPoint(2) - Nullpunkt(2),
                                        .Bem = "Senkung " & pkt(6) & ZF,
                                        .Obj = PXYZ})
                                    j += 1

                                    Unsort.Add(New BohrLochList With {
                                        .NR = CShort(j),
                                        .Art = CType(pkt(0) & "B", String),
                                        .Du = CDbl(pkt(1)),
                                        .So = CDbl(.Du),
                                        .X = PXYZ.InsertionPoint(0) - Nullpunkt(0),
                                        .Y = PXYZ.InsertionPoint(1) - Nullpunkt(1),
                                        .Z = PXYZ.InsertionPoint(2) - Nullpunkt(2),
                                        .LG = pkt(3),
                                        .Bem = "Bohrung zur Senkung " & pkt(6).ToString & ZF,
                                        .Obj = PXYZ})
                                    j += 1
                            End Select
                        End If
                End Select

            Next

            ' Filters the arc records against circles at the same X/Y, compared after rounding to
            ' NK decimals; only the first matching circle in list order is checked.
            PB1.Value += 1
            If Unsort.Count > 0 Then
                i = 0
                ' i only advances when the record at i is kept; after a removal, the next record
                ' has already moved into index i.
                Do While i < Unsort.Count
                    If Unsort(i).Art = "BO" Then
                        GefundenByte = 1
                        ' After Exit For, Max still holds the index of the matching circle, which
                        ' case 2 needs.
                        For Max = 0 To Unsort.Count - 1
                            If Unsort(Max).Art = "KR" Then
                                If String.Format("{0:N" + Format + "}", Unsort(i).X) = String.Format("{0:N" + Format + "}", Unsort(Max).X) And
                                    String.Format("{0:N" + Format + "}", Unsort(i).Y) = String.Format("{0:N" + Format + "}", Unsort(Max).Y) Then
                                    If Unsort(i).So < Unsort(Max).So Then
                                        GefundenByte = 2
                                    Else
                                        GefundenByte = 0
                                    End If
                                    Exit For
                                End If
                            End If
                        Next
                        ' 0 keeps the arc and its circle, 1 drops the arc, 2 drops both; e.g. an
                        ' arc with So 8.5 at the centre of a circle with So 10 gives 2.
                        Select Case GefundenByte
                            Case 0
                                i += 1   'Es ist eine große Holzschraube

                            Case 1
                                Unsort.Remove(Unsort(i))

                            Case 2
                                ' The higher index is removed first so that the lower index still
                                ' points to the same record; removing the lower one first would
                                ' shift the other record down by one.
                                If Max > i Then
                                    Unsort.Remove(Unsort(Max))
                                    Unsort.Remove(Unsort(i))
                                Else
                                    Unsort.Remove(Unsort(i))
                                    Unsort.Remove(Unsort(Max))
                                End If
                        End Select
                    Else
                        i += 1
                    End If

                Loop


            End If

            PB1.Value += 1
            If Unsort.Count > 0 Then
                ' SoW selects the order: 1 is nearest-next over all holes, 2 groups holes by
                ' diameter from the smallest up; any other value outputs nothing and draws no
                ' lines.
                Select Case CInt(Reg.Lesen(Key, "SoW"))          'Suchart nach Art
                    Case 1
                        ' Pos1 stays 1, and Pos2 counts the holes 1, 2, 3 … because it is
                        ' incremented before each record is shown.
                        Pos1 = 1
                        Pos2 = 0
                        WerteInsert(0) = Startpunkt(0) - Nullpunkt(0)
                        WerteInsert(1) = Startpunkt(1) - Nullpunkt(1)           'Startpunkt
                        WerteInsert(2) = Startpunkt(2) - Nullpunkt(2)           'Startpunkt
                        i = 0
                        Do While i < Unsort.Count

                            ' Removes later records at the same rounded X/Y and keeps the first;
                            ' this also drops the later record of an arc and circle pair kept
                            ' above.
                            Max = i + 1
                            Do While Max < Unsort.Count
                                If String.Format("{0:N" + Format + "}", Unsort(i).X) = String.Format("{0:N" + Format + "}", Unsort(Max).X) And
                                   String.Format("{0:N" + Format + "}", Unsort(i).Y) = String.Format("{0:N" + Format + "}", Unsort(Max).Y) Then
                                    Unsort.Remove(Unsort(Max))
                                Else
                                    Max += 1
                                End If
                            Loop
                            i += 1
                        Loop

                        i = 0
                        ' Each pass copies every remaining record into Sort with its distance St
                        ' from the current position. On the last index the nearest one is output
                        ' and deleted, and the scan restarts. The loop only ends when Unsort is
                        ' empty, so DatenSatzLöschen must remove the chosen record from it.
                        Do While i < Unsort.Count 'Wenn die Anzahl gefundener Bohren kleiner ist als der Gesamtanzahl der Bohrungen

                            BlObj = Unsort(i)
                            p1(0, 0) = WerteInsert(0)
                            p1(0, 1) = WerteInsert(1)
                            p1(1, 0) = CDbl(BlObj.X)
                            p1(1, 1) = CDbl(BlObj.y)

                            wx = CDbl(BlObj.X - WerteInsert(0))
                            wy = CDbl(BlObj.y - WerteInsert(1))
                            ' Uses only the planar distance and ignores Z; e.g. from (0,0) to
                            ' (3,4) gives 5.
                            St = Math.Abs(Math.Sqrt(wx * wx + wy * wy))
                            ' In this mode the remark gets the Sp.BL(69) prefix; mode 2 keeps the
                            ' remark unchanged.
                            Bem = Sp.BL(69) + " " & BlObj.bem

                            Sort.Add(New BohrLochList With {
                                .NR = CShort(BlObj.nr),
                                .Art = CStr(BlObj.Art),
                                .Du = CStr(BlObj.Du),
                                .So = CDbl(BlObj.So),
                                .X = CDbl(BlObj.X),
                                .Y = CDbl(BlObj.y),
                                .Z = CDbl(BlObj.Z),
                                .Tol = CStr(BlObj.Tol), .LG = CDbl(BlObj.LG), .LS = CDbl(BlObj.LS), .SW = CDbl(BlObj.SW),
                                .Bem = Bem,
                                .Obj = BlObj.obj,
                                .ST = St})

                            ' Reached only when Sort holds a copy of every remaining record, so
                            ' after sorting, Sort(0) is the hole nearest the current position.
                            If Unsort.Count - 1 = i Then
                                Sort.Sort(AddressOf DatenKleinsteLängeZuerst)
                                Pos2 += 1S
                                DatenSatzAnzeigen(Sort(0))

                                ' The CNC header is written once, before the first record, while
                                ' CNC_Rtf is still empty.
                                If CNC_Rtf = "" Then
                                    DatensatzInCncStart()
                                End If

                                DatensatzInCNC(Sort(0))

                                ' The count is checked before the record is deleted, so 1 means
                                ' this is the last hole and the end block follows it.
                                If Unsort.Count = 1 Then
                                    DatensatzInCncEnde()
                                End If

                                WerteInsert(0) = Sort(0).X
                                WerteInsert(1) = Sort(0).Y
                                DatenSatzLöschen(Sort(0).NR)
                                Sort.Clear()
                                ' Set to -1 so that the increment below restarts the scan at index
                                ' 0.
                                i = -1
                            End If

                            i += 1
                        Loop

                        BohrlochTextLinienZeichnen()

                    Case 2
                        ' Orders records by diameter; holes with the same rounded diameter then
                        ' form a group that is handled nearest-next, and each new group starts
                        ' again from the start point.
                        Unsort.Sort(AddressOf DatenKleinsterDurchmesserZuerst)

                        ' Pos1 counts diameter groups and Pos2 the position within a group; both
                        ' start at 1 and are updated after each record is shown.
                        Pos1 = 1S
                        Pos2 = 1S

                        i = 0
                        ' Example with diameters 5, 5, 8: both 5s are collected, then the 8
                        ' triggers output of the nearer 5 (Pos2 becomes 2). The other 5 is output
                        ' next (Pos1 2, Pos2 1). The 8 is then collected from the start point and
                        ' output when i reaches the end.
                        Do
                            If i = Unsort.Count Then
                                ' -1 never equals a group diameter, so reaching the end also
                                ' flushes the last group.
                                Parameter1 = -1
                            Else
                                BlObj = Unsort(i)
                                Parameter1 = CDbl(String.Format("{0:N" + Format + "}", BlObj.So))
                                ' At index 0, a new diameter means the previous group is used up,
                                ' so the position goes back to the start point and the new
                                ' diameter becomes the current group.
                                If i = 0 Then
                                    If Parameter1 <> Parameter2 Then
                                        WerteInsert(0) = Startpunkt(0) - Nullpunkt(0)
                                        WerteInsert(1) = Startpunkt(1) - Nullpunkt(1)           'Startpunkt
                                        WerteInsert(2) = Startpunkt(2) - Nullpunkt(2)           'Startpunkt
                                        Parameter2 = Parameter1
                                    End If
                                End If
                            End If
                            ' A different diameter at i > 0, or the end of the list, means Sort
                            ' holds the whole current group; its nearest hole is output and
                            ' deleted, and the scan restarts at 0.
                            If Parameter1 <> Parameter2 Then

                                Sort.Sort(AddressOf DatenKleinsteLängeZuerst)
                                DatenSatzAnzeigen(Sort(0))
                                If CNC_Rtf = "" Then DatensatzInCncStart()
                                DatensatzInCNC(Sort(0))
                                If Unsort.Count = 1 Then
                                    DatensatzInCncEnde()
                                End If
                                L.Refresh()
                                WerteInsert(0) = Sort(0).X
                                WerteInsert(1) = Sort(0).Y
                                DatenSatzLöschen(Sort(0).NR)
                                ' Sort.Count = 1 means the hole just output was the last of its
                                ' group, so the next group number starts at position 1.
                                If Sort.Count = 1 Then
                                    Pos1 += 1S
                                    Pos2 = 1S
                                Else
                                    Pos2 += 1S
                                End If
                                Sort.Clear()
                                i = 0
                            Else
                                p1(0, 0) = WerteInsert(0)
                                p1(0, 1) = WerteInsert(1)
                                p1(1, 0) = CDbl(BlObj.X)
                                p1(1, 1) = CDbl(BlObj.y)

                                wx = CDbl(BlObj.X - WerteInsert(0))
                                wy = CDbl(BlObj.y - WerteInsert(1))
                                St = Math.Abs(Math.Sqrt(wx * wx + wy * wy))


                                Sort.Add(New BohrLochList With {
                                    .NR = CShort(BlObj.nr),
                                    .Art = CType(BlObj.Art, String),
                                    .Du = CType(BlObj.Du, String),
                                    .So = CDbl(BlObj.So),
                                    .Tol = CType(BlObj.Tol, String),
                                    .X = CDbl(BlObj.X),
                                    .Y = CDbl(BlObj.y),
                                    .Z = CDbl(BlObj.Z),
                                    .LG = CDbl(BlObj.LG),
                                    .LS = CDbl(BlObj.LS),
                                    .SW = CDbl(BlObj.SW),
                                    .Bem = CStr(BlObj.bem),
                                    .Obj = BlObj.obj,
                                    .ST = St})
                                i += 1
                            End If
                        Loop Until i = Unsort.Count And Sort.Count = 0

                        BohrlochTextLinienZeichnen()
                End Select
            End If

            PB1.Value += 1
            CAD.StatusAnzeige()
            ' Restores the parameters and the UCS saved at the start of this branch, in reverse
            ' order.
            CAD.AltParameterSetzen()
            CAD.BksSetzen()

        End If

        ' Outside the If, so the progress bar is hidden even when CAD.Start fails.
        PB1.Visible = False

    End Sub
End Class
