<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SuchenErsetzen
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SuchenErsetzen))
        Me.Such = New System.Windows.Forms.TextBox()
        Me.SuchenB = New System.Windows.Forms.Button()
        Me.FehlerText = New System.Windows.Forms.Label()
        Me.ErsetzenB = New System.Windows.Forms.Button()
        Me.Ersetz = New System.Windows.Forms.TextBox()
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.SuspendLayout()
        '
        'Such
        '
        Me.Such.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Such.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Such.Location = New System.Drawing.Point(12, 25)
        Me.Such.Name = "Such"
        Me.Such.Size = New System.Drawing.Size(252, 15)
        Me.Such.TabIndex = 1
        '
        'SuchenB
        '
        Me.SuchenB.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.SuchenB.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SuchenB.Location = New System.Drawing.Point(284, 18)
        Me.SuchenB.Name = "SuchenB"
        Me.SuchenB.Size = New System.Drawing.Size(75, 22)
        Me.SuchenB.TabIndex = 2
        Me.SuchenB.Text = "SuchenB"
        Me.SuchenB.UseVisualStyleBackColor = False
        '
        'FehlerText
        '
        Me.FehlerText.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.FehlerText.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.FehlerText.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FehlerText.ForeColor = System.Drawing.Color.Red
        Me.FehlerText.Location = New System.Drawing.Point(0, 91)
        Me.FehlerText.Name = "FehlerText"
        Me.FehlerText.Size = New System.Drawing.Size(372, 18)
        Me.FehlerText.TabIndex = 3
        Me.FehlerText.Text = "FehlerText"
        Me.FehlerText.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'ErsetzenB
        '
        Me.ErsetzenB.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.ErsetzenB.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ErsetzenB.Location = New System.Drawing.Point(283, 48)
        Me.ErsetzenB.Name = "ErsetzenB"
        Me.ErsetzenB.Size = New System.Drawing.Size(75, 22)
        Me.ErsetzenB.TabIndex = 5
        Me.ErsetzenB.Text = "ErsetzenB"
        Me.ErsetzenB.UseVisualStyleBackColor = False
        '
        'Ersetz
        '
        Me.Ersetz.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Ersetz.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ersetz.Location = New System.Drawing.Point(12, 55)
        Me.Ersetz.Name = "Ersetz"
        Me.Ersetz.Size = New System.Drawing.Size(252, 15)
        Me.Ersetz.TabIndex = 4
        '
        'ToolTip
        '
        Me.ToolTip.IsBalloon = True
        Me.ToolTip.ShowAlways = True
        '
        'SuchenErsetzen
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(372, 109)
        Me.Controls.Add(Me.ErsetzenB)
        Me.Controls.Add(Me.Ersetz)
        Me.Controls.Add(Me.FehlerText)
        Me.Controls.Add(Me.SuchenB)
        Me.Controls.Add(Me.Such)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "SuchenErsetzen"
        Me.ShowInTaskbar = False
        Me.Text = "Suchen"
        Me.TopMost = True
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Such As TextBox
    Friend WithEvents SuchenB As Button
    Friend WithEvents FehlerText As Label
    Friend WithEvents ErsetzenB As Button
    Friend WithEvents Ersetz As TextBox
    Friend WithEvents ToolTip As ToolTip
End Class
