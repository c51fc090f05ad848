<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class ProjektVerwaltungUmbenennen
   Inherits System.Windows.Forms.Form

   'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
   <System.Diagnostics.DebuggerNonUserCode()> _
   Protected Overrides Sub Dispose(ByVal disposing As Boolean)
      Try
         If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
         End If
      Finally
         MyBase.Dispose(disposing)
      End Try
   End Sub

   'Wird vom Windows Form-Designer benötigt.
   Private components As System.ComponentModel.IContainer

   'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
   'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
   'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
   <System.Diagnostics.DebuggerStepThrough()> _
   Private Sub InitializeComponent()
      Me.OK_Button = New System.Windows.Forms.Button()
      Me.Cancel_Button = New System.Windows.Forms.Button()
      Me.Eingabe = New System.Windows.Forms.TextBox()
      Me.Hinweis = New System.Windows.Forms.Label()
      Me.Frage = New System.Windows.Forms.Label()
      Me.SuspendLayout()
      '
      'OK_Button
      '
      Me.OK_Button.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
      Me.OK_Button.Cursor = System.Windows.Forms.Cursors.Hand
      Me.OK_Button.FlatStyle = System.Windows.Forms.FlatStyle.Flat
      Me.OK_Button.Location = New System.Drawing.Point(62, 129)
      Me.OK_Button.Name = "OK_Button"
      Me.OK_Button.Size = New System.Drawing.Size(67, 23)
      Me.OK_Button.TabIndex = 0
      Me.OK_Button.Text = "OK"
      Me.OK_Button.UseVisualStyleBackColor = False
      '
      'Cancel_Button
      '
      Me.Cancel_Button.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
      Me.Cancel_Button.Cursor = System.Windows.Forms.Cursors.Hand
      Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
      Me.Cancel_Button.FlatStyle = System.Windows.Forms.FlatStyle.Flat
      Me.Cancel_Button.Location = New System.Drawing.Point(151, 129)
      Me.Cancel_Button.Name = "Cancel_Button"
      Me.Cancel_Button.Size = New System.Drawing.Size(67, 23)
      Me.Cancel_Button.TabIndex = 1
      Me.Cancel_Button.Text = "Abbrechen"
      Me.Cancel_Button.UseVisualStyleBackColor = False
      '
      'Eingabe
      '
      Me.Eingabe.BorderStyle = System.Windows.Forms.BorderStyle.None
      Me.Eingabe.Dock = System.Windows.Forms.DockStyle.Top
      Me.Eingabe.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.Eingabe.Location = New System.Drawing.Point(0, 32)
      Me.Eingabe.Name = "Eingabe"
      Me.Eingabe.Size = New System.Drawing.Size(280, 19)
      Me.Eingabe.TabIndex = 3
      Me.Eingabe.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
      '
      'Hinweis
      '
      Me.Hinweis.Dock = System.Windows.Forms.DockStyle.Top
      Me.Hinweis.Location = New System.Drawing.Point(0, 0)
      Me.Hinweis.Name = "Hinweis"
      Me.Hinweis.Size = New System.Drawing.Size(280, 32)
      Me.Hinweis.TabIndex = 5
      Me.Hinweis.Text = "Hinweis"
      Me.Hinweis.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
      '
      'Frage
      '
      Me.Frage.Location = New System.Drawing.Point(3, 76)
      Me.Frage.Name = "Frage"
      Me.Frage.Size = New System.Drawing.Size(277, 36)
      Me.Frage.TabIndex = 6
      Me.Frage.Text = "Frage"
      Me.Frage.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
      '
      'ProjektVerwaltungUmbenennen
      '
      Me.AcceptButton = Me.OK_Button
      Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
      Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
      Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
      Me.CancelButton = Me.Cancel_Button
      Me.ClientSize = New System.Drawing.Size(280, 168)
      Me.ControlBox = False
      Me.Controls.Add(Me.Eingabe)
      Me.Controls.Add(Me.Frage)
      Me.Controls.Add(Me.Hinweis)
      Me.Controls.Add(Me.Cancel_Button)
      Me.Controls.Add(Me.OK_Button)
      Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
      Me.MaximizeBox = False
      Me.MinimizeBox = False
      Me.Name = "ProjektVerwaltungUmbenennen"
      Me.ShowInTaskbar = False
      Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
      Me.Text = "ProjektVerwaltungUmbenennen"
      Me.TopMost = True
      Me.ResumeLayout(False)
      Me.PerformLayout()

   End Sub
   Friend WithEvents OK_Button As System.Windows.Forms.Button
   Friend WithEvents Cancel_Button As System.Windows.Forms.Button
   Friend WithEvents Eingabe As System.Windows.Forms.TextBox
   Friend WithEvents Hinweis As System.Windows.Forms.Label
   Friend WithEvents Frage As System.Windows.Forms.Label

End Class
