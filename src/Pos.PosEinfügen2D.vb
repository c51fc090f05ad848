' Places position-number leaders in the drawing and attaches part data to them. PosEinfügen2D asks
' for a point and finds the entities there. It reads the chosen entity's data into the form and
' the shared record TI, either directly or through the customer list and project list lookups. It
' then creates a multileader and writes TI onto it. The new leader stays highlighted in
' LeaderObjAK, so DwgAK can later rewrite its data from the edited form fields. CAD parameters and
' the UCS are saved before each point pick and restored after each round and on error.
Option Explicit On
Imports BricscadApp

Imports BricscadDb

Partial Public Class Pos
    Inherits System.Windows.Forms.Form

#Region "Subs Bcad Positionsnummer 2D-Text Einfügen"
    ''' <summary>
    ''' With wiederholen False this places at most one leader. With True it keeps prompting until
    ''' the point pick is cancelled, no part is chosen among several, or leader creation returns
    ''' Nothing. Each round saves parameters and UCS, picks a point, loads settings into TI, reads
    ''' the chosen entity, creates and fills the leader, then restores.
    ''' </summary>
    Private Sub PosEinfügen2D(wiederholen As Boolean)
        Dim PositionsText As String
        Dim AuswahlSatz As Object
        Dim LeaderLine As Object
        Dim NeuesLeaderObj As Object

        Dim PunktSatz As Object
        Dim FangGruppe As Object
        Dim StartPunkt(1, 3) As Double

        Dim FundArr() As String
        Dim LO As Short
        Dim i As Short
        'Filter Auswahl
        Dim AuswahlTeilSchreiben As Boolean
        'Ref
        Dim RefKunden As Boolean
        Dim RefPM As Boolean
        Dim NormW As Short
        'Endpunkte
        Dim NeuePunkt(1) As Double
        Dim Gruppe(1) As AcadEntity
        ' True only between saving the UCS and restoring it at the end of a round, so the Catch
        ' block restores it only when it is still changed.
        Dim BksGewechselt As Boolean = False

        Try
            AuswahlSatz = Nothing
            PunktSatz = Nothing
            LeaderObjAK = Nothing
            LeaderLine = Nothing
            NeuesLeaderObj = Nothing

            ' If CAD.Start fails, the sub leaves before anything has been changed, so there is
            ' nothing to restore.
            If CAD.Start(True, True) = False Then Exit Sub
            ' Paired with CAD.ZurückEnde, which runs on both the normal exit and the error exit.
            CAD.ZurückAnfang()

            CAD.ParameterSet("MTEXTED", "")

            Dim Schleife As Boolean = True
            While Schleife
                ' Clearing the flag at the top makes the body run at most once when not repeating.
                If wiederholen = False Then Schleife = False
                ' The leader highlighted at the end of the previous round is unhighlighted before
                ' the next one is placed.
                If LeaderObjAK IsNot Nothing Then LeaderObjAK.Highlight(False)
                LeaderObjAK = Nothing
                EingabeLöschen()
                If Reg.Lesen(Key, "PosAuto") Then posUm1Erhöhen()
                ' The form stays hidden during the pick unless mnuTsFix is checked;
                ' Fu.FensterEinAus shows it again after the loop.
                If Not mnuTsFix.Checked Then Me.Visible = False
                If wiederholen Then
                    CAD.StatusAnzeige(Sp.PosER(0) & " (Wiederholen)", False)
                Else
                    CAD.StatusAnzeige(Sp.PosER(0), False)
                End If
                CAD.BksSichernWsetzen()
                BksGewechselt = True

                ' Sends the AutoLISP call (command "_UCS" "_V"), which aligns the UCS with the
                ' current view after the previous UCS has been saved.
                PositionsText = "(command""_UCS"" ""_V"") "
                CAD.CommandSend(PositionsText, False, False)
                ' Saved before OSMODE and SNAPMODE are changed, so AltParameterSetzen at the end
                ' of the round or in the Catch block puts the earlier values back.
                CAD.AltParameterSichern()

                CAD.ParameterSet("OSMODE", 512)
                LeaderObjAK = Nothing
                NeuesLeaderObj = Nothing
                CAD.ParameterSet("SNAPMODE", 0)
#Region "Auswahl Punkte"

                PunktSatz = CAD.GetPoint(Nothing, Sp.Eingabe(2))   '"Punkt für Postionsnummerneinfügung auswählen: "
                ' A cancelled pick returns Nothing. Parameters and UCS are restored here because
                ' Exit While skips the restore at the end of the round.
                If PunktSatz Is Nothing Then
                    Schleife = False
                    CAD.AltParameterSetzen()
                    CAD.BksSetzen()
                    Exit While
                End If
                ' The world point is converted to display coordinates; this value is used both to
                ' find entities at the point and as the leader point.
                FangGruppe = BCadObj.ActiveDocument.Utility.TranslateCoordinates(PunktSatz, AcCoordinateSystem.acWorld, AcCoordinateSystem.acDisplayDCS, -1)

#End Region
                ' Resetting TI each round keeps data from the previous round out. Fehler starts
                ' True, meaning no part data yet, and each successful lookup clears it.
                TI = Nothing
                TI.Fehler = True

                TI.Texthöhe = Fu.StringInDouble(Reg.Lesen("PosEi", "Texthöhe"))
                TI.WahlPositionsText = ""
                ' One flag per row 0 to 16 gives 17 digits. With rows 0 and 2 active, the result
                ' is "1|0|1|0|…|0"; TrimEnd drops the separator left by the last append.
                For i = 0 To 16
                    Select Case PosDatenSteuerung.Zeile(i).PosHinzu
                        Case False
                            TI.WahlPositionsText &= "0|"
                        Case True
                            TI.WahlPositionsText &= "1|"
                    End Select
                Next
                TI.WahlPositionsText = TI.WahlPositionsText.TrimEnd("|"c)
                TI.TextPosition = CInt(Reg.Lesen("PosEi", "TextPosition"))
                TI.Symbol = CInt(Reg.Lesen("PosEi", "Symbol"))
                TI.Trennzeichen = Reg.Lesen("PosEi", "Trennzeichen")
                TI.Umranden = Reg.Lesen("PosEi", "Umranden")
                TI.FarbeAnpassen = Reg.Lesen("PosEi", "FarbeAnpassen")

                RefKunden = Reg.Lesen("Ref", "RefKunden")
                RefPM = Reg.Lesen("Ref", "RefPM")
                NormW = Reg.Lesen("Ref", "NormW")
                ' An empty selection still leads to a leader, only without part data (see the
                ' condition below the loop).
                AuswahlSatz = CAD.AuswahlsatzPunkt(FangGruppe)

#Region "Auswahl Sätze"

                CAD.addPmMleaderStandardStyle("POSITIONEN", TI.Texthöhe)
                For i = 0 To AuswahlSatz.count - 1
                    LeaderLine = AuswahlSatz(i)

                    If CAD.OBVAZA_ZeichNrLesen(LeaderLine, TI) = False Then
                        'keine ZeichnungNr, Auslesen
                        AuslesenZeichnungsteil(TI)
                    ElseIf CAD.OBVAZA_TeileNrLesen(LeaderLine, TI) = False Then
                        ' When OBVAZA_TeileNrLesen returns False, the dimensions it left in TI are
                        ' shown, and the customer list is searched if RefKunden is set.
                        E_6.Value = TI.Länge
                        E_7.Value = TI.Breite
                        E_8.Value = TI.Höhe
                        If RefKunden Then AuslesenRefKunden(TI)
                        ' The project list is searched only while Fehler is still True: either
                        ' RefKunden is off, so Fehler is left from the reset, or the customer
                        ' search found no matching row.
                        If RefPM And TI.Fehler Then AuslesenPmKunden(TI, NormW)
                    Else
                        ' Otherwise the entity's 3D string is split at pipes. Field 0 is not used.
                        ' Field 2 goes to E_2 and Bezeichnung1, field 1 to E_3 and ZeichnungNr,
                        ' field 3 to E_4, and all later fields are joined with "-" into E_16.
                        If CAD.OBVAZA3D_Lesen(AuswahlSatz(i)) <> "" Then
                            FundArr = CAD.OBVAZA3D_Lesen(AuswahlSatz(i)).Split("|")
                            With TI
                                E_16.Text = ""
                                ' Example: "x|A|B|C|D|E" gives E_2 "B", E_3 "A", E_4 "C", and E_16
                                ' "D-E-", which TrimEnd turns into "D-E".
                                For LO = 1 To FundArr.Length - 1
                                    Select Case LO
                                        Case 1 'Zeichnung
                                            E_2.Text = FundArr(2)
                                            .Bezeichnung1 = FundArr(2)
                                        Case 2 'Bezeichnung1
                                            E_3.Text = FundArr(1)
                                            .ZeichnungNr = FundArr(1)
                                        Case 3 'Bezeichnung2
                                            E_4.Text = FundArr(3)
                                        Case Else
                                            E_16.Text &= FundArr(LO) & "-"
                                    End Select
                                Next
                                E_16.Text = E_16.Text.TrimEnd("-"c)
                            End With
                        End If
                    End If

                    ' With several entities, Yes takes the current one and stops, No moves on and
                    ' lets the next entity overwrite TI, and Cancel stops with nothing chosen.
                    ' Answering No to the last one also leaves nothing chosen.
                    If AuswahlSatz.count > 1 Then
                        Select Case MsgBox("Es wurden mehrere Teile gefunden." & vbCrLf &
                             "Dieses Teil auswählen?" & vbCrLf & vbCrLf &
                             vbTab & TI.ZeichnungNr & vbCrLf &
                             vbTab & TI.Bezeichnung1 & vbCrLf &
                             vbTab & AuswahlSatz(i).ObjectName.ToString,
                            vbQuestion + vbYesNoCancel + vbSystemModal + vbMsgBoxSetForeground, Me.Text)
                            Case MsgBoxResult.Yes
                                AuswahlTeilSchreiben = True
                                Exit For
                            Case MsgBoxResult.No
                                AuswahlTeilSchreiben = False
                            Case MsgBoxResult.Cancel
                                AuswahlTeilSchreiben = False
                                Exit For
                        End Select
                    Else
                        ' A single entity is taken without asking.
                        AuswahlTeilSchreiben = True
                        Exit For
                    End If
                Next
#End Region

                ' A leader is placed when a part was chosen or nothing was found at the point;
                ' otherwise the loop ends without a leader.
                If AuswahlTeilSchreiben Or AuswahlSatz.count = 0 Then
                    Layer.NummerSeiteSetzen(6, "PN", False)
                    ' Snap is switched on only when SnapeModusEin is set, with the spacing read
                    ' from SnapeX and SnapeY.
                    If Reg.Lesen(Key, "SnapeModusEin") Then
                        CAD.ParameterSet("SNAPMODE", 1)
                        NeuePunkt(0) = Reg.Lesen(Key, "SnapeX")
                        NeuePunkt(1) = Reg.Lesen(Key, "SnapeY")
                        CAD.ParameterSet("SNAPUNIT", NeuePunkt)
                    End If

                    ' Positionsnummer and Stückzahl come from the form rather than from the
                    ' entity, so user edits and the PosAuto increment apply. AnzeigeAK runs before
                    ' E_0.Text is passed as the leader text.
                    TI.Positionsnummer = E_1.Text
                    AnzeigeAK()
                    TI.Stückzahl = Convert.ToInt32(E_5.Value)

                    ' Object snap is cleared so the OSMODE set for the point pick no longer
                    ' applies while addMLeaderPos runs.
                    CAD.ParameterSet("OSMODE", 0)

                    NeuesLeaderObj = CAD.addMLeaderPos(FangGruppe, E_0.Text, TI.Texthöhe, TI.Umranden,
                                                    TI.TextPosition, TI.TextPosition, TI.Texthöhe, TI.Symbol,
                                                    Fu.MassstabSkalierungAsDouble(0))
                    ' A Nothing result ends the loop after this round; the restore steps below
                    ' still run.
                    If NeuesLeaderObj Is Nothing Then
                        Schleife = False
                    Else
                        ' Every TI field is stored on the new leader, including the settings read
                        ' at the start of the round, which DwgAK later passes again unchanged.
                        CAD.OBVAZA_PosNrSchreiben(NeuesLeaderObj, TI.Positionsnummer, TI.ZeichnungNr, TI.Bezeichnung1, TI.Bezeichnung2, TI.Stückzahl,
                                               TI.Länge, TI.Breite, TI.Höhe, TI.LängenEinheit, TI.Gewicht, TI.GewichtsEinheit,
                                               TI.PreisStück, TI.PreisStückEinheit, TI.PreisLGF, TI.PreisLGFEinheit,
                                               TI.Bemerkung, TI.TeileNr, TI.TeileMaß, TI.Texthöhe, TI.WahlPositionsText, TI.TextPosition,
                                               TI.Symbol, TI.Trennzeichen, TI.Umranden, TI.FarbeAnpassen, TI.UmrandungsArt,
                                               TI.Volumen, TI.VolumenEinheit, TI.Dichte, TI.DichteEinheit, TI.Material, TI.Objekthöhe)
                        If TI.FarbeAnpassen Then
                            ' The colour is chosen by exact text height: 2.5, 3.5, 5 and 7 map to
                            ' Layer.RegLesen entries 11 to 14, and any other height, such as 3 or
                            ' 2.49, maps to 15.
                            Select Case TI.Texthöhe
                                Case 2.5
                                    NeuesLeaderObj.color = (Layer.RegLesen(11).AKFarbe)
                                Case 3.5
                                    NeuesLeaderObj.color = (Layer.RegLesen(12).AKFarbe)
                                Case 5
                                    NeuesLeaderObj.color = (Layer.RegLesen(13).AKFarbe)
                                Case 7
                                    NeuesLeaderObj.color = (Layer.RegLesen(14).AKFarbe)
                                Case Else
                                    NeuesLeaderObj.color = (Layer.RegLesen(15).AKFarbe)
                            End Select
                        End If

                        If ZkEin.Checked Then
                            CAD.ParameterSet("OSMODE", 0)
                            ' Sends (command "_MOVE" (entlast) "" "0,0,0" "0,0,ZK"). The empty
                            ' string ends the selection of the last created entity, which is then
                            ' moved along Z by the registry value ZK; ZK 10 gives a displacement
                            ' of 0,0,10.
                            CAD.CommandSend("(command""_MOVE""(entlast)""""""0,0,0""""0,0," &
                                             Reg.Lesen(Key, "ZK").ToString & """) ", False, False)
                        End If

                    End If

                    If mGB.Checked Then
                        ' A group is made only when both the examined entity and the new leader
                        ' exist.
                        If LeaderLine IsNot Nothing And NeuesLeaderObj IsNot Nothing Then
                            ' The position number is left-padded with underscores to five
                            ' characters: "12" gives "PosNr____12__" followed by the tick count,
                            ' which keeps names distinct when the same number is placed twice.
                            Dim GroupPos As AcadGroup = BCadObj.ActiveDocument.Groups.Add("PosNr_" &
                                                                                          TI.Positionsnummer.PadLeft(5, "_"c) &
                                                                                          "__" & Date.Now.Ticks.ToString)
                            Gruppe(0) = LeaderLine
                            Gruppe(1) = NeuesLeaderObj
                            GroupPos.AppendItems(Gruppe)
                        End If
                    End If
                Else
                    ' The user picked nothing among several candidates, so repeating stops.
                    Schleife = False
                End If

                ' Undoes the round's setup. Clearing BksGewechselt stops the Catch block from
                ' restoring the UCS a second time.
                CAD.AltParameterSetzen()
                CAD.BksSetzen()
                BksGewechselt = False
                CAD.StatusAnzeige("", False)
                ' The new leader becomes the target of DwgAK and is unhighlighted by the next
                ' round. It is Nothing when no leader was created, because NeuesLeaderObj is reset
                ' each round.
                LeaderObjAK = NeuesLeaderObj
                If LeaderObjAK IsNot Nothing Then LeaderObjAK.Highlight(True)

            End While
            ' Runs once after the loop ends for any reason other than an exception.
            EingabeSperren(False)
            CAD.ZurückEnde()
            Fu.FensterEinAus(Me, True)
            E_1.Focus()

        Catch ex As Exception
            ' The error is shown; the remaining steps match the normal exit.
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Text)
            CAD.Prompt("", 2)
            EingabeSperren(False)
            CAD.AltParameterSetzen()
            ' The UCS is restored only if the error came after it was saved and before the
            ' end-of-round restore.
            If BksGewechselt Then CAD.BksSetzen()
            CAD.StatusAnzeige("", False)
            CAD.ZurückEnde()
            Fu.FensterEinAus(Me, True)
            E_1.Focus()
        End Try

    End Sub
    ''' <summary>
    ''' Shows the data CAD.OBVAZA_ZeichNrLesen left in TI and marks it as found; nothing is looked up.
    ''' </summary>
    Private Sub AuslesenZeichnungsteil(ByRef TI As PosNrSatz)
        E_2.Text = TI.ZeichnungNr
        E_3.Text = TI.Bezeichnung1
        E_4.Text = TI.Bezeichnung2
        E_10.Text = TI.Gewicht
        E_16.Text = TI.Bemerkung
        TI.Fehler = False
        Exit Sub
    End Sub
    ''' <summary>
    ''' Finds the first KuListeTeile row whose KuTeileNr equals TI.TeileNr, copies it into TI and
    ''' the form, then returns with Fehler cleared. Without a match, Fehler stays True and neither
    ''' TI nor the form changes.
    ''' </summary>
    Private Sub AuslesenRefKunden(ByRef TI As PosNrSatz)
        TI.Fehler = True
        Dim i As Short
        For i = 0 To KuListeTeile.Rows.Count - 1
            If KuListeTeile.Rows(i).Cells("KuTeileNr").Value = TI.TeileNr Then
                TI.TeileNr = KuListeTeile.Rows(i).Cells("KuTeileNr").Value.ToString
                ' When KuMitMaß is False, the row's size text and dimensions replace the values
                ' read from the entity; otherwise TI keeps those values.
                If KuListeTeile.Rows(i).Cells("KuMitMaß").Value = False Then
                    TI.TeileMaß = KuListeTeile.Rows(i).Cells("KuTeileMaß").Value.ToString
                    TI.Länge = Fu.StringInDouble(KuListeTeile.Rows(i).Cells("KuLänge").Value)
                    TI.Breite = Fu.StringInDouble(KuListeTeile.Rows(i).Cells("KuBreite").Value.ToString)
                    TI.Höhe = Fu.StringInDouble(KuListeTeile.Rows(i).Cells("KuHöhe").Value.ToString)
                End If
                ' The size text is appended with no separator: "A-100" and "20x30" give
                ' "A-10020x30".
                TI.ZeichnungNr = KuListeTeile.Rows(i).Cells("KuZeichnungsNr").Value.ToString & TI.TeileMaß
                TI.Bezeichnung1 = KuListeTeile.Rows(i).Cells("KuBezeichnung1").Value.ToString
                TI.Bezeichnung2 = KuListeTeile.Rows(i).Cells("KuBezeichnung2").Value.ToString
                TI.Stückzahl = Fu.StringInDouble(KuListeTeile.Rows(i).Cells("KuStückzahl").Value.ToString)
                TI.LängenEinheit = KuListeTeile.Rows(i).Cells("KuLängenEinheit").Value.ToString
                TI.Gewicht = Fu.StringInDouble(KuListeTeile.Rows(i).Cells("KuGewicht").Value.ToString)
                TI.GewichtsEinheit = KuListeTeile.Rows(i).Cells("KuGewichtsEinheit").Value.ToString
                TI.PreisStück = Fu.StringInDouble(KuListeTeile.Rows(i).Cells("KuPreisStück").Value.ToString)
                TI.PreisStückEinheit = KuListeTeile.Rows(i).Cells("KuPreisStückEinheit").Value.ToString
                TI.PreisLGF = Fu.StringInDouble(KuListeTeile.Rows(i).Cells("KuPreisLGF").Value.ToString)
                TI.PreisLGFEinheit = KuListeTeile.Rows(i).Cells("KuPreisLGFEinheit").Value.ToString
                TI.Bemerkung = KuListeTeile.Rows(i).Cells("KuBemerkung").Value.ToString
                E_2.Text = TI.ZeichnungNr
                E_3.Text = TI.Bezeichnung1
                E_4.Text = TI.Bezeichnung2
                E_5.Text = TI.Stückzahl
                E_6.Text = TI.Länge
                E_7.Text = TI.Breite
                E_8.Text = TI.Höhe
                E_9.Text = TI.LängenEinheit
                E_10.Text = TI.Gewicht
                E_11.Text = TI.GewichtsEinheit
                E_12.Text = TI.PreisStück
                E_13.Text = TI.PreisStückEinheit
                E_14.Text = TI.PreisLGF
                E_15.Text = TI.PreisLGFEinheit
                E_16.Text = TI.Bemerkung
                TI.Fehler = False
                Exit Sub
            End If
        Next
    End Sub
    ''' <summary>
    ''' Finds the first ProListeTeile row whose ProTeileNr equals TI.TeileNr, skipping rows where
    ''' that cell is empty. NormW is passed by value, so the fallbacks below never change the
    ''' caller's setting. Fehler is cleared on any match, even when the norm number ends as 0.
    ''' </summary>
    Private Sub AuslesenPmKunden(ByRef TI As PosNrSatz, NormW As Short)
        TI.Fehler = True
        Dim i As Short

        For i = 0 To ProListeTeile.Rows.Count - 1
            If ProListeTeile.Rows(i).Cells("ProTeileNr").Value Is Nothing Then
            Else
                If TI.TeileNr = ProListeTeile.Rows(i).Cells("ProTeileNr").Value Then
                    ' The norm column number comes from the ProNorm0 cell's Tag when NormW is 0 or
                    ' the chosen column is empty. A Tag of Nothing converts to 0, which shows the
                    ' error message and leaves ZeichnungNr unchanged.
                    If NormW = 0 Then
                        NormW = ProListeTeile.Rows(i).Cells("ProNorm0").Tag
                    Else
                        If ProListeTeile.Rows(i).Cells("ProNorm" & NormW.ToString).Value.ToString = "" Then NormW = ProListeTeile.Rows(
                            i).Cells("ProNorm0").Tag
                    End If
                    ' Columns 1 to 5 give norm text, a space, then TeileMaß: "ISO 4017" and
                    ' "M8x20" give "ISO 4017 M8x20". Any number outside 0 to 5 leaves ZeichnungNr
                    ' as it was.
                    Select Case NormW
                        Case 0
                            MsgBox("#0123: Fehler Wert darf nicht 0 sein")
                        Case 1
                            TI.ZeichnungNr = ProListeTeile.Rows(i).Cells("ProNorm1").Value.ToString & " " & TI.TeileMaß
                        Case 2
                            TI.ZeichnungNr = ProListeTeile.Rows(i).Cells("ProNorm2").Value.ToString & " " & TI.TeileMaß
                        Case 3
                            TI.ZeichnungNr = ProListeTeile.Rows(i).Cells("ProNorm3").Value.ToString & " " & TI.TeileMaß
                        Case 4
                            TI.ZeichnungNr = ProListeTeile.Rows(i).Cells("ProNorm4").Value.ToString & " " & TI.TeileMaß
                        Case 5
                            TI.ZeichnungNr = ProListeTeile.Rows(i).Cells("ProNorm5").Value.ToString & " " & TI.TeileMaß
                    End Select
                    TI.Bezeichnung1 = ProListeTeile.Rows(i).Cells("ProBezeichnung1").Value.ToString
                    TI.Bezeichnung2 = ProListeTeile.Rows(i).Cells("ProBezeichnung2").Value.ToString

                    aktuall = False
                    E_2.Text = TI.ZeichnungNr
                    E_3.Text = TI.Bezeichnung1
                    E_4.Text = TI.Bezeichnung2
                    aktuall = True
                    TI.Fehler = False
                    Exit Sub
                End If
            End If
        Next
    End Sub

#End Region


#Region "WErte in die Zeichnung schreiben bei Knopfdruck Zeit ersparnis"
    ''' <summary>
    ''' Copies the form fields into TI and writes the whole record to the leader from the last
    ''' placement round, doing nothing if there is none. Texthöhe, Symbol, WahlPositionsText and the
    ''' other settings are not taken from the form and keep their values from placement.
    ''' </summary>
    Public Sub DwgAK()
        'schreibt nach Knopfdruck im AutoCad die Datenbank in die Zeichnung
        If LeaderObjAK Is Nothing Then
        Else
            With TI
                .Positionsnummer = E_1.Text
                .ZeichnungNr = E_2.Text
                .Bezeichnung1 = E_3.Text
                .Bezeichnung2 = E_4.Text
                .Stückzahl = Convert.ToInt32(E_5.Value)
                .Länge = E_6.Text
                .Breite = E_7.Text
                .Höhe = E_8.Text
                .LängenEinheit = E_9.Text
                .Gewicht = E_10.Text
                .GewichtsEinheit = E_11.Text
                .PreisStück = E_12.Text
                .PreisStückEinheit = E_13.Text
                .PreisLGF = E_14.Text
                .PreisLGFEinheit = E_15.Text
                .Bemerkung = E_16.Text
                .Volumen = Convert.ToDouble(E_17.Value)
                .VolumenEinheit = E_18.Text
                .Dichte = Convert.ToDouble(E_19.Value)
                .DichteEinheit = E_20.Text
                .Material = E_21.Text
                .Objekthöhe = Convert.ToDouble(E_22.Value)
                ' The handlers ran AnzeigeAK before the fields above reached TI, so the shown text
                ' is built again from them before it goes to the label.
                AnzeigeAK()
                .PosAnzeige = E_0.Text

                CAD.OBVAZA_PosNrSchreiben(LeaderObjAK, .Positionsnummer, .ZeichnungNr, .Bezeichnung1, .Bezeichnung2, .Stückzahl, .Länge, .Breite,
                                       .Höhe, .LängenEinheit, .Gewicht, .GewichtsEinheit, .PreisStück, .PreisStückEinheit,
                                       .PreisLGF, .PreisLGFEinheit, .Bemerkung, .TeileNr, .TeileMaß, .Texthöhe, .WahlPositionsText,
                                       .TextPosition, .Symbol, .Trennzeichen, .Umranden, .FarbeAnpassen, .UmrandungsArt,
                                       .Volumen, .VolumenEinheit, .Dichte, .DichteEinheit, .Material, .Objekthöhe)
                ' An error while setting the leader text is ignored; the data written just above
                ' stays on the leader.
                Try
                    LeaderObjAK.TextString = .PosAnzeige
                Catch ex As Exception

                End Try

            End With
        End If
    End Sub

#End Region

#Region "Eingabe Sperren"
    ''' <summary>
    ''' Gesperrt True disables the listed controls and False enables them. P1 depends only on Pos3D:
    ''' it is disabled while Pos3D is checked, whatever Gesperrt is.
    ''' </summary>
    Private Sub EingabeSperren(Gesperrt As Boolean)
        Dim Wert As Boolean
        Select Case Gesperrt
            Case True
                Wert = False
            Case False
                Wert = True
        End Select

        P2.Enabled = Wert
        P3.Enabled = Wert
        P4.Enabled = Wert
        P5.Enabled = Wert
        P6.Enabled = Wert
        P7.Enabled = Wert
        P8.Enabled = Wert
        P10.Enabled = Wert
        P12.Enabled = Wert
        P14.Enabled = Wert
        P16.Enabled = Wert
        P17.Enabled = Wert
        P19.Enabled = Wert
        P21.Enabled = Wert
        P22.Enabled = Wert

        If Pos3D.Checked Then
            P1.Enabled = False
        Else
            P1.Enabled = True
        End If

    End Sub

#End Region
    ''' <summary>
    ''' Moving the mouse over any of the listed controls brings this form to the front through
    ''' Fu.FormVordergrund.
    ''' </summary>
    Private Sub FormVordergrund(sender As Object, e As EventArgs) _
        Handles P1.MouseMove, P2.MouseMove, P3.MouseMove, P4.MouseMove, P5.MouseMove, P6.MouseMove, P7.MouseMove,
                P8.MouseMove, P10.MouseMove, P12.MouseMove, P14.MouseMove, P16.MouseMove, P19.MouseMove, P21.MouseMove,
                P22.MouseMove, E_0.MouseMove, SC1.MouseMove, mnuTS.MouseMove, mnuTsAus.MouseMove, P30.MouseMove, E_16.MouseMove
        Fu.FormVordergrund(Me)

    End Sub


End Class
