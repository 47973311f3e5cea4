Imports System.IO

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' A fresh copy of stubs/omsi for each test, set as the program's OMSI folder.
''' </summary>
Friend Module Omsi
    Public ReadOnly Property Settings As ELROREX.OMSI.Tools.My.MySettings
        Get
            Return ELROREX.OMSI.Tools.My.MySettings.Default
        End Get
    End Property

    Public Function Fresh() As String
        Dim stubs As String = AppDomain.CurrentDomain.BaseDirectory
        Do Until Directory.Exists(Path.Combine(stubs, "stubs", "omsi"))
            stubs = Path.GetDirectoryName(stubs.TrimEnd("/"c))
        Loop
        Dim target As String = Path.Combine(Path.GetTempPath(), "omsi_tests")
        If Directory.Exists(target) Then Directory.Delete(target, True)
        My.Computer.FileSystem.CopyDirectory(Path.Combine(stubs, "stubs", "omsi"), target)
        Settings.omsipath = target
        Return target
    End Function

    ''' <summary>
    ''' Runs the message loop until the condition holds, for background workers and their reports.
    ''' </summary>
    Public Sub WaitFor(ByVal condition As Func(Of Boolean))
        Dim until As Date = Now.AddSeconds(20)
        Do Until condition()
            If Now > until Then Throw New TimeoutException()
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Answers the next modal message box with the given result, from a timer on the UI thread.
    ''' </summary>
    Public Sub Answer(ByVal result As DialogResult)
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick, Sub()
                                   For Each f As Form In Application.OpenForms
                                       If f.Modal Then
                                           timer.Stop()
                                           f.DialogResult = result
                                           Exit For
                                       End If
                                   Next
                               End Sub
        timer.Start()
    End Sub

    Public Function ReadText(ByVal file As String) As String
        Return My.Computer.FileSystem.ReadAllText(file, Text.Encoding.GetEncoding(1250))
    End Function
End Module
