<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TripChecker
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TripChecker))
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
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.lb_trips = New System.Windows.Forms.ListBox()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.lb_tracks = New System.Windows.Forms.ListBox()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.lb_missing_trips = New System.Windows.Forms.ListBox()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.lb_missing_tracks = New System.Windows.Forms.ListBox()
        Me.bgw_loadmap = New System.ComponentModel.BackgroundWorker()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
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
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.WeitereToolsToolStripMenuItem, Me.KarteLadenToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(639, 24)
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
        Me.TripCheckerToolStripMenuItem.Enabled = False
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
        'TabControl1
        '
        Me.TabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Location = New System.Drawing.Point(0, 56)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(639, 330)
        Me.TabControl1.TabIndex = 4
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.lb_trips)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(631, 304)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "unbenutzte Trips"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'lb_trips
        '
        Me.lb_trips.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lb_trips.FormattingEnabled = True
        Me.lb_trips.Location = New System.Drawing.Point(6, 6)
        Me.lb_trips.Name = "lb_trips"
        Me.lb_trips.Size = New System.Drawing.Size(619, 290)
        Me.lb_trips.Sorted = True
        Me.lb_trips.TabIndex = 2
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.lb_tracks)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(631, 304)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "unbenutzte Tracks"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'lb_tracks
        '
        Me.lb_tracks.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lb_tracks.FormattingEnabled = True
        Me.lb_tracks.Location = New System.Drawing.Point(6, 6)
        Me.lb_tracks.Name = "lb_tracks"
        Me.lb_tracks.Size = New System.Drawing.Size(619, 290)
        Me.lb_tracks.Sorted = True
        Me.lb_tracks.TabIndex = 5
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.lb_missing_trips)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(631, 304)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "nicht vorhandene Trips"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'lb_missing_trips
        '
        Me.lb_missing_trips.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lb_missing_trips.FormattingEnabled = True
        Me.lb_missing_trips.Location = New System.Drawing.Point(6, 7)
        Me.lb_missing_trips.Name = "lb_missing_trips"
        Me.lb_missing_trips.Size = New System.Drawing.Size(619, 290)
        Me.lb_missing_trips.Sorted = True
        Me.lb_missing_trips.TabIndex = 3
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.lb_missing_tracks)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(631, 304)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "nicht vorhandene Tracks"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'lb_missing_tracks
        '
        Me.lb_missing_tracks.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lb_missing_tracks.FormattingEnabled = True
        Me.lb_missing_tracks.Location = New System.Drawing.Point(6, 7)
        Me.lb_missing_tracks.Name = "lb_missing_tracks"
        Me.lb_missing_tracks.Size = New System.Drawing.Size(619, 290)
        Me.lb_missing_tracks.Sorted = True
        Me.lb_missing_tracks.TabIndex = 3
        '
        'bgw_loadmap
        '
        Me.bgw_loadmap.WorkerReportsProgress = True
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ProgressBar1.Location = New System.Drawing.Point(0, 27)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(639, 23)
        Me.ProgressBar1.TabIndex = 5
        '
        'TripChecker
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(639, 389)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "TripChecker"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "OMSI-Tools: TripChecker"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents WeitereToolsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents C2PinChangerToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MapToolsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TripCheckerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VehicleManagerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ÜberDasProgrammToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents KarteLadenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents lb_trips As System.Windows.Forms.ListBox
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents lb_tracks As System.Windows.Forms.ListBox
    Friend WithEvents bgw_loadmap As System.ComponentModel.BackgroundWorker
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents HofCreatorToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents lb_missing_trips As System.Windows.Forms.ListBox
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents lb_missing_tracks As System.Windows.Forms.ListBox
    Friend WithEvents FerienmodderToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

End Class
