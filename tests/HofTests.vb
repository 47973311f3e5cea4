Imports System.IO
Imports System.Reflection

Public Class HofTests
    Private Function LoadHof(ByVal file As String) As Hof
        ' Splitting on CR alone leaves the LF of each CRLF pair at the start of the following
        ' line.
        Return New Hof(Omsi.ReadText(file).Split(vbCr))
    End Function

    <Fact>
    Public Sub HofReadAndSavedAgainKeepsTerminiBusstopsAndTrips()
        Dim file As String = Path.Combine(Omsi.Fresh(), "Vehicles", "MAN_SD202", "Musterstadt.hof")
        Dim hof As Hof = LoadHof(file)
        Assert.Equal("Musterstadt", hof.name)
        ' The sample file holds 3 termini, 4 stops and 2 trips, and terminus code 2 has allex set.
        Assert.Equal(3, hof.terminii.Count)
        Assert.Equal(4, hof.busstops.Count)
        Assert.Equal(2, hof.trips.Count)
        Assert.True(hof.getTerminusByCode(2).allex)
        Assert.Equal("Schulstraße", hof.getBusstopByInterName("Schule").innenanzeige2)
        ' A default stop is added and the file is saved twice, the second time after changing
        ' terminus 3, so the reload must show the latest state including the added stop.
        hof.busstops.Add(New Busstop(hof))
        hof.save(file & ".neu")
        hof.getTerminusByCode(3).krüger = "Bahnhof"
        hof.save(file & ".neu")
        Dim again As Hof = LoadHof(file & ".neu")
        Assert.Equal(hof.globalstr, again.globalstr)
        Assert.Equal(hof.servicetrip, again.servicetrip)
        ' Termini and stops are compared without trailing tabs, so only differences in filled
        ' slots make the test fail.
        Assert.Equal(hof.terminii.Select(Function(t) t.ToString.TrimEnd(vbTab)), again.terminii.Select(Function(t) t.ToString.TrimEnd(vbTab)))
        Assert.Equal(hof.busstops.Select(Function(b) b.ToString.TrimEnd(vbTab)), again.busstops.Select(Function(b) b.ToString.TrimEnd(vbTab)))
        Assert.Equal(hof.trips.Select(Function(t) t.ToString), again.trips.Select(Function(t) t.ToString))
        ' Trip 1001 resolves its terminus to Rathaus after reloading, so the reader links trips to
        ' termini again.
        Assert.Equal("Rathaus", again.getTripByLineCirc("1001").terminus.intern)
        Assert.Equal("Bahnhof", again.getTerminusByCode(3).krüger)
    End Sub

    <Fact>
    Public Sub BusstopKeepsItsSlotsPadsAndOrdersByName()
        Dim hof As New Hof
        ' The fields after the three given tab-separated ones are padded with empty strings up to
        ' 10 slots.
        Dim b As New Busstop("Markt" & vbTab & "IBIS" & vbTab & "Innen", hof)
        Assert.Equal(10, b.data.Count)
        Assert.Equal("IBIS", b.ibis1)
        Assert.Equal("Innen", b.innenanzeige1)
        Assert.Equal("", b.wien_innenanzeige)
        b.wien_ansagenlänge = "12"
        ' wien_ansagenlänge is slot 8 of 10; joined by tabs, the empty slots 3 to 7 give six tabs
        ' before 12, and the empty slot 9 adds one tab after it.
        Assert.Equal("Markt" & vbTab & "IBIS" & vbTab & "Innen" & New String(vbTab, 6) & "12" & vbTab, b.ToString)
        ' With only three slots left, reading a higher slot returns an empty string, and writing
        ' wien_IBIS refills the list so the value lands at index 7.
        b.data.RemoveRange(3, 7)
        Assert.Equal("", b.wabencode)
        b.wien_IBIS = "W"
        Assert.Equal("W", b.data(7))
        Dim a As New Busstop("Bahnhof", hof)
        ' CompareTo orders stops by name, Bahnhof before Markt, and rejects an object of another
        ' type with ArgumentException.
        Assert.True(a.CompareTo(b) < 0 AndAlso b.CompareTo(a) > 0)
        Assert.Throws(Of ArgumentException)(Function() a.CompareTo(New Terminus(hof)))
        Assert.NotEqual("", New Busstop(hof).internname)
    End Sub

    <Fact>
    Public Sub LoadedHofFillsTheFormAndASelectedStopItsFields()
        Dim omsipath As String = Omsi.Fresh()
        Dim form As New HOF_Creator
        form.Show()
        Assert.Equal(200, form.txt_name.Width)
        Assert.Contains("Musterstadt", form.txt_announcementfolder.Items.Cast(Of String))
        Assert.Contains("Musterstadt", form.txt_rollbandordner.Items.Cast(Of String))
        form.hof = LoadHof(Path.Combine(omsipath, "Vehicles", "MAN_SD202", "Musterstadt.hof"))
        form.refresh_data()
        Assert.Equal(3, form.lv_terminii.Items.Count)
        Assert.Equal(4, form.lv_busstops.Items.Count)
        Assert.Equal(2, form.lb_trips.Items.Count)
        Assert.Equal("Musterstadt", form.txt_name.Text)
        Assert.Equal("Musterstadt", form.txt_announcementfolder.Text)
        ' globalstr slots 3 to 5 hold 1, 4 and 5; each combo shows the option whose number prefix
        ' matches, 01 and 04.
        Assert.Equal("01-""E"" an erster Stelle", form.txt_9xx.Text)
        Assert.Equal("04-""N"" an erster Stelle", form.txt_8xx.Text)
        Assert.Equal({"1", "4", "5"}, form.hof.globalstr.Skip(3))
        ' Clearing one combo and typing text without a number prefix into the other both store an
        ' empty string, in slots 3 and 4, while slot 5 stays unchanged.
        form.txt_9xx.Text = ""
        form.txt_8xx.Text = "x"
        Assert.Equal({"", "", "5"}, form.hof.globalstr.Skip(3))
        ' A new terminus gets code -1, and ticking CheckBox1 sets allex on it.
        form.cmd_term_add.PerformClick()
        form.CheckBox1.Checked = True
        Assert.True(form.hof.getTerminusByCode(-1).allex)
        form.TabControl1.SelectedTab = form.TabPage2
        form.lv_busstops.Items(3).Selected = True
        Assert.Equal("Schule", form.txt_stop_name.Text)
        Assert.Equal("Schulstraße", form.txt_stop_innen2.Text)
        form.txt_stop_innenanzeige_wien.Text = "Markt" & vbLf & "Platz"
        ' OnLostFocus is invoked through reflection because the field is written to the stop when
        ' it loses focus, and the test never moves focus; the line feed is stored as @.
        GetType(Control).GetMethod("OnLostFocus", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(form.txt_stop_innenanzeige_wien, {EventArgs.Empty})
        Assert.Equal("Markt@Platz", form.hof.getBusstopByInterName("Schule").wien_innenanzeige)
        ' Reloading the data keeps the selected stop selected.
        form.DatenNeuLadenToolStripMenuItem.PerformClick()
        Assert.Equal("Schule", form.lv_busstops.SelectedItems(0).Text)
        form.TabControl1.SelectedTab = form.TabPage1
        form.lv_terminii.SelectedItems.Clear()
        form.lv_terminii.Items(2).Selected = True
        Assert.Equal("Rathaus", form.txt_term_name.Text)
        Assert.Equal("rh_steck", form.txt_term_steckschild.Text)
        Assert.True(form.CheckBox1.Checked)
        form.txt_term_lawo_seite_unten.Text = "rh_lawo"
        GetType(Control).GetMethod("OnLostFocus", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(form.txt_term_lawo_seite_unten, {EventArgs.Empty})
        Assert.Equal("rh_lawo", form.hof.getTerminusByName("Rathaus").LAWO_Seite_Unten)
        Assert.Equal("Rathaus", form.txt_term_name.Text)
        ' The ID box shows the same code as the selected list row.
        Assert.Equal(form.nud_term_id.Value.ToString, form.lv_terminii.SelectedItems(0).Text)
        form.TabControl1.SelectedTab = form.TabPage3
        form.lb_trips.SelectedIndex = 1
        Assert.Equal({"Rathaus", "Schule", "Markt", "Bahnhof"}, form.lb_stops.Items.Cast(Of String))
        Assert.Equal("3-Bahnhof", form.cmb_trip_terminus.Text)
        form.cmb_stop.Text = "Markt"
        ' Markt is appended as stop index 4; changing cmb_stop text while index 4 is selected
        ' overwrites that stop each time, so the last text, Schule, remains.
        form.cmd_stops_add.PerformClick()
        form.lb_stops.SelectedIndex = 4
        form.cmb_stop.Text = "Rathaus"
        form.lb_stops.SelectedIndex = 4
        form.cmb_stop.Text = "Schule"
        Assert.Equal({"Rathaus", "Schule", "Markt", "Bahnhof", "Schule"}, form.hof.getTripByLineCirc("1002").stops)
        form.Dispose()
    End Sub
End Class
