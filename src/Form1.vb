''' <summary>
''' Synchronizes .hof files across all vehicle folders once the form loads, doing the work on the
''' background worker. It collects each folder under the configured Vehicles directory that holds a
''' .hof file, stages the newest copy of each file name in Data, and lets the user choose in the
''' HOF_Verwaltung dialog which new names to keep. Kept Data files are then copied into every
''' collected folder and removed from Data, while progress reports drive the status bar.
''' </summary>
Public Class Form1

    ''' <summary>
    ''' Distinct folders, each ending in a separator, that hold at least one .hof file; every staged
    ''' file is later copied into each of them.
    ''' </summary>
    Private pathsToBusses As New List(Of String)

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        bgw_status.RunWorkerAsync()

    End Sub

    Private Sub bgw_status_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bgw_status.DoWork

        bgw_status.ReportProgress(0, "Lade Busordner")

        Dim HOF_Verwaltung As New HOF_Verwaltung()

        Dim allFiles = My.Computer.FileSystem.GetFiles(My.Settings.omsipath & "\Vehicles\", FileIO.SearchOption.SearchAllSubDirectories, "*.hof")

        For Each file As String In allFiles
            ' Stripping the file name leaves the folder with its trailing backslash, so later
            ' concatenation with a file name needs no separator.
            Dim pathToBus = file.Replace(IO.Path.GetFileName(file), "")
            Dim skipPath = False

            For Each savedPath As String In pathsToBusses
                If savedPath = pathToBus Then
                    skipPath = True
                    Exit For
                End If
            Next

            If Not skipPath Then
                pathsToBusses.Add(pathToBus)
            End If


        Next

        bgw_status.ReportProgress(0, "Sichere .hof-Dateien ...")

        ' Percentage -1 tells the progress handler that the user state is the bar's new maximum,
        ' here one step per found file.
        bgw_status.ReportProgress(-1, allFiles.Count)

        For Each file In allFiles
            If My.Computer.FileSystem.FileExists(Application.StartupPath & "\Data\" & IO.Path.GetFileName(file)) = True Then
                Dim fileDataOld As New IO.FileInfo(Application.StartupPath & "\Data\" & IO.Path.GetFileName(file))
                Dim fileDataNew As New IO.FileInfo(file)
                ' When several folders hold a file of the same name, they share one Data copy, and
                ' the one with the latest write time wins.
                If fileDataOld.LastWriteTimeUtc < fileDataNew.LastWriteTimeUtc Then
                    My.Computer.FileSystem.CopyFile(file, Application.StartupPath & "\Data\" & IO.Path.GetFileName(file), True)
                End If
            Else
                My.Computer.FileSystem.CopyFile(file, Application.StartupPath & "\Data\" & IO.Path.GetFileName(file), True)
                ' Only names not yet in Data are offered in the dialog, so only these can be
                ' removed below.
                HOF_Verwaltung.CheckedListBox1.Items.Add(IO.Path.GetFileNameWithoutExtension(file))
            End If

            bgw_status.ReportProgress(allFiles.IndexOf(file) + 1, "Kopiere .hof-Dateien: " & IO.Path.GetFileName(file))
        Next

        HOF_Verwaltung.ShowDialog()

        bgw_status.ReportProgress(0, "Verarbeite Eingaben über .hof-Dateien ...")

        For actI As Integer = 0 To HOF_Verwaltung.CheckedListBox1.Items.Count - 1

            ' An unchecked name with CheckBox1 set removes the file of that name from every
            ' vehicle folder, not just the staged copy.
            If HOF_Verwaltung.CheckBox1.Checked And HOF_Verwaltung.CheckedListBox1.GetItemChecked(actI) = False Then
                For Each file In allFiles
                    If IO.Path.GetFileNameWithoutExtension(file) = HOF_Verwaltung.CheckedListBox1.Items(actI) Then
                        My.Computer.FileSystem.DeleteFile(file)
                    End If
                Next
            End If

            If HOF_Verwaltung.CheckedListBox1.GetItemChecked(actI) = False Then
                My.Computer.FileSystem.DeleteFile(Application.StartupPath & "\Data\" & HOF_Verwaltung.CheckedListBox1.Items(actI) & ".hof")
            End If

        Next


        bgw_status.ReportProgress(0, "Lade Dateien ...")

        Dim filesToSync = My.Computer.FileSystem.GetFiles(Application.StartupPath & "\Data\")

        bgw_status.ReportProgress(0, "Synchronisiere Dateien")

        ' One step per file per folder, so 3 files and 2 folders give a maximum of 6.
        bgw_status.ReportProgress(-1, filesToSync.Count * pathsToBusses.Count)

        For Each savedPath In pathsToBusses
            For Each file In filesToSync
                My.Computer.FileSystem.CopyFile(file, savedPath & IO.Path.GetFileName(file), True)
                ' Running count across both loops: with 3 files, the second file in the second
                ' folder reports 1 * 3 + 1 + 1 = 5.
                bgw_status.ReportProgress(pathsToBusses.IndexOf(savedPath) * filesToSync.Count + filesToSync.IndexOf(file) + 1, "Synchronisiere Dateien: " & IO.Path.GetFileName(file))
            Next
        Next


        bgw_status.ReportProgress(0, "Lösche Sicherungsdaten")

        bgw_status.ReportProgress(-1, filesToSync.Count)

        For Each file In filesToSync
            My.Computer.FileSystem.DeleteFile(file)
            bgw_status.ReportProgress(filesToSync.IndexOf(file) + 1, "Lösche Sicherungsdaten: " & IO.Path.GetFileName(file))
        Next


        MsgBox("Abgeschlossen!")

    End Sub

    ''' <summary>
    ''' Closes the form on the UI thread. A failed run shows its error and empties Data, as a
    ''' finished run does, so the next run lists every file again.
    ''' </summary>
    Private Sub bgw_status_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgw_status.RunWorkerCompleted
        If e.Error IsNot Nothing Then
            MsgBox("Der Abgleich wurde abgebrochen: " & e.Error.Message)
            If My.Computer.FileSystem.DirectoryExists(Application.StartupPath & "\Data\") Then
                For Each file In My.Computer.FileSystem.GetFiles(Application.StartupPath & "\Data\")
                    My.Computer.FileSystem.DeleteFile(file)
                Next
            End If
        End If
        Me.Close()
    End Sub

    Private Sub bgw_status_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles bgw_status.ProgressChanged

        ' Percentage 0 shows an indefinite marquee with a new stage label; the counted loops never
        ' send 0 because they add 1 to each index.
        If e.ProgressPercentage = 0 Then
            pb_status.Value = 0
            pb_status.Style = ProgressBarStyle.Marquee
            lbl_status.Text = e.UserState
        ElseIf e.ProgressPercentage = -1 Then
            ' The user state here is a count, not text, and becomes the maximum for the numbered
            ' reports that follow.
            pb_status.Maximum = e.UserState
            pb_status.Style = ProgressBarStyle.Blocks
        Else
            pb_status.Value = e.ProgressPercentage
            lbl_status.Text = e.UserState
        End If

    End Sub

End Class
