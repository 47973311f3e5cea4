''' <summary>
''' Loads every .bus file found under the configured OMSI vehicles folder as a Vehicle. It groups
''' them by manufacturer in one list box and by type in a second, and lets the user edit and save
''' the manufacturer, type and description of the selected pair. The shared vehicles list is filled
''' by load_data and filtered by create_listbox, then read by the selection and save handlers. Menu
''' items that open another form set changePage before closing, so FormClosing does not end the
''' whole application.
''' </summary>
Public Class VehicleManager
    Dim vehicles As New List(Of Vehicle)
    Dim specialhoffolders As New List(Of String)
    Dim specialids As New List(Of String)
    Dim changePage As Boolean = False

    Private Sub VehicleManager_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' Records this page as the last one opened and persists it immediately.
        My.Settings.last_open = "vehicle"
        My.Settings.Save()
        Call load_data()

        ' The pin changer menu entry is offered only when this specific script file exists in the
        ' OMSI installation.
        If (My.Computer.FileSystem.FileExists(My.Settings.omsipath + "\Vehicles\HH109_Stadtgelenkbus2012_HHA\Script\ticketprinter_almex_constfile.txt")) Then
            C2PinChangerToolStripMenuItem1.Visible = True
        End If

        Dim analytic_ping As Net.WebClient = New Net.WebClient
        ' Any failure of this web request is swallowed so that loading the form is never
        ' interrupted by it.
        Try
            analytic_ping.DownloadString(My.Resources.Analytics_URL + "vehicle")
        Catch
        End Try
    End Sub
    Public Sub load_data()
        ' Because all subfolders are searched, each .bus file anywhere below Vehicles becomes one
        ' Vehicle, appended to whatever the list already holds.
        For Each busfile As String In (My.Computer.FileSystem.GetFiles(My.Settings.omsipath + "\Vehicles\", FileIO.SearchOption.SearchAllSubDirectories, "*.bus"))
            vehicles.Add(New Vehicle(busfile))
        Next
        Call create_listbox()
    End Sub
    Dim lastselected As String
    Public Sub create_listbox()
        ' The current manufacturer is remembered so it can be reselected once the list is rebuilt,
        ' for example after a save.
        lastselected = lb_manufactors.SelectedItem
        lb_manufactors.Items.Clear()
        Dim newlist As New List(Of Vehicle)
        For Each Bus As Vehicle In vehicles
            ' Vehicles lacking a manufacturer or a type are left out of newlist, so they are
            ' discarded when vehicles is replaced below.
            If (Bus.manufactor Is Nothing Or Bus.type Is Nothing) Then
            Else
                newlist.Add(Bus)
                ' Keeps each manufacturer name once, however many vehicles share it.
                If (Not lb_manufactors.Items.Contains(Bus.manufactor)) Then
                    lb_manufactors.Items.Add(Bus.manufactor)
                End If
            End If
        Next
        vehicles = newlist
        lb_manufactors.Sorted = True
        lb_manufactors.SelectedItem = lastselected
    End Sub

    Private Sub C2PinChangerToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles C2PinChangerToolStripMenuItem1.Click
        changePage = True
        PinChanger.Show()
        Close()
    End Sub

    Private Sub lb_manufactors_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles lb_manufactors.SelectedIndexChanged
        lb_bustypes.Items.Clear()

        For Each bus As Vehicle In vehicles
            ' Types are added per vehicle, so two vehicles with the same manufacturer and type
            ' show that type twice.
            If (bus.manufactor = lb_manufactors.SelectedItem) Then
                lb_bustypes.Items.Add(bus.type)
            End If
        Next
        lb_bustypes.Sorted = True
    End Sub

    Private Sub lb_bustypes_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles lb_bustypes.SelectedIndexChanged
        For Each bus As Vehicle In vehicles
            ' When several vehicles match, the fields end up showing the last matching one in list
            ' order.
            If (bus.manufactor = lb_manufactors.SelectedItem And bus.type = lb_bustypes.SelectedItem) Then
                txt_manufactor.Text = bus.manufactor
                txt_busses.Text = bus.type
                rtb_beschreibung.Text = bus.description
            End If
        Next
    End Sub

    Private Sub cmd_save_Click(sender As System.Object, e As System.EventArgs) Handles cmd_save.Click
        For Each bus As Vehicle In vehicles
            ' Every vehicle matching the selected pair gets the same edited values and is saved.
            ' For example, two vehicles that are both "MAN"/"NL202" would both receive the new
            ' text.
            If (bus.manufactor = lb_manufactors.SelectedItem And bus.type = lb_bustypes.SelectedItem) Then
                bus.manufactor = txt_manufactor.Text
                bus.type = txt_busses.Text
                bus.description = rtb_beschreibung.Text

                bus.save("")
            End If
        Next
        ' Rebuilt once all are saved, since the rebuild clears the type selection the loop compares with.
        Call create_listbox()
    End Sub


    Private Sub MapToolsToolStripMenuItem1_Click(sender As System.Object, e As System.EventArgs) Handles MapToolsToolStripMenuItem1.Click
        changePage = True
        MapTools.Show()
        Close()
    End Sub

    Private Sub ÜberDasProgrammToolStripMenuItem1_Click(sender As System.Object, e As System.EventArgs) Handles ÜberDasProgrammToolStripMenuItem1.Click
        AboutBox1.Show()
    End Sub

    Private Sub TripCheckerToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles TripCheckerToolStripMenuItem.Click
        changePage = True
        TripChecker.Show()
        Close()
    End Sub

    Private Sub HofCreatorToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles HofCreatorToolStripMenuItem.Click
        changePage = True
        HOF_Creator.Show()
        Close()
    End Sub

    Private Sub HofDateienSynchronisierenToolStripMenuItem1_Click(sender As System.Object, e As System.EventArgs) Handles HofDateienSynchronisierenToolStripMenuItem1.Click
        Form1.Show()

        Dim analytic_ping As Net.WebClient = New Net.WebClient
        Try
            analytic_ping.DownloadString(My.Resources.Analytics_URL + "vehiclesync")
        Catch
        End Try
    End Sub

    Private Sub FerienmodderToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles FerienmodderToolStripMenuItem.Click
        changePage = True
        Ferienmodder.Show()
        Close()
    End Sub

    Private Sub DatenNeuEinlesenToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles DatenNeuEinlesenToolStripMenuItem.Click
        ' The list is cleared first because load_data appends to it rather than replacing it.
        vehicles.Clear()
        Call load_data()
    End Sub

    Private Sub MenuStrip1_ItemClicked(sender As System.Object, e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles MenuStrip1.ItemClicked

    End Sub

    Private Sub VehicleManager_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' When the user closes this form directly, the whole application ends. Page switches set
        ' changePage beforehand so that the newly shown form keeps running.
        If changePage = False Then
            End
        End If
    End Sub
End Class
