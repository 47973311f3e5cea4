' Scans every map folder under the configured install path that has a TTData subfolder and lists
' it in a menu. Choosing one parses its tile files, parklist, AI list and Global.cfg on a
' background worker into four lists: referenced objects, splines, vehicles and textures. The
' worker passes its results to the UI thread through progress reports with negative codes, which
' land in the form's fields. On completion fillListBoxes shows them according to the saved show
' mode: folders, all files, or only files missing under the install path. A second worker rewrites
' one selected object path in every tile. Tool switches set changepage before closing so that
' closing this form does not end the application.
Imports System.Windows.Forms
Imports System.Net
Imports System.IO
Imports System.ComponentModel
Imports System.Collections.ObjectModel


Public Class MapTools
    ''' <summary>
    ''' Pairs of object path (key) and tile file name without extension (value), one pair per path
    ''' and tile, so a path used on three tiles appears three times. The load worker replaces the
    ''' whole list.
    ''' </summary>
    Dim objects As New List(Of KeyValuePair(Of String, String))
    ''' <summary>
    ''' Same shape and rules as objects, for spline paths.
    ''' </summary>
    Dim splines As New List(Of KeyValuePair(Of String, String))
    ''' <summary>
    ''' Vehicle entries from the AI list, kept in file order; the same vehicle can appear more than
    ''' once.
    ''' </summary>
    Dim vehicles As New List(Of String)
    ''' <summary>
    ''' Ground texture paths from Global.cfg, without duplicates.
    ''' </summary>
    Dim textures As New List(Of String)
    ''' <summary>
    ''' Set just before this form closes to open another tool; if false, FormClosing ends the
    ''' application.
    ''' </summary>
    Dim changepage As Boolean = False
    Dim btnArray As New List(Of ToolStripMenuItem)
    ''' <summary>
    ''' Folder of the map chosen in the menu, set only by btnArray_Click and read by both workers.
    ''' </summary>
    Dim mappath As String = ""

    ''' <summary>
    ''' Builds the map menu, records this tool as the last one open, and sets the check marks to the
    ''' saved show mode; a mode outside 0 to 2 leaves the designer's check state.
    ''' </summary>
    Sub MapTools_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        loadomsimaps()
        My.Settings.last_open = "map"
        My.Settings.Save()
        If My.Settings.ShowMode = 0 Then
            NurOrdnerToolStripMenuItem.Checked = True : NurFehlendeDateienToolStripMenuItem.Checked = False : DateienToolStripMenuItem.Checked = False
        ElseIf My.Settings.ShowMode = 1 Then
            NurOrdnerToolStripMenuItem.Checked = False : NurFehlendeDateienToolStripMenuItem.Checked = False : DateienToolStripMenuItem.Checked = True
        ElseIf My.Settings.ShowMode = 2 Then
            NurOrdnerToolStripMenuItem.Checked = False : NurFehlendeDateienToolStripMenuItem.Checked = True : DateienToolStripMenuItem.Checked = False
        End If
        ' The pin changer entry is shown only when one specific script file exists under the
        ' install path's Vehicles folder.
        If My.Computer.FileSystem.FileExists(My.Settings.omsipath & "\Vehicles\HH109_Stadtgelenkbus2012_HHA\Script\ticketprinter_almex_constfile.txt") = True Then Me.C2PinChangerToolStripMenuItem1.Visible = True
        ' The request is synchronous, so loading waits until it answers or fails; every exception
        ' is swallowed and the response is ignored.
        Dim client As WebClient = New WebClient : Try : client.DownloadString(My.Resources.Analytics_URL & "maptools") : Catch : End Try
    End Sub

    Sub loadomsimaps()
        ' Only the top-level folders are checked, and only those with a TTData folder become menu
        ' entries.
        For Each directory As String In My.Computer.FileSystem.GetDirectories(My.Settings.omsipath & "\maps", FileIO.SearchOption.SearchTopLevelOnly, "*")
            If My.Computer.FileSystem.DirectoryExists(directory & "\TTData") = True Then
                ' The caption is the folder name; the Tag keeps the full path for the click
                ' handler.
                Dim btn_open As ToolStripMenuItem = KarteLadenToolStripMenuItem.DropDownItems.Add(IO.Path.GetFileName(directory))
                btn_open.Tag = directory : btnArray.Add(btn_open) : AddHandler btn_open.Click, AddressOf btnArray_Click
            End If
        Next
    End Sub
    Private Sub btnArray_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' A click during a running load is ignored, so mappath cannot change while the worker
        ' reads it.
        If bgw_loadmap.IsBusy = True Then Exit Sub
        Dim btn As ToolStripMenuItem = sender : mappath = btn.Tag : bgw_loadmap.RunWorkerAsync()
    End Sub

    Private Sub bgw_loadmap_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bgw_loadmap.DoWork
        ' Results are built in locals and handed over only at the end, so the form keeps showing
        ' the previous map until then.
        Dim cur_objects As New List(Of KeyValuePair(Of String, String))
        Dim cur_splines As New List(Of KeyValuePair(Of String, String))
        Dim cur_vehicles As New List(Of String)
        Dim cur_textures As New List(Of String)
        Dim omsi_maps As ReadOnlyCollection(Of String) = My.Computer.FileSystem.GetFiles(mappath, FileIO.SearchOption.SearchTopLevelOnly, "*.map")
        ' The bar maximum is the tile count plus two, for the AI list and texture steps: ten tiles
        ' give 12, and the value reaches 12 after Global.cfg.
        bgw_loadmap.ReportProgress(0, omsi_maps.Count + 2)
        Dim count As Integer = 0

        For Each map As String In omsi_maps
            bgw_loadmap.ReportProgress(-5, "Lade Kachel " & count + 1 & " von " & omsi_maps.Count & ": " & Path.GetFileNameWithoutExtension(map))
            Dim objectlist() As String
            Dim linecount As Integer = 0
            Dim kachel_gueltig As Boolean = False
            ' Tiles are read as code page 1250 and split on LF, so each line keeps its trailing
            ' CR, which the Trim calls remove.
            objectlist = My.Computer.FileSystem.ReadAllText(map, System.Text.Encoding.GetEncoding(1250)).Split(vbLf)

            Do
                ' A tag matches anywhere in the trimmed line, and the path sits two lines below
                ' it; a tag within the last two lines raises an index error, which ends the load
                ' through the error branch of RunWorkerCompleted.
                If objectlist(linecount).Trim.Contains("[spline]") Or objectlist(linecount).Trim.Contains("[spline_h]") Then
                    Dim obj_name As String = objectlist(linecount + 2).Trim()
                    Dim added As Boolean = False
                    ' A linear scan that keeps each path and tile pair once; the same path on
                    ' another tile is still added.
                    For Each item As KeyValuePair(Of String, String) In cur_splines
                        If item.Key = obj_name And item.Value = Path.GetFileNameWithoutExtension(map) Then added = True : Exit For
                    Next
                    If added = False Then cur_splines.Add(New KeyValuePair(Of String, String)(obj_name, Path.GetFileNameWithoutExtension(map)))
                ElseIf objectlist(linecount).Trim.Contains("[object]") Or objectlist(linecount).Trim.Contains("[attachObj]") Or objectlist(linecount).Trim.Contains("[splineAttachement]") Or objectlist(linecount).Trim.Contains("[splineAttachement_repeater]") Then
                    Dim obj_name As String = objectlist(linecount + 2).Trim()
                    ' The repeater variant stores its object path four lines below the tag instead
                    ' of two.
                    If objectlist(linecount).Trim.Contains("[splineAttachement_repeater]") Then obj_name = objectlist(linecount + 4).Trim()
                    Dim added As Boolean = False
                    For Each item As KeyValuePair(Of String, String) In cur_objects
                        If item.Key = obj_name And item.Value = Path.GetFileNameWithoutExtension(map) Then added = True : Exit For
                    Next
                    If added = False Then cur_objects.Add(New KeyValuePair(Of String, String)(obj_name, Path.GetFileNameWithoutExtension(map)))
                ElseIf objectlist(linecount).Contains("[version]") Then
                    kachel_gueltig = True
                End If
                linecount += 1
            Loop Until linecount >= objectlist.Length
            ' An invalid tile is reported but its entries are kept. The message box runs on the
            ' worker thread and holds the load until it is dismissed.
            If kachel_gueltig = False Then MsgBox("Kachel " & Path.GetFileNameWithoutExtension(map) & " ist keine gültige OMSI-Kachel.")
            count += 1
            bgw_loadmap.ReportProgress(count, omsi_maps.Count + 2)
        Next

        bgw_loadmap.ReportProgress(-5, "Lade Parklist")
        ' Every parklist line that is not blank becomes an object entry, with the pseudo tile name
        ' "parklist_p" in place of a tile.
        Dim parklist() As String = My.Computer.FileSystem.ReadAllText(mappath & "\parklist_p.txt", System.Text.Encoding.GetEncoding(1250)).Split(vbLf)
        For Each obj As String In parklist
            If obj.Trim() = "" Then Continue For
            Dim added As Boolean = False
            For Each item As KeyValuePair(Of String, String) In cur_objects
                If item.Key = obj.Trim() And item.Value = "parklist_p" Then added = True : Exit For
            Next
            If added = False Then cur_objects.Add(New KeyValuePair(Of String, String)(obj.Trim(), "parklist_p"))
        Next

        bgw_loadmap.ReportProgress(-5, "Lade AI-Liste")
        ' The AI list is split on CR, so lines after the first start with the LF that Trim
        ' removes.
        Dim ailist() As String = My.Computer.FileSystem.ReadAllText(mappath & "\ailists.cfg", System.Text.Encoding.GetEncoding(1250)).Split(vbCr)
        Dim lineindex As Integer = 0
        Do
            If ailist(lineindex).Trim.Contains("[aigroup_2]") Then
                lineindex += 3
                Do
                    Try
                        cur_vehicles.Add(ailist(lineindex).Trim.Split(vbTab)(0))
                    Catch
                    End Try
                    lineindex += 1
                Loop Until ailist(lineindex).Trim.Contains("[end]")
            ElseIf ailist(lineindex).Trim.Contains("[aigroup_depot_typgroup_2]") Then
                Try
                    cur_vehicles.Add(ailist(lineindex + 1).Trim())
                Catch
                End Try
            ElseIf ailist(lineindex).Trim.Contains("[ailist]") Then
                ' In [ailist], the entry count is on the fourth line and exactly that many entries
                ' follow it; a count of 0 reads none.
                Dim anzahl As Integer = CInt(ailist(lineindex + 3))
                lineindex += 4
                Do While anzahl > 0
                    Try
                        cur_vehicles.Add(ailist(lineindex).Trim.Split(vbTab)(0))
                    Catch
                    End Try
                    lineindex += 1
                    anzahl -= 1
                Loop
                ' Steps back one so the outer increment lands on the line after the last entry:
                ' tag at 20 with count 2 reads 24 and 25, ends at 26, drops to 25, and the outer
                ' loop resumes at 26.
                lineindex -= 1
            End If
            lineindex += 1
        Loop Until lineindex >= ailist.Length
        count += 1
        bgw_loadmap.ReportProgress(count, omsi_maps.Count + 2)

        bgw_loadmap.ReportProgress(-5, "Lade Texturen")
        ' Each [groundtex] tag is followed by two texture paths; both are added unless already
        ' listed.
        Dim globalcfg() As String = My.Computer.FileSystem.ReadAllText(mappath & "\Global.cfg", System.Text.Encoding.GetEncoding(1250)).Split(vbCr)
        lineindex = 0
        Do
            If globalcfg(lineindex).Trim.Contains("[groundtex]") Then
                If cur_textures.Contains(globalcfg(lineindex + 1).Trim()) = False Then cur_textures.Add(globalcfg(lineindex + 1).Trim())
                If cur_textures.Contains(globalcfg(lineindex + 2).Trim()) = False Then cur_textures.Add(globalcfg(lineindex + 2).Trim())
            End If

            lineindex += 1
        Loop Until lineindex >= globalcfg.Length
        count += 1
        bgw_loadmap.ReportProgress(count, omsi_maps.Count + 2)

        ' Codes -1 to -4 hand the four result lists to the UI thread in this order, before the
        ' final status text.
        bgw_loadmap.ReportProgress(-1, cur_objects)
        bgw_loadmap.ReportProgress(-2, cur_splines)
        bgw_loadmap.ReportProgress(-3, cur_vehicles)
        bgw_loadmap.ReportProgress(-4, cur_textures)
        bgw_loadmap.ReportProgress(-5, "Abgeschlossen")
    End Sub

    ''' <summary>
    ''' Dispatches the progress codes: -1 to -4 store a result list, -5 sets the status label, and
    ''' any value of 0 or more moves the bar, with UserState as the new maximum.
    ''' </summary>
    Private Sub bgw_loadmap_ProgressChanged(ByVal sender As System.Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles bgw_loadmap.ProgressChanged
        If e.ProgressPercentage = -1 Then
            Me.objects = e.UserState
        ElseIf e.ProgressPercentage = -2 Then
            Me.splines = e.UserState
        ElseIf e.ProgressPercentage = -3 Then
            Me.vehicles = e.UserState
        ElseIf e.ProgressPercentage = -4 Then
            Me.textures = e.UserState
        ElseIf e.ProgressPercentage = -5 Then
            Me.Label3.Text = e.UserState
        Else
            ' Value is set before Maximum. The first report is 0, and later values never pass the
            ' tiles plus two set with it.
            Me.ProgressBar1.Value = e.ProgressPercentage
            Try
                Me.ProgressBar1.Maximum = e.UserState
            Catch
            End Try
        End If
    End Sub

    Private Sub bgw_loadmap_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgw_loadmap.RunWorkerCompleted
        ' A failed load shows its error and leaves no map listed, not the one loaded before.
        If e.Error IsNot Nothing Then
            objects.Clear() : splines.Clear() : vehicles.Clear() : textures.Clear()
            MsgBox("Die Karte konnte nicht geladen werden: " & e.Error.Message)
        End If
        ' Runs on both success and failure, so the lists always match the stored fields.
        fillListBoxes()
    End Sub

    Private Sub NurOrdnerToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NurOrdnerToolStripMenuItem.Click
        ' Each mode item saves its mode and redraws from the stored lists, without parsing the map
        ' again.
        My.Settings.ShowMode = 0 : My.Settings.Save() : NurOrdnerToolStripMenuItem.Checked = True : NurFehlendeDateienToolStripMenuItem.Checked = False : DateienToolStripMenuItem.Checked = False : fillListBoxes()
    End Sub

    Private Sub DateienToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DateienToolStripMenuItem.Click
        My.Settings.ShowMode = 1 : My.Settings.Save() : NurOrdnerToolStripMenuItem.Checked = False : NurFehlendeDateienToolStripMenuItem.Checked = False : DateienToolStripMenuItem.Checked = True : fillListBoxes()
    End Sub

    Private Sub NurFehlendeDateienToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NurFehlendeDateienToolStripMenuItem.Click
        My.Settings.ShowMode = 2 : My.Settings.Save() : NurOrdnerToolStripMenuItem.Checked = False : NurFehlendeDateienToolStripMenuItem.Checked = True : DateienToolStripMenuItem.Checked = False : fillListBoxes()
    End Sub

    ''' <summary>
    ''' Folder mode: removes the file name from each path, leaving the directory with its trailing
    ''' separator, so "Sceneryobjects\A\b.sco" becomes "Sceneryobjects\A\". Replace removes every
    ''' occurrence of the name text, not only the last one, and each folder is added once.
    ''' </summary>
    Sub fillFolderListBox(ByVal list As List(Of String), ByVal listbox As ListBox)
        For Each item As String In list
            Dim reducedname As String = item.Replace(Path.GetFileName(item), "")
            Dim added As Boolean = False
            For Each listboxobject As String In listbox.Items
                If reducedname = listboxobject Then added = True : Exit For
            Next
            If added = False Then listbox.Items.Add(reducedname)
        Next
    End Sub

    ''' <summary>
    ''' Same folder reduction for path and tile pairs, using the path key.
    ''' </summary>
    Sub fillFolderListBox(ByVal list As List(Of KeyValuePair(Of String, String)), ByVal listbox As ListBox)
        For Each item As KeyValuePair(Of String, String) In list
            Dim reducedname As String = item.Key.Replace(Path.GetFileName(item.Key), "")
            Dim added As Boolean = False
            For Each listboxobject As String In listbox.Items
                If reducedname = listboxobject Then added = True : Exit For
            Next
            If added = False Then listbox.Items.Add(reducedname)
        Next
    End Sub

    ''' <summary>
    ''' Clears all four lists and refills them for the saved mode. Mode 1 lists each object and
    ''' spline path once, and textures and vehicles as stored. Mode 0 lists folders. Mode 2 keeps
    ''' only entries whose path, combined with the install path, is not an existing file.
    ''' </summary>
    Sub fillListBoxes()
        lb_objects.Items.Clear()
        lb_splines.Items.Clear()
        lb_ailist.Items.Clear()
        lb_textures.Items.Clear()
        If My.Settings.ShowMode = 1 Then
            cmd_obj_replace.Enabled = True
            For Each item As KeyValuePair(Of String, String) In objects
                Dim added As Boolean = False
                For Each listboxobject As String In lb_objects.Items
                    If listboxobject = item.Key Then added = True
                Next
                If added = False Then lb_objects.Items.Add(item.Key)
            Next

            For Each item As KeyValuePair(Of String, String) In splines
                Dim added As Boolean = False
                For Each listboxobject As String In lb_splines.Items
                    If listboxobject = item.Key Then added = True
                Next
                If added = False Then lb_splines.Items.Add(item.Key)
            Next
            For Each item As String In textures
                lb_textures.Items.Add(item)
            Next
            For Each item As String In vehicles
                lb_ailist.Items.Add(item)
            Next
        ElseIf My.Settings.ShowMode = 0 Then
            ' Replace is disabled in folder mode because the listed items there are folders, not
            ' object paths.
            cmd_obj_replace.Enabled = False
            fillFolderListBox(objects, lb_objects)
            fillFolderListBox(splines, lb_splines)
            fillFolderListBox(vehicles, lb_ailist)
            fillFolderListBox(textures, lb_textures)
        ElseIf My.Settings.ShowMode = 2 Then
            cmd_obj_replace.Enabled = True
            For Each item As KeyValuePair(Of String, String) In objects
                Try
                    ' Path.Combine can throw on illegal path characters; the error is shown with
                    ' the entry's path and tile, and the loop goes on. The spline loop below has
                    ' no such guard.
                    If My.Computer.FileSystem.FileExists(Path.Combine(My.Settings.omsipath, item.Key)) = False Then
                        Dim added As Boolean = False
                        For Each listboxobject As String In lb_objects.Items
                            If listboxobject = item.Key Then added = True
                        Next
                        If added = False Then lb_objects.Items.Add(item.Key)
                    End If
                Catch ex As Exception
                    MsgBox(ex.Message & vbNewLine & ex.StackTrace & vbNewLine & item.Key & vbNewLine & item.Value)
                End Try
            Next

            For Each item As KeyValuePair(Of String, String) In splines
                If My.Computer.FileSystem.FileExists(Path.Combine(My.Settings.omsipath, item.Key)) = False Then
                    Dim added As Boolean = False
                    For Each listboxobject As String In lb_splines.Items
                        If listboxobject = item.Key Then added = True
                    Next
                    If added = False Then lb_splines.Items.Add(item.Key)
                End If
            Next
            For Each item As String In vehicles
                If My.Computer.FileSystem.FileExists(Path.Combine(My.Settings.omsipath, item)) = False Then lb_ailist.Items.Add(item)
            Next
            For Each item As String In textures
                If My.Computer.FileSystem.FileExists(Path.Combine(My.Settings.omsipath, item)) = False Then lb_textures.Items.Add(item)
            Next
        End If
        ' Tab captions show how many entries each list holds after filtering.
        Me.TabPage1.Text = "Objekte (" & lb_objects.Items.Count & ")"
        Me.TabPage2.Text = "Splines (" & lb_splines.Items.Count & ")"
        Me.TabPage3.Text = "KI-Liste (" & lb_ailist.Items.Count & ")"
        Me.TabPage4.Text = "Texturen (" & lb_textures.Items.Count & ")"
    End Sub

    Private Sub VehicleManagerToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VehicleManagerToolStripMenuItem.Click
        ' The flag is set before Close so that FormClosing hides this form instead of ending the
        ' application.
        changepage = True : VehicleManager.Show() : Me.Close()
    End Sub

    ''' <summary>
    ''' Joins the listed splines with newlines, without a trailing one, and puts them on the
    ''' clipboard; the three copy handlers below work the same way on their lists.
    ''' </summary>
    Private Sub cmd_zwischenablage_spline_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_zwischenablage_spline.Click
        Dim results_str As String = ""
        For Each result In lb_splines.Items
            Dim currentline As String = result
            If results_str = "" Then results_str = currentline Else results_str = results_str & vbNewLine & currentline
        Next
        Clipboard.SetText(results_str)
    End Sub
    Private Sub cmd_zwischenablage_object_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_zwischenablage_object.Click
        Dim results_str As String = ""
        For Each result In lb_objects.Items
            Dim currentline As String = result
            If results_str = "" Then results_str = currentline Else results_str = results_str & vbNewLine & currentline
        Next
        Clipboard.SetText(results_str)
    End Sub


    Private Sub C2PinChangerToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles C2PinChangerToolStripMenuItem1.Click
        changepage = True : PinChanger.Show() : Me.Close()
    End Sub

    Private Sub ÜberDasProgrammToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ÜberDasProgrammToolStripMenuItem1.Click
        AboutBox1.Show()
    End Sub

    Private Sub TripCheckerToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TripCheckerToolStripMenuItem.Click
        changepage = True : TripChecker.Show() : Me.Close()
    End Sub

    Private Sub cmd_zwischenablage_ki_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_zwischenablage_ki.Click
        Dim results_str As String = ""
        For Each result In lb_ailist.Items
            Dim currentline As String = result
            If results_str = "" Then results_str = currentline Else results_str = results_str & vbNewLine & currentline
        Next
        Clipboard.SetText(results_str)
    End Sub

    Private Sub cmd_zwischenablage_text_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_zwischenablage_text.Click
        Dim results_str As String = ""
        For Each result In lb_textures.Items
            Dim currentline As String = result
            If results_str = "" Then results_str = currentline Else results_str = results_str & vbNewLine & currentline
        Next
        Clipboard.SetText(results_str)
    End Sub

    Private Sub HofCreatorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HofCreatorToolStripMenuItem.Click
        changepage = True : HOF_Creator.Show() : Me.Close()
    End Sub
    ''' <summary>
    ''' Full path of the replacement file picked in the dialog; the worker turns it into a path
    ''' relative to the install folder.
    ''' </summary>
    Dim replacepath As String
    ''' <summary>
    ''' Listed object path to look for; both fields are set before bgw_replace starts.
    ''' </summary>
    Dim toreplacepath As String
    ''' <summary>
    ''' Here tiles are split on CR, so each line keeps a leading LF; TrimStart removes it and any
    ''' indentation before the comparison. Trailing text is not trimmed, so a name must match
    ''' exactly. Contains also matches [splineAttachement_repeater], whose line two below the tag is
    ''' then compared.
    ''' </summary>
    Private Sub bgw_replace_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bgw_replace.DoWork
        bgw_replace.ReportProgress(-1)
        Dim omsi_maps As ReadOnlyCollection(Of String) = My.Computer.FileSystem.GetFiles(mappath, FileIO.SearchOption.SearchTopLevelOnly, "*.map")

        Dim count As Integer = 0

        For Each map As String In omsi_maps
            Dim objectlist() As String
            Dim linecount As Integer = 0
            objectlist = My.Computer.FileSystem.ReadAllText(map, System.Text.Encoding.GetEncoding(1250)).Split(vbCr)
            Dim obj_name As String
            Do
                If objectlist(linecount).Trim.Contains("[object]") Or objectlist(linecount).Trim.Contains("[attachObj]") Or objectlist(linecount).Trim.Contains("[splineAttachement]") Then

                    ' Every tile is rewritten even when nothing matched.
                    obj_name = objectlist(linecount + 2).TrimStart()
                    If obj_name = toreplacepath Then
                        ' Removes the install path prefix and turns forward slashes into
                        ' backslashes: with install path "C:\G" and file
                        ' "C:\G\Sceneryobjects\A\b.sco", the stored line becomes
                        ' "Sceneryobjects\A\b.sco".
                        objectlist(linecount + 2) = replacepath.Replace(My.Settings.omsipath & IO.Path.DirectorySeparatorChar, "").Replace(My.Settings.omsipath, "").Replace("/", "\")
                    End If
                End If
                linecount += 1
            Loop Until linecount >= objectlist.Length
            count += 1
            Dim output As String = ""
            For Each line As String In objectlist
                ' Lines are rejoined with CRLF after TrimStart, so every line of the tile loses
                ' its indentation, not only the replaced one.
                If output = "" Then output = line.TrimStart() Else output = output & vbNewLine & line.TrimStart()
            Next
            ' The tile is written back as code page 1250, the encoding it was read with.
            My.Computer.FileSystem.WriteAllText(map, output, False, System.Text.Encoding.GetEncoding(1250))
            bgw_replace.ReportProgress(count, omsi_maps.Count)
        Next
        bgw_replace.ReportProgress(-2)
    End Sub

    Private Sub bgw_replace_ProgressChanged(ByVal sender As System.Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles bgw_replace.ProgressChanged
        ' -1 shows the bar at start and -2 hides it when all tiles are written.
        If e.ProgressPercentage = -1 Then Me.pb_replace.Visible = True : Exit Sub
        If e.ProgressPercentage = -2 Then Me.pb_replace.Visible = False : Exit Sub
        ' Maximum is set before Value, so a count up to the tile total always fits.
        Me.pb_replace.Maximum = e.UserState
        Me.pb_replace.Value = e.ProgressPercentage
    End Sub

    Private Sub cmd_obj_replace_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_obj_replace.Click
        ' One replace runs at a time.
        If bgw_replace.IsBusy = True Then Exit Sub
        ' The warning appears on every click, before the selection is checked.
        MsgBox("Die Funktion kann zu unvorhersehbaren Ergebnissen führen und wird auf eigene Gefahr benutzt.")
        If lb_objects.SelectedItems.Count = 1 Then
            Dim addObjDialog = New OpenFileDialog()
            With addObjDialog
                .Filter = "OMSI Sceneryobject|*.sco"
                .Title = "Bitte das neue Objekt auswählen."
                .Multiselect = False
                If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                    replacepath = .FileName
                    ' The selected item is a file path because replace is enabled only in modes 1
                    ' and 2.
                    toreplacepath = lb_objects.SelectedItem
                    ' The stored lists and list boxes are not reloaded afterwards; they show the
                    ' old path until the map is loaded again.
                    bgw_replace.RunWorkerAsync()
                End If
            End With
        Else
            MsgBox("Bitte (nur) ein Objekt auswählen")
        End If
    End Sub
    Private Sub FerienmodderToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FerienmodderToolStripMenuItem.Click
        changepage = True : Ferienmodder.Show() : Me.Close()
    End Sub

    Private Sub lb_objects_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lb_objects.DoubleClick
        ' Lists every tile whose pair matches the selected path. In folder mode the selection is a
        ' folder, so no tile matches.
        Dim maps As String = "Das Objekt befindet sich auf den folgenden Kacheln:" & vbNewLine
        For Each item In objects
            If item.Key = lb_objects.SelectedItem Then
                maps = maps & vbNewLine & item.Value
            End If
        Next
        MsgBox(maps)
    End Sub

    Private Sub lb_splines_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lb_splines.DoubleClick
        ' Same tile lookup for splines, against the stored spline pairs.
        Dim maps As String = "Der Spline befindet sich auf den folgenden Kacheln:" & vbNewLine
        For Each item In splines
            If item.Key = lb_splines.SelectedItem Then
                maps = maps & vbNewLine & item.Value
            End If
        Next
        MsgBox(maps)
    End Sub

    Private Sub MapTools_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' End stops the whole application when the form is closed other than through a tool
        ' switch.
        If changepage = False Then End
    End Sub
End Class
