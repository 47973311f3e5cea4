''' <summary>
''' Objekt zur Verwaltung der Terminis in Hof-Dateien
''' </summary>
Public Class Terminus
    Implements IComparable

    ''' <summary>
    ''' Backing list of one terminus record, one string per tab-separated field: index 0 holds the
    ''' allex marker, 1 the numeric id, 2 the internal name and 3 to 24 the display texts read by
    ''' the properties below.
    ''' </summary>
    Private v_data As List(Of String)

    ''' <summary>
    ''' Appends empty strings until the list has at least 25 entries, so every index from 0 to 24
    ''' used by the property setters exists. Longer lists are never shortened, so extra fields read
    ''' from a line are kept and written back by ToString.
    ''' </summary>
    Public Sub fillData()
        Do While v_data.Count < 25
            v_data.Add("")
        Loop
    End Sub

    Private hoffile As Hof

    ''' <summary>
    ''' Starts an empty record with an empty allex field and id "-1", then pads to 25 fields; the
    ''' empty field 0 is turned into a space by ToString.
    ''' </summary>
    Sub New(ByVal hof As Hof)
        Me.hoffile = hof
        v_data = New List(Of String)
        v_data.Add("")
        v_data.Add("-1")
        fillData()
    End Sub

    ''' <summary>
    ''' Same as the empty record, but with the given internal name in field 2, so intern returns it
    ''' right away.
    ''' </summary>
    Sub New(ByVal hof As Hof, ByVal name As String)
        Me.hoffile = hof
        v_data = New List(Of String)
        v_data.Add("")
        v_data.Add("-1")
        v_data.Add(name)
        fillData()
    End Sub

    Sub New(ByVal fromhof As String, ByVal hof As Hof)
        Me.hoffile = hof
        v_data = New List(Of String)
        ' Splitting on tab keeps empty fields, so "{ALLEX}" Tab "5" Tab "Hbf" gives three entries
        ' that go into fields 0 to 2, and fillData then adds 22 empty ones. A line that starts
        ' with a tab gives an empty field 0, which allex reads as False.
        Dim split() As String = fromhof.Split(vbTab)
        v_data.AddRange(split)
        If split(0).Trim = "{ALLEX}" Then
        Else
            split(0) = " "
        End If
        fillData()
    End Sub

    ''' <summary>
    ''' Hands out the internal list itself, not a copy, so changes made through it, including
    ''' removing entries, show up in every property and in ToString.
    ''' </summary>
    Public ReadOnly Property data() As List(Of String)
        Get
            Return v_data
        End Get
    End Property

    ''' <summary>
    ''' Gibt an oder setzt, ob der Haltepunkt auch durchfahren werden kann, wenn keine Haltestelle
    ''' </summary>
    Public Property allex() As Boolean
        Get
            ' Compares without trimming, so only the exact text {ALLEX} counts; a space, an empty
            ' string or any other content reads as False.
            If v_data.Item(0) = "{ALLEX}" Then
                Return True
            Else
                Return False
            End If
        End Get
        Set(ByVal value As Boolean)
            If value Then
                ' False writes a single space rather than an empty string; ToString later strips
                ' that leading space again.
                v_data(0) = "{ALLEX}"
            Else
                v_data(0) = " "
            End If
        End Set
    End Property

    ''' <summary>
    ''' Gibt die Code-Id des Terminis oder setzt diese neu
    ''' </summary>
    Public Property id() As Integer
        Get
            ' The stored text is converted to Integer implicitly, so the default "-1" reads as -1,
            ' while text that is not a number makes the getter throw instead of returning a value.
            Return v_data.Item(1)
        End Get
        Set(ByVal value As Integer)
            ' The number is stored back as its string form, so 12 becomes "12" in field 1 and in
            ' the written line.
            v_data(1) = value
        End Set
    End Property

    ''' <summary>
    ''' Gibt den internen Terminusnamen oder setzt diesen neu
    ''' </summary>
    Public Property intern() As String
        Get
            Return v_data.Item(2)
        End Get
        Set(ByVal value As String)
            v_data(2) = value
        End Set
    End Property

    ''' <summary>
    ''' IBIS-Zielanzeige oben
    ''' </summary>
    Public Property ibis1() As String
        Get
            ' The Catch returns an empty string when field 3 does not exist, which can only happen
            ' if entries were removed through data, since the constructors pad to 25 fields. The
            ' setter has no such guard and throws in that case. The display-text properties below
            ' all follow this pattern, each on its own index.
            Try
                Return v_data.Item(3)
            Catch ex As Exception
                Return ""
            End Try
        End Get
        Set(ByVal value As String)
            v_data(3) = value
        End Set
    End Property

    ''' <summary>
    ''' Doppeltur Anzeige oben
    ''' </summary>
    Public Property doppeltOben() As String
        Get
            Try
                Return v_data.Item(4)
            Catch ex As Exception
                Return ""
            End Try
        End Get
        Set(ByVal value As String)
            v_data(4) = value
        End Set
    End Property

    ''' <summary>
    ''' Doppeltür Anzeige unten
    ''' </summary>
    Public Property doppeltUnten() As String
        Get
            Try
                Return v_data.Item(5)
            Catch ex As Exception
                Return ""
            End Try
        End Get
        Set(ByVal value As String)
            v_data(5) = value
        End Set
    End Property

    ''' <summary>
    ''' Einfachtür Anzeige
    ''' </summary>
    Public Property einfach() As String
        Get
            Try
                Return v_data.Item(6)
            Catch ex As Exception
                Return ""
            End Try
        End Get
        Set(ByVal value As String)
            v_data(6) = value
        End Set
    End Property

    ''' <summary>
    ''' Rollband-Anzeige (Vorn bei Doppeldecker)
    ''' </summary>
    Public Property rollband() As String
        Get
            Try
                Return v_data.Item(7)
            Catch ex As Exception
                Return ""
            End Try
        End Get
        Set(ByVal value As String)
            v_data(7) = value
        End Set
    End Property

    ''' <summary>
    ''' IBIS-Zielanzeige unten
    ''' </summary>
    Public Property ibis2() As String
        Get
            Try
                Return v_data.Item(8)
            Catch ex As Exception
                Return ""
            End Try
        End Get
        Set(ByVal value As String)
            v_data(8) = value
        End Set
    End Property

    ''' <summary>
    ''' Steckschild-Zielanzeige
    ''' </summary>
    Public Property steckschild() As String
        Get
            Try
                Return v_data.Item(9)
            Catch ex As Exception
                Return ""
            End Try
        End Get
        Set(ByVal value As String)
            v_data(9) = value
        End Set
    End Property

    ''' <summary>
    ''' Krüger-Rollbandanzeige
    ''' </summary>
    Public Property krüger() As String
        Get
            Try
                Return v_data.Item(10)
            Catch ex As Exception
                Return ""
            End Try
        End Get
        Set(ByVal value As String)
            v_data(10) = value
        End Set
    End Property

    ''' <summary>
    ''' ANNAX-Anzeige vorn
    ''' </summary>
    Public Property ANNAX_Front() As String
        Get
            Try
                Return v_data.Item(11)
            Catch ex As Exception
                Return ""
            End Try
        End Get
        Set(ByVal value As String)
            v_data(11) = value
        End Set
    End Property

    ''' <summary>
    ''' ANNAX-Anzeige hinten
    ''' </summary>
    Public Property ANNAX_Heck() As String
        Get
            Try
                Return v_data.Item(12)
            Catch ex As Exception
                Return ""
            End Try
        End Get
        Set(ByVal value As String)
            v_data(12) = value
        End Set
    End Property

    ''' <summary>
    ''' IBIS-Anzeige gegencode, vorn unten und Seitenscheibe
    ''' </summary>
    Public Property IBIS_Gegencode_Ikarus() As String
        Get
            Try
                Return v_data.Item(13)
            Catch ex As Exception
                Return ""
            End Try
        End Get
        Set(ByVal value As String)
            v_data(13) = value
        End Set
    End Property

    ''' <summary>
    ''' Busfanat Anzeige oben
    ''' </summary>
    Public Property Busfanat_Oben() As String
        Get
            Try
                Return v_data.Item(14)
            Catch ex As Exception
                Return ""
            End Try
        End Get
        Set(ByVal value As String)
            v_data(14) = value
        End Set
    End Property

    ''' <summary>
    ''' Busfanat-Anzeige unten
    ''' </summary>
    Public Property Busfanat_Unten() As String
        Get
            Try
                Return v_data.Item(15)
            Catch ex As Exception
                Return ""
            End Try
        End Get
        Set(ByVal value As String)
            v_data(15) = value
        End Set
    End Property

    ''' <summary>
    ''' LAWO-Anzeige vorn oben
    ''' </summary>
    Public Property LAWO_Front_Oben() As String
        Get
            Try
                Return v_data.Item(16)
            Catch ex As Exception
                Return ""
            End Try
        End Get
        Set(ByVal value As String)
            v_data(16) = value
        End Set
    End Property

    ''' <summary>
    ''' LAWO-Anzeige vorn unten
    ''' </summary>
    Public Property LAWO_Front_Unten() As String
        Get
            Try
                Return v_data.Item(17)
            Catch ex As Exception
                Return ""
            End Try
        End Get
        Set(ByVal value As String)
            v_data(17) = value
        End Set
    End Property
    ''' <summary>
    ''' LAWO-Anzeige seitlich oben
    ''' </summary>
    Public Property LAWO_Seite_Oben() As String
        Get
            Try
                Return v_data.Item(18)
            Catch ex As Exception
                Return ""
            End Try
        End Get
        Set(ByVal value As String)
            v_data(18) = value
        End Set
    End Property
    ''' <summary>
    ''' LAWO-Anzeige seitlich unten
    ''' </summary>
    Public Property LAWO_Seite_Unten() As String
        Get
            Try
                Return v_data.Item(19)
            Catch ex As Exception
                Return ""
            End Try
        End Get
        Set(ByVal value As String)
            v_data(19) = value
        End Set
    End Property
    ''' <summary>
    ''' IBIS-Wien-Scheibe
    ''' </summary>
    Public Property IBIS_Wien() As String
        Get
            Try
                Return v_data.Item(20)
            Catch ex As Exception
                Return ""
            End Try
        End Get
        Set(ByVal value As String)
            v_data(20) = value
        End Set
    End Property

    ''' <summary>
    ''' UEL-Vollmatrix vorn oben bei Kufsteiner
    ''' </summary>
    Public Property UEL_Vollmatr_oben() As String
        Get
            Try
                Return v_data.Item(21)
            Catch ex As Exception
                Return ""
            End Try
        End Get
        Set(ByVal value As String)
            v_data(21) = value
        End Set
    End Property

    ''' <summary>
    ''' UEL-Vollmatrix vorn unten bei Kufsteiner
    ''' </summary>
    Public Property UEL_Vollmatr_unten() As String
        Get
            Try
                Return v_data.Item(22)
            Catch ex As Exception
                Return ""
            End Try
        End Get
        Set(ByVal value As String)
            v_data(22) = value
        End Set
    End Property

    ''' <summary>
    ''' Next-Level Dissector Innenraum-Anzeige
    ''' </summary>
    Public Property NL_Innen_I() As String
        Get
            Try
                Return v_data.Item(23)
            Catch ex As Exception
                Return ""
            End Try
        End Get
        Set(ByVal value As String)
            v_data(23) = value
        End Set
    End Property
    ''' <summary>
    ''' Next-Level Dissector Innenraum-Anzeige
    ''' </summary>
    Public Property NL_Innen_II() As String
        Get
            Try
                Return v_data.Item(24)
            Catch ex As Exception
                Return ""
            End Try
        End Get
        Set(ByVal value As String)
            v_data(24) = value
        End Set
    End Property

    Public Overrides Function ToString() As String
        ' Replaces an empty field 0 with a space in the stored data, so calling ToString changes
        ' the object; the leading space is cut off again further down.
        If data(0) = "" Then
            data(0) = " "
        End If
        Dim temp As String = ""
        ' Joins all fields with tabs. Because field 0 is never empty at this point, the first item
        ' always starts the text and every later field, even an empty one, adds its tab. With 25
        ' fields the result has 24 tabs, padding included.
        For Each item As String In v_data
            If temp = "" Then
                temp = item
            Else
                temp &= vbTab & item
            End If
        Next
        ' For a record with allex set to False, " " Tab "5" Tab "Hbf" … becomes Tab "5" Tab "Hbf"
        ' …. This is the same shape the tab-splitting constructor reads back as an empty field 0,
        ' so writing and reading keep allex False.
        If temp.StartsWith(" ") Then
            temp = temp.Substring(1)
        End If
        Return temp
    End Function

    ''' <summary>
    ''' Orders termini by ascending numeric id and ignores names and display texts, so two termini
    ''' with the same id compare as equal.
    ''' </summary>
    Public Function CompareTo(ByVal o As Object) As Integer Implements System.IComparable.CompareTo
        ' Any object that is not a Terminus, Nothing included, raises an ArgumentException instead
        ' of being ordered.
        If Not TypeOf o Is Terminus Then
            Throw New ArgumentException("o muss vom Typ 'MeinTyp'sein, ist aber vom Typ '" & TypeName(o) & "'.")
        End If

        ' nehme object und wandel in dein object um

        Dim t As Terminus = DirectCast(o, Terminus)

        ' For example, if this terminus has id 3 and t has id 7, the second test fails and -1 is
        ' returned, so this one sorts first. Both ids go through the id getter, so a non-numeric
        ' id throws here as well.
        If t.id = id Then
            Return 0
        ElseIf t.id < id Then
            Return 1
        Else
            Return -1
        End If
    End Function
End Class
