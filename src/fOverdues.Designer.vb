<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fOverDues
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.bReports = New System.Windows.Forms.Button()
        Me.tmrRun = New System.Windows.Forms.Timer(Me.components)
        Me.bMenu = New System.Windows.Forms.Button()
        Me.tmrHide = New System.Windows.Forms.Timer(Me.components)
        Me.NotifyIcon1 = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.bPatrols = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'bReports
        '
        Me.bReports.Font = New System.Drawing.Font("Comic Sans MS", 7.0!, System.Drawing.FontStyle.Bold)
        Me.bReports.Location = New System.Drawing.Point(2, 1)
        Me.bReports.Name = "bReports"
        Me.bReports.Size = New System.Drawing.Size(197, 23)
        Me.bReports.TabIndex = 2
        Me.bReports.Text = "RUN SILO REPORTS"
        Me.bReports.UseVisualStyleBackColor = True
        '
        'tmrRun
        '
        Me.tmrRun.Enabled = True
        Me.tmrRun.Interval = 1800000
        '
        'bMenu
        '
        Me.bMenu.Font = New System.Drawing.Font("Comic Sans MS", 10.0!, System.Drawing.FontStyle.Bold)
        Me.bMenu.Name = "bMenu"
        Me.bMenu.Size = New System.Drawing.Size(15, 26)
        Me.bMenu.TabIndex = 3
        Me.bMenu.UseVisualStyleBackColor = True
        '
        'tmrHide
        '
        Me.tmrHide.Interval = 30000
        '
        'NotifyIcon1
        '
        Me.NotifyIcon1.Text = "NotifyIcon1"
        Me.NotifyIcon1.Visible = True
        '
        'bPatrols
        '
        Me.bPatrols.Font = New System.Drawing.Font("Comic Sans MS", 7.0!, System.Drawing.FontStyle.Bold)
        Me.bPatrols.Location = New System.Drawing.Point(2, 23)
        Me.bPatrols.Name = "bPatrols"
        Me.bPatrols.Size = New System.Drawing.Size(197, 23)
        Me.bPatrols.TabIndex = 4
        Me.bPatrols.Text = "RUN SILO PATROLS"
        Me.bPatrols.UseVisualStyleBackColor = True
        '
        'fOverdues
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(214, 46)
        Me.Controls.Add(Me.bPatrols)
        Me.Controls.Add(Me.bMenu)
        Me.Controls.Add(Me.bReports)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "fOverDues"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Auto Overdues"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents bReports As Button
    Friend WithEvents tmrRun As Timer
    Friend WithEvents bMenu As Button
    Friend WithEvents tmrHide As Timer
    Friend WithEvents NotifyIcon1 As NotifyIcon
    Friend WithEvents bPatrols As Button
End Class
