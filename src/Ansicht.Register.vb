' Part of the Ansicht form that keeps view settings in step with values stored through Reg under
' Key. Most handlers write a changed control value with Reg.Schreiben only while aktuall is True,
' so changes made while it is False are not written back. AnsichtWahlSetzen and AnsichtsAnzeigeAK
' read stored values back to set check states and button images.
Partial Public Class Ansicht
    Inherits System.Windows.Forms.Form

    ' Registry-Inhalte  ----------

#Region "Register Allgemein"

    Private Sub Tab_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Tab.SelectedIndexChanged
        If aktuall Then Reg.Schreiben(Key, "Tab", Tab.SelectedIndex)
        ' Only tabs 0 to 2 get a tooltip from Sp.An; any other index leaves the previous tooltip
        ' in place.
        Select Case Tab.SelectedIndex
            Case 0 : mnuTsOK.ToolTipText = Sp.An(58)
            Case 1 : mnuTsOK.ToolTipText = Sp.An(59)
            Case 2 : mnuTsOK.ToolTipText = Sp.An(60)
        End Select
    End Sub

#End Region


#Region "Register Ansichtspunkte"
    Private Sub AnsichtWahlSetzen()
        ' The stored value is split on "|" and element 0 is never used, so the string needs at
        ' least 13 parts or indexing fails; each part is converted implicitly to Boolean, e.g.
        ' "True" checks the box.
        Dim Berechtigung As Array = Reg.Lesen(Key, "AnsichtWahl").ToString.Split("|")
        AnsichtWahl1.Checked = Berechtigung(1)
        AnsichtWahl2.Checked = Berechtigung(2)
        AnsichtWahl3.Checked = Berechtigung(3)
        AnsichtWahl4.Checked = Berechtigung(4)
        AnsichtWahl5.Checked = Berechtigung(5)
        AnsichtWahl6.Checked = Berechtigung(6)
        AnsichtWahl7.Checked = Berechtigung(7)
        AnsichtWahl8.Checked = Berechtigung(8)
        AnsichtWahl9.Checked = Berechtigung(9)
        AnsichtWahl10.Checked = Berechtigung(10)
        AnsichtWahl11.Checked = Berechtigung(11)
        AnsichtWahl12.Checked = Berechtigung(12)
    End Sub
#End Region

#Region "Register Layour Anpassen"

    Private Sub AnsichtMasstab_SelectedIndexChanged(sender As Object, e As EventArgs) Handles AnsichtMasstab.SelectedIndexChanged
        If aktuall Then Reg.Schreiben(Key, "AnsichtMaPos", AnsichtMasstab.SelectedIndex)
    End Sub

    Private Sub AnsichtAnordungE_CheckedChanged(sender As Object, e As EventArgs) Handles AnsichtAnordungE.CheckedChanged
        ' Both handlers act only for the control that became checked, so one switch writes
        ' "AnsichtA" once and then redraws the images from the new value.
        If aktuall And AnsichtAnordungE.Checked Then
            Reg.Schreiben(Key, "AnsichtA", "E") : AnsichtsAnzeigeAK()
        End If
    End Sub
    Private Sub AnsichtAnordungEA_CheckedChanged(sender As Object, e As EventArgs) Handles AnsichtAnordungA.CheckedChanged
        If aktuall And AnsichtAnordungA.Checked Then
            Reg.Schreiben(Key, "AnsichtA", "A") : AnsichtsAnzeigeAK()
        End If
    End Sub
    Private Sub AnsichtIsom3D_CheckedChanged(sender As Object, e As EventArgs) Handles AnsichtIsom3D.CheckedChanged
        If aktuall Then Reg.Schreiben(Key, "IS", AnsichtIsom3D.Checked)
    End Sub

    Private Sub AnsichtZusätzlich_Click(sender As Object, e As EventArgs) Handles AnsichtZusätzlich.Click
        If CadLaoutAktive() Then
            ' The call with False and the call with True bracket the Lisp run.
            Fu.FensterEinAus(Me, False)
            ' Doubled quotes in the VB literal become single quotes in the Lisp text.
            Dim LispCode As String = "(defun C:PM_VIEWPROJ()(Command""_VIEWPROJ"" """""""") (princ))"
            CAD.LispCodeStart(LispCode, "PM_VIEWPROJ", 2, True)
            CAD.StatusAnzeige("", False)
            Fu.FensterEinAus(Me, True)
        End If
    End Sub
    Private Sub AnsichtsAnzeigeAK()
        Dim Berechtigung As Array = Reg.Lesen(Key, "AnsichtWahl").ToString.Split("|")
        ' "E" and "A" put mirrored images on the same four buttons (2 with 10, 5 with 7); any
        ' other stored value leaves the images unchanged.
        Select Case CStr(Reg.Lesen(Key, "AnsichtA"))
            Case "E"
                AnsichtWahl2.Image = My.Resources.AnsichtWahl_OM
                AnsichtWahl5.Image = My.Resources.AnsichtWahl_ML
                AnsichtWahl7.Image = My.Resources.AnsichtWahl_MR
                AnsichtWahl10.Image = My.Resources.AnsichtWahl_UM
            Case "A"
                AnsichtWahl2.Image = My.Resources.AnsichtWahl_UM
                AnsichtWahl5.Image = My.Resources.AnsichtWahl_MR
                AnsichtWahl7.Image = My.Resources.AnsichtWahl_ML
                AnsichtWahl10.Image = My.Resources.AnsichtWahl_OM
        End Select
    End Sub

#End Region

End Class
