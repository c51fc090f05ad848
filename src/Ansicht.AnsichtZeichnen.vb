' Builds a sheet of projected views from the 3D model and keeps the view choices that steer it.
' AnsichtZeichnen measures the model's extents, prepares a layout named PM, and assembles one
' VIEWBASE command whose orientation, options and view positions come from stored settings. It
' then moves the new viewports to a fixed sheet corner. The click handlers write those settings:
' an orientation letter under "Ansicht" and a pipe-separated flag list under "AnsichtWahl", whose
' field positions AnsichtZeichnen reads by index, so both sides must agree on that layout.
Partial Public Class Ansicht
    Inherits System.Windows.Forms.Form

#Region "Ansicht"

    ''' <summary>
    ''' Once aktuall is cleared, every later exit (error, model-space fallback or success) restores
    ''' AFenster from the AF setting, reruns OptionenAusführenEinstellen and sets aktuall again.
    ''' </summary>
    Private Sub AnsichtZeichnen()
        Dim PP As Boolean
        Dim a, b, c, d, e
        Dim plus As Boolean = True
        Dim Breite, Tiefe, Hoehe As Double
        Dim XX, YY, ZZ, XY, ZB, ZH As Double
        ' Minimum trackers start at 100000 and maximum trackers at -100000, so the first box
        ' within that range replaces them.
        XY = 100000
        ZB = 100000
        ZH = 100000
        XX = -100000
        YY = -100000
        ZZ = -100000
        Dim mL As String = "PM"
        Try
            Dim X1 As Double = 0
            Dim Y1 As Double = 0
            Dim Blatt As Double = 0
            Dim MP As Array = ListeMass(Reg.Lesen(Key, "AnsichtMaPos")).ToString.Split("|"c)
            Dim myScale As Double = Fu.StringInDouble(MP(1).ToString.Trim)
            ' The gap between views grows with the scale, e.g. scale 1 gives 30 + 50 = 80, scale
            ' 0.5 gives 55.
            Dim Rand As Double = 30 + 50 * myScale
            Layer.BM_Aktuallisieren()
            CAD.ParameterSet("OSMODE", 0)
            CAD.ParameterSet("DRAWINGVIEWPRESET", "")
            a = CAD.AuswahlsatzAlles("INSERT,3DSOLID")
            ' With no block references or solids there is nothing to project, so it stops before
            ' any form state is changed.
            If a.count = 0 Then
                MsgBox(Sp.An(61), vbInformation + vbMsgBoxSetForeground + vbSystemModal, Me.Text)
                Exit Sub
            End If
            aktuall = False
            AFenster.Checked = True
            OptionenAusführenEinstellen()
            For I1 As Short = 0 To a.count - 1
                Try
                    e = a.item(I1)
                    ' Only entities whose name starts with "*" are measured; one whose Name cannot
                    ' be read throws and is skipped by the empty Catch.
                    If e.Name.ToString.StartsWith("*") Then
                        b = Nothing
                        c = Nothing
                        e.GetBoundingBox(b, c)
                        XY = Math.Min(XY, CDbl(b(0)))
                        ZB = Math.Min(ZB, CDbl(b(1)))
                        ZH = Math.Min(ZH, CDbl(b(2)))
                        XX = Math.Max(XX, CDbl(c(0)))
                        YY = Math.Max(YY, CDbl(c(1)))
                        ZZ = Math.Max(ZZ, CDbl(c(2)))
                        ' Recomputed after each hit, so the sizes describe the union box of all
                        ' measured entities; if none match they stay 0.
                        Breite = XX - XY
                        Tiefe = YY - ZB
                        Hoehe = ZZ - ZH
                    End If
                Catch ex As Exception

                End Try
            Next
            d = BCadObj.ActiveDocument.Layouts
            For I1 As Short = 0 To d.count - 1
                If d.item(I1).Name.ToString = mL Then PP = True
            Next
            If Not PP Then
                BCadObj.ActiveDocument.Layouts.Add(mL)
            End If
            e = BCadObj.ActiveDocument.Viewports
            ' Walks backwards so deletions do not shift indexes still to visit, and stops at 1 so
            ' item 0 is never touched; all other viewports are removed so old views do not pile
            ' up.
            For I1 As Short = BCadObj.ActiveDocument.PaperSpace.Count - 1 To 1 Step -1
                Try
                    If BCadObj.ActiveDocument.PaperSpace.Item(I1).ObjectName.ToString = "AcDbViewport" Then
                        BCadObj.ActiveDocument.PaperSpace.Item(I1).Delete()
                    End If
                Catch ex As Exception

                End Try
            Next
            ' The layout is made current and zoomed to extents, then model space is restored,
            ' where the command is issued.
            CAD.ParameterSet("CTAB", mL)
            CAD.ZoomGrenzen()
            ' Half extents at sheet scale, e.g. a 200 x 100 x 50 box at scale 0.5 gives 50, 25 and
            ' 12.5, and Maximum 50.
            Dim Be1 As Double = Breite / 2 * myScale
            Dim Tf1 As Double = Tiefe / 2 * myScale
            Dim Th1 As Double = Hoehe / 2 * myScale
            Dim Maximum As Double
            Maximum = Math.Max(Be1, Tf1)
            Maximum = Math.Max(Maximum, Th1)
            Dim Be4 As Double
            Dim Tf4 As Double
            CAD.ParameterSet("CTAB", "MODEL")
            Dim ScriptBase As String
            ' The command is a LISP (command ...) expression; each doubled quote in a VB literal
            ' yields one quote.
            ScriptBase = "(command""_VIEWBASE"""
            ScriptBase &= """"""
            ScriptBase &= """" & mL & """"
            ' Forces a point as decimal separator, since ToString may give a comma under the
            ' current culture.
            ScriptBase &= """_S"" ""_C"" " & myScale.ToString.Replace(",", ".") & " "
            ' The letter comes from AnsichtVonOben_Click; an empty or unknown value falls to Case
            ' Else. Be4 and Tf4 are the horizontal and vertical offsets of neighbouring views,
            ' e.g. "V" with the box above gives 50 + 25 = 75 and 25 + 12.5 = 37.5.
            Select Case Reg.Lesen(Key, "Ansicht").ToString
                Case "O"
                    ScriptBase &= " ""_O"" ""_T"""
                    Be4 = Be1 + Th1
                    Tf4 = Tf1 + Th1
                Case "H"
                    ScriptBase &= " ""_O"" ""_A"""
                    Be4 = Be1 + Tf1
                    Tf4 = Tf1 + Th1
                Case "L"
                    ScriptBase &= " ""_O"" ""_L"""
                    Be4 = Be1 + Tf1
                    Tf4 = Th1 + Be1
                Case "R"
                    ScriptBase &= " ""_O"" ""_R"""
                    Be4 = Be1 + Tf1
                    Tf4 = Th1 + Be1
                Case "U"
                    ScriptBase &= " ""_O"" ""_B"""
                    Be4 = Be1 + Th1
                    Tf4 = Tf1 + Th1
                Case "V"
                    ScriptBase &= " ""_O"" ""_F"""
                    Be4 = Be1 + Tf1
                    Tf4 = Tf1 + Th1
                Case Else
                    ScriptBase &= " ""_O"" ""_C"""
                    Be4 = Be1 + Tf1 + Th1
                    Tf4 = Be1 + Tf1 + Th1
            End Select
            ' Only "E" or "A" add this option; any other value leaves it out.
            Select Case CStr(Reg.Lesen(Key, "AnsichtA"))
                Case "E"
                    ScriptBase &= """_P""""_F"""
                Case "A"
                    ScriptBase &= """_P""""_T"""
            End Select
            Select Case CBool(Reg.Lesen(Key, "IS"))
                Case False
                    ScriptBase &= """_I""""_2D"""
                ' plus is always True, so this case matches a True setting.
                Case plus
                    ScriptBase &= """_I""""_3D"""
            End Select
            ' Field 0 is a placeholder and field 6 the base view; 1 to 3 are the row above, 5
            ' left, 7 right, 8 a second view right, 9 to 11 the row below. Fields 4 and 12 are not
            ' read here.
            Dim AnsichtWahl As Array = Reg.Lesen(Key, "AnsichtWahl").ToString.Split("|"c)
            ' The base view sits at the origin and each selected projected view is appended after
            ' it.
            ScriptBase &= """" & Fu.StringInZahl(X1, "D") & "," & Fu.StringInZahl(Y1, "D") & " """
            If AnsichtWahl(1) = "1" Then
                ' Corner views also add Maximum to both offsets; with the example numbers this one
                ' lands at (-75 - 50 - 55, 37.5 + 50 + 55) = (-180, 142.5).
                ScriptBase &= """" & Fu.StringInZahl(X1 - Be4 - Maximum - Rand, "D") & "," & Fu.StringInZahl(Y1 + Tf4 + Maximum + Rand, "D") & """"
                Blatt += 1
            End If
            If AnsichtWahl(2) = "1" Then
                ' With the example numbers the view above lands at (0, 37.5 + 55) = (0, 92.5).
                ScriptBase &= """" & Fu.StringInZahl(X1, "D") & "," & Fu.StringInZahl(Y1 + Tf4 + Rand, "D") & """"
                Blatt += 1
            End If
            If AnsichtWahl(3) = "1" Then
                ScriptBase &= """" & Fu.StringInZahl(X1 + Be4 + Maximum + Rand, "D") & "," & Fu.StringInZahl(Y1 + Tf4 + Maximum + Rand, "D") & """"
                Blatt += 1
            End If
            If AnsichtWahl(5) = "1" Then
                ScriptBase &= """" & Fu.StringInZahl(X1 - Be4 - Rand, "D") & "," & Fu.StringInZahl(Y1, "D") & """"
                Blatt += 1
            End If
            If AnsichtWahl(7) = "1" Then
                ScriptBase &= """" & Fu.StringInZahl(X1 + Be4 + Rand, "D") & "," & Fu.StringInZahl(Y1, "D") & """"
                Blatt += 1
            End If
            ' The second view to the right is only placed when field 7 is also set, at twice the
            ' right-hand offset.
            If AnsichtWahl(7) = "1" And AnsichtWahl(8) = "1" Then
                ScriptBase &= """" & Fu.StringInZahl(X1 + (Be4 + Rand) * 2, "D").ToString & "," & Fu.StringInZahl(Y1, "D") & """"
                Blatt += 1
            End If
            If AnsichtWahl(9) = "1" Then
                ScriptBase &= """" & Fu.StringInZahl(X1 - Be4 - Maximum - Rand, "D") & "," & Fu.StringInZahl(Y1 - Tf4 - Maximum - Rand, "D") & """"
                Blatt += 1
            End If
            If AnsichtWahl(10) = "1" Then
                ScriptBase &= """" & Fu.StringInZahl(X1, "D") & "," & Fu.StringInZahl(Y1 - Tf4 - Rand, "D") & " """
                Blatt += 1
            End If
            If AnsichtWahl(11) = "1" Then
                ScriptBase &= """" & Fu.StringInZahl(X1 + Be4 + Maximum + Rand, "D") & "," & Fu.StringInZahl(Y1 - Tf4 - Maximum - Rand, "D") & """"
                Blatt += 1
            End If
            ' An empty argument ends the point input before the expression is closed.
            ScriptBase &= """"") "
            CAD.CommandSend(ScriptBase, False, False)
            CAD.BefehlAbbruch()
            ' If the current tab is still MODEL, the command did not leave model space, so the
            ' user is told and the method returns without moving anything.
            If CAD.ParameterGet("CTAB").ToString.ToUpper = "MODEL" Then
                MsgBox(Sp.An(63) & vbCrLf & Sp.An(64), vbInformation + vbMsgBoxSetForeground + vbSystemModal, Me.Text)
                AFenster.Checked = (Reg.Lesen(Key, "AF"))
                OptionenAusführenEinstellen()
                aktuall = True
                Exit Sub
            End If
            ' Reset to find the lower-left corner of all viewports on the "Drafting Viewports"
            ' layer.
            XY = 100000
            ZB = 100000
            a = CAD.AuswahlsatzAlles("VIEWPORT")
            ' Layer 4 (section edge) on page 01; its name is the first field of Layerverwaltung\L04.
            Dim vpLG As String = "04" & Layer.RegLesen(4).Namen & "01"
            For I1 As Short = 0 To a.count - 1
                If a.item(I1).Layer = "Drafting Viewports" Then
                    e = a.item(I1)
                    XY = Math.Min(XY, CDbl(e.Center(0) - (e.Width / 2)))
                    ZB = Math.Min(ZB, CDbl(e.Center(1) - (e.Height / 2)))
                End If
            Next
            ' Everything on the viewport layer or the section layer is moved by the vector from
            ' that corner to (25, 80), so the views keep their spacing while the group sits at a
            ' fixed sheet position.
            Dim AX1 As Array = New Double() {XY, ZB, 0}
            Dim ZP1 As Array = New Double() {25, 80, 0}
            a = CAD.AuswahlsatzAlles("VIEWPORT,SECTIONLINE,MTEXT")
            For I1 As Short = 0 To a.count - 1
                If a.item(I1).Layer = "Drafting Viewports" Or a.item(I1).Layer = vpLG Then
                    a.item(I1).Move(AX1, ZP1)
                    If a.item(I1).ObjectName.ToString = "AcDbViewport" Then
                        ' Only viewports get these display settings; section lines and text are
                        ' just moved.
                        a.item(I1).RemoveHiddenLines = False
                        a.item(I1).ShadePlot = 2
                    End If
                End If
            Next
            CAD.ZoomGrenzen()
            AFenster.Checked = (Reg.Lesen(Key, "AF"))
            OptionenAusführenEinstellen()
            aktuall = True
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical + vbMsgBoxSetForeground + vbSystemModal, Me.Text)
            AFenster.Checked = (Reg.Lesen(Key, "AF"))
            OptionenAusführenEinstellen()
            aktuall = True
        End Try
    End Sub

    ''' <summary>
    ''' Double-clicking the selection confirms it through ok().
    ''' </summary>
    Private Sub AnsichtWahl_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles AnsichtWahl.MouseDoubleClick
        ok()
    End Sub

    ''' <summary>
    ''' Every click rewrites the whole 13-field list; field 0 is the placeholder "X" and field 6 is
    ''' always "1". CheckState converts to 0, 1 or 2, so only a plain Checked box equals the "1"
    ''' that AnsichtZeichnen tests.
    ''' </summary>
    Private Sub AnsichtWahl_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles AnsichtWahl1.Click, AnsichtWahl2.Click, AnsichtWahl3.Click, AnsichtWahl4.Click, AnsichtWahl5.Click, AnsichtWahl7.Click, AnsichtWahl8.Click, AnsichtWahl9.Click, AnsichtWahl10.Click, AnsichtWahl11.Click, AnsichtWahl12.Click
        Dim Bez As String
        Bez = "X" & "|" &
        CInt(AnsichtWahl1.CheckState).ToString & "|" &
        CInt(AnsichtWahl2.CheckState).ToString & "|" &
        CInt(AnsichtWahl3.CheckState).ToString & "|" &
        CInt(AnsichtWahl4.CheckState).ToString & "|" &
        CInt(AnsichtWahl5.CheckState).ToString & "|" &
        "1" & "|" &
        CInt(AnsichtWahl7.CheckState).ToString & "|" &
        CInt(AnsichtWahl8.CheckState).ToString & "|" &
        CInt(AnsichtWahl9.CheckState).ToString & "|" &
        CInt(AnsichtWahl10.CheckState).ToString & "|" &
        CInt(AnsichtWahl11.CheckState).ToString & "|" &
        CInt(AnsichtWahl12.CheckState).ToString
        Reg.Schreiben(Key, "AnsichtWahl", Bez)
    End Sub

    Private Sub CMalleAus_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CMalleAus.Click
        ' Preset with only the base view (field 6) switched on.
        Reg.Schreiben(Key, "AnsichtWahl", "X|0|0|0|0|0|1|0|0|0|0|0|0")
        AnsichtWahlSetzen()
    End Sub

    Private Sub CMStandard_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CMStandard.Click
        ' Preset with the base view, the view to its right (7) and the one below (10).
        Reg.Schreiben(Key, "AnsichtWahl", "X|0|0|0|0|0|1|1|0|0|1|0|0")
        AnsichtWahlSetzen()
    End Sub

    Private Sub CMalleOhneSchnittEin_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CMalleSchnittEin.Click
        ' Preset enabling fields 1 to 3, 5 to 11 and leaving 4 and 12 off.
        Reg.Schreiben(Key, "AnsichtWahl", "X|1|1|1|0|1|1|1|1|1|1|1|0")
        AnsichtWahlSetzen()
    End Sub

    ''' <summary>
    ''' An unlisted sender name stores an empty letter, which AnsichtZeichnen treats as its default
    ''' orientation.
    ''' </summary>
    Private Sub AnsichtVonOben_Click(sender As Object, e As EventArgs) Handles AnsichtVonOben.Click, AnsichtVonHinten.Click,
        AnsichtVonRechts.Click, AnsichtVonLinks.Click, AnsichtVonVorne.Click, AnsichtVonUnten.Click
        Dim X1 As String
        X1 = ""
        Select Case sender.Name.ToString
            Case "AnsichtVonOben"
                X1 = "O"
            Case "AnsichtVonHinten"
                X1 = "H"
            Case "AnsichtVonLinks"
                X1 = "L"
            Case "AnsichtVonRechts"
                X1 = "R"
            Case "AnsichtVonUnten"
                X1 = "U"
            Case "AnsichtVonVorne"
                X1 = "V"
        End Select
        Reg.Schreiben(Key, "Ansicht", X1)
        AnsichButtonSetzen()

    End Sub
#End Region
End Class
