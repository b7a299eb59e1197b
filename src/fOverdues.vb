' A small form that hands its work to fNode: the reports and patrols buttons pass their events to
' fNode's matching handlers, each timer tick restarts fNode's timers, and closing this form closes
' fNode.
Option Explicit On
Imports System.IO.IsolatedStorage
Imports System.Data.OleDb
Imports ADODB
Imports SAPBusinessOneSiloLoadSite.FSUnitTypes
Imports System.Net.Mail
Imports System.Web
Imports System.Web.Mail
Public Class fOverDues

    Private Sub fOverDues_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' fNode is closed here, so shutting this form also shuts fNode.
        fNode.Close()
    End Sub

    Private Sub bMenu_ContextMenuStripChanged(sender As Object, e As EventArgs)
    End Sub

    Private Sub bReports_Click(sender As Object, e As EventArgs) Handles bReports.Click
        fNode.btnRunSiloReports_Click(sender, e)
    End Sub

    Private Sub tmrRun_Tick(sender As Object, e As EventArgs) Handles tmrRun.Tick
        ' Timers are stopped before being started, so each tick restarts them from a stopped
        ' state.
        fNode.StopTimers()
        fNode.StartupTimers()
    End Sub

    Private Sub fOverDues_Resize(sender As Object, e As EventArgs)
        ' When called, this sets the window back to minimized, whatever size change raised it.
        Me.WindowState = FormWindowState.Minimized
    End Sub

    Private Sub fOverDues_ControlRemoved(sender As Object, e As ControlEventArgs)

    End Sub

    Private Sub bMenu_Click(sender As Object, e As EventArgs)
    End Sub

    Private Sub FormWindowOperations()

    End Sub


    Private Sub bPatrols_Click(sender As Object, e As EventArgs) Handles bPatrols.Click
        fNode.btnRunSiloPatrols_Click(sender, e)
    End Sub
End Class
