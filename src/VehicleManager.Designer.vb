<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class VehicleManager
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(VehicleManager))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.WeitereToolsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.C2PinChangerToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.FerienmodderToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HofCreatorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MapToolsToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TripCheckerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.VehicleManagerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ÜberDasProgrammToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.DatenNeuEinlesenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HofDateienSynchronisierenToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.lb_manufactors = New System.Windows.Forms.ListBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Bustypen = New System.Windows.Forms.GroupBox()
        Me.lb_bustypes = New System.Windows.Forms.ListBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txt_busses = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txt_manufactor = New System.Windows.Forms.TextBox()
        Me.cmd_save = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.rtb_beschreibung = New System.Windows.Forms.RichTextBox()
        Me.MenuStrip1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.Bustypen.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.WeitereToolsToolStripMenuItem, Me.DatenNeuEinlesenToolStripMenuItem, Me.HofDateienSynchronisierenToolStripMenuItem1})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(572, 24)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'WeitereToolsToolStripMenuItem
        '
        Me.WeitereToolsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.C2PinChangerToolStripMenuItem1, Me.FerienmodderToolStripMenuItem, Me.HofCreatorToolStripMenuItem, Me.MapToolsToolStripMenuItem1, Me.TripCheckerToolStripMenuItem, Me.VehicleManagerToolStripMenuItem, Me.ToolStripSeparator1, Me.ÜberDasProgrammToolStripMenuItem1})
        Me.WeitereToolsToolStripMenuItem.Name = "WeitereToolsToolStripMenuItem"
        Me.WeitereToolsToolStripMenuItem.Size = New System.Drawing.Size(27, 20)
        Me.WeitereToolsToolStripMenuItem.Text = "≡"
        '
        'C2PinChangerToolStripMenuItem1
        '
        Me.C2PinChangerToolStripMenuItem1.Name = "C2PinChangerToolStripMenuItem1"
        Me.C2PinChangerToolStripMenuItem1.Size = New System.Drawing.Size(180, 22)
        Me.C2PinChangerToolStripMenuItem1.Text = "C2 Pin-Changer"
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
        'MapToolsToolStripMenuItem1
        '
        Me.MapToolsToolStripMenuItem1.Name = "MapToolsToolStripMenuItem1"
        Me.MapToolsToolStripMenuItem1.Size = New System.Drawing.Size(180, 22)
        Me.MapToolsToolStripMenuItem1.Text = "Map-Tools"
        '
        'TripCheckerToolStripMenuItem
        '
        Me.TripCheckerToolStripMenuItem.Name = "TripCheckerToolStripMenuItem"
        Me.TripCheckerToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.TripCheckerToolStripMenuItem.Text = "TripChecker"
        '
        'VehicleManagerToolStripMenuItem
        '
        Me.VehicleManagerToolStripMenuItem.Enabled = False
        Me.VehicleManagerToolStripMenuItem.Name = "VehicleManagerToolStripMenuItem"
        Me.VehicleManagerToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.VehicleManagerToolStripMenuItem.Text = "Vehicle Manager"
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
        'DatenNeuEinlesenToolStripMenuItem
        '
        Me.DatenNeuEinlesenToolStripMenuItem.Name = "DatenNeuEinlesenToolStripMenuItem"
        Me.DatenNeuEinlesenToolStripMenuItem.Size = New System.Drawing.Size(119, 20)
        Me.DatenNeuEinlesenToolStripMenuItem.Text = "Daten neu einlesen"
        '
        'HofDateienSynchronisierenToolStripMenuItem1
        '
        Me.HofDateienSynchronisierenToolStripMenuItem1.Name = "HofDateienSynchronisierenToolStripMenuItem1"
        Me.HofDateienSynchronisierenToolStripMenuItem1.Size = New System.Drawing.Size(171, 20)
        Me.HofDateienSynchronisierenToolStripMenuItem1.Text = ".hof-Dateien synchronisieren"
        '
        'lb_manufactors
        '
        Me.lb_manufactors.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lb_manufactors.FormattingEnabled = True
        Me.lb_manufactors.Location = New System.Drawing.Point(3, 16)
        Me.lb_manufactors.Name = "lb_manufactors"
        Me.lb_manufactors.Size = New System.Drawing.Size(138, 219)
        Me.lb_manufactors.TabIndex = 1
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lb_manufactors)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(144, 238)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Hersteller"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 3
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 150.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 150.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.Bustypen, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.GroupBox1, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.GroupBox2, 2, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 24)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(572, 244)
        Me.TableLayoutPanel1.TabIndex = 3
        '
        'Bustypen
        '
        Me.Bustypen.Controls.Add(Me.lb_bustypes)
        Me.Bustypen.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Bustypen.Location = New System.Drawing.Point(153, 3)
        Me.Bustypen.Name = "Bustypen"
        Me.Bustypen.Size = New System.Drawing.Size(144, 238)
        Me.Bustypen.TabIndex = 3
        Me.Bustypen.TabStop = False
        Me.Bustypen.Text = "Bustyp"
        '
        'lb_bustypes
        '
        Me.lb_bustypes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lb_bustypes.FormattingEnabled = True
        Me.lb_bustypes.Location = New System.Drawing.Point(3, 16)
        Me.lb_bustypes.Name = "lb_bustypes"
        Me.lb_bustypes.Size = New System.Drawing.Size(138, 219)
        Me.lb_bustypes.TabIndex = 1
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.TableLayoutPanel2)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox2.Location = New System.Drawing.Point(303, 3)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(266, 238)
        Me.GroupBox2.TabIndex = 4
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Busdaten ändern"
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 2
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.Label2, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.txt_busses, 1, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Label1, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.txt_manufactor, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.cmd_save, 1, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.Label3, 0, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.rtb_beschreibung, 1, 2)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(3, 16)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 4
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(260, 219)
        Me.TableLayoutPanel2.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label2.Location = New System.Drawing.Point(3, 26)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(54, 26)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Bustyp:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txt_busses
        '
        Me.txt_busses.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txt_busses.Location = New System.Drawing.Point(63, 29)
        Me.txt_busses.Name = "txt_busses"
        Me.txt_busses.Size = New System.Drawing.Size(194, 20)
        Me.txt_busses.TabIndex = 3
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label1.Location = New System.Drawing.Point(3, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(54, 26)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Hersteller:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txt_manufactor
        '
        Me.txt_manufactor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txt_manufactor.Location = New System.Drawing.Point(63, 3)
        Me.txt_manufactor.Name = "txt_manufactor"
        Me.txt_manufactor.Size = New System.Drawing.Size(194, 20)
        Me.txt_manufactor.TabIndex = 1
        '
        'cmd_save
        '
        Me.cmd_save.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmd_save.Location = New System.Drawing.Point(63, 192)
        Me.cmd_save.Name = "cmd_save"
        Me.cmd_save.Size = New System.Drawing.Size(194, 24)
        Me.cmd_save.TabIndex = 8
        Me.cmd_save.Text = "Speichern"
        Me.cmd_save.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label3.Location = New System.Drawing.Point(3, 52)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(54, 137)
        Me.Label3.TabIndex = 9
        Me.Label3.Text = "Beschr.:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'rtb_beschreibung
        '
        Me.rtb_beschreibung.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rtb_beschreibung.Location = New System.Drawing.Point(63, 55)
        Me.rtb_beschreibung.Name = "rtb_beschreibung"
        Me.rtb_beschreibung.Size = New System.Drawing.Size(194, 131)
        Me.rtb_beschreibung.TabIndex = 10
        Me.rtb_beschreibung.Text = ""
        '
        'VehicleManager
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(572, 268)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "VehicleManager"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "OMSI Tools: VehicleManager"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.Bustypen.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents DatenNeuEinlesenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lb_manufactors As System.Windows.Forms.ListBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Bustypen As System.Windows.Forms.GroupBox
    Friend WithEvents lb_bustypes As System.Windows.Forms.ListBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txt_busses As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txt_manufactor As System.Windows.Forms.TextBox
    Friend WithEvents cmd_save As System.Windows.Forms.Button
    Friend WithEvents WeitereToolsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents C2PinChangerToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MapToolsToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VehicleManagerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ÜberDasProgrammToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TripCheckerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HofCreatorToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HofDateienSynchronisierenToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents rtb_beschreibung As System.Windows.Forms.RichTextBox
    Friend WithEvents FerienmodderToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

End Class
