' Builds the detail-view and Options-tab actions of the view dialog by assembling AutoLISP command
' strings from picked points and stored settings. These strings go to the CAD session through CAD,
' and the code then re-layers or relabels the entities the commands created. Most settings
' handlers write to Reg under Key only while aktuall is True. The export and explode handlers
' clear aktuall, force AFenster on, apply it with OptionenAusführenEinstellen, and afterwards
' restore the stored "AF" value, so the forced state never reaches the registry. ok reads the
' stored "Tab" and dispatches to the matching drawing routine, bracketed by calls that save and
' restore CAD state. CadLaoutAktive gates the layout-only commands, and AnsichtsViewVorhanden
' tests for viewports on the "Drafting Viewports" layer.
Option Explicit On

Partial Public Class Ansicht
    Inherits System.Windows.Forms.Form

    '#################################################
    '  D e t a i l
    '#################################################
    Private Sub DetailZeichnen()

        ' Text2, Punkt2 and Punkt3 hold LISP point expressions of the form "(List x y 0)", and
        ' Punkt4 holds the optional shape keyword.
        Dim Text2, Punkt2, Punkt3, Punkt4, SCode3 As String
        Dim Zprog, LKey As String
        ' Vorsatz is both added in front of new labels and searched for, so a label that already
        ' contains it is not prefixed twice.
        Dim Vorsatz As String = Sp.An(67) & " "
        Dim Punkt, Punkt1, MaPosTxt As Array
        Dim i, i1 As Integer
        Dim Anz As Integer
        Dim Entity As BricscadDb.AcadEntity
        Dim LayerStr1 As Layer.LI
        Dim DetailWahl As Short

        ' Only values 1 and 2 set Punkt4; any other DetailWahl leaves it empty, so the command
        ' gets no shape keyword.
        DetailWahl = CShort(Reg.Lesen(Key, "DetailWahl"))
        Punkt4 = ""

        ' The stored list index selects a ListeMass entry that is split on "|". Field 1, trimmed,
        ' is the scale code sent after the _S _C options, so an entry "A | B" gives SCode3 = "B".
        MaPosTxt = ListeMass(Reg.Lesen(Key, "DetailMaPos")).ToString.Split("|"c)
        SCode3 = MaPosTxt(1).ToString.Trim

        ' Details are only drawn outside model space, and a True result from ImModellbereich ends
        ' the routine before any prompt appears.
        If CAD.ImModellbereich(True) Then Exit Sub
        ' The Do loop runs once, ending at the Exit Do after the Try, and exists so that a
        ' cancelled point pick can leave early with Exit Do.
        Do
            ' Object snap and ortho are switched off so the picked points reach the command
            ' unchanged.
            CAD.ParameterSet("OSMODE", 0)
            CAD.ParameterSet("ORTHOMODE", 0)
            Try
                Punkt = CAD.GetPoint(Nothing, Sp.An(65) & "  ")
                If Punkt Is Nothing Then Exit Do
                Punkt1 = CAD.GetPoint(Nothing, "Geben Sie die Mitte der Ansicht ein:  ")
                If Punkt1 Is Nothing Then Exit Do
                ' Commas are replaced by dots because the current culture may write decimals with
                ' a comma, which LISP would read as a separator.
                Text2 = "(List " & Punkt(0).ToString.Replace(",", ".") & " " & Punkt(1).ToString.Replace(",", ".") & " 0)"
                ' The second point is offset by DetailRadius in both X and Y. For example, a
                ' centre of (10, 20) with a radius of 5 gives (List 15 25 0).
                Punkt2 = "(List " & (Punkt(0) + DetailRadius.Value).ToString.Replace(",", ".") & " " & (Punkt(1) + DetailRadius.Value).ToString.Replace(",", ".") & " 0)"
                Punkt3 = "(List " & Punkt1(0).ToString.Replace(",", ".") & " " & Punkt1(1).ToString.Replace(",", ".") & " 0)"
                Select Case DetailWahl
                    Case 1 ' Kreis
                        Punkt4 = Chr(34) & "_C" & Chr(34)
                    Case 2 ' Rechteck
                        Punkt4 = Chr(34) & "_R" & Chr(34)
                End Select
                ' Argument order for _VIEWDETAIL: centre, shape keyword, centre again, offset
                ' point, _S _C with the scale code, then the placement point, followed by an empty
                ' string to end the command.
                Zprog = "(defun C:PM_VIEWDETAIL()(command" & Chr(34) & "_VIEWDETAIL" & Chr(34) & " " & Text2 & Punkt4 & Text2 & Punkt2 & Chr(34) & "_S" & Chr(34) & Chr(34) & "_C" & Chr(34) & SCode3 & Punkt3 & Chr(34) & Chr(34) & ")(princ))"
                ' The last-element value taken before the command and the value taken after it
                ' bound the loop, which therefore visits only the entities the command added.
                i = CAD.LetztesElement
                CAD.LispCodeStart(Zprog, "PM_VIEWDETAIL", 2, True)
                Anz = CAD.LetztesElement - 1
                For i1 = i To Anz
                    Entity = CAD.Bereich.item(i1)
                    LKey = Entity.EntityName.ToString
                    Select Case LKey
                        Case "AcDbViewport"
                            ' Viewports take their linetype and colour from layer slot 5 but
                            ' always go to "Drafting Viewports", the layer that
                            ' AnsichtsViewVorhanden looks for.
                            LayerStr1 = Layer.RegLesen(5)
                            Entity.Layer = "Drafting Viewports"
                            ' A failing linetype assignment is ignored, so the colour below is
                            ' still set.
                            Try
                                Entity.Linetype = LayerStr1.LinienType   '04.10.18
                            Catch ex As Exception
                            End Try

                            Entity.color = CType(LayerStr1.AKFarbe, BricscadDb.ACAD_COLOR)
                        ' Detail symbols and circles go to the layer named in slot 4, after
                        ' Layer.Setzen(4) has been called.
                        Case "AcDbDetailSymbol", "AcDbCircle"
                            Layer.Setzen(4)
                            LayerStr1 = Layer.RegLesen(4)
                            Entity.Layer = LayerStr1.AKNamen
                        Case "AcDbMText"
                            ' Only text that does not contain Vorsatz anywhere gets the style,
                            ' top-centre attachment, prefix and layer 13.
                            If InStr(CObj(Entity).TextString, Vorsatz, CompareMethod.Binary) = 0 Then
                                Layer.Setzen(13)
                                CAD.TextStyle_PM()
                                LayerStr1 = Layer.RegLesen(13)
                                CObj(Entity).StyleName = "PM mechanical"  '25.07.2012
                                CObj(Entity).AttachmentPoint = BricscadDb.AcAttachmentPoint.acAttachmentPointTopCenter
                                CObj(Entity).TextString = Vorsatz & CObj(Entity).TextString
                                Entity.Layer = LayerStr1.AKNamen
                                ' The prefix is recorded with the entity here, and
                                ' OptionenUpdate_Click reads it back through OBVAZA_AnsichtLesen
                                ' after an update.
                                CAD.OBVAZA_AnsichtSchreiben(Entity, Vorsatz)
                            End If
                        ' Any other entity type keeps its layer; only Layer.Setzen(13) is called
                        ' for it.
                        Case Else
                            Layer.Setzen(13)
                    End Select
                Next
            Catch ex As Exception
                ' Any exception shows its message box, after which Exit Do ends the single pass.
                MsgBox(ex.Message, vbCritical + vbMsgBoxSetForeground + vbSystemModal, Me.Text)
            End Try
            Exit Do
        Loop
    End Sub

    ''' <summary>
    ''' Ansicht erstellen Ergänzung
    ''' </summary>
    Private Sub ViewDetailStyle_Click(sender As Object, e As EventArgs) Handles DetailStil.Click
        Dim i As Integer
        Dim Cmd2 As String
        ' The style dialog is only opened when ObjektSuchen returns 2.
        i = CAD.ObjektSuchen()
        If i <> 2 Then
            Exit Sub
        End If
        ' The form is hidden while the CAD command runs and is shown again afterwards.
        Fu.FensterEinAus(Me, False)
        Cmd2 = "(COMMAND" & Chr(34) & "_VIEWDETAILSTYLE" & Chr(34) & ") "
        CAD.CommandSend(Cmd2, False, False)
        Fu.FensterEinAus(Me, True)
    End Sub


    Private Sub DetailRadius_ValueChanged(sender As Object, e As EventArgs) Handles DetailRadius.ValueChanged
        ' While aktuall is False, value changes made by code are not stored.
        If aktuall = False Then
            Exit Sub
        End If
        ' CInt rounds the decimal spinner value to the nearest whole number before it is stored.
        Reg.Schreiben(Key, "DetailRadius", CInt(DetailRadius.Value))
    End Sub

    Private Sub DetailRadiusM_Click(sender As Object, e As EventArgs) Handles DetailRadiusM.Click
        If aktuall = False Then
            Exit Sub
        End If
        CAD.Eingabe_Messen(Me, DetailRadius)
    End Sub

    '#################################################
    '  O p t i o n e n
    '#################################################
    Private Sub OptionenMasstab_SelectedIndexChanged(sender As Object, e As EventArgs) Handles OptionenMasstab.SelectedIndexChanged
        If aktuall = False Then
            Exit Sub
        End If
        ' The stored index is the ListeMass position that OptionenScale_Click reads back.
        Reg.Schreiben(Key, "OptionMaPos", OptionenMasstab.SelectedIndex)
    End Sub

    Private Sub OptionenScale_Click(sender As Object, e As EventArgs) Handles OptionenScale.Click
        Dim EinfuegeP1 As Array
        Dim Text1 As String
        Dim Text2 As String
        Dim ScaleTxt As Array
        Dim SCode2 As String
        If CadLaoutAktive() = False Then
            Exit Sub
        End If
        ' Field 0 of the entry is shown in the prompt and field 1 is the scale code.
        ScaleTxt = ListeMass(Reg.Lesen(Key, "OptionMaPos")).ToString.Split("|"c)
        SCode2 = ScaleTxt(1).ToString.Trim
        Fu.FensterEinAus(Me, False)
        EinfuegeP1 = CAD.GetPoint(Nothing, Sp.An(64))
        If EinfuegeP1 IsNot Nothing Then
            Text2 = "(List " & EinfuegeP1(0).ToString.Replace(",", ".") & " " & EinfuegeP1(1).ToString.Replace(",", ".") & " 0)"
            CAD.Prompt("Massstab: " & ScaleTxt(0).ToString.Trim, 2)
            ' _VIEWEDIT picks the view at the point, takes an empty reply, then _S _C with the
            ' scale code.
            Text1 = "(defun C:PM_VIEWEDIT()(command" & Chr(34) & "_VIEWEDIT" & Chr(34) & Text2 & Chr(34) & Chr(34) & Chr(34) & "_S" & Chr(34) & Chr(34) & "_C" & Chr(34) & SCode2 & ")(princ))"
            ' The change is bracketed by ZurückAnfang and ZurückEnde, as in the other handlers
            ' that alter the drawing.
            CAD.ZurückAnfang()
            CAD.LispCodeStart(Text1, "PM_VIEWEDIT", 2, True)
            CAD.ZurückEnde()
        End If
        CAD.StatusAnzeige("", False)
        Fu.FensterEinAus(Me, True)
    End Sub

    Private Sub OptionenExport_Click(sender As Object, e As EventArgs) Handles OptionenExport.Click
        Dim Text2 As String
        If CadLaoutAktive() = False Then
            Exit Sub
        End If
        ' With aktuall False, forcing AFenster on does not write "AF", and
        ' OptionenAusführenEinstellen applies the forced state.
        aktuall = False
        AFenster.Checked = True
        CAD.ZurückAnfang()
        OptionenAusführenEinstellen()
        ' Without a viewport on "Drafting Viewports" the stored AF state is restored, the bracket
        ' is closed and nothing is exported.
        If AnsichtsViewVorhanden() = False Then
            AFenster.Checked = CBool(Reg.Lesen(Key, "AF"))
            OptionenAusführenEinstellen()
            aktuall = True
            CAD.ZurückEnde()
            Exit Sub
        End If
        Fu.FensterEinAus(Me, False)
        ' PAUSE leaves the remaining input of _VIEWEXPORT to the user.
        Text2 = "(defun C:PM_VIEWEXPORT()(Command" & Chr(34) & "_VIEWEXPORT" & Chr(34) & Chr(34) & "_A" & Chr(34) & Chr(34) & "_M" & Chr(34) & " " & Chr(34) & "_N" & Chr(34) & " PAUSE)(princ))"
        CAD.LispCodeStart(Text2, "PM_VIEWEXPORT", 2, True)
        ' The LISP switches to the layout tab "PM", gathers every viewport with ssget "X", and
        ' erases them, with the empty string ending the selection.
        Text2 = "(setvar" & Chr(34) & "CTAB" & Chr(34) & Chr(34) & "PM" & Chr(34) & ")(setq PM_AS(ssget" & Chr(34) & "X" & Chr(34) & " '((0 . " & Chr(34) & "VIEWPORT" & Chr(34) & "))))(Command" & Chr(34) & "_ERASE" & Chr(34) & " PM_AS " & Chr(34) & Chr(34) & ") "
        CAD.CommandSend(Text2, False, False)
        CAD.ZurückEnde()
        CAD.StatusAnzeige("", False)
        AFenster.Checked = CBool(Reg.Lesen(Key, "AF"))
        OptionenAusführenEinstellen()
        aktuall = True
        Fu.FensterEinAus(Me, True)
    End Sub

    Private Sub OptionenUrsprung_Click(sender As Object, e As EventArgs) Handles OptionenUrsprung.Click
        Dim Text2, Text1 As String
        Dim VP, vp1, vps1, pktmin As Object
        Dim i As Short
        Dim MiPkt1X, MiPkt1Y As Double
        If CadLaoutAktive() = False Then
            Exit Sub
        End If
        aktuall = False
        AFenster.Checked = True
        CAD.ZurückAnfang()
        OptionenAusführenEinstellen()
        If AnsichtsViewVorhanden() = False Then
            AFenster.Checked = CBool(Reg.Lesen(Key, "AF"))
            OptionenAusführenEinstellen()
            aktuall = True
            CAD.ZurückEnde()
            Exit Sub
        End If
        Fu.FensterEinAus(Me, False)
        aktuall = False
        AFenster.Checked = True
        CAD.ZurückAnfang()
        OptionenAusführenEinstellen()

        ' The minimum X and minimum Y over all viewport bounding boxes are taken separately. For
        ' example, lower corners (10, 50) and (30, 20) give (10, 20), which becomes the paste
        ' point.
        VP = CAD.AuswahlsatzAlles("VIEWPORT")
        If VP.count > 0 Then
            For i = 0 To VP.count - 1
                vp1 = VP.Item(i)
                vps1 = Nothing
                pktmin = Nothing
                vp1.GetBoundingBox(vps1, pktmin)
                ' The first viewport seeds both minima and later ones can only lower them.
                If i = 0 Then
                    MiPkt1X = vps1(0)
                    MiPkt1Y = vps1(1)
                Else
                    MiPkt1X = System.Math.Min(MiPkt1X, CDbl(vps1(0)))
                    MiPkt1Y = System.Math.Min(MiPkt1Y, CDbl(vps1(1)))
                End If
            Next
            Text2 = "(list " & Fu.StringInZahl(CStr(MiPkt1X), "D") & " " & Fu.StringInZahl(CStr(MiPkt1Y), "D") & " 0.0 )"
            ' The LISP exports with _A _C, collects the viewports, pastes a block at the corner
            ' point, explodes the last entity, and erases the collected viewports.
            Text1 = "(defun C:PM_VIEWEXPLODE( / AS)(Command" & Chr(34) & "_VIEWEXPORT" & Chr(34) & Chr(34) & "_A" & Chr(34) & Chr(34) & "_C" & Chr(34) & ")(setq as(ssget" & Chr(34) & "X" & Chr(34) & " '((0 . " & Chr(34) & "VIEWPORT" & Chr(34) & "))))(Command" & Chr(34) & "_pasteblock" & Chr(34) & " " & Text2 & " )(Command" & Chr(34) & "_explode" & Chr(34) & "(entlast))(Command" & Chr(34) & "_ERASE" & Chr(34) & " as " & Chr(34) & Chr(34) & ")(princ))"
            CAD.LispCodeStart(Text1, "PM_VIEWEXPLODE", 2, True)
        End If
        AFenster.Checked = CBool(Reg.Lesen(Key, "AF"))
        OptionenAusführenEinstellen()
        aktuall = True
        CAD.ZurückEnde()

        CAD.StatusAnzeige("", False)
        ' Any command still pending in CAD is cancelled before the form returns.
        CAD.BefehlAbbruch()

        Fu.FensterEinAus(Me, True)
    End Sub

    Private Sub OptionenUpdate_Click(sender As Object, e As EventArgs) Handles OptionenUpdate.Click
        Dim MText As Object
        Dim i As Short
        Dim Ebene, Cmd2 As String
        If CadLaoutAktive() = False Then
            Exit Sub
        End If
        Fu.FensterEinAus(Me, False)
        ' All views are updated first, then every MTEXT in the drawing is reprocessed, not only
        ' view labels.
        Cmd2 = "(COMMAND" & Chr(34) & "_VIEWUPDATE" & Chr(34) & Chr(34) & "_ALL" & Chr(34) & ") "
        CAD.CommandSend(Cmd2, False, False)
        MText = CAD.AuswahlsatzAlles("MTEXT")
        For i = 0 To MText.count - 1
            ' The value 2 is the top-centre attachment point, applied to every MTEXT found.
            MText.Item(i).AttachmentPoint = 2  'BricscadDb.AcAttachmentPoint.acAttachmentPointTopCenter
            ' Kopfbeschreibung
            Ebene = CAD.OBVAZA_AnsichtLesen(MText.Item(i))
            ' Puts back the prefix that OBVAZA_AnsichtSchreiben recorded for the label. An empty
            ' result leaves the text unchanged.
            If Ebene <> "" Then
                MText.Item(i).TextString = Ebene & MText.Item(i).TextString
            End If
        Next
        Fu.FensterEinAus(Me, True)
    End Sub

    ''' <summary>
    ''' One handler serves both buttons, and the sender's control name selects the 2D or 3D keyword.
    ''' </summary>
    Private Sub OptionenIn_Click(sender As Object, e As EventArgs) Handles OptionenIn3D.Click, OptionenIn2D.Click
        Dim Text2, Text1 As String
        Dim EinfuegeP1 As Array
        Dim Blockname As String
        Text1 = ""
        If CadLaoutAktive() = False Then
            Exit Sub
        End If
        Fu.FensterEinAus(Me, False)
        ' Saved parameters are restored at the end even when the point pick is cancelled.
        CAD.AltParameterSichern()
        CAD.ParameterSet("OSMODE", 0)
        EinfuegeP1 = CAD.GetPoint(Nothing, Sp.An(64))
        If EinfuegeP1 IsNot Nothing Then
            Text2 = "(List " & EinfuegeP1(0).ToString.Replace(",", ".") & " " & EinfuegeP1(1).ToString.Replace(",", ".") & " 0)"
            Blockname = sender.name.ToString
            Select Case Blockname
                Case "OptionenIn2D"
                    ' _VIEWEDIT selects the view at the point, takes an empty reply, then uses _G
                    ' with "2D" or "3D".
                    Text1 = "(COMMAND" & Chr(34) & "_VIEWEDIT" & Chr(34) & Text2 & Chr(34) & Chr(34) & Chr(34) & "_G" & Chr(34) & Chr(34) & "2D" & Chr(34) & ") "
                Case "OptionenIn3D"
                    Text1 = "(COMMAND" & Chr(34) & "_VIEWEDIT" & Chr(34) & Text2 & Chr(34) & Chr(34) & Chr(34) & "_G" & Chr(34) & Chr(34) & "3D" & Chr(34) & ") "
            End Select
            CAD.CommandSend(Text1, False, False)
        End If
        CAD.AltParameterSetzen()
        Fu.FensterEinAus(Me, True)
    End Sub

    Private Sub AFenster_CheckedChanged(sender As Object, e As EventArgs) Handles AFenster.CheckedChanged
        If aktuall = False Then
            Exit Sub
        End If
        ' Each checkbox handler stores its state under its own short key and reapplies the
        ' options.
        Reg.Schreiben(Key, "AF", AFenster.Checked)
        OptionenAusführenEinstellen()
    End Sub

    Private Sub VerdecktKanten_CheckedChanged(sender As Object, e As EventArgs) Handles VerdecktKanten.CheckedChanged
        If aktuall = False Then
            Exit Sub
        End If
        Reg.Schreiben(Key, "VK", VerdecktKanten.Checked)
        OptionenAusführenEinstellen()
    End Sub

    Private Sub SichtbarTangential_CheckedChanged(sender As Object, e As EventArgs) Handles SichtbarTangential.CheckedChanged
        If aktuall = False Then
            Exit Sub
        End If
        Reg.Schreiben(Key, "ST", SichtbarTangential.Checked)
        OptionenAusführenEinstellen()
    End Sub

    Private Sub VerdeckTangential_CheckedChanged(sender As Object, e As EventArgs) Handles VerdeckTangential.CheckedChanged
        If aktuall = False Then
            Exit Sub
        End If
        Reg.Schreiben(Key, "VT", VerdeckTangential.Checked)
        OptionenAusführenEinstellen()
    End Sub

    Private Sub ViewAutoUpdate_CheckedChanged(sender As Object, e As EventArgs) Handles ViewAutoUpdate.CheckedChanged
        If aktuall = False Then
            Exit Sub
        End If
        Reg.Schreiben(Key, "AU", ViewAutoUpdate.Checked)
        OptionenAusführenEinstellen()
    End Sub

    Private Sub OptionenAUTOVP_CheckedChanged(sender As Object, e As EventArgs) Handles OptionenAUTOVP.CheckedChanged
        If aktuall = False Then
            Exit Sub
        End If
        Reg.Schreiben(Key, "AUTOVP", OptionenAUTOVP.Checked)
        OptionenAusführenEinstellen()
    End Sub

    '#################################################
    '  T o o l s t r i p
    '#################################################
    Private Sub mnuTsErw_Click(sender As Object, e As EventArgs) Handles mnuTsErw.Click
        If aktuall = False Then
            Exit Sub
        End If
        Reg.Schreiben(Key, "TsErw", mnuTsErw.Checked)
        ' After the setting is stored, FensterAnpassen lays out the window again.
        Fu.FensterAnpassen(Me, Key, 1, StartCode, Nothing, Nothing, Nothing, Nothing)
    End Sub

    Private Sub mnuTsFix_Click(sender As Object, e As EventArgs) Handles mnuTsFix.Click
        ' Unlike the other menu handlers, this one stores its state regardless of aktuall.
        Reg.Schreiben(Key, "TsFix", mnuTsFix.Checked)
        Fu.FensterAnpassen(Me, Key, 1, StartCode, Nothing, Nothing, Nothing, Nothing)
    End Sub

    Private Sub mnuTsOK_Click(sender As Object, e As EventArgs) Handles mnuTsOK.Click
        ok()
    End Sub

    Private Sub mnuTsMin_Click(sender As Object, e As EventArgs) Handles mnuTsMin.Click
        ' aktuall is cleared while the window minimizes, so handlers fired by the resize store
        ' nothing.
        aktuall = False
        WindowState = FormWindowState.Minimized
        aktuall = True
    End Sub

    Private Sub mnuTsHilf_Click(sender As Object, e As EventArgs) Handles mnuTsHilf.Click
        Dim Param1 As String = "ansichten_und_schnitte.html"
        Fu.HilfeDateiStart(Param1)
    End Sub

    Private Sub mnuTsAus_Click(sender As Object, e As EventArgs) Handles mnuTsAus.Click
        Close()
    End Sub

    Private Sub ok()

        Fu.FensterEinAus(Me, False)
        ' If CAD.Start fails, nothing is drawn and only the form is shown again.
        If CAD.Start(True, True) Then
            CAD.ZurückAnfang()
            CAD.BefehlAbbruch()
            ' Each save or switch-off call here has a matching restore call after the Select
            ' block.
            CAD.BksSichernWsetzen()
            CAD.AltParameterSichern()
            CAD.QuadDynmodeRollovertipsAus()
            ' A stored Tab other than 0, 1 or 2 draws nothing but still runs the restore steps.
            Select Case CInt(Reg.Lesen(Key, "Tab"))
                Case 0 ' Ansicht
                    CAD.StatusAnzeige("Ansichten erstellen", False)
                    AnsichtZeichnen()
                Case 1 ' Schnitt
                    CAD.StatusAnzeige("Schnitte erstellen", False)
                    SchnittZeichnen()
                Case 2 ' Detail
                    CAD.StatusAnzeige("Einzelheiten erstellen", False)
                    DetailZeichnen()
            End Select

            CAD.AltParameterSetzen()
            CAD.BksSetzen()
            CAD.StatusAnzeige("", False)
            CAD.ZurückEnde()
        End If

        Fu.FensterEinAus(Me, True)
    End Sub
    ''' <summary>
    ''' Format Layout und
    ''' </summary>
    Private Function CadLaoutAktive() As Boolean
        Dim i As Integer
        ' The result is True only when ObjektSuchen returns 2 and the drawing is not in model
        ' space.
        i = CAD.ObjektSuchen()
        If i <> 2 Then
            Return False
        End If
        If CAD.ImModellbereich(True) Then
            Return False
        End If
        Return True
    End Function

    Private Function AnsichtsViewVorhanden() As Boolean
        Dim VP, vp1 As Object
        Dim i As Short
        VP = CAD.AuswahlsatzAlles("VIEWPORT")
        For i = 0 To VP.count - 1
            vp1 = VP.Item(i)
            ' Viewports are matched by the layer name DetailZeichnen assigns, and the first match
            ' returns True.
            If vp1.Layer = "Drafting Viewports" Then
                Return True
            End If
        Next
        Return False
    End Function

End Class
