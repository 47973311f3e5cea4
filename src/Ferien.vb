''' <summary>
''' Ferienzeitraum aus der Holidays.txt einer Karte
''' </summary>
Public Class Ferien
    Implements IComparable

    Public name As String
    Public begin As Date
    Public ende As Date

    ''' <summary>
    ''' Konstruktor für die Zeilen der Holidays.txt, Daten als yyyymmdd
    ''' </summary>
    Sub New(ByVal name As String, ByVal begin As String, ByVal ende As String)
        Me.New(name, Feiertag.datumAusText(begin), Feiertag.datumAusText(ende))
    End Sub

    Sub New(ByVal name As String, ByVal begin As Date, ByVal ende As Date)
        Me.name = name
        Me.begin = begin
        Me.ende = ende
    End Sub

    Public Function CompareTo(ByVal o As Object) As Integer Implements System.IComparable.CompareTo
        If Not TypeOf o Is Ferien Then
            Throw New ArgumentException("o muss vom Typ 'Ferien' sein, ist aber vom Typ '" & TypeName(o) & "'.")
        End If
        Return begin.CompareTo(DirectCast(o, Ferien).begin)
    End Function
End Class
