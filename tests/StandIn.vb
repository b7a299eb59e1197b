''' <summary>
''' Runs the report service's stand-in from stubs/ on the address the program's config names,
''' writing into a folder of its own, for as long as the tests that share it.
''' </summary>
Public Class StandIn
    Implements IDisposable

    Public ReadOnly Folder As String = Path.Combine(Path.GetTempPath(), "ValroVia.Tests." & Guid.NewGuid().ToString("N"))
    Private ReadOnly Service As Process

    Public Sub New()
        Dim Exe As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "ReportService.exe")
        Service = Process.Start(New ProcessStartInfo("mono", $"""{Exe}"" http://localhost:8089/Reporting/ ""{Folder}""") With {
            .UseShellExecute = False, .RedirectStandardOutput = True})
        Service.StandardOutput.ReadLine() 'it says where it listens once it does
    End Sub

    Public Function LogLines() As String()
        Dim Log As String = Path.Combine(Folder, "log.txt")
        Return If(File.Exists(Log), File.ReadAllLines(Log), {})
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Service.Kill()
        Directory.Delete(Folder, True)
    End Sub
End Class
