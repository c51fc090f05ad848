<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ProjektverwaltungSynDwgData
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
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.T1 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.T2 = New System.Windows.Forms.Label()
        Me.moCad1 = New System.Windows.Forms.RadioButton()
        Me.moCad2 = New System.Windows.Forms.RadioButton()
        Me.moCad = New System.Windows.Forms.GroupBox()
        Me.moBild = New System.Windows.Forms.GroupBox()
        Me.moBild3 = New System.Windows.Forms.RadioButton()
        Me.moBild2 = New System.Windows.Forms.RadioButton()
        Me.moBild1 = New System.Windows.Forms.RadioButton()
        Me.DatenDwgPrüfen = New System.Windows.Forms.Button()
        Me.Wahl_4 = New System.Windows.Forms.CheckBox()
        Me.Wahl_3 = New System.Windows.Forms.CheckBox()
        Me.Wahl_2 = New System.Windows.Forms.CheckBox()
        Me.Wahl_1 = New System.Windows.Forms.CheckBox()
        Me.Wahl_0 = New System.Windows.Forms.CheckBox()
        Me.BerWahl = New System.Windows.Forms.GroupBox()
        Me.BereinigungStart = New System.Windows.Forms.Button()
        Me.SC1 = New System.Windows.Forms.SplitContainer()
        Me.Erweitern = New System.Windows.Forms.Button()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.T3 = New System.Windows.Forms.Label()
        Me.TT = New System.Windows.Forms.ToolTip(Me.components)
        Me.DwgVor = New System.Windows.Forms.ListBox()
        Me.DataVor = New System.Windows.Forms.ListBox()
        Me.DwgText = New System.Windows.Forms.Label()
        Me.DataText = New System.Windows.Forms.Label()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.moCad.SuspendLayout()
        Me.moBild.SuspendLayout()
        Me.BerWahl.SuspendLayout()
        CType(Me.SC1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SC1.Panel1.SuspendLayout()
        Me.SC1.Panel2.SuspendLayout()
        Me.SC1.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.OK_Button.Cursor = System.Windows.Forms.Cursors.Hand
        Me.OK_Button.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.OK_Button.Location = New System.Drawing.Point(11, 390)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(175, 23)
        Me.OK_Button.TabIndex = 50
        Me.OK_Button.Text = "OK"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Cancel_Button.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Cancel_Button.Location = New System.Drawing.Point(215, 390)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(175, 23)
        Me.Cancel_Button.TabIndex = 51
        Me.Cancel_Button.Text = "Abbrechen"
        '
        'T1
        '
        Me.T1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T1.Location = New System.Drawing.Point(61, 3)
        Me.T1.Name = "T1"
        Me.T1.Size = New System.Drawing.Size(329, 58)
        Me.T1.TabIndex = 102
        Me.T1.Text = "T1"
        Me.T1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImage = Global.PellaTra.My.Resources.Resources.MSG_Info
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox1.Location = New System.Drawing.Point(3, 3)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(52, 58)
        Me.PictureBox1.TabIndex = 104
        Me.PictureBox1.TabStop = False
        '
        'T2
        '
        Me.T2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.T2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T2.Location = New System.Drawing.Point(11, 330)
        Me.T2.Name = "T2"
        Me.T2.Size = New System.Drawing.Size(378, 36)
        Me.T2.TabIndex = 105
        Me.T2.Text = "T2"
        Me.T2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'moCad1
        '
        Me.moCad1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.moCad1.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.moCad1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.moCad1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.moCad1.FlatAppearance.BorderSize = 0
        Me.moCad1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.moCad1.Location = New System.Drawing.Point(14, 26)
        Me.moCad1.Margin = New System.Windows.Forms.Padding(0)
        Me.moCad1.Name = "moCad1"
        Me.moCad1.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.moCad1.Size = New System.Drawing.Size(349, 18)
        Me.moCad1.TabIndex = 106
        Me.moCad1.Text = "moCad1"
        Me.moCad1.UseVisualStyleBackColor = False
        '
        'moCad2
        '
        Me.moCad2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.moCad2.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.moCad2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.moCad2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.moCad2.FlatAppearance.BorderSize = 0
        Me.moCad2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.moCad2.Location = New System.Drawing.Point(14, 53)
        Me.moCad2.Margin = New System.Windows.Forms.Padding(0)
        Me.moCad2.Name = "moCad2"
        Me.moCad2.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.moCad2.Size = New System.Drawing.Size(349, 18)
        Me.moCad2.TabIndex = 107
        Me.moCad2.Text = "moCad2"
        Me.moCad2.UseVisualStyleBackColor = False
        '
        'moCad
        '
        Me.moCad.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.moCad.Controls.Add(Me.moCad2)
        Me.moCad.Controls.Add(Me.moCad1)
        Me.moCad.Location = New System.Drawing.Point(11, 75)
        Me.moCad.Name = "moCad"
        Me.moCad.Size = New System.Drawing.Size(378, 82)
        Me.moCad.TabIndex = 108
        Me.moCad.TabStop = False
        Me.moCad.Text = "moCad"
        '
        'moBild
        '
        Me.moBild.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.moBild.Controls.Add(Me.moBild3)
        Me.moBild.Controls.Add(Me.moBild2)
        Me.moBild.Controls.Add(Me.moBild1)
        Me.moBild.Location = New System.Drawing.Point(11, 165)
        Me.moBild.Name = "moBild"
        Me.moBild.Size = New System.Drawing.Size(377, 111)
        Me.moBild.TabIndex = 109
        Me.moBild.TabStop = False
        Me.moBild.Text = "moBild"
        '
        'moBild3
        '
        Me.moBild3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.moBild3.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.moBild3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.moBild3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.moBild3.FlatAppearance.BorderSize = 0
        Me.moBild3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.moBild3.Location = New System.Drawing.Point(15, 79)
        Me.moBild3.Margin = New System.Windows.Forms.Padding(0)
        Me.moBild3.Name = "moBild3"
        Me.moBild3.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.moBild3.Size = New System.Drawing.Size(348, 18)
        Me.moBild3.TabIndex = 108
        Me.moBild3.Text = "moBild3"
        Me.moBild3.UseVisualStyleBackColor = False
        '
        'moBild2
        '
        Me.moBild2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.moBild2.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.moBild2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.moBild2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.moBild2.FlatAppearance.BorderSize = 0
        Me.moBild2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.moBild2.Location = New System.Drawing.Point(15, 53)
        Me.moBild2.Margin = New System.Windows.Forms.Padding(0)
        Me.moBild2.Name = "moBild2"
        Me.moBild2.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.moBild2.Size = New System.Drawing.Size(348, 18)
        Me.moBild2.TabIndex = 107
        Me.moBild2.Text = "moBild2"
        Me.moBild2.UseVisualStyleBackColor = False
        '
        'moBild1
        '
        Me.moBild1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.moBild1.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.moBild1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.moBild1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.moBild1.FlatAppearance.BorderSize = 0
        Me.moBild1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.moBild1.Location = New System.Drawing.Point(15, 27)
        Me.moBild1.Margin = New System.Windows.Forms.Padding(0)
        Me.moBild1.Name = "moBild1"
        Me.moBild1.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.moBild1.Size = New System.Drawing.Size(348, 18)
        Me.moBild1.TabIndex = 106
        Me.moBild1.Text = "moBild1"
        Me.moBild1.UseVisualStyleBackColor = False
        '
        'DatenDwgPrüfen
        '
        Me.DatenDwgPrüfen.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DatenDwgPrüfen.Cursor = System.Windows.Forms.Cursors.Hand
        Me.DatenDwgPrüfen.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.DatenDwgPrüfen.Location = New System.Drawing.Point(26, 299)
        Me.DatenDwgPrüfen.Name = "DatenDwgPrüfen"
        Me.DatenDwgPrüfen.Size = New System.Drawing.Size(345, 23)
        Me.DatenDwgPrüfen.TabIndex = 110
        Me.DatenDwgPrüfen.Text = "DatenDwgPrüfen"
        '
        'Wahl_4
        '
        Me.Wahl_4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Wahl_4.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Wahl_4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Wahl_4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Wahl_4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Wahl_4.Location = New System.Drawing.Point(16, 142)
        Me.Wahl_4.Name = "Wahl_4"
        Me.Wahl_4.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.Wahl_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Wahl_4.Size = New System.Drawing.Size(345, 20)
        Me.Wahl_4.TabIndex = 115
        Me.Wahl_4.TabStop = False
        Me.Wahl_4.Text = "Wahl_4"
        Me.Wahl_4.UseVisualStyleBackColor = False
        '
        'Wahl_3
        '
        Me.Wahl_3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Wahl_3.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Wahl_3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Wahl_3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Wahl_3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Wahl_3.Location = New System.Drawing.Point(16, 114)
        Me.Wahl_3.Name = "Wahl_3"
        Me.Wahl_3.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.Wahl_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Wahl_3.Size = New System.Drawing.Size(345, 20)
        Me.Wahl_3.TabIndex = 114
        Me.Wahl_3.TabStop = False
        Me.Wahl_3.Text = "Wahl_3"
        Me.Wahl_3.UseVisualStyleBackColor = False
        '
        'Wahl_2
        '
        Me.Wahl_2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Wahl_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Wahl_2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Wahl_2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Wahl_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Wahl_2.Location = New System.Drawing.Point(16, 86)
        Me.Wahl_2.Name = "Wahl_2"
        Me.Wahl_2.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.Wahl_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Wahl_2.Size = New System.Drawing.Size(345, 20)
        Me.Wahl_2.TabIndex = 113
        Me.Wahl_2.TabStop = False
        Me.Wahl_2.Text = "Wahl_2"
        Me.Wahl_2.UseVisualStyleBackColor = False
        '
        'Wahl_1
        '
        Me.Wahl_1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Wahl_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Wahl_1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Wahl_1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Wahl_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Wahl_1.Location = New System.Drawing.Point(16, 58)
        Me.Wahl_1.Name = "Wahl_1"
        Me.Wahl_1.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.Wahl_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Wahl_1.Size = New System.Drawing.Size(345, 20)
        Me.Wahl_1.TabIndex = 112
        Me.Wahl_1.TabStop = False
        Me.Wahl_1.Text = "Wahl_1"
        Me.Wahl_1.UseVisualStyleBackColor = False
        '
        'Wahl_0
        '
        Me.Wahl_0.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Wahl_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Wahl_0.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Wahl_0.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Wahl_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Wahl_0.Location = New System.Drawing.Point(16, 30)
        Me.Wahl_0.Name = "Wahl_0"
        Me.Wahl_0.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.Wahl_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Wahl_0.Size = New System.Drawing.Size(345, 20)
        Me.Wahl_0.TabIndex = 111
        Me.Wahl_0.TabStop = False
        Me.Wahl_0.Text = "Wahl_0"
        Me.Wahl_0.UseVisualStyleBackColor = False
        '
        'BerWahl
        '
        Me.BerWahl.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BerWahl.Controls.Add(Me.BereinigungStart)
        Me.BerWahl.Controls.Add(Me.Wahl_0)
        Me.BerWahl.Controls.Add(Me.Wahl_4)
        Me.BerWahl.Controls.Add(Me.Wahl_1)
        Me.BerWahl.Controls.Add(Me.Wahl_3)
        Me.BerWahl.Controls.Add(Me.Wahl_2)
        Me.BerWahl.Location = New System.Drawing.Point(10, 70)
        Me.BerWahl.Name = "BerWahl"
        Me.BerWahl.Size = New System.Drawing.Size(377, 206)
        Me.BerWahl.TabIndex = 116
        Me.BerWahl.TabStop = False
        Me.BerWahl.Text = "BerWahl"
        '
        'BereinigungStart
        '
        Me.BereinigungStart.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BereinigungStart.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BereinigungStart.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BereinigungStart.Location = New System.Drawing.Point(16, 173)
        Me.BereinigungStart.Name = "BereinigungStart"
        Me.BereinigungStart.Size = New System.Drawing.Size(345, 23)
        Me.BereinigungStart.TabIndex = 116
        Me.BereinigungStart.Text = "BereinigungStart"
        '
        'SC1
        '
        Me.SC1.BackColor = System.Drawing.SystemColors.AppWorkspace
        Me.SC1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SC1.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SC1.Location = New System.Drawing.Point(0, 0)
        Me.SC1.Name = "SC1"
        '
        'SC1.Panel1
        '
        Me.SC1.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.SC1.Panel1.Controls.Add(Me.Erweitern)
        Me.SC1.Panel1.Controls.Add(Me.PictureBox1)
        Me.SC1.Panel1.Controls.Add(Me.T2)
        Me.SC1.Panel1.Controls.Add(Me.OK_Button)
        Me.SC1.Panel1.Controls.Add(Me.moBild)
        Me.SC1.Panel1.Controls.Add(Me.Cancel_Button)
        Me.SC1.Panel1.Controls.Add(Me.T1)
        Me.SC1.Panel1.Controls.Add(Me.moCad)
        '
        'SC1.Panel2
        '
        Me.SC1.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.SC1.Panel2.Controls.Add(Me.DataText)
        Me.SC1.Panel2.Controls.Add(Me.DataVor)
        Me.SC1.Panel2.Controls.Add(Me.DwgVor)
        Me.SC1.Panel2.Controls.Add(Me.PictureBox2)
        Me.SC1.Panel2.Controls.Add(Me.T3)
        Me.SC1.Panel2.Controls.Add(Me.BerWahl)
        Me.SC1.Panel2.Controls.Add(Me.DatenDwgPrüfen)
        Me.SC1.Panel2.Controls.Add(Me.DwgText)
        Me.SC1.Size = New System.Drawing.Size(794, 425)
        Me.SC1.SplitterDistance = 400
        Me.SC1.TabIndex = 118
        '
        'Erweitern
        '
        Me.Erweitern.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Erweitern.BackgroundImage = Global.PellaTra.My.Resources.Resources.mnuTsErw0
        Me.Erweitern.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Erweitern.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Erweitern.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Erweitern.Location = New System.Drawing.Point(342, 282)
        Me.Erweitern.Name = "Erweitern"
        Me.Erweitern.Size = New System.Drawing.Size(42, 23)
        Me.Erweitern.TabIndex = 110
        '
        'PictureBox2
        '
        Me.PictureBox2.BackgroundImage = Global.PellaTra.My.Resources.Resources.MSG_Abbruch
        Me.PictureBox2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox2.Location = New System.Drawing.Point(3, 0)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(52, 58)
        Me.PictureBox2.TabIndex = 118
        Me.PictureBox2.TabStop = False
        '
        'T3
        '
        Me.T3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T3.Location = New System.Drawing.Point(61, 0)
        Me.T3.Name = "T3"
        Me.T3.Size = New System.Drawing.Size(317, 58)
        Me.T3.TabIndex = 117
        Me.T3.Text = "T3"
        Me.T3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DwgVor
        '
        Me.DwgVor.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DwgVor.FormattingEnabled = True
        Me.DwgVor.Location = New System.Drawing.Point(26, 346)
        Me.DwgVor.Name = "DwgVor"
        Me.DwgVor.Size = New System.Drawing.Size(161, 65)
        Me.DwgVor.TabIndex = 119
        '
        'DataVor
        '
        Me.DataVor.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DataVor.FormattingEnabled = True
        Me.DataVor.Location = New System.Drawing.Point(208, 346)
        Me.DataVor.Name = "DataVor"
        Me.DataVor.Size = New System.Drawing.Size(163, 65)
        Me.DataVor.TabIndex = 120
        '
        'DwgText
        '
        Me.DwgText.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.DwgText.Location = New System.Drawing.Point(26, 332)
        Me.DwgText.Name = "DwgText"
        Me.DwgText.Size = New System.Drawing.Size(161, 15)
        Me.DwgText.TabIndex = 121
        Me.DwgText.Text = "DwgText"
        Me.DwgText.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'DataText
        '
        Me.DataText.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.DataText.Location = New System.Drawing.Point(210, 330)
        Me.DataText.Name = "DataText"
        Me.DataText.Size = New System.Drawing.Size(161, 15)
        Me.DataText.TabIndex = 122
        Me.DataText.Text = "DataText"
        Me.DataText.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'ProjektverwaltungSynDwgData
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(794, 425)
        Me.ControlBox = False
        Me.Controls.Add(Me.SC1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ProjektverwaltungSynDwgData"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ProjektverwaltungBereinigen"
        Me.TopMost = True
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.moCad.ResumeLayout(False)
        Me.moBild.ResumeLayout(False)
        Me.BerWahl.ResumeLayout(False)
        Me.SC1.Panel1.ResumeLayout(False)
        Me.SC1.Panel2.ResumeLayout(False)
        CType(Me.SC1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SC1.ResumeLayout(False)
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents T1 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents T2 As System.Windows.Forms.Label
    Public WithEvents moCad1 As System.Windows.Forms.RadioButton
    Public WithEvents moCad2 As System.Windows.Forms.RadioButton
    Friend WithEvents moCad As System.Windows.Forms.GroupBox
    Friend WithEvents moBild As System.Windows.Forms.GroupBox
    Public WithEvents moBild3 As System.Windows.Forms.RadioButton
    Public WithEvents moBild2 As System.Windows.Forms.RadioButton
    Public WithEvents moBild1 As System.Windows.Forms.RadioButton
    Friend WithEvents DatenDwgPrüfen As System.Windows.Forms.Button
    Public WithEvents Wahl_4 As System.Windows.Forms.CheckBox
    Public WithEvents Wahl_3 As System.Windows.Forms.CheckBox
    Public WithEvents Wahl_2 As System.Windows.Forms.CheckBox
    Public WithEvents Wahl_1 As System.Windows.Forms.CheckBox
    Public WithEvents Wahl_0 As System.Windows.Forms.CheckBox
    Friend WithEvents BerWahl As System.Windows.Forms.GroupBox
    Friend WithEvents BereinigungStart As System.Windows.Forms.Button
    Friend WithEvents SC1 As System.Windows.Forms.SplitContainer
    Friend WithEvents Erweitern As System.Windows.Forms.Button
    Friend WithEvents TT As System.Windows.Forms.ToolTip
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents T3 As System.Windows.Forms.Label
    Friend WithEvents DataVor As System.Windows.Forms.ListBox
    Friend WithEvents DwgVor As System.Windows.Forms.ListBox
    Friend WithEvents DataText As System.Windows.Forms.Label
    Friend WithEvents DwgText As System.Windows.Forms.Label
End Class
