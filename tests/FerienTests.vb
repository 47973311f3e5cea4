Imports System.IO

Public Class FerienTests
    ''' <summary>
    ''' Clicks the first entry of the Karte laden menu (Musterstadt in the fresh test folder) and
    ''' returns it, so callers can check its caption or click it again to reload.
    ''' </summary>
    Private Function LoadMap(ByVal form As Ferienmodder) As ToolStripMenuItem
        Dim map As ToolStripMenuItem = form.KarteLadenToolStripMenuItem.DropDownItems(0)
        map.PerformClick()
        Return map
    End Function

    <Fact>
    Public Sub HolidaysLoadedAndSavedGiveTheSameEntriesBack()
        Dim file As String = Path.Combine(Omsi.Fresh(), "maps", "Musterstadt", "Holidays.txt")
        Dim form As New Ferienmodder
        form.Show()
        Dim map = LoadMap(form)
        Assert.Equal("Musterstadt", map.Text)
        ' The years come from the map's Holidays.txt in file order.
        Assert.Equal({"2024", "2025"}, form.lb_year.Items.Cast(Of Object).Select(Function(y) CStr(y)))
        form.lb_year.SelectedItem = form.lb_year.Items(0)
        Assert.Equal({"Osterferien", "Sommerferien"}, form.lv_ferien.Items.Cast(Of ListViewItem).Select(Function(i) i.Text))
        ' Dates are shown as day.month.year without leading zeros, so 20240325 appears as
        ' 25.3.2024.
        Assert.Equal("25.3.2024", form.lv_ferien.Items(0).SubItems(1).Text)
        Assert.Equal(2, form.lv_feiertage.Items.Count)
        ' Clicking remove with nothing selected must change nothing; the assertion after the
        ' second click shows only Osterferien was removed.
        form.cmd_ferien_remove.PerformClick()
        form.lv_ferien.Items(0).Selected = True
        ' Sets Yes as the reply to the confirmation raised by the following remove click.
        Omsi.Answer(DialogResult.Yes)
        form.cmd_ferien_remove.PerformClick()
        Assert.Equal({"Sommerferien"}, form.lv_ferien.Items.Cast(Of ListViewItem).Select(Function(i) i.Text))
        form.lv_feiertage.Items(0).Selected = True
        Omsi.Answer(DialogResult.Yes)
        form.cmd_feiertag_rem.PerformClick()
        Assert.Equal(1, form.lv_feiertage.Items.Count)
        ' Adds Mariä Himmelfahrt for the selected year 2024, i.e. 15 August, which the save below
        ' must write as 20240815.
        form.MariäHimmelfahrtToolStripMenuItem.PerformClick()
        form.SpeichernToolStripMenuItem.PerformClick()
        ' Selecting the second year and then reloading checks that a reload keeps the chosen year
        ' instead of going back to the first.
        form.lb_year.SelectedItem = form.lb_year.Items(1)
        LoadMap(form)
        Assert.Equal(form.lb_year.Items(1), form.lb_year.SelectedItem)
        form.SpeichernToolStripMenuItem.PerformClick()
        Dim saved As String = Omsi.ReadText(file)
        Assert.Contains("[holiday]" & vbCrLf & "20240815" & vbCrLf & "Mariä Himmelfahrt 2024", saved)
        ' 20240325 was the start of the removed Osterferien, so it must be gone from the saved
        ' file.
        Assert.DoesNotContain("20240325", saved)
        ' Loading the saved file and saving it again must give identical text, so reading and
        ' writing lose nothing for these entries.
        LoadMap(form)
        form.SpeichernToolStripMenuItem.PerformClick()
        Assert.Equal(saved, Omsi.ReadText(file))
        form.Dispose()
    End Sub

    <Fact>
    Public Sub FerienAndFeiertageReadFileDatesAndOrderByDate()
        ' Ferien accepts both yyyyMMdd strings and Date values; sorting puts Ostern (25.3.) before
        ' Sommer (22.7.) because entries compare by start date.
        Dim list As New List(Of Ferien) From {New Ferien("Sommer", "20240722", "20240830"), New Ferien("Ostern", #3/25/2024#, #4/5/2024#)}
        list.Sort()
        Assert.Equal("Ostern", list(0).name)
        Assert.Equal(#8/30/2024#, list(1).ende)
        ' Feiertag sorts by date, so A on 1.1. comes first although it is listed second.
        Dim tage As New List(Of Feiertag) From {New Feiertag("B", "20241003"), New Feiertag("A", "20240101")}
        tage.Sort()
        Assert.Equal(#1/1/2024#, tage(0).datum)
    End Sub

    <Fact>
    Public Sub EasterAndTheStateSetsAddTheirDays()
        Omsi.Fresh()
        Dim form As New Ferienmodder
        form.Show()
        LoadMap(form)
        ' Years are added by hand so Ostersonntag, which reads the selected year, can be checked
        ' for years outside the map file.
        For Each jahr In {"2024", "2019", "1981", "1954"}
            form.lb_year.Items.Add(jahr)
        Next
        ' 1981 and 1954 are the two 20th-century years that need the correction in Gauss's Easter
        ' rule, giving 19 and 18 April instead of 26 and 25 April.
        Dim expected As New Dictionary(Of String, Date) From {{"2024", #3/31/2024#}, {"2019", #4/21/2019#}, {"1981", #4/19/1981#}, {"1954", #4/18/1954#}}
        For Each jahr In expected.Keys
            form.lb_year.SelectedItem = jahr
            Assert.Equal(expected(jahr), form.Ostersonntag())
        Next
        form.lb_year.SelectedItem = 2024
        Dim before As Integer = form.lv_feiertage.Items.Count
        form.BadenWürthembergToolStripMenuItem.PerformClick()
        ' Switching to 2025 and back rebuilds the list, showing that the added days were stored
        ' for 2024 and not only displayed.
        form.lb_year.SelectedItem = 2025
        form.lb_year.SelectedItem = 2024
        Dim days = form.lv_feiertage.Items.Cast(Of ListViewItem).Select(Function(i) i.Text & "=" & i.SubItems(1).Text).ToList
        Assert.Equal(before + 14, days.Count)
        ' Fronleichnam is Easter plus 60 days: 31.3.2024 + 60 = 30.5.2024; Karfreitag is Easter
        ' minus 2, which gives 29.3.2024.
        Assert.Contains("Fronleichnam 2024=30.5.2024", days)
        Assert.Contains("Karfreitag 2024=29.3.2024", days)
        Assert.Contains("Heilige drei Könige 2024=6.1.2024", days)
        ' Reformationstag is not part of the Baden-Württemberg set.
        Assert.DoesNotContain("Reformationstag 2024=31.10.2024", days)
        form.Dispose()
    End Sub

    <Fact>
    Public Sub AnEmptyMapTakesNewEntriesInTheCurrentYear()
        ' An empty Holidays.txt leaves no years, so the form falls back to the current year.
        File.WriteAllText(Path.Combine(Omsi.Fresh(), "maps", "Musterstadt", "Holidays.txt"), "")
        Dim form As New Ferienmodder
        form.Show()
        LoadMap(form)
        Assert.Equal(Now.Year, form.lb_year.SelectedItem)
        form.cmd_ferien_add.PerformClick()
        form.cmd_feiertag_add.PerformClick()
        ' A new Ferien entry is named NEU and a new Feiertag is dated 1 January of the selected
        ' year.
        Assert.Equal("NEU", form.lv_ferien.Items(0).Text)
        Assert.Equal("1.1." & Now.Year, form.lv_feiertage.Items(0).SubItems(1).Text)
        form.Dispose()
    End Sub
End Class
