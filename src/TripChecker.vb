' Compares a map's timetable files to find trips and tracks that exist as files but are never
' referenced, and references that have no matching file. Load fills a menu with each map folder
' that has a TTData subfolder; picking one stores that folder in path and starts bgw_loadmap.
' DoWork reads the .ttp, .ttr and .ttl files on the worker thread and hands four result lists back
' through ReportProgress with codes -1 to -4, which the progress handler stores in the form's
' fields. RunWorkerCompleted then copies those fields into the four list boxes. Menu items that
' open another form set changepage before closing, so FormClosing does not end the whole
' application.
Imports System.ComponentModel
Imports System.Net


Public Class TripChecker
    ''' <summary>
    ''' Set to True by every handler that switches to another form, just before Me.Close, so that
    ''' FormClosing knows the close is a page change.
    ''' </summary>
    Private changepage As Boolean = False
    Private btnArray As New List(Of ToolStripMenuItem)

    ''' <summary>
    ''' Full folder of the chosen map, taken from the clicked menu item's Tag and read by DoWork on
    ''' the worker thread.
    ''' </summary>
    Private path As String = ""

    ''' <summary>
    ''' These four lists are replaced, not cleared, by the progress handler, and RunWorkerCompleted
    ''' fills the list boxes from them.
    ''' </summary>
    Private tripswithoutuse As New List(Of String)()
    Private trackswithoutuse As New List(Of String)()

    Private tripsmissing As New List(Of String)()
    Private tracksmissing As New List(Of String)()

    Private Sub C2PinChangerToolStripMenuItem1_Click(sender As System.Object, e As System.EventArgs) Handles C2PinChangerToolStripMenuItem1.Click
        changepage = True
        PinChanger.Show()
        Me.Close()
    End Sub

    Private Sub MapToolsToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles MapToolsToolStripMenuItem.Click
        changepage = True
        MapTools.Show()
        Me.Close()
    End Sub

    Private Sub VehicleManagerToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles VehicleManagerToolStripMenuItem.Click
        changepage = True
        VehicleManager.Show()
        Me.Close()
    End Sub

    Public Sub loadomsimaps()
        ' Only direct subfolders of the maps folder are checked, and only those containing a
        ' TTData folder get a menu entry.
        For Each folder As String In My.Computer.FileSystem.GetDirectories(My.Settings.omsipath & "\maps", FileIO.SearchOption.SearchTopLevelOnly, "*")
            If My.Computer.FileSystem.DirectoryExists(folder & "\TTData") Then
                Dim btn As ToolStripMenuItem = Me.KarteLadenToolStripMenuItem.DropDownItems.Add(IO.Path.GetFileName(folder))
                ' The Tag keeps the full folder path, while the visible text is just the folder
                ' name.
                btn.Tag = folder
                btnArray.Add(btn)
                AddHandler btn.Click, AddressOf btnArray_Click
            End If
        Next
    End Sub

    Private Sub btnArray_Click(sender As System.Object, e As System.EventArgs)
        ' A click while a load is still running is ignored, so path cannot change under a running
        ' DoWork.
        If Not bgw_loadmap.IsBusy Then
            Dim btn As ToolStripMenuItem = DirectCast(sender, ToolStripMenuItem)
            path = btn.Tag
            ProgressBar1.Style = ProgressBarStyle.Marquee
            bgw_loadmap.RunWorkerAsync()
        End If
    End Sub


    Private Sub bgw_loadmap_DoWork(sender As System.Object, e As DoWorkEventArgs) Handles bgw_loadmap.DoWork
        'benötigte listen
        Dim tripswithuse As New List(Of String)()
        Dim trackswithuse As New List(Of String)()

        Dim allTrips As New List(Of String)()
        Dim allTracks As New List(Of String)()

        'TTP- & TTL-Dateien aus dem Kartenordner abrufen
        Dim ttps As Collections.ObjectModel.ReadOnlyCollection(Of String) = My.Computer.FileSystem.GetFiles(IO.Path.Combine(path, "TTData"), FileIO.SearchOption.SearchTopLevelOnly, "*.ttp")
        Dim ttrs As Collections.ObjectModel.ReadOnlyCollection(Of String) = My.Computer.FileSystem.GetFiles(IO.Path.Combine(path, "TTData"), FileIO.SearchOption.SearchTopLevelOnly, "*.ttr")
        Dim ttls As Collections.ObjectModel.ReadOnlyCollection(Of String) = My.Computer.FileSystem.GetFiles(IO.Path.Combine(path, "TTData"), FileIO.SearchOption.SearchTopLevelOnly, "*.ttl")

        ' A trip is known by the name of its .ttp file without extension, and a track by the name
        ' of its .ttr file.
        For Each ttp As String In ttps
            allTrips.Add(IO.Path.GetFileNameWithoutExtension(ttp))
        Next

        For Each ttr As String In ttrs
            allTracks.Add(IO.Path.GetFileNameWithoutExtension(ttr))
        Next

        For Each ttl As String In ttls
            ' Files are read as code page 1250 and split on CR alone, so each following line keeps
            ' a leading LF, which the Trim calls below remove.
            Dim zeilenderttl() As String = My.Computer.FileSystem.ReadAllText(ttl, System.Text.Encoding.GetEncoding(1250)).Split(vbCr)

            Dim index As Integer = 0
            Do
                ' Contains rather than equality lets a marker line with extra text still match;
                ' the trip name is taken from the line right after the marker.
                If zeilenderttl(index).Trim().Contains("[addtrip]") Then
                    Dim kandtrip As String = zeilenderttl(index + 1).Trim
                    Dim vorhan As Boolean = False
                    For Each gtrips As String In tripswithuse
                        If gtrips = kandtrip Then
                            vorhan = True
                            Exit For
                        End If
                    Next
                    ' The linear scan keeps each name once, in the order it was first met across
                    ' all .ttl files.
                    If Not vorhan Then tripswithuse.Add(kandtrip)
                End If
                index = index + 1
            Loop Until index >= zeilenderttl.Length
        Next

        For Each ttp As String In ttps
            Dim zeilenderttp() As String = My.Computer.FileSystem.ReadAllText(ttp, System.Text.Encoding.GetEncoding(1250)).Split(vbCr)

            Dim index As Integer = 0
            Do
                ' Only the first [trip] block of each .ttp file counts: the name on the next line
                ' is its track, and Exit Do skips the rest of the file.
                If zeilenderttp(index).Trim().Contains("[trip]") Then
                    Dim kandtrack As String = zeilenderttp(index + 1).Trim
                    Dim vorhan As Boolean = False
                    For Each gtracks As String In trackswithuse
                        If gtracks = kandtrack Then
                            vorhan = True
                            Exit For
                        End If
                    Next
                    If Not vorhan Then trackswithuse.Add(kandtrack)
                    Exit Do
                End If
                index = index + 1
            Loop Until index >= zeilenderttp.Length
        Next

        'Das ist das Prinzip (zweiquadrat):
        Dim rtrips As New List(Of String)()
        Dim rtracks As New List(Of String)()
        Dim mtrips As New List(Of String)()
        Dim mtracks As New List(Of String)()

        'und jetzt die Reports zusammenbauen ;)
        For Each t In allTrips
            ' List.Contains compares strings exactly and case-sensitively. Example: with A.ttp and
            ' B.ttp present and the .ttl files referring to A and C, rtrips becomes [B] and mtrips
            ' becomes [C].
            If Not tripswithuse.Contains(t) Then rtrips.Add(t)
        Next
        For Each t In allTracks
            If Not trackswithuse.Contains(t) Then rtracks.Add(t)
        Next
        For Each t In tripswithuse
            If Not allTrips.Contains(t) Then mtrips.Add(t)
        Next
        For Each t In trackswithuse
            If Not allTracks.Contains(t) Then mtracks.Add(t)
        Next
        ' Negative progress codes act as tags for which result list is passed in UserState; the
        ' handler below tells them apart by these values.
        bgw_loadmap.ReportProgress(-1, rtrips)
        bgw_loadmap.ReportProgress(-2, rtracks)
        bgw_loadmap.ReportProgress(-3, mtrips)
        bgw_loadmap.ReportProgress(-4, mtracks)
    End Sub

    Private Sub bgw_loadmap_ProgressChanged(sender As Object, e As ProgressChangedEventArgs) Handles bgw_loadmap.ProgressChanged
        If e.ProgressPercentage = -1 Then
            tripswithoutuse = DirectCast(e.UserState, List(Of String))
        ElseIf e.ProgressPercentage = -2 Then
            trackswithoutuse = DirectCast(e.UserState, List(Of String))
            ' The marquee started by the menu click switches back to blocks once the second result
            ' list arrives.
            ProgressBar1.Style = ProgressBarStyle.Blocks
        ElseIf e.ProgressPercentage = -3 Then
            tripsmissing = DirectCast(e.UserState, List(Of String))
            ProgressBar1.Style = ProgressBarStyle.Blocks
        ElseIf e.ProgressPercentage = -4 Then
            tracksmissing = DirectCast(e.UserState, List(Of String))
            ProgressBar1.Style = ProgressBarStyle.Blocks
        Else
            ProgressBar1.Value = e.ProgressPercentage
            Try
                ProgressBar1.Maximum = e.UserState
            Catch

            End Try
        End If
    End Sub


    Private Sub bgw_loadmap_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles bgw_loadmap.RunWorkerCompleted
        lb_tracks.Items.Clear()
        lb_trips.Items.Clear()
        lb_missing_tracks.Items.Clear()
        lb_missing_trips.Items.Clear()
        ' A failed load shows its error with empty lists, not the results of the map before.
        If e.Error IsNot Nothing Then
            ProgressBar1.Style = ProgressBarStyle.Blocks
            MsgBox("Die Karte konnte nicht geladen werden: " & e.Error.Message)
            Exit Sub
        End If

        ' Unused tracks and trips go to lb_tracks and lb_trips, and referenced names without a
        ' file go to the missing lists.
        For Each otr As String In trackswithoutuse
            lb_tracks.Items.Add(otr)
        Next

        For Each otr As String In tripswithoutuse
            lb_trips.Items.Add(otr)
        Next

        'fehlende Daten einfügen
        For Each mtr As String In tracksmissing
            lb_missing_tracks.Items.Add(mtr)
        Next

        For Each mtr As String In tripsmissing
            lb_missing_trips.Items.Add(mtr)
        Next
    End Sub

    Private Sub TripChecker_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Remembers this page as the last one opened and saves the setting right away.
        My.Settings.last_open = "trip"
        My.Settings.Save()

        Call loadomsimaps()

        ' The pin changer menu entry is shown only when this vehicle script file exists under the
        ' configured install path.
        If My.Computer.FileSystem.FileExists(My.Settings.omsipath & "\Vehicles\HH109_Stadtgelenkbus2012_HHA\Script\ticketprinter_almex_constfile.txt") Then C2PinChangerToolStripMenuItem1.Visible = True

        Using webClient As New WebClient

            Try
                ' The response is discarded and any failure is swallowed, so the form loads
                ' whether or not the request succeeds.
                webClient.DownloadString(My.Resources.Analytics_URL & "tripchecker")
            Catch
            End Try
        End Using
    End Sub


    Private Sub HofCreatorToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles HofCreatorToolStripMenuItem.Click
        changepage = True
        HOF_Creator.Show()
        Me.Close()
    End Sub

    Private Sub ÜberDasProgrammToolStripMenuItem1_Click(sender As System.Object, e As System.EventArgs) Handles ÜberDasProgrammToolStripMenuItem1.Click
        AboutBox1.Show()
    End Sub

    Private Sub FerienmodderToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FerienmodderToolStripMenuItem.Click
        changepage = True
        Ferienmodder.Show()
        Me.Close()
    End Sub

    Private Sub TripChecker_FormClosing(sender As System.Object, e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' End stops the whole application when the user closes this form directly, not when it
        ' closes because another page was opened.
        If Not changepage Then End
    End Sub
End Class
