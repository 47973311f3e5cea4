''' <summary>
''' Dialog where the user checks which newly staged .hof names to keep; it can also stage more
''' files, open the Data folder and close itself, and the caller reads its checked list and
''' CheckBox1 afterwards.
''' </summary>
Public Class HOF_Verwaltung

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim fileChooser As New OpenFileDialog

        With fileChooser
            .Filter = "hof-Dateien|*.hof"
            .Multiselect = True

            If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                For Each file As String In .FileNames
                    If My.Computer.FileSystem.FileExists(Application.StartupPath & "\Data\" & IO.Path.GetFileName(file)) = True Then
                        Dim fileDataOld As New IO.FileInfo(Application.StartupPath & "\Data\" & IO.Path.GetFileName(file))
                        Dim fileDataNew As New IO.FileInfo(file)
                        ' Same rule as the main staging loop: an existing Data copy is only
                        ' replaced by a file with a later write time.
                        If fileDataOld.LastWriteTimeUtc < fileDataNew.LastWriteTimeUtc Then
                            My.Computer.FileSystem.CopyFile(file, Application.StartupPath & "\Data\" & IO.Path.GetFileName(file), True)
                        End If
                    Else
                        My.Computer.FileSystem.CopyFile(file, Application.StartupPath & "\Data\" & IO.Path.GetFileName(file), True)
                        ' Only newly staged names are listed, so picking one already in Data adds
                        ' no duplicate entry.
                        Me.CheckedListBox1.Items.Add(IO.Path.GetFileNameWithoutExtension(file))
                    End If
                Next
            End If
        End With
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Process.Start(Application.StartupPath & "\Data\")
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Me.Close()
    End Sub
End Class
