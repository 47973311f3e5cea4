''' <summary>
''' Feiertag aus der Holidays.txt einer Karte
''' </summary>
Public Class Feiertag
    Implements IComparable

    Public name As String
    Public datum As Date

    ''' <summary>
    ''' Konstruktor für die Zeilen der Holidays.txt, Datum als yyyymmdd
    ''' </summary>
    Sub New(ByVal name As String, ByVal datum As String)
        Me.New(name, datumAusText(datum))
    End Sub

    Sub New(ByVal name As String, ByVal datum As Date)
        Me.name = name
        Me.datum = datum
    End Sub

    ''' <summary>
    ''' Liest ein Datum im Format yyyymmdd, wie es SpeichernToolStripMenuItem schreibt
    ''' </summary>
    Public Shared Function datumAusText(ByVal text As String) As Date
        Return Date.ParseExact(text, "yyyyMMdd", Globalization.CultureInfo.InvariantCulture)
    End Function

    Public Function CompareTo(ByVal o As Object) As Integer Implements System.IComparable.CompareTo
        If Not TypeOf o Is Feiertag Then
            Throw New ArgumentException("o muss vom Typ 'Feiertag' sein, ist aber vom Typ '" & TypeName(o) & "'.")
        End If
        Return datum.CompareTo(DirectCast(o, Feiertag).datum)
    End Function
End Class
