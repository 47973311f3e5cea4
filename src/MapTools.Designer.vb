<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MapTools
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MapTools))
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
        Me.AnzeigemodusToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NurOrdnerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DateienToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NurFehlendeDateienToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.pb_replace = New System.Windows.Forms.ProgressBar()
        Me.cmd_obj_replace = New System.Windows.Forms.Button()
        Me.lb_objects = New System.Windows.Forms.ListBox()
        Me.cmd_internet_object = New System.Windows.Forms.Button()
        Me.cmd_zwischenablage_object = New System.Windows.Forms.Button()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lb_splines = New System.Windows.Forms.ListBox()
        Me.cmd_internet_spline = New System.Windows.Forms.Button()
        Me.cmd_zwischenablage_spline = New System.Windows.Forms.Button()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.cmd_zwischenablage_ki = New System.Windows.Forms.Button()
        Me.lb_ailist = New System.Windows.Forms.ListBox()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.cmd_zwischenablage_text = New System.Windows.Forms.Button()
        Me.lb_textures = New System.Windows.Forms.ListBox()
        Me.bgw_loadmap = New System.ComponentModel.BackgroundWorker()
        Me.bgw_replace = New System.ComponentModel.BackgroundWorker()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.MenuStrip1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.WeitereToolsToolStripMenuItem, Me.KarteLadenToolStripMenuItem, Me.AnzeigemodusToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(701, 24)
        Me.MenuStrip1.TabIndex = 1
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
        Me.MapToolsToolStripMenuItem.Enabled = False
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
        'AnzeigemodusToolStripMenuItem
        '
        Me.AnzeigemodusToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NurOrdnerToolStripMenuItem, Me.DateienToolStripMenuItem, Me.NurFehlendeDateienToolStripMenuItem})
        Me.AnzeigemodusToolStripMenuItem.Name = "AnzeigemodusToolStripMenuItem"
        Me.AnzeigemodusToolStripMenuItem.Size = New System.Drawing.Size(98, 20)
        Me.AnzeigemodusToolStripMenuItem.Text = "Anzeigemodus"
        '
        'NurOrdnerToolStripMenuItem
        '
        Me.NurOrdnerToolStripMenuItem.Checked = True
        Me.NurOrdnerToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.NurOrdnerToolStripMenuItem.Name = "NurOrdnerToolStripMenuItem"
        Me.NurOrdnerToolStripMenuItem.Size = New System.Drawing.Size(184, 22)
        Me.NurOrdnerToolStripMenuItem.Text = "nur Ordner"
        '
        'DateienToolStripMenuItem
        '
        Me.DateienToolStripMenuItem.Name = "DateienToolStripMenuItem"
        Me.DateienToolStripMenuItem.Size = New System.Drawing.Size(184, 22)
        Me.DateienToolStripMenuItem.Text = "alle Dateien"
        '
        'NurFehlendeDateienToolStripMenuItem
        '
        Me.NurFehlendeDateienToolStripMenuItem.Name = "NurFehlendeDateienToolStripMenuItem"
        Me.NurFehlendeDateienToolStripMenuItem.Size = New System.Drawing.Size(184, 22)
        Me.NurFehlendeDateienToolStripMenuItem.Text = "nur fehlende Dateien"
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ProgressBar1.Location = New System.Drawing.Point(0, 24)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(701, 23)
        Me.ProgressBar1.TabIndex = 2
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Location = New System.Drawing.Point(0, 53)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(701, 384)
        Me.TabControl1.TabIndex = 3
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Label2)
        Me.TabPage1.Controls.Add(Me.pb_replace)
        Me.TabPage1.Controls.Add(Me.cmd_obj_replace)
        Me.TabPage1.Controls.Add(Me.lb_objects)
        Me.TabPage1.Controls.Add(Me.cmd_internet_object)
        Me.TabPage1.Controls.Add(Me.cmd_zwischenablage_object)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(693, 358)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Objekte"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(441, 334)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(129, 13)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "Für Details doppelklicken."
        '
        'pb_replace
        '
        Me.pb_replace.Location = New System.Drawing.Point(184, 329)
        Me.pb_replace.Name = "pb_replace"
        Me.pb_replace.Size = New System.Drawing.Size(255, 23)
        Me.pb_replace.TabIndex = 4
        Me.pb_replace.Visible = False
        '
        'cmd_obj_replace
        '
        Me.cmd_obj_replace.Location = New System.Drawing.Point(184, 329)
        Me.cmd_obj_replace.Name = "cmd_obj_replace"
        Me.cmd_obj_replace.Size = New System.Drawing.Size(255, 23)
        Me.cmd_obj_replace.TabIndex = 3
        Me.cmd_obj_replace.Text = "durch anderes Objekt ersetzen (EXPERIMENTEL)"
        Me.cmd_obj_replace.UseVisualStyleBackColor = True
        '
        'lb_objects
        '
        Me.lb_objects.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lb_objects.FormattingEnabled = True
        Me.lb_objects.Location = New System.Drawing.Point(6, 6)
        Me.lb_objects.Name = "lb_objects"
        Me.lb_objects.Size = New System.Drawing.Size(681, 316)
        Me.lb_objects.Sorted = True
        Me.lb_objects.TabIndex = 2
        '
        'cmd_internet_object
        '
        Me.cmd_internet_object.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmd_internet_object.Enabled = False
        Me.cmd_internet_object.Location = New System.Drawing.Point(576, 329)
        Me.cmd_internet_object.Name = "cmd_internet_object"
        Me.cmd_internet_object.Size = New System.Drawing.Size(111, 23)
        Me.cmd_internet_object.TabIndex = 1
        Me.cmd_internet_object.Text = "Internetrecherche"
        Me.cmd_internet_object.UseVisualStyleBackColor = True
        '
        'cmd_zwischenablage_object
        '
        Me.cmd_zwischenablage_object.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmd_zwischenablage_object.Location = New System.Drawing.Point(6, 329)
        Me.cmd_zwischenablage_object.Name = "cmd_zwischenablage_object"
        Me.cmd_zwischenablage_object.Size = New System.Drawing.Size(172, 23)
        Me.cmd_zwischenablage_object.TabIndex = 0
        Me.cmd_zwischenablage_object.Text = "in Zwischenablage kopieren"
        Me.cmd_zwischenablage_object.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Label1)
        Me.TabPage2.Controls.Add(Me.lb_splines)
        Me.TabPage2.Controls.Add(Me.cmd_internet_spline)
        Me.TabPage2.Controls.Add(Me.cmd_zwischenablage_spline)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(693, 358)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Splines"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(441, 334)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(129, 13)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "Für Details doppelklicken."
        '
        'lb_splines
        '
        Me.lb_splines.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lb_splines.FormattingEnabled = True
        Me.lb_splines.Location = New System.Drawing.Point(6, 6)
        Me.lb_splines.Name = "lb_splines"
        Me.lb_splines.Size = New System.Drawing.Size(681, 316)
        Me.lb_splines.Sorted = True
        Me.lb_splines.TabIndex = 5
        '
        'cmd_internet_spline
        '
        Me.cmd_internet_spline.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmd_internet_spline.Enabled = False
        Me.cmd_internet_spline.Location = New System.Drawing.Point(576, 329)
        Me.cmd_internet_spline.Name = "cmd_internet_spline"
        Me.cmd_internet_spline.Size = New System.Drawing.Size(111, 23)
        Me.cmd_internet_spline.TabIndex = 4
        Me.cmd_internet_spline.Text = "Internetrecherche"
        Me.cmd_internet_spline.UseVisualStyleBackColor = True
        '
        'cmd_zwischenablage_spline
        '
        Me.cmd_zwischenablage_spline.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmd_zwischenablage_spline.Location = New System.Drawing.Point(6, 329)
        Me.cmd_zwischenablage_spline.Name = "cmd_zwischenablage_spline"
        Me.cmd_zwischenablage_spline.Size = New System.Drawing.Size(172, 23)
        Me.cmd_zwischenablage_spline.TabIndex = 3
        Me.cmd_zwischenablage_spline.Text = "in Zwischenablage kopieren"
        Me.cmd_zwischenablage_spline.UseVisualStyleBackColor = True
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.Button1)
        Me.TabPage3.Controls.Add(Me.cmd_zwischenablage_ki)
        Me.TabPage3.Controls.Add(Me.lb_ailist)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(693, 358)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "KI-Liste"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button1.Enabled = False
        Me.Button1.Location = New System.Drawing.Point(574, 328)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(111, 23)
        Me.Button1.TabIndex = 6
        Me.Button1.Text = "Internetrecherche"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'cmd_zwischenablage_ki
        '
        Me.cmd_zwischenablage_ki.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmd_zwischenablage_ki.Location = New System.Drawing.Point(6, 328)
        Me.cmd_zwischenablage_ki.Name = "cmd_zwischenablage_ki"
        Me.cmd_zwischenablage_ki.Size = New System.Drawing.Size(172, 23)
        Me.cmd_zwischenablage_ki.TabIndex = 5
        Me.cmd_zwischenablage_ki.Text = "in Zwischenablage kopieren"
        Me.cmd_zwischenablage_ki.UseVisualStyleBackColor = True
        '
        'lb_ailist
        '
        Me.lb_ailist.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lb_ailist.FormattingEnabled = True
        Me.lb_ailist.Location = New System.Drawing.Point(6, 6)
        Me.lb_ailist.Name = "lb_ailist"
        Me.lb_ailist.Size = New System.Drawing.Size(679, 316)
        Me.lb_ailist.Sorted = True
        Me.lb_ailist.TabIndex = 3
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.Button3)
        Me.TabPage4.Controls.Add(Me.cmd_zwischenablage_text)
        Me.TabPage4.Controls.Add(Me.lb_textures)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(693, 358)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Texturen"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button3.Enabled = False
        Me.Button3.Location = New System.Drawing.Point(574, 328)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(111, 23)
        Me.Button3.TabIndex = 8
        Me.Button3.Text = "Internetrecherche"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'cmd_zwischenablage_text
        '
        Me.cmd_zwischenablage_text.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmd_zwischenablage_text.Location = New System.Drawing.Point(6, 328)
        Me.cmd_zwischenablage_text.Name = "cmd_zwischenablage_text"
        Me.cmd_zwischenablage_text.Size = New System.Drawing.Size(172, 23)
        Me.cmd_zwischenablage_text.TabIndex = 7
        Me.cmd_zwischenablage_text.Text = "in Zwischenablage kopieren"
        Me.cmd_zwischenablage_text.UseVisualStyleBackColor = True
        '
        'lb_textures
        '
        Me.lb_textures.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lb_textures.FormattingEnabled = True
        Me.lb_textures.Location = New System.Drawing.Point(6, 6)
        Me.lb_textures.Name = "lb_textures"
        Me.lb_textures.Size = New System.Drawing.Size(679, 316)
        Me.lb_textures.Sorted = True
        Me.lb_textures.TabIndex = 4
        '
        'bgw_loadmap
        '
        Me.bgw_loadmap.WorkerReportsProgress = True
        '
        'bgw_replace
        '
        Me.bgw_replace.WorkerReportsProgress = True
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(268, 48)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(433, 16)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "Label3"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MapTools
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(701, 437)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "MapTools"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "OMSI-Tools: MapTools"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents WeitereToolsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents C2PinChangerToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VehicleManagerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MapToolsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ÜberDasProgrammToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents KarteLadenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AnzeigemodusToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NurOrdnerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DateienToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NurFehlendeDateienToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents lb_objects As System.Windows.Forms.ListBox
    Friend WithEvents cmd_internet_object As System.Windows.Forms.Button
    Friend WithEvents cmd_zwischenablage_object As System.Windows.Forms.Button
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents lb_splines As System.Windows.Forms.ListBox
    Friend WithEvents cmd_internet_spline As System.Windows.Forms.Button
    Friend WithEvents cmd_zwischenablage_spline As System.Windows.Forms.Button
    Friend WithEvents bgw_loadmap As System.ComponentModel.BackgroundWorker
    Friend WithEvents TripCheckerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents lb_ailist As System.Windows.Forms.ListBox
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents cmd_zwischenablage_ki As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents cmd_zwischenablage_text As System.Windows.Forms.Button
    Friend WithEvents lb_textures As System.Windows.Forms.ListBox
    Friend WithEvents HofCreatorToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmd_obj_replace As System.Windows.Forms.Button
    Friend WithEvents pb_replace As System.Windows.Forms.ProgressBar
    Friend WithEvents bgw_replace As System.ComponentModel.BackgroundWorker
    Friend WithEvents FerienmodderToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
End Class
