''' <summary>
''' Objekt, um Trips aus einer Hof zu identifizieren und zu handeln
''' </summary>
Public Class Trip
    Implements IComparable

    ''' <summary>
    ''' The line number is kept as text, so leading zeros such as in "00000" survive.
    ''' </summary>
    Private v_linie As String
    Private v_termi As Terminus
    Private v_stops As List(Of String)

    Private hoffile As Hof

    ''' <summary>
    ''' Standardkonstruktor. Erzeugt einen Dummy-Trip mit Linie 00000
    ''' </summary>
    Sub New(ByVal hof As Hof)
        Me.hoffile = hof
        v_stops = New List(Of String)
        v_linie = "00000"
        ' The dummy trip takes the destination whose name matches the depot's service trip
        ' setting.
        v_termi = hof.getTerminusByName(hof.servicetrip)
    End Sub

    ''' <summary>
    ''' Konstruktor, um einen Trip des Full Path Hof Editors zu identifizieren
    ''' </summary>
    ''' <param name="hofdata">Kompletter Inhalt einer Hof-Datei als String Array, bereits nach lines aufgeteilt</param>
    ''' <param name="startindex">Start Position des Eintrags im Array</param>
    Sub New(ByVal hofdata() As String, ByVal startindex As Integer, ByVal hof As Hof)
        Me.hoffile = hof
        ' The layout from startindex matches ToString: the header, then the line number, the
        ' description and the destination code.
        v_linie = hofdata(startindex + 1).Trim
        ' CInt throws if the code line is not numeric.
        v_termi = hoffile.getTerminusByCode(CInt(hofdata(startindex + 3)))

        'Normale Haltestellen ziehen. Stopppanels etc weglassen

        Dim stoppstart As Integer = 0

        ' Scans forward from the trip header to the first stop-list header. If none follows,
        ' the index runs past the array and throws IndexOutOfRangeException.
        Dim i As Integer = startindex
        Do
            If hofdata(i).StartsWith("[infosystem_busstop_list]") Then
                stoppstart = i
            Else
                i += 1
            End If
        Loop Until stoppstart <> 0

        Dim stoppend As Integer = stoppstart + CInt(hofdata(stoppstart + 1)) + 1

        i = stoppstart + 2
        v_stops = New List(Of String)
        ' A count of 0 reads no stop.
        Do Until i > stoppend
            ' Stop names are stored trimmed.
            v_stops.Add(hofdata(i).Trim)
            i += 1
        Loop

    End Sub

    ''' <summary>
    ''' Gibt die Liniennummer des Trips zurück oder setzt diese neu
    ''' </summary>
    Public Property linie() As String
        Get
            Return v_linie
        End Get
        Set(ByVal value As String)
            v_linie = value
        End Set
    End Property

    ''' <summary>
    ''' Gibt den Terminus des Trips zurück oder setzt diesen neu
    ''' </summary>
    Public Property terminus() As Terminus
        Get
            Return v_termi
        End Get
        Set(ByVal value As Terminus)
            v_termi = value
        End Set
    End Property

    ''' <summary>
    ''' Liefert alle Haltestellen der Linie als String-Liste (ohne Terminis!)
    ''' </summary>
    Public Property stops() As List(Of String)
        Get
            Return v_stops
        End Get
        Set(ByVal value As List(Of String))
            v_stops = value
        End Set
    End Property

    ''' <summary>
    ''' Gibt eine übersichtliche Beschreibung und Zusammenfassung des Trips zurück
    ''' </summary>
    Public Overrides Function ToString() As String
        ' Needs at least one stop, because an empty list throws ArgumentOutOfRangeException
        ' here. A readable heading comes before the file-format block.
        Dim temp As String = "Trip " & v_linie & ": " & v_stops.Item(0) & " >> " & v_stops.Item(v_stops.Count - 1)
        temp &= vbNewLine & "----------------------------------------------------------"
        temp &= vbNewLine & vbNewLine & "[infosystem_trip]"
        temp &= vbNewLine & v_linie
        temp &= vbNewLine & v_stops.Item(0) & " >> " & v_stops.Item(v_stops.Count - 1)
        ' Writes code 0 when no destination is set or its code is not numeric.
        Try
            temp &= vbNewLine & v_termi.id
        Catch ex As Exception
            temp &= vbNewLine & 0
        End Try
        ' The line number is written a second time after the code. The constructor only reads
        ' the first occurrence.
        temp &= vbNewLine & v_linie

        temp &= vbNewLine & vbNewLine & "[infosystem_busstop_list]"
        ' The constructor reads back exactly this count to know how many stop lines follow.
        temp &= vbNewLine & v_stops.Count
        For Each stop2 As String In v_stops
            temp &= vbNewLine & stop2
        Next
        Return temp
    End Function

    ''' <summary>
    ''' Nothing or any object that is not a Trip throws ArgumentException.
    ''' </summary>
    Public Function CompareTo(ByVal o As Object) As Integer Implements System.IComparable.CompareTo
        If Not TypeOf o Is Trip Then
            Throw New ArgumentException("o muss vom Typ 'MeinTyp'sein, ist aber vom Typ '" & TypeName(o) & "'.")
        End If

        ' nehme object und wandel in dein object um

        Dim t As Trip = DirectCast(o, Trip)

        ' Line numbers are compared as strings, not numbers, so "10" sorts before "9". Equal
        ' line numbers compare as 0.
        If t.linie = linie Then
            Return 0
        ElseIf t.linie < linie Then
            Return 1
        Else
            Return -1
        End If
    End Function
End Class
