' Loads, creates and edits a Hof object held in the form field hof, showing its terminuses, bus
' stops and trips in list views and list boxes and writing edits back into its collections. The
' three list refresh methods each rebuild one list from the sorted collection and then restore the
' prior selection, with onit set so the selection handlers ignore that work. Those handlers copy
' the chosen item into the editor fields and keep it in last_terminus, last_busstop or last_trip.
' The stop editing handlers then copy lb_stops back into last_trip, so a trip has to be selected
' before its stops are edited.
Imports System.IO
Imports Microsoft.VisualBasic.FileIO

Partial Public Class HOF_Creator
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each navigation item sets changepage and shows the target form before closing this one.
    ''' </summary>
    Private Sub C2PinChangerToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles C2PinChangerToolStripMenuItem1.Click
        changepage = True
        PinChanger.Show()
        Me.Close()
    End Sub

    Private Sub MapToolsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MapToolsToolStripMenuItem.Click
        changepage = True
        MapTools.Show()
        Me.Close()
    End Sub

    Private Sub TripCheckerToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TripCheckerToolStripMenuItem.Click
        changepage = True
        TripChecker.Show()
        Me.Close()
    End Sub

    Private Sub VehicleManagerToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles VehicleManagerToolStripMenuItem.Click
        changepage = True
        VehicleManager.Show()
        Me.Close()
    End Sub

    Private Sub ÜberDasProgrammToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles ÜberDasProgrammToolStripMenuItem1.Click
        AboutBox1.Show()
    End Sub

    Private Sub HOF_Creator_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        hof = New Hof
        ' Mono lays the name box in the menu bar out 0 wide unless its text box has a minimum width.
        txt_name.TextBox.MinimumSize = New Size(200, 0)
        My.Settings.last_open = "hof"
        My.Settings.Save()
        ' The pin changer item is shown only when this one vehicle's ticket printer file exists
        ' under the configured path; otherwise it keeps its designer visibility.
        If My.Computer.FileSystem.FileExists(My.Settings.omsipath & "\Vehicles\HH109_Stadtgelenkbus2012_HHA\Script\ticketprinter_almex_constfile.txt") Then
            C2PinChangerToolStripMenuItem1.Visible = True
        End If
        ' The three pick lists are filled from the subfolders of fixed directories below
        ' My.Settings.omsipath; if a directory is missing, GetDirectories throws and the rest of
        ' Load does not run.
        For Each foldername In My.Computer.FileSystem.GetDirectories(My.Settings.omsipath & "\Vehicles\Announcements\")
            ' Only the folder's own name is listed: "C:\Omsi\Vehicles\Announcements\Foo" becomes "Foo".
            txt_announcementfolder.Items.Add(IO.Path.GetFileName(foldername))
        Next
        For Each foldername In My.Computer.FileSystem.GetDirectories(My.Settings.omsipath & "\Vehicles\Anzeigen\Rollband_SD79\")
            txt_rollbandordner.Items.Add(IO.Path.GetFileName(foldername))
        Next
        For Each foldername In My.Computer.FileSystem.GetDirectories(My.Settings.omsipath & "\Vehicles\Anzeigen\Seitenschilder\")
            txt_seitenschildordner.Items.Add(IO.Path.GetFileName(foldername))
        Next

        ' Sends a GET request to the resource URL with "hofcreator" appended; the response is
        ' discarded and any network failure is swallowed, so loading still finishes.
        Dim client As New Net.WebClient
        Try
            client.DownloadString(My.Resources.Analytics_URL & "hofcreator")
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Writes the first embedded resource whose name contains resourceName, compared
    ''' case-insensitively, to fileName, creating or overwriting that file; "logo.png" would match
    ''' "App.Resources.Logo.png". If no name matches, nothing is written.
    ''' </summary>
    Public Sub SaveToDisk(ByVal resourceName As String, ByVal fileName As String)
        Dim asm As System.Reflection.Assembly = System.Reflection.Assembly.GetExecutingAssembly()
        Dim resources() As String = asm.GetManifestResourceNames()
        For Each resName In resources
            If resName.ToLower.IndexOf(resourceName.ToLower) <> -1 Then
                Using Resource As IO.Stream = asm.GetManifestResourceStream(resName)
                    If Not Resource Is Nothing Then
                        Using Reader As New IO.BinaryReader(Resource)
                            Dim MemoryData As Byte() = Reader.ReadBytes(CInt(Resource.Length))
                            Using writer As New IO.FileStream(fileName, IO.FileMode.Create)
                                Using Writer2 As New IO.BinaryWriter(writer)
                                    Writer2.Write(MemoryData)
                                End Using
                            End Using
                        End Using
                    End If
                End Using
                ' The loop ends after the first match, even when its stream was Nothing and
                ' nothing was written.
                Exit For
            End If
        Next
    End Sub

    Private Sub NeuToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles NeuToolStripMenuItem.Click
        hof = New Hof
        refresh_data()
    End Sub

    ''' <summary>
    ''' Redraws the three lists, then the name and the six global settings, which are read from
    ''' hof.globalstr by position 0 to 5.
    ''' </summary>
    Sub refresh_data()
        refresh_trips()
        refresh_stops()
        refresh_terminii()
        txt_name.Text = hof.name
        ' If globalstr has fewer entries, the exception ends the block: fields already set keep
        ' their new values and the rest keep what they showed before.
        Try
            txt_announcementfolder.Text = hof.globalstr(0)
            txt_rollbandordner.Text = hof.globalstr(1)
            txt_seitenschildordner.Text = hof.globalstr(2)
            txt_9xx.Text = hof.globalstr(3)
            ' Picks the pick-list entry whose number equals the stored value, which is kept without
            ' its leading zero, so the box shows the full entry, not just the stored number.
            For Each it As String In txt_9xx.Items
                ' Val reads only the leading number, so Val("0905 Text") gives 905 and matches a
                ' stored "905".
                If Val(it) = Val(hof.globalstr(3)) Then
                    txt_9xx.Text = it
                End If
            Next
            txt_8xx.Text = hof.globalstr(4)
            For Each it As String In txt_8xx.Items
                If Val(it) = Val(hof.globalstr(4)) Then
                    txt_8xx.Text = it
                End If
            Next
            txt_5xx.Text = hof.globalstr(5)
            For Each it As String In txt_5xx.Items
                If Val(it) = Val(hof.globalstr(5)) Then
                    txt_5xx.Text = it
                End If
            Next
        Catch ex As Exception

        End Try
    End Sub

    Private Sub refresh_terminii()
        ' onit stays True until the end so lv_terminii_SelectedIndexChanged ignores the clearing
        ' and reselection below.
        onit = True
        lv_terminii.SuspendLayout()
        Dim prev_sel As String = ""
        Try
            ' Throws when nothing is selected, which leaves prev_sel empty.
            prev_sel = lv_terminii.SelectedItems(0).Text
        Catch

        End Try
        lv_terminii.Items.Clear()
        cmb_trip_terminus.Items.Clear()
        hof.terminii.Sort()
        For Each term In hof.terminii
            ' The id is also the item's key, so the selection can be found again below.
            Dim lvi = lv_terminii.Items.Add(CStr(term.id), CStr(term.id), "")
            ' Column 1 shows X for allex; the data entries from index 2 onward fill the columns
            ' after it.
            If term.allex Then
                lvi.SubItems.Add("X")
            Else
                lvi.SubItems.Add("")
            End If


            For i = 2 To term.data.Count - 1
                lvi.SubItems.Add(term.data(i))
            Next
            ' Entries use the "id-intern" form that lb_trips_SelectedIndexChanged writes into this
            ' box, so id 12 with intern "Hbf" gives "12-Hbf".
            cmb_trip_terminus.Items.Add(term.id & "-" & term.intern)
        Next
        lv_terminii.AutoResizeColumns(ColumnHeaderAutoResizeStyle.ColumnContent)
        Try
            ' Find returns the first row with that id as key; if there is none, indexing the empty
            ' array throws and no row is selected.
            Dim item As ListViewItem = lv_terminii.Items.Find(prev_sel, False)(0)
            item.Selected = True
            item.EnsureVisible()
        Catch

        End Try
        lv_terminii.ResumeLayout()
        onit = False
    End Sub
    Private Sub refresh_stops()
        onit = True
        Dim prev_sel As String = ""

        Try
            prev_sel = lv_busstops.SelectedItems(0).Text
        Catch
        End Try

        lv_busstops.Items.Clear()
        cmb_stop.Items.Clear()
        hof.busstops.Sort()
        For Each stop_ As Busstop In hof.busstops
            ' Rows are keyed by internname and show data from index 1 onward; if two stops share a
            ' name, Find below picks the first.
            Dim lvi = lv_busstops.Items.Add(stop_.internname, stop_.internname, "")
            For i = 1 To stop_.data.Count - 1
                lvi.SubItems.Add(stop_.data(i))
            Next
            cmb_stop.Items.Add(stop_.internname)
        Next
        lv_busstops.AutoResizeColumns(ColumnHeaderAutoResizeStyle.ColumnContent)

        ' Unlike refresh_terminii, the search is skipped when nothing was selected.
        If prev_sel <> "" Then
            Try
                lv_busstops.Items.Find(prev_sel, False)(0).Selected = True
            Catch

            End Try
        End If
        onit = False
    End Sub
    Private Sub refresh_trips()
        onit = True
        ' Trips appear only by linie, and restoring SelectedItem selects the first equal entry
        ' when two trips share a linie.
        Dim prev_sel As String = lb_trips.SelectedItem
        lb_trips.Items.Clear()
        hof.trips.Sort()
        For Each trp As Trip In hof.trips
            lb_trips.Items.Add(trp.linie)
        Next
        lb_trips.SelectedItem = prev_sel
        onit = False
    End Sub

    Private Sub cmd_term_add_Click(sender As Object, e As EventArgs) Handles cmd_term_add.Click
        hof.terminii.Add(New Terminus(hof))
        refresh_terminii()
        ' refresh_terminii selects the previous terminus again while onit is set.
        lv_terminii.SelectedItems.Clear()
        ' Now that onit is False, selecting the first row whose id reads -1 fires
        ' lv_terminii_SelectedIndexChanged and loads that terminus into the editor fields.
        For Each item As ListViewItem In lv_terminii.Items
            If item.Text = "-1" Then
                item.Selected = True
                Exit For
            End If
        Next
    End Sub

    Private Sub cmd_term_rem_Click(sender As Object, e As EventArgs) Handles cmd_term_rem.Click
        If MsgBox("Möchten sie dies wirklich löschen?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            For Each item As ListViewItem In lv_terminii.SelectedItems
                hof.terminii.Remove(hof.getTerminusByCode(CInt(item.Text)))
            Next
        End If
        ' The list is rebuilt whether or not the deletion was confirmed.
        refresh_terminii()
    End Sub

    Private Sub lv_terminii_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lv_terminii.SelectedIndexChanged
        ' Skips changes made during a refresh and the empty selection that occurs while the
        ' selection moves between rows.
        If onit Or lv_terminii.SelectedItems.Count = 0 Then Exit Sub
        onit = True
        Dim term As Terminus = hof.getTerminusByCode(CInt(lv_terminii.SelectedItems(0).Text))
        ' A NumericUpDown throws for values outside its Minimum and Maximum; the box then keeps
        ' its old value and the other fields are still filled.
        Try
            nud_term_id.Value = term.id
        Catch
        End Try
        txt_term_name.Text = term.intern
        CheckBox1.Checked = term.allex
        txt_term_ibis1.Text = term.ibis1
        txt_term_ibis2.Text = term.ibis2
        txt_term_einfach.Text = term.einfach
        txt_term_doppO.Text = term.doppeltOben
        txt_term_doppU.Text = term.doppeltUnten
        txt_term_rollb.Text = term.rollband
        txt_term_krüger.Text = term.krüger
        txt_term_steckschild.Text = term.steckschild
        txt_term_annax_front.Text = term.ANNAX_Front
        txt_term_annax_heck.Text = term.ANNAX_Heck
        txt_term_busfanat_oben.Text = term.Busfanat_Oben
        txt_term_busfanat_unten.Text = term.Busfanat_Unten
        txt_term_gegenroute.Text = term.IBIS_Gegencode_Ikarus
        txt_term_lawo_front_oben.Text = term.LAWO_Front_Oben
        txt_term_lawo_front_unten.Text = term.LAWO_Front_Unten
        txt_term_lawo_seite_oben.Text = term.LAWO_Seite_Oben
        txt_term_lawo_seite_unten.Text = term.LAWO_Seite_Unten
        txt_term_nl_innen1.Text = term.NL_Innen_I
        txt_term_nl_innen2.Text = term.NL_Innen_II
        txt_term_uel_oben.Text = term.UEL_Vollmatr_oben
        txt_term_uel_unten.Text = term.UEL_Vollmatr_unten
        txt_term_wien_ibis.Text = term.IBIS_Wien
        last_terminus = term
        onit = False
    End Sub

    Private Sub LadenToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles LadenToolStripMenuItem.Click
        Dim ofile = New OpenFileDialog
        With ofile
            .Filter = "hof-Datei|*.hof"
            .Title = "Hof-Datei auswählen"
            If .ShowDialog = DialogResult.OK Then
                ' The file is read as code page 1250 and split at each carriage return; with CRLF
                ' line ends, every piece after the first still starts with a line feed when it
                ' reaches the Hof constructor.
                hof = New Hof(My.Computer.FileSystem.ReadAllText(.FileName, System.Text.Encoding.GetEncoding(1250)).Split(vbCr))
                refresh_data()
                MsgBox(".hof-Datei erfolgreich geöffnet")
            End If
        End With
    End Sub

    Private Sub SpeichernToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SpeichernToolStripMenuItem.Click
        Dim ofile = New SaveFileDialog
        With ofile
            .Filter = "hof-Datei|*.hof"
            .Title = "Namen vergeben"
            If .ShowDialog = DialogResult.OK Then
                hof.save(.FileName)
                MsgBox(".hof-Datei erfolgreich gespeichert")
            End If
        End With
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        hof.busstops.Add(New Busstop(hof))
        refresh_stops()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        If MsgBox("Möchten sie dies wirklich löschen?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            ' Stops are found again by the internname shown in the first column.
            For Each item As ListViewItem In lv_busstops.SelectedItems
                hof.busstops.Remove(hof.getBusstopByInterName(item.Text))
            Next
        End If
        refresh_stops()
    End Sub

    Private Sub lv_busstops_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lv_busstops.SelectedIndexChanged
        If onit Or lv_busstops.SelectedItems.Count = 0 Then Exit Sub
        onit = True
        Dim bstop As Busstop = hof.getBusstopByInterName(lv_busstops.SelectedItems(0).Text)
        txt_stop_name.Text = bstop.internname
        txt_stop_ibis1.Text = bstop.ibis1
        txt_stop_ibis2.Text = bstop.ibis2
        txt_stop_innen1.Text = bstop.innenanzeige1
        txt_stop_innen2.Text = bstop.innenanzeige2


        txt_stopp_anslänge.Text = bstop.wien_ansagenlänge
        txt_stop_ibis_wien.Text = bstop.wien_IBIS
        ' Line breaks are stored as @, so "A@B" is shown on two lines.
        txt_stop_innenanzeige_wien.Text = bstop.wien_innenanzeige.Replace("@", vbCrLf)
        txt_stop_wabe.Text = bstop.wabencode
        txt_stop_wien_hst.Text = bstop.wien_hstCode
        last_busstop = bstop
        onit = False
    End Sub

    Private Sub cmd_trip_add_Click(sender As Object, e As EventArgs) Handles cmd_trip_add.Click
        hof.trips.Add(New Trip(hof))
        refresh_trips()
    End Sub

    Private Sub cmd_trip_rem_Click(sender As Object, e As EventArgs) Handles cmd_trip_rem.Click
        If MsgBox("Möchten sie dies wirklich löschen?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            ' Each selected linie is resolved through getTripByLineCirc, and the list is rebuilt
            ' even when the deletion is declined.
            For Each item As String In lb_trips.SelectedItems
                hof.trips.Remove(hof.getTripByLineCirc(item))
            Next
        End If
        refresh_trips()
    End Sub

    Private Sub lb_trips_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lb_trips.SelectedIndexChanged
        If onit Then Exit Sub
        onit = True
        Dim trip_ As Trip = hof.getTripByLineCirc(lb_trips.SelectedItem.ToString)
        ' linie is converted with CInt for the numeric box.
        nud_trip_lin.Value = CInt(trip_.linie)
        Try
            ' Any failure while reading the terminus leaves the combo text as it was.
            cmb_trip_terminus.Text = trip_.terminus.id & "-" & trip_.terminus.intern
        Catch
        End Try
        lb_stops.Items.Clear()
        For Each item As String In trip_.stops
            lb_stops.Items.Add(item)
        Next
        ' The stop editing handlers below write into last_trip.
        last_trip = trip_
        onit = False
    End Sub

    Private Sub lb_stops_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lb_stops.SelectedIndexChanged
        ' Setting the text fires cmb_stop_TextChanged, which writes the same name back into the
        ' selected row and copies the list into last_trip again.
        cmb_stop.Text = lb_stops.SelectedItem
    End Sub

    ''' <summary>
    ''' Runs on every keystroke but acts only when the text exactly matches an existing stop and a
    ''' stop of the trip is selected.
    ''' </summary>
    Private Sub cmb_stop_TextChanged(sender As Object, e As EventArgs) Handles cmb_stop.TextChanged
        If cmb_stop.Items.Contains(cmb_stop.Text) And lb_stops.SelectedIndex <> -1 Then
            ' The selected row is replaced, also when the trip holds the same stop twice.
            lb_stops.Items(lb_stops.SelectedIndex) = cmb_stop.Text
            ' last_trip.stops is rebuilt in list order, so the list box holds the working copy;
            ' refresh_trips then re-sorts the trips with onit set, so the stop list is not
            ' reloaded.
            last_trip.stops.Clear()
            For Each item As String In lb_stops.Items
                last_trip.stops.Add(item)
            Next
            refresh_trips()
        End If
    End Sub

    Private Sub cmd_stops_add_Click(sender As Object, e As EventArgs) Handles cmd_stops_add.Click
        ' -NEU- is a placeholder row; selecting it and typing an existing stop name into cmb_stop
        ' replaces it.
        lb_stops.Items.Add("-NEU-")

        last_trip.stops.Clear()
        For Each item As String In lb_stops.Items
            last_trip.stops.Add(item)
        Next

        refresh_trips()
    End Sub

    Private Sub cmd_stop_rem_Click(sender As Object, e As EventArgs) Handles cmd_stop_rem.Click
        If MsgBox("Möchten sie dies wirklich löschen?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            ' Only the first selected row is removed, and leaving the loop at once means
            ' enumeration of SelectedItems does not continue after the items changed. Items.Remove
            ' drops the first row with that text, so for a stop listed twice the earlier copy
            ' goes.
            For Each Item As String In lb_stops.SelectedItems
                lb_stops.Items.Remove(Item)
                Exit For
            Next
        End If

        ' The trip is copied from the list even when deletion was declined, which leaves its stops
        ' unchanged.
        last_trip.stops.Clear()
        For Each item As String In lb_stops.Items
            last_trip.stops.Add(item)
        Next

        refresh_trips()
    End Sub

End Class
