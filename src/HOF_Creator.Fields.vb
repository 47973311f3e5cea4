' Event handlers of the editor form, all working on the shared hof object and on the entries
' currently selected as last_terminus, last_busstop and last_trip. When onit is set, the handlers
' that copy control values into those entries return without changing anything. One handler
' imports trips from a folder's Busstops.cfg and *.ttp files, prompting for each trip's line key.
' Two menu checks walk the data and jump to the first problem found. Other handlers fill
' global-string slots 0 to 5 from form controls, register a file type in the registry, and end the
' whole program on close unless another form was opened.
Imports Microsoft.Win32
Imports System.ComponentModel
Partial Public Class HOF_Creator
    Inherits System.Windows.Forms.Form

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim f As New FolderBrowserDialog
        With f
            .SelectedPath = My.Settings.omsipath
            .Description = "Bitte den TTData-Ordner der Karte auswählen."
            If .ShowDialog = Windows.Forms.DialogResult.OK Then
                Dim folder As String = .SelectedPath
                ' The import requires Busstops.cfg directly in the chosen folder; without it
                ' nothing is read.
                If My.Computer.FileSystem.FileExists(folder & "\Busstops.cfg") = False Then
                    MsgBox("Leider wurde ein ungültiger Ordner gewählt.")
                    Exit Sub
                End If
                Dim Busstops As New List(Of KeyValuePair(Of Integer, String))
                ' Trim on the values below discards surrounding whitespace, including any CR or LF
                ' the split leaves in a line.
                Dim busstoplines() As String = My.Computer.FileSystem.ReadAllText(folder & "\Busstops.cfg", System.Text.Encoding.GetEncoding(1250)).Split(vbCrLf)
                For i As Integer = 0 To busstoplines.Length - 2
                    ' Each [busstop] block yields the line three below as an integer id and the
                    ' line directly below as a name, e.g. "[busstop]", "Central", x, "17" gives
                    ' (17, "Central").
                    If busstoplines(i).Contains("[busstop]") Then
                        Busstops.Add(New KeyValuePair(Of Integer, String)(CInt(busstoplines(i + 3).Trim), busstoplines(i + 1).Trim))
                    End If
                Next
                ' Only the folder's top level is searched, and each .ttp file yields at most one
                ' trip.
                For Each ttp As String In My.Computer.FileSystem.GetFiles(folder, FileIO.SearchOption.SearchTopLevelOnly, "*.ttp")
                    Dim stops As New List(Of String)
                    Dim lines() As String = My.Computer.FileSystem.ReadAllText(ttp, System.Text.Encoding.GetEncoding(1250)).Split(vbCrLf)
                    Dim owner As String = ""
                    Dim line As String = ""
                    ' stops collects every station of the whole file in order, while owner and
                    ' line keep the values of the last [trip] block seen.
                    For i As Integer = 0 To lines.Length - 2
                        If lines(i).Contains("[trip]") Then
                            owner = lines(i + 2).Trim
                            line = lines(i + 3).Trim
                        ElseIf lines(i).Contains("[station]") Then
                            stops.Add(lines(i + 3).Trim)
                        ElseIf lines(i).Contains("[station_typ2]") Then
                            Dim stopid As Integer = CInt(lines(i + 1).Trim)
                            For Each busstop As KeyValuePair(Of Integer, String) In Busstops
                                If busstop.Key = stopid Then stops.Add(busstop.Value)
                            Next
                        End If
                    Next
                    ' A file whose stops are all unknown, or that has no station blocks, gives no trip.
                    If stops.Count = 0 Then
                        MsgBox("In " & IO.Path.GetFileName(ttp) & " wurden keine Haltestellen gefunden, die Datei wird übersprungen.")
                        Continue For
                    End If
                    ' Termini are matched by their intern name against owner; if there is no
                    ' match, a terminus is created before the trip below looks it up again by
                    ' owner.
                    If hof.getTerminusByName(owner) Is Nothing Then
                        hof.terminii.Add(New Terminus(hof, owner))
                    End If
                    Dim done As Boolean = False
                    ' The prompt repeats until the answer is blank, which includes a cancelled
                    ' InputBox, or is a linie no trip has yet; a duplicate shows a message and
                    ' asks again.
                    Do
                        Dim circuit As String = InputBox("Bitte geben sie [Linie][Kurs] (ohne Trennung) für die Fahrt der Linie " & line & " von " & stops(0) & " nach " & stops(stops.Count - 1) & ", Dateiname " & IO.Path.GetFileNameWithoutExtension(ttp) & " an, oder lassen sie das Feld frei, um diese Linie nicht zu importieren", "", "", , )
                        If circuit = "" Then
                            done = True
                        Else
                            If hof.getTripByLineCirc(circuit) IsNot Nothing Then
                                MsgBox("Dieser Trip ist bereits vorhanden.")
                            Else
                                Dim t As New Trip(hof)
                                t.linie = circuit
                                t.terminus = hof.getTerminusByName(owner)
                                For Each s As String In stops
                                    t.stops.Add(s)
                                Next
                                hof.trips.Add(t)
                                done = True
                            End If
                        End If
                    Loop While done = False
                Next

                refresh_trips()
                MsgBox("Erfolgreich improtiert.")
            End If
        End With
    End Sub

    ''' <summary>
    ''' The numeric value becomes linie as text, e.g. 42 becomes "42"; trips are keyed by this
    ''' string elsewhere.
    ''' </summary>
    Private Sub nud_trip_lin_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nud_trip_lin.ValueChanged
        If onit Then Exit Sub
        last_trip.linie = nud_trip_lin.Value.ToString()
        refresh_trips()
    End Sub

    Private Sub cmb_trip_terminus_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb_trip_terminus.SelectedIndexChanged
        If onit Then Exit Sub
        ' Only an exact item counts; the id is the text before the first hyphen, e.g. "12-Central"
        ' gives 12, and getTerminusByCode returns Nothing if no terminus has it.
        If cmb_trip_terminus.Items.Contains(cmb_trip_terminus.Text) Then
            last_trip.terminus = hof.getTerminusByCode(CInt(cmb_trip_terminus.Text.Split("-")(0)))
            refresh_trips()
        End If
    End Sub

    Private Sub txt_stop_ibis1_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_stop_ibis1.LostFocus, txt_stop_ibis2.LostFocus, txt_stop_ibis2.Enter, txt_stop_ibis1.Enter, txt_stop_name.LostFocus, txt_stop_name.Enter, txt_stop_innen1.Enter, txt_stop_innen1.LostFocus, txt_stop_innen2.LostFocus, txt_stop_innen2.Enter, _
        txt_stopp_anslänge.LostFocus, txt_stop_wabe.Enter, txt_stop_wabe.LostFocus, txt_stop_innenanzeige_wien.LostFocus, txt_stop_innenanzeige_wien.Enter, txt_stop_ibis_wien.Enter, txt_stop_ibis_wien.LostFocus, txt_stopp_anslänge.Enter, txt_stop_wien_hst.Enter, txt_stop_wien_hst.LostFocus
        ' Every listed control copies all stop fields on both Enter and LostFocus, so the fields
        ' of the whole stop are always written together.
        If onit Then Exit Sub
        last_busstop.ibis1 = txt_stop_ibis1.Text
        last_busstop.ibis2 = txt_stop_ibis2.Text
        last_busstop.internname = txt_stop_name.Text
        last_busstop.innenanzeige1 = txt_stop_innen1.Text
        last_busstop.innenanzeige2 = txt_stop_innen2.Text
        last_busstop.wien_ansagenlänge = txt_stopp_anslänge.Text
        last_busstop.wien_IBIS = txt_stop_ibis_wien.Text
        ' Line breaks (CRLF, or LF under Mono) are stored as "@", for example "A" CRLF "B" becomes "A@B".
        last_busstop.wien_innenanzeige = txt_stop_innenanzeige_wien.Text.Replace(vbCrLf, "@").Replace(vbLf, "@")
        last_busstop.wabencode = txt_stop_wabe.Text
        last_busstop.wien_hstCode = txt_stop_wien_hst.Text
        refresh_stops()
    End Sub

    Private Sub txt_stop_ibis1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_stop_ibis1.TextChanged
        ' The label only counts characters against 16; the text itself is not cut here.
        lbl_stop_ibis1.Text = txt_stop_ibis1.Text.Length & "/16"
    End Sub

    Private Sub txt_stop_ibis2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_stop_ibis2.TextChanged
        lbl_stop_ibis2.Text = txt_stop_ibis2.Text.Length & "/20"
    End Sub

    Private Sub txt_term_ibis1_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_term_ibis1.LostFocus, txt_term_ibis2.LostFocus, txt_term_ibis2.Enter, txt_term_ibis1.Enter, nud_term_id.LostFocus, nud_term_id.Enter, txt_term_name.Enter, txt_term_name.LostFocus, txt_term_steckschild.LostFocus, txt_term_steckschild.Enter, txt_term_annax_front.LostFocus, txt_term_annax_front.Enter, txt_term_annax_heck.LostFocus, txt_term_annax_heck.Enter,
        txt_term_uel_unten.LostFocus, txt_term_uel_unten.Enter, txt_term_uel_oben.LostFocus, txt_term_uel_oben.Enter, txt_term_gegenroute.LostFocus, txt_term_gegenroute.Enter, txt_term_busfanat_unten.LostFocus, txt_term_busfanat_unten.Enter, txt_term_busfanat_oben.LostFocus, txt_term_busfanat_oben.Enter, txt_term_wien_ibis.LostFocus, txt_term_wien_ibis.Enter,
        txt_term_lawo_front_oben.LostFocus, txt_term_lawo_front_oben.Enter, txt_term_lawo_front_unten.LostFocus, txt_term_lawo_front_unten.Enter, txt_term_lawo_seite_unten.Enter, txt_term_lawo_seite_unten.LostFocus, txt_term_lawo_seite_oben.LostFocus, txt_term_nl_innen2.LostFocus, txt_term_nl_innen2.Enter, txt_term_nl_innen1.LostFocus, txt_term_nl_innen1.Enter, txt_term_rollb.Enter, txt_term_rollb.LostFocus, txt_term_krüger.Enter,
        txt_term_krüger.LostFocus, txt_term_einfach.Enter, txt_term_einfach.LostFocus, txt_term_doppU.Enter, txt_term_doppU.LostFocus, txt_term_doppO.Enter, txt_term_doppO.LostFocus
        ' The Try spans all assignments, so an exception stops the copying at that field with the
        ' earlier ones already stored, and refresh_terminii still runs.
        If onit Then Exit Sub
        Try
            last_terminus.ibis1 = txt_term_ibis1.Text
            last_terminus.ibis2 = txt_term_ibis2.Text
            last_terminus.einfach = txt_term_einfach.Text
            last_terminus.doppeltOben = txt_term_doppO.Text
            last_terminus.doppeltUnten = txt_term_doppU.Text
            last_terminus.id = nud_term_id.Value
            last_terminus.intern = txt_term_name.Text
            last_terminus.rollband = txt_term_rollb.Text
            last_terminus.krüger = txt_term_krüger.Text
            last_terminus.steckschild = txt_term_steckschild.Text
            last_terminus.ANNAX_Front = txt_term_annax_front.Text
            last_terminus.ANNAX_Heck = txt_term_annax_heck.Text
            last_terminus.Busfanat_Oben = txt_term_busfanat_oben.Text
            last_terminus.Busfanat_Unten = txt_term_busfanat_unten.Text
            last_terminus.IBIS_Gegencode_Ikarus = txt_term_gegenroute.Text
            last_terminus.LAWO_Front_Oben = txt_term_lawo_front_oben.Text
            last_terminus.LAWO_Front_Unten = txt_term_lawo_front_unten.Text
            last_terminus.LAWO_Seite_Oben = txt_term_lawo_seite_oben.Text
            last_terminus.LAWO_Seite_Unten = txt_term_lawo_seite_unten.Text
            last_terminus.NL_Innen_I = txt_term_nl_innen1.Text
            last_terminus.NL_Innen_II = txt_term_nl_innen2.Text
            last_terminus.UEL_Vollmatr_oben = txt_term_uel_oben.Text
            last_terminus.UEL_Vollmatr_unten = txt_term_uel_unten.Text
            last_terminus.IBIS_Wien = txt_term_wien_ibis.Text

        Catch
        End Try
        refresh_terminii()
    End Sub

    Private Sub txt_term_ibis1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_term_ibis1.TextChanged
        lbl_term_ibis1.Text = txt_term_ibis1.Text.Length & "/16"
    End Sub

    Private Sub txt_term_ibis2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_term_ibis2.TextChanged
        lbl_term_ibis2.Text = txt_term_ibis2.Text.Length & "/20"
    End Sub

    Private Sub txt_term_einfach_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_term_einfach.TextChanged
        lbl_term_einfach.Text = txt_term_einfach.Text.Length & "/16"
    End Sub

    Private Sub txt_term_doppO_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_term_doppO.TextChanged
        lbl_term_doppO.Text = txt_term_doppO.Text.Length & "/16"
    End Sub

    Private Sub txt_term_doppU_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_term_doppU.TextChanged
        lbl_term_doppU.Text = txt_term_doppU.Text.Length & "/16"
    End Sub

    Private Sub txt_term_annax_front_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_term_annax_front.TextChanged
        lbl_term_annax_front.Text = txt_term_annax_front.Text.Length & "/15"
    End Sub

    Private Sub txt_term_annax_heck_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_term_annax_heck.TextChanged
        lbl_term_annax_heck.Text = txt_term_annax_heck.Text.Length & "/4"
    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        If onit Then Exit Sub
        ' Sets the flag without a refresh, unlike the text handlers.
        last_terminus.allex = CheckBox1.Checked
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        ' Stores the selected terminus's intern name, which Hof.save writes under [servicetrip].
        hof.servicetrip = last_terminus.intern
    End Sub

    Private Sub HaltestellenVorhandenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HaltestellenVorhandenToolStripMenuItem.Click
        ' The scan stops at the first trip stop with no bus stop of that internname, so each run
        ' handles at most one missing stop.
        For Each t As Trip In hof.trips
            For Each haltestelle As String In t.stops
                If hof.getBusstopByInterName(haltestelle) Is Nothing Then
                    ' Yes creates a stop with only its internname set and selects it on the stops
                    ' tab; No selects the trip and stop on the trips tab instead.
                    If MsgBox("Busstop " & haltestelle & " wurde nicht gefunden. Soll diese nun erstellt werden? Wenn ja, muss sie dann noch bearbeitet werden.", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                        Dim b As New Busstop(hof)
                        b.internname = haltestelle
                        hof.busstops.Add(b)
                        refresh_stops()
                        For Each item As ListViewItem In lv_busstops.Items
                            If item.Text = haltestelle Then
                                item.Selected = True
                            Else
                                item.Selected = False
                            End If
                        Next
                        TabControl1.SelectedTab = TabPage2
                        Exit Sub
                    Else
                        lb_trips.SelectedItem = t.linie
                        lb_stops.SelectedItem = haltestelle
                        TabControl1.SelectedTab = TabPage3
                        Exit Sub
                    End If
                End If
            Next
        Next
        MsgBox("Keine Fehler gefunden.")
        refresh_stops()
    End Sub

    Private Sub txt_name_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_name.TextChanged
        Try
            hof.name = txt_name.Text
        Catch ex As Exception

        End Try
    End Sub

    Private Sub AnsagenVorhandenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AnsagenVorhandenToolStripMenuItem.Click
        For Each s As Busstop In hof.busstops
            ' Expected path is omsipath\Vehicles\Announcements\<global string 0>\<internname>.wav,
            ' e.g. folder "X" and stop "Central" give ...\X\Central.wav; globalstr must already
            ' hold entry 0.
            If My.Computer.FileSystem.FileExists(My.Settings.omsipath & "\Vehicles\Announcements\" & hof.globalstr.Item(0) & "\" & s.internname & ".wav") = False Then
                MsgBox("Die Haltestelle " & s.internname & " hat noch keine Ansage.")
                For Each item As ListViewItem In lv_busstops.Items
                    If item.Text = s.internname Then
                        item.Selected = True
                    Else
                        item.Selected = False
                    End If
                Next
                TabControl1.SelectedTab = TabPage2
                Exit Sub
            End If
        Next
        For Each t As Trip In hof.trips
            ' Only the last stop of each trip is checked, and its file name gets the suffix
            ' _#terminus.wav; each trip needs at least one stop.
            If My.Computer.FileSystem.FileExists(My.Settings.omsipath & "\Vehicles\Announcements\" & hof.globalstr.Item(0) & "\" & t.stops.Item(t.stops.Count - 1) & "_#terminus.wav") = False Then
                MsgBox("Die Haltestelle " & t.stops.Item(t.stops.Count - 1) & " hat noch keine Terminus-Ansage.")
                lb_trips.SelectedItem = t.linie
                TabControl1.SelectedTab = TabPage3
                Exit Sub
            End If
        Next
        MsgBox("Keine Fehler gefunden.")
    End Sub
    ''' <summary>
    ''' Pads with empty strings until index id exists, then overwrites it, e.g. with 2 entries and
    ''' id 4 three "" are added (indices 2, 3 and 4) before index 4 is set.
    ''' </summary>
    Public Sub updateGlobalString(ByVal id As Integer, ByVal text As String)
        Do Until hof.globalstr.Count >= id + 1
            hof.globalstr.Add("")
        Loop
        hof.globalstr(id) = text
    End Sub
    ''' <summary>
    ''' Global slots are fixed: 0 is the announcement folder, 1 and 2 come from the two folder
    ''' selectors, and 3 to 5 hold the numeric codes below.
    ''' </summary>
    Private Sub txt_announcementfolder_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_announcementfolder.TextChanged
        updateGlobalString(0, txt_announcementfolder.Text)
    End Sub

    Private Sub txt_rollbandordner_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_rollbandordner.SelectedIndexChanged
        updateGlobalString(1, txt_rollbandordner.Text)
    End Sub

    Private Sub txt_seitenschildordner_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_seitenschildordner.SelectedIndexChanged
        updateGlobalString(2, txt_seitenschildordner.Text)
    End Sub

    Private Sub txt_9xx_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_9xx.TextChanged
        ' Only the numeric part before the first hyphen is stored. This handler runs on every
        ' keystroke; an empty or non-numeric box stores an empty code.
        Dim code As String = txt_9xx.Text.Split("-")(0)
        ' CInt also drops leading zeros, e.g. "0042-Depot" stores "42".
        updateGlobalString(3, If(IsNumeric(code), CStr(CInt(code)), ""))
    End Sub

    Private Sub txt_8xx_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_8xx.TextChanged
        Dim code As String = txt_8xx.Text.Split("-")(0)
        updateGlobalString(4, If(IsNumeric(code), CStr(CInt(code)), ""))
    End Sub

    Private Sub txt_5xx_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_5xx.SelectedIndexChanged
        Dim code As String = txt_5xx.Text.Split("-")(0)
        updateGlobalString(5, If(IsNumeric(code), CStr(CInt(code)), ""))
    End Sub

    Private Sub FerienmodderToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FerienmodderToolStripMenuItem.Click
        ' changepage must be set before Close so FormClosing does not end the program while the
        ' other form is shown.
        changepage = True
        Ferienmodder.Show()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Writes under HKEY_CLASSES_ROOT and returns False on any exception, e.g. when the process may
    ''' not write there; keys created before the failure are kept.
    ''' </summary>
    Private Function Registerfile(ByVal endung As String, ByVal namedesdateityps As String, ByVal pfadzuprogramm As String, ByVal pfadzuicon As String) As Boolean
        Try
            Dim regicon As RegistryKey
            Dim regkey As RegistryKey
            Dim regopen As RegistryKey

            '##########################################erstellt secondarys###########################
            regkey = My.Computer.Registry.ClassesRoot.CreateSubKey(endung)
            ' The extension key's default value names the type key created below, which links the
            ' extension to its open command and icon.
            regkey.SetValue("", namedesdateityps)
            regkey.SetValue("Content Type", "text/plain")
            regkey.SetValue("PerceivedType", "text")
            regkey.Close()
            'Um ShellNew Eintrag zu erstellen
            regkey = My.Computer.Registry.ClassesRoot.CreateSubKey(endung & "\ShellNew")
            ' An empty Nullfile value under ShellNew lets Explorer's New menu create an empty file
            ' of this type.
            regkey.SetValue("Nullfile", "")
            regkey.Close()
            regkey = My.Computer.Registry.ClassesRoot.CreateSubKey(namedesdateityps)
            regkey.SetValue("", namedesdateityps)
            regkey.Close()

            '######## Erstellen der Eigentlichen Routen
            regopen = My.Computer.Registry.ClassesRoot.CreateSubKey(namedesdateityps & "\shell\open\command")
            ' The program path and %1, the opened file's path, are both quoted.
            regopen.SetValue("", """" & pfadzuprogramm & """" & " ""%1""")
            regopen.Close()

            '######## Erstellen des TypeOuts
            regicon = My.Computer.Registry.ClassesRoot.CreateSubKey(namedesdateityps & "\DefaultIcon")
            regicon.SetValue("", """" & pfadzuicon & """")
            regicon.Close()
        Catch ex As Exception
            Return False
        End Try
        Return True
    End Function

    Private Sub DatenNeuLadenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DatenNeuLadenToolStripMenuItem.Click
        refresh_stops()
        refresh_terminii()
        refresh_trips()
    End Sub

    Private Sub HOF_Creator_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' End terminates the whole application, so closing this form without switching pages quits
        ' the program.
        If changepage = False Then
            End
        End If
    End Sub
End Class
