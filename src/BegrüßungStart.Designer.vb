<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BegrüßungStart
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
        Me.InfoText_2 = New System.Windows.Forms.Label()
        Me.InfoText_3 = New System.Windows.Forms.Label()
        Me.InfoText_4 = New System.Windows.Forms.Label()
        Me.regRegB = New System.Windows.Forms.Button()
        Me.regAkaB = New System.Windows.Forms.Button()
        Me.regAkCodeW = New System.Windows.Forms.TextBox()
        Me.regBemW = New System.Windows.Forms.TextBox()
        Me.regHaendlerW = New System.Windows.Forms.ComboBox()
        Me.regAnredeW = New System.Windows.Forms.TextBox()
        Me.regStrasseW = New System.Windows.Forms.TextBox()
        Me.regNamenW = New System.Windows.Forms.TextBox()
        Me.regVornamenW = New System.Windows.Forms.TextBox()
        Me.regFirmaW = New System.Windows.Forms.TextBox()
        Me.regPzlW = New System.Windows.Forms.TextBox()
        Me.regEmailW = New System.Windows.Forms.TextBox()
        Me.regOrtW = New System.Windows.Forms.TextBox()
        Me.regLandW = New System.Windows.Forms.TextBox()
        Me.regFirmaT = New System.Windows.Forms.Label()
        Me.regAnredeT = New System.Windows.Forms.Label()
        Me.regHaendlerT = New System.Windows.Forms.Label()
        Me.regNamenT = New System.Windows.Forms.Label()
        Me.regStrasseT = New System.Windows.Forms.Label()
        Me.regVornamenT = New System.Windows.Forms.Label()
        Me.regAkCodeT = New System.Windows.Forms.Label()
        Me.regPlzT = New System.Windows.Forms.Label()
        Me.regOrtT = New System.Windows.Forms.Label()
        Me.regEmailT = New System.Windows.Forms.Label()
        Me.regLandT = New System.Windows.Forms.Label()
        Me.Weiter = New System.Windows.Forms.Button()
        Me.TestVersionAnfordern = New System.Windows.Forms.Button()
        Me.TT = New System.Windows.Forms.ToolTip(Me.components)
        Me.CodeEin = New System.Windows.Forms.Button()
        Me.Statusbar = New System.Windows.Forms.ToolStrip()
        Me.Beenden = New System.Windows.Forms.ToolStripButton()
        Me.Hilfe = New System.Windows.Forms.ToolStripButton()
        Me.deutsch = New System.Windows.Forms.ToolStripButton()
        Me.englisch = New System.Windows.Forms.ToolStripButton()
        Me.RegZurück = New System.Windows.Forms.ToolStripButton()
        Me.Rechte = New System.Windows.Forms.ToolStripLabel()
        Me.PanelEinCode = New System.Windows.Forms.Panel()
        Me.regAkNamenW = New System.Windows.Forms.TextBox()
        Me.regAkCodeInfo = New System.Windows.Forms.Label()
        Me.regAkNamenT = New System.Windows.Forms.Label()
        Me.PB = New System.Windows.Forms.ProgressBar()
        Me.regB = New System.Windows.Forms.Button()
        Me.PanelDatenEin = New System.Windows.Forms.Panel()
        Me.regBemT = New System.Windows.Forms.Label()
        Me.AkAnfordern = New System.Windows.Forms.Button()
        Me.PanelButtosAk = New System.Windows.Forms.Panel()
        Me.PanelButtosReg = New System.Windows.Forms.Panel()
        Me.PanelMenü = New System.Windows.Forms.Panel()
        Me.ProgWahl = New System.Windows.Forms.ToolStrip()
        Me.ProgWahl_2D = New System.Windows.Forms.ToolStripButton()
        Me.ProgWahl_3D = New System.Windows.Forms.ToolStripButton()
        Me.ProgWahl_3Q = New System.Windows.Forms.ToolStripButton()
        Me.ProgWahl_BS = New System.Windows.Forms.ToolStripButton()
        Me.ProgWahl_Te = New System.Windows.Forms.ToolStripButton()
        Me.ProgWahlText = New System.Windows.Forms.Label()
        Me.InfoText_1 = New System.Windows.Forms.Label()
        Me.Bild = New System.Windows.Forms.PictureBox()
        Me.PanelInfo = New System.Windows.Forms.Panel()
        Me.InfoText_5 = New System.Windows.Forms.Label()
        Me.Statusbar.SuspendLayout()
        Me.PanelEinCode.SuspendLayout()
        Me.PanelDatenEin.SuspendLayout()
        Me.PanelButtosAk.SuspendLayout()
        Me.PanelButtosReg.SuspendLayout()
        Me.PanelMenü.SuspendLayout()
        Me.ProgWahl.SuspendLayout()
        CType(Me.Bild, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelInfo.SuspendLayout()
        Me.SuspendLayout()
        '
        'InfoText_2
        '
        Me.InfoText_2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.InfoText_2.BackColor = System.Drawing.Color.Transparent
        Me.InfoText_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.InfoText_2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.InfoText_2.Font = New System.Drawing.Font("Swis721 BlkEx BT", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InfoText_2.ForeColor = System.Drawing.Color.MediumBlue
        Me.InfoText_2.Location = New System.Drawing.Point(129, 2)
        Me.InfoText_2.Name = "InfoText_2"
        Me.InfoText_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.InfoText_2.Size = New System.Drawing.Size(381, 36)
        Me.InfoText_2.TabIndex = 42
        Me.InfoText_2.Text = "InfoText_2"
        Me.InfoText_2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'InfoText_3
        '
        Me.InfoText_3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.InfoText_3.BackColor = System.Drawing.Color.Transparent
        Me.InfoText_3.Cursor = System.Windows.Forms.Cursors.Default
        Me.InfoText_3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.InfoText_3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InfoText_3.ForeColor = System.Drawing.Color.Navy
        Me.InfoText_3.Location = New System.Drawing.Point(138, 49)
        Me.InfoText_3.Name = "InfoText_3"
        Me.InfoText_3.Padding = New System.Windows.Forms.Padding(0, 0, 4, 0)
        Me.InfoText_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.InfoText_3.Size = New System.Drawing.Size(371, 17)
        Me.InfoText_3.TabIndex = 44
        Me.InfoText_3.Text = "InfoText_3"
        Me.InfoText_3.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'InfoText_4
        '
        Me.InfoText_4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.InfoText_4.BackColor = System.Drawing.Color.Transparent
        Me.InfoText_4.Cursor = System.Windows.Forms.Cursors.Default
        Me.InfoText_4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.InfoText_4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InfoText_4.ForeColor = System.Drawing.Color.Navy
        Me.InfoText_4.Location = New System.Drawing.Point(138, 66)
        Me.InfoText_4.Name = "InfoText_4"
        Me.InfoText_4.Padding = New System.Windows.Forms.Padding(0, 0, 4, 0)
        Me.InfoText_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.InfoText_4.Size = New System.Drawing.Size(371, 16)
        Me.InfoText_4.TabIndex = 45
        Me.InfoText_4.Text = "InfoText_4"
        Me.InfoText_4.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'regRegB
        '
        Me.regRegB.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.regRegB.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.regRegB.Cursor = System.Windows.Forms.Cursors.Hand
        Me.regRegB.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.regRegB.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.regRegB.ForeColor = System.Drawing.SystemColors.ControlText
        Me.regRegB.Image = My.Resources.Resources.eMailSenden
        Me.regRegB.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.regRegB.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.regRegB.Location = New System.Drawing.Point(8, 10)
        Me.regRegB.Name = "regRegB"
        Me.regRegB.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.regRegB.Size = New System.Drawing.Size(496, 30)
        Me.regRegB.TabIndex = 150
        Me.regRegB.Text = "regRegB"
        Me.regRegB.UseVisualStyleBackColor = False
        '
        'regAkaB
        '
        Me.regAkaB.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.regAkaB.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.regAkaB.Cursor = System.Windows.Forms.Cursors.Hand
        Me.regAkaB.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.regAkaB.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.regAkaB.ForeColor = System.Drawing.SystemColors.ControlText
        Me.regAkaB.Image = My.Resources.Resources.eMailSenden
        Me.regAkaB.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.regAkaB.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.regAkaB.Location = New System.Drawing.Point(8, 10)
        Me.regAkaB.Name = "regAkaB"
        Me.regAkaB.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.regAkaB.Size = New System.Drawing.Size(496, 30)
        Me.regAkaB.TabIndex = 148
        Me.regAkaB.Text = "regAkaB"
        Me.regAkaB.UseVisualStyleBackColor = False
        '
        'regAkCodeW
        '
        Me.regAkCodeW.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.regAkCodeW.BackColor = System.Drawing.Color.White
        Me.regAkCodeW.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.regAkCodeW.Font = New System.Drawing.Font("Consolas", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.regAkCodeW.ForeColor = System.Drawing.Color.Black
        Me.regAkCodeW.Location = New System.Drawing.Point(8, 100)
        Me.regAkCodeW.Margin = New System.Windows.Forms.Padding(0)
        Me.regAkCodeW.MaxLength = 100
        Me.regAkCodeW.Name = "regAkCodeW"
        Me.regAkCodeW.Size = New System.Drawing.Size(495, 19)
        Me.regAkCodeW.TabIndex = 135
        Me.regAkCodeW.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.regAkCodeW.WordWrap = False
        '
        'regBemW
        '
        Me.regBemW.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.regBemW.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.regBemW.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.regBemW.Location = New System.Drawing.Point(129, 237)
        Me.regBemW.Multiline = True
        Me.regBemW.Name = "regBemW"
        Me.regBemW.Size = New System.Drawing.Size(375, 41)
        Me.regBemW.TabIndex = 146
        '
        'regHaendlerW
        '
        Me.regHaendlerW.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.regHaendlerW.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.regHaendlerW.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.regHaendlerW.FormattingEnabled = True
        Me.regHaendlerW.Location = New System.Drawing.Point(129, 209)
        Me.regHaendlerW.Name = "regHaendlerW"
        Me.regHaendlerW.Size = New System.Drawing.Size(375, 21)
        Me.regHaendlerW.TabIndex = 145
        '
        'regAnredeW
        '
        Me.regAnredeW.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.regAnredeW.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.regAnredeW.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.regAnredeW.Location = New System.Drawing.Point(129, 40)
        Me.regAnredeW.Name = "regAnredeW"
        Me.regAnredeW.Size = New System.Drawing.Size(375, 13)
        Me.regAnredeW.TabIndex = 124
        '
        'regStrasseW
        '
        Me.regStrasseW.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.regStrasseW.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.regStrasseW.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.regStrasseW.Location = New System.Drawing.Point(129, 102)
        Me.regStrasseW.Name = "regStrasseW"
        Me.regStrasseW.Size = New System.Drawing.Size(375, 13)
        Me.regStrasseW.TabIndex = 128
        '
        'regNamenW
        '
        Me.regNamenW.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.regNamenW.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.regNamenW.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.regNamenW.Location = New System.Drawing.Point(129, 82)
        Me.regNamenW.Name = "regNamenW"
        Me.regNamenW.Size = New System.Drawing.Size(375, 13)
        Me.regNamenW.TabIndex = 127
        '
        'regVornamenW
        '
        Me.regVornamenW.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.regVornamenW.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.regVornamenW.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.regVornamenW.Location = New System.Drawing.Point(129, 61)
        Me.regVornamenW.Name = "regVornamenW"
        Me.regVornamenW.Size = New System.Drawing.Size(375, 13)
        Me.regVornamenW.TabIndex = 125
        '
        'regFirmaW
        '
        Me.regFirmaW.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.regFirmaW.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.regFirmaW.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.regFirmaW.Location = New System.Drawing.Point(129, 19)
        Me.regFirmaW.Name = "regFirmaW"
        Me.regFirmaW.Size = New System.Drawing.Size(375, 13)
        Me.regFirmaW.TabIndex = 122
        '
        'regPzlW
        '
        Me.regPzlW.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.regPzlW.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.regPzlW.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.regPzlW.Location = New System.Drawing.Point(129, 126)
        Me.regPzlW.Name = "regPzlW"
        Me.regPzlW.Size = New System.Drawing.Size(375, 13)
        Me.regPzlW.TabIndex = 129
        '
        'regEmailW
        '
        Me.regEmailW.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.regEmailW.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.regEmailW.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.regEmailW.Location = New System.Drawing.Point(129, 189)
        Me.regEmailW.Name = "regEmailW"
        Me.regEmailW.Size = New System.Drawing.Size(375, 13)
        Me.regEmailW.TabIndex = 134
        '
        'regOrtW
        '
        Me.regOrtW.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.regOrtW.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.regOrtW.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.regOrtW.Location = New System.Drawing.Point(129, 146)
        Me.regOrtW.Name = "regOrtW"
        Me.regOrtW.Size = New System.Drawing.Size(375, 13)
        Me.regOrtW.TabIndex = 131
        '
        'regLandW
        '
        Me.regLandW.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.regLandW.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.regLandW.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.regLandW.Location = New System.Drawing.Point(129, 168)
        Me.regLandW.Name = "regLandW"
        Me.regLandW.Size = New System.Drawing.Size(375, 13)
        Me.regLandW.TabIndex = 133
        '
        'regFirmaT
        '
        Me.regFirmaT.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.regFirmaT.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.regFirmaT.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.regFirmaT.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.regFirmaT.Location = New System.Drawing.Point(11, 16)
        Me.regFirmaT.Name = "regFirmaT"
        Me.regFirmaT.Padding = New System.Windows.Forms.Padding(2, 0, 0, 0)
        Me.regFirmaT.Size = New System.Drawing.Size(496, 19)
        Me.regFirmaT.TabIndex = 132
        Me.regFirmaT.Text = "regFirmaT"
        '
        'regAnredeT
        '
        Me.regAnredeT.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.regAnredeT.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.regAnredeT.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.regAnredeT.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.regAnredeT.Location = New System.Drawing.Point(11, 37)
        Me.regAnredeT.Name = "regAnredeT"
        Me.regAnredeT.Padding = New System.Windows.Forms.Padding(2, 0, 0, 0)
        Me.regAnredeT.Size = New System.Drawing.Size(496, 19)
        Me.regAnredeT.TabIndex = 123
        Me.regAnredeT.Text = "regAnredeT"
        '
        'regHaendlerT
        '
        Me.regHaendlerT.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.regHaendlerT.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.regHaendlerT.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.regHaendlerT.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.regHaendlerT.Location = New System.Drawing.Point(11, 207)
        Me.regHaendlerT.Name = "regHaendlerT"
        Me.regHaendlerT.Padding = New System.Windows.Forms.Padding(2, 0, 0, 0)
        Me.regHaendlerT.Size = New System.Drawing.Size(496, 25)
        Me.regHaendlerT.TabIndex = 144
        Me.regHaendlerT.Text = "regHaendlerT"
        '
        'regNamenT
        '
        Me.regNamenT.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.regNamenT.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.regNamenT.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.regNamenT.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.regNamenT.Location = New System.Drawing.Point(11, 79)
        Me.regNamenT.Name = "regNamenT"
        Me.regNamenT.Padding = New System.Windows.Forms.Padding(2, 0, 0, 0)
        Me.regNamenT.Size = New System.Drawing.Size(496, 19)
        Me.regNamenT.TabIndex = 126
        Me.regNamenT.Text = "regNamenT"
        '
        'regStrasseT
        '
        Me.regStrasseT.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.regStrasseT.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.regStrasseT.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.regStrasseT.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.regStrasseT.Location = New System.Drawing.Point(11, 100)
        Me.regStrasseT.Name = "regStrasseT"
        Me.regStrasseT.Padding = New System.Windows.Forms.Padding(2, 0, 0, 0)
        Me.regStrasseT.Size = New System.Drawing.Size(496, 19)
        Me.regStrasseT.TabIndex = 143
        Me.regStrasseT.Text = "regStrasseT"
        '
        'regVornamenT
        '
        Me.regVornamenT.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.regVornamenT.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.regVornamenT.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.regVornamenT.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.regVornamenT.Location = New System.Drawing.Point(11, 58)
        Me.regVornamenT.Name = "regVornamenT"
        Me.regVornamenT.Padding = New System.Windows.Forms.Padding(2, 0, 0, 0)
        Me.regVornamenT.Size = New System.Drawing.Size(496, 19)
        Me.regVornamenT.TabIndex = 130
        Me.regVornamenT.Text = "regVornamenT"
        '
        'regAkCodeT
        '
        Me.regAkCodeT.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.regAkCodeT.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.regAkCodeT.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.regAkCodeT.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.regAkCodeT.Location = New System.Drawing.Point(1, 87)
        Me.regAkCodeT.Name = "regAkCodeT"
        Me.regAkCodeT.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.regAkCodeT.Size = New System.Drawing.Size(509, 42)
        Me.regAkCodeT.TabIndex = 142
        Me.regAkCodeT.Text = "regAkCodeT"
        '
        'regPlzT
        '
        Me.regPlzT.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.regPlzT.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.regPlzT.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.regPlzT.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.regPlzT.Location = New System.Drawing.Point(11, 122)
        Me.regPlzT.Name = "regPlzT"
        Me.regPlzT.Padding = New System.Windows.Forms.Padding(2, 0, 0, 0)
        Me.regPlzT.Size = New System.Drawing.Size(496, 19)
        Me.regPlzT.TabIndex = 136
        Me.regPlzT.Text = "regPlzT"
        '
        'regOrtT
        '
        Me.regOrtT.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.regOrtT.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.regOrtT.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.regOrtT.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.regOrtT.Location = New System.Drawing.Point(11, 144)
        Me.regOrtT.Name = "regOrtT"
        Me.regOrtT.Padding = New System.Windows.Forms.Padding(2, 0, 0, 0)
        Me.regOrtT.Size = New System.Drawing.Size(496, 19)
        Me.regOrtT.TabIndex = 137
        Me.regOrtT.Text = "regOrtT"
        '
        'regEmailT
        '
        Me.regEmailT.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.regEmailT.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.regEmailT.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.regEmailT.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.regEmailT.Location = New System.Drawing.Point(11, 186)
        Me.regEmailT.Name = "regEmailT"
        Me.regEmailT.Padding = New System.Windows.Forms.Padding(2, 0, 0, 0)
        Me.regEmailT.Size = New System.Drawing.Size(496, 19)
        Me.regEmailT.TabIndex = 139
        Me.regEmailT.Text = "regEmailT"
        '
        'regLandT
        '
        Me.regLandT.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.regLandT.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.regLandT.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.regLandT.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.regLandT.Location = New System.Drawing.Point(11, 165)
        Me.regLandT.Name = "regLandT"
        Me.regLandT.Padding = New System.Windows.Forms.Padding(2, 0, 0, 0)
        Me.regLandT.Size = New System.Drawing.Size(496, 19)
        Me.regLandT.TabIndex = 138
        Me.regLandT.Text = "regLandT"
        '
        'Weiter
        '
        Me.Weiter.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Weiter.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.Weiter.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Weiter.FlatAppearance.BorderColor = System.Drawing.SystemColors.ActiveCaption
        Me.Weiter.FlatAppearance.BorderSize = 2
        Me.Weiter.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Weiter.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Weiter.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Weiter.ForeColor = System.Drawing.Color.Blue
        Me.Weiter.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Weiter.Location = New System.Drawing.Point(6, 130)
        Me.Weiter.Margin = New System.Windows.Forms.Padding(0)
        Me.Weiter.Name = "Weiter"
        Me.Weiter.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Weiter.Size = New System.Drawing.Size(497, 30)
        Me.Weiter.TabIndex = 154
        Me.Weiter.Text = "Weiter"
        Me.Weiter.UseVisualStyleBackColor = False
        '
        'TestVersionAnfordern
        '
        Me.TestVersionAnfordern.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TestVersionAnfordern.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.TestVersionAnfordern.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TestVersionAnfordern.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.TestVersionAnfordern.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TestVersionAnfordern.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TestVersionAnfordern.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TestVersionAnfordern.Location = New System.Drawing.Point(6, 205)
        Me.TestVersionAnfordern.Name = "TestVersionAnfordern"
        Me.TestVersionAnfordern.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TestVersionAnfordern.Size = New System.Drawing.Size(340, 23)
        Me.TestVersionAnfordern.TabIndex = 155
        Me.TestVersionAnfordern.Text = "TestVersionAnfordern"
        Me.TestVersionAnfordern.UseVisualStyleBackColor = False
        '
        'TT
        '
        Me.TT.BackColor = System.Drawing.Color.BlanchedAlmond
        Me.TT.IsBalloon = True
        Me.TT.ShowAlways = True
        Me.TT.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.TT.ToolTipTitle = "PM"
        '
        'CodeEin
        '
        Me.CodeEin.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CodeEin.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.CodeEin.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CodeEin.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CodeEin.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CodeEin.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CodeEin.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CodeEin.Location = New System.Drawing.Point(363, 205)
        Me.CodeEin.Name = "CodeEin"
        Me.CodeEin.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CodeEin.Size = New System.Drawing.Size(140, 54)
        Me.CodeEin.TabIndex = 159
        Me.CodeEin.Text = "CodeEin"
        Me.CodeEin.UseVisualStyleBackColor = False
        '
        'Statusbar
        '
        Me.Statusbar.BackColor = System.Drawing.Color.White
        Me.Statusbar.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Statusbar.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.Statusbar.ImageScalingSize = New System.Drawing.Size(18, 18)
        Me.Statusbar.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Beenden, Me.Hilfe, Me.deutsch, Me.englisch, Me.RegZurück, Me.Rechte})
        Me.Statusbar.Location = New System.Drawing.Point(10, 1045)
        Me.Statusbar.Name = "Statusbar"
        Me.Statusbar.Padding = New System.Windows.Forms.Padding(0, 5, 0, 0)
        Me.Statusbar.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.Statusbar.Size = New System.Drawing.Size(512, 31)
        Me.Statusbar.TabIndex = 151
        Me.Statusbar.Text = "Statusbar"
        '
        'Beenden
        '
        Me.Beenden.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.Beenden.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Beenden.Image = My.Resources.Resources.mnuTsAus
        Me.Beenden.ImageTransparentColor = System.Drawing.Color.White
        Me.Beenden.Margin = New System.Windows.Forms.Padding(0)
        Me.Beenden.Name = "Beenden"
        Me.Beenden.Size = New System.Drawing.Size(23, 26)
        '
        'Hilfe
        '
        Me.Hilfe.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.Hilfe.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Hilfe.Image = My.Resources.Resources.mnuTsHil
        Me.Hilfe.ImageTransparentColor = System.Drawing.Color.White
        Me.Hilfe.Margin = New System.Windows.Forms.Padding(0)
        Me.Hilfe.Name = "Hilfe"
        Me.Hilfe.Size = New System.Drawing.Size(23, 26)
        '
        'deutsch
        '
        Me.deutsch.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.deutsch.Image = My.Resources.Resources.EINST_SP_deu
        Me.deutsch.ImageTransparentColor = System.Drawing.Color.White
        Me.deutsch.Margin = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.deutsch.Name = "deutsch"
        Me.deutsch.Size = New System.Drawing.Size(23, 26)
        '
        'englisch
        '
        Me.englisch.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.englisch.Image = My.Resources.Resources.EINST_SP_EngUsa
        Me.englisch.ImageTransparentColor = System.Drawing.Color.White
        Me.englisch.Margin = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.englisch.Name = "englisch"
        Me.englisch.Padding = New System.Windows.Forms.Padding(0, 2, 2, 2)
        Me.englisch.Size = New System.Drawing.Size(24, 26)
        '
        'RegZurück
        '
        Me.RegZurück.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.RegZurück.Image = My.Resources.Resources.mnuTsLöschen
        Me.RegZurück.ImageTransparentColor = System.Drawing.Color.White
        Me.RegZurück.Margin = New System.Windows.Forms.Padding(30, 0, 0, 0)
        Me.RegZurück.Name = "RegZurück"
        Me.RegZurück.Size = New System.Drawing.Size(23, 26)
        Me.RegZurück.Text = "ToolStripButton1"
        '
        'Rechte
        '
        Me.Rechte.AutoSize = False
        Me.Rechte.Name = "Rechte"
        Me.Rechte.Size = New System.Drawing.Size(340, 23)
        Me.Rechte.Text = "Rechte"
        '
        'PanelEinCode
        '
        Me.PanelEinCode.BackColor = System.Drawing.Color.White
        Me.PanelEinCode.Controls.Add(Me.regAkNamenW)
        Me.PanelEinCode.Controls.Add(Me.regAkCodeInfo)
        Me.PanelEinCode.Controls.Add(Me.regAkCodeW)
        Me.PanelEinCode.Controls.Add(Me.regAkNamenT)
        Me.PanelEinCode.Controls.Add(Me.regAkCodeT)
        Me.PanelEinCode.Controls.Add(Me.PB)
        Me.PanelEinCode.Controls.Add(Me.regB)
        Me.PanelEinCode.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelEinCode.Location = New System.Drawing.Point(10, 809)
        Me.PanelEinCode.Name = "PanelEinCode"
        Me.PanelEinCode.Padding = New System.Windows.Forms.Padding(5)
        Me.PanelEinCode.Size = New System.Drawing.Size(512, 236)
        Me.PanelEinCode.TabIndex = 161
        '
        'regAkNamenW
        '
        Me.regAkNamenW.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.regAkNamenW.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.regAkNamenW.Font = New System.Drawing.Font("Consolas", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.regAkNamenW.ForeColor = System.Drawing.Color.Black
        Me.regAkNamenW.Location = New System.Drawing.Point(7, 152)
        Me.regAkNamenW.Margin = New System.Windows.Forms.Padding(0)
        Me.regAkNamenW.MaxLength = 100
        Me.regAkNamenW.Name = "regAkNamenW"
        Me.regAkNamenW.Size = New System.Drawing.Size(496, 19)
        Me.regAkNamenW.TabIndex = 152
        Me.regAkNamenW.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.regAkNamenW.WordWrap = False
        '
        'regAkCodeInfo
        '
        Me.regAkCodeInfo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.regAkCodeInfo.BackColor = System.Drawing.Color.White
        Me.regAkCodeInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.regAkCodeInfo.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.regAkCodeInfo.Location = New System.Drawing.Point(5, 5)
        Me.regAkCodeInfo.Name = "regAkCodeInfo"
        Me.regAkCodeInfo.Padding = New System.Windows.Forms.Padding(2, 0, 0, 0)
        Me.regAkCodeInfo.Size = New System.Drawing.Size(502, 75)
        Me.regAkCodeInfo.TabIndex = 149
        Me.regAkCodeInfo.Text = "regAkCodeInfo"
        '
        'regAkNamenT
        '
        Me.regAkNamenT.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.regAkNamenT.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.regAkNamenT.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.regAkNamenT.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.regAkNamenT.Location = New System.Drawing.Point(1, 138)
        Me.regAkNamenT.Name = "regAkNamenT"
        Me.regAkNamenT.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.regAkNamenT.Size = New System.Drawing.Size(509, 42)
        Me.regAkNamenT.TabIndex = 153
        Me.regAkNamenT.Text = "regAkNamenT"
        '
        'PB
        '
        Me.PB.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PB.Location = New System.Drawing.Point(7, 205)
        Me.PB.Name = "PB"
        Me.PB.Size = New System.Drawing.Size(497, 15)
        Me.PB.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.PB.TabIndex = 155
        Me.PB.Visible = False
        '
        'regB
        '
        Me.regB.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.regB.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.regB.Cursor = System.Windows.Forms.Cursors.Hand
        Me.regB.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.regB.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.regB.ForeColor = System.Drawing.SystemColors.ControlText
        Me.regB.Image = My.Resources.Resources.mnuTsOK
        Me.regB.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.regB.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.regB.Location = New System.Drawing.Point(8, 197)
        Me.regB.Name = "regB"
        Me.regB.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.regB.Size = New System.Drawing.Size(496, 30)
        Me.regB.TabIndex = 154
        Me.regB.Text = "regB"
        Me.regB.UseVisualStyleBackColor = False
        '
        'PanelDatenEin
        '
        Me.PanelDatenEin.BackColor = System.Drawing.Color.White
        Me.PanelDatenEin.Controls.Add(Me.regFirmaW)
        Me.PanelDatenEin.Controls.Add(Me.regVornamenW)
        Me.PanelDatenEin.Controls.Add(Me.regPzlW)
        Me.PanelDatenEin.Controls.Add(Me.regNamenW)
        Me.PanelDatenEin.Controls.Add(Me.regEmailW)
        Me.PanelDatenEin.Controls.Add(Me.regStrasseW)
        Me.PanelDatenEin.Controls.Add(Me.regOrtW)
        Me.PanelDatenEin.Controls.Add(Me.regAnredeW)
        Me.PanelDatenEin.Controls.Add(Me.regLandW)
        Me.PanelDatenEin.Controls.Add(Me.regHaendlerW)
        Me.PanelDatenEin.Controls.Add(Me.regBemW)
        Me.PanelDatenEin.Controls.Add(Me.regFirmaT)
        Me.PanelDatenEin.Controls.Add(Me.regLandT)
        Me.PanelDatenEin.Controls.Add(Me.regEmailT)
        Me.PanelDatenEin.Controls.Add(Me.regOrtT)
        Me.PanelDatenEin.Controls.Add(Me.regPlzT)
        Me.PanelDatenEin.Controls.Add(Me.regVornamenT)
        Me.PanelDatenEin.Controls.Add(Me.regStrasseT)
        Me.PanelDatenEin.Controls.Add(Me.regNamenT)
        Me.PanelDatenEin.Controls.Add(Me.regHaendlerT)
        Me.PanelDatenEin.Controls.Add(Me.regAnredeT)
        Me.PanelDatenEin.Controls.Add(Me.regBemT)
        Me.PanelDatenEin.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelDatenEin.Location = New System.Drawing.Point(10, 421)
        Me.PanelDatenEin.Name = "PanelDatenEin"
        Me.PanelDatenEin.Size = New System.Drawing.Size(512, 288)
        Me.PanelDatenEin.TabIndex = 162
        '
        'regBemT
        '
        Me.regBemT.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.regBemT.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.regBemT.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.regBemT.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.regBemT.Location = New System.Drawing.Point(11, 234)
        Me.regBemT.Name = "regBemT"
        Me.regBemT.Padding = New System.Windows.Forms.Padding(2, 0, 0, 0)
        Me.regBemT.Size = New System.Drawing.Size(496, 47)
        Me.regBemT.TabIndex = 147
        Me.regBemT.Text = "regBemT"
        '
        'AkAnfordern
        '
        Me.AkAnfordern.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.AkAnfordern.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.AkAnfordern.Cursor = System.Windows.Forms.Cursors.Hand
        Me.AkAnfordern.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.AkAnfordern.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AkAnfordern.ForeColor = System.Drawing.SystemColors.ControlText
        Me.AkAnfordern.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.AkAnfordern.Location = New System.Drawing.Point(6, 236)
        Me.AkAnfordern.Name = "AkAnfordern"
        Me.AkAnfordern.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.AkAnfordern.Size = New System.Drawing.Size(340, 23)
        Me.AkAnfordern.TabIndex = 163
        Me.AkAnfordern.Text = "AkAnfordern"
        Me.AkAnfordern.UseVisualStyleBackColor = False
        '
        'PanelButtosAk
        '
        Me.PanelButtosAk.Controls.Add(Me.regAkaB)
        Me.PanelButtosAk.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelButtosAk.Location = New System.Drawing.Point(10, 759)
        Me.PanelButtosAk.Name = "PanelButtosAk"
        Me.PanelButtosAk.Size = New System.Drawing.Size(512, 50)
        Me.PanelButtosAk.TabIndex = 160
        '
        'PanelButtosReg
        '
        Me.PanelButtosReg.Controls.Add(Me.regRegB)
        Me.PanelButtosReg.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelButtosReg.Location = New System.Drawing.Point(10, 709)
        Me.PanelButtosReg.Name = "PanelButtosReg"
        Me.PanelButtosReg.Size = New System.Drawing.Size(512, 50)
        Me.PanelButtosReg.TabIndex = 164
        '
        'PanelMenü
        '
        Me.PanelMenü.BackColor = System.Drawing.Color.White
        Me.PanelMenü.Controls.Add(Me.Weiter)
        Me.PanelMenü.Controls.Add(Me.ProgWahl)
        Me.PanelMenü.Controls.Add(Me.TestVersionAnfordern)
        Me.PanelMenü.Controls.Add(Me.AkAnfordern)
        Me.PanelMenü.Controls.Add(Me.CodeEin)
        Me.PanelMenü.Controls.Add(Me.ProgWahlText)
        Me.PanelMenü.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelMenü.Location = New System.Drawing.Point(10, 131)
        Me.PanelMenü.Margin = New System.Windows.Forms.Padding(0)
        Me.PanelMenü.Name = "PanelMenü"
        Me.PanelMenü.Padding = New System.Windows.Forms.Padding(0, 10, 0, 0)
        Me.PanelMenü.Size = New System.Drawing.Size(512, 290)
        Me.PanelMenü.TabIndex = 165
        '
        'ProgWahl
        '
        Me.ProgWahl.AutoSize = False
        Me.ProgWahl.BackColor = System.Drawing.Color.White
        Me.ProgWahl.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ProgWahl.ImageScalingSize = New System.Drawing.Size(60, 60)
        Me.ProgWahl.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ProgWahl_2D, Me.ProgWahl_3D, Me.ProgWahl_3Q, Me.ProgWahl_BS, Me.ProgWahl_Te})
        Me.ProgWahl.Location = New System.Drawing.Point(0, 48)
        Me.ProgWahl.Name = "ProgWahl"
        Me.ProgWahl.Padding = New System.Windows.Forms.Padding(0, 5, 0, 0)
        Me.ProgWahl.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.ProgWahl.Size = New System.Drawing.Size(512, 78)
        Me.ProgWahl.TabIndex = 0
        Me.ProgWahl.Text = "ToolStrip1"
        '
        'ProgWahl_2D
        '
        Me.ProgWahl_2D.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ProgWahl_2D.DoubleClickEnabled = True
        Me.ProgWahl_2D.Image = My.Resources.Resources.PM_2D
        Me.ProgWahl_2D.ImageTransparentColor = System.Drawing.Color.White
        Me.ProgWahl_2D.Margin = New System.Windows.Forms.Padding(30, 0, 0, 0)
        Me.ProgWahl_2D.Name = "ProgWahl_2D"
        Me.ProgWahl_2D.Size = New System.Drawing.Size(64, 73)
        Me.ProgWahl_2D.Tag = "0"
        '
        'ProgWahl_3D
        '
        Me.ProgWahl_3D.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ProgWahl_3D.DoubleClickEnabled = True
        Me.ProgWahl_3D.Image = My.Resources.Resources.PM_3D
        Me.ProgWahl_3D.ImageTransparentColor = System.Drawing.Color.White
        Me.ProgWahl_3D.Margin = New System.Windows.Forms.Padding(30, 0, 0, 0)
        Me.ProgWahl_3D.Name = "ProgWahl_3D"
        Me.ProgWahl_3D.Size = New System.Drawing.Size(64, 73)
        Me.ProgWahl_3D.Tag = "1"
        '
        'ProgWahl_3Q
        '
        Me.ProgWahl_3Q.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ProgWahl_3Q.DoubleClickEnabled = True
        Me.ProgWahl_3Q.Image = My.Resources.Resources.PM_3D2
        Me.ProgWahl_3Q.ImageTransparentColor = System.Drawing.Color.White
        Me.ProgWahl_3Q.Margin = New System.Windows.Forms.Padding(30, 0, 0, 0)
        Me.ProgWahl_3Q.Name = "ProgWahl_3Q"
        Me.ProgWahl_3Q.Size = New System.Drawing.Size(64, 73)
        Me.ProgWahl_3Q.Tag = "2"
        '
        'ProgWahl_BS
        '
        Me.ProgWahl_BS.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ProgWahl_BS.DoubleClickEnabled = True
        Me.ProgWahl_BS.Image = My.Resources.Resources.BS
        Me.ProgWahl_BS.ImageTransparentColor = System.Drawing.Color.White
        Me.ProgWahl_BS.Margin = New System.Windows.Forms.Padding(30, 0, 0, 0)
        Me.ProgWahl_BS.Name = "ProgWahl_BS"
        Me.ProgWahl_BS.Size = New System.Drawing.Size(64, 73)
        Me.ProgWahl_BS.Tag = "3"
        '
        'ProgWahl_Te
        '
        Me.ProgWahl_Te.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ProgWahl_Te.DoubleClickEnabled = True
        Me.ProgWahl_Te.Image = My.Resources.Resources.TE
        Me.ProgWahl_Te.ImageTransparentColor = System.Drawing.Color.White
        Me.ProgWahl_Te.Margin = New System.Windows.Forms.Padding(30, 0, 0, 0)
        Me.ProgWahl_Te.Name = "ProgWahl_Te"
        Me.ProgWahl_Te.Size = New System.Drawing.Size(64, 73)
        Me.ProgWahl_Te.Tag = "4"
        '
        'ProgWahlText
        '
        Me.ProgWahlText.BackColor = System.Drawing.Color.Transparent
        Me.ProgWahlText.Cursor = System.Windows.Forms.Cursors.Default
        Me.ProgWahlText.Dock = System.Windows.Forms.DockStyle.Top
        Me.ProgWahlText.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ProgWahlText.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ProgWahlText.ForeColor = System.Drawing.Color.Black
        Me.ProgWahlText.Location = New System.Drawing.Point(0, 10)
        Me.ProgWahlText.Name = "ProgWahlText"
        Me.ProgWahlText.Padding = New System.Windows.Forms.Padding(0, 0, 4, 0)
        Me.ProgWahlText.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ProgWahlText.Size = New System.Drawing.Size(512, 38)
        Me.ProgWahlText.TabIndex = 168
        Me.ProgWahlText.Text = "ProgWahlText"
        Me.ProgWahlText.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'InfoText_1
        '
        Me.InfoText_1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.InfoText_1.BackColor = System.Drawing.Color.Transparent
        Me.InfoText_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.InfoText_1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.InfoText_1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InfoText_1.ForeColor = System.Drawing.Color.Navy
        Me.InfoText_1.Location = New System.Drawing.Point(138, 82)
        Me.InfoText_1.Name = "InfoText_1"
        Me.InfoText_1.Padding = New System.Windows.Forms.Padding(0, 0, 4, 0)
        Me.InfoText_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.InfoText_1.Size = New System.Drawing.Size(371, 16)
        Me.InfoText_1.TabIndex = 167
        Me.InfoText_1.Text = "InfoText_1"
        Me.InfoText_1.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'Bild
        '
        Me.Bild.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Bild.Location = New System.Drawing.Point(0, 2)
        Me.Bild.Name = "Bild"
        Me.Bild.Size = New System.Drawing.Size(130, 130)
        Me.Bild.TabIndex = 43
        Me.Bild.TabStop = False
        '
        'PanelInfo
        '
        Me.PanelInfo.Controls.Add(Me.InfoText_5)
        Me.PanelInfo.Controls.Add(Me.Bild)
        Me.PanelInfo.Controls.Add(Me.InfoText_1)
        Me.PanelInfo.Controls.Add(Me.InfoText_2)
        Me.PanelInfo.Controls.Add(Me.InfoText_4)
        Me.PanelInfo.Controls.Add(Me.InfoText_3)
        Me.PanelInfo.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelInfo.Location = New System.Drawing.Point(10, 10)
        Me.PanelInfo.Name = "PanelInfo"
        Me.PanelInfo.Size = New System.Drawing.Size(512, 146)
        Me.PanelInfo.TabIndex = 169
        '
        'InfoText_5
        '
        Me.InfoText_5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.InfoText_5.BackColor = System.Drawing.Color.Transparent
        Me.InfoText_5.Cursor = System.Windows.Forms.Cursors.Default
        Me.InfoText_5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.InfoText_5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InfoText_5.ForeColor = System.Drawing.Color.Red
        Me.InfoText_5.Location = New System.Drawing.Point(131, 98)
        Me.InfoText_5.Name = "InfoText_5"
        Me.InfoText_5.Padding = New System.Windows.Forms.Padding(0, 0, 4, 0)
        Me.InfoText_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.InfoText_5.Size = New System.Drawing.Size(379, 34)
        Me.InfoText_5.TabIndex = 168
        Me.InfoText_5.Text = "InfoText_5"
        Me.InfoText_5.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'BegrüßungStart
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoValidate = System.Windows.Forms.AutoValidate.Disable
        Me.BackColor = System.Drawing.Color.White
        Me.CausesValidation = False
        Me.ClientSize = New System.Drawing.Size(532, 1086)
        Me.ControlBox = False
        Me.Controls.Add(Me.PanelMenü)
        Me.Controls.Add(Me.PanelDatenEin)
        Me.Controls.Add(Me.PanelButtosReg)
        Me.Controls.Add(Me.PanelButtosAk)
        Me.Controls.Add(Me.PanelInfo)
        Me.Controls.Add(Me.PanelEinCode)
        Me.Controls.Add(Me.Statusbar)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "BegrüßungStart"
        Me.Padding = New System.Windows.Forms.Padding(10)
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.TopMost = True
        Me.TransparencyKey = System.Drawing.Color.DimGray
        Me.Statusbar.ResumeLayout(False)
        Me.Statusbar.PerformLayout()
        Me.PanelEinCode.ResumeLayout(False)
        Me.PanelEinCode.PerformLayout()
        Me.PanelDatenEin.ResumeLayout(False)
        Me.PanelDatenEin.PerformLayout()
        Me.PanelButtosAk.ResumeLayout(False)
        Me.PanelButtosReg.ResumeLayout(False)
        Me.PanelMenü.ResumeLayout(False)
        Me.ProgWahl.ResumeLayout(False)
        Me.ProgWahl.PerformLayout()
        CType(Me.Bild, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelInfo.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents InfoText_2 As Label
    Friend WithEvents Bild As PictureBox
    Public WithEvents InfoText_3 As Label
    Public WithEvents InfoText_4 As Label
    Public WithEvents regRegB As Button
    Public WithEvents regAkaB As Button
    Friend WithEvents regAkCodeW As TextBox
    Friend WithEvents regBemW As TextBox
    Friend WithEvents regHaendlerW As ComboBox
    Friend WithEvents regAnredeW As TextBox
    Friend WithEvents regStrasseW As TextBox
    Friend WithEvents regNamenW As TextBox
    Friend WithEvents regVornamenW As TextBox
    Friend WithEvents regFirmaW As TextBox
    Friend WithEvents regPzlW As TextBox
    Friend WithEvents regEmailW As TextBox
    Friend WithEvents regOrtW As TextBox
    Friend WithEvents regLandW As TextBox
    Friend WithEvents regFirmaT As Label
    Friend WithEvents regAnredeT As Label
    Friend WithEvents regHaendlerT As Label
    Friend WithEvents regNamenT As Label
    Friend WithEvents regStrasseT As Label
    Friend WithEvents regVornamenT As Label
    Friend WithEvents regAkCodeT As Label
    Friend WithEvents regPlzT As Label
    Friend WithEvents regOrtT As Label
    Friend WithEvents regEmailT As Label
    Friend WithEvents regLandT As Label
    Public WithEvents Weiter As Button
    Public WithEvents TestVersionAnfordern As Button
    Friend WithEvents TT As ToolTip
    Public WithEvents CodeEin As Button
    Friend WithEvents PanelEinCode As Panel
    Friend WithEvents PanelDatenEin As Panel
    Friend WithEvents Statusbar As ToolStrip
    Friend WithEvents Beenden As ToolStripButton
    Friend WithEvents Hilfe As ToolStripButton
    Friend WithEvents deutsch As ToolStripButton
    Friend WithEvents englisch As ToolStripButton
    Public WithEvents AkAnfordern As Button
    Friend WithEvents PanelButtosAk As Panel
    Friend WithEvents PanelButtosReg As Panel
    Friend WithEvents PanelMenü As Panel
    Public WithEvents InfoText_1 As Label
    Friend WithEvents RegZurück As ToolStripButton
    Friend WithEvents ProgWahl As ToolStrip
    Friend WithEvents ProgWahl_2D As ToolStripButton
    Friend WithEvents ProgWahl_3D As ToolStripButton
    Friend WithEvents ProgWahl_3Q As ToolStripButton
    Friend WithEvents ProgWahl_BS As ToolStripButton
    Friend WithEvents ProgWahl_Te As ToolStripButton
    Friend WithEvents PanelInfo As Panel
    Public WithEvents ProgWahlText As Label
    Friend WithEvents regAkCodeInfo As Label
    Friend WithEvents regBemT As Label
    Friend WithEvents regAkNamenW As TextBox
    Friend WithEvents regAkNamenT As Label
    Public WithEvents regB As Button
    Friend WithEvents PB As ProgressBar
    Public WithEvents InfoText_5 As Label
    Friend WithEvents Rechte As ToolStripLabel
End Class
