<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PosÄndernAnzeigen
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PosÄndernAnzeigen))
        Me.P16 = New System.Windows.Forms.Panel()
        Me.E_16 = New System.Windows.Forms.Label()
        Me.ET_16 = New System.Windows.Forms.Label()
        Me.P14 = New System.Windows.Forms.Panel()
        Me.E_15 = New System.Windows.Forms.Label()
        Me.E_14 = New System.Windows.Forms.Label()
        Me.ET_14 = New System.Windows.Forms.Label()
        Me.P12 = New System.Windows.Forms.Panel()
        Me.E_13 = New System.Windows.Forms.Label()
        Me.E_12 = New System.Windows.Forms.Label()
        Me.ET_12 = New System.Windows.Forms.Label()
        Me.P10 = New System.Windows.Forms.Panel()
        Me.E_11 = New System.Windows.Forms.Label()
        Me.E_10 = New System.Windows.Forms.Label()
        Me.ET_10 = New System.Windows.Forms.Label()
        Me.P8 = New System.Windows.Forms.Panel()
        Me.E_8 = New System.Windows.Forms.Label()
        Me.E_9b = New System.Windows.Forms.Label()
        Me.ET_8 = New System.Windows.Forms.Label()
        Me.P7 = New System.Windows.Forms.Panel()
        Me.E_7 = New System.Windows.Forms.Label()
        Me.E_9a = New System.Windows.Forms.Label()
        Me.ET_7 = New System.Windows.Forms.Label()
        Me.P6 = New System.Windows.Forms.Panel()
        Me.E_6 = New System.Windows.Forms.Label()
        Me.E_9 = New System.Windows.Forms.Label()
        Me.ET_6 = New System.Windows.Forms.Label()
        Me.P5 = New System.Windows.Forms.Panel()
        Me.E_5 = New System.Windows.Forms.Label()
        Me.ET_5 = New System.Windows.Forms.Label()
        Me.P4 = New System.Windows.Forms.Panel()
        Me.E_4 = New System.Windows.Forms.Label()
        Me.ET_4 = New System.Windows.Forms.Label()
        Me.P3 = New System.Windows.Forms.Panel()
        Me.E_3 = New System.Windows.Forms.Label()
        Me.ET_3 = New System.Windows.Forms.Label()
        Me.P2 = New System.Windows.Forms.Panel()
        Me.E_2 = New System.Windows.Forms.Label()
        Me.ET_2 = New System.Windows.Forms.Label()
        Me.P1 = New System.Windows.Forms.Panel()
        Me.E_1 = New System.Windows.Forms.Label()
        Me.ET_1 = New System.Windows.Forms.Label()
        Me.P0 = New System.Windows.Forms.Panel()
        Me.E_0 = New System.Windows.Forms.Label()
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.Frage = New System.Windows.Forms.Label()
        Me.Ja = New System.Windows.Forms.Button()
        Me.Nein = New System.Windows.Forms.Button()
        Me.P17 = New System.Windows.Forms.Panel()
        Me.E_18 = New System.Windows.Forms.Label()
        Me.E_17 = New System.Windows.Forms.Label()
        Me.ET_17 = New System.Windows.Forms.Label()
        Me.P19 = New System.Windows.Forms.Panel()
        Me.E_20 = New System.Windows.Forms.Label()
        Me.E_19 = New System.Windows.Forms.Label()
        Me.ET_19 = New System.Windows.Forms.Label()
        Me.P21 = New System.Windows.Forms.Panel()
        Me.E_21 = New System.Windows.Forms.Label()
        Me.ET_21 = New System.Windows.Forms.Label()
        Me.P22 = New System.Windows.Forms.Panel()
        Me.E_22 = New System.Windows.Forms.Label()
        Me.ET_22 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.P16.SuspendLayout()
        Me.P14.SuspendLayout()
        Me.P12.SuspendLayout()
        Me.P10.SuspendLayout()
        Me.P8.SuspendLayout()
        Me.P7.SuspendLayout()
        Me.P6.SuspendLayout()
        Me.P5.SuspendLayout()
        Me.P4.SuspendLayout()
        Me.P3.SuspendLayout()
        Me.P2.SuspendLayout()
        Me.P1.SuspendLayout()
        Me.P0.SuspendLayout()
        Me.P17.SuspendLayout()
        Me.P19.SuspendLayout()
        Me.P21.SuspendLayout()
        Me.P22.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'P16
        '
        Me.P16.Controls.Add(Me.E_16)
        Me.P16.Controls.Add(Me.ET_16)
        Me.P16.Dock = System.Windows.Forms.DockStyle.Fill
        Me.P16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.P16.Location = New System.Drawing.Point(0, 420)
        Me.P16.Name = "P16"
        Me.P16.Padding = New System.Windows.Forms.Padding(5)
        Me.P16.Size = New System.Drawing.Size(444, 180)
        Me.P16.TabIndex = 168
        '
        'E_16
        '
        Me.E_16.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.E_16.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.E_16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.E_16.Location = New System.Drawing.Point(165, 5)
        Me.E_16.Margin = New System.Windows.Forms.Padding(0)
        Me.E_16.Name = "E_16"
        Me.E_16.Size = New System.Drawing.Size(274, 86)
        Me.E_16.TabIndex = 103
        Me.E_16.Text = "E_16"
        '
        'ET_16
        '
        Me.ET_16.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.ET_16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ET_16.Location = New System.Drawing.Point(5, 5)
        Me.ET_16.Name = "ET_16"
        Me.ET_16.Size = New System.Drawing.Size(144, 15)
        Me.ET_16.TabIndex = 80
        Me.ET_16.Text = "ET_16"
        '
        'P14
        '
        Me.P14.Controls.Add(Me.E_15)
        Me.P14.Controls.Add(Me.E_14)
        Me.P14.Controls.Add(Me.ET_14)
        Me.P14.Dock = System.Windows.Forms.DockStyle.Top
        Me.P14.Location = New System.Drawing.Point(0, 300)
        Me.P14.Name = "P14"
        Me.P14.Size = New System.Drawing.Size(444, 24)
        Me.P14.TabIndex = 166
        '
        'E_15
        '
        Me.E_15.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.E_15.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.E_15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.E_15.Location = New System.Drawing.Point(389, 5)
        Me.E_15.Margin = New System.Windows.Forms.Padding(0)
        Me.E_15.Name = "E_15"
        Me.E_15.Size = New System.Drawing.Size(49, 15)
        Me.E_15.TabIndex = 136
        Me.E_15.Text = "E_15"
        '
        'E_14
        '
        Me.E_14.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.E_14.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.E_14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.E_14.Location = New System.Drawing.Point(162, 4)
        Me.E_14.Margin = New System.Windows.Forms.Padding(0)
        Me.E_14.Name = "E_14"
        Me.E_14.Size = New System.Drawing.Size(208, 15)
        Me.E_14.TabIndex = 135
        Me.E_14.Text = "E_14"
        '
        'ET_14
        '
        Me.ET_14.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.ET_14.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.ET_14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ET_14.Location = New System.Drawing.Point(5, 5)
        Me.ET_14.Margin = New System.Windows.Forms.Padding(3)
        Me.ET_14.Name = "ET_14"
        Me.ET_14.Size = New System.Drawing.Size(144, 15)
        Me.ET_14.TabIndex = 134
        Me.ET_14.Text = "ET_14"
        Me.ET_14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'P12
        '
        Me.P12.Controls.Add(Me.E_13)
        Me.P12.Controls.Add(Me.E_12)
        Me.P12.Controls.Add(Me.ET_12)
        Me.P12.Dock = System.Windows.Forms.DockStyle.Top
        Me.P12.Location = New System.Drawing.Point(0, 276)
        Me.P12.Name = "P12"
        Me.P12.Size = New System.Drawing.Size(444, 24)
        Me.P12.TabIndex = 165
        '
        'E_13
        '
        Me.E_13.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.E_13.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.E_13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.E_13.Location = New System.Drawing.Point(389, 5)
        Me.E_13.Margin = New System.Windows.Forms.Padding(0)
        Me.E_13.Name = "E_13"
        Me.E_13.Size = New System.Drawing.Size(49, 15)
        Me.E_13.TabIndex = 133
        Me.E_13.Text = "E_13"
        '
        'E_12
        '
        Me.E_12.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.E_12.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.E_12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.E_12.Location = New System.Drawing.Point(162, 4)
        Me.E_12.Margin = New System.Windows.Forms.Padding(0)
        Me.E_12.Name = "E_12"
        Me.E_12.Size = New System.Drawing.Size(208, 15)
        Me.E_12.TabIndex = 132
        Me.E_12.Text = "E_12"
        '
        'ET_12
        '
        Me.ET_12.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.ET_12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ET_12.Location = New System.Drawing.Point(5, 5)
        Me.ET_12.Margin = New System.Windows.Forms.Padding(3)
        Me.ET_12.Name = "ET_12"
        Me.ET_12.Size = New System.Drawing.Size(144, 15)
        Me.ET_12.TabIndex = 131
        Me.ET_12.Text = "ET_12"
        Me.ET_12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'P10
        '
        Me.P10.Controls.Add(Me.E_11)
        Me.P10.Controls.Add(Me.E_10)
        Me.P10.Controls.Add(Me.ET_10)
        Me.P10.Dock = System.Windows.Forms.DockStyle.Top
        Me.P10.Location = New System.Drawing.Point(0, 252)
        Me.P10.Name = "P10"
        Me.P10.Size = New System.Drawing.Size(444, 24)
        Me.P10.TabIndex = 164
        '
        'E_11
        '
        Me.E_11.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.E_11.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.E_11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.E_11.Location = New System.Drawing.Point(389, 5)
        Me.E_11.Margin = New System.Windows.Forms.Padding(0)
        Me.E_11.Name = "E_11"
        Me.E_11.Size = New System.Drawing.Size(49, 15)
        Me.E_11.TabIndex = 108
        Me.E_11.Text = "E_11"
        '
        'E_10
        '
        Me.E_10.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.E_10.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.E_10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.E_10.Location = New System.Drawing.Point(162, 4)
        Me.E_10.Margin = New System.Windows.Forms.Padding(0)
        Me.E_10.Name = "E_10"
        Me.E_10.Size = New System.Drawing.Size(208, 15)
        Me.E_10.TabIndex = 107
        Me.E_10.Text = "E_10"
        '
        'ET_10
        '
        Me.ET_10.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.ET_10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ET_10.Location = New System.Drawing.Point(5, 5)
        Me.ET_10.Margin = New System.Windows.Forms.Padding(3)
        Me.ET_10.Name = "ET_10"
        Me.ET_10.Size = New System.Drawing.Size(144, 15)
        Me.ET_10.TabIndex = 106
        Me.ET_10.Text = "ET_10"
        Me.ET_10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'P8
        '
        Me.P8.Controls.Add(Me.E_8)
        Me.P8.Controls.Add(Me.E_9b)
        Me.P8.Controls.Add(Me.ET_8)
        Me.P8.Dock = System.Windows.Forms.DockStyle.Top
        Me.P8.Location = New System.Drawing.Point(0, 228)
        Me.P8.Name = "P8"
        Me.P8.Size = New System.Drawing.Size(444, 24)
        Me.P8.TabIndex = 163
        '
        'E_8
        '
        Me.E_8.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.E_8.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.E_8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.E_8.Location = New System.Drawing.Point(162, 4)
        Me.E_8.Margin = New System.Windows.Forms.Padding(0)
        Me.E_8.Name = "E_8"
        Me.E_8.Size = New System.Drawing.Size(208, 15)
        Me.E_8.TabIndex = 103
        Me.E_8.Text = "E_8"
        '
        'E_9b
        '
        Me.E_9b.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.E_9b.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.E_9b.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.E_9b.Location = New System.Drawing.Point(389, 5)
        Me.E_9b.Margin = New System.Windows.Forms.Padding(0)
        Me.E_9b.Name = "E_9b"
        Me.E_9b.Size = New System.Drawing.Size(49, 15)
        Me.E_9b.TabIndex = 5
        Me.E_9b.Text = "E_9b"
        '
        'ET_8
        '
        Me.ET_8.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.ET_8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ET_8.Location = New System.Drawing.Point(5, 5)
        Me.ET_8.Margin = New System.Windows.Forms.Padding(3)
        Me.ET_8.Name = "ET_8"
        Me.ET_8.Size = New System.Drawing.Size(144, 15)
        Me.ET_8.TabIndex = 102
        Me.ET_8.Text = "ET_8"
        Me.ET_8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'P7
        '
        Me.P7.Controls.Add(Me.E_7)
        Me.P7.Controls.Add(Me.E_9a)
        Me.P7.Controls.Add(Me.ET_7)
        Me.P7.Dock = System.Windows.Forms.DockStyle.Top
        Me.P7.Location = New System.Drawing.Point(0, 204)
        Me.P7.Name = "P7"
        Me.P7.Size = New System.Drawing.Size(444, 24)
        Me.P7.TabIndex = 162
        '
        'E_7
        '
        Me.E_7.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.E_7.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.E_7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.E_7.Location = New System.Drawing.Point(162, 5)
        Me.E_7.Margin = New System.Windows.Forms.Padding(0)
        Me.E_7.Name = "E_7"
        Me.E_7.Size = New System.Drawing.Size(208, 15)
        Me.E_7.TabIndex = 105
        Me.E_7.Text = "E_7"
        '
        'E_9a
        '
        Me.E_9a.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.E_9a.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.E_9a.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.E_9a.Location = New System.Drawing.Point(389, 5)
        Me.E_9a.Margin = New System.Windows.Forms.Padding(0)
        Me.E_9a.Name = "E_9a"
        Me.E_9a.Size = New System.Drawing.Size(49, 15)
        Me.E_9a.TabIndex = 3
        Me.E_9a.Text = "E_9a"
        '
        'ET_7
        '
        Me.ET_7.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.ET_7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ET_7.Location = New System.Drawing.Point(5, 5)
        Me.ET_7.Margin = New System.Windows.Forms.Padding(3)
        Me.ET_7.Name = "ET_7"
        Me.ET_7.Size = New System.Drawing.Size(144, 15)
        Me.ET_7.TabIndex = 104
        Me.ET_7.Text = "ET_7"
        Me.ET_7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'P6
        '
        Me.P6.Controls.Add(Me.E_6)
        Me.P6.Controls.Add(Me.E_9)
        Me.P6.Controls.Add(Me.ET_6)
        Me.P6.Dock = System.Windows.Forms.DockStyle.Top
        Me.P6.Location = New System.Drawing.Point(0, 180)
        Me.P6.Name = "P6"
        Me.P6.Size = New System.Drawing.Size(444, 24)
        Me.P6.TabIndex = 161
        '
        'E_6
        '
        Me.E_6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.E_6.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.E_6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.E_6.Location = New System.Drawing.Point(162, 5)
        Me.E_6.Margin = New System.Windows.Forms.Padding(0)
        Me.E_6.Name = "E_6"
        Me.E_6.Size = New System.Drawing.Size(208, 15)
        Me.E_6.TabIndex = 103
        Me.E_6.Text = "E_6"
        '
        'E_9
        '
        Me.E_9.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.E_9.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.E_9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.E_9.Location = New System.Drawing.Point(389, 5)
        Me.E_9.Margin = New System.Windows.Forms.Padding(0)
        Me.E_9.Name = "E_9"
        Me.E_9.Size = New System.Drawing.Size(49, 15)
        Me.E_9.TabIndex = 102
        Me.E_9.Text = "E_9"
        '
        'ET_6
        '
        Me.ET_6.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.ET_6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ET_6.Location = New System.Drawing.Point(5, 5)
        Me.ET_6.Margin = New System.Windows.Forms.Padding(3)
        Me.ET_6.Name = "ET_6"
        Me.ET_6.Size = New System.Drawing.Size(144, 15)
        Me.ET_6.TabIndex = 100
        Me.ET_6.Text = "ET_6"
        Me.ET_6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'P5
        '
        Me.P5.Controls.Add(Me.E_5)
        Me.P5.Controls.Add(Me.ET_5)
        Me.P5.Dock = System.Windows.Forms.DockStyle.Top
        Me.P5.Location = New System.Drawing.Point(0, 156)
        Me.P5.Name = "P5"
        Me.P5.Size = New System.Drawing.Size(444, 24)
        Me.P5.TabIndex = 160
        '
        'E_5
        '
        Me.E_5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.E_5.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.E_5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.E_5.Location = New System.Drawing.Point(162, 8)
        Me.E_5.Margin = New System.Windows.Forms.Padding(0)
        Me.E_5.Name = "E_5"
        Me.E_5.Size = New System.Drawing.Size(208, 15)
        Me.E_5.TabIndex = 103
        Me.E_5.Text = "E_5"
        '
        'ET_5
        '
        Me.ET_5.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.ET_5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ET_5.Location = New System.Drawing.Point(5, 5)
        Me.ET_5.Margin = New System.Windows.Forms.Padding(3)
        Me.ET_5.Name = "ET_5"
        Me.ET_5.Size = New System.Drawing.Size(144, 15)
        Me.ET_5.TabIndex = 78
        Me.ET_5.Text = "ET_5"
        Me.ET_5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'P4
        '
        Me.P4.Controls.Add(Me.E_4)
        Me.P4.Controls.Add(Me.ET_4)
        Me.P4.Dock = System.Windows.Forms.DockStyle.Top
        Me.P4.Location = New System.Drawing.Point(0, 132)
        Me.P4.Name = "P4"
        Me.P4.Size = New System.Drawing.Size(444, 24)
        Me.P4.TabIndex = 159
        '
        'E_4
        '
        Me.E_4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.E_4.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.E_4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.E_4.Location = New System.Drawing.Point(162, 8)
        Me.E_4.Margin = New System.Windows.Forms.Padding(0)
        Me.E_4.Name = "E_4"
        Me.E_4.Size = New System.Drawing.Size(208, 15)
        Me.E_4.TabIndex = 103
        Me.E_4.Text = "E_4"
        '
        'ET_4
        '
        Me.ET_4.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.ET_4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ET_4.Location = New System.Drawing.Point(5, 5)
        Me.ET_4.Margin = New System.Windows.Forms.Padding(3)
        Me.ET_4.Name = "ET_4"
        Me.ET_4.Size = New System.Drawing.Size(144, 15)
        Me.ET_4.TabIndex = 76
        Me.ET_4.Text = "ET_4"
        Me.ET_4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'P3
        '
        Me.P3.Controls.Add(Me.E_3)
        Me.P3.Controls.Add(Me.ET_3)
        Me.P3.Dock = System.Windows.Forms.DockStyle.Top
        Me.P3.Location = New System.Drawing.Point(0, 108)
        Me.P3.Name = "P3"
        Me.P3.Size = New System.Drawing.Size(444, 24)
        Me.P3.TabIndex = 158
        '
        'E_3
        '
        Me.E_3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.E_3.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.E_3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.E_3.Location = New System.Drawing.Point(162, 8)
        Me.E_3.Margin = New System.Windows.Forms.Padding(0)
        Me.E_3.Name = "E_3"
        Me.E_3.Size = New System.Drawing.Size(208, 15)
        Me.E_3.TabIndex = 103
        Me.E_3.Text = "E_3"
        '
        'ET_3
        '
        Me.ET_3.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.ET_3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ET_3.Location = New System.Drawing.Point(5, 5)
        Me.ET_3.Margin = New System.Windows.Forms.Padding(3)
        Me.ET_3.Name = "ET_3"
        Me.ET_3.Size = New System.Drawing.Size(144, 15)
        Me.ET_3.TabIndex = 74
        Me.ET_3.Text = "ET_3"
        Me.ET_3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'P2
        '
        Me.P2.Controls.Add(Me.E_2)
        Me.P2.Controls.Add(Me.ET_2)
        Me.P2.Dock = System.Windows.Forms.DockStyle.Top
        Me.P2.Location = New System.Drawing.Point(0, 84)
        Me.P2.Name = "P2"
        Me.P2.Size = New System.Drawing.Size(444, 24)
        Me.P2.TabIndex = 157
        '
        'E_2
        '
        Me.E_2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.E_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.E_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.E_2.Location = New System.Drawing.Point(162, 8)
        Me.E_2.Margin = New System.Windows.Forms.Padding(0)
        Me.E_2.Name = "E_2"
        Me.E_2.Size = New System.Drawing.Size(208, 15)
        Me.E_2.TabIndex = 103
        Me.E_2.Text = "E_2"
        '
        'ET_2
        '
        Me.ET_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.ET_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ET_2.Location = New System.Drawing.Point(5, 5)
        Me.ET_2.Margin = New System.Windows.Forms.Padding(3)
        Me.ET_2.Name = "ET_2"
        Me.ET_2.Size = New System.Drawing.Size(144, 15)
        Me.ET_2.TabIndex = 72
        Me.ET_2.Text = "ET_2"
        Me.ET_2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'P1
        '
        Me.P1.Controls.Add(Me.E_1)
        Me.P1.Controls.Add(Me.ET_1)
        Me.P1.Dock = System.Windows.Forms.DockStyle.Top
        Me.P1.Location = New System.Drawing.Point(0, 60)
        Me.P1.Name = "P1"
        Me.P1.Size = New System.Drawing.Size(444, 24)
        Me.P1.TabIndex = 156
        '
        'E_1
        '
        Me.E_1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.E_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.E_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.E_1.Location = New System.Drawing.Point(162, 5)
        Me.E_1.Margin = New System.Windows.Forms.Padding(0)
        Me.E_1.Name = "E_1"
        Me.E_1.Size = New System.Drawing.Size(208, 15)
        Me.E_1.TabIndex = 103
        Me.E_1.Text = "E_1"
        '
        'ET_1
        '
        Me.ET_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.ET_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ET_1.Location = New System.Drawing.Point(5, 5)
        Me.ET_1.Margin = New System.Windows.Forms.Padding(3)
        Me.ET_1.Name = "ET_1"
        Me.ET_1.Size = New System.Drawing.Size(144, 15)
        Me.ET_1.TabIndex = 70
        Me.ET_1.Text = "ET_1"
        Me.ET_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'P0
        '
        Me.P0.Controls.Add(Me.E_0)
        Me.P0.Dock = System.Windows.Forms.DockStyle.Top
        Me.P0.Location = New System.Drawing.Point(0, 0)
        Me.P0.Name = "P0"
        Me.P0.Size = New System.Drawing.Size(444, 60)
        Me.P0.TabIndex = 167
        '
        'E_0
        '
        Me.E_0.Dock = System.Windows.Forms.DockStyle.Fill
        Me.E_0.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.E_0.Location = New System.Drawing.Point(0, 0)
        Me.E_0.Name = "E_0"
        Me.E_0.Size = New System.Drawing.Size(444, 60)
        Me.E_0.TabIndex = 0
        Me.E_0.Text = "E_0"
        Me.E_0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Frage
        '
        Me.Frage.BackColor = System.Drawing.Color.Transparent
        Me.Frage.Dock = System.Windows.Forms.DockStyle.Top
        Me.Frage.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frage.Location = New System.Drawing.Point(5, 5)
        Me.Frage.Name = "Frage"
        Me.Frage.Size = New System.Drawing.Size(434, 40)
        Me.Frage.TabIndex = 169
        Me.Frage.Text = "Frage"
        Me.Frage.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Ja
        '
        Me.Ja.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Ja.Location = New System.Drawing.Point(129, 55)
        Me.Ja.Name = "Ja"
        Me.Ja.Size = New System.Drawing.Size(75, 23)
        Me.Ja.TabIndex = 170
        Me.Ja.Text = "Ja"
        Me.Ja.UseVisualStyleBackColor = True
        '
        'Nein
        '
        Me.Nein.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Nein.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Nein.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Nein.Location = New System.Drawing.Point(249, 55)
        Me.Nein.Name = "Nein"
        Me.Nein.Size = New System.Drawing.Size(75, 23)
        Me.Nein.TabIndex = 171
        Me.Nein.Text = "Nein"
        Me.Nein.UseVisualStyleBackColor = True
        '
        'P17
        '
        Me.P17.Controls.Add(Me.E_18)
        Me.P17.Controls.Add(Me.E_17)
        Me.P17.Controls.Add(Me.ET_17)
        Me.P17.Dock = System.Windows.Forms.DockStyle.Top
        Me.P17.Location = New System.Drawing.Point(0, 324)
        Me.P17.Name = "P17"
        Me.P17.Size = New System.Drawing.Size(444, 24)
        Me.P17.TabIndex = 172
        '
        'E_18
        '
        Me.E_18.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.E_18.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.E_18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.E_18.Location = New System.Drawing.Point(389, 5)
        Me.E_18.Margin = New System.Windows.Forms.Padding(0)
        Me.E_18.Name = "E_18"
        Me.E_18.Size = New System.Drawing.Size(49, 15)
        Me.E_18.TabIndex = 136
        Me.E_18.Text = "E_18"
        '
        'E_17
        '
        Me.E_17.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.E_17.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.E_17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.E_17.Location = New System.Drawing.Point(162, 4)
        Me.E_17.Margin = New System.Windows.Forms.Padding(0)
        Me.E_17.Name = "E_17"
        Me.E_17.Size = New System.Drawing.Size(208, 15)
        Me.E_17.TabIndex = 135
        Me.E_17.Text = "E_17"
        '
        'ET_17
        '
        Me.ET_17.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.ET_17.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.ET_17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ET_17.Location = New System.Drawing.Point(5, 5)
        Me.ET_17.Margin = New System.Windows.Forms.Padding(3)
        Me.ET_17.Name = "ET_17"
        Me.ET_17.Size = New System.Drawing.Size(144, 15)
        Me.ET_17.TabIndex = 134
        Me.ET_17.Text = "ET_17"
        Me.ET_17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'P19
        '
        Me.P19.Controls.Add(Me.E_20)
        Me.P19.Controls.Add(Me.E_19)
        Me.P19.Controls.Add(Me.ET_19)
        Me.P19.Dock = System.Windows.Forms.DockStyle.Top
        Me.P19.Location = New System.Drawing.Point(0, 348)
        Me.P19.Name = "P19"
        Me.P19.Size = New System.Drawing.Size(444, 24)
        Me.P19.TabIndex = 173
        '
        'E_20
        '
        Me.E_20.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.E_20.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.E_20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.E_20.Location = New System.Drawing.Point(389, 5)
        Me.E_20.Margin = New System.Windows.Forms.Padding(0)
        Me.E_20.Name = "E_20"
        Me.E_20.Size = New System.Drawing.Size(49, 15)
        Me.E_20.TabIndex = 136
        Me.E_20.Text = "E_20"
        '
        'E_19
        '
        Me.E_19.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.E_19.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.E_19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.E_19.Location = New System.Drawing.Point(162, 4)
        Me.E_19.Margin = New System.Windows.Forms.Padding(0)
        Me.E_19.Name = "E_19"
        Me.E_19.Size = New System.Drawing.Size(208, 15)
        Me.E_19.TabIndex = 135
        Me.E_19.Text = "E_19"
        '
        'ET_19
        '
        Me.ET_19.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.ET_19.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.ET_19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ET_19.Location = New System.Drawing.Point(5, 5)
        Me.ET_19.Margin = New System.Windows.Forms.Padding(3)
        Me.ET_19.Name = "ET_19"
        Me.ET_19.Size = New System.Drawing.Size(144, 15)
        Me.ET_19.TabIndex = 134
        Me.ET_19.Text = "ET_19"
        Me.ET_19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'P21
        '
        Me.P21.Controls.Add(Me.E_21)
        Me.P21.Controls.Add(Me.ET_21)
        Me.P21.Dock = System.Windows.Forms.DockStyle.Top
        Me.P21.Location = New System.Drawing.Point(0, 372)
        Me.P21.Name = "P21"
        Me.P21.Size = New System.Drawing.Size(444, 24)
        Me.P21.TabIndex = 174
        '
        'E_21
        '
        Me.E_21.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.E_21.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.E_21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.E_21.Location = New System.Drawing.Point(162, 4)
        Me.E_21.Margin = New System.Windows.Forms.Padding(0)
        Me.E_21.Name = "E_21"
        Me.E_21.Size = New System.Drawing.Size(277, 15)
        Me.E_21.TabIndex = 135
        Me.E_21.Text = "E_21"
        '
        'ET_21
        '
        Me.ET_21.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.ET_21.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.ET_21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ET_21.Location = New System.Drawing.Point(5, 5)
        Me.ET_21.Margin = New System.Windows.Forms.Padding(3)
        Me.ET_21.Name = "ET_21"
        Me.ET_21.Size = New System.Drawing.Size(144, 15)
        Me.ET_21.TabIndex = 134
        Me.ET_21.Text = "ET_21"
        Me.ET_21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'P22
        '
        Me.P22.Controls.Add(Me.E_22)
        Me.P22.Controls.Add(Me.ET_22)
        Me.P22.Dock = System.Windows.Forms.DockStyle.Top
        Me.P22.Location = New System.Drawing.Point(0, 396)
        Me.P22.Name = "P22"
        Me.P22.Size = New System.Drawing.Size(444, 24)
        Me.P22.TabIndex = 176
        '
        'E_22
        '
        Me.E_22.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.E_22.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.E_22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.E_22.Location = New System.Drawing.Point(162, 4)
        Me.E_22.Margin = New System.Windows.Forms.Padding(0)
        Me.E_22.Name = "E_22"
        Me.E_22.Size = New System.Drawing.Size(276, 15)
        Me.E_22.TabIndex = 135
        Me.E_22.Text = "E_22"
        '
        'ET_22
        '
        Me.ET_22.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.ET_22.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.ET_22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ET_22.Location = New System.Drawing.Point(5, 5)
        Me.ET_22.Margin = New System.Windows.Forms.Padding(3)
        Me.ET_22.Name = "ET_22"
        Me.ET_22.Size = New System.Drawing.Size(144, 15)
        Me.ET_22.TabIndex = 134
        Me.ET_22.Text = "ET_22"
        Me.ET_22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Frage)
        Me.Panel1.Controls.Add(Me.Ja)
        Me.Panel1.Controls.Add(Me.Nein)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel1.Location = New System.Drawing.Point(0, 514)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(5)
        Me.Panel1.Size = New System.Drawing.Size(444, 86)
        Me.Panel1.TabIndex = 177
        '
        'PosÄndernAnzeigen
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Nein
        Me.ClientSize = New System.Drawing.Size(444, 600)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.P16)
        Me.Controls.Add(Me.P22)
        Me.Controls.Add(Me.P21)
        Me.Controls.Add(Me.P19)
        Me.Controls.Add(Me.P17)
        Me.Controls.Add(Me.P14)
        Me.Controls.Add(Me.P12)
        Me.Controls.Add(Me.P10)
        Me.Controls.Add(Me.P8)
        Me.Controls.Add(Me.P7)
        Me.Controls.Add(Me.P6)
        Me.Controls.Add(Me.P5)
        Me.Controls.Add(Me.P4)
        Me.Controls.Add(Me.P3)
        Me.Controls.Add(Me.P2)
        Me.Controls.Add(Me.P1)
        Me.Controls.Add(Me.P0)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.HelpButton = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "PosÄndernAnzeigen"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "PosÄndernAnzeigen"
        Me.TopMost = True
        Me.P16.ResumeLayout(False)
        Me.P14.ResumeLayout(False)
        Me.P12.ResumeLayout(False)
        Me.P10.ResumeLayout(False)
        Me.P8.ResumeLayout(False)
        Me.P7.ResumeLayout(False)
        Me.P6.ResumeLayout(False)
        Me.P5.ResumeLayout(False)
        Me.P4.ResumeLayout(False)
        Me.P3.ResumeLayout(False)
        Me.P2.ResumeLayout(False)
        Me.P1.ResumeLayout(False)
        Me.P0.ResumeLayout(False)
        Me.P17.ResumeLayout(False)
        Me.P19.ResumeLayout(False)
        Me.P21.ResumeLayout(False)
        Me.P22.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents P16 As Panel
    Friend WithEvents ET_16 As Label
    Friend WithEvents P14 As Panel
    Friend WithEvents ET_14 As Label
    Friend WithEvents P12 As Panel
    Friend WithEvents ET_12 As Label
    Friend WithEvents P10 As Panel
    Friend WithEvents ET_10 As Label
    Friend WithEvents P8 As Panel
    Friend WithEvents E_9b As Label
    Friend WithEvents ET_8 As Label
    Friend WithEvents P7 As Panel
    Friend WithEvents E_9a As Label
    Friend WithEvents ET_7 As Label
    Friend WithEvents P6 As Panel
    Friend WithEvents ET_6 As Label
    Friend WithEvents P5 As Panel
    Friend WithEvents ET_5 As Label
    Friend WithEvents P4 As Panel
    Friend WithEvents ET_4 As Label
    Friend WithEvents P3 As Panel
    Friend WithEvents ET_3 As Label
    Friend WithEvents P2 As Panel
    Friend WithEvents ET_2 As Label
    Friend WithEvents P1 As Panel
    Friend WithEvents ET_1 As Label
    Friend WithEvents P0 As Panel
    Friend WithEvents E_0 As Label
    Friend WithEvents E_16 As Label
    Friend WithEvents E_15 As Label
    Friend WithEvents E_14 As Label
    Friend WithEvents E_13 As Label
    Friend WithEvents E_12 As Label
    Friend WithEvents E_11 As Label
    Friend WithEvents E_10 As Label
    Friend WithEvents E_8 As Label
    Friend WithEvents E_7 As Label
    Friend WithEvents E_6 As Label
    Friend WithEvents E_9 As Label
    Friend WithEvents E_5 As Label
    Friend WithEvents E_4 As Label
    Friend WithEvents E_3 As Label
    Friend WithEvents E_2 As Label
    Friend WithEvents E_1 As Label
    Friend WithEvents ToolTip As ToolTip
    Friend WithEvents Frage As Label
    Friend WithEvents Ja As Button
    Friend WithEvents Nein As Button
    Friend WithEvents P17 As Panel
    Friend WithEvents E_18 As Label
    Friend WithEvents E_17 As Label
    Friend WithEvents ET_17 As Label
    Friend WithEvents P19 As Panel
    Friend WithEvents E_20 As Label
    Friend WithEvents E_19 As Label
    Friend WithEvents ET_19 As Label
    Friend WithEvents P21 As Panel
    Friend WithEvents E_21 As Label
    Friend WithEvents ET_21 As Label
    Friend WithEvents P22 As Panel
    Friend WithEvents E_22 As Label
    Friend WithEvents ET_22 As Label
    Friend WithEvents Panel1 As Panel
End Class
