' Applies the form's checkbox settings to the active drawing in one pass.
' OptionenAusführenEinstellen proceeds only when CAD.ObjektSuchen returns 2. It then disables the
' form and steps the progress bar through the "Drafting Viewports" layer state, three VPLAYER
' freeze or thaw commands and two system variables, before regenerating and re-enabling the form.
' Every option is written in both states, so an unchecked box sets the opposite state rather than
' leaving it alone. FormVordergrund passes this form to Fu.FormVordergrund whenever the mouse
' moves over any of the listed controls.
Partial Public Class Ansicht
    Inherits System.Windows.Forms.Form

#Region "Alle Ebenen auf alle Ansichten"
    Private Sub OptionenAusführenEinstellen()
        Dim i As Short
        Dim CmdStr As String
        Dim Lay As Object
        Dim LayerName As String = "Drafting Viewports"

        Dim GrenzenKanten As String = "BM_Hidden"
        Dim GrenzenTangentSichtbar As String = "BM_Tangent_Visible"
        Dim GrenzenTangentVerdeckt As String = "BM_Tangent_Hidden"

        ' Any result other than 2 returns before the form is disabled or anything is changed.
        Dim Auswahl As Integer = CAD.ObjektSuchen()
        If Auswahl <> 2 Then
            Exit Sub
        End If

        Me.Enabled = False
        CAD.StatusAnzeige(Sp.An(0) & "  -  " & Sp.Alle(38), False)

        Me.PB1.Visible = True
        ' Maximum 7 equals the start value 1 plus the six increments below, so the bar is full
        ' just before it is hidden.
        PB1.Maximum = 7
        PB1.Value = 1

        ' Turns off command echo so the VPLAYER strings sent below are not echoed to the command
        ' line.
        CAD.ParameterSet("CMDECHO", 0)


        '-------------------- Angefrorene Ansichtsfenster einstellen ---------------
        Lay = BCadObj.ActiveDocument.Layers
        PB1.Value += 1
        If AFenster.Checked Then
            ' Stops at the first layer with this name; if none matches, no layer state changes.
            For i = 0 To Lay.Count - 1
                If Lay.Item(i).Name = LayerName Then
                    Lay.Item(i).Freeze = False
                    Lay.Item(i).LayerOn = True
                    Lay.Item(i).Lock = False
                    Exit For
                End If
            Next i
        Else
            For i = 0 To Lay.Count - 1
                If Lay.Item(i).Name = LayerName Then
                    Lay.Item(i).Freeze = True
                    Lay.Item(i).LayerOn = False
                    Lay.Item(i).Lock = True
                    Exit For
                End If
            Next i
        End If


        '----------------------- Ebene Grenzen Kanten Hidden ---------------------------
        PB1.Value += 1
        If VerdecktKanten.Checked Then
            ' Chr(34) supplies the quotes, so the string reads (Command "_VPLAYER" "_T"
            ' "BM_Hidden" "_A" ""). That thaws the layer in all viewports, and the empty string
            ' ends the command. Only this branch wraps the call in progn.
            CmdStr = "(progn(Command" & Chr(34) & "_VPLAYER" & Chr(34) & Chr(34) & "_T" & Chr(34) & Chr(34) & GrenzenKanten & Chr(34) & Chr(34) & "_A" & Chr(34) & Chr(34) & Chr(34) & ")) "
            CAD.CommandSend(CmdStr, False, False)
        Else
            ' _F freezes the same layer in all viewports.
            CmdStr = "(Command" & Chr(34) & "_VPLAYER" & Chr(34) & Chr(34) & "_F" & Chr(34) & Chr(34) & GrenzenKanten & Chr(34) & Chr(34) & "_A" & Chr(34) & Chr(34) & Chr(34) & ") "
            CAD.CommandSend(CmdStr, False, False)
        End If


        '-------------------------- Ebene Grenzen Tangential sichtbar ---------------------
        PB1.Value += 1
        If SichtbarTangential.Checked Then
            CmdStr = "(Command" & Chr(34) & "_VPLAYER" & Chr(34) & Chr(34) & "_T" & Chr(34) & Chr(34) & GrenzenTangentSichtbar & Chr(34) & Chr(34) & "_A" & Chr(34) & Chr(34) & Chr(34) & ") "
            CAD.CommandSend(CmdStr, False, False)
        Else
            CmdStr = "(Command" & Chr(34) & "_VPLAYER" & Chr(34) & Chr(34) & "_F" & Chr(34) & Chr(34) & GrenzenTangentSichtbar & Chr(34) & Chr(34) & "_A" & Chr(34) & Chr(34) & Chr(34) & ") "
            CAD.CommandSend(CmdStr, False, False)
        End If


        '--------------------- Ebene Grenzen Tangential verdeckt  --------------------
        PB1.Value += 1
        If VerdeckTangential.Checked Then
            CmdStr = "(Command" & Chr(34) & "_VPLAYER" & Chr(34) & Chr(34) & "_T" & Chr(34) & Chr(34) & GrenzenTangentVerdeckt & Chr(34) & Chr(34) & "_A" & Chr(34) & Chr(34) & Chr(34) & ") "
            CAD.CommandSend(CmdStr, False, False)
        Else
            CmdStr = "(Command" & Chr(34) & "_VPLAYER" & Chr(34) & Chr(34) & "_F" & Chr(34) & Chr(34) & GrenzenTangentVerdeckt & Chr(34) & Chr(34) & "_A" & Chr(34) & Chr(34) & Chr(34) & ") "
            CAD.CommandSend(CmdStr, False, False)
        End If


        '------------------------- Nach dem Editieren Modell updaten  --------------------------
        PB1.Value += 1
        ' Either value is written on every run, so the variable always ends up matching the
        ' checkbox.
        If ViewAutoUpdate.Checked Then
            CAD.ParameterSet("VIEWUPDATEAUTO", 1)
        Else
            CAD.ParameterSet("VIEWUPDATEAUTO", 0)
        End If

        '------------------------- Ansichtsfenster einpassen AUTOVP -------------------------
        PB1.Value += 1
        If OptionenAUTOVP.Checked Then
            CAD.ParameterSet("AUTOVPFITTING", 1)
        Else
            CAD.ParameterSet("AUTOVPFITTING", 0)
        End If


        ' CAD.Regen runs once, after all layer and variable changes, and then the status text is
        ' cleared.
        Call CAD.Regen()
        Call CAD.StatusAnzeige("", False)
        Fu.Anhalten(0.5)
        Me.PB1.Visible = False
        ' The form is re-enabled only here, so a second run cannot start while commands are still
        ' being sent.
        Me.Enabled = True
    End Sub
    Private Sub FormVordergrund(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
        AnsichtWahl.MouseMove, DetailWahl.MouseMove, SchnittWahl.MouseMove, Tab.MouseMove, TabDetail.MouseMove, TabSchnitt.MouseMove, TabAnsicht.MouseMove, SC1.MouseMove, mnuTS.MouseMove, mnuTsAus.MouseMove

        Fu.FormVordergrund(Me)
    End Sub
#End Region

End Class
