''' <summary>
''' Lets the user edit three numeric values held at fixed positions in a script text file under the
''' omsipath folder, then writes them back. Load splits the file into the shared data array and
''' fills the three boxes from entries 2, 6 and 10. The shared TextChanged handler keeps the save
''' button disabled while any box holds a non-digit. The save click puts the box texts back into
''' those same slots and rewrites the whole file. The mouse handlers share a grab offset to drag the
''' window, and the menu items set changepage before closing so that FormClosing does not end the
''' program.
''' </summary>
Public Class PinChanger
    Dim data() As String
    Dim allowedchars As String = "0123456789"
    Dim CurrentPosition As New Point
    Dim MouseButton As New MouseButtons
    Dim changepage As Boolean = False

    Private Sub Label1_Click(sender As System.Object, e As System.EventArgs) Handles Label1.Click
        Me.Close()
    End Sub

    Private Sub PinChanger_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' Records this page as the last one opened and saves the setting at once so it persists.
        My.Settings.last_open = "pin"
        My.Settings.Save()
        data = My.Computer.FileSystem.ReadAllText(My.Settings.omsipath & "\Vehicles\HH109_Stadtgelenkbus2012_HHA\Script\ticketprinter_almex_constfile.txt").Split(vbCrLf)
        ' Trim strips spaces and any line-break characters left over from the split from each
        ' field.
        txt_fahrernummer.Text = data(2).Trim()
        txt_pin.Text = data(6).Trim()
        txt_dienstnummer.Text = data(10).Trim()
        ' Reading the bytes into memory first means the image does not keep the bitmap file open.
        Me.BackgroundImage = System.Drawing.Image.FromStream(New IO.MemoryStream(My.Computer.FileSystem.ReadAllBytes(My.Settings.omsipath & "\Vehicles\HH109_Stadtgelenkbus2012_HHA\Texture\almex_zettel.bmp")))
        Dim analyticsclient As New System.Net.WebClient
        Try
            ' The reply is discarded, and the call blocks Load until it returns or fails.
            analyticsclient.DownloadString(My.Resources.Analytics_URL & "c2pinchanger")
        Catch
            'if the analytics server isn't available, ignore it
        End Try
    End Sub

    ''' <summary>
    ''' One handler serves all three boxes and checks them all, so saving stays off while any box
    ''' holds another character. Empty or blank text passes the loop and leaves saving enabled.
    ''' </summary>
    Private Sub txt_fahrernummer_TextChanged(sender As System.Object, e As System.EventArgs) Handles txt_fahrernummer.TextChanged, txt_pin.TextChanged, txt_dienstnummer.TextChanged
        Dim cur_textbox As TextBox = CType(sender, TextBox)
        Dim thischar As Char
        ' The parts are trimmed, so " 12 " passes the check; the spaces are dropped later when the
        ' file is written.
        Dim newstring As String = txt_fahrernummer.Text.Trim() & txt_pin.Text.Trim() & txt_dienstnummer.Text.Trim()
        For Each thischar In newstring
            If allowedchars.Contains(thischar) Then
                'do nothing. char is ok.
            Else
                ' The tip appears on whichever box just changed, even if the bad character is in
                ' another box.
                ToolTip1.Show("Nur Zahlen sind erlaubt", cur_textbox)
                Me.cmd_do_it.Enabled = False
                Exit Sub
            End If
        Next
        Me.cmd_do_it.Enabled = True
    End Sub

    Private Sub cmd_do_it_Click(sender As System.Object, e As System.EventArgs) Handles cmd_do_it.Click
        ' Raw box text is stored here; the join loop below trims each entry before writing.
        data(2) = Me.txt_fahrernummer.Text
        data(6) = Me.txt_pin.Text
        data(10) = Me.txt_dienstnummer.Text
        Dim writetext As String = Nothing
        For Each thisstring In data
            ' Only the first line starts the text, so blank lines at the top are kept.
            If writetext Is Nothing Then
                writetext = thisstring.Trim()
            Else
                ' Entries are rejoined with vbNewLine, so a file of N entries is rewritten as N
                ' lines with no trailing break.
                writetext &= vbNewLine & thisstring.Trim()
            End If
        Next
        My.Computer.FileSystem.WriteAllText(My.Settings.omsipath & "\Vehicles\HH109_Stadtgelenkbus2012_HHA\Script\ticketprinter_almex_constfile.txt", writetext, False)
        MsgBox("Erfolgreich übernommen.")
    End Sub

    Private Sub PinChanger_MouseDown(Sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown
        MouseButton = e.Button
        Me.Update()
        With CurrentPosition
            ' Stores the click point relative to the form, which MouseMove uses as the grab
            ' offset.
            .X = e.X
            .Y = e.Y
        End With
    End Sub

    Private Sub PinChanger_MouseMove(Sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove
        Select Case MouseButton
            Case Windows.Forms.MouseButtons.Left
                ' Keeps the grabbed point under the cursor: a grab at (10,5) with the cursor at
                ' screen (300,200) puts the form at Left 290, Top 195.
                Me.Top = Cursor.Position.Y - CurrentPosition.Y
                Me.Left = Cursor.Position.X - CurrentPosition.X
                Me.Update()
            Case Windows.Forms.MouseButtons.None
                Me.Update()
        End Select
    End Sub

    Private Sub PinChanger_MouseUp(Sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseUp
        MouseButton = MouseButtons.None
    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        ' Opens the menu directly below the button, overlapping its bottom edge by two pixels.
        Me.ContextMenuStrip1.Show(Me.Button1, New Point(0, Button1.Height - 2))
    End Sub

    Private Sub ÜberDasProgrammToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ÜberDasProgrammToolStripMenuItem.Click
        AboutBox1.Show()
    End Sub

    Private Sub TripCheckerToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles TripCheckerToolStripMenuItem.Click
        ' Set before Close so that FormClosing lets the newly shown form keep the program running.
        changepage = True
        TripChecker.Show()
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

    Private Sub HofCreatorToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles HofCreatorToolStripMenuItem.Click
        changepage = True
        HOF_Creator.Show()
        Me.Close()
    End Sub

    Private Sub FerienmodderToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles FerienmodderToolStripMenuItem.Click
        changepage = True
        Ferienmodder.Show()
        Me.Close()
    End Sub

    Private Sub PinChanger_FormClosing(sender As System.Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Closing any other way, including through Label1, ends the whole application.
        If changepage = False Then
            End
        End If
    End Sub
End Class
