<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BemEig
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
        Me.Ja = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Nein = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Frage = New System.Windows.Forms.Label()
        Me.BemEigFenster = New System.Windows.Forms.CheckBox()
        Me.Panel1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Ja
        '
        Me.Ja.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Ja.Location = New System.Drawing.Point(285, 7)
        Me.Ja.Name = "Ja"
        Me.Ja.Size = New System.Drawing.Size(67, 23)
        Me.Ja.TabIndex = 0
        Me.Ja.Text = "Ja"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.Panel1.Controls.Add(Me.Nein)
        Me.Panel1.Controls.Add(Me.Ja)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 75)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(436, 36)
        Me.Panel1.TabIndex = 157
        '
        'Nein
        '
        Me.Nein.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Nein.Location = New System.Drawing.Point(358, 7)
        Me.Nein.Name = "Nein"
        Me.Nein.Size = New System.Drawing.Size(67, 23)
        Me.Nein.TabIndex = 1
        Me.Nein.Text = "Nein"
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImage = Global.PellaTra.My.Resources.Resources.MSG_Info
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PictureBox1.Location = New System.Drawing.Point(12, 6)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(35, 35)
        Me.PictureBox1.TabIndex = 156
        Me.PictureBox1.TabStop = False
        '
        'Frage
        '
        Me.Frage.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frage.Location = New System.Drawing.Point(51, 9)
        Me.Frage.Name = "Frage"
        Me.Frage.Padding = New System.Windows.Forms.Padding(5)
        Me.Frage.Size = New System.Drawing.Size(374, 55)
        Me.Frage.TabIndex = 155
        Me.Frage.Text = "Frage"
        Me.Frage.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'BemEigFenster
        '
        Me.BemEigFenster.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.BemEigFenster.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.BemEigFenster.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BemEigFenster.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BemEigFenster.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BemEigFenster.ForeColor = System.Drawing.Color.Black
        Me.BemEigFenster.Location = New System.Drawing.Point(0, 111)
        Me.BemEigFenster.Margin = New System.Windows.Forms.Padding(0)
        Me.BemEigFenster.Name = "BemEigFenster"
        Me.BemEigFenster.Padding = New System.Windows.Forms.Padding(5, 2, 0, 0)
        Me.BemEigFenster.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BemEigFenster.Size = New System.Drawing.Size(436, 20)
        Me.BemEigFenster.TabIndex = 154
        Me.BemEigFenster.TabStop = False
        Me.BemEigFenster.Text = "BemEigFenster"
        Me.BemEigFenster.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.BemEigFenster.UseVisualStyleBackColor = False
        '
        'BemEig
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(436, 131)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Frage)
        Me.Controls.Add(Me.BemEigFenster)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "BemEig"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "BemEig"
        Me.TopMost = True
        Me.Panel1.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Ja As Button
    Friend WithEvents Panel1 As Panel
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents Frage As Label
    Public WithEvents BemEigFenster As CheckBox
    Friend WithEvents Nein As Button
End Class
