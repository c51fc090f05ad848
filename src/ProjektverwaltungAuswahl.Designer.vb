<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ProjektverwaltungAuswahl
    Inherits System.Windows.Forms.Form

    'Form überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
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
        Me.ListeLayout = New System.Windows.Forms.ListBox()
        Me.NurModel = New System.Windows.Forms.CheckBox()
        Me.ZoomGrenzen = New System.Windows.Forms.CheckBox()
        Me.WieAngezeigt0 = New System.Windows.Forms.RadioButton()
        Me.WieAngezeigt1 = New System.Windows.Forms.RadioButton()
        Me.WieAngezeigt2 = New System.Windows.Forms.RadioButton()
        Me.SuspendLayout()
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OK_Button.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.OK_Button.Cursor = System.Windows.Forms.Cursors.Hand
        Me.OK_Button.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.OK_Button.Location = New System.Drawing.Point(12, 244)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(133, 23)
        Me.OK_Button.TabIndex = 48
        Me.OK_Button.Text = "OK"
        Me.OK_Button.UseVisualStyleBackColor = False
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Cancel_Button.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Cancel_Button.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Cancel_Button.Location = New System.Drawing.Point(170, 244)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(71, 23)
        Me.Cancel_Button.TabIndex = 49
        Me.Cancel_Button.Text = "Abbrechen"
        Me.Cancel_Button.UseVisualStyleBackColor = False
        '
        'ListeLayout
        '
        Me.ListeLayout.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ListeLayout.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ListeLayout.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ListeLayout.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListeLayout.FormattingEnabled = True
        Me.ListeLayout.ItemHeight = 16
        Me.ListeLayout.Location = New System.Drawing.Point(71, 32)
        Me.ListeLayout.Name = "ListeLayout"
        Me.ListeLayout.ScrollAlwaysVisible = True
        Me.ListeLayout.Size = New System.Drawing.Size(170, 80)
        Me.ListeLayout.TabIndex = 52
        '
        'NurModel
        '
        Me.NurModel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NurModel.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.NurModel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.NurModel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.NurModel.ForeColor = System.Drawing.SystemColors.WindowText
        Me.NurModel.Location = New System.Drawing.Point(12, 12)
        Me.NurModel.Name = "NurModel"
        Me.NurModel.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.NurModel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.NurModel.Size = New System.Drawing.Size(229, 20)
        Me.NurModel.TabIndex = 53
        Me.NurModel.TabStop = False
        Me.NurModel.Text = "NurModel"
        Me.NurModel.UseVisualStyleBackColor = False
        '
        'ZoomGrenzen
        '
        Me.ZoomGrenzen.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ZoomGrenzen.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.ZoomGrenzen.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ZoomGrenzen.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ZoomGrenzen.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ZoomGrenzen.Location = New System.Drawing.Point(12, 201)
        Me.ZoomGrenzen.Name = "ZoomGrenzen"
        Me.ZoomGrenzen.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.ZoomGrenzen.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ZoomGrenzen.Size = New System.Drawing.Size(229, 20)
        Me.ZoomGrenzen.TabIndex = 55
        Me.ZoomGrenzen.TabStop = False
        Me.ZoomGrenzen.Text = "ZoomGrenzen"
        Me.ZoomGrenzen.UseVisualStyleBackColor = False
        '
        'WieAngezeigt0
        '
        Me.WieAngezeigt0.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.WieAngezeigt0.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.WieAngezeigt0.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.WieAngezeigt0.Cursor = System.Windows.Forms.Cursors.Hand
        Me.WieAngezeigt0.FlatAppearance.BorderSize = 0
        Me.WieAngezeigt0.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.WieAngezeigt0.Location = New System.Drawing.Point(12, 127)
        Me.WieAngezeigt0.Margin = New System.Windows.Forms.Padding(0)
        Me.WieAngezeigt0.Name = "WieAngezeigt0"
        Me.WieAngezeigt0.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.WieAngezeigt0.Size = New System.Drawing.Size(229, 18)
        Me.WieAngezeigt0.TabIndex = 96
        Me.WieAngezeigt0.Text = "WieAngezeigt0"
        Me.WieAngezeigt0.UseVisualStyleBackColor = False
        '
        'WieAngezeigt1
        '
        Me.WieAngezeigt1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.WieAngezeigt1.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.WieAngezeigt1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.WieAngezeigt1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.WieAngezeigt1.FlatAppearance.BorderSize = 0
        Me.WieAngezeigt1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.WieAngezeigt1.Location = New System.Drawing.Point(12, 149)
        Me.WieAngezeigt1.Margin = New System.Windows.Forms.Padding(0)
        Me.WieAngezeigt1.Name = "WieAngezeigt1"
        Me.WieAngezeigt1.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.WieAngezeigt1.Size = New System.Drawing.Size(229, 18)
        Me.WieAngezeigt1.TabIndex = 97
        Me.WieAngezeigt1.Text = "WieAngezeigt1"
        Me.WieAngezeigt1.UseVisualStyleBackColor = False
        '
        'WieAngezeigt2
        '
        Me.WieAngezeigt2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.WieAngezeigt2.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.WieAngezeigt2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.WieAngezeigt2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.WieAngezeigt2.FlatAppearance.BorderSize = 0
        Me.WieAngezeigt2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.WieAngezeigt2.Location = New System.Drawing.Point(12, 171)
        Me.WieAngezeigt2.Margin = New System.Windows.Forms.Padding(0)
        Me.WieAngezeigt2.Name = "WieAngezeigt2"
        Me.WieAngezeigt2.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.WieAngezeigt2.Size = New System.Drawing.Size(229, 18)
        Me.WieAngezeigt2.TabIndex = 98
        Me.WieAngezeigt2.Text = "WieAngezeigt2"
        Me.WieAngezeigt2.UseVisualStyleBackColor = False
        '
        'ProjektverwaltungAuswahl
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(253, 277)
        Me.ControlBox = False
        Me.Controls.Add(Me.WieAngezeigt2)
        Me.Controls.Add(Me.WieAngezeigt1)
        Me.Controls.Add(Me.WieAngezeigt0)
        Me.Controls.Add(Me.ZoomGrenzen)
        Me.Controls.Add(Me.NurModel)
        Me.Controls.Add(Me.ListeLayout)
        Me.Controls.Add(Me.OK_Button)
        Me.Controls.Add(Me.Cancel_Button)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ProjektverwaltungAuswahl"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "ProjektverwaltungAuswahl"
        Me.TopMost = True
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents ListeLayout As System.Windows.Forms.ListBox
    Public WithEvents NurModel As System.Windows.Forms.CheckBox
    Public WithEvents ZoomGrenzen As System.Windows.Forms.CheckBox
    Public WithEvents WieAngezeigt0 As System.Windows.Forms.RadioButton
    Public WithEvents WieAngezeigt1 As System.Windows.Forms.RadioButton
    Public WithEvents WieAngezeigt2 As System.Windows.Forms.RadioButton
End Class
