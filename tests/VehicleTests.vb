Imports System.IO

Public Class VehicleTests
    <Fact>
    Public Sub VehicleSavedWithNewValuesWritesBusAndDscFiles()
        ' The fresh copy keeps the edits saved here out of other tests.
        Dim folder As String = Path.Combine(Omsi.Fresh(), "Vehicles", "MAN_SD202")
        Dim bus As New Vehicle(Path.Combine(folder, "MAN_SD202.bus"))
        Assert.Equal("MAN", bus.manufactor)
        Assert.Equal("SD202", bus.type)
        Assert.Equal("Doppeldecker der 80er Jahre.", bus.description)
        ' The umlaut and the two-line description check that save and load round-trip non-ASCII
        ' text and line breaks.
        bus.manufactor = "Büssing"
        bus.type = "D2U"
        bus.description = "Zeile 1" & vbCrLf & "Zeile 2"
        bus.save()
        ' Reading both the .bus and the English .dsc again shows that save writes the new values
        ' into each file.
        For Each file In {"MAN_SD202.bus", "MAN_SD202_en.dsc"}
            Dim again As New Vehicle(Path.Combine(folder, file))
            Assert.Equal("Büssing", again.manufactor)
            Assert.Equal("D2U", again.type)
            Assert.Equal("Zeile 1" & vbCrLf & "Zeile 2", again.description)
        Next
        ' Other sections of the .bus file, such as the model path with its backslash, must survive
        ' the save; ReadText reads with code page 1250.
        Assert.Contains("[model]" & vbCrLf & "model\model.cfg", Omsi.ReadText(Path.Combine(folder, "MAN_SD202.bus")))
    End Sub

    <Fact>
    Public Sub ReadingTheVehiclesAgainListsEachOnce()
        Dim vehicles As String = Path.Combine(Omsi.Fresh(), "Vehicles")
        ' A second file of the same type in the same folder: manufacturers are listed once each,
        ' while types are listed once per file, so NL202 appears twice.
        File.Copy(Path.Combine(vehicles, "MAN_NL202", "MAN_NL202.bus"), Path.Combine(vehicles, "MAN_NL202", "MAN_NL202_Gelenk.bus"))
        Dim form As New VehicleManager
        form.Show()
        form.DatenNeuEinlesenToolStripMenuItem.PerformClick()
        Assert.Equal({"Ikarus", "MAN"}, form.lb_manufactors.Items.Cast(Of String))
        form.lb_manufactors.SelectedItem = "MAN"
        Assert.Equal({"NL202", "NL202", "SD202"}, form.lb_bustypes.Items.Cast(Of String))
        form.lb_bustypes.SelectedItem = "NL202"
        ' The text is normalised to CRLF whatever the box stores: "a" & vbLf & "b" becomes "a" &
        ' vbCrLf & "b", and an existing CrLf first turns into Cr Cr Lf, then back into CrLf.
        Assert.Equal("Niederflurbus." & vbCrLf & "Zweite Zeile.", form.rtb_beschreibung.Text.Replace(vbLf, vbCrLf).Replace(vbCr & vbCr, vbCr))
        form.txt_busses.Text = "NL202 neu"
        ' Saving the selected type rewrites both files that share the folder.
        form.cmd_save.PerformClick()
        For Each file In {"MAN_NL202.bus", "MAN_NL202_Gelenk.bus"}
            Assert.Equal("NL202 neu", New Vehicle(Path.Combine(vehicles, "MAN_NL202", file)).type)
        Next
        form.Dispose()
    End Sub

    <Fact>
    Public Sub PinChangerShowsTheThreeNumbersAndRefusesOtherCharacters()
        Omsi.Fresh()
        Dim form As New PinChanger
        form.Show()
        Assert.NotNull(form.BackgroundImage)
        Assert.Equal({"1234", "5678", "42"}, {form.txt_fahrernummer.Text, form.txt_pin.Text, form.txt_dienstnummer.Text})
        form.txt_pin.Text = "12a4"
        Assert.False(form.cmd_do_it.Enabled)
        ' The pin is still "12a4", so a valid service number alone does not enable the button.
        form.txt_dienstnummer.Text = "43"
        Assert.False(form.cmd_do_it.Enabled)
        ' Once the pin is all digits, the button is enabled, with the service number changed to
        ' 43.
        form.txt_pin.Text = "1299"
        Assert.True(form.cmd_do_it.Enabled)
        form.Dispose()
    End Sub
End Class
