<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Ferienmodder
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Ferienmodder))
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
        Me.KarteLadenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SpeichernToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HinzufügenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AlleToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BundesweitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BadenWürthembergToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BrandenburgToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HessenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MecklenburgVorpommernToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NordrheinWestfalenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaarlandToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SachsenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SachsenAnhaltToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ThüringenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.OsternToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ChristiHimmelfahrtToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PfingstenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FronleichnamToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MariäHimmelfahrtToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.NeujahrToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HeiligeDreiKönigeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TagDerArbeitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TagDerDeutschenEinheitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReformationstagToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AllerheiligenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WeihnachtenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.lb_year = New System.Windows.Forms.ListBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.cmd_ferien_remove = New System.Windows.Forms.Button()
        Me.cmd_ferien_add = New System.Windows.Forms.Button()
        Me.lv_ferien = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.dtp_ferien_ende = New System.Windows.Forms.DateTimePicker()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txt_ferien_name = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.dtp_ferien_start = New System.Windows.Forms.DateTimePicker()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.cmd_feiertag_rem = New System.Windows.Forms.Button()
        Me.cmd_feiertag_add = New System.Windows.Forms.Button()
        Me.lv_feiertage = New System.Windows.Forms.ListView()
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader5 = New System.Windows.Forms.ColumnHeader()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txt_ferientag_name = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.dtp_feiertage_date = New System.Windows.Forms.DateTimePicker()
        Me.MenuStrip1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.WeitereToolsToolStripMenuItem, Me.KarteLadenToolStripMenuItem, Me.SpeichernToolStripMenuItem, Me.HinzufügenToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(644, 24)
        Me.MenuStrip1.TabIndex = 2
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'WeitereToolsToolStripMenuItem
        '
        Me.WeitereToolsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.C2PinChangerToolStripMenuItem1, Me.FerienmodderToolStripMenuItem, Me.HofCreatorToolStripMenuItem, Me.MapToolsToolStripMenuItem, Me.TripCheckerToolStripMenuItem, Me.VehicleManagerToolStripMenuItem, Me.ToolStripSeparator1, Me.ÜberDasProgrammToolStripMenuItem1})
        Me.WeitereToolsToolStripMenuItem.Name = "WeitereToolsToolStripMenuItem"
        Me.WeitereToolsToolStripMenuItem.Size = New System.Drawing.Size(27, 20)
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
        Me.FerienmodderToolStripMenuItem.Enabled = False
        Me.FerienmodderToolStripMenuItem.Name = "FerienmodderToolStripMenuItem"
        Me.FerienmodderToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.FerienmodderToolStripMenuItem.Text = "Ferienmodder"
        '
        'HofCreatorToolStripMenuItem
        '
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
        'KarteLadenToolStripMenuItem
        '
        Me.KarteLadenToolStripMenuItem.Name = "KarteLadenToolStripMenuItem"
        Me.KarteLadenToolStripMenuItem.Size = New System.Drawing.Size(78, 20)
        Me.KarteLadenToolStripMenuItem.Text = "Karte laden"
        '
        'SpeichernToolStripMenuItem
        '
        Me.SpeichernToolStripMenuItem.Name = "SpeichernToolStripMenuItem"
        Me.SpeichernToolStripMenuItem.Size = New System.Drawing.Size(71, 20)
        Me.SpeichernToolStripMenuItem.Text = "Speichern"
        '
        'HinzufügenToolStripMenuItem
        '
        Me.HinzufügenToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AlleToolStripMenuItem, Me.ToolStripSeparator3, Me.OsternToolStripMenuItem, Me.ChristiHimmelfahrtToolStripMenuItem, Me.PfingstenToolStripMenuItem, Me.FronleichnamToolStripMenuItem, Me.MariäHimmelfahrtToolStripMenuItem, Me.ToolStripSeparator2, Me.NeujahrToolStripMenuItem, Me.HeiligeDreiKönigeToolStripMenuItem, Me.TagDerArbeitToolStripMenuItem, Me.TagDerDeutschenEinheitToolStripMenuItem, Me.ReformationstagToolStripMenuItem, Me.AllerheiligenToolStripMenuItem, Me.WeihnachtenToolStripMenuItem})
        Me.HinzufügenToolStripMenuItem.Enabled = False
        Me.HinzufügenToolStripMenuItem.Name = "HinzufügenToolStripMenuItem"
        Me.HinzufügenToolStripMenuItem.Size = New System.Drawing.Size(81, 20)
        Me.HinzufügenToolStripMenuItem.Text = "Hinzufügen"
        '
        'AlleToolStripMenuItem
        '
        Me.AlleToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BundesweitToolStripMenuItem, Me.BadenWürthembergToolStripMenuItem, Me.BrandenburgToolStripMenuItem, Me.HessenToolStripMenuItem, Me.MecklenburgVorpommernToolStripMenuItem, Me.NordrheinWestfalenToolStripMenuItem, Me.SaarlandToolStripMenuItem, Me.SachsenToolStripMenuItem, Me.SachsenAnhaltToolStripMenuItem, Me.ThüringenToolStripMenuItem})
        Me.AlleToolStripMenuItem.Name = "AlleToolStripMenuItem"
        Me.AlleToolStripMenuItem.Size = New System.Drawing.Size(210, 22)
        Me.AlleToolStripMenuItem.Text = "Alle"
        '
        'BundesweitToolStripMenuItem
        '
        Me.BundesweitToolStripMenuItem.Name = "BundesweitToolStripMenuItem"
        Me.BundesweitToolStripMenuItem.Size = New System.Drawing.Size(290, 22)
        Me.BundesweitToolStripMenuItem.Text = "Bundesweit"
        '
        'BadenWürthembergToolStripMenuItem
        '
        Me.BadenWürthembergToolStripMenuItem.Name = "BadenWürthembergToolStripMenuItem"
        Me.BadenWürthembergToolStripMenuItem.Size = New System.Drawing.Size(290, 22)
        Me.BadenWürthembergToolStripMenuItem.Text = "+ Baden-Würthemberg / Bayern"
        '
        'BrandenburgToolStripMenuItem
        '
        Me.BrandenburgToolStripMenuItem.Name = "BrandenburgToolStripMenuItem"
        Me.BrandenburgToolStripMenuItem.Size = New System.Drawing.Size(290, 22)
        Me.BrandenburgToolStripMenuItem.Text = "+ Brandenburg"
        '
        'HessenToolStripMenuItem
        '
        Me.HessenToolStripMenuItem.Name = "HessenToolStripMenuItem"
        Me.HessenToolStripMenuItem.Size = New System.Drawing.Size(290, 22)
        Me.HessenToolStripMenuItem.Text = "+ Hessen"
        '
        'MecklenburgVorpommernToolStripMenuItem
        '
        Me.MecklenburgVorpommernToolStripMenuItem.Name = "MecklenburgVorpommernToolStripMenuItem"
        Me.MecklenburgVorpommernToolStripMenuItem.Size = New System.Drawing.Size(290, 22)
        Me.MecklenburgVorpommernToolStripMenuItem.Text = "+ Mecklenburg-Vorpommern"
        '
        'NordrheinWestfalenToolStripMenuItem
        '
        Me.NordrheinWestfalenToolStripMenuItem.Name = "NordrheinWestfalenToolStripMenuItem"
        Me.NordrheinWestfalenToolStripMenuItem.Size = New System.Drawing.Size(290, 22)
        Me.NordrheinWestfalenToolStripMenuItem.Text = "+ Nordrhein-Westfalen / Rheinland-Pfalz"
        '
        'SaarlandToolStripMenuItem
        '
        Me.SaarlandToolStripMenuItem.Name = "SaarlandToolStripMenuItem"
        Me.SaarlandToolStripMenuItem.Size = New System.Drawing.Size(290, 22)
        Me.SaarlandToolStripMenuItem.Text = "+ Saarland"
        '
        'SachsenToolStripMenuItem
        '
        Me.SachsenToolStripMenuItem.Name = "SachsenToolStripMenuItem"
        Me.SachsenToolStripMenuItem.Size = New System.Drawing.Size(290, 22)
        Me.SachsenToolStripMenuItem.Text = "+ Sachsen"
        '
        'SachsenAnhaltToolStripMenuItem
        '
        Me.SachsenAnhaltToolStripMenuItem.Name = "SachsenAnhaltToolStripMenuItem"
        Me.SachsenAnhaltToolStripMenuItem.Size = New System.Drawing.Size(290, 22)
        Me.SachsenAnhaltToolStripMenuItem.Text = "+ Sachsen-Anhalt"
        '
        'ThüringenToolStripMenuItem
        '
        Me.ThüringenToolStripMenuItem.Name = "ThüringenToolStripMenuItem"
        Me.ThüringenToolStripMenuItem.Size = New System.Drawing.Size(290, 22)
        Me.ThüringenToolStripMenuItem.Text = "+ Thüringen"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(207, 6)
        '
        'OsternToolStripMenuItem
        '
        Me.OsternToolStripMenuItem.Name = "OsternToolStripMenuItem"
        Me.OsternToolStripMenuItem.Size = New System.Drawing.Size(210, 22)
        Me.OsternToolStripMenuItem.Text = "Ostern"
        '
        'ChristiHimmelfahrtToolStripMenuItem
        '
        Me.ChristiHimmelfahrtToolStripMenuItem.Name = "ChristiHimmelfahrtToolStripMenuItem"
        Me.ChristiHimmelfahrtToolStripMenuItem.Size = New System.Drawing.Size(210, 22)
        Me.ChristiHimmelfahrtToolStripMenuItem.Text = "Christi Himmelfahrt"
        '
        'PfingstenToolStripMenuItem
        '
        Me.PfingstenToolStripMenuItem.Name = "PfingstenToolStripMenuItem"
        Me.PfingstenToolStripMenuItem.Size = New System.Drawing.Size(210, 22)
        Me.PfingstenToolStripMenuItem.Text = "Pfingsten"
        '
        'FronleichnamToolStripMenuItem
        '
        Me.FronleichnamToolStripMenuItem.Name = "FronleichnamToolStripMenuItem"
        Me.FronleichnamToolStripMenuItem.Size = New System.Drawing.Size(210, 22)
        Me.FronleichnamToolStripMenuItem.Text = "Fronleichnam"
        '
        'MariäHimmelfahrtToolStripMenuItem
        '
        Me.MariäHimmelfahrtToolStripMenuItem.Name = "MariäHimmelfahrtToolStripMenuItem"
        Me.MariäHimmelfahrtToolStripMenuItem.Size = New System.Drawing.Size(210, 22)
        Me.MariäHimmelfahrtToolStripMenuItem.Text = "Mariä Himmelfahrt"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(207, 6)
        '
        'NeujahrToolStripMenuItem
        '
        Me.NeujahrToolStripMenuItem.Name = "NeujahrToolStripMenuItem"
        Me.NeujahrToolStripMenuItem.Size = New System.Drawing.Size(210, 22)
        Me.NeujahrToolStripMenuItem.Text = "Neujahr"
        '
        'HeiligeDreiKönigeToolStripMenuItem
        '
        Me.HeiligeDreiKönigeToolStripMenuItem.Name = "HeiligeDreiKönigeToolStripMenuItem"
        Me.HeiligeDreiKönigeToolStripMenuItem.Size = New System.Drawing.Size(210, 22)
        Me.HeiligeDreiKönigeToolStripMenuItem.Text = "Heilige Drei Könige"
        '
        'TagDerArbeitToolStripMenuItem
        '
        Me.TagDerArbeitToolStripMenuItem.Name = "TagDerArbeitToolStripMenuItem"
        Me.TagDerArbeitToolStripMenuItem.Size = New System.Drawing.Size(210, 22)
        Me.TagDerArbeitToolStripMenuItem.Text = "Tag der Arbeit"
        '
        'TagDerDeutschenEinheitToolStripMenuItem
        '
        Me.TagDerDeutschenEinheitToolStripMenuItem.Name = "TagDerDeutschenEinheitToolStripMenuItem"
        Me.TagDerDeutschenEinheitToolStripMenuItem.Size = New System.Drawing.Size(210, 22)
        Me.TagDerDeutschenEinheitToolStripMenuItem.Text = "Tag der deutschen Einheit"
        '
        'ReformationstagToolStripMenuItem
        '
        Me.ReformationstagToolStripMenuItem.Name = "ReformationstagToolStripMenuItem"
        Me.ReformationstagToolStripMenuItem.Size = New System.Drawing.Size(210, 22)
        Me.ReformationstagToolStripMenuItem.Text = "Reformationstag"
        '
        'AllerheiligenToolStripMenuItem
        '
        Me.AllerheiligenToolStripMenuItem.Name = "AllerheiligenToolStripMenuItem"
        Me.AllerheiligenToolStripMenuItem.Size = New System.Drawing.Size(210, 22)
        Me.AllerheiligenToolStripMenuItem.Text = "Allerheiligen"
        '
        'WeihnachtenToolStripMenuItem
        '
        Me.WeihnachtenToolStripMenuItem.Name = "WeihnachtenToolStripMenuItem"
        Me.WeihnachtenToolStripMenuItem.Size = New System.Drawing.Size(210, 22)
        Me.WeihnachtenToolStripMenuItem.Text = "Weihnachten"
        '
        'lb_year
        '
        Me.lb_year.FormattingEnabled = True
        Me.lb_year.Location = New System.Drawing.Point(12, 27)
        Me.lb_year.Name = "lb_year"
        Me.lb_year.Size = New System.Drawing.Size(120, 290)
        Me.lb_year.Sorted = True
        Me.lb_year.TabIndex = 3
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.cmd_ferien_remove)
        Me.GroupBox1.Controls.Add(Me.cmd_ferien_add)
        Me.GroupBox1.Controls.Add(Me.lv_ferien)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.dtp_ferien_ende)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.txt_ferien_name)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.dtp_ferien_start)
        Me.GroupBox1.Location = New System.Drawing.Point(138, 27)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(486, 139)
        Me.GroupBox1.TabIndex = 4
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Ferien"
        '
        'cmd_ferien_remove
        '
        Me.cmd_ferien_remove.Location = New System.Drawing.Point(455, 6)
        Me.cmd_ferien_remove.Name = "cmd_ferien_remove"
        Me.cmd_ferien_remove.Size = New System.Drawing.Size(25, 23)
        Me.cmd_ferien_remove.TabIndex = 9
        Me.cmd_ferien_remove.Text = "-"
        Me.cmd_ferien_remove.UseVisualStyleBackColor = True
        '
        'cmd_ferien_add
        '
        Me.cmd_ferien_add.Location = New System.Drawing.Point(424, 6)
        Me.cmd_ferien_add.Name = "cmd_ferien_add"
        Me.cmd_ferien_add.Size = New System.Drawing.Size(25, 23)
        Me.cmd_ferien_add.TabIndex = 8
        Me.cmd_ferien_add.Text = "+"
        Me.cmd_ferien_add.UseVisualStyleBackColor = True
        '
        'lv_ferien
        '
        Me.lv_ferien.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3})
        Me.lv_ferien.Location = New System.Drawing.Point(6, 19)
        Me.lv_ferien.MultiSelect = False
        Me.lv_ferien.Name = "lv_ferien"
        Me.lv_ferien.Size = New System.Drawing.Size(264, 115)
        Me.lv_ferien.TabIndex = 7
        Me.lv_ferien.UseCompatibleStateImageBehavior = False
        Me.lv_ferien.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Name"
        Me.ColumnHeader1.Width = 120
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Beginn"
        Me.ColumnHeader2.Width = 70
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Ende"
        Me.ColumnHeader3.Width = 70
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(276, 98)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(35, 13)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Ende:"
        '
        'dtp_ferien_ende
        '
        Me.dtp_ferien_ende.Location = New System.Drawing.Point(279, 114)
        Me.dtp_ferien_ende.Name = "dtp_ferien_ende"
        Me.dtp_ferien_ende.Size = New System.Drawing.Size(200, 20)
        Me.dtp_ferien_ende.TabIndex = 5
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(276, 58)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(43, 13)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Beginn:"
        '
        'txt_ferien_name
        '
        Me.txt_ferien_name.Location = New System.Drawing.Point(279, 35)
        Me.txt_ferien_name.Name = "txt_ferien_name"
        Me.txt_ferien_name.Size = New System.Drawing.Size(201, 20)
        Me.txt_ferien_name.TabIndex = 3
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(276, 19)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(88, 13)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Name der Ferien:"
        '
        'dtp_ferien_start
        '
        Me.dtp_ferien_start.Location = New System.Drawing.Point(279, 74)
        Me.dtp_ferien_start.Name = "dtp_ferien_start"
        Me.dtp_ferien_start.Size = New System.Drawing.Size(200, 20)
        Me.dtp_ferien_start.TabIndex = 1
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.cmd_feiertag_rem)
        Me.GroupBox2.Controls.Add(Me.cmd_feiertag_add)
        Me.GroupBox2.Controls.Add(Me.lv_feiertage)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.txt_ferientag_name)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.dtp_feiertage_date)
        Me.GroupBox2.Location = New System.Drawing.Point(138, 172)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(486, 146)
        Me.GroupBox2.TabIndex = 5
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Feiertage"
        '
        'cmd_feiertag_rem
        '
        Me.cmd_feiertag_rem.Location = New System.Drawing.Point(455, 6)
        Me.cmd_feiertag_rem.Name = "cmd_feiertag_rem"
        Me.cmd_feiertag_rem.Size = New System.Drawing.Size(25, 23)
        Me.cmd_feiertag_rem.TabIndex = 11
        Me.cmd_feiertag_rem.Text = "-"
        Me.cmd_feiertag_rem.UseVisualStyleBackColor = True
        '
        'cmd_feiertag_add
        '
        Me.cmd_feiertag_add.Location = New System.Drawing.Point(424, 6)
        Me.cmd_feiertag_add.Name = "cmd_feiertag_add"
        Me.cmd_feiertag_add.Size = New System.Drawing.Size(25, 23)
        Me.cmd_feiertag_add.TabIndex = 10
        Me.cmd_feiertag_add.Text = "+"
        Me.cmd_feiertag_add.UseVisualStyleBackColor = True
        '
        'lv_feiertage
        '
        Me.lv_feiertage.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader4, Me.ColumnHeader5})
        Me.lv_feiertage.Location = New System.Drawing.Point(6, 19)
        Me.lv_feiertage.MultiSelect = False
        Me.lv_feiertage.Name = "lv_feiertage"
        Me.lv_feiertage.Size = New System.Drawing.Size(264, 115)
        Me.lv_feiertage.TabIndex = 7
        Me.lv_feiertage.UseCompatibleStateImageBehavior = False
        Me.lv_feiertage.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "Name"
        Me.ColumnHeader4.Width = 190
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "Datum"
        Me.ColumnHeader5.Width = 70
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(276, 58)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(41, 13)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "Datum:"
        '
        'txt_ferientag_name
        '
        Me.txt_ferientag_name.Location = New System.Drawing.Point(279, 35)
        Me.txt_ferientag_name.Name = "txt_ferientag_name"
        Me.txt_ferientag_name.Size = New System.Drawing.Size(200, 20)
        Me.txt_ferientag_name.TabIndex = 3
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(276, 19)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(104, 13)
        Me.Label6.TabIndex = 2
        Me.Label6.Text = "Name des Feiertags:"
        '
        'dtp_feiertage_date
        '
        Me.dtp_feiertage_date.Location = New System.Drawing.Point(279, 74)
        Me.dtp_feiertage_date.Name = "dtp_feiertage_date"
        Me.dtp_feiertage_date.Size = New System.Drawing.Size(200, 20)
        Me.dtp_feiertage_date.TabIndex = 1
        '
        'Ferienmodder
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(644, 327)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.lb_year)
        Me.Controls.Add(Me.MenuStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Ferienmodder"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "OMSI-Tools: Ferienmodder"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents WeitereToolsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents C2PinChangerToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HofCreatorToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MapToolsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TripCheckerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VehicleManagerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ÜberDasProgrammToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents KarteLadenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FerienmodderToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SpeichernToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lb_year As System.Windows.Forms.ListBox
    Friend WithEvents HinzufügenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OsternToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ChristiHimmelfahrtToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PfingstenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FronleichnamToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MariäHimmelfahrtToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AllerheiligenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents NeujahrToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HeiligeDreiKönigeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TagDerArbeitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TagDerDeutschenEinheitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WeihnachtenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents cmd_ferien_remove As System.Windows.Forms.Button
    Friend WithEvents cmd_ferien_add As System.Windows.Forms.Button
    Friend WithEvents lv_ferien As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents dtp_ferien_ende As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txt_ferien_name As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents dtp_ferien_start As System.Windows.Forms.DateTimePicker
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents cmd_feiertag_rem As System.Windows.Forms.Button
    Friend WithEvents cmd_feiertag_add As System.Windows.Forms.Button
    Friend WithEvents lv_feiertage As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txt_ferientag_name As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents dtp_feiertage_date As System.Windows.Forms.DateTimePicker
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents AlleToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BundesweitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReformationstagToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BadenWürthembergToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BrandenburgToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HessenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MecklenburgVorpommernToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NordrheinWestfalenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaarlandToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SachsenAnhaltToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ThüringenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SachsenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
