<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PinChanger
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PinChanger))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txt_fahrernummer = New System.Windows.Forms.TextBox()
        Me.txt_pin = New System.Windows.Forms.TextBox()
        Me.txt_dienstnummer = New System.Windows.Forms.TextBox()
        Me.cmd_do_it = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Button1 = New System.Windows.Forms.Button()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.C2PINChangerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FerienmodderToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HofCreatorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MapToolsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TripCheckerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.VehicleManagerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ÜberDasProgrammToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Red
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(485, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(27, 25)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "X"
        '
        'txt_fahrernummer
        '
        Me.txt_fahrernummer.Font = New System.Drawing.Font("Microsoft Sans Serif", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_fahrernummer.Location = New System.Drawing.Point(224, 91)
        Me.txt_fahrernummer.Name = "txt_fahrernummer"
        Me.txt_fahrernummer.Size = New System.Drawing.Size(276, 40)
        Me.txt_fahrernummer.TabIndex = 1
        '
        'txt_pin
        '
        Me.txt_pin.Font = New System.Drawing.Font("Microsoft Sans Serif", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_pin.Location = New System.Drawing.Point(224, 150)
        Me.txt_pin.Name = "txt_pin"
        Me.txt_pin.Size = New System.Drawing.Size(276, 40)
        Me.txt_pin.TabIndex = 2
        '
        'txt_dienstnummer
        '
        Me.txt_dienstnummer.Font = New System.Drawing.Font("Microsoft Sans Serif", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_dienstnummer.Location = New System.Drawing.Point(224, 210)
        Me.txt_dienstnummer.Name = "txt_dienstnummer"
        Me.txt_dienstnummer.Size = New System.Drawing.Size(276, 40)
        Me.txt_dienstnummer.TabIndex = 3
        '
        'cmd_do_it
        '
        Me.cmd_do_it.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_do_it.Location = New System.Drawing.Point(387, 324)
        Me.cmd_do_it.Name = "cmd_do_it"
        Me.cmd_do_it.Size = New System.Drawing.Size(113, 31)
        Me.cmd_do_it.TabIndex = 4
        Me.cmd_do_it.Text = "übernehmen"
        Me.cmd_do_it.UseVisualStyleBackColor = True
        '
        'ToolTip1
        '
        Me.ToolTip1.IsBalloon = True
        Me.ToolTip1.ToolTipIcon = System.Windows.Forms.ToolTipIcon.[Error]
        Me.ToolTip1.ToolTipTitle = "Unerlaubtes Zeichen"
        '
        'Button1
        '
        Me.Button1.ContextMenuStrip = Me.ContextMenuStrip1
        Me.Button1.Location = New System.Drawing.Point(12, 4)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(22, 23)
        Me.Button1.TabIndex = 5
        Me.Button1.Text = "≡"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.C2PINChangerToolStripMenuItem, Me.FerienmodderToolStripMenuItem, Me.HofCreatorToolStripMenuItem, Me.MapToolsToolStripMenuItem, Me.TripCheckerToolStripMenuItem, Me.VehicleManagerToolStripMenuItem, Me.ToolStripSeparator1, Me.ÜberDasProgrammToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(181, 164)
        '
        'C2PINChangerToolStripMenuItem
        '
        Me.C2PINChangerToolStripMenuItem.Enabled = False
        Me.C2PINChangerToolStripMenuItem.Name = "C2PINChangerToolStripMenuItem"
        Me.C2PINChangerToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.C2PINChangerToolStripMenuItem.Text = "C2 PIN-Changer"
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
        'ÜberDasProgrammToolStripMenuItem
        '
        Me.ÜberDasProgrammToolStripMenuItem.Name = "ÜberDasProgrammToolStripMenuItem"
        Me.ÜberDasProgrammToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.ÜberDasProgrammToolStripMenuItem.Text = "Über das Programm"
        '
        'PinChanger
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(512, 367)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.cmd_do_it)
        Me.Controls.Add(Me.txt_dienstnummer)
        Me.Controls.Add(Me.txt_pin)
        Me.Controls.Add(Me.txt_fahrernummer)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "PinChanger"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "OMSI-Tools: C2 PIN-Changer"
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txt_fahrernummer As System.Windows.Forms.TextBox
    Friend WithEvents txt_pin As System.Windows.Forms.TextBox
    Friend WithEvents txt_dienstnummer As System.Windows.Forms.TextBox
    Friend WithEvents cmd_do_it As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents MapToolsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VehicleManagerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents C2PINChangerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ÜberDasProgrammToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TripCheckerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HofCreatorToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FerienmodderToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
