''' <summary>
''' Objekt zur Verwaltung der Haltestellen in Hof-Dateien
''' </summary>
Public Class Busstop
    Implements IComparable

    ''' <summary>
    ''' Holds the tab-separated fields of one bus stop line in file order, padded to the 10 slots
    ''' the properties read.
    ''' </summary>
    Private v_data As List(Of String)

    Private hoffile As Hof

    ''' <summary>
    ''' Appends empty strings until there are 10 fields, so a line with 3 fields gets 7 more. It
    ''' never removes fields, so a line with 12 fields keeps all 12.
    ''' </summary>
    Private Sub fillData()
        Do While v_data.Count < 10
            v_data.Add("")
        Loop
    End Sub

    Sub New(ByVal hof As Hof)
        Me.hoffile = hof
        v_data = New List(Of String)
        ' A new stop starts with a placeholder name, so Hof.save keeps one non-empty field.
        v_data.Add("-NEU-")
        fillData()
    End Sub

    ''' <summary>
    ''' The line is split on tabs in file order, so field 0 is the internal name. An empty line
    ''' gives one empty field, which is then padded to 10.
    ''' </summary>
    Sub New(ByVal fromhof As String, ByVal hof As Hof)
        Me.hoffile = hof
        v_data = New List(Of String)
        v_data.AddRange(fromhof.Split(vbTab))
        fillData()
    End Sub

    ''' <summary>
    ''' Returns the live list itself, and the stop list view reads every field from it, including
    ''' any beyond index 9.
    ''' </summary>
    Public ReadOnly Property data() As List(Of String)
        Get
            Return v_data
        End Get
    End Property

    ''' <summary>
    ''' A read past the end gives an empty string instead of throwing, so the properties below still
    ''' work after the list was shortened from outside.
    ''' </summary>
    Private Property slot(ByVal index As Integer) As String
        Get
            If index < v_data.Count Then Return v_data.Item(index)
            Return ""
        End Get
        Set(ByVal value As String)
            ' Hof.save may have cut trailing empty slots, so they are padded again first.
            fillData()
            v_data(index) = value
        End Set
    End Property

    ''' <summary>
    ''' Slot 0 is also the stop list item's text and key, and a selected item finds its stop again
    ''' by this name.
    ''' </summary>
    Public Property internname() As String
        Get
            Return slot(0)
        End Get
        Set(ByVal value As String)
            slot(0) = value
        End Set
    End Property

    Public Property ibis1() As String
        Get
            Return slot(1)
        End Get
        Set(ByVal value As String)
            slot(1) = value
        End Set
    End Property

    Public Property innenanzeige1() As String
        Get
            Return slot(2)
        End Get
        Set(ByVal value As String)
            slot(2) = value
        End Set
    End Property

    Public Property innenanzeige2() As String
        Get
            Return slot(3)
        End Get
        Set(ByVal value As String)
            slot(3) = value
        End Set
    End Property

    Public Property ibis2() As String
        Get
            Return slot(4)
        End Get
        Set(ByVal value As String)
            slot(4) = value
        End Set
    End Property

    Public Property wien_hstCode() As String
        Get
            Return slot(5)
        End Get
        Set(ByVal value As String)
            slot(5) = value
        End Set
    End Property

    Public Property wabencode() As String
        Get
            Return slot(6)
        End Get
        Set(ByVal value As String)
            slot(6) = value
        End Set
    End Property

    Public Property wien_IBIS() As String
        Get
            Return slot(7)
        End Get
        Set(ByVal value As String)
            slot(7) = value
        End Set
    End Property

    Public Property wien_ansagenlänge() As String
        Get
            Return slot(8)
        End Get
        Set(ByVal value As String)
            slot(8) = value
        End Set
    End Property

    Public Property wien_innenanzeige() As String
        Get
            Return slot(9)
        End Get
        Set(ByVal value As String)
            slot(9) = value
        End Set
    End Property

    ''' <summary>
    ''' Joins every field with tabs, the reverse of the second constructor. A new stop gives "-NEU-"
    ''' followed by nine tabs.
    ''' </summary>
    Public Overrides Function ToString() As String
        Return String.Join(vbTab, v_data)
    End Function

    ''' <summary>
    ''' Orders stops by internal name with String.Compare, which refresh_stops relies on when it
    ''' sorts hof.busstops. Any other argument, Nothing included, throws ArgumentException.
    ''' </summary>
    Public Function CompareTo(ByVal o As Object) As Integer Implements System.IComparable.CompareTo
        If Not TypeOf o Is Busstop Then
            Throw New ArgumentException("o muss vom Typ 'Busstop' sein, ist aber vom Typ '" & TypeName(o) & "'.")
        End If
        Return String.Compare(internname, DirectCast(o, Busstop).internname)
    End Function
End Class
