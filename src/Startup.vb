Imports System.Net
Imports System.Text

Public Class Startup

    ''' <summary>
    ''' Runs once at launch: checks for an update, makes sure the OMSI folder is known, opens either
    ''' the file given on the command line or the last-used tool, and then closes this form.
    ''' </summary>
    Private Sub Startup_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim mywebclient As New WebClient


        ' Checken ob neue Version
        Try
            Dim version As String = mywebclient.DownloadString("https://updates.example/Programme/OMSITools/version.txt")
            ' Both versions are parsed as integers. A network error or non-numeric reply throws
            ' and is swallowed, so startup goes on without updating. For example, remote "12"
            ' against local "11" downloads and starts the updater, and End stops this process.
            If CInt(version) > CInt(My.Resources.internal_version) Then
                mywebclient.DownloadFile("https://updates.example/Programme/OMSITools/Update.exe", Application.StartupPath & "\Update.exe")
                Process.Start(Application.StartupPath & "\Update.exe")
                End
            End If
        Catch ex As Exception

        End Try

        'Verzeichnis auf OMSI checken
        changeomsipath()

        ' The first argument is taken as a Hof file path, and the other command-line arguments are
        ' ignored.
        If My.Application.CommandLineArgs.Count > 0 Then

            ' Es muss sich um eine Hof-Datei handeln 
            Dim datei As String = My.Application.CommandLineArgs(0)
            Dim newhof As New HOF_Creator
            newhof.Show()
            ' The file is decoded with code page 1250 and split only on carriage returns, so lines
            ' can keep a leading line-feed.
            newhof.hof = New Hof(My.Computer.FileSystem.ReadAllText(datei, Encoding.GetEncoding(1250)).Split(vbCr))
            newhof.refresh_data()

            ' Analytics Tracking 
            Try
                mywebclient.DownloadString(My.Resources.Analytics_URL & "filestartup")
            Catch ex As Exception
            End Try
        Else
            ' If the stored changelog version equals the internal version, this is a normal start.
            ' Otherwise the changelog since the stored version is shown and the setting is
            ' updated, so it appears only once per version.
            If My.Settings.changelogversion = My.Resources.internal_version Then
                ' Analytics Tracking 
                Try
                    mywebclient.DownloadString(My.Resources.Analytics_URL & "startup")
                Catch ex As Exception
                End Try
            Else
                ' Analytics TRacking 
                Try
                    mywebclient.DownloadString(My.Resources.Analytics_URL & "updatestartup_" & My.Resources.internal_version)
                Catch ex As Exception
                End Try

                ' changelog suchen
                MsgBox("Aktualisierung des Programmes auf Version " & My.Resources.Version & vbCrLf & vbCrLf & Changelog.getChangelog(My.Settings.changelogversion), , "Changelog")
                My.Settings.changelogversion = My.Resources.internal_version
                My.Settings.Save()
            End If


            Dim lastopen As String = My.Settings.last_open
            ' Reopens the tool named in last_open, and any other value falls back to the Hof
            ' creator.
            Select Case lastopen
                Case "hof"
                    HOF_Creator.Show()
                Case "ferien"
                    Ferienmodder.Show()
                Case "vehicle"
                    VehicleManager.Show()
                Case "pin"
                    PinChanger.Show()
                Case "map"
                    MapTools.Show()
                Case "trip"
                    TripChecker.Show()
                Case Else
                    HOF_Creator.Show()
            End Select
        End If

        Me.Close()
    End Sub

    Sub changeomsipath()
        ' Keeps the saved path if it has a Vehicles folder, and otherwise tries the program's own
        ' folder before asking the user.
        If My.Computer.FileSystem.DirectoryExists(My.Settings.omsipath & "\Vehicles\") Then
            Exit Sub
        ElseIf My.Computer.FileSystem.DirectoryExists(Application.StartupPath & "\Vehicles\") Then
            My.Settings.omsipath = Application.StartupPath
            My.Settings.Save()
        Else
            Dim FolderBrowser As New FolderBrowserDialog()
            With FolderBrowser
                .Description = "Bitte wählen Sie das OMSI-Verzeichnis aus."
                .ShowNewFolderButton = False
                If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                    My.Settings.omsipath = .SelectedPath
                    My.Settings.Save()
                    ' Rechecks the chosen folder, so the dialog repeats until one with a Vehicles
                    ' folder is picked or the user cancels, which ends the program.
                    changeomsipath()
                Else
                    End
                End If
            End With
        End If
    End Sub

End Class
