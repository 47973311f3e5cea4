''' <summary>
''' Holds one timetable-style data set (termini, bus stops, trips, a list of global strings, a name
''' and a service-trip value) and converts it between an array of text lines and a file. The
''' line-array constructor first drops each line's leading character and then scans for bracketed
''' section markers. [global_strings] reads a count and then that many lines. [name] and
''' [servicetrip] each take the following line. The two list sections build one entry per line until
''' [end], and every [infosystem_trip] marker passes the whole array and its position to Trip's
''' constructor. save writes the sections back in a fixed order, and the lookup methods are linear
''' scans that other code uses to find entries by key.
''' </summary>
Public Class Hof
    Public terminii As List(Of Terminus)
    Public busstops As List(Of Busstop)
    Public trips As List(Of Trip)
    Public globalstr As List(Of String)
    Public name As String
    Public servicetrip As String

    ''' <summary>
    ''' Returns the first terminus whose id matches, or Nothing when none does, so any later
    ''' duplicates of an id cannot be reached through this method.
    ''' </summary>
    Public Function getTerminusByCode(ByVal id As Integer) As Terminus
        For Each t As Terminus In terminii
            If t.id = id Then
                Return t
            End If
        Next
        Return Nothing
    End Function

    Public Function getTerminusByName(ByVal name As String) As Terminus
        For Each t As Terminus In terminii
            If t.intern = name Then
                Return t
            End If
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' Same first-match scan over busstops by internname; the comparison is exact and
    ''' case-sensitive, so "Stop" and "stop" are different keys.
    ''' </summary>
    Public Function getBusstopByInterName(ByVal internname As String) As Busstop
        For Each b As Busstop In busstops
            If b.internname = internname Then
                Return b
            End If
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' Compares only the whole linie string, so a value such as "12A" is found only if a trip's
    ''' linie is exactly "12A".
    ''' </summary>
    Public Function getTripByLineCirc(ByVal line As String) As Trip
        For Each t As Trip In trips
            If t.linie = line Then
                Return t
            End If
        Next
        Return Nothing
    End Function
    ''' <summary>
    ''' An empty set whose servicetrip is Nothing; save concatenates it with &amp;, so it is written
    ''' as an empty line.
    ''' </summary>
    Public Sub New()
        Me.terminii = New List(Of Terminus)
        Me.busstops = New List(Of Busstop)
        Me.trips = New List(Of Trip)
        Me.globalstr = New List(Of String)
        Me.name = ""
        Me.servicetrip = Nothing
    End Sub

    ''' <summary>
    ''' name and servicetrip are set only if their markers occur, so with no [name] line name stays
    ''' Nothing.
    ''' </summary>
    Public Sub New(ByVal hofdata() As String)
        Me.terminii = New List(Of Terminus)
        Me.busstops = New List(Of Busstop)
        Me.trips = New List(Of Trip)
        Me.globalstr = New List(Of String)

        ' An empty line makes Substring(1) throw, and the empty Catch leaves that line unchanged.
        For i As Integer = 0 To hofdata.Length - 1
            Try
                hofdata(i) = hofdata(i).Substring(1)
            Catch
            End Try
        Next
        ' Section handlers advance i themselves, so the For loop resumes after a consumed block;
        ' [name] and [servicetrip] do not advance, so their value line is also tested as a marker.
        For i As Integer = 0 To hofdata.Length - 1
            If hofdata(i).StartsWith("[global_strings]") Then
                ' The count line is followed by that many strings; a count of 0 reads none.
                Dim count As Integer = CInt(hofdata(i + 1))
                i += 1
                Do While count > 0
                    i += 1
                    globalstr.Add(hofdata(i))
                    count -= 1
                Loop
            ElseIf hofdata(i).StartsWith("[name]") Then
                name = hofdata(i + 1).TrimEnd()
            ElseIf hofdata(i).StartsWith("[servicetrip]") Then
                servicetrip = hofdata(i + 1).TrimEnd()
            ElseIf hofdata(i).StartsWith("[addterminus_list]") Then
                ' A list section must be closed by a line starting with [end], because the loop
                ' has no other exit.
                Do
                    i += 1
                    If hofdata(i).StartsWith("[end]") Then Exit Do
                    terminii.Add(New Terminus(hofdata(i), Me))
                Loop
            ElseIf hofdata(i).StartsWith("[addbusstop_list]") Then
                Do
                    i += 1
                    If hofdata(i).StartsWith("[end]") Then Exit Do
                    busstops.Add(New Busstop(hofdata(i), Me))
                Loop
            ElseIf hofdata(i).StartsWith("[infosystem_trip]") Then
                trips.Add(New Trip(hofdata, i, Me))
            End If
        Next
    End Sub
    ''' <summary>
    ''' Trailing empty entries are trimmed first, so the longest data list counted below reflects
    ''' only filled slots.
    ''' </summary>
    Public Sub save(ByVal path As String)
        For Each t As Terminus In terminii
            While t.data.Item(t.data.Count - 1) = ""
                t.data.RemoveAt(t.data.Count - 1)
            End While
        Next
        For Each b As Busstop In busstops
            While b.data.Item(b.data.Count - 1) = ""
                b.data.RemoveAt(b.data.Count - 1)
            End While
        Next
        Dim str As String = ">>> Created by ELROREX OMSITools, " & Now.ToLongDateString
        str &= vbCrLf & vbCrLf & "[name]" & vbCrLf & name
        str &= vbCrLf & vbCrLf & "[servicetrip]" & vbCrLf & servicetrip
        str &= vbCrLf & vbCrLf & "[global_strings]" & vbCrLf & globalstr.Count

        For Each s As String In globalstr
            str &= vbCrLf & s
        Next
        ' The terminus count written is the longest data list minus 2, e.g. a longest list of 10
        ' entries writes 8; bus stops below use minus 1, so 6 entries write 5.
        Dim smax As Integer = 0
        For Each t As Terminus In terminii
            If t.data.Count > smax Then smax = t.data.Count
        Next
        str &= vbCrLf & vbCrLf & "stringcount_terminus" & vbCrLf & smax - 2
        smax = 0
        For Each t As Busstop In busstops
            If t.data.Count > smax Then smax = t.data.Count
        Next
        str &= vbCrLf & vbCrLf & "stringcount_busstop" & vbCrLf & smax - 1
        str &= vbCrLf & vbCrLf & "####################" & vbCrLf & "TERMINI" & vbCrLf & "####################"
        str &= vbCrLf & "Allex?" & vbTab & "Nr" & vbTab & "InternetName" & vbTab & "IBIS-1" & vbTab & "DoppeltOben" & vbTab & "DoppeltUnten" & vbTab & "Einfach" & vbTab & "IBIS-2" & vbTab & vbTab & "Krüger"
        str &= vbCrLf & "[addterminus_list]"

        For Each t As Terminus In terminii
            str &= vbCrLf & t.ToString
            ' Padded again once written, so later edits still find every slot.
            t.fillData()
        Next
        str &= vbCrLf & "[end]"
        str &= vbCrLf & vbCrLf & "####################" & vbCrLf & "BUS STOPS" & vbCrLf & "####################"
        str &= vbCrLf & "Intern" & vbTab & "IBIS1" & vbTab & "Innen1" & vbTab & "Innen2" & vbTab & "IBIS2"
        str &= vbCrLf & "[addbusstop_list]"

        For Each b As Busstop In busstops
            str &= vbCrLf & b.ToString
        Next
        str &= vbCrLf & "[end]"
        str &= vbCrLf & vbCrLf & "####################" & vbCrLf & "TRIPS / ROUTES" & vbCrLf & "####################"

        For Each t As Trip In trips
            str &= vbCrLf & vbCrLf & t.ToString
        Next
        ' Overwrites any existing file (append is False) and encodes the text with code page 1250.
        My.Computer.FileSystem.WriteAllText(path, str, False, System.Text.Encoding.GetEncoding(1250))
    End Sub
End Class
