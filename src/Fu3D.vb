''' <summary>
''' Fu3D holds shared helpers for building 3D components in a BricsCAD drawing, and the length,
''' number-format and parameter-text functions those components use. ErstellenStart prepares a
''' session. It saves parameters and the UCS, creates the BIM_ADD and BIM_SUBTRACT layers and
''' returns the newest entity index. The caller passes that index to erstellenEnde as Anfang.
''' erstellenEnde writes everything drawn after Anfang to a temporary block file, deletes the drawn
''' entities, inserts the block and tags the insert with the text StrXdata built. Afterwards it
''' restores what ErstellenStart saved, so the two calls must be used as a pair.
''' </summary>
Friend Class Fu3D
    ''' <summary>
    ''' Shows a status text, and only when CAD.ObjektSuchen returns 2 passes the control's Checked
    ''' state to Layer.Seite with 5 and the index found for "3E". The status line is cleared on both
    ''' paths. The control is late bound, so any object with a Checked property works.
    ''' </summary>
    Public Shared Sub MittellinieEinAus(ByVal objekt As Object)
        CAD.StatusAnzeige(Sp.Alle(38), False)
        Dim eName As Short = Layer.LayerSeitenNamenVorgabeSuchen("3E")
        If CAD.ObjektSuchen() = 2 Then 'obj gefunden
            If objekt.Checked Then
                Layer.Seite(True, 5, eName)
            Else
                Layer.Seite(False, 5, eName)
            End If
        End If
        CAD.StatusAnzeige("", False)
    End Sub
    ''' <summary>
    ''' Same flow as MittellinieEinAus, but passes 7 to Layer.Seite.
    ''' </summary>
    Public Shared Sub HilfslinieEinAus(ByVal objekt As Object)
        CAD.StatusAnzeige(Sp.Alle(38), False)
        Dim eName As Short = Layer.LayerSeitenNamenVorgabeSuchen("3E")
        If CAD.ObjektSuchen() = 2 Then ' obj gefunden
            If objekt.Checked Then
                Layer.Seite(True, 7, eName)
            Else
                Layer.Seite(False, 7, eName)
            End If
        End If
        CAD.StatusAnzeige("", False)
    End Sub
    Public Shared Sub Layer_BIM_SUBTRACT_erstellenSetzen()
        ' When ErstellenStart calls both layer routines, this one runs second, so BIM_SUBTRACT is
        ' the layer left current, while switched off.
        Dim Layer As Object = Definitionen.BCadObj.ActiveDocument.Layers.Add("BIM_SUBTRACT") ' erstellen 
        Layer.LayerOn = True
        Layer.Freeze = False
        Layer.Lock = False
        ' The layer is switched on, thawed and unlocked before it becomes current. Afterwards it
        ' is switched off again so geometry drawn on it does not show; the current layer can't be
        ' frozen.
        CAD.ParameterSet("CLAYER", "BIM_SUBTRACT")
        Layer.LayerOn = False
        ' Colour and description are set after the layer is switched off, so they don't depend on
        ' it being visible.
        Layer.color = BricscadDb.AcColor.acRed
        Layer.Description = "OBVAZA Eldabex 3D"
    End Sub
    ''' <summary>
    ''' Leaves BIM_ADD on, thawed, unlocked, blue and current. A later call to
    ''' Layer_BIM_SUBTRACT_erstellenSetzen replaces it as the current layer.
    ''' </summary>
    Public Shared Sub Layer_BIM_ADD_erstellenSetzen()
        Dim Layer As Object = Definitionen.BCadObj.ActiveDocument.Layers.Add("BIM_ADD") ' erstellen 
        Layer.LayerOn = True
        Layer.Freeze = False
        Layer.color = BricscadDb.AcColor.acBlue
        Layer.Description = "OBVAZA Eldabex 3D"
        Layer.Lock = False
        CAD.ParameterSet("CLAYER", "BIM_ADD")
    End Sub
    ''' <summary>
    ''' Abhängig vom Parameter "Rückgabe" wird die Länge L2 oder L1 zurückgegeben
    ''' </summary>
    ''' <param name="Rückgabe">1 = L2 oder 2 = L1 zurückggeben</param>
    ''' <param name="D1">Opningdurchmesser   Beispiel 100</param>
    ''' <param name="L1">Länge1 vom Mittelpunkt des Erststückes bis x = 0 Beispiel 50</param>
    ''' <param name="L2">Länge2 vom Mitelpunkt des Zweitstückes bis x = 0 Beispiel 150</param>
    ''' <param name="W">Verbindungswinkel Beispiel 45°</param>
    ''' <returns>Längefür Versärkung L1 oder L2 abhängig der Rückgabe </returns>
    Public Shared Function LängeBerechnen(ByVal Rückgabe As Short, ByVal D1 As Double, ByVal L1 As Double, ByVal L2 As Double, ByVal W As Double) As Double
        Dim VerstärkungsLänge As Double = 0
        ' With r = D1/2 and W in degrees, y = sqrt((r/sin(W/2))² − r²), which equals r/tan(W/2).
        ' Example D1=100, W=45: 50/0.38268 = 130.66, 130.66² − 2500 = 14571, y ≈ 120.71.
        Dim y As Double = Math.Sqrt(((D1 / 2 / Math.Sin(W / 2 * (Math.PI / 180))) ^ 2) - (D1 / 2) ^ 2)
        ' With L1=50 and L2=150, Rückgabe 1 gives 150 − 120.71 = 29.29 and Rückgabe 2 gives 50 +
        ' 120.71 = 170.71. Any other value returns 0.
        Select Case Rückgabe
            Case 1 'Vers L1
                VerstärkungsLänge = L2 - y
            Case 2
                VerstärkungsLänge = L1 + y
        End Select
        Return VerstärkungsLänge
    End Function
    Public Shared Function StrXdata(ByVal Art As String, ByVal Bez As String,
                                    Optional ByVal Nummer1 As String = "",
                                    Optional ByVal Nummer2 As String = "",
                                    Optional ByVal B1 As String = "", Optional ByVal W1 As Double = -1,
                                    Optional ByVal B2 As String = "", Optional ByVal W2 As Double = -1,
                                    Optional ByVal B3 As String = "", Optional ByVal W3 As Double = -1,
                                    Optional ByVal B4 As String = "", Optional ByVal W4 As Double = -1,
                                    Optional ByVal B5 As String = "", Optional ByVal W5 As Double = -1,
                                    Optional ByVal B6 As String = "", Optional ByVal W6 As Double = -1,
                                    Optional ByVal B7 As String = "", Optional ByVal W7 As Double = -1,
                                    Optional ByVal B8 As String = "", Optional ByVal W8 As Double = -1,
                                    Optional ByVal B9 As String = "", Optional ByVal W9 As Double = -1,
                                    Optional ByVal B10 As String = "", Optional ByVal W10 As Double = -1,
                                    Optional ByVal B11 As String = "", Optional ByVal W11 As Double = -1,
                                    Optional ByVal B12 As String = "", Optional ByVal W12 As Double = -1,
                                    Optional ByVal B13 As String = "", Optional ByVal W13 As Double = -1,
                                    Optional ByVal B14 As String = "", Optional ByVal W14 As Double = -1,
                                    Optional ByVal B15 As String = "", Optional ByVal W15 As Double = -1
                                    ) As String
        ' The result has the shape Art|Bez|Nummer1|Nummer2| and then one name|value| pair for each
        ' non-empty Bn. A pair with an empty name is skipped completely, so a value's position
        ' depends on how many names before it are filled.
        Dim d As String = "|"
        Dim Xdaten As String = Art & d & Bez & d & Nummer1 & d & Nummer2 & d
        If B1 <> "" Then Xdaten = Xdaten & B1 & d & TU(W1) & d
        If B2 <> "" Then Xdaten = Xdaten & B2 & d & TU(W2) & d
        If B3 <> "" Then Xdaten = Xdaten & B3 & d & TU(W3) & d
        If B4 <> "" Then Xdaten = Xdaten & B4 & d & TU(W4) & d
        If B5 <> "" Then Xdaten = Xdaten & B5 & d & TU(W5) & d
        If B6 <> "" Then Xdaten = Xdaten & B6 & d & TU(W6) & d
        If B7 <> "" Then Xdaten = Xdaten & B7 & d & TU(W7) & d
        If B8 <> "" Then Xdaten = Xdaten & B8 & d & TU(W8) & d
        If B9 <> "" Then Xdaten = Xdaten & B9 & d & TU(W9) & d
        If B10 <> "" Then Xdaten = Xdaten & B10 & d & TU(W10) & d
        If B11 <> "" Then Xdaten = Xdaten & B11 & d & TU(W11) & d
        If B12 <> "" Then Xdaten = Xdaten & B12 & d & TU(W12) & d
        If B13 <> "" Then Xdaten = Xdaten & B13 & d & TU(W13) & d
        If B14 <> "" Then Xdaten = Xdaten & B14 & d & TU(W14) & d
        If B15 <> "" Then Xdaten = Xdaten & B15 & d & TU(W15) & d
        ' Trim removes every leading and trailing pipe. Example: ("R","Rohr","1") gives
        ' "R|Rohr|1||", which becomes "R|Rohr|1". An empty Art would also lose its leading pipe
        ' and shift the fields that erstellenEnde reads by index.
        Xdaten = Xdaten.Trim(d)
        Return Xdaten
    End Function
    Public Shared Function NKSt(ByVal Wert As String) As String
        ' The decimal count comes from the registry value Einstellungen/De3D. TU reads the same
        ' value.
        Dim NK As Short = CShort(CDec(Reg.Lesen("Einstellungen", "De3D")))
        ' The N format adds group separators and uses the current culture, and CDbl parses Wert in
        ' that culture too.
        Dim St As String = String.Format("{0:N" & NK.ToString & "}", CDbl(Wert))
        ' Trailing zeros, then a trailing comma or period, are cut only when there are decimals.
        ' Example NK=2: "3" becomes "3.00", then "3.", then "3". "12.5" becomes "12.5". With NK=0
        ' nothing is trimmed, so "120" stays.
        If NK > 0 Then
            St = St.TrimEnd(New Char() {CChar("0")})
            St = St.TrimEnd(New Char() {CChar(",")})
            St = St.TrimEnd(New Char() {CChar(".")})
        End If
        Return St
    End Function
    Public Shared Function TU(ByVal Wert As Double) As String
        Dim NK As Integer = CInt(CDec(Reg.Lesen("Einstellungen", "De3D")))
        ' Every period and comma becomes an underscore, so decimal and group separators look
        ' alike. Example NK=2, 1234.5 under an English culture: "1,234.50" becomes "1_234_50".
        Dim t As String = String.Format("{0:N" & NK.ToString & "}", Wert).ToString.Replace(".", "_").Replace(",", "_")
        Return t
    End Function
    Public Shared Function WertAusListeLesen(ByVal ListenObj As Object) As Double
        Dim s As String = ListenObj.Text
        ' Takes the text before the first "°". Example "45°": InStr gives 3, p=2, and "45" becomes
        ' 45. Without a "°", p is −1 and Substring throws.
        Dim p As Short = InStr(ListenObj.Text, "°") - 1
        s = s.Substring(0, p)
        Return CDbl(s)
    End Function
    ''' <returns>Fensteranhängerelement 
    ''' als Bereichsanfang für den Bereich</returns>
    Public Shared Function ErstellenStart(ByVal objekt As Object, ByVal TsFix As Object) As Integer
        ' If CAD.Start fails, the function returns −1 and changes nothing.
        If CAD.Start(True, True) Then
            CAD.ZurückAnfang()
            CAD.BksSichernWsetzen()
            CAD.AltParameterSichern()
            Layer_BIM_ADD_erstellenSetzen()
            Layer_BIM_SUBTRACT_erstellenSetzen()
            Layer.NummerSeiteSetzen(1, "BS", True)
            CAD.ParameterSet("UCSDETECT", 1)
            ' A checked TsFix only disables the control. Otherwise the control is hidden.
            If TsFix.Checked Then
                objekt.Enabled = False
            Else
                objekt.Visible = False
            End If
            ' The newest entity index marks where the component's geometry begins. It is passed on
            ' as Anfang.
            Return CAD.LetztesElement()
        End If
        Return -1
    End Function

    ''' <param name="Anfang">Fensteranhängerelement als Bereichsanfang für den Bereich</param>
    Public Shared Sub erstellenEnde(ByVal Objekt As Object, ByVal mitAuswahl As Boolean, Xdata As String, Anfang As Integer)
        Dim Auswahl_Objekt As Object
        Dim s As String
        Dim Winkel As Double
        Dim Ecke1 As Object
        Dim NUcs As Object
        Dim TEMP_PfadDatei As String
        Dim KName As String
        Dim Ende As Integer
        Dim i As Integer
        Dim NUcsKoord(2) As Double
        Dim UcsKenn(2) As Double
        Dim Ucs(2) As Double
        Dim NUcsDreh(2) As Double
        Dim Eigentümer As String
        ' The path is joined directly to KName and ".dwg", so it must end with a separator.
        TEMP_PfadDatei = Reg.Lesen("Pfad", "Temp")
        Eigentümer = "ZENDERO_"
        If Xdata <> "" Then
            Dim UcsKennListe As String
            Dim NUcsKoordListe As String
            ' Ds(1) and Ds(2) are Bez and Nummer1 in the StrXdata layout.
            Dim Ds As Array = Xdata.Split("|")
            KName = Fu.KomponentenNamen(Ds(1).ToString, Ds(2).ToString, Eigentümer, "")
            Ende = CAD.LetztesElement()
            ' Collects the entities from Anfang to the newest one, which are the geometry drawn
            ' since ErstellenStart.
            Auswahl_Objekt = CAD.AuswahlSatzErstellen(Anfang, Ende)
            Layer.Tempholen(Auswahl_Objekt)
            CAD.AddWBlock(Auswahl_Objekt, TEMP_PfadDatei, KName, Nothing)
            ' Backslashes are doubled because the path is placed inside Lisp string literals.
            Dim p As String = TEMP_PfadDatei.Replace("\", "\\")
            Try
                ' Deletes from the end. The first error ends the loop silently and leaves the
                ' remaining entities in place.
                For i = Auswahl_Objekt.count - 1 To 0 Step -1
                    Auswahl_Objekt(i).delete()
                Next
            Catch ex As Exception
            End Try
            If mitAuswahl Then
                CAD.BefehlAbbruch()
                ' Object snaps are switched off so the window selection isn't snapped.
                CAD.ParameterSet("OSMODE", 0)
                CAD.ParameterSet("3DOSMODE", 0)
                Dim Satz As Object = CAD.AuswahlsatzFenster("")
                CAD.ParameterSet("UCSICON", 3)
                For i = Satz.count - 1 To 0 Step -1
                    ' Only entities that carry OBVAZA 3D data are replaced by the new block.
                    If CAD.OBVAZA3D_Lesen(Satz(i)) <> "" Then
                        CAD.BefehlAbbruch()
                        If Satz(i).EntityName = "AcDbBlockReference" Then
                            Ecke1 = Satz(i).InsertionPoint
                            Winkel = Satz(i).Rotation
                            ' ToString uses the current culture, so commas are replaced with the
                            ' periods Lisp expects.
                            UcsKennListe = "(List " & Ecke1(0).ToString.Replace(",", ".") & " " & Ecke1(1).ToString.Replace(",", ".") & " " & Ecke1(2).ToString.Replace(",", ".") & ")"
                            NUcs = Satz(i).normal
                            ' A second point, one unit along the block's normal from its insertion
                            ' point. Together with the insertion point it gives the Z axis for the
                            ' UCS.
                            NUcsKoordListe = "(List " & (Ecke1(0) + NUcs(0)).ToString.Replace(",", ".") & " " & (Ecke1(1) + NUcs(1)).ToString.Replace(",", ".") & " " & (Ecke1(2) + NUcs(2)).ToString.Replace(",", ".") & ")"
                            ' The old block is deleted before the new one is inserted.
                            Satz(i).Delete()
                            Layer.NullSetzen()
                            ' The Lisp function sets the world UCS, then a UCS along that Z axis,
                            ' then runs _BMINSERT with the temporary block path and the old
                            ' rotation values.
                            s = "(defun PM_3D_Einfuegen()(Command ""_UCS"" ""_W""  ""_UCS"" ""_ZA"" " & UcsKennListe & " " & NUcsKoordListe & ") (Command" _
                        & """_BMINSERT"" """ & p & KName & """" _
                        & """_R""" & Fu.BogenmassInGrad(Winkel).ToString.Replace(",", ".") & """" _
                        & p & KName & """" _
                        & """_R""" & Winkel.ToString.Replace(",", ".") & "" _
                        & "(List 0 0 0))(princ))"
                            CAD.LispCodeStart(s, "(PM_3D_Einfuegen)", 2, True)
                            CAD.BefehlAbbruch()
                            ' Runs _bmlocalize on the last entity.
                            s = "(command""_bmlocalize""(entlast)"""") "
                            CAD.CommandSend(s, False, False)
                            Ende = CAD.LetztesElement()
                            ' The newest entity after the insert receives the Xdata tag.
                            Auswahl_Objekt = CAD.AuswahlSatzErstellen(Ende - 1, Ende)
                            CAD.OBVAZA3D_Schreiben(Auswahl_Objekt(0), Xdata)
                        End If
                    End If
                Next
                ' The temporary file is deleted only after the loop, so every replacement can
                ' still read it.
                If System.IO.File.Exists(TEMP_PfadDatei & KName & ".dwg") Then
                    System.IO.File.Delete(TEMP_PfadDatei & KName & ".dwg")
                End If
            Else
                Layer.NullSetzen()
                Try
                    ' Sends _BMINSERT with the quoted block path (chr 34) followed by Enter (chr
                    ' 13).
                    s = "(defun PM_3D_Einfuegen()(vla-sendcommand(vla-get-activedocument(vlax-get-acad-object))(strcat""_BMINSERT""""\n""(chr 34)""" _
                        & p & KName & """(chr 34)(chr 13) ))(princ))"

                    CAD.LispCodeStart(s, "(PM_3D_Einfuegen)", 2, True)
                    CAD.BefehlAbbruch()
                    If System.IO.File.Exists(TEMP_PfadDatei & KName & ".dwg") Then
                        System.IO.File.Delete(TEMP_PfadDatei & KName & ".dwg")
                    End If
                    Ende = CAD.LetztesElement()
                    ' Errors while tagging are swallowed, and the outer Try swallows errors from
                    ' the insert.
                    Try
                        Auswahl_Objekt = CAD.AuswahlSatzErstellen(Ende - 1, Ende)
                        CAD.OBVAZA3D_Schreiben(Auswahl_Objekt(0), Xdata)
                    Catch ex As Exception
                    End Try
                Catch ex As Exception
                End Try
            End If
        End If
        ' These steps run even when Xdata is empty. They reapply the line switches from the Ma and
        ' Ha controls, then restore the parameters, UCS and undo mark that ErstellenStart saved.
        Fu3D.MittellinieEinAus(Objekt.Ma)
        Fu3D.HilfslinieEinAus(Objekt.Ha)
        Fu.FensterEinAus(Objekt, True)
        CAD.StatusAnzeige("", False)
        CAD.AltParameterSetzen()
        CAD.BksSetzen()
        CAD.ZurückEnde()
        Fu.FensterEinAus(Objekt, True)
    End Sub
End Class
