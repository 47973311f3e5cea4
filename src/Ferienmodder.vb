' Edits the Holidays.txt file of a map folder found under the maps folder of My.Settings.omsipath.
' A map picked from the menu is parsed into ferien (periods with start and end) and feiertage
' (single dates), shown one year at a time, edited in place and written back by Speichern. The
' year list drives both list views. Picking a row copies that entry into last_ferien or
' last_feiertag, whose edit fields write every change straight back to the shared object and its
' row. The add menu appends holidays for the selected year, on fixed dates or at offsets from
' Easter Sunday, and the state items combine them by clicking other items.
Imports System.IO
Imports System.Net

Public Class Ferienmodder
    ''' <summary>
    ''' One menu item per map folder found; each Tag holds that folder's full path.
    ''' </summary>
    Dim btnArray As List(Of ToolStripMenuItem) = New List(Of ToolStripMenuItem)
    ''' <summary>
    ''' Folder of the loaded map; Holidays.txt is read from it and saved back to it.
    ''' </summary>
    Dim path As String = ""

    ''' <summary>
    ''' Both lists stay Nothing until a map is loaded, and the add and save handlers check this
    ''' before touching them.
    ''' </summary>
    Dim ferien As List(Of Ferien)
    Dim feiertage As List(Of Feiertag)
    ''' <summary>
    ''' Year shown in the list views, kept as text. The handlers convert it implicitly when they
    ''' build dates or compare years, and fillData uses it to select the same year again after a
    ''' rebuild.
    ''' </summary>
    Dim selectedyear As String = ""
    ''' <summary>
    ''' Set just before switching to another tool, so FormClosing does not end the application.
    ''' </summary>
    Dim changepage As Boolean = False
    ''' <summary>
    ''' Entry whose values are in the edit fields. It is the same object as the list element, so
    ''' edits change the list directly and Remove finds it.
    ''' </summary>
    Dim last_ferien As Ferien
    Dim last_feiertag As Feiertag
    'zum laden der ietems
    Private Sub Ferienmodder_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        loadomsimaps()
        ' Records this tool as the last one opened, and Save makes that last beyond this session.
        My.Settings.last_open = "ferien"
        My.Settings.Save()
        ' The pin changer item is shown only when that vehicle's constfile exists under the
        ' configured path.
        If My.Computer.FileSystem.FileExists(My.Settings.omsipath & "\Vehicles\HH109_Stadtgelenkbus2012_HHA\Script\ticketprinter_almex_constfile.txt") Then
            C2PinChangerToolStripMenuItem1.Visible = True
        End If


        'Analytics
        Dim wc As New WebClient
        ' DownloadString blocks until the request ends. The response is discarded, and any
        ' failure, such as no network, is swallowed so loading goes on.
        Try
            wc.DownloadString(My.Resources.Analytics_URL & "ferienmodder")
        Catch ex As Exception

        End Try
    End Sub

    Sub loadomsimaps()
        Dim directory As String
        ' Only the top-level folders of maps are checked, and a folder counts only if it has a
        ' TTData subfolder.
        For Each directory In My.Computer.FileSystem.GetDirectories(My.Settings.omsipath & "\maps", FileIO.SearchOption.SearchTopLevelOnly, "*")
            If My.Computer.FileSystem.DirectoryExists(directory & "\TTData") Then
                ' The menu text is the folder name, while Tag keeps the full path that
                ' btnArray_Click reads back.
                Dim btn As ToolStripMenuItem = KarteLadenToolStripMenuItem.DropDownItems.Add(IO.Path.GetFileName(directory))
                btn.Tag = directory
                btnArray.Add(btn)
                ' All map items share one handler, which tells them apart by sender.
                AddHandler btn.Click, AddressOf btnArray_Click
            End If
        Next
    End Sub

    Private Sub btnArray_Click(sender As Object, e As EventArgs)
        Dim clickedbtn As ToolStripMenuItem = sender
        path = clickedbtn.Tag
        ' Fresh lists drop whatever the previously loaded map held.
        ferien = New List(Of Ferien)
        feiertage = New List(Of Feiertag)
        ' Read with code page 1250, the same encoding the save handler writes, so names with
        ' non-ASCII letters survive a round trip. Trim below lets tags and values match despite
        ' leftover line-break characters or indentation.
        Dim lines = My.Computer.FileSystem.ReadAllText(path & "\Holidays.txt", System.Text.Encoding.GetEncoding(1250)).Split(vbNewLine)
        Dim i As Integer = 0
        ' Block layout, as the save handler writes it: a tag line, then for [holidays] the start
        ' date, end date and name, and for [holiday] the date and name. The constructors take the
        ' name first, then the date lines.
        Do
            If lines(i).Trim.Contains("[holidays]") Then
                ' Example: '[holidays]', '20240325', '20240405', 'Osterferien' at i to i+3 give a
                ' period with that name and dates. i then moves to the name line, which the next
                ' pass skips as an ordinary line.
                ferien.Add(New Ferien(lines(i + 3).Trim, lines(i + 1).Trim, lines(i + 2).Trim))
                i += 3
            ElseIf lines(i).Trim.Contains("[holiday]") Then
                feiertage.Add(New Feiertag(lines(i + 2).Trim, lines(i + 1).Trim))
                i += 2
            Else
                ' Blank lines and anything else advance one line at a time, so blocks may be
                ' separated by any number of lines.
                i += 1
            End If
        Loop While i < lines.Length

        ' Sorting uses the ordering that the Ferien and Feiertag types define, so each year's rows
        ' appear in that order.
        feiertage.Sort()
        ferien.Sort()

        ' fillData rebuilds the years, and the selection it sets fills the list views.
        fillData()
        ' Holidays are added only to a loaded map.
        HinzufügenToolStripMenuItem.Enabled = True

    End Sub

    ''' <summary>
    ''' Rebuilds the year list from both collections, adding each year once. lb_year is Sorted, so
    ''' the order of insertion does not matter. A year is always selected afterwards: the one chosen
    ''' before, else the first, and a map without entries gets the current year.
    ''' </summary>
    Sub fillData()
        lb_year.Items.Clear()

        For Each ferie In ferien
            Dim b As Boolean = False
            ' The items are year numbers read here as String; VB converts the two sides for the =
            ' comparison.
            For Each item As String In lb_year.Items
                If item = ferie.begin.Year Then
                    b = True
                    Exit For
                End If
            Next

            If b = False Then
                lb_year.Items.Add(ferie.begin.Year)
            End If
        Next

        ' Single holidays add their years the same way, so a year that has only single holidays
        ' still appears.
        For Each feiertag In feiertage
            Dim b As Boolean = False
            For Each item As String In lb_year.Items
                If item = feiertag.datum.Year Then
                    b = True
                    Exit For
                End If
            Next

            If b = False Then
                lb_year.Items.Add(feiertag.datum.Year)
            End If
        Next

        If lb_year.Items.Count = 0 Then lb_year.Items.Add(Now.Year)
        ' The items are year numbers, selectedyear is their text.
        If selectedyear <> "" Then lb_year.SelectedItem = CInt(selectedyear)
        If lb_year.SelectedIndex = -1 Then lb_year.SelectedIndex = 0
    End Sub

#Region "MENU"
    Private Sub C2PinChangerToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles C2PinChangerToolStripMenuItem1.Click
        ' changepage is set before Close so FormClosing lets the newly shown tool keep the
        ' application running. The other tool items below use the same order.
        changepage = True
        PinChanger.Show()
        Me.Close()
    End Sub

    Private Sub HofCreatorToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles HofCreatorToolStripMenuItem.Click
        changepage = True
        HOF_Creator.Show()
        Me.Close()
    End Sub

    Private Sub MapToolsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MapToolsToolStripMenuItem.Click
        changepage = True
        MapTools.Show()
        Me.Close()
    End Sub

    Private Sub TripCheckerToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TripCheckerToolStripMenuItem.Click
        changepage = True
        TripChecker.Show()
        Me.Close()
    End Sub

    Private Sub ÜberDasProgrammToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles ÜberDasProgrammToolStripMenuItem1.Click
        ' The about box opens beside this form, which stays open, so changepage is not set.
        AboutBox1.Show()
    End Sub

    Private Sub VehicleManagerToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles VehicleManagerToolStripMenuItem.Click
        changepage = True
        VehicleManager.Show()
        Me.Close()
    End Sub
#End Region

#Region "Ferien"

    ''' <summary>
    ''' Has no parameters so that add, remove and the delayed refresh can call it directly. Dates
    ''' are shown as day.month.year without leading zeros, e.g. 5.3.2024, the form that the
    ''' selection handlers parse back.
    ''' </summary>
    Private Sub lb_year_SelectedIndexChanged() Handles lb_year.SelectedIndexChanged
        ' SelectedItem is a year number, and assigning it here stores its text.
        selectedyear = lb_year.SelectedItem
        lv_feiertage.Items.Clear()
        lv_ferien.Items.Clear()

        For Each ferie In ferien
            If ferie.begin.Year = selectedyear Then
                Dim item = lv_ferien.Items.Add(ferie.name)
                item.SubItems.Add(ferie.begin.Day & "." & ferie.begin.Month & "." & ferie.begin.Year)
                item.SubItems.Add(ferie.ende.Day & "." & ferie.ende.Month & "." & ferie.ende.Year)
            End If
        Next

        For Each feiertag In feiertage
            If feiertag.datum.Year = selectedyear Then
                Dim item = lv_feiertage.Items.Add(feiertag.name)
                item.SubItems.Add(feiertag.datum.Day & "." & feiertag.datum.Month & "." & feiertag.datum.Year)
            End If
        Next
    End Sub

    Private Sub lv_ferien_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lv_ferien.SelectedIndexChanged
        ' Finds the list entry behind the selected row by name plus both dates, since names alone
        ' may repeat. While the selection is empty, as it briefly is when a ListView moves its
        ' selection, SelectedItems(0) throws and the Catch leaves the fields as they were.
        Try
            For Each ferie In ferien
                ' Each date cell is split at the dots and passed as year, month and day:
                ' '5.3.2024' gives New Date(2024, 3, 5). The first match wins, so of two identical
                ' entries the first one is always edited.
                If ferie.name = lv_ferien.SelectedItems(0).Text And ferie.begin = New Date(lv_ferien.SelectedItems(0).SubItems(1).Text.Split(".")(2), lv_ferien.SelectedItems(0).SubItems(1).Text.Split(".")(1), lv_ferien.SelectedItems(0).SubItems(1).Text.Split(".")(0)) And ferie.ende = New Date(lv_ferien.SelectedItems(0).SubItems(2).Text.Split(".")(2), lv_ferien.SelectedItems(0).SubItems(2).Text.Split(".")(1), lv_ferien.SelectedItems(0).SubItems(2).Text.Split(".")(0)) Then
                    last_ferien = ferie
                    Exit For
                End If
            Next

            ' Filling the fields fires their change handlers, which write the same values back to
            ' last_ferien and the row.
            txt_ferien_name.Text = last_ferien.name
            dtp_ferien_ende.Value = last_ferien.ende
            dtp_ferien_start.Value = last_ferien.begin
        Catch

        End Try

    End Sub

    Private Sub cmd_ferien_add_Click(sender As Object, e As EventArgs) Handles cmd_ferien_add.Click
        If ferien Is Nothing Then Exit Sub
        ' Placeholder named NEU, dated 1 January of the selected year.
        ferien.Add(New Ferien("NEU", New Date(selectedyear, 1, 1), New Date(selectedyear, 1, 1)))
        lb_year_SelectedIndexChanged()

        ' Every row named NEU is selected, so earlier placeholders in this year that were never
        ' renamed get selected too. The selection handler then loads the first selected row.
        For Each item As ListViewItem In lv_ferien.Items
            If item.Text = "NEU" Then
                item.Selected = True
            Else
                item.Selected = False
            End If
        Next
        ' Sorting after the refresh leaves the new row at the end of the view until the next
        ' refresh shows the sorted order.
        feiertage.Sort()
        ferien.Sort()
    End Sub

    ''' <summary>
    ''' After a Yes, removes the entry last loaded into the edit fields and rebuilds the list.
    ''' </summary>
    Private Sub cmd_ferien_remove_Click(sender As Object, e As EventArgs) Handles cmd_ferien_remove.Click
        ' Nothing can be removed before a row has been selected at least once.
        If last_ferien Is Nothing Then Exit Sub
        If MsgBox("Möchten sie " & last_ferien.name & " von " & last_ferien.begin.Year & " löschen?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            ferien.Remove(last_ferien)
            lb_year_SelectedIndexChanged()
            Try
                ' Selecting the first remaining row loads it into the fields. On an empty year the
                ' index fails and the Catch skips it.
                lv_ferien.Items(0).Selected = True
            Catch ex As Exception

            End Try
        End If

        ' The lists are sorted again even when the answer is No.
        feiertage.Sort()
        ferien.Sort()
    End Sub

    ''' <summary>
    ''' Edits go straight into last_ferien and the selected row, and only while a row is selected.
    ''' </summary>
    Private Sub txt_ferien_name_TextChanged(sender As Object, e As EventArgs) Handles txt_ferien_name.TextChanged
        If lv_ferien.SelectedItems.Count = 0 Then Exit Sub
        last_ferien.name = txt_ferien_name.Text
        ' Updating the row text keeps it matching the object, so a later lookup by name and dates
        ' still finds this entry.
        lv_ferien.SelectedItems(0).Text = txt_ferien_name.Text
    End Sub

    Private Sub dtp_ferien_start_ValueChanged(sender As Object, e As EventArgs) Handles dtp_ferien_start.ValueChanged
        If lv_ferien.SelectedItems.Count = 0 Then Exit Sub
        last_ferien.begin = dtp_ferien_start.Value
        ' Written in the same day.month.year form that lv_ferien_SelectedIndexChanged parses, so
        ' the row stays findable.
        lv_ferien.SelectedItems(0).SubItems(1).Text = dtp_ferien_start.Value.Day & "." & dtp_ferien_start.Value.Month & "." & dtp_ferien_start.Value.Year
    End Sub

    Private Sub dtp_ferien_ende_ValueChanged(sender As Object, e As EventArgs) Handles dtp_ferien_ende.ValueChanged
        If lv_ferien.SelectedItems.Count = 0 Then Exit Sub
        last_ferien.ende = dtp_ferien_ende.Value
        lv_ferien.SelectedItems(0).SubItems(2).Text = dtp_ferien_ende.Value.Day & "." & dtp_ferien_ende.Value.Month & "." & dtp_ferien_ende.Value.Year
    End Sub

    Private Sub lv_feiertage_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lv_feiertage.SelectedIndexChanged
        Try
            For Each feiertag In feiertage
                ' Same lookup as for holiday periods, matching the name and the single date cell.
                If feiertag.name = lv_feiertage.SelectedItems(0).Text And feiertag.datum = New Date(lv_feiertage.SelectedItems(0).SubItems(1).Text.Split(".")(2), lv_feiertage.SelectedItems(0).SubItems(1).Text.Split(".")(1), lv_feiertage.SelectedItems(0).SubItems(1).Text.Split(".")(0)) Then
                    last_feiertag = feiertag
                    Exit For
                End If
            Next

            txt_ferientag_name.Text = last_feiertag.name
            dtp_feiertage_date.Value = last_feiertag.datum
        Catch

        End Try
    End Sub

    Private Sub cmd_feiertag_add_Click(sender As Object, e As EventArgs) Handles cmd_feiertag_add.Click
        If feiertage Is Nothing Then Exit Sub
        ' Placeholder NEU on 1 January of the selected year, then selected the same way as a new
        ' holiday period.
        feiertage.Add(New Feiertag("NEU", New Date(selectedyear, 1, 1)))
        lb_year_SelectedIndexChanged()

        For Each item As ListViewItem In lv_feiertage.Items
            If item.Text = "NEU" Then
                item.Selected = True
            Else
                item.Selected = False
            End If
        Next
        feiertage.Sort()
        ferien.Sort()
    End Sub

    Private Sub cmd_feiertag_rem_Click(sender As Object, e As EventArgs) Handles cmd_feiertag_rem.Click
        If last_feiertag Is Nothing Then Exit Sub
        ' Only the entry last loaded into the fields can be removed, and only after a Yes.
        If MsgBox("Möchten sie " & last_feiertag.name & " von " & last_feiertag.datum.Year & " löschen?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            feiertage.Remove(last_feiertag)
            lb_year_SelectedIndexChanged()
            Try
                lv_feiertage.Items(0).Selected = True
            Catch ex As Exception

            End Try
        End If
        feiertage.Sort()
        ferien.Sort()
    End Sub

    Private Sub txt_ferientag_name_TextChanged(sender As Object, e As EventArgs) Handles txt_ferientag_name.TextChanged
        If lv_feiertage.SelectedItems.Count = 0 Then Exit Sub
        last_feiertag.name = txt_ferientag_name.Text
        ' Object and row change together, as in the holiday-period handlers.
        lv_feiertage.SelectedItems(0).Text = txt_ferientag_name.Text
    End Sub

    Private Sub dtp_feiertage_date_ValueChanged(sender As Object, e As EventArgs) Handles dtp_feiertage_date.ValueChanged
        If lv_feiertage.SelectedItems.Count = 0 Then Exit Sub
        last_feiertag.datum = dtp_feiertage_date.Value
        lv_feiertage.SelectedItems(0).SubItems(1).Text = dtp_feiertage_date.Value.Day & "." & dtp_feiertage_date.Value.Month & "." & dtp_feiertage_date.Value.Year
    End Sub

    Private Sub SpeichernToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SpeichernToolStripMenuItem.Click
        ' Without a loaded map there is nothing to save and no file to write.
        If ferien Is Nothing Then Exit Sub
        ' Builds the whole file in memory, in the layout btnArray_Click parses: all holiday
        ' periods first, then all single holidays, with blocks separated by one empty line.
        Dim all As String = ""
        For Each ferie In ferien
            ' Dates are written as yyyyMMdd: 5 March 2024 becomes 2024 & "03" & "05" = "20240305".
            Dim werte As String = "[holidays]" & vbNewLine _
             & ferie.begin.Year & führendenull(ferie.begin.Month) & führendenull(ferie.begin.Day) & vbNewLine _
             & ferie.ende.Year & führendenull(ferie.ende.Month) & führendenull(ferie.ende.Day) & vbNewLine _
             & ferie.name

            ' The first block starts the text, so the file has no leading blank lines.
            If all = "" Then
                all = werte
            Else
                all &= vbNewLine & vbNewLine & werte
            End If
        Next

        For Each feiertag In feiertage
            Dim werte As String = "[holiday]" & vbNewLine _
             & feiertag.datum.Year & führendenull(feiertag.datum.Month) & führendenull(feiertag.datum.Day) & vbNewLine _
             & feiertag.name

            If all = "" Then
                all = werte
            Else
                all &= vbNewLine & vbNewLine & werte
            End If
        Next
        ' Overwrites the file (append is False) in code page 1250, the encoding the reader uses.
        My.Computer.FileSystem.WriteAllText(path & "\Holidays.txt", all, False, System.Text.Encoding.GetEncoding(1250))
    End Sub

    ''' <summary>
    ''' Pads a month or day to two digits: 7 gives "07", 12 stays "12".
    ''' </summary>
    Function führendenull(ByVal i As Integer) As String
        If i < 10 Then
            Return "0" & i.ToString
        Else
            Return i.ToString
        End If
    End Function

#Region "Hinzufuegen"

    ''' <summary>
    ''' Shows the added holidays: the lists are rebuilt once the clicked item has added them.
    ''' </summary>
    Private Sub HinzufügenToolStripMenuItem_DropDownItemClicked(sender As Object, e As ToolStripItemClickedEventArgs) Handles HinzufügenToolStripMenuItem.DropDownItemClicked, AlleToolStripMenuItem.DropDownItemClicked
        ' BeginInvoke posts the refresh to the message queue, so it runs after the clicked item's
        ' Click handler has added its entries. Called directly, it would list the year before they
        ' exist. The state items' dropdown uses the same handler.
        BeginInvoke(New MethodInvoker(AddressOf lb_year_SelectedIndexChanged))
    End Sub

    ''' <summary>
    ''' Entries are appended as they stand. Nothing checks for one already in the list, so repeating
    ''' a menu item gives duplicates. The menu is enabled once a map is loaded, and a year is then
    ''' always selected, since selectedyear is converted to the year number.
    ''' </summary>
    Private Sub NeujahrToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles NeujahrToolStripMenuItem.Click
        ' Names carry the year, e.g. "Neujahr 2024", so entries from different years can be told
        ' apart in the list.
        feiertage.Add(New Feiertag("Neujahr " & selectedyear, New Date(selectedyear, 1, 1)))
    End Sub

    Private Sub HeiligeDreiKönigeToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles HeiligeDreiKönigeToolStripMenuItem.Click
        feiertage.Add(New Feiertag("Heilige drei Könige " & selectedyear, New Date(selectedyear, 1, 6)))
    End Sub

    Private Sub TagDerArbeitToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TagDerArbeitToolStripMenuItem.Click
        feiertage.Add(New Feiertag("Tag der Arbeit " & selectedyear, New Date(selectedyear, 5, 1)))
    End Sub

    Private Sub TagDerDeutschenEinheitToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TagDerDeutschenEinheitToolStripMenuItem.Click
        feiertage.Add(New Feiertag("Tag der deutschen Einheit " & selectedyear, New Date(selectedyear, 10, 3)))
    End Sub

    Private Sub ReformationstagToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ReformationstagToolStripMenuItem.Click
        feiertage.Add(New Feiertag("Reformationstag " & selectedyear, New Date(selectedyear, 10, 31)))
    End Sub

    Private Sub WeihnachtenToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles WeihnachtenToolStripMenuItem.Click
        ' Both Christmas days are added with one click.
        feiertage.Add(New Feiertag("1. Weihnachtsfeiertag " & selectedyear, New Date(selectedyear, 12, 25)))
        feiertage.Add(New Feiertag("2. Weihnachtsfeiertag " & selectedyear, New Date(selectedyear, 12, 26)))
    End Sub

    Private Sub OsternToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles OsternToolStripMenuItem.Click
        ' Good Friday is two days before Easter Sunday and Easter Monday one day after. Each call
        ' works out Easter again for selectedyear.
        feiertage.Add(New Feiertag("Karfreitag " & selectedyear, Ostersonntag().AddDays(-2)))
        feiertage.Add(New Feiertag("Ostersonntag " & selectedyear, Ostersonntag))
        feiertage.Add(New Feiertag("Ostermontag " & selectedyear, Ostersonntag().AddDays(1)))
    End Sub

    Private Sub ChristiHimmelfahrtToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ChristiHimmelfahrtToolStripMenuItem.Click
        ' Ascension is 39 days after Easter Sunday: for 2025, 20 April + 39 = 29 May.
        feiertage.Add(New Feiertag("Christ Himmelfahrt " & selectedyear, Ostersonntag.AddDays(39)))
    End Sub

    Private Sub PfingstenToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PfingstenToolStripMenuItem.Click
        ' Pentecost Sunday and Monday fall 49 and 50 days after Easter Sunday.
        feiertage.Add(New Feiertag("Pfigstsonntag " & selectedyear, Ostersonntag.AddDays(49)))
        feiertage.Add(New Feiertag("Pfingsmontag " & selectedyear, Ostersonntag.AddDays(50)))
    End Sub

    Private Sub FronleichnamToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FronleichnamToolStripMenuItem.Click
        ' Corpus Christi falls 60 days after Easter Sunday.
        feiertage.Add(New Feiertag("Fronleichnam " & selectedyear, Ostersonntag.AddDays(60)))
    End Sub

    Private Sub MariäHimmelfahrtToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MariäHimmelfahrtToolStripMenuItem.Click
        feiertage.Add(New Feiertag("Mariä Himmelfahrt " & selectedyear, New Date(selectedyear, 8, 15)))
    End Sub

    Private Sub AllerheiligenToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AllerheiligenToolStripMenuItem.Click
        feiertage.Add(New Feiertag("Allerheiligen " & selectedyear, New Date(selectedyear, 11, 1)))
    End Sub

    ''' <summary>
    ''' Computes Easter Sunday of selectedyear with Gauss's Easter formula for the Gregorian
    ''' calendar. Day e + 22 of March is the day after the Paschal full moon, and f adds 0 to 6 days
    ''' to reach the Sunday.
    ''' </summary>
    Function Ostersonntag() As Date
        Dim Jahr As Integer
        Jahr = selectedyear

        ' a is the year's place in the 19-year lunar cycle. b is the century, and c and d carry
        ' the Gregorian century corrections for moon and sun.
        Dim a As Long = Jahr Mod 19
        Dim b As Long = Jahr \ 100
        Dim c As Long = (8 * b + 13) \ 25 - 2
        Dim d As Long = b - Jahr \ 400 - 2
        Dim e As Long = (19 * a + (15 - c + d) Mod 30) Mod 30
        Dim f As Long

        ' The formula's exceptions, applied to e: 29 becomes 28, and 28 becomes 27 when a > 10.
        If e = 28 Then
            If a > 10 Then
                e = 27
            End If
        ElseIf e = 29 Then
            e = 28
        End If

        ' The Mod 7 makes f a weekday offset from 0 to 6.
        f = (d + 6 * e + 2 * (Jahr Mod 4) + 4 * (Jahr Mod 7) + 6) Mod 7

        ' DateSerial carries a day past 31 into April. For 2024: a=10, b=20, c=4, d=13, e=4, f=5,
        ' so day 31 gives 31 March. For 2025: a=11, e=23, f=6, so day 51 gives 20 April.
        Return DateSerial(Jahr, 3, e + f + 22)
    End Function

#End Region

#Region "LaenderfeiertageItemsClicks"
    Private Sub BundesweitToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles BundesweitToolStripMenuItem.Click
        ' Base set that every state item below starts with. It clicks seven items and adds 11
        ' entries: Neujahr, three Easter days, Tag der Arbeit, Ascension, two Pentecost days,
        ' Einheit and two Christmas days.
        NeujahrToolStripMenuItem.PerformClick()
        OsternToolStripMenuItem.PerformClick()
        TagDerArbeitToolStripMenuItem.PerformClick()
        ChristiHimmelfahrtToolStripMenuItem.PerformClick()
        PfingstenToolStripMenuItem.PerformClick()
        TagDerDeutschenEinheitToolStripMenuItem.PerformClick()
        WeihnachtenToolStripMenuItem.PerformClick()
    End Sub

    Private Sub BadenWürthembergToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles BadenWürthembergToolStripMenuItem.Click
        ' Each state adds the base set, then its own extra items; this one gives 11 + 3 = 14
        ' entries. Clicking a state after the base set, or after another state, adds the base
        ' entries again.
        BundesweitToolStripMenuItem.PerformClick()
        HeiligeDreiKönigeToolStripMenuItem.PerformClick()
        FronleichnamToolStripMenuItem.PerformClick()
        AllerheiligenToolStripMenuItem.PerformClick()
    End Sub

    Private Sub BrandenburgToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles BrandenburgToolStripMenuItem.Click
        BundesweitToolStripMenuItem.PerformClick()
        ReformationstagToolStripMenuItem.PerformClick()
    End Sub

    Private Sub HessenToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles HessenToolStripMenuItem.Click
        BundesweitToolStripMenuItem.PerformClick()
        FronleichnamToolStripMenuItem.PerformClick()
    End Sub

    Private Sub MecklenburgVorpommernToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MecklenburgVorpommernToolStripMenuItem.Click
        BundesweitToolStripMenuItem.PerformClick()
        ReformationstagToolStripMenuItem.PerformClick()
    End Sub

    Private Sub NordrheinWestfalenToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles NordrheinWestfalenToolStripMenuItem.Click
        BundesweitToolStripMenuItem.PerformClick()
        FronleichnamToolStripMenuItem.PerformClick()
        AllerheiligenToolStripMenuItem.PerformClick()
    End Sub

    Private Sub SaarlandToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SaarlandToolStripMenuItem.Click
        BundesweitToolStripMenuItem.PerformClick()
        FronleichnamToolStripMenuItem.PerformClick()
        MariäHimmelfahrtToolStripMenuItem.PerformClick()
        AllerheiligenToolStripMenuItem.PerformClick()
    End Sub

    Private Sub SachsenAnhaltToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SachsenAnhaltToolStripMenuItem.Click
        BundesweitToolStripMenuItem.PerformClick()
        ReformationstagToolStripMenuItem.PerformClick()
        HeiligeDreiKönigeToolStripMenuItem.PerformClick()
    End Sub

    Private Sub SachsenToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SachsenToolStripMenuItem.Click
        BundesweitToolStripMenuItem.PerformClick()
        ReformationstagToolStripMenuItem.PerformClick()
    End Sub

    Private Sub ThüringenToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ThüringenToolStripMenuItem.Click
        BundesweitToolStripMenuItem.PerformClick()
        ReformationstagToolStripMenuItem.PerformClick()
    End Sub
#End Region


#End Region

    Private Sub Ferienmodder_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Unless a menu item switched to another tool, End stops the whole application at once
        ' when this form closes.
        If changepage = False Then
            End
        End If
    End Sub
End Class
