Public Class fNode

    ''' <summary>
    ''' The main form: it brings up fOverDues and starts the report and patrol timers.
    ''' </summary>
    Private Sub fNode_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        fOverDues.Show()
        StartupTimers()
    End Sub

    ''' <summary>
    ''' Reports run every NoticeWindow minutes, patrols every FailedPatrolWindow minutes.
    ''' </summary>
    Public Sub StartupTimers()
        tmrSiloReports.Interval = My.Settings.NoticeWindow * 60000
        tmrSiloPatrols.Interval = My.Settings.FailedPatrolWindow * 60000
        tmrSiloReports.Start()
        tmrSiloPatrols.Start()
    End Sub

    Public Sub StopTimers()
        tmrSiloReports.Stop()
        tmrSiloPatrols.Stop()
    End Sub

    Public Sub btnRunSiloReports_Click(sender As Object, e As EventArgs) Handles btnRunSiloReports.Click, tmrSiloReports.Tick
        RunSiloReport("/Silo/Overdues", "Overdues", "Site,NoticeWindow,Tolerance",
                      String.Join(",", My.Settings.Site, My.Settings.NoticeWindow, My.Settings.Tolerance))
    End Sub

    Public Sub btnRunSiloPatrols_Click(sender As Object, e As EventArgs) Handles btnRunSiloPatrols.Click, tmrSiloPatrols.Tick
        RunSiloReport("/Silo/Patrols", "Patrols", "Site,FailedStartWindow,FailedPatrolWindow",
                      String.Join(",", My.Settings.Site, My.Settings.FailedStartWindow, My.Settings.FailedPatrolWindow))
    End Sub

    ''' <summary>
    ''' Has the report service render the report, logs the result there, and lists it here. A fault
    ''' or an unreachable service is listed instead, and nothing is logged.
    ''' </summary>
    Private Sub RunSiloReport(ReportPath As String, Title As String, ParamNames As String, ParamValues As String)
        Dim FileName As String = My.Settings.Site & " " & Title & " " & Now.ToString("yyyy-MM-dd HHmmss")
        Dim Result As String
        Try
            Dim Service As New ReportService.SiloFunctions
            Result = Service.SiloReport(ReportPath, FileName, ParamNames, ParamValues)
            Service.LogReport(My.Application.Info.AssemblyName, Title, FileName, My.Settings.Site, Result)
        Catch ex As Web.Services.Protocols.SoapException
            Result = ex.Message
        Catch ex As Net.WebException
            Result = ex.Message
        End Try
        lstLog.Items.Add(Result)
    End Sub
End Class
