Partial Class HOF_Creator
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(HOF_Creator))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.WeitereToolsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.C2PinChangerToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.FerienmodderToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HofCreatorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MapToolsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TripCheckerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.VehicleManagerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ÜberDasProgrammToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.DateiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NeuToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.LadenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SpeichernToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HofDateiÜberprüfenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HaltestellenVorhandenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AnsagenVorhandenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.txt_name = New System.Windows.Forms.ToolStripTextBox()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.cmd_term_rem = New System.Windows.Forms.Button()
        Me.cmd_term_add = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.nud_term_id = New System.Windows.Forms.NumericUpDown()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.TabControl2 = New System.Windows.Forms.TabControl()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.txt_term_steckschild = New System.Windows.Forms.TextBox()
        Me.txt_term_name = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txt_term_ibis1 = New System.Windows.Forms.TextBox()
        Me.txt_term_krüger = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txt_term_rollb = New System.Windows.Forms.TextBox()
        Me.txt_term_ibis2 = New System.Windows.Forms.TextBox()
        Me.lbl_term_doppU = New System.Windows.Forms.Label()
        Me.lbl_term_ibis1 = New System.Windows.Forms.Label()
        Me.lbl_term_doppO = New System.Windows.Forms.Label()
        Me.lbl_term_ibis2 = New System.Windows.Forms.Label()
        Me.lbl_term_einfach = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txt_term_doppO = New System.Windows.Forms.TextBox()
        Me.txt_term_einfach = New System.Windows.Forms.TextBox()
        Me.txt_term_doppU = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.lbl_term_annax_front = New System.Windows.Forms.Label()
        Me.txt_term_annax_front = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.txt_term_annax_heck = New System.Windows.Forms.TextBox()
        Me.txt_term_uel_unten = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.txt_term_uel_oben = New System.Windows.Forms.TextBox()
        Me.txt_term_gegenroute = New System.Windows.Forms.TextBox()
        Me.lbl_term_annax_heck = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.txt_term_busfanat_unten = New System.Windows.Forms.TextBox()
        Me.txt_term_busfanat_oben = New System.Windows.Forms.TextBox()
        Me.txt_term_wien_ibis = New System.Windows.Forms.TextBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.txt_term_lawo_front_oben = New System.Windows.Forms.TextBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.txt_term_lawo_front_unten = New System.Windows.Forms.TextBox()
        Me.txt_term_nl_innen2 = New System.Windows.Forms.TextBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.txt_term_nl_innen1 = New System.Windows.Forms.TextBox()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.txt_term_lawo_seite_unten = New System.Windows.Forms.TextBox()
        Me.txt_term_lawo_seite_oben = New System.Windows.Forms.TextBox()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.lv_terminii = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader16 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader6 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader7 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader8 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader9 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader15 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader11 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader12 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader13 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader14 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader26 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader27 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader28 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader29 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader30 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader31 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader32 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader33 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader34 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader35 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.txt_stop_innenanzeige_wien = New System.Windows.Forms.TextBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.txt_stop_ibis_wien = New System.Windows.Forms.TextBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.txt_stopp_anslänge = New System.Windows.Forms.TextBox()
        Me.txt_stop_wien_hst = New System.Windows.Forms.TextBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.txt_stop_wabe = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.txt_stop_innen2 = New System.Windows.Forms.TextBox()
        Me.txt_stop_innen1 = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.lbl_stop_ibis2 = New System.Windows.Forms.Label()
        Me.lbl_stop_ibis1 = New System.Windows.Forms.Label()
        Me.txt_stop_ibis2 = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.txt_stop_ibis1 = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.txt_stop_name = New System.Windows.Forms.TextBox()
        Me.lv_busstops = New System.Windows.Forms.ListView()
        Me.ColumnHeader10 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader17 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader18 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader19 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader20 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader21 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader22 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader23 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader24 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader25 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.txt_5xx = New System.Windows.Forms.ComboBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.txt_8xx = New System.Windows.Forms.ComboBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.txt_9xx = New System.Windows.Forms.ComboBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.txt_seitenschildordner = New System.Windows.Forms.ComboBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.txt_rollbandordner = New System.Windows.Forms.ComboBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txt_announcementfolder = New System.Windows.Forms.ComboBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.cmd_trip_rem = New System.Windows.Forms.Button()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.cmb_stop = New System.Windows.Forms.ComboBox()
        Me.cmd_stop_rem = New System.Windows.Forms.Button()
        Me.cmd_stops_add = New System.Windows.Forms.Button()
        Me.lb_stops = New System.Windows.Forms.ListBox()
        Me.cmb_trip_terminus = New System.Windows.Forms.ComboBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.nud_trip_lin = New System.Windows.Forms.NumericUpDown()
        Me.cmd_trip_add = New System.Windows.Forms.Button()
        Me.lb_trips = New System.Windows.Forms.ListBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.DatenNeuLadenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuStrip1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.nud_term_id, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl2.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        CType(Me.nud_trip_lin, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.WeitereToolsToolStripMenuItem, Me.DateiToolStripMenuItem, Me.HofDateiÜberprüfenToolStripMenuItem, Me.DatenNeuLadenToolStripMenuItem, Me.ToolStripMenuItem1, Me.txt_name})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(985, 27)
        Me.MenuStrip1.TabIndex = 2
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'WeitereToolsToolStripMenuItem
        '
        Me.WeitereToolsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.C2PinChangerToolStripMenuItem1, Me.FerienmodderToolStripMenuItem, Me.HofCreatorToolStripMenuItem, Me.MapToolsToolStripMenuItem, Me.TripCheckerToolStripMenuItem, Me.VehicleManagerToolStripMenuItem, Me.ToolStripSeparator1, Me.ÜberDasProgrammToolStripMenuItem1})
        Me.WeitereToolsToolStripMenuItem.Name = "WeitereToolsToolStripMenuItem"
        Me.WeitereToolsToolStripMenuItem.Size = New System.Drawing.Size(27, 23)
        Me.WeitereToolsToolStripMenuItem.Text = "≡"
        '
        'C2PinChangerToolStripMenuItem1
        '
        Me.C2PinChangerToolStripMenuItem1.Name = "C2PinChangerToolStripMenuItem1"
        Me.C2PinChangerToolStripMenuItem1.Size = New System.Drawing.Size(180, 22)
        Me.C2PinChangerToolStripMenuItem1.Text = "C2 Pin-Changer"
        Me.C2PinChangerToolStripMenuItem1.Visible = False
        '
        'FerienmodderToolStripMenuItem
        '
        Me.FerienmodderToolStripMenuItem.Name = "FerienmodderToolStripMenuItem"
        Me.FerienmodderToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.FerienmodderToolStripMenuItem.Text = "Ferienmodder"
        '
        'HofCreatorToolStripMenuItem
        '
        Me.HofCreatorToolStripMenuItem.Enabled = False
        Me.HofCreatorToolStripMenuItem.Name = "HofCreatorToolStripMenuItem"
        Me.HofCreatorToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.HofCreatorToolStripMenuItem.Text = "Hof-Creator"
        '
        'MapToolsToolStripMenuItem
        '
        Me.MapToolsToolStripMenuItem.Name = "MapToolsToolStripMenuItem"
        Me.MapToolsToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.MapToolsToolStripMenuItem.Text = "MapTools"
        '
        'TripCheckerToolStripMenuItem
        '
        Me.TripCheckerToolStripMenuItem.Name = "TripCheckerToolStripMenuItem"
        Me.TripCheckerToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.TripCheckerToolStripMenuItem.Text = "TripChecker"
        '
        'VehicleManagerToolStripMenuItem
        '
        Me.VehicleManagerToolStripMenuItem.Name = "VehicleManagerToolStripMenuItem"
        Me.VehicleManagerToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.VehicleManagerToolStripMenuItem.Text = "VehicleManager"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(177, 6)
        '
        'ÜberDasProgrammToolStripMenuItem1
        '
        Me.ÜberDasProgrammToolStripMenuItem1.Name = "ÜberDasProgrammToolStripMenuItem1"
        Me.ÜberDasProgrammToolStripMenuItem1.Size = New System.Drawing.Size(180, 22)
        Me.ÜberDasProgrammToolStripMenuItem1.Text = "Über das Programm"
        '
        'DateiToolStripMenuItem
        '
        Me.DateiToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NeuToolStripMenuItem, Me.ToolStripSeparator2, Me.LadenToolStripMenuItem, Me.SpeichernToolStripMenuItem})
        Me.DateiToolStripMenuItem.Name = "DateiToolStripMenuItem"
        Me.DateiToolStripMenuItem.Size = New System.Drawing.Size(46, 23)
        Me.DateiToolStripMenuItem.Text = "Datei"
        '
        'NeuToolStripMenuItem
        '
        Me.NeuToolStripMenuItem.Name = "NeuToolStripMenuItem"
        Me.NeuToolStripMenuItem.Size = New System.Drawing.Size(126, 22)
        Me.NeuToolStripMenuItem.Text = "Neu"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(123, 6)
        '
        'LadenToolStripMenuItem
        '
        Me.LadenToolStripMenuItem.Name = "LadenToolStripMenuItem"
        Me.LadenToolStripMenuItem.Size = New System.Drawing.Size(126, 22)
        Me.LadenToolStripMenuItem.Text = "Laden"
        '
        'SpeichernToolStripMenuItem
        '
        Me.SpeichernToolStripMenuItem.Name = "SpeichernToolStripMenuItem"
        Me.SpeichernToolStripMenuItem.Size = New System.Drawing.Size(126, 22)
        Me.SpeichernToolStripMenuItem.Text = "Speichern"
        '
        'HofDateiÜberprüfenToolStripMenuItem
        '
        Me.HofDateiÜberprüfenToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HaltestellenVorhandenToolStripMenuItem, Me.AnsagenVorhandenToolStripMenuItem})
        Me.HofDateiÜberprüfenToolStripMenuItem.Name = "HofDateiÜberprüfenToolStripMenuItem"
        Me.HofDateiÜberprüfenToolStripMenuItem.Size = New System.Drawing.Size(131, 23)
        Me.HofDateiÜberprüfenToolStripMenuItem.Text = "hof-Datei überprüfen"
        '
        'HaltestellenVorhandenToolStripMenuItem
        '
        Me.HaltestellenVorhandenToolStripMenuItem.Name = "HaltestellenVorhandenToolStripMenuItem"
        Me.HaltestellenVorhandenToolStripMenuItem.Size = New System.Drawing.Size(196, 22)
        Me.HaltestellenVorhandenToolStripMenuItem.Text = "Haltestellen vorhanden"
        '
        'AnsagenVorhandenToolStripMenuItem
        '
        Me.AnsagenVorhandenToolStripMenuItem.Name = "AnsagenVorhandenToolStripMenuItem"
        Me.AnsagenVorhandenToolStripMenuItem.Size = New System.Drawing.Size(196, 22)
        Me.AnsagenVorhandenToolStripMenuItem.Text = "Ansagen vorhanden"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Enabled = False
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(97, 23)
        Me.ToolStripMenuItem1.Text = "|     Hof-Name:"
        '
        'txt_name
        '
        Me.txt_name.Name = "txt_name"
        Me.txt_name.Size = New System.Drawing.Size(200, 23)
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(0, 27)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(985, 494)
        Me.TabControl1.TabIndex = 3
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.cmd_term_rem)
        Me.TabPage1.Controls.Add(Me.cmd_term_add)
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.TabPage1.Controls.Add(Me.lv_terminii)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(977, 468)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Terminus"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'cmd_term_rem
        '
        Me.cmd_term_rem.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmd_term_rem.Location = New System.Drawing.Point(942, 301)
        Me.cmd_term_rem.Name = "cmd_term_rem"
        Me.cmd_term_rem.Size = New System.Drawing.Size(29, 23)
        Me.cmd_term_rem.TabIndex = 3
        Me.cmd_term_rem.Text = "-"
        Me.cmd_term_rem.UseVisualStyleBackColor = True
        '
        'cmd_term_add
        '
        Me.cmd_term_add.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmd_term_add.Location = New System.Drawing.Point(942, 6)
        Me.cmd_term_add.Name = "cmd_term_add"
        Me.cmd_term_add.Size = New System.Drawing.Size(29, 23)
        Me.cmd_term_add.TabIndex = 2
        Me.cmd_term_add.Text = "+"
        Me.cmd_term_add.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.nud_term_id)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.CheckBox1)
        Me.GroupBox1.Controls.Add(Me.Button4)
        Me.GroupBox1.Controls.Add(Me.TabControl2)
        Me.GroupBox1.Location = New System.Drawing.Point(6, 330)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(965, 132)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Bearbeiten"
        '
        'nud_term_id
        '
        Me.nud_term_id.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.nud_term_id.Location = New System.Drawing.Point(639, 16)
        Me.nud_term_id.Maximum = New Decimal(New Integer() {99999, 0, 0, 0})
        Me.nud_term_id.Name = "nud_term_id"
        Me.nud_term_id.Size = New System.Drawing.Size(95, 20)
        Me.nud_term_id.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(584, 18)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(49, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Nummer:"
        '
        'CheckBox1
        '
        Me.CheckBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(739, 17)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(54, 17)
        Me.CheckBox1.TabIndex = 23
        Me.CheckBox1.Text = "AllExit"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button4.Location = New System.Drawing.Point(799, 13)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(152, 23)
        Me.Button4.TabIndex = 24
        Me.Button4.Text = "als ServiceTrip festlegen"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'TabControl2
        '
        Me.TabControl2.Controls.Add(Me.TabPage4)
        Me.TabControl2.Controls.Add(Me.TabPage5)
        Me.TabControl2.Controls.Add(Me.TabPage6)
        Me.TabControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl2.Location = New System.Drawing.Point(3, 16)
        Me.TabControl2.Name = "TabControl2"
        Me.TabControl2.SelectedIndex = 0
        Me.TabControl2.Size = New System.Drawing.Size(959, 113)
        Me.TabControl2.TabIndex = 26
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.txt_term_steckschild)
        Me.TabPage4.Controls.Add(Me.txt_term_name)
        Me.TabPage4.Controls.Add(Me.Label11)
        Me.TabPage4.Controls.Add(Me.Label2)
        Me.TabPage4.Controls.Add(Me.txt_term_ibis1)
        Me.TabPage4.Controls.Add(Me.txt_term_krüger)
        Me.TabPage4.Controls.Add(Me.Label3)
        Me.TabPage4.Controls.Add(Me.Label9)
        Me.TabPage4.Controls.Add(Me.Label4)
        Me.TabPage4.Controls.Add(Me.txt_term_rollb)
        Me.TabPage4.Controls.Add(Me.txt_term_ibis2)
        Me.TabPage4.Controls.Add(Me.lbl_term_doppU)
        Me.TabPage4.Controls.Add(Me.lbl_term_ibis1)
        Me.TabPage4.Controls.Add(Me.lbl_term_doppO)
        Me.TabPage4.Controls.Add(Me.lbl_term_ibis2)
        Me.TabPage4.Controls.Add(Me.lbl_term_einfach)
        Me.TabPage4.Controls.Add(Me.Label5)
        Me.TabPage4.Controls.Add(Me.Label8)
        Me.TabPage4.Controls.Add(Me.txt_term_doppO)
        Me.TabPage4.Controls.Add(Me.txt_term_einfach)
        Me.TabPage4.Controls.Add(Me.txt_term_doppU)
        Me.TabPage4.Controls.Add(Me.Label7)
        Me.TabPage4.Controls.Add(Me.Label6)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(951, 87)
        Me.TabPage4.TabIndex = 0
        Me.TabPage4.Text = "Hauptdaten"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'txt_term_steckschild
        '
        Me.txt_term_steckschild.Location = New System.Drawing.Point(759, 59)
        Me.txt_term_steckschild.Name = "txt_term_steckschild"
        Me.txt_term_steckschild.Size = New System.Drawing.Size(185, 20)
        Me.txt_term_steckschild.TabIndex = 9
        '
        'txt_term_name
        '
        Me.txt_term_name.Location = New System.Drawing.Point(68, 7)
        Me.txt_term_name.Name = "txt_term_name"
        Me.txt_term_name.Size = New System.Drawing.Size(185, 20)
        Me.txt_term_name.TabIndex = 1
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(647, 62)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(93, 13)
        Me.Label11.TabIndex = 25
        Me.Label11.Text = "Steckschild-Datei:"
        Me.ToolTip1.SetToolTip(Me.Label11, "String 6")
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(6, 10)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(56, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Int. Name:"
        '
        'txt_term_ibis1
        '
        Me.txt_term_ibis1.Location = New System.Drawing.Point(68, 33)
        Me.txt_term_ibis1.Name = "txt_term_ibis1"
        Me.txt_term_ibis1.Size = New System.Drawing.Size(185, 20)
        Me.txt_term_ibis1.TabIndex = 2
        '
        'txt_term_krüger
        '
        Me.txt_term_krüger.Location = New System.Drawing.Point(759, 33)
        Me.txt_term_krüger.Name = "txt_term_krüger"
        Me.txt_term_krüger.Size = New System.Drawing.Size(185, 20)
        Me.txt_term_krüger.TabIndex = 8
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(6, 36)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(39, 13)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "IBIS-1:"
        Me.ToolTip1.SetToolTip(Me.Label3, "String 0")
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(647, 36)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(95, 13)
        Me.Label9.TabIndex = 21
        Me.Label9.Text = "Krüger-Dateiname:"
        Me.ToolTip1.SetToolTip(Me.Label9, "String 7")
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(6, 62)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(39, 13)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "IBIS-2:"
        Me.ToolTip1.SetToolTip(Me.Label4, "String 5")
        '
        'txt_term_rollb
        '
        Me.txt_term_rollb.Location = New System.Drawing.Point(759, 7)
        Me.txt_term_rollb.Name = "txt_term_rollb"
        Me.txt_term_rollb.Size = New System.Drawing.Size(185, 20)
        Me.txt_term_rollb.TabIndex = 7
        '
        'txt_term_ibis2
        '
        Me.txt_term_ibis2.Location = New System.Drawing.Point(68, 59)
        Me.txt_term_ibis2.Name = "txt_term_ibis2"
        Me.txt_term_ibis2.Size = New System.Drawing.Size(185, 20)
        Me.txt_term_ibis2.TabIndex = 3
        '
        'lbl_term_doppU
        '
        Me.lbl_term_doppU.AutoSize = True
        Me.lbl_term_doppU.Location = New System.Drawing.Point(611, 62)
        Me.lbl_term_doppU.Name = "lbl_term_doppU"
        Me.lbl_term_doppU.Size = New System.Drawing.Size(30, 13)
        Me.lbl_term_doppU.TabIndex = 19
        Me.lbl_term_doppU.Text = "0/16"
        '
        'lbl_term_ibis1
        '
        Me.lbl_term_ibis1.AutoSize = True
        Me.lbl_term_ibis1.Location = New System.Drawing.Point(259, 36)
        Me.lbl_term_ibis1.Name = "lbl_term_ibis1"
        Me.lbl_term_ibis1.Size = New System.Drawing.Size(30, 13)
        Me.lbl_term_ibis1.TabIndex = 8
        Me.lbl_term_ibis1.Text = "0/16"
        '
        'lbl_term_doppO
        '
        Me.lbl_term_doppO.AutoSize = True
        Me.lbl_term_doppO.Location = New System.Drawing.Point(611, 36)
        Me.lbl_term_doppO.Name = "lbl_term_doppO"
        Me.lbl_term_doppO.Size = New System.Drawing.Size(30, 13)
        Me.lbl_term_doppO.TabIndex = 18
        Me.lbl_term_doppO.Text = "0/16"
        '
        'lbl_term_ibis2
        '
        Me.lbl_term_ibis2.AutoSize = True
        Me.lbl_term_ibis2.Location = New System.Drawing.Point(259, 62)
        Me.lbl_term_ibis2.Name = "lbl_term_ibis2"
        Me.lbl_term_ibis2.Size = New System.Drawing.Size(30, 13)
        Me.lbl_term_ibis2.TabIndex = 9
        Me.lbl_term_ibis2.Text = "0/20"
        '
        'lbl_term_einfach
        '
        Me.lbl_term_einfach.AutoSize = True
        Me.lbl_term_einfach.Location = New System.Drawing.Point(611, 10)
        Me.lbl_term_einfach.Name = "lbl_term_einfach"
        Me.lbl_term_einfach.Size = New System.Drawing.Size(30, 13)
        Me.lbl_term_einfach.TabIndex = 17
        Me.lbl_term_einfach.Text = "0/16"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(295, 36)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(116, 13)
        Me.Label5.TabIndex = 10
        Me.Label5.Text = "Doppelte Matrix, Oben:"
        Me.ToolTip1.SetToolTip(Me.Label5, "String 1")
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(647, 10)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(106, 13)
        Me.Label8.TabIndex = 16
        Me.Label8.Text = "Rollband-Dateiname:"
        Me.ToolTip1.SetToolTip(Me.Label8, "String 4")
        '
        'txt_term_doppO
        '
        Me.txt_term_doppO.Location = New System.Drawing.Point(420, 33)
        Me.txt_term_doppO.Name = "txt_term_doppO"
        Me.txt_term_doppO.Size = New System.Drawing.Size(185, 20)
        Me.txt_term_doppO.TabIndex = 5
        '
        'txt_term_einfach
        '
        Me.txt_term_einfach.Location = New System.Drawing.Point(420, 7)
        Me.txt_term_einfach.Name = "txt_term_einfach"
        Me.txt_term_einfach.Size = New System.Drawing.Size(185, 20)
        Me.txt_term_einfach.TabIndex = 4
        '
        'txt_term_doppU
        '
        Me.txt_term_doppU.Location = New System.Drawing.Point(420, 59)
        Me.txt_term_doppU.Name = "txt_term_doppU"
        Me.txt_term_doppU.Size = New System.Drawing.Size(185, 20)
        Me.txt_term_doppU.TabIndex = 6
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(295, 10)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(83, 13)
        Me.Label7.TabIndex = 14
        Me.Label7.Text = "Einfache Matrix:"
        Me.ToolTip1.SetToolTip(Me.Label7, "String 3")
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(295, 62)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(119, 13)
        Me.Label6.TabIndex = 13
        Me.Label6.Text = "Doppelte Matrix, Unten:"
        Me.ToolTip1.SetToolTip(Me.Label6, "String 2")
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.lbl_term_annax_front)
        Me.TabPage5.Controls.Add(Me.txt_term_annax_front)
        Me.TabPage5.Controls.Add(Me.Label25)
        Me.TabPage5.Controls.Add(Me.txt_term_annax_heck)
        Me.TabPage5.Controls.Add(Me.txt_term_uel_unten)
        Me.TabPage5.Controls.Add(Me.Label26)
        Me.TabPage5.Controls.Add(Me.Label27)
        Me.TabPage5.Controls.Add(Me.Label28)
        Me.TabPage5.Controls.Add(Me.txt_term_uel_oben)
        Me.TabPage5.Controls.Add(Me.txt_term_gegenroute)
        Me.TabPage5.Controls.Add(Me.lbl_term_annax_heck)
        Me.TabPage5.Controls.Add(Me.Label34)
        Me.TabPage5.Controls.Add(Me.Label35)
        Me.TabPage5.Controls.Add(Me.txt_term_busfanat_unten)
        Me.TabPage5.Controls.Add(Me.txt_term_busfanat_oben)
        Me.TabPage5.Controls.Add(Me.txt_term_wien_ibis)
        Me.TabPage5.Controls.Add(Me.Label36)
        Me.TabPage5.Controls.Add(Me.Label37)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage5.Size = New System.Drawing.Size(951, 87)
        Me.TabPage5.TabIndex = 1
        Me.TabPage5.Text = "ANNAX, Busfanat, MAN ÜL, Wien"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'lbl_term_annax_front
        '
        Me.lbl_term_annax_front.AutoSize = True
        Me.lbl_term_annax_front.Location = New System.Drawing.Point(259, 10)
        Me.lbl_term_annax_front.Name = "lbl_term_annax_front"
        Me.lbl_term_annax_front.Size = New System.Drawing.Size(30, 13)
        Me.lbl_term_annax_front.TabIndex = 49
        Me.lbl_term_annax_front.Text = "0/15"
        '
        'txt_term_annax_front
        '
        Me.txt_term_annax_front.Location = New System.Drawing.Point(101, 7)
        Me.txt_term_annax_front.Name = "txt_term_annax_front"
        Me.txt_term_annax_front.Size = New System.Drawing.Size(152, 20)
        Me.txt_term_annax_front.TabIndex = 26
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(6, 10)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(74, 13)
        Me.Label25.TabIndex = 28
        Me.Label25.Text = "ANNAX-Front:"
        Me.ToolTip1.SetToolTip(Me.Label25, "String 8")
        '
        'txt_term_annax_heck
        '
        Me.txt_term_annax_heck.Location = New System.Drawing.Point(101, 33)
        Me.txt_term_annax_heck.Name = "txt_term_annax_heck"
        Me.txt_term_annax_heck.Size = New System.Drawing.Size(152, 20)
        Me.txt_term_annax_heck.TabIndex = 27
        '
        'txt_term_uel_unten
        '
        Me.txt_term_uel_unten.Location = New System.Drawing.Point(745, 33)
        Me.txt_term_uel_unten.Name = "txt_term_uel_unten"
        Me.txt_term_uel_unten.Size = New System.Drawing.Size(199, 20)
        Me.txt_term_uel_unten.TabIndex = 36
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(6, 36)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(76, 13)
        Me.Label26.TabIndex = 31
        Me.Label26.Text = "ANNAX-Heck:"
        Me.ToolTip1.SetToolTip(Me.Label26, "String 9")
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(611, 36)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(128, 13)
        Me.Label27.TabIndex = 47
        Me.Label27.Text = "MAN ÜL Vollmatrix unten:"
        Me.ToolTip1.SetToolTip(Me.Label27, "String 19")
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(6, 62)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(89, 13)
        Me.Label28.TabIndex = 34
        Me.Label28.Text = "IBIS-Gegenroute:"
        Me.ToolTip1.SetToolTip(Me.Label28, "String 10")
        '
        'txt_term_uel_oben
        '
        Me.txt_term_uel_oben.Location = New System.Drawing.Point(745, 7)
        Me.txt_term_uel_oben.Name = "txt_term_uel_oben"
        Me.txt_term_uel_oben.Size = New System.Drawing.Size(199, 20)
        Me.txt_term_uel_oben.TabIndex = 35
        '
        'txt_term_gegenroute
        '
        Me.txt_term_gegenroute.Location = New System.Drawing.Point(101, 59)
        Me.txt_term_gegenroute.Name = "txt_term_gegenroute"
        Me.txt_term_gegenroute.Size = New System.Drawing.Size(152, 20)
        Me.txt_term_gegenroute.TabIndex = 29
        '
        'lbl_term_annax_heck
        '
        Me.lbl_term_annax_heck.AutoSize = True
        Me.lbl_term_annax_heck.Location = New System.Drawing.Point(259, 36)
        Me.lbl_term_annax_heck.Name = "lbl_term_annax_heck"
        Me.lbl_term_annax_heck.Size = New System.Drawing.Size(24, 13)
        Me.lbl_term_annax_heck.TabIndex = 37
        Me.lbl_term_annax_heck.Text = "0/4"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(295, 62)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(115, 13)
        Me.Label34.TabIndex = 40
        Me.Label34.Text = "Busfanat-Matrix Unten:"
        Me.ToolTip1.SetToolTip(Me.Label34, "String 12" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Wenn nicht vorhanden wird ""Doppelte Matrix unten"" benutzt")
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(611, 10)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(125, 13)
        Me.Label35.TabIndex = 43
        Me.Label35.Text = "MAN ÜL Vollmatrix oben:"
        Me.ToolTip1.SetToolTip(Me.Label35, "String 18")
        '
        'txt_term_busfanat_unten
        '
        Me.txt_term_busfanat_unten.Location = New System.Drawing.Point(420, 59)
        Me.txt_term_busfanat_unten.Name = "txt_term_busfanat_unten"
        Me.txt_term_busfanat_unten.Size = New System.Drawing.Size(185, 20)
        Me.txt_term_busfanat_unten.TabIndex = 32
        '
        'txt_term_busfanat_oben
        '
        Me.txt_term_busfanat_oben.Location = New System.Drawing.Point(420, 33)
        Me.txt_term_busfanat_oben.Name = "txt_term_busfanat_oben"
        Me.txt_term_busfanat_oben.Size = New System.Drawing.Size(185, 20)
        Me.txt_term_busfanat_oben.TabIndex = 30
        '
        'txt_term_wien_ibis
        '
        Me.txt_term_wien_ibis.Location = New System.Drawing.Point(420, 7)
        Me.txt_term_wien_ibis.Name = "txt_term_wien_ibis"
        Me.txt_term_wien_ibis.Size = New System.Drawing.Size(185, 20)
        Me.txt_term_wien_ibis.TabIndex = 33
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(295, 36)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(112, 13)
        Me.Label36.TabIndex = 42
        Me.Label36.Text = "Busfanat-Matrix Oben:"
        Me.ToolTip1.SetToolTip(Me.Label36, "String 11" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Wenn nicht vorhanden wird ""Doppelte Matrix oben"" benutzt.")
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(295, 10)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(58, 13)
        Me.Label37.TabIndex = 41
        Me.Label37.Text = "Wien-IBIS:"
        Me.ToolTip1.SetToolTip(Me.Label37, "String 17")
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.txt_term_lawo_front_oben)
        Me.TabPage6.Controls.Add(Me.Label30)
        Me.TabPage6.Controls.Add(Me.txt_term_lawo_front_unten)
        Me.TabPage6.Controls.Add(Me.txt_term_nl_innen2)
        Me.TabPage6.Controls.Add(Me.Label32)
        Me.TabPage6.Controls.Add(Me.Label38)
        Me.TabPage6.Controls.Add(Me.txt_term_nl_innen1)
        Me.TabPage6.Controls.Add(Me.Label44)
        Me.TabPage6.Controls.Add(Me.Label45)
        Me.TabPage6.Controls.Add(Me.txt_term_lawo_seite_unten)
        Me.TabPage6.Controls.Add(Me.txt_term_lawo_seite_oben)
        Me.TabPage6.Controls.Add(Me.Label46)
        Me.TabPage6.Location = New System.Drawing.Point(4, 22)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage6.Size = New System.Drawing.Size(951, 87)
        Me.TabPage6.TabIndex = 2
        Me.TabPage6.Text = "LAWO, MAN NL"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'txt_term_lawo_front_oben
        '
        Me.txt_term_lawo_front_oben.Location = New System.Drawing.Point(111, 7)
        Me.txt_term_lawo_front_oben.Name = "txt_term_lawo_front_oben"
        Me.txt_term_lawo_front_oben.Size = New System.Drawing.Size(178, 20)
        Me.txt_term_lawo_front_oben.TabIndex = 50
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(6, 10)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(96, 13)
        Me.Label30.TabIndex = 52
        Me.Label30.Text = "LAWO Front oben:"
        Me.ToolTip1.SetToolTip(Me.Label30, "String 13" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Wenn nicht vorhanden wird ""Doppelte Matrix oben"" benutzt.")
        '
        'txt_term_lawo_front_unten
        '
        Me.txt_term_lawo_front_unten.Location = New System.Drawing.Point(111, 33)
        Me.txt_term_lawo_front_unten.Name = "txt_term_lawo_front_unten"
        Me.txt_term_lawo_front_unten.Size = New System.Drawing.Size(178, 20)
        Me.txt_term_lawo_front_unten.TabIndex = 51
        '
        'txt_term_nl_innen2
        '
        Me.txt_term_nl_innen2.Location = New System.Drawing.Point(744, 33)
        Me.txt_term_nl_innen2.Name = "txt_term_nl_innen2"
        Me.txt_term_nl_innen2.Size = New System.Drawing.Size(200, 20)
        Me.txt_term_nl_innen2.TabIndex = 60
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(6, 36)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(99, 13)
        Me.Label32.TabIndex = 55
        Me.Label32.Text = "LAWO Front unten:"
        Me.ToolTip1.SetToolTip(Me.Label32, "String 14" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Wenn nicht vorhanden wird ""LAWO Front unten"" benutzt.")
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(611, 36)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(127, 13)
        Me.Label38.TabIndex = 69
        Me.Label38.Text = "MAN NL Innenanzeige 2:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.ToolTip1.SetToolTip(Me.Label38, "String 21")
        '
        'txt_term_nl_innen1
        '
        Me.txt_term_nl_innen1.Location = New System.Drawing.Point(744, 7)
        Me.txt_term_nl_innen1.Name = "txt_term_nl_innen1"
        Me.txt_term_nl_innen1.Size = New System.Drawing.Size(200, 20)
        Me.txt_term_nl_innen1.TabIndex = 59
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(295, 36)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(99, 13)
        Me.Label44.TabIndex = 62
        Me.Label44.Text = "LAWO Seite unten:"
        Me.ToolTip1.SetToolTip(Me.Label44, "String 16" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Wenn nicht vorhanden wird ""LAWO Seite oben"" benutzt.")
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(611, 10)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(127, 13)
        Me.Label45.TabIndex = 65
        Me.Label45.Text = "MAN NL Innenanzeige 1:"
        Me.ToolTip1.SetToolTip(Me.Label45, "String 20")
        '
        'txt_term_lawo_seite_unten
        '
        Me.txt_term_lawo_seite_unten.Location = New System.Drawing.Point(397, 33)
        Me.txt_term_lawo_seite_unten.Name = "txt_term_lawo_seite_unten"
        Me.txt_term_lawo_seite_unten.Size = New System.Drawing.Size(208, 20)
        Me.txt_term_lawo_seite_unten.TabIndex = 56
        '
        'txt_term_lawo_seite_oben
        '
        Me.txt_term_lawo_seite_oben.Location = New System.Drawing.Point(397, 7)
        Me.txt_term_lawo_seite_oben.Name = "txt_term_lawo_seite_oben"
        Me.txt_term_lawo_seite_oben.Size = New System.Drawing.Size(208, 20)
        Me.txt_term_lawo_seite_oben.TabIndex = 54
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(295, 10)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(96, 13)
        Me.Label46.TabIndex = 64
        Me.Label46.Text = "LAWO Seite oben:"
        Me.ToolTip1.SetToolTip(Me.Label46, "String 15" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Wenn nicht vorhanden wird ""LAWO Front oben"" benutzt.")
        '
        'lv_terminii
        '
        Me.lv_terminii.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lv_terminii.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader16, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader5, Me.ColumnHeader6, Me.ColumnHeader7, Me.ColumnHeader8, Me.ColumnHeader9, Me.ColumnHeader15, Me.ColumnHeader11, Me.ColumnHeader12, Me.ColumnHeader13, Me.ColumnHeader14, Me.ColumnHeader26, Me.ColumnHeader27, Me.ColumnHeader28, Me.ColumnHeader29, Me.ColumnHeader30, Me.ColumnHeader31, Me.ColumnHeader32, Me.ColumnHeader33, Me.ColumnHeader34, Me.ColumnHeader35})
        Me.lv_terminii.FullRowSelect = True
        Me.lv_terminii.Location = New System.Drawing.Point(6, 6)
        Me.lv_terminii.Name = "lv_terminii"
        Me.lv_terminii.Size = New System.Drawing.Size(930, 318)
        Me.lv_terminii.TabIndex = 0
        Me.lv_terminii.UseCompatibleStateImageBehavior = False
        Me.lv_terminii.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "ID"
        Me.ColumnHeader1.Width = 50
        '
        'ColumnHeader16
        '
        Me.ColumnHeader16.Text = "AE"
        Me.ColumnHeader16.Width = 30
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Intern"
        Me.ColumnHeader2.Width = 120
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "IBIS-1"
        Me.ColumnHeader3.Width = 90
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "Doppelt oben"
        Me.ColumnHeader4.Width = 90
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "Doppelt unten"
        Me.ColumnHeader5.Width = 90
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "Einfach"
        Me.ColumnHeader6.Width = 90
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "Rollband"
        Me.ColumnHeader7.Width = 90
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = "IBIS-2"
        Me.ColumnHeader8.Width = 90
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.Text = "Steckschild"
        Me.ColumnHeader9.Width = 90
        '
        'ColumnHeader15
        '
        Me.ColumnHeader15.Text = "Krüger"
        Me.ColumnHeader15.Width = 90
        '
        'ColumnHeader11
        '
        Me.ColumnHeader11.Text = "ANNAX Front"
        '
        'ColumnHeader12
        '
        Me.ColumnHeader12.Text = "ANNAX Heck"
        '
        'ColumnHeader13
        '
        Me.ColumnHeader13.Text = "Gegenroute(Ikarus)"
        '
        'ColumnHeader14
        '
        Me.ColumnHeader14.Text = "Busfanat Oben"
        '
        'ColumnHeader26
        '
        Me.ColumnHeader26.Text = "Busfanat Unten"
        '
        'ColumnHeader27
        '
        Me.ColumnHeader27.Text = "LAWO Front oben"
        '
        'ColumnHeader28
        '
        Me.ColumnHeader28.Text = "LAWO Front unten"
        '
        'ColumnHeader29
        '
        Me.ColumnHeader29.Text = "LAWO Seite oben"
        '
        'ColumnHeader30
        '
        Me.ColumnHeader30.Text = "LAWO Seite unten"
        '
        'ColumnHeader31
        '
        Me.ColumnHeader31.Text = "IBIS-Wien"
        '
        'ColumnHeader32
        '
        Me.ColumnHeader32.Text = "ÜL Vollmatrix oben"
        '
        'ColumnHeader33
        '
        Me.ColumnHeader33.Text = "ÜL Vollmatrix unten"
        '
        'ColumnHeader34
        '
        Me.ColumnHeader34.Text = "NL Innenanzeige"
        '
        'ColumnHeader35
        '
        Me.ColumnHeader35.Text = "NL Innenanzeige 2"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Button1)
        Me.TabPage2.Controls.Add(Me.Button2)
        Me.TabPage2.Controls.Add(Me.GroupBox2)
        Me.TabPage2.Controls.Add(Me.lv_busstops)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(977, 468)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Busstops"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button1.Location = New System.Drawing.Point(940, 334)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(29, 23)
        Me.Button1.TabIndex = 5
        Me.Button1.Text = "-"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button2.Location = New System.Drawing.Point(940, 6)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(29, 23)
        Me.Button2.TabIndex = 4
        Me.Button2.Text = "+"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.Controls.Add(Me.txt_stop_innenanzeige_wien)
        Me.GroupBox2.Controls.Add(Me.Label39)
        Me.GroupBox2.Controls.Add(Me.txt_stop_ibis_wien)
        Me.GroupBox2.Controls.Add(Me.Label33)
        Me.GroupBox2.Controls.Add(Me.Label29)
        Me.GroupBox2.Controls.Add(Me.txt_stopp_anslänge)
        Me.GroupBox2.Controls.Add(Me.txt_stop_wien_hst)
        Me.GroupBox2.Controls.Add(Me.Label31)
        Me.GroupBox2.Controls.Add(Me.txt_stop_wabe)
        Me.GroupBox2.Controls.Add(Me.Label24)
        Me.GroupBox2.Controls.Add(Me.Label16)
        Me.GroupBox2.Controls.Add(Me.txt_stop_innen2)
        Me.GroupBox2.Controls.Add(Me.txt_stop_innen1)
        Me.GroupBox2.Controls.Add(Me.Label17)
        Me.GroupBox2.Controls.Add(Me.lbl_stop_ibis2)
        Me.GroupBox2.Controls.Add(Me.lbl_stop_ibis1)
        Me.GroupBox2.Controls.Add(Me.txt_stop_ibis2)
        Me.GroupBox2.Controls.Add(Me.Label20)
        Me.GroupBox2.Controls.Add(Me.Label21)
        Me.GroupBox2.Controls.Add(Me.txt_stop_ibis1)
        Me.GroupBox2.Controls.Add(Me.Label22)
        Me.GroupBox2.Controls.Add(Me.txt_stop_name)
        Me.GroupBox2.Location = New System.Drawing.Point(6, 363)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(963, 99)
        Me.GroupBox2.TabIndex = 3
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Bearbeiten"
        '
        'txt_stop_innenanzeige_wien
        '
        Me.txt_stop_innenanzeige_wien.Location = New System.Drawing.Point(755, 38)
        Me.txt_stop_innenanzeige_wien.Multiline = True
        Me.txt_stop_innenanzeige_wien.Name = "txt_stop_innenanzeige_wien"
        Me.txt_stop_innenanzeige_wien.Size = New System.Drawing.Size(202, 53)
        Me.txt_stop_innenanzeige_wien.TabIndex = 23
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(752, 22)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(108, 13)
        Me.Label39.TabIndex = 22
        Me.Label39.Text = "Innenanzeige (Wien):"
        Me.ToolTip1.SetToolTip(Me.Label39, "String 8")
        '
        'txt_stop_ibis_wien
        '
        Me.txt_stop_ibis_wien.Location = New System.Drawing.Point(646, 71)
        Me.txt_stop_ibis_wien.Name = "txt_stop_ibis_wien"
        Me.txt_stop_ibis_wien.Size = New System.Drawing.Size(100, 20)
        Me.txt_stop_ibis_wien.TabIndex = 21
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(576, 74)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(64, 13)
        Me.Label33.TabIndex = 20
        Me.Label33.Text = "IBIS (Wien):"
        Me.ToolTip1.SetToolTip(Me.Label33, "String 6")
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(576, 48)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(112, 13)
        Me.Label29.TabIndex = 19
        Me.Label29.Text = "Ansagenlänge (Wien):"
        Me.ToolTip1.SetToolTip(Me.Label29, "String 7")
        '
        'txt_stopp_anslänge
        '
        Me.txt_stopp_anslänge.Location = New System.Drawing.Point(694, 45)
        Me.txt_stopp_anslänge.Name = "txt_stopp_anslänge"
        Me.txt_stopp_anslänge.Size = New System.Drawing.Size(52, 20)
        Me.txt_stopp_anslänge.TabIndex = 18
        '
        'txt_stop_wien_hst
        '
        Me.txt_stop_wien_hst.Location = New System.Drawing.Point(694, 19)
        Me.txt_stop_wien_hst.Name = "txt_stop_wien_hst"
        Me.txt_stop_wien_hst.Size = New System.Drawing.Size(52, 20)
        Me.txt_stop_wien_hst.TabIndex = 17
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(576, 22)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(88, 13)
        Me.Label31.TabIndex = 16
        Me.Label31.Text = "Hst-Code (Wien):"
        Me.ToolTip1.SetToolTip(Me.Label31, "String 4")
        '
        'txt_stop_wabe
        '
        Me.txt_stop_wabe.Location = New System.Drawing.Point(385, 19)
        Me.txt_stop_wabe.Name = "txt_stop_wabe"
        Me.txt_stop_wabe.Size = New System.Drawing.Size(185, 20)
        Me.txt_stop_wabe.TabIndex = 15
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(296, 22)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(69, 13)
        Me.Label24.TabIndex = 14
        Me.Label24.Text = "Wabencode:"
        Me.ToolTip1.SetToolTip(Me.Label24, "String 5")
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(296, 74)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(83, 13)
        Me.Label16.TabIndex = 13
        Me.Label16.Text = "Innenanzeige 2:"
        Me.ToolTip1.SetToolTip(Me.Label16, "String 2")
        '
        'txt_stop_innen2
        '
        Me.txt_stop_innen2.Location = New System.Drawing.Point(385, 71)
        Me.txt_stop_innen2.Name = "txt_stop_innen2"
        Me.txt_stop_innen2.Size = New System.Drawing.Size(185, 20)
        Me.txt_stop_innen2.TabIndex = 12
        '
        'txt_stop_innen1
        '
        Me.txt_stop_innen1.Location = New System.Drawing.Point(385, 45)
        Me.txt_stop_innen1.Name = "txt_stop_innen1"
        Me.txt_stop_innen1.Size = New System.Drawing.Size(185, 20)
        Me.txt_stop_innen1.TabIndex = 11
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(296, 48)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(83, 13)
        Me.Label17.TabIndex = 10
        Me.Label17.Text = "Innenanzeige 1:"
        Me.ToolTip1.SetToolTip(Me.Label17, "String 1")
        '
        'lbl_stop_ibis2
        '
        Me.lbl_stop_ibis2.AutoSize = True
        Me.lbl_stop_ibis2.Location = New System.Drawing.Point(260, 74)
        Me.lbl_stop_ibis2.Name = "lbl_stop_ibis2"
        Me.lbl_stop_ibis2.Size = New System.Drawing.Size(30, 13)
        Me.lbl_stop_ibis2.TabIndex = 9
        Me.lbl_stop_ibis2.Text = "0/20"
        '
        'lbl_stop_ibis1
        '
        Me.lbl_stop_ibis1.AutoSize = True
        Me.lbl_stop_ibis1.Location = New System.Drawing.Point(260, 48)
        Me.lbl_stop_ibis1.Name = "lbl_stop_ibis1"
        Me.lbl_stop_ibis1.Size = New System.Drawing.Size(30, 13)
        Me.lbl_stop_ibis1.TabIndex = 8
        Me.lbl_stop_ibis1.Text = "0/16"
        '
        'txt_stop_ibis2
        '
        Me.txt_stop_ibis2.Location = New System.Drawing.Point(69, 71)
        Me.txt_stop_ibis2.Name = "txt_stop_ibis2"
        Me.txt_stop_ibis2.Size = New System.Drawing.Size(185, 20)
        Me.txt_stop_ibis2.TabIndex = 7
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(7, 74)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(39, 13)
        Me.Label20.TabIndex = 6
        Me.Label20.Text = "IBIS-2:"
        Me.ToolTip1.SetToolTip(Me.Label20, "String 3")
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(7, 48)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(39, 13)
        Me.Label21.TabIndex = 5
        Me.Label21.Text = "IBIS-1:"
        Me.ToolTip1.SetToolTip(Me.Label21, "String 0")
        '
        'txt_stop_ibis1
        '
        Me.txt_stop_ibis1.Location = New System.Drawing.Point(69, 45)
        Me.txt_stop_ibis1.Name = "txt_stop_ibis1"
        Me.txt_stop_ibis1.Size = New System.Drawing.Size(185, 20)
        Me.txt_stop_ibis1.TabIndex = 4
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(7, 22)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(56, 13)
        Me.Label22.TabIndex = 3
        Me.Label22.Text = "Int. Name:"
        '
        'txt_stop_name
        '
        Me.txt_stop_name.Location = New System.Drawing.Point(69, 19)
        Me.txt_stop_name.Name = "txt_stop_name"
        Me.txt_stop_name.Size = New System.Drawing.Size(185, 20)
        Me.txt_stop_name.TabIndex = 1
        '
        'lv_busstops
        '
        Me.lv_busstops.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lv_busstops.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader10, Me.ColumnHeader17, Me.ColumnHeader18, Me.ColumnHeader19, Me.ColumnHeader20, Me.ColumnHeader21, Me.ColumnHeader22, Me.ColumnHeader23, Me.ColumnHeader24, Me.ColumnHeader25})
        Me.lv_busstops.FullRowSelect = True
        Me.lv_busstops.Location = New System.Drawing.Point(6, 6)
        Me.lv_busstops.Name = "lv_busstops"
        Me.lv_busstops.Size = New System.Drawing.Size(928, 351)
        Me.lv_busstops.TabIndex = 2
        Me.lv_busstops.UseCompatibleStateImageBehavior = False
        Me.lv_busstops.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader10
        '
        Me.ColumnHeader10.Text = "Name"
        Me.ColumnHeader10.Width = 120
        '
        'ColumnHeader17
        '
        Me.ColumnHeader17.Text = "IBIS-1"
        '
        'ColumnHeader18
        '
        Me.ColumnHeader18.Text = "Innenanzeige 1"
        '
        'ColumnHeader19
        '
        Me.ColumnHeader19.Text = "Innenanzeige 2"
        '
        'ColumnHeader20
        '
        Me.ColumnHeader20.Text = "IBIS-2"
        '
        'ColumnHeader21
        '
        Me.ColumnHeader21.Text = "Haltestellencode(Wien)"
        Me.ColumnHeader21.Width = 125
        '
        'ColumnHeader22
        '
        Me.ColumnHeader22.Text = "Wabencode"
        Me.ColumnHeader22.Width = 76
        '
        'ColumnHeader23
        '
        Me.ColumnHeader23.Text = "IBIS-Wien"
        Me.ColumnHeader23.Width = 68
        '
        'ColumnHeader24
        '
        Me.ColumnHeader24.Text = "Ansagenlänge(Wien)"
        Me.ColumnHeader24.Width = 119
        '
        'ColumnHeader25
        '
        Me.ColumnHeader25.Text = "Innenanzeige(Wien)"
        Me.ColumnHeader25.Width = 122
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.txt_5xx)
        Me.TabPage3.Controls.Add(Me.Label23)
        Me.TabPage3.Controls.Add(Me.txt_8xx)
        Me.TabPage3.Controls.Add(Me.Label19)
        Me.TabPage3.Controls.Add(Me.txt_9xx)
        Me.TabPage3.Controls.Add(Me.Label18)
        Me.TabPage3.Controls.Add(Me.txt_seitenschildordner)
        Me.TabPage3.Controls.Add(Me.Label15)
        Me.TabPage3.Controls.Add(Me.txt_rollbandordner)
        Me.TabPage3.Controls.Add(Me.Label14)
        Me.TabPage3.Controls.Add(Me.txt_announcementfolder)
        Me.TabPage3.Controls.Add(Me.Label13)
        Me.TabPage3.Controls.Add(Me.Button3)
        Me.TabPage3.Controls.Add(Me.cmd_trip_rem)
        Me.TabPage3.Controls.Add(Me.GroupBox3)
        Me.TabPage3.Controls.Add(Me.cmd_trip_add)
        Me.TabPage3.Controls.Add(Me.lb_trips)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(977, 468)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Trips  /  sonstige Einstellungen"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'txt_5xx
        '
        Me.txt_5xx.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.txt_5xx.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.txt_5xx.Items.AddRange(New Object() {"01-""E"" an erster Stelle", "04-""N"" an erster Stelle", "05-""S"" an erster Stelle", "06-""A"" an erster Stelle", "09-""E"" an zweiter Stelle", "10-""E"" an dritter Stelle", "15-""N"" an zweiter Stelle", "16-""A"" an dritter Stelle", "28-""M"" an erster Stelle", "32-""M"" an dritter Stelle", "36-""X"" an erster Stelle"})
        Me.txt_5xx.Location = New System.Drawing.Point(584, 170)
        Me.txt_5xx.Name = "txt_5xx"
        Me.txt_5xx.Size = New System.Drawing.Size(192, 21)
        Me.txt_5xx.TabIndex = 21
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(481, 173)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(102, 13)
        Me.Label23.TabIndex = 20
        Me.Label23.Text = "Spezialcode für 5xx:"
        '
        'txt_8xx
        '
        Me.txt_8xx.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.txt_8xx.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.txt_8xx.Items.AddRange(New Object() {"01-""E"" an erster Stelle", "04-""N"" an erster Stelle", "05-""S"" an erster Stelle", "06-""A"" an erster Stelle", "09-""E"" an zweiter Stelle", "10-""E"" an dritter Stelle", "15-""N"" an zweiter Stelle", "16-""A"" an dritter Stelle", "28-""M"" an erster Stelle", "32-""M"" an dritter Stelle", "36-""X"" an erster Stelle"})
        Me.txt_8xx.Location = New System.Drawing.Point(584, 143)
        Me.txt_8xx.Name = "txt_8xx"
        Me.txt_8xx.Size = New System.Drawing.Size(192, 21)
        Me.txt_8xx.TabIndex = 19
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(481, 146)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(102, 13)
        Me.Label19.TabIndex = 18
        Me.Label19.Text = "Spezialcode für 8xx:"
        '
        'txt_9xx
        '
        Me.txt_9xx.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.txt_9xx.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.txt_9xx.Items.AddRange(New Object() {"01-""E"" an erster Stelle", "04-""N"" an erster Stelle", "05-""S"" an erster Stelle", "06-""A"" an erster Stelle", "09-""E"" an zweiter Stelle", "10-""E"" an dritter Stelle", "15-""N"" an zweiter Stelle", "16-""A"" an dritter Stelle", "28-""M"" an erster Stelle", "32-""M"" an dritter Stelle", "36-""X"" an erster Stelle"})
        Me.txt_9xx.Location = New System.Drawing.Point(584, 116)
        Me.txt_9xx.Name = "txt_9xx"
        Me.txt_9xx.Size = New System.Drawing.Size(192, 21)
        Me.txt_9xx.TabIndex = 17
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(481, 119)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(102, 13)
        Me.Label18.TabIndex = 16
        Me.Label18.Text = "Spezialcode für 9xx:"
        '
        'txt_seitenschildordner
        '
        Me.txt_seitenschildordner.Location = New System.Drawing.Point(584, 89)
        Me.txt_seitenschildordner.Name = "txt_seitenschildordner"
        Me.txt_seitenschildordner.Size = New System.Drawing.Size(192, 21)
        Me.txt_seitenschildordner.TabIndex = 15
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(481, 92)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(97, 13)
        Me.Label15.TabIndex = 14
        Me.Label15.Text = "Seitenschildordner:"
        '
        'txt_rollbandordner
        '
        Me.txt_rollbandordner.Location = New System.Drawing.Point(584, 63)
        Me.txt_rollbandordner.Name = "txt_rollbandordner"
        Me.txt_rollbandordner.Size = New System.Drawing.Size(192, 21)
        Me.txt_rollbandordner.TabIndex = 13
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(481, 66)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(82, 13)
        Me.Label14.TabIndex = 12
        Me.Label14.Text = "Rollbandordner:"
        '
        'txt_announcementfolder
        '
        Me.txt_announcementfolder.Location = New System.Drawing.Point(584, 37)
        Me.txt_announcementfolder.Name = "txt_announcementfolder"
        Me.txt_announcementfolder.Size = New System.Drawing.Size(192, 21)
        Me.txt_announcementfolder.TabIndex = 11
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(481, 40)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(82, 13)
        Me.Label13.TabIndex = 10
        Me.Label13.Text = "Ansagenordner:"
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(481, 8)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(193, 23)
        Me.Button3.TabIndex = 9
        Me.Button3.Text = "Linien aus OMSI-Karte importieren"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'cmd_trip_rem
        '
        Me.cmd_trip_rem.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmd_trip_rem.Location = New System.Drawing.Point(94, 430)
        Me.cmd_trip_rem.Name = "cmd_trip_rem"
        Me.cmd_trip_rem.Size = New System.Drawing.Size(29, 23)
        Me.cmd_trip_rem.TabIndex = 8
        Me.cmd_trip_rem.Text = "-"
        Me.cmd_trip_rem.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox3.Controls.Add(Me.GroupBox4)
        Me.GroupBox3.Controls.Add(Me.cmb_trip_terminus)
        Me.GroupBox3.Controls.Add(Me.Label12)
        Me.GroupBox3.Controls.Add(Me.Label10)
        Me.GroupBox3.Controls.Add(Me.nud_trip_lin)
        Me.GroupBox3.Location = New System.Drawing.Point(129, 3)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(346, 446)
        Me.GroupBox3.TabIndex = 1
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Bearbeiten"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.cmb_stop)
        Me.GroupBox4.Controls.Add(Me.cmd_stop_rem)
        Me.GroupBox4.Controls.Add(Me.cmd_stops_add)
        Me.GroupBox4.Controls.Add(Me.lb_stops)
        Me.GroupBox4.Location = New System.Drawing.Point(9, 72)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(325, 368)
        Me.GroupBox4.TabIndex = 6
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Haltestellen"
        '
        'cmb_stop
        '
        Me.cmb_stop.FormattingEnabled = True
        Me.cmb_stop.Location = New System.Drawing.Point(6, 341)
        Me.cmb_stop.Name = "cmb_stop"
        Me.cmb_stop.Size = New System.Drawing.Size(313, 21)
        Me.cmb_stop.TabIndex = 6
        '
        'cmd_stop_rem
        '
        Me.cmd_stop_rem.Location = New System.Drawing.Point(290, 312)
        Me.cmd_stop_rem.Name = "cmd_stop_rem"
        Me.cmd_stop_rem.Size = New System.Drawing.Size(29, 23)
        Me.cmd_stop_rem.TabIndex = 8
        Me.cmd_stop_rem.Text = "-"
        Me.cmd_stop_rem.UseVisualStyleBackColor = True
        '
        'cmd_stops_add
        '
        Me.cmd_stops_add.Location = New System.Drawing.Point(6, 312)
        Me.cmd_stops_add.Name = "cmd_stops_add"
        Me.cmd_stops_add.Size = New System.Drawing.Size(29, 23)
        Me.cmd_stops_add.TabIndex = 7
        Me.cmd_stops_add.Text = "+"
        Me.cmd_stops_add.UseVisualStyleBackColor = True
        '
        'lb_stops
        '
        Me.lb_stops.FormattingEnabled = True
        Me.lb_stops.Location = New System.Drawing.Point(6, 19)
        Me.lb_stops.Name = "lb_stops"
        Me.lb_stops.Size = New System.Drawing.Size(313, 290)
        Me.lb_stops.TabIndex = 0
        '
        'cmb_trip_terminus
        '
        Me.cmb_trip_terminus.FormattingEnabled = True
        Me.cmb_trip_terminus.Location = New System.Drawing.Point(70, 45)
        Me.cmb_trip_terminus.Name = "cmb_trip_terminus"
        Me.cmb_trip_terminus.Size = New System.Drawing.Size(264, 21)
        Me.cmb_trip_terminus.TabIndex = 5
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(6, 48)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(53, 13)
        Me.Label12.TabIndex = 4
        Me.Label12.Text = "Terminus:"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(6, 21)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(58, 13)
        Me.Label10.TabIndex = 1
        Me.Label10.Text = "Linie/Kurs:"
        '
        'nud_trip_lin
        '
        Me.nud_trip_lin.Location = New System.Drawing.Point(70, 19)
        Me.nud_trip_lin.Maximum = New Decimal(New Integer() {9999999, 0, 0, 0})
        Me.nud_trip_lin.Name = "nud_trip_lin"
        Me.nud_trip_lin.Size = New System.Drawing.Size(120, 20)
        Me.nud_trip_lin.TabIndex = 0
        '
        'cmd_trip_add
        '
        Me.cmd_trip_add.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmd_trip_add.Location = New System.Drawing.Point(3, 430)
        Me.cmd_trip_add.Name = "cmd_trip_add"
        Me.cmd_trip_add.Size = New System.Drawing.Size(29, 23)
        Me.cmd_trip_add.TabIndex = 7
        Me.cmd_trip_add.Text = "+"
        Me.cmd_trip_add.UseVisualStyleBackColor = True
        '
        'lb_trips
        '
        Me.lb_trips.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lb_trips.FormattingEnabled = True
        Me.lb_trips.Location = New System.Drawing.Point(3, 3)
        Me.lb_trips.Name = "lb_trips"
        Me.lb_trips.Size = New System.Drawing.Size(120, 420)
        Me.lb_trips.TabIndex = 0
        '
        'ToolTip1
        '
        Me.ToolTip1.ShowAlways = True
        Me.ToolTip1.StripAmpersands = True
        Me.ToolTip1.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.ToolTip1.ToolTipTitle = "weitere Informationen:"
        '
        'DatenNeuLadenToolStripMenuItem
        '
        Me.DatenNeuLadenToolStripMenuItem.Name = "DatenNeuLadenToolStripMenuItem"
        Me.DatenNeuLadenToolStripMenuItem.Size = New System.Drawing.Size(105, 23)
        Me.DatenNeuLadenToolStripMenuItem.Text = "Daten neu laden"
        '
        'HOF_Creator
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(985, 521)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "HOF_Creator"
        Me.Text = "OMSI-Tools: HOF-Creator"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.nud_term_id, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl2.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage5.PerformLayout()
        Me.TabPage6.ResumeLayout(False)
        Me.TabPage6.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        CType(Me.nud_trip_lin, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
