''' <summary>
''' Each test shows fNode as the program starts it (its Load brings up fOverDues) and presses
''' fOverDues' buttons; the runs go to the stand-in report service.
''' </summary>
Public Class fNodeTests
    Implements IClassFixture(Of StandIn), IDisposable

    Private ReadOnly Service As StandIn
    ''' <summary>
    ''' The form instance comes from Forms.fNode, so every test works on the same fNode that the
    ''' constructor shows.
    ''' </summary>
    Private ReadOnly Node As fNode = Forms.fNode

    Public Sub New(Service As StandIn)
        Me.Service = Service
        ' Showing fNode runs its Load, which brings up fOverDues and starts both report timers;
        ' the tests' button presses depend on it.
        Node.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Forms.fOverDues.Close()
    End Sub

    Private Function LastLine() As String
        ' RunSiloReport adds one item per run, the file path or the fault message, so the last
        ' item is the latest run's outcome.
        Return Node.lstLog.Items(Node.lstLog.Items.Count - 1)
    End Function

    Private Sub AssertRun(Title As String, ParamArray Report As String())
        Dim Answer As String = LastLine()
        Assert.StartsWith(Path.Combine(Service.Folder, Settings.Site & " " & Title & " "), Answer)
        Assert.Equal(Report, File.ReadAllLines(Answer))
        Dim Logged As String() = Service.LogLines().Last().Split(vbTab)
        Assert.Equal({"ValroVia", Title, Path.GetFileNameWithoutExtension(Answer), Settings.Site, Answer}, Logged.Skip(1))
    End Sub

    <Fact>
    Public Sub RunSiloReportsOnOverDues()
        Forms.fOverDues.bReports.PerformClick()
        AssertRun("Overdues", "/Silo/Overdues", "Site = " & Settings.Site, "NoticeWindow = " & Settings.NoticeWindow, "Tolerance = " & Settings.Tolerance)
    End Sub

    <Fact>
    Public Sub RunSiloPatrolsOnOverDues()
        Forms.fOverDues.bPatrols.PerformClick()
        AssertRun("Patrols", "/Silo/Patrols", "Site = " & Settings.Site, "FailedStartWindow = " & Settings.FailedStartWindow, "FailedPatrolWindow = " & Settings.FailedPatrolWindow)
    End Sub

    <Fact>
    Public Sub FaultIsListedNotLoggedAndTheNextRunWorks()
        Dim Site As String = Settings.Site, Logged As Integer = Service.LogLines().Length
        Settings.Site = ""
        Try
            Forms.fOverDues.bReports.PerformClick()
        Finally
            Settings.Site = Site
        End Try
        Assert.Equal("Parameter 'Site' has no value", LastLine())
        Assert.Equal(Logged, Service.LogLines().Length)
        Forms.fOverDues.bReports.PerformClick()
        Assert.Equal(Logged + 1, Service.LogLines().Length)
    End Sub

    <Fact>
    Public Sub TimersRestartWithTheSettings()
        Dim NoticeWindow As Integer = Settings.NoticeWindow, FailedPatrolWindow As Integer = Settings.FailedPatrolWindow
        Assert.True(Forms.fOverDues.tmrRun.Enabled)
        Node.StopTimers()
        Assert.False(Node.tmrSiloReports.Enabled Or Node.tmrSiloPatrols.Enabled)
        ' StartupTimers reads these once: 2 × 60000 = 120000 ms and 3 × 60000 = 180000 ms, so
        ' restoring the settings afterwards leaves the intervals as set.
        Settings.NoticeWindow = 2
        Settings.FailedPatrolWindow = 3
        Try
            Node.StartupTimers()
        Finally
            Settings.NoticeWindow = NoticeWindow
            Settings.FailedPatrolWindow = FailedPatrolWindow
        End Try
        Assert.True(Node.tmrSiloReports.Enabled And Node.tmrSiloPatrols.Enabled)
        Assert.Equal({120000, 180000}, {Node.tmrSiloReports.Interval, Node.tmrSiloPatrols.Interval})
    End Sub

    <Fact>
    Public Sub ClosingOverDuesClosesNode()
        Forms.fOverDues.Close()
        Assert.True(Node.IsDisposed)
    End Sub
End Class
