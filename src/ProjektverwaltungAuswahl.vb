''' <summary>
''' A settings dialog for creating a preview that keeps its choices in the registry section named by
''' Key. Load stores default values and copies the saved values into the model-only checkbox, the
''' three display-mode radio buttons and the zoom checkbox. Shown fills the layout list from the
''' active document and preselects the layout named by CTAB. Only after that does it set aktuall, so
''' from then on each control change is written back or applied at once. OK closes with
''' DialogResult.Yes and Cancel closes with DialogResult.Cancel.
''' </summary>
Public Class ProjektverwaltungAuswahl

    ' Variable die steuert ob der Zustand der Kontrollkästchen in der Registrierung gespeichert werden soll.
    ' Wird nur gespeichert wenn = True
    Private aktuall As Boolean

    ''' <summary>
    ''' Registry section for all three settings this dialog reads and writes.
    ''' </summary>
    Public Const Key As String = "ProVer1"

    Private Sub ProjektverwaltungAuswahl_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Me.Text = "Voransichtseinstellung"
        OK_Button.Text = "Voransicht erstellen"
        Cancel_Button.Text = "Abbrechen"

        ' Vorbesetzung der "Einstellungen" wenn diese nicht in der Registrierung vorhanden sind
        Reg.Vorgabe(Key, "NurModel", False)
        Reg.Vorgabe(Key, "WieAngezeigt", 0)
        Reg.Vorgabe(Key, "ZoomGrenzen", True)

        ' Bezeichungen der Optionen und Knöpfe
        NurModel.Text = "Immer Model-Bereich verwenden"
        WieAngezeigt0.Text = "2D Drahtmodell"
        WieAngezeigt1.Text = "verdeckt (nur 3D)"
        WieAngezeigt2.Text = "schattiert (nur 3D)"
        ZoomGrenzen.Text = "Zoom Grenzen"

        ' Vorbesetzung der "Einstellungen" aus der Registrierung
        NurModel.Checked = CBool(Reg.Lesen(Key, "NurModel"))
        ' A stored value outside 0 to 2 leaves no radio button checked; setting Checked here runs
        ' the CheckedChanged handlers, but aktuall is still False, so nothing is written back.
        Select Case CInt(Reg.Lesen(Key, "WieAngezeigt"))
            Case 0
                WieAngezeigt0.Checked = True
            Case 1
                WieAngezeigt1.Checked = True
            Case 2
                WieAngezeigt2.Checked = True
        End Select
        ZoomGrenzen.Checked = CBool(Reg.Lesen(Key, "ZoomGrenzen"))

        ' Needed here because NurModel_CheckedChanged skips AnzeigeAK while aktuall is False.
        AnzeigeAK()
    End Sub

    Private Sub ProjektverwaltungAuswahl_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        Dim i As Short
        Dim actlayout As String
        Dim Layouts As BricscadDb.AcadLayouts
        Layouts = BCadObj.ActiveDocument.Layouts

        actlayout = CStr(CAD.ParameterGet("CTAB"))

        ListeLayout.Items.Clear()

        ' Layouts are indexed from 0 to Count-1, and the loop counter is a Short; the preselection
        ' below runs while aktuall is False, so it does not set CTAB again.
        For i = 0 To CShort(Layouts.Count - 1)
            ListeLayout.Items.Add(Layouts.Item(i).Name)
            If actlayout = Layouts.Item(i).Name Then
                ListeLayout.SelectedIndex = i
            End If
        Next

        ' Set last, so that setting up the controls above neither writes settings nor switches
        ' layouts.
        aktuall = True
    End Sub

    Private Sub ListeLayout_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListeLayout.SelectedIndexChanged
        ' Layout wählen
        If aktuall Then
            ' The chosen layout becomes current through CTAB only when CAD.ObjektSuchen() returns
            ' 2; otherwise only the list selection changes.
            If CAD.ObjektSuchen() = 2 Then
                CAD.ParameterSet("CTAB", ListeLayout.SelectedItem.ToString)
            End If
        End If
    End Sub

    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Yes
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(sender As Object, e As EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub NurModel_CheckedChanged(sender As Object, e As EventArgs) Handles NurModel.CheckedChanged
        If aktuall Then
            Reg.Schreiben(Key, "NurModel", NurModel.Checked)
            AnzeigeAK()
        End If
    End Sub

    Private Sub WieAngezeigt0_CheckedChanged(sender As Object, e As EventArgs) Handles WieAngezeigt0.CheckedChanged
        ' Each radio handler writes only for the button that becomes checked, so switching from
        ' option 0 to option 2 raises two events but stores only 2.
        If aktuall And WieAngezeigt0.Checked Then
            Reg.Schreiben(Key, "WieAngezeigt", 0)
        End If
    End Sub

    Private Sub WieAngezeigt1_CheckedChanged(sender As Object, e As EventArgs) Handles WieAngezeigt1.CheckedChanged
        If aktuall And WieAngezeigt1.Checked Then
            Reg.Schreiben(Key, "WieAngezeigt", 1)
        End If
    End Sub

    Private Sub WieAngezeigt2_CheckedChanged(sender As Object, e As EventArgs) Handles WieAngezeigt2.CheckedChanged
        If aktuall And WieAngezeigt2.Checked Then
            Reg.Schreiben(Key, "WieAngezeigt", 2)
        End If
    End Sub

    Private Sub ZoomGrenzen_CheckedChanged(sender As Object, e As EventArgs) Handles ZoomGrenzen.CheckedChanged
        If aktuall Then
            Reg.Schreiben(Key, "ZoomGrenzen", ZoomGrenzen.Checked)
        End If
    End Sub

    Private Sub AnzeigeAK()
        ' The layout list is disabled while the model-only option is checked.
        If NurModel.Checked Then
            ListeLayout.Enabled = False
        Else
            ListeLayout.Enabled = True
        End If
    End Sub

End Class
