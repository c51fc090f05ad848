Partial Friend Class Federn
    Inherits System.Windows.Forms.Form

    ' Aufbau des Fensters (die Designer-Teile deklarieren nur die Felder): links Wahl der Federart,
    ' Eingabe Druck- (DF) bzw. Zugfeder (ZF), Zeichenoptionen und Einfügeart; rechts Infobild,
    ' Federliste L1 und Filter; unten die Werkzeugleiste mnuTS wie in den anderen Normteilfenstern.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim Grau230 As Color = Color.FromArgb(230, 230, 230)
        Dim Grau240 As Color = Color.FromArgb(240, 240, 240)
        Me.TT = New System.Windows.Forms.ToolTip(Me.components)
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog()
        Me.TimerEingabe = New System.Windows.Forms.Timer(Me.components)
        Me.SC1 = New System.Windows.Forms.SplitContainer()
        Me.WahlA = New System.Windows.Forms.ToolStrip()
        Me.WahlA1 = New System.Windows.Forms.ToolStripButton()
        Me.WahlA2 = New System.Windows.Forms.ToolStripButton()
        Me.WahlA3 = New System.Windows.Forms.ToolStripButton()
        Me.WahlA4 = New System.Windows.Forms.ToolStripButton()
        Me.WahlA5 = New System.Windows.Forms.ToolStripButton()
        Me.WahlA6 = New System.Windows.Forms.ToolStripButton()
        Me.DF = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.D_d = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.D_Dm = New System.Windows.Forms.NumericUpDown()
        Me.D_md = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.D_Lg = New System.Windows.Forms.NumericUpDown()
        Me.D_mL = New System.Windows.Forms.Button()
        Me.D_L = New System.Windows.Forms.Label()
        Me.D_n = New System.Windows.Forms.NumericUpDown()
        Me.ZF = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Z_d = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Z_Dm = New System.Windows.Forms.NumericUpDown()
        Me.Z_md = New System.Windows.Forms.Button()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Z_Lg = New System.Windows.Forms.NumericUpDown()
        Me.Z_mL = New System.Windows.Forms.Button()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Z_n = New System.Windows.Forms.NumericUpDown()
        Me.Z_G0 = New System.Windows.Forms.RadioButton()
        Me.Z_G90 = New System.Windows.Forms.RadioButton()
        Me.Z_G180 = New System.Windows.Forms.RadioButton()
        Me.Z_G270 = New System.Windows.Forms.RadioButton()
        Me.IB = New System.Windows.Forms.PictureBox()
        Me.PanelEingabe = New System.Windows.Forms.Panel()
        Me.mM = New System.Windows.Forms.CheckBox()
        Me.vZ = New System.Windows.Forms.CheckBox()
        Me.mB = New System.Windows.Forms.CheckBox()
        Me.mH = New System.Windows.Forms.CheckBox()
        Me.iSch = New System.Windows.Forms.CheckBox()
        Me.Einfügen = New System.Windows.Forms.Panel()
        Me.aB0 = New System.Windows.Forms.RadioButton()
        Me.aB1 = New System.Windows.Forms.RadioButton()
        Me.aB2 = New System.Windows.Forms.RadioButton()
        Me.InfoBild = New System.Windows.Forms.PictureBox()
        Me.L1 = New System.Windows.Forms.DataGridView()
        Me.PanelFilter = New System.Windows.Forms.Panel()
        Me.FilterEin = New System.Windows.Forms.CheckBox()
        Me.SuchEingabe = New System.Windows.Forms.TextBox()
        Me.NurGanzeSpalte = New System.Windows.Forms.CheckBox()
        Me.AnzahlFedern = New System.Windows.Forms.Label()
        Me.mnuTS = New System.Windows.Forms.ToolStrip()
        Me.mnuTsErw = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsFix = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsAus = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsHilf = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsMin = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsOK = New System.Windows.Forms.ToolStripButton()
        CType(Me.SC1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SC1.Panel1.SuspendLayout()
        Me.SC1.Panel2.SuspendLayout()
        Me.SC1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TT
        '
        Me.TT.IsBalloon = True
        Me.TT.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.TT.ToolTipTitle = "Info"
        Me.TimerEingabe.Interval = 1000
        '
        'WahlA: sechs Federarten, Tag = Nummer der Wahl (1, 3, 5 Druck-, 2, 4, 6 Zugfedern)
        '
        Dim Wahl() As ToolStripButton = {Me.WahlA1, Me.WahlA2, Me.WahlA3, Me.WahlA4, Me.WahlA5, Me.WahlA6}
        For i As Integer = 0 To 5
            Wahl(i).Name = "WahlA" & (i + 1).ToString
            Wahl(i).Tag = (i + 1).ToString
            Wahl(i).Text = (i + 1).ToString
            Wahl(i).DisplayStyle = ToolStripItemDisplayStyle.Text
            Wahl(i).AutoSize = False
            Wahl(i).Size = New Size(38, 34)
        Next
        Me.WahlA.AutoSize = False
        Me.WahlA.Dock = DockStyle.Top
        Me.WahlA.GripStyle = ToolStripGripStyle.Hidden
        Me.WahlA.Items.AddRange(Wahl)
        Me.WahlA.Name = "WahlA"
        Me.WahlA.Size = New Size(250, 36)
        '
        'DF: Druckfeder
        '
        FeldSetzen(Me.DF, Me.Label1, "d", Me.D_d, Nothing, 0)
        FeldSetzen(Me.DF, Me.Label3, "D", Me.D_Dm, Me.D_md, 1)
        FeldSetzen(Me.DF, Me.Label5, "L", Me.D_Lg, Me.D_mL, 2)
        FeldSetzen(Me.DF, Me.D_L, "n", Me.D_n, Nothing, 3)
        Me.DF.Name = "DF"
        Me.DF.Dock = DockStyle.Top
        Me.DF.Size = New Size(250, 96)
        '
        'ZF: Zugfeder mit Lage der Öse
        '
        FeldSetzen(Me.ZF, Me.Label2, "d", Me.Z_d, Nothing, 0)
        FeldSetzen(Me.ZF, Me.Label4, "D", Me.Z_Dm, Me.Z_md, 1)
        FeldSetzen(Me.ZF, Me.Label6, "L", Me.Z_Lg, Me.Z_mL, 2)
        FeldSetzen(Me.ZF, Me.Label7, "n", Me.Z_n, Nothing, 3)
        Dim Grad() As RadioButton = {Me.Z_G0, Me.Z_G90, Me.Z_G180, Me.Z_G270}
        For i As Integer = 0 To 3
            Grad(i).Name = "Z_G" & (i * 90).ToString
            Grad(i).Text = (i * 90).ToString & "°"
            Grad(i).Location = New Point(6 + i * 48, 98)
            Grad(i).Size = New Size(48, 17)
            Grad(i).Cursor = Cursors.Hand
            Me.ZF.Controls.Add(Grad(i))
        Next
        Me.IB.Name = "IB"
        Me.IB.BackColor = Color.White
        Me.IB.Location = New Point(6, 118)
        Me.IB.Size = New Size(238, 60)
        Me.IB.SizeMode = PictureBoxSizeMode.Zoom
        Me.ZF.Controls.Add(Me.IB)
        Me.ZF.Name = "ZF"
        Me.ZF.Dock = DockStyle.Top
        Me.ZF.Size = New Size(250, 182)
        '
        'PanelEingabe: Mittellinien, verdeckte Kanten, Bemaßung, Hilfslinien, Schnitt
        '
        Dim Opt() As CheckBox = {Me.mM, Me.vZ, Me.mB, Me.mH, Me.iSch}
        Dim OptName() As String = {"mM", "vZ", "mB", "mH", "iSch"}
        For i As Integer = 0 To 4
            Opt(i).Name = OptName(i)
            Opt(i).Text = OptName(i)
            Opt(i).BackColor = Grau230
            Opt(i).FlatStyle = FlatStyle.Flat
            Opt(i).Cursor = Cursors.Hand
            Opt(i).Location = New Point(6, 2 + i * 20)
            Opt(i).Size = New Size(238, 17)
            Opt(i).Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
            Me.PanelEingabe.Controls.Add(Opt(i))
        Next
        Me.PanelEingabe.Name = "PanelEingabe"
        Me.PanelEingabe.BackColor = Grau240
        Me.PanelEingabe.Dock = DockStyle.Bottom
        Me.PanelEingabe.Size = New Size(250, 102)
        '
        'Einfügen: Einfügeart des Blocks
        '
        Dim Art() As RadioButton = {Me.aB0, Me.aB1, Me.aB2}
        For i As Integer = 0 To 2
            Art(i).Name = "aB" & i.ToString
            Art(i).Text = Art(i).Name
            Art(i).BackColor = Grau230
            Art(i).FlatStyle = FlatStyle.Flat
            Art(i).Cursor = Cursors.Hand
            Art(i).Location = New Point(6, 2 + i * 20)
            Art(i).Size = New Size(238, 17)
            Art(i).Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
            Me.Einfügen.Controls.Add(Art(i))
        Next
        Me.Einfügen.Name = "Einfügen"
        Me.Einfügen.Dock = DockStyle.Bottom
        Me.Einfügen.Size = New Size(250, 62)
        '
        'InfoBild, Liste L1 und Filter
        '
        Me.InfoBild.Name = "InfoBild"
        Me.InfoBild.BackColor = Color.White
        Me.InfoBild.Cursor = Cursors.Hand
        Me.InfoBild.Dock = DockStyle.Top
        Me.InfoBild.Size = New Size(300, 160)
        Me.InfoBild.SizeMode = PictureBoxSizeMode.Zoom
        Me.L1.Name = "L1"
        Me.L1.AllowUserToAddRows = False
        Me.L1.AllowUserToDeleteRows = False
        Me.L1.BackgroundColor = Color.White
        Me.L1.BorderStyle = BorderStyle.None
        Me.L1.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.L1.Cursor = Cursors.Hand
        Me.L1.Dock = DockStyle.Fill
        Me.L1.MultiSelect = False
        Me.L1.ReadOnly = True
        Me.L1.RowHeadersVisible = False
        Me.L1.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        Me.FilterEin.Name = "FilterEin"
        Me.FilterEin.BackColor = Grau230
        Me.FilterEin.FlatStyle = FlatStyle.Flat
        Me.FilterEin.Location = New Point(2, 6)
        Me.FilterEin.Size = New Size(108, 17)
        Me.SuchEingabe.Name = "SuchEingabe"
        Me.SuchEingabe.BorderStyle = BorderStyle.None
        Me.SuchEingabe.Location = New Point(114, 6)
        Me.SuchEingabe.Size = New Size(180, 17)
        Me.SuchEingabe.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
        Me.NurGanzeSpalte.Name = "NurGanzeSpalte"
        Me.NurGanzeSpalte.BackColor = Grau230
        Me.NurGanzeSpalte.FlatStyle = FlatStyle.Flat
        Me.NurGanzeSpalte.Location = New Point(25, 27)
        Me.NurGanzeSpalte.Size = New Size(220, 17)
        Me.AnzahlFedern.Name = "AnzahlFedern"
        Me.AnzahlFedern.Text = "?"
        Me.AnzahlFedern.TextAlign = ContentAlignment.MiddleRight
        Me.AnzahlFedern.Location = New Point(245, 27)
        Me.AnzahlFedern.Size = New Size(49, 15)
        Me.AnzahlFedern.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        Me.PanelFilter.Controls.AddRange(New Control() {Me.FilterEin, Me.SuchEingabe, Me.NurGanzeSpalte, Me.AnzahlFedern})
        Me.PanelFilter.Name = "PanelFilter"
        Me.PanelFilter.BackColor = Grau240
        Me.PanelFilter.Dock = DockStyle.Bottom
        Me.PanelFilter.Size = New Size(300, 48)
        '
        'SC1
        '
        Me.SC1.Name = "SC1"
        Me.SC1.Dock = DockStyle.Fill
        Me.SC1.FixedPanel = FixedPanel.Panel1
        Me.SC1.BackColor = SystemColors.AppWorkspace
        Me.SC1.Panel1.BackColor = Grau240
        Me.SC1.Panel1.Controls.Add(Me.ZF)
        Me.SC1.Panel1.Controls.Add(Me.DF)
        Me.SC1.Panel1.Controls.Add(Me.WahlA)
        Me.SC1.Panel1.Controls.Add(Me.PanelEingabe)
        Me.SC1.Panel1.Controls.Add(Me.Einfügen)
        Me.SC1.Panel2.Controls.Add(Me.L1)
        Me.SC1.Panel2.Controls.Add(Me.InfoBild)
        Me.SC1.Panel2.Controls.Add(Me.PanelFilter)
        Me.SC1.Size = New Size(600, 485)
        Me.SC1.SplitterDistance = 250
        Me.SC1.SplitterWidth = 5
        '
        'mnuTS
        '
        Me.mnuTS.AutoSize = False
        Me.mnuTS.Dock = DockStyle.Bottom
        Me.mnuTS.GripStyle = ToolStripGripStyle.Hidden
        Me.mnuTS.Items.AddRange(New ToolStripItem() {Me.mnuTsErw, Me.mnuTsFix, Me.mnuTsAus, Me.mnuTsHilf, Me.mnuTsMin, Me.mnuTsOK})
        Me.mnuTS.Name = "mnuTS"
        Me.mnuTS.Size = New Size(600, 25)
        Me.mnuTsErw.CheckOnClick = True
        Me.mnuTsErw.Image = My.Resources.Resources.mnuTsErw0
        Me.mnuTsFix.CheckOnClick = True
        Me.mnuTsFix.Image = My.Resources.Resources.mnuTsFix0
        Me.mnuTsAus.Image = My.Resources.Resources.mnuTsAus
        Me.mnuTsHilf.Image = My.Resources.Resources.mnuTsHil
        Me.mnuTsMin.Image = My.Resources.Resources.mnuTsMin
        Me.mnuTsOK.Image = My.Resources.Resources.mnuTsOK
        Me.mnuTsOK.Text = "OK"
        Me.mnuTsOK.Margin = New Padding(10, 0, 0, 0)
        For Each Knopf As ToolStripButton In New ToolStripButton() {Me.mnuTsErw, Me.mnuTsFix, Me.mnuTsAus, Me.mnuTsHilf, Me.mnuTsMin, Me.mnuTsOK}
            Knopf.DisplayStyle = ToolStripItemDisplayStyle.Image
            Knopf.ImageTransparentColor = Color.White
            Knopf.Size = New Size(23, 25)
        Next
        Me.mnuTsErw.Name = "mnuTsErw" : Me.mnuTsFix.Name = "mnuTsFix" : Me.mnuTsAus.Name = "mnuTsAus"
        Me.mnuTsHilf.Name = "mnuTsHilf" : Me.mnuTsMin.Name = "mnuTsMin" : Me.mnuTsOK.Name = "mnuTsOK"
        Me.mnuTsAus.Alignment = ToolStripItemAlignment.Right
        Me.mnuTsHilf.Alignment = ToolStripItemAlignment.Right
        Me.mnuTsMin.Alignment = ToolStripItemAlignment.Right
        '
        'Federn
        '
        Me.AutoScaleDimensions = New SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = AutoScaleMode.Font
        Me.BackColor = Color.FromArgb(224, 224, 224)
        Me.ClientSize = New Size(600, 510)
        Me.Controls.Add(Me.SC1)
        Me.Controls.Add(Me.mnuTS)
        Me.FormBorderStyle = FensterArt
        Me.HelpButton = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Federn"
        Me.Text = "Federn"
        Me.SC1.Panel1.ResumeLayout(False)
        Me.SC1.Panel2.ResumeLayout(False)
        CType(Me.SC1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SC1.ResumeLayout(False)
        Me.ResumeLayout(False)
    End Sub

    ' Eine Eingabezeile (Text, Eingabefeld, Messknopf) in Zeile nr des Panels; Drahtstärken als
    ' Liste, die übrigen Maße als Zahlenfeld, Windungszahl ganzzahlig.
    Private Sub FeldSetzen(Panel As Panel, Beschriftung As Label, Text As String, Feld As Control, Messen As Button, nr As Integer)
        Beschriftung.Text = Text
        Beschriftung.BackColor = Color.FromArgb(230, 230, 230)
        Beschriftung.TextAlign = ContentAlignment.MiddleLeft
        ' Rows are 23 pixels apart from y = 4, so row nr = 2 (the L row) sits at y = 50, and the
        ' label, field and button of one row share that y.
        Beschriftung.Location = New Point(6, 4 + nr * 23)
        Beschriftung.Size = New Size(100, 20)
        Feld.Location = New Point(110, 4 + nr * 23)
        Feld.Size = New Size(100, 20)
        Feld.Cursor = Cursors.Hand
        ' Only NumericUpDown fields get limits here, so the ComboBox passed for the d row keeps
        ' its own settings.
        If TypeOf Feld Is NumericUpDown Then
            With DirectCast(Feld, NumericUpDown)
                .TextAlign = HorizontalAlignment.Right
                ' The range depends on the label text: "n" gives 1 to 999, and any other text
                ' gives 0.3 to 5000 with two decimals and a starting value of 10.
                If Text = "n" Then
                    .Minimum = 1 : .Maximum = 999
                Else
                    .DecimalPlaces = 2 : .Minimum = 0.3D : .Maximum = 5000 : .Value = 10
                End If
            End With
        End If
        Panel.Controls.Add(Beschriftung)
        Panel.Controls.Add(Feld)
        ' Only the D and L rows pass a button. The d and n rows pass Nothing and get none, and x =
        ' 214 leaves a gap after the field, which ends at 210.
        If Messen IsNot Nothing Then
            Messen.Text = "?"
            Messen.FlatStyle = FlatStyle.Flat
            Messen.Cursor = Cursors.Hand
            Messen.Location = New Point(214, 4 + nr * 23)
            Messen.Size = New Size(28, 20)
            Panel.Controls.Add(Messen)
        End If
    End Sub
End Class
