''' <summary>
''' Hinweise zu den Versionen des Programmes, angezeigt nach einer Aktualisierung
''' </summary>
Public Class Changelog

    ''' <summary>
    ''' Gibt die Hinweise aller internen Versionen über der übergebenen zurück, bei "0" oder einem
    ''' unbekannten Wert alle.
    ''' </summary>
    Public Shared Function getChangelog(ByVal version As String) As String
        Dim notes As String() = {
            "Version 1.0: HOF-Creator, Ferienmodder, MapTools, TripChecker, VehicleManager mit Abgleich der .hof-Dateien und C2 Pin-Changer."
        }
        Dim seit As Integer = 0
        If Not Integer.TryParse(version, seit) OrElse seit < 0 OrElse seit > notes.Length Then seit = 0
        Return String.Join(vbNewLine, notes.Skip(seit))
    End Function
End Class
