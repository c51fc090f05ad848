' Handles the options strip and menu of the project administration form. On start it checks for
' the project database and loads the list, or opens the synchronization dialog. It also shows or
' hides the picture and directory panels, drives a CAD fade value through a slider, opens the
' project folder in Explorer and runs the menu commands. The two option checkboxes write their
' state through Reg under Key only while aktuall is True, and then OP_EinAus derives the collapsed
' split-container panels from both checkboxes. The CAD slider acts only when CAD.ObjektSuchen()
' returns 2.
Imports System.IO



Partial Public Class ProjektVerwaltung
   Inherits System.Windows.Forms.Form

   ''' <summary>
   ''' When the database file is in the selected project directory, the list, position, preview and
   ''' row marking are loaded in that order; otherwise the synchronization dialog is shown.
   ''' Separately, an empty project tree leads to the offer to download examples.
   ''' </summary>
   Private Sub DB_DateiVorhandenMitAbfrage()

      Dim VerzeichnisPfad = L0_GewähltesProjektVerzeichnis()
      If File.Exists(VerzeichnisPfad & Definitionen.DatenBankNamen) = True Then
         DB_DateiInListeAnzeigen()
         DB_PosSetzen()
         BildVorschauAnzeigen()
         L1_MarkierenInListeSetzen()
      Else
         ProjektverwaltungSynDwgData.ShowDialog()

      End If

      If L0.Nodes.Count = 0 Then
         If MsgBox("Es sind keine Projekte vorhanden, möchten Sie Projektbeispiele downloaden", MsgBoxStyle.Question + vbYesNo + MsgBoxStyle.MsgBoxSetForeground, Me.Text) = MsgBoxResult.Yes Then
            ' The registry value is stored before the library dialog is shown, so it is already in
            ' place when that dialog opens.
            Reg.Schreiben("OB", "Programm", "PM")

            OnlineBibliothek.ShowDialog()
         End If
      End If

   End Sub

   Private Sub OP_BildEin_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OP_BildEin.CheckedChanged

      ' Only while aktuall is True is the setting stored and the panel layout recomputed.
      If aktuall = True Then
         Reg.Schreiben(Key, "OpBild", OP_BildEin.Checked)
         OP_EinAus()

      End If
   End Sub
   Private Sub OP_VerzeichnissEin_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OP_VerzeichnissEin.CheckedChanged

      If aktuall = True Then
         Reg.Schreiben(Key, "OpVerz", OP_VerzeichnissEin.Checked)
         OP_EinAus()
      End If
   End Sub

   Private Sub XDWGFADECTL_MouseHover(sender As Object, e As EventArgs) Handles XDWGFADECTL.MouseHover
      Dim Wert As Short
      ' Hovering copies the current CAD value into the slider, so dragging starts from what CAD
      ' holds; nothing happens unless ObjektSuchen returns 2.
      If CAD.ObjektSuchen() = 2 Then
         Wert = CAD.ParameterGet("XDWGFADECTL")
         XDWGFADECTL.Value = Wert
      End If
   End Sub

   Private Sub XDWGFADECTL_Scroll(sender As Object, e As EventArgs) Handles XDWGFADECTL.Scroll
      Dim Wert As Short
      If CAD.ObjektSuchen() = 2 Then
         Wert = XDWGFADECTL.Value
         CAD.ParameterSet("XDWGFADECTL", Wert)
         ' Regen follows the write so the drawing shows the new fade value.
         CAD.Regen()
      End If
   End Sub

   Private Sub OP_ZeichnungPfadÖffnen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OP_ZeichnungPfadÖffnen.Click

      Try
         Dim uebergeordneterPfad As String
         ' The Windows directory is taken as the parent of the system directory, e.g.
         ' C:\Windows\System32 gives C:\Windows, and explorer.exe there is started with /e, and
         ' the project path.
         uebergeordneterPfad = New DirectoryInfo(System.Environment.SystemDirectory).Parent.FullName

         Dim WV_Pfad = L0_GewähltesProjektVerzeichnis()

         Shell(uebergeordneterPfad & "\explorer.exe /e," & WV_Pfad, AppWinStyle.NormalFocus)

      Catch ex As Exception
         MsgBox(ND(41), MsgBoxStyle.SystemModal + MsgBoxStyle.Information + MsgBoxStyle.MsgBoxSetForeground, ZPv(0))
      End Try

   End Sub
   Private Sub OP_ZeichnungPfadÖffnen_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OP_ZeichnungPfadÖffnen.MouseHover

      TT.SetToolTip(OP_ZeichnungPfadÖffnen, ZPv(45) & vbCrLf & L0_GewähltesProjektVerzeichnis())


   End Sub
   Private Sub OP_Aktuallisieren_Click(sender As Object, e As EventArgs) Handles OP_Aktuallisieren.Click
      ProjektverwaltungSynDwgData.ShowDialog()
   End Sub

   ''' <summary>
   ''' With both checkboxes off, the whole first panel of SC2 collapses; otherwise each checkbox
   ''' controls one panel of SC3, e.g. picture on and directory off shows SC2 Panel1 and SC3 Panel1
   ''' and collapses SC3 Panel2.
   ''' </summary>
   Private Sub OP_EinAus()
      If OP_BildEin.Checked = False And OP_VerzeichnissEin.Checked = False Then
         SC2.Panel1Collapsed = True

      Else
         SC2.Panel1Collapsed = False

         If OP_BildEin.Checked = True Then
            SC3.Panel1Collapsed = False
         Else
            SC3.Panel1Collapsed = True
         End If

         If OP_VerzeichnissEin.Checked = True Then
            SC3.Panel2Collapsed = False
         Else
            SC3.Panel2Collapsed = True
         End If

      End If

   End Sub

   Private Sub mnuTsErw_Click(sender As Object, e As EventArgs) Handles mnuTsErw.Click
      If aktuall = True Then
         Reg.Schreiben(Key, "TsErw", mnuTsErw.Checked)
         Fu.FensterAnpassen(Me, Key, 4, StartCode)
      End If
   End Sub

   Private Sub mnuTsFix_Click(sender As Object, e As EventArgs) Handles mnuTsFix.Click
      Reg.Schreiben(Key, "TsFix", mnuTsFix.Checked)
      Fu.FensterAnpassen(Me, Key, 4, StartCode)
   End Sub

   Private Sub mnuTsMin_Click(sender As Object, e As EventArgs) Handles mnuTsMin.Click
      ' aktuall is cleared while the window minimizes, so any handler guarded by it that runs
      ' during the state change skips its work.
      aktuall = False
      Me.WindowState = FormWindowState.Minimized
      aktuall = True

   End Sub

   Private Sub mnuTsHilf_Click(sender As Object, e As EventArgs) Handles mnuTsHilf.Click
      Dim Datei As String = "projektverwaltung.html"
      Fu.HilfeDateiStart(Datei)

   End Sub

   Private Sub mnuTsAus_Click(sender As Object, e As EventArgs) Handles mnuTsAus.Click
      Me.Close()

   End Sub

   ''' <summary>
   ''' Mouse movement over any of these controls brings the form to the front through
   ''' Fu.FormVordergrund.
   ''' </summary>
   Private Sub FormVordergrund(sender As Object, e As EventArgs) Handles _
      SC1.MouseMove, L2.MouseMove, mnuTS.MouseMove, mnuTsAus.MouseMove, VorSchauBild.MouseMove, L0.MouseMove, L1_Ts.MouseMove, L2_Ts.MouseMove, L1.MouseMove, Panel2.MouseMove
      Fu.FormVordergrund(Me)

   End Sub


End Class
