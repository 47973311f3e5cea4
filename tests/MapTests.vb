Imports System.IO
Imports System.Reflection

Public Class MapTests
    ''' <summary>
    ''' Sorted so the assertions do not depend on the order in which the form fills the list.
    ''' </summary>
    Private Function Items(ByVal list As ListBox) As String()
        Return list.Items.Cast(Of String).OrderBy(Function(s) s).ToArray
    End Function

    ''' <summary>
    ''' Sets the display mode and then refills the lists so they reflect the new setting.
    ''' </summary>
    Private Sub ShowMode(ByVal form As MapTools, ByVal mode As Integer)
        Omsi.Settings.ShowMode = mode
        form.fillListBoxes()
    End Sub

    <Fact>
    Public Sub MapToolsListsTheMapFilesInEachModeAndReplacesAnObject()
        Dim omsipath As String = Omsi.Fresh()
        Dim mapfolder As String = Path.Combine(omsipath, "maps", "Musterstadt")
        ' An extra empty line in the park list and another ailist with one depot vehicle are
        ' appended before the map is loaded.
        File.AppendAllText(Path.Combine(mapfolder, "parklist_p.txt"), vbCrLf)
        File.AppendAllText(Path.Combine(mapfolder, "ailists.cfg"), "[ailist]|Leer|1|0|[aigroup_depot_typgroup_2]|Vehicles\MAN_NL202\MAN_NL202.bus|".Replace("|", vbCrLf))
        Omsi.Settings.ShowMode = 1
        Dim form As New MapTools
        form.Show()
        Dim map As ToolStripMenuItem = form.KarteLadenToolStripMenuItem.DropDownItems(0)
        Assert.Equal("Musterstadt", map.Text)
        map.PerformClick()
        ' Map loading runs on a BackgroundWorker, so the test waits until it finishes before
        ' reading the lists.
        Omsi.WaitFor(Function() Not form.bgw_loadmap.IsBusy)
        Assert.Equal({"Sceneryobjects\Houses\haus1.sco", "Sceneryobjects\Lamps\lamp.sco", "Sceneryobjects\Signs\busstop.sco", "Sceneryobjects\Trees\oak.sco", "Vehicles\Cars\Golf\golf.sco"}, Items(form.lb_objects))
        Assert.Equal({"Splines\Rail\gleis.sli", "Splines\Road\str_2spur.sli"}, Items(form.lb_splines))
        ' Mode 1 gives five objects, two splines, six AI list entries and a texture tab count of
        ' 3.
        Assert.Equal(6, form.lb_ailist.Items.Count)
        Assert.Equal("Texturen (3)", form.TabPage4.Text)
        ShowMode(form, 2)
        ' Mode 2 narrows each list: busstop.sco and oak.sco drop out of the objects, str_2spur.sli
        ' drops out of the splines, and one texture remains.
        Assert.Equal({"Sceneryobjects\Houses\haus1.sco", "Sceneryobjects\Lamps\lamp.sco", "Vehicles\Cars\Golf\golf.sco"}, Items(form.lb_objects))
        Assert.Equal({"Splines\Rail\gleis.sli"}, Items(form.lb_splines))
        Assert.Equal({"Vehicles\Cars\Golf\golf.ovh", "Vehicles\Cars\Taxi\taxi.ovh"}, Items(form.lb_ailist))
        Assert.Equal({"Texture\sand.jpg"}, Items(form.lb_textures))
        ShowMode(form, 0)
        ' Mode 0 lists folders instead of files, one per object folder.
        Assert.Equal({"Sceneryobjects\Houses\", "Sceneryobjects\Lamps\", "Sceneryobjects\Signs\", "Sceneryobjects\Trees\", "Vehicles\Cars\Golf\"}, Items(form.lb_objects))

        Dim tile As String = Path.Combine(omsipath, "maps", "Musterstadt", "tile_0_1.map")
        Dim before As String() = Omsi.ReadText(tile).Split(vbCr)
        ' The replace worker reads its paths from private fields; the new object is given as an
        ' absolute path and the old one as it appears in the map.
        GetType(MapTools).GetField("replacepath", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(form, Path.Combine(omsipath, "Sceneryobjects", "Trees", "birch.sco"))
        GetType(MapTools).GetField("toreplacepath", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(form, "Sceneryobjects\Trees\oak.sco")
        form.bgw_replace.RunWorkerAsync()
        Omsi.WaitFor(Function() Not form.bgw_replace.IsBusy)
        ' The line count must not change, and only lines naming oak.sco may change, to the birch
        ' path relative to the OMSI folder.
        Dim after As String() = Omsi.ReadText(tile).Split(vbCr)
        Assert.Equal(before.Length, after.Length)
        For i As Integer = 0 To before.Length - 1
            If before(i).Trim = "Sceneryobjects\Trees\oak.sco" Then
                Assert.Equal("Sceneryobjects\Trees\birch.sco", after(i).Trim)
            Else
                Assert.Equal(before(i).Trim, after(i).Trim)
            End If
        Next
        map.PerformClick()
        Omsi.WaitFor(Function() Not form.bgw_loadmap.IsBusy)
        ShowMode(form, 2)
        Assert.Equal({"Sceneryobjects\Houses\haus1.sco", "Sceneryobjects\Lamps\lamp.sco", "Vehicles\Cars\Golf\golf.sco"}, Items(form.lb_objects))
        ' Without Global.cfg the load fails; OK answers the dialog, and the object list ends up
        ' empty.
        File.Delete(Path.Combine(mapfolder, "Global.cfg"))
        Omsi.Answer(DialogResult.OK)
        map.PerformClick()
        Omsi.WaitFor(Function() Not form.bgw_loadmap.IsBusy)
        Assert.Empty(form.lb_objects.Items)
        form.Dispose()
    End Sub

    <Fact>
    Public Sub TripCheckerFindsUnusedAndMissingTripsAndTracks()
        Dim ttdata As String = Path.Combine(Omsi.Fresh(), "maps", "Testkarte", "TTData")
        Directory.CreateDirectory(ttdata)
        ' Writes a file into TTData, turning each | into CRLF.
        Dim write = Sub(name As String, text As String) File.WriteAllText(Path.Combine(ttdata, name), text.Replace("|", vbCrLf))
        write("A.ttp", "[trip]|Gleis1|Bahnhof")
        write("B.ttp", "[trip]|Gleis2|Markt|[trip]|Gleis3")
        write("Gleis1.ttr", "[track_entry]")
        write("Gleis9.ttr", "[track_entry]")
        ' The plan adds trip A and trip C, which has no file.
        write("Plan.ttl", "[addtrip]|A|[addtrip]|C")
        Dim form As New TripChecker
        form.Show()
        Dim map = form.KarteLadenToolStripMenuItem.DropDownItems.Cast(Of ToolStripItem).First(Function(i) i.Text = "Testkarte")
        map.PerformClick()
        Omsi.WaitFor(Function() Not form.bgw_loadmap.IsBusy)
        ' B is unused because the plan adds only A and C; Gleis9 is unused because no trip names
        ' it.
        Assert.Equal({"B"}, form.lb_trips.Items.Cast(Of String))
        Assert.Equal({"Gleis9"}, form.lb_tracks.Items.Cast(Of String))
        ' C comes from the plan, and Gleis2 comes from B, which shows that tracks are checked in
        ' trip files that no plan uses.
        Assert.Equal({"C"}, form.lb_missing_trips.Items.Cast(Of String))
        Assert.Equal({"Gleis2"}, form.lb_missing_tracks.Items.Cast(Of String))
        ' An [addtrip] with no line after it makes loading fail; after OK all lists are empty and
        ' the progress bar is back in Blocks style.
        write("Plan.ttl", "[addtrip]|A|[addtrip]")
        Omsi.Answer(DialogResult.OK)
        map.PerformClick()
        Omsi.WaitFor(Function() Not form.bgw_loadmap.IsBusy)
        Assert.Empty(form.lb_trips.Items)
        Assert.Equal(ProgressBarStyle.Blocks, form.ProgressBar1.Style)
        form.Dispose()
    End Sub
End Class
