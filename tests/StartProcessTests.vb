Imports System.IO

''' <summary>
''' Starts the built program as a process of its own, placed in a copy of the OMSI folder with a
''' home folder of its own, so its settings start empty.
''' </summary>
Public Class StartProcessTests
    ''' <summary>
    ''' xUnit builds a new instance for each test, so every test gets its own freshly copied OMSI
    ''' folder with the settings pointed at it.
    ''' </summary>
    Private ReadOnly omsipath As String = Omsi.Fresh()
    Private ReadOnly home As String = Path.Combine(omsipath, "home")

    Private Function Config() As String
        ' Returns Nothing until the program has created its settings folder; below that folder the
        ' file may sit at any depth.
        Dim folder As String = Path.Combine(home, ".local", "share", "ELROREX")
        If Not Directory.Exists(folder) Then Return Nothing
        Return Directory.GetFiles(folder, "user.config", SearchOption.AllDirectories).FirstOrDefault
    End Function

    ''' <summary>
    ''' Runs the program until its settings file is written after the start, and returns last_open.
    ''' </summary>
    Private Function Run(ByVal args As String) As String
        ' Date.MinValue when no settings file exists yet, so any file written by this run passes
        ' the newer-than check in the wait.
        Dim before As Date = If(Config() Is Nothing, Date.MinValue, File.GetLastWriteTimeUtc(Config()))
        Dim info As New ProcessStartInfo("mono", """" & Path.Combine(omsipath, "ELROREXOMSITools.exe") & """ " & args)
        info.UseShellExecute = False
        info.EnvironmentVariables("HOME") = home
        ' With XDG_DATA_HOME removed, Mono places application data under HOME/.local/share, where
        ' Config looks.
        info.EnvironmentVariables.Remove("XDG_DATA_HOME")
        info.EnvironmentVariables("MONO_IOMAP") = "all"
        Using program As Process = Process.Start(info)
            Try
                ' The wait throws a TimeoutException after about 20 seconds.
                Omsi.WaitFor(Function() Config() IsNot Nothing AndAlso File.GetLastWriteTimeUtc(Config()) > before AndAlso File.ReadAllText(Config()).Contains("last_open"))
                Threading.Thread.Sleep(500)
                Return Xml.Linq.XDocument.Load(Config()).Descendants("setting").First(Function(s) s.Attribute("name").Value = "last_open").Value
            Finally
                ' Kill sits in Finally, so the process also ends after a timeout or a failed
                ' lookup.
                program.Kill()
            End Try
        End Using
    End Function

    <Fact>
    Public Sub StartOpensTheHofFileNamedOnTheCommandLineThenTheToolUsedLast()
        Dim bin As String = Path.GetDirectoryName(GetType(Startup).Assembly.Location)
        ' The built program and its libraries are copied beside the stub data, since Run starts
        ' the exe from omsipath.
        For Each file In Directory.GetFiles(bin, "*.dll").Concat(Directory.GetFiles(bin, "ELROREXOMSITools.exe*"))
            IO.File.Copy(file, Path.Combine(omsipath, Path.GetFileName(file)))
        Next
        Assert.Equal("hof", Run("""" & Path.Combine(omsipath, "Vehicles", "MAN_SD202", "Musterstadt.hof") & """"))
        Dim settings = Xml.Linq.XDocument.Load(Config())
        Dim values = settings.Descendants("setting").ToDictionary(Function(s) s.Attribute("name").Value, Function(s) s.Element("value"))
        Assert.Equal(omsipath, values("omsipath").Value)
        values("changelogversion").Value = "1"
        values("last_open").Value = "trip"
        settings.Save(Config())
        ' Run needs a strictly later write time than this save, so the pause lets the program's
        ' next write carry a newer timestamp.
        Threading.Thread.Sleep(1100)
        Assert.Equal("trip", Run(""))
    End Sub
End Class
