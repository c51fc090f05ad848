' Places a 3D position balloon in a BricsCAD layout and fills the form with that part's
' bill-of-materials data. A LISP routine first rebuilds a BOM table on the layer
' "StücklisteVerdeckt" and leaves all its cell texts in USERS1, joined by "|". In each pass of the
' loop the user picks two points, _bmBALLOON draws a multileader, and a second LISP routine leaves
' the balloon's number in USERS2. That number is looked up in the cell texts to fill TI and the
' input fields, and the values are written back through CAD.OBVAZA_PosNrSchreiben. System
' variables and the UCS are saved before the picks and restored after each pass.
Imports BricscadDb

Partial Public Class Pos
    Inherits System.Windows.Forms.Form

#Region "Bemassung 3D"

    ''' <summary>
    ''' When wiederholen is True the method keeps placing balloons until a pick is cancelled. When
    ''' it is False it runs a single pass.
    ''' </summary>
    Private Sub PosEinfügen3D(ByVal wiederholen As Boolean)
        Dim t(1, 3), Schrift As Double
        Dim P1, P2 As Object
        Dim FL, ObjName, P1S, P2S, txt, txt2 As String
        ' S first holds the saved DYNMODE value and later the start index of a BOM row. LB is the
        ' number of columns in the BOM table.
        Dim I, S, LB, ic, TE_Ein, DynAn As Short
        Dim Parts() As String
        Dim ObjAnzeige(,) As Object
        Dim Aktion As Boolean
        Dim Objekt(1) As AcadEntity
        Dim OL As Boolean
        Dim Auswahl, Leader, PunktA, obj As Object
        Dim T2() As String
        Dim Trenner() As String = Nothing
        Dim W(1) As Double

        Leader = Nothing
        TI = Nothing

        Try

            ' Nothing runs unless CAD.Start succeeds. ZurückAnfang is paired with ZurückEnde after
            ' the loop and again in the error handler.
            If CAD.Start(True, True) Then
                If CAD.ParameterGet("CTAB").ToString.ToUpper = "MODEL" Then
                    MsgBox(Sp.CAD(4), MsgBoxStyle.Information, Text) : Exit Sub 'Bitte im Layout arbeiten
                End If
                CAD.ZurückAnfang()
                Layer.LayerSpezial(True, "StücklisteVerdeckt")
                ' PM_SEA erases the first table on the layer in paper space, if there is one. It
                ' creates a new BOM table at (0 0) and moves it onto that layer with entmod. It
                ' then joins the text of every group 302 entry with "|" and drops the leading "|"
                ' before storing the result in USERS1.
                txt = "(defun PM_SEA( / ln s As def)(setq S """")(setq I 0)(setq ln ""StücklisteVerdeckt"")" &
                    "(command""._PSPACE"")(setq As(ssget""X"" '((0 . ""ACAD_TABLE"")(8 . ""StücklisteVerdeckt""))))(if(/= as nil)(command""_erase""(ssname as 0)""""))" &
                      "(command""_bmBOM"" ""_H"" ""_C"" ""_P"" ""_V"" ""_E"" ""_M"" ""_A"" ""_T"" ""_S"" ""_D"" ""_B"" (list 0 0))" &
                   "(setq def(entget(entlast)))(setq def(subst(cons 8 ln)(assoc 8 def)def))(entmod def)(setq lg(length def))" &
                   "(while(> lg I)(if (=(car(nth I def)) 302)(progn(setq s(strcat s""|""(cdr(nth I def))))))(setq I (+ I 1)))" &
                   "(setq s(substr s 2))(setvar""users1""s))"
                CAD.LispCodeStart(txt, "(PM_SEA)", 0, False)
                Layer.LayerSpezial(False, "StücklisteVerdeckt")

                FL = CStr(CAD.ParameterGet("users1"))
                ' After PM_SEA the newest entity in CAD.Bereich is the new BOM table, so its
                ' column count gives the row width used to index the cell list.
                obj = CAD.Bereich.Item(CAD.LetztesElement - 1)
                LB = obj.Columns
                Layer.NummerSeiteSetzen(6, "PN", False)
                Aktion = True

                While Aktion
                    ' The form is hidden for the picks unless mnuTsFix is checked.
                    If Not mnuTsFix.Checked Then Visible = False

                    ' Cancelling a pick clears wiederholen, so the next pass sets Aktion to False
                    ' and is the last one.
                    If wiederholen Then
                        CAD.StatusAnzeige(Sp.PosER(0) & " (Wiederholen)", False)
                    Else
                        CAD.StatusAnzeige(Sp.PosER(0), False)
                        Aktion = False
                    End If

                    Try
                        ' Removes the highlight from the balloon of the previous pass. Errors are
                        ' ignored, for example when that entity no longer exists.
                        If LeaderObjAK IsNot Nothing Then LeaderObjAK.Highlight(False)
                    Catch ex As Exception
                    End Try
                    LeaderObjAK = Nothing

                    TI = Nothing
                    EingabeLöschen()

                    ' The UCS is saved and then aligned to the current view, so both picked points
                    ' lie in the view plane.
                    CAD.BksSichernWsetzen()
                    txt = "(command""_UCS"" ""_V"") "
                    CAD.CommandSend(txt, False, False)

                    CAD.AltParameterSichern()
                    CAD.ParameterSet("OSMODE", 0)

                    LeaderObjAK = Nothing

                    CAD.ParameterSet("SNAPMODE", 0)

                    ' OSMODE 512 is the Nearest object snap, which applies only to the first pick
                    ' (the leader's start point).
                    CAD.ParameterSet("OSMODE", 512)

                    PunktA = CAD.GetPoint(Nothing, Sp.Eingabe(2))

                    If PunktA IsNot Nothing Then

                        CAD.ParameterSet("OSMODE", 0)

                        ' After the first pick object snap is turned off. Grid snap is turned on
                        ' with the X and Y spacing from the registry if that option is set.
                        If Reg.Lesen(Key, "SnapeModusEin") Then
                            CAD.ParameterSet("SNAPMODE", 1)
                            W(0) = CDbl(Reg.Lesen(Key, "SnapeX"))
                            W(1) = CDbl(Reg.Lesen(Key, "SnapeY"))
                            CAD.ParameterSet("SNAPUNIT", W)
                        End If
                        ' DYNMODE is saved in S and turned off for the second pick. Both branches
                        ' below restore it.
                        S = CAD.ParameterGet("DYNMODE")
                        CAD.ParameterSet("DYNMODE", 0)
                        Auswahl = CAD.GetPoint(PunktA, Sp.Eingabe(2))
                        If Auswahl IsNot Nothing Then

                            ' The points are written as LISP lists. Commas become periods because
                            ' the culture's decimal separator may be a comma, so "(List 12,5 3,0)"
                            ' becomes "(List 12.5 3.0)".
                            P1S = "(List " & PunktA(0).ToString & " " & PunktA(1).ToString & ")"
                            P1S = P1S.Replace(",", ".")
                            P2S = "(List " & Auswahl(0).ToString & " " & Auswahl(1).ToString & ")"
                            P2S = P2S.Replace(",", ".")

                            ' After the two points, an empty string is sent to finish the
                            ' _bmBALLOON command.
                            txt = "(command""_bmBALLOON"" " & P1S & " " & P2S & """"") "
                            CAD.CommandSend(txt, False, False)
                            CAD.ParameterSet("DYNMODE", S)

                            ' PM_PL swaps the first group 302 pair of the newest entity for (-302
                            ' . "X") in a local list only, with no entmod. The following assoc
                            ' therefore returns the next 302 pair whose value differs, and that
                            ' value goes to USERS2.
                            txt = "(defun PM_PL(/ def s)(setq def(entget(entlast)))" &
                                "(setq def(subst(cons -302 ""X"")(assoc 302 def)def))" &
                                "(setq s(cdr(assoc 302 def)))(setvar""users2""s))"
                            CAD.LispCodeStart(txt, "(PM_PL)", 0, False)

                            TI.Positionsnummer = CStr(CAD.ParameterGet("users2"))
                            TI.PosAnzeige = TI.Positionsnummer
                            Leader = Nothing

                            ' The newest entity is checked up to 21 times, with a pause after each
                            ' miss, until it is an AcDbMLeader. Otherwise Leader keeps the last
                            ' entity read.
                            For I = 0 To 20
                                Leader = CAD.Bereich.Item(CAD.LetztesElement - 1)
                                If Leader.EntityName = "AcDbMLeader" Then Exit For
                                Fu.Anhalten(0.1)
                            Next
                            ' A leader is needed to continue.
                            If Leader.EntityName = "AcDbMLeader" Then

                                ' Registry values 0 to 8 pick the balloon's content block. Any
                                ' other value leaves the block as created.
                                TI.UmrandungsArt = CShort(Reg.Lesen("PosEI", "WA"))
                                Select Case TI.UmrandungsArt
                                    Case 0
                                        Leader.ContentBlockName = "_None"
                                    Case 1
                                        Leader.ContentBlockName = "_NUM_BOX"
                                    Case 2
                                        Leader.ContentBlockName = "_NUM_CIRCLE"
                                    Case 3
                                        Leader.ContentBlockName = "_NUM_HEXAGON"
                                    Case 4
                                        Leader.ContentBlockName = "_NUM_NO_FRAME"
                                    Case 5
                                        Leader.ContentBlockName = "_NUM_RHOMB"
                                    Case 6
                                        Leader.ContentBlockName = "_NUM_SLOT"
                                    Case 7
                                        Leader.ContentBlockName = "_NUM_TRIANGLE"
                                    Case 8
                                        Leader.ContentBlockName = "_NUM_UNDERLINE"
                                End Select
                                TI.FarbeAnpassen = Reg.Lesen("PosEi", "FarbeAnpassen")
                                ' The colour follows the text height: 2.5 uses entry 11, 3.5 entry
                                ' 12, 5 entry 13, 7 entry 14, and any other height entry 15.
                                If TI.FarbeAnpassen = True Then
                                    Select Case TI.Texthöhe
                                        Case 2.5
                                            Leader.color = Layer.RegLesen(11).AKFarbe
                                        Case 3.5
                                            Leader.color = Layer.RegLesen(12).AKFarbe
                                        Case 5.0
                                            Leader.color = Layer.RegLesen(13).AKFarbe
                                        Case 7.0
                                            Leader.color = Layer.RegLesen(14).AKFarbe
                                        Case Else
                                            Leader.color = Layer.RegLesen(15).AKFarbe
                                    End Select
                                End If
                                TI.Symbol = CShort(CInt(Reg.Lesen("PosEi", "Symbol")))
                                ' T2 is the flat cell list, LB cells per row. The search starts at
                                ' LB + LB, skipping the first two rows. With LB = 12, the rows
                                ' tested start at 24, 36, 48, and so on. A row matches when its
                                ' first cell equals the position number.
                                T2 = FL.Split("|"c)
                                For S = LB + LB To T2.Length - 1 Step LB
                                    If T2(S) = TI.Positionsnummer Then
                                        Try
                                            ' The first 40 characters of the second cell are
                                            ' Bezeichnung1. If the cell is shorter, Substring
                                            ' throws and the whole cell is used.
                                            TI.Bezeichnung1 = T2(S + 1).ToString.Substring(0, 40).Trim
                                        Catch ex As Exception
                                            TI.Bezeichnung1 = T2(S + 1).ToString
                                        End Try
                                        Try
                                            ' Characters 40 to 79 are the drawing number.
                                            ' Substring throws on any cell shorter than 80
                                            ' characters, so for a 55-character cell ZeichnungNr
                                            ' stays empty.
                                            TI.ZeichnungNr = T2(S + 1).ToString.Substring(40, 40).Trim
                                        Catch ex As Exception
                                            TI.ZeichnungNr = ""
                                        End Try

                                        Try
                                            ' A quantity that is not numeric leaves Stückzahl at
                                            ' its default value.
                                            TI.Stückzahl = CShort(CInt(T2(S + 2)))
                                        Catch ex As Exception
                                            TI.Stückzahl = Nothing
                                        End Try

                                        Try
                                            ' The cell is split at spaces, so "12.5 cm³" gives
                                            ' Volumen 12.5 and the unit "cm³". If there is no
                                            ' space, Trenner(1) throws and both the value and the
                                            ' unit are reset. The density and weight cells below
                                            ' follow the same rule.
                                            Trenner = T2(S + 3).ToString.Split(" "c)
                                            TI.Volumen = Fu.StringInDouble(Trenner(0))
                                            TI.VolumenEinheit = Trenner(1)
                                        Catch ex As Exception
                                            TI.Volumen = 0
                                            TI.VolumenEinheit = ""
                                        End Try
                                        Try
                                            Trenner = T2(S + 4).ToString.Split(" "c)
                                            TI.Dichte = Fu.StringInDouble(Trenner(0))
                                            TI.DichteEinheit = Trenner(1)
                                        Catch ex As Exception
                                            TI.Dichte = 0
                                            TI.DichteEinheit = ""
                                        End Try
                                        Try
                                            Trenner = T2(S + 5).ToString.Split(" "c)
                                            TI.Gewicht = Fu.StringInDouble(Trenner(0))
                                            TI.GewichtsEinheit = Trenner(1)
                                        Catch ex As Exception
                                            TI.Gewicht = 0
                                            TI.GewichtsEinheit = ""
                                        End Try
                                        Try
                                            TI.Material = CStr(T2(S + 6))
                                        Catch ex As Exception
                                            TI.Material = ""
                                        End Try
                                        Try
                                            TI.Objekthöhe = CDbl(T2(S + 7))
                                        Catch ex As Exception
                                            TI.Objekthöhe = 0
                                        End Try
                                        Try
                                            TI.Bemerkung = CStr(T2(S + 8))
                                        Catch ex As Exception
                                            TI.Bemerkung = ""
                                        End Try

                                        ' The extra column names from index 9 on are read from the
                                        ' header row (indices LB to LB + LB - 1). Each column
                                        ' moves S on by one, so T2(S + 9) reads the cell of the
                                        ' current column.
                                        For I = LB + 9 To LB + LB - 1

                                            Select Case T2(I).ToString
                                                Case "OBVAZA_B"
                                                    TI.Breite = Fu.StringInDouble(T2(S + 9))
                                                    S += 1
                                                Case "OBVAZA_H"
                                                    TI.Höhe = Fu.StringInDouble(T2(S + 9))
                                                    S += 1
                                                Case "OBVAZA_L"
                                                    TI.Länge = Fu.StringInDouble(T2(S + 9))
                                                    S += 1
                                                Case "OBVAZA_SG"
                                                    ' An OBVAZA_SG column overwrites the weight from column
                                                    ' 5 and sets its unit to kg/dm³.
                                                    TI.Gewicht = Fu.StringInDouble(T2(S + 9))
                                                    TI.GewichtsEinheit = "kg/dm³"
                                                    S += 1
                                                Case Else
                                                    S += 1
                                            End Select
                                        Next I

                                        ' Only the first matching row is used. The S += 1 steps
                                        ' above cannot affect the outer loop because it is left
                                        ' here.
                                        Exit For

                                    End If
                                Next S

                                TI.LängenEinheit = ""
                                ' A length unit is only set if at least one of Breite, Höhe or
                                ' Länge is non-zero. INSUNITS 4, 5 and 6 are millimetres,
                                ' centimetres and metres.
                                If TI.Breite <> Nothing Or TI.Höhe <> Nothing Or TI.Länge <> Nothing Then
                                    Select Case CAD.ParameterGet("INSUNITS")
                                        Case 4
                                            TI.LängenEinheit = "mm"
                                        Case 5
                                            TI.LängenEinheit = "cm"
                                        Case 6
                                            TI.LängenEinheit = "m"
                                        Case Else
                                            TI.LängenEinheit = ""
                                    End Select
                                End If

                                aktuall = False
                                E_0.Text = TI.PosAnzeige                 'Positionnummer in Anzeige
                                E_1.Text = TI.Positionsnummer            'Positionnummer
                                E_2.Text = TI.Bezeichnung1               'Bezeichnung 1
                                E_3.Text = TI.ZeichnungNr                'Zeichnungsnummer
                                E_5.Text = CStr(TI.Stückzahl)            'Stückzahl
                                E_6.Text = CStr(TI.Länge)
                                E_7.Text = CStr(TI.Breite)
                                E_8.Text = CStr(TI.Höhe)
                                E_9.Text = TI.LängenEinheit              'Längen Einheit
                                E_9a.Text = TI.LängenEinheit             'Längen Einheit
                                E_9b.Text = TI.LängenEinheit             'Längen Einheit
                                E_10.Value = CDec(TI.Gewicht)            'Gewicht
                                E_11.Text = TI.GewichtsEinheit           'Gewichts Einheit
                                E_16.Text = TI.Bemerkung                 'Bemerkung
                                aktuall = True

                                E_17.Text = CStr(TI.Volumen)             'Volumen
                                E_18.Text = TI.VolumenEinheit            'Einheit
                                E_19.Text = CStr(TI.Dichte)              'Dichte
                                E_20.Text = TI.DichteEinheit             'Einheit
                                E_21.Text = TI.Material                  'Material 
                                E_22.Text = CStr(TI.Objekthöhe)          'Objekthöhe

                                ' Writes every TI value, including those not filled in this
                                ' method, to the leader.
                                CAD.OBVAZA_PosNrSchreiben(Leader, TI.Positionsnummer, TI.ZeichnungNr, TI.Bezeichnung1, TI.Bezeichnung2, TI.Stückzahl, TI.Länge, TI.Breite, TI.Höhe, TI.LängenEinheit, TI.Gewicht, TI.GewichtsEinheit, TI.PreisStück, TI.PreisStückEinheit, TI.PreisLGF, TI.PreisLGFEinheit, TI.Bemerkung, TI.TeileNr, TI.TeileMaß, TI.Texthöhe, TI.WahlPositionsText, TI.TextPosition, TI.Symbol, TI.Trennzeichen, TI.Umranden, TI.FarbeAnpassen, TI.UmrandungsArt, TI.Volumen, TI.VolumenEinheit, TI.Dichte, TI.DichteEinheit, TI.Material, TI.Objekthöhe)
                            Else
                                ' Shown when no multileader was found after the polling above.
                                MsgBox("Keine 3D Pos nicht möglich." & vbCrLf &
                                vbCrLf &
                                "1. Befinden Sie sich im Layoutbereich?" & vbCrLf &
                                "2. Haben Sie eine Bauteil im Ansichtsfenster das von PM Ansichtsfenste erstellt wurde angewählt?",
                                MsgBoxStyle.MsgBoxSetForeground)
                            End If
                            ' The saved system variables and UCS are restored after each balloon,
                            ' so the next pass saves them again from a clean state.
                            CAD.AltParameterSetzen()
                            CAD.BksSetzen()
                            CAD.StatusAnzeige("", False)

                            ' The new balloon stays highlighted until the next pass or the next
                            ' call removes the highlight.
                            LeaderObjAK = Leader
                            LeaderObjAK.Highlight(True)
                        Else
                            ' The second pick was cancelled: DYNMODE, system variables and UCS are
                            ' restored, and the loop is set to end.
                            CAD.ParameterSet("DYNMODE", S)
                            CAD.AltParameterSetzen()
                            CAD.BksSetzen()
                            wiederholen = False
                        End If
                    Else
                        ' The first pick was cancelled, so DYNMODE was never changed and only the
                        ' system variables and UCS are restored.
                        CAD.AltParameterSetzen()
                        CAD.BksSetzen()
                        wiederholen = False
                    End If
                End While

                ' The form is shown again and focus goes to the position number field once the
                ' loop ends.
                EingabeSperren(False)  'Eingabefelder freigeben

                CAD.ZurückEnde()
                Fu.FensterEinAus(Me, True)
                E_1.Focus()

            End If
        Catch ex As Exception
            ' On any error, system variables, status and prompt are reset and the form is shown
            ' again. Input fields are unlocked again.
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Text)
            CAD.Prompt("", 2)
            EingabeSperren(False)
            CAD.AltParameterSetzen()
            CAD.StatusAnzeige("", False)
            CAD.ZurückEnde()
            Fu.FensterEinAus(Me, True)
            E_1.Focus()
        End Try

    End Sub

#End Region

End Class
