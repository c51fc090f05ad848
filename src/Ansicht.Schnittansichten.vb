' Handles the section-view and detail-view part of the Ansicht form. Radio choices and scale list
' positions are written to the registry through Reg under Key, and each Setzen routine reads them
' back to set the controls, so the controls mirror the stored value rather than the click.
' SchnittZeichnen collects points in the drawing with CAD.GetPoint and turns them into LISP list
' strings. It then runs a generated PM_VIEWSECTION command that calls _VIEWSECTION and restyles
' the viewport, section symbol and text that the command created. Drawing parameters are saved
' before the point picking and restored at the end, and the form is shown again afterwards.
Partial Public Class Ansicht
    Inherits System.Windows.Forms.Form

    '------Deckblat.................................
    '------.....................................

    Private Sub AnsichButtonSetzen()
        Dim ARBCol As Color = Color.FromArgb((220), (220), (220))
        Dim OkButCol As Color = Color.FromArgb((240), (240), (240))

        Me.AnsichtVonOben.FlatAppearance.BorderSize = 0
        Me.AnsichtVonHinten.FlatAppearance.BorderSize = 0
        Me.AnsichtVonLinks.FlatAppearance.BorderSize = 0
        Me.AnsichtVonRechts.FlatAppearance.BorderSize = 0
        Me.AnsichtVonUnten.FlatAppearance.BorderSize = 0
        Me.AnsichtVonVorne.FlatAppearance.BorderSize = 0

        ' The stored letter picks which of the six buttons gets a one-pixel border and the focus.
        ' All borders are zeroed first, so at most one button shows a frame, and a value matching
        ' none of the six letters leaves every button unframed.
        Select Case Reg.Lesen(Key, "Ansicht").ToString
            Case "O"
                Me.AnsichtVonOben.FlatAppearance.BorderSize = 1
                Me.AnsichtVonOben.Select()
            Case "H"
                Me.AnsichtVonHinten.FlatAppearance.BorderSize = 1
                Me.AnsichtVonHinten.Select()
            Case "L"
                Me.AnsichtVonLinks.FlatAppearance.BorderSize = 1
                Me.AnsichtVonLinks.Select()
            Case "R"
                Me.AnsichtVonRechts.FlatAppearance.BorderSize = 1
                Me.AnsichtVonRechts.Select()
            Case "U"
                Me.AnsichtVonUnten.FlatAppearance.BorderSize = 1
                Me.AnsichtVonUnten.Select()
            Case "V"
                Me.AnsichtVonVorne.FlatAppearance.BorderSize = 1
                Me.AnsichtVonVorne.Select()

        End Select

    End Sub

#Region "Schnittansichten"
    ''' <summary>
    ''' A double-click on the section choice goes straight to ok().
    ''' </summary>
    Private Sub SchnittWahl_MouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles SchnittWahl.MouseDoubleClick
        Call ok()
    End Sub

    ''' <summary>
    ''' The sender is matched by its control name through late binding, so a control whose name is
    ''' not listed here writes nothing. The radio buttons are then redrawn from the stored value,
    ''' not from the click itself.
    ''' </summary>
    Private Sub SchnittWahl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SchnittWahl1.Click, SchnittWahl2.Click, SchnittWahl3.Click, SchnittWahl4.Click

        Select Case CStr(sender.name)

            Case "SchnittWahl1"
                Reg.Schreiben(Key, "SchnittWahl", 1)
            Case "SchnittWahl2"
                Reg.Schreiben(Key, "SchnittWahl", 2)
            Case "SchnittWahl3"
                Reg.Schreiben(Key, "SchnittWahl", 3)
            Case "SchnittWahl4"
                Reg.Schreiben(Key, "SchnittWahl", 4)

        End Select

        Call SchnittWahlSetzen()
    End Sub

    Private Sub SchnittWahlSetzen()
        Dim a As Short

        ' CShort throws if the stored value is not numeric. A value outside 1 to 4 leaves all four
        ' buttons unchecked.
        a = CShort(Reg.Lesen(Key, "SchnittWahl"))
        If a = 1 Then
            SchnittWahl1.Checked = True
        Else
            SchnittWahl1.Checked = False
        End If

        If a = 2 Then
            SchnittWahl2.Checked = True
        Else
            SchnittWahl2.Checked = False
        End If

        If a = 3 Then
            SchnittWahl3.Checked = True
        Else
            SchnittWahl3.Checked = False
        End If

        If a = 4 Then
            SchnittWahl4.Checked = True
        Else
            SchnittWahl4.Checked = False
        End If


    End Sub

    Private Sub SchnittMasstab_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SchnittMasstab.SelectedIndexChanged
        ' The index is stored only while aktuall is True; changes made while it is False are not
        ' persisted.
        If aktuall Then
            Reg.Schreiben(Key, "SchnittMaPos", SchnittMasstab.SelectedIndex)
        End If
    End Sub

    Private Sub SchnittStil_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SchnittStil.Click
        ' Only when CAD.ObjektSuchen returns 2 is the form hidden and the style command run. The
        ' doubled quotes in the VB literal produce (Command"_VIEWSECTIONSTYLE") in the LISP text.
        If CAD.ObjektSuchen() = 2 Then
            Fu.FensterEinAus(Me, False)
            Dim Befehl As String = "(defun C:PM_VIEWSECTIONSTYLE()(Command""_VIEWSECTIONSTYLE"")(princ))"
            CAD.LispCodeStart(Befehl, "PM_VIEWSECTIONSTYLE", 2, True)
            Fu.FensterEinAus(Me, True)
        End If
    End Sub

    Private Sub SchnittZeichnen()
        Dim feang As Integer
        Dim feend As Integer
        Dim SchnittTyp As Short
        Dim Punkte(2, 3) As Double
        Dim Befehl, Richtung, Weg, weg1, weg2, st As String
        Dim it As Object
        Dim Layeri As Layer.LI

        Dim point2 As Array = Nothing
        Dim messen2, del1, del2 As Integer

        Dim schritt As Integer
        Dim mitte As Boolean

        SchnittTyp = CShort(Reg.Lesen(Key, "SchnittWahl"))
        ' Richtung is the prefix later put in front of the section label; the check on the MText
        ' further down looks for this exact text, trailing space included.
        Richtung = CStr(Sp.An(66) & " ")
        weg1 = ""
        weg2 = ""
        Weg = ""

        ' The whole routine runs only when CAD.ImModellbereich(True) returns False.
        If CAD.ImModellbereich(True) = False Then

            CAD.AltParameterSichern()

            ' The user's OSMODE is kept in messen2 and snapping is switched off, so points are
            ' taken exactly as clicked, while ORTHOMODE is forced on. OSMODE is put back before
            ' the command runs, and the other parameters are restored by AltParameterSetzen.
            messen2 = CInt(CAD.ParameterGet("OSMODE"))
            CAD.ParameterSet("OSMODE", 0)

            CAD.ParameterSet("ORTHOMODE", 1)



            ' del1 marks the last entity before any preview lines are added; the range del1 to
            ' del2 is later handed to AuswahlsatzLöschen to remove them.
            del1 = CAD.LetztesElement()


            Try
                Select Case SchnittTyp
                    Case 1
                        ' weg1 holds the quoted option keyword, which is passed to the command
                        ' right after the base point.
                        weg1 = """_F"""
                        '--------------------------------------------------------------------
                        point2 = CAD.GetPoint(Nothing, "Startpunkt der Schnittlinie angeben")
                        If point2 IsNot Nothing Then
                            Punkte(0, 0) = CDbl(point2(0))
                            Punkte(0, 1) = CDbl(point2(1))
                            Punkte(0, 2) = CDbl(point2(2))
                            ' Each picked point becomes "(List x y 0)". Commas are replaced by
                            ' dots so a locale decimal comma does not break the LISP number, and Z
                            ' is always written as 0; for example x = 12,5 becomes 12.5.
                            Weg = Weg & "(List " & point2(0).ToString.Replace(",", ".") & " " &
                                point2(1).ToString.Replace(",", ".") & " " & "0)"

                            '--------------------------------------------------------------------
                            point2 = CAD.GetPoint(point2, "Endpunkt der Schnittlinie angeben")
                            If point2 IsNot Nothing Then
                                Punkte(1, 0) = CDbl(point2(0))
                                Punkte(1, 1) = CDbl(point2(1))
                                Punkte(1, 2) = CDbl(point2(2))
                                Weg = Weg & "(List " & point2(0).ToString.Replace(",", ".") & " " &
                                    point2(1).ToString.Replace(",", ".") & " " & "0)"
                                '--------------------------------------------------------------------
                                point2 = CAD.Polar(Punkte, 0, CAD.Angle(Punkte, 0, 1), CAD.Distance(Punkte, 0, 1) / 2)
                                weg2 = "(List " & point2(0).ToString.Replace(",", ".") & " " &
                                    point2(1).ToString.Replace(",", ".") & " " & "0)"

                                '--------------------------------------------------------------------
                                point2 = CAD.GetPoint(point2, "Blickrichtung angeben, von hier draufschauen.")
                                If point2 IsNot Nothing Then
                                    Weg = Weg & "(List " & point2(0).ToString.Replace(",", ".") & " " &
                                        point2(1).ToString.Replace(",", ".") & " " & "0)"


                                    ' mitte is set only when all three picks succeed. A cancel at
                                    ' any prompt leaves it False, and then no section is created.
                                    mitte = True
                                End If
                            End If
                        End If
                    Case 2
                        weg1 = """_H"""
                        '--------------------------------------------------------------------
                        point2 = CAD.GetPoint(Nothing, "Startpunkt der Schnittlinie angeben")
                        If point2 IsNot Nothing Then
                            Punkte(0, 0) = CDbl(point2(0))
                            Punkte(0, 1) = CDbl(point2(1))
                            Punkte(0, 2) = CDbl(point2(2))
                            Weg = Weg & "(List " & point2(0).ToString.Replace(",", ".") & " " &
                                point2(1).ToString.Replace(",", ".") & " " & "0)"

                            '--------------------------------------------------------------------
                            point2 = CAD.GetPoint(point2, "Endpunkt der Schnittlinie angeben")
                            If point2 IsNot Nothing Then
                                Punkte(1, 0) = CDbl(point2(0))
                                Punkte(1, 1) = CDbl(point2(1))
                                Punkte(1, 2) = CDbl(point2(2))
                                Weg = Weg & "(List " & point2(0).ToString.Replace(",", ".") & " " &
                                    point2(1).ToString.Replace(",", ".") & " " & "0)"
                                '--------------------------------------------------------------------
                                point2 = CAD.GetPoint(point2, "Blickrichtung angeben, von hier draufschauen.")
                                If point2 IsNot Nothing Then
                                    ' An extra point is placed between the end point and the
                                    ' direction point, and the Y values are compared as strings.
                                    ' For example, start (0,0), end (100,0) and direction (50,-40)
                                    ' give a horizontal line, so the extra point is (100, 0 + (0 -
                                    ' -40)/8) = (100,5). Otherwise X is shifted by an eighth of
                                    ' the end-to-direction X distance and the direction's Y is
                                    ' used.
                                    If Punkte(0, 1).ToString = Punkte(1, 1).ToString Then
                                        Weg = Weg & "(List " & Punkte(1, 0).ToString.Replace(",", ".") & " " & (Punkte(1, 1) + ((Punkte(1, 1) - point2(1)) / 8)).ToString.Replace(",", ".") & " " & "0)"
                                    Else
                                        Weg = Weg & "(List " & (Punkte(1, 0) + ((Punkte(1, 0) - point2(0)) / 8)).ToString.Replace(",", ".") & " " & point2(1).ToString.Replace(",", ".") & " " & "0)"
                                    End If
                                    Weg = Weg & "(List " & point2(0).ToString.Replace(",", ".") & " " & point2(1).ToString.Replace(",", ".") & " " & "0)"
                                    '--------------------------------------------------------------------
                                    point2 = CAD.Polar(Punkte, 0, CAD.Angle(Punkte, 0, 1), CAD.Distance(Punkte, 0, 1) / 2)

                                    weg2 = "(List " & point2(0).ToString.Replace(",", ".") & " " &
                                        point2(1).ToString.Replace(",", ".") & " " & "0)"


                                    mitte = True
                                End If
                            End If
                        End If
                    Case 3, 4
                        ' Points are collected until a pick is cancelled; schritt only grows, so
                        ' the loop ends only through Exit Do.
                        schritt = 0 'Nuller ist für Startpunkt
                        If SchnittTyp = 3 Then
                            weg1 = """_O"""
                        Else
                            weg1 = """_A"""
                        End If
                        ' Layer 4 is made current before the preview lines are drawn.
                        Layer.Setzen(4)
                        ' An exception inside the loop is swallowed and leaves mitte False, so no
                        ' section is built.
                        Try
                            Do Until schritt < 0
                                If schritt = 0 Then
                                    point2 = CAD.GetPoint(Nothing, "Startpunkt der Schnittlinie angeben")
                                    If point2 IsNot Nothing Then
                                        Punkte(0, 0) = CDbl(point2(0))
                                        Punkte(0, 1) = CDbl(point2(1))
                                        Punkte(0, 2) = CDbl(point2(2))
                                        ' The start point is copied into rows 0 and 1, so row 0
                                        ' stays the start and row 1 always holds the latest point.
                                        Punkte(1, 0) = CDbl(point2(0))
                                        Punkte(1, 1) = CDbl(point2(1))
                                        Punkte(1, 2) = CDbl(point2(2))
                                    Else
                                        mitte = False
                                        Exit Do
                                    End If
                                Else
                                    ' The second point is mandatory and a cancel there aborts.
                                    ' From the third point on, Enter finishes the polyline with
                                    ' mitte True.
                                    If schritt = 1 Then
                                        point2 = CAD.GetPoint(point2, (schritt + 1).ToString & ". Punkt der Schnittlinie angeben")
                                        If point2 Is Nothing Then
                                            mitte = False
                                            Exit Do
                                        End If
                                    Else
                                        point2 = CAD.GetPoint(point2, (schritt + 1).ToString & ". Punkt der Schnittlinie angeben oder Enter für beenden")
                                        If point2 Is Nothing Then
                                            mitte = True
                                            Exit Do
                                        End If
                                    End If

                                    ' The previous point moves from row 1 to row 2 before the new
                                    ' point goes into row 1. Rows 1 and 2 are then passed to
                                    ' CAD.AddLine as a preview of the segment just picked.
                                    Punkte(2, 0) = Punkte(1, 0)
                                    Punkte(2, 1) = Punkte(1, 1)
                                    Punkte(2, 2) = Punkte(1, 2)
                                    Punkte(1, 0) = CDbl(point2(0))
                                    Punkte(1, 1) = CDbl(point2(1))
                                    Punkte(1, 2) = CDbl(point2(2))
                                    Weg = Weg & "(List " & point2(0).ToString.Replace(",", ".") & " " &
                                        point2(1).ToString.Replace(",", ".") & " " & "0)"

                                    CAD.AddLine(Punkte, 1, 2, 0, 0)
                                End If
                                ' The start point is appended after the branch, so Weg lists the
                                ' points in the order they were picked.
                                If schritt = 0 Then
                                    Weg = Weg & "(List " & point2(0).ToString.Replace(",", ".") & " " &
                                        point2(1).ToString.Replace(",", ".") & " " & "0)"
                                End If
                                schritt = schritt + 1
                            Loop
                        Catch ex As Exception

                        End Try
                        If mitte Then
                            ' This midpoint lies between row 0 (the start) and row 1 (the last
                            ' point), on the chord of the whole line and not on one segment. For
                            ' example, (0,0), (100,0), (100,60) gives (50,30).
                            point2 = CAD.Polar(Punkte, 0, CAD.Angle(Punkte, 0, 1), CAD.Distance(Punkte, 0, 1) / 2)
                            weg2 = "(List " & point2(0).ToString.Replace(",", ".") & " " &
                                point2(1).ToString.Replace(",", ".") & " " & "0)"

                            point2 = CAD.GetPoint(point2, "Blickrichtung angeben, von hier draufschauen.")
                            If point2 IsNot Nothing Then
                                ' The literal """""" yields "" in the LISP text, an empty input
                                ' that closes the point list before the direction point is given.
                                Weg = Weg & """""" & "(List " & point2(0).ToString.Replace(",", ".") & " " &
                                    point2(1).ToString.Replace(",", ".") & " " & "0)"
                            Else
                                mitte = False
                            End If

                            ' The preview lines are removed here only after the final pick,
                            ' whether or not a direction was given.
                            del2 = CAD.LetztesElement()
                            CAD.AuswahlsatzLöschen(del1, del2)
                        End If
                End Select

                If mitte Then

                    CAD.StatusAnzeige("bitte warten...", True)

                    ' The result reads (defun C:PM_VIEWSECTION()(Command"_VIEWSECTION" base option
                    ' points "")(princ)). The order of the values must match the prompts of
                    ' _VIEWSECTION, and the trailing "" ends the input.
                    Befehl = "(defun C:PM_VIEWSECTION()" &
                             "(Command""_VIEWSECTION""" & weg2 & weg1 & Weg & """"")(princ))"

                    CAD.ParameterSet("OSMODE", messen2)

                    ' The last-entity marks taken before and after the command bound the index
                    ' range that is walked below to find what the command created.
                    feang = CAD.LetztesElement()
                    CAD.LispCodeStart(Befehl, "PM_VIEWSECTION", 2, True)
                    feend = CAD.LetztesElement() - 1

                    For i As Integer = feang To feend
                        it = CAD.Bereich().item(i)
                        st = it.EntityName.ToString
                        Select Case st
                            Case "AcDbViewport" 'Deckblat
                                ' Linetype and colour come from layer settings 5, while the layer
                                ' name is fixed to "Drafting Viewports".
                                Layeri = Layer.RegLesen(5)
                                it.Layer = "Drafting Viewports"
                                it.Linetype = Layeri.LinienType
                                it.color = CInt(Layeri.AKFarbe)

                                ' The ListeMass entry at the stored SchnittMaPos is split at "|".
                                ' Field 1 goes through Fu.StringInDouble and back to a string
                                ' before the late-bound assignment. A stored position outside the
                                ' list throws and lands in the outer handler.
                                Dim insert As Array = ListeMass(Reg.Lesen(Key, "SchnittMaPos")).ToString.Split(CChar("|"))
                                '0 = PlanBlattAnsicht
                                '1 = maszubAnsicht um auf Modell Bereich umrechnen zu können
                                Dim uu As String = CStr(Fu.StringInDouble(insert(1).ToString.Trim))
                                it.CustomScale = uu

                            Case "AcDbSectionSymbol" 'seitenPfeil
                                Layer.Setzen(4)
                                Layeri = Layer.RegLesen(4)
                                it.Layer = Layeri.AKNamen

                            Case "AcDbMText" 'Text
                                ' InStr returns 0 only when the prefix is missing, so text that
                                ' already carries it is left untouched and the prefix is never
                                ' added twice.
                                If InStr(it.TextString, Richtung) = 0 Then
                                    Layer.Setzen(13)
                                    CAD.TextStyle_PM()
                                    Layeri = Layer.RegLesen(13)
                                    it.StyleName = "PM mechanical"
                                    ' The attachment is set to top centre before the text is
                                    ' changed.
                                    it.AttachmentPoint = BricscadDb.AcAttachmentPoint.acAttachmentPointTopCenter
                                    it.TextString = Richtung & it.TextString
                                    it.Layer = Layeri.AKNamen


                                    ' After prefixing, the entity and Richtung are passed to
                                    ' CAD.OBVAZA_AnsichtSchreiben.
                                    CAD.OBVAZA_AnsichtSchreiben(CType(it, BricscadDb.AcadEntity), Richtung)
                                End If
                        End Select

                    Next
                End If
            Catch ex As Exception
                ' On any error, everything from del1 to the current last entity is deleted. The
                ' nested Try ignores failures there, so the restore below still runs.
                Try
                    del2 = CAD.LetztesElement()
                    CAD.AuswahlsatzLöschen(del1, del2)
                Catch
                End Try
            End Try
            ' This restore runs after both the success path and the error path, and the form is
            ' shown again.
            CAD.AltParameterSetzen()
            Fu.FensterEinAus(Me, True)
        End If
    End Sub
#End Region

#Region "DetailAnsitchen"
    ''' <summary>
    ''' A double-click on the detail choice goes straight to ok().
    ''' </summary>
    Private Sub DetailWahl_MouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DetailWahl.MouseDoubleClick
        Call ok()
    End Sub

    ''' <summary>
    ''' Works like the section choice, with two options stored under "DetailWahl".
    ''' </summary>
    Private Sub DetailWahl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DetailWahl1.Click, DetailWahl2.Click

        Select Case CStr(sender.name)

            Case "DetailWahl1"
                Reg.Schreiben(Key, "DetailWahl", 1)
            Case "DetailWahl2"
                Reg.Schreiben(Key, "DetailWahl", 2)

        End Select

        Call DetailWahlSetzen()
    End Sub

    Private Sub DetailWahlSetzen()
        Dim a As Short

        ' CShort throws on a non-numeric value, and a value other than 1 or 2 leaves both buttons
        ' unchecked.
        a = CShort(Reg.Lesen(Key, "DetailWahl"))
        If a = 1 Then
            DetailWahl1.Checked = True
        Else
            DetailWahl1.Checked = False
        End If

        If a = 2 Then
            DetailWahl2.Checked = True
        Else
            DetailWahl2.Checked = False
        End If

    End Sub

    Private Sub DetailMasstab_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DetailMasstab.SelectedIndexChanged

        ' DetailMaPos is written only while aktuall is True.
        If aktuall Then

            Reg.Schreiben(Key, "DetailMaPos", DetailMasstab.SelectedIndex)
        End If
    End Sub

#End Region
End Class
