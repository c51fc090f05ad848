' Dialog that renames either the selected project folder or the selected drawing, chosen by the
' mode stored under Key and "UM1": "V1" and "V2" work on the selected tree node, "D" works on the
' selected list row. Load sets the captions and fills the input with the current name. OK renames
' on disk, updates the tree or list of ProjektVerwaltung and closes with DialogResult.OK. Typed
' text is passed through Fu.SonderZeichenEntfernenErsetzen once aktuall is set at the end of Load.
Imports System.IO


Public Class ProjektVerwaltungUmbenennen

   Public Const Key As String = ("ProVer1")
   Dim aktuall As Boolean
   Dim EingabeAlt As String

   Private Sub ProjektVerwaltungUmbenennen_Load(sender As Object, e As EventArgs) Handles MyBase.Load

      ' An unrecognised mode sets no captions and no input text.
      Select Case Reg.Lesen(Key, "UM1").ToString
         Case "V1"
            Me.Text = ZPv(33)
            Hinweis.Text = ZPv(34)
            Frage.Text = ZPv(53)
            Eingabe.Text = ProjektVerwaltung.L0.SelectedNode.Text

         Case "V2"
            Me.Text = ZPv(35)
            Hinweis.Text = ZPv(36)
            Frage.Text = ZPv(54)
            Eingabe.Text = ProjektVerwaltung.L0.SelectedNode.Text

         Case "D"
            Me.Text = ZPv(48)
            Hinweis.Text = ZPv(49)
            Frage.Text = ZPv(50)
            Eingabe.Text = ProjektVerwaltung.L1.SelectedRows(0).Cells("L1_Dateinamen").Value

      End Select

      EingabeAlt = Eingabe.Text

      OK_Button.Text = Alle(36)
      Cancel_Button.Text = Alle(37)

      ' Set last, so the Eingabe.Text assignments above are not sanitized by the TextChanged
      ' handler.
      aktuall = True

   End Sub

   Private Sub ProjektVerwaltungUmbenennen_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown

      Eingabe.SelectAll()
      Eingabe.Focus()

      Fu.Anhalten(0.1)

   End Sub

   Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click

      Dim VerzeichnisPfad As String = ProjektVerwaltung.L0_GewähltesProjektVerzeichnis
      Dim node As TreeNode
      Select Case Reg.Lesen(Key, "UM1").ToString

         Case "V1", "V2"
            Try
               ' RenameDirectory takes only the new folder name, not a path. The node's Name then
               ' becomes its full path plus a trailing backslash, is stored as PVak, and
               ' L0_VerZeichnisAK is called last.
               My.Computer.FileSystem.RenameDirectory(VerzeichnisPfad, Eingabe.Text)
               node = ProjektVerwaltung.L0.SelectedNode
               node.Text = Eingabe.Text
               node.Name = node.FullPath & "\"
               Reg.Schreiben(Key, "PVak", node.Name)
               ProjektVerwaltung.L0_VerZeichnisAK()
            Catch ex As Exception
               MsgBox(ZPv(55) & vbCrLf & vbCrLf & ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.Information + MsgBoxStyle.MsgBoxSetForeground, ZPv(0))
            End Try

         Case "D"
            Try
               Dim NewName As String

               NewName = Eingabe.Text
               ' The selected file name is appended without an extension, and .dwg or .wmf is
               ' added per file; RenameFile likewise receives only the new name.
               VerzeichnisPfad = VerzeichnisPfad & ProjektVerwaltung.L1.SelectedRows(0).Cells("L1_DateiNamen").Value.ToString

               ' The drawing and its .wmf preview are renamed as a pair, and a missing file is
               ' skipped. If the .wmf rename fails, the .dwg is renamed back.
               Dim DwgUmbenannt As Boolean = False
               If File.Exists(VerzeichnisPfad & ".dwg") = True Then
                  My.Computer.FileSystem.RenameFile(VerzeichnisPfad & ".dwg", NewName & ".dwg")
                  DwgUmbenannt = True
               End If
               If File.Exists(VerzeichnisPfad & ".wmf") = True Then
                  Try
                     My.Computer.FileSystem.RenameFile(VerzeichnisPfad & ".wmf", NewName & ".wmf")
                  Catch
                     ' The rollback path is rebuilt from the folder of VerzeichnisPfad. Rethrowing
                     ' skips the row and database update below and reaches the outer error
                     ' message.
                     If DwgUmbenannt Then My.Computer.FileSystem.RenameFile(Path.Combine(Path.GetDirectoryName(VerzeichnisPfad), NewName & ".dwg"), Path.GetFileName(VerzeichnisPfad) & ".dwg")
                     Throw
                  End Try
               End If

               ProjektVerwaltung.L1.SelectedRows(0).Cells("L1_DateiNamen").Value = NewName
               ' Called after the cell holds the new name, so it sees the renamed entry.
               ProjektVerwaltung.DB_DateiVonAnzeigeErstellen()
            Catch ex As Exception
               MsgBox(ZPv(56) & vbCrLf & vbCrLf & ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.Information + MsgBoxStyle.MsgBoxSetForeground, ZPv(0))
            End Try

      End Select

      Me.DialogResult = System.Windows.Forms.DialogResult.OK
      Me.Close()

   End Sub
   Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click

      Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
      Reg.Schreiben(Key, "UM3", "")
      Me.Close()

   End Sub
   Private Sub Eingabe_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Eingabe.TextChanged

      ' A rewrite happens only when sanitizing changes the length. The caret then moves back one
      ' place, e.g. an invalid character typed with the caret at 6 leaves it at 5, and Math.Max
      ' keeps it from going below 0.
      Dim CursorPos As Int16 = Eingabe.SelectionStart
      Dim Text As String = Eingabe.Text

      If aktuall = True Then

         Text = Fu.SonderZeichenEntfernenErsetzen(Text)

         If Not Eingabe.Text.Length = Text.Length Then
            Eingabe.Text = Text
            Eingabe.SelectionStart = Math.Max(0, CursorPos - 1)
            Eingabe.SelectionLength = 0
         End If
      End If

   End Sub
End Class
