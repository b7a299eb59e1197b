<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fNode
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
        Me.btnRunSiloReports = New System.Windows.Forms.Button()
        Me.btnRunSiloPatrols = New System.Windows.Forms.Button()
        Me.lstLog = New System.Windows.Forms.ListBox()
        Me.tmrSiloReports = New System.Windows.Forms.Timer(Me.components)
        Me.tmrSiloPatrols = New System.Windows.Forms.Timer(Me.components)
        Me.SuspendLayout()
        '
        'btnRunSiloReports
        '
        Me.btnRunSiloReports.Location = New System.Drawing.Point(12, 12)
        Me.btnRunSiloReports.Name = "btnRunSiloReports"
        Me.btnRunSiloReports.Size = New System.Drawing.Size(197, 23)
        Me.btnRunSiloReports.TabIndex = 0
        Me.btnRunSiloReports.Text = "RUN SILO REPORTS"
        Me.btnRunSiloReports.UseVisualStyleBackColor = True
        '
        'btnRunSiloPatrols
        '
        Me.btnRunSiloPatrols.Location = New System.Drawing.Point(215, 12)
        Me.btnRunSiloPatrols.Name = "btnRunSiloPatrols"
        Me.btnRunSiloPatrols.Size = New System.Drawing.Size(197, 23)
        Me.btnRunSiloPatrols.TabIndex = 1
        Me.btnRunSiloPatrols.Text = "RUN SILO PATROLS"
        Me.btnRunSiloPatrols.UseVisualStyleBackColor = True
        '
        'lstLog
        '
        Me.lstLog.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lstLog.HorizontalScrollbar = True
        Me.lstLog.Location = New System.Drawing.Point(12, 41)
        Me.lstLog.Name = "lstLog"
        Me.lstLog.Size = New System.Drawing.Size(600, 212)
        Me.lstLog.TabIndex = 2
        '
        'fNode
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(624, 265)
        Me.Controls.Add(Me.lstLog)
        Me.Controls.Add(Me.btnRunSiloPatrols)
        Me.Controls.Add(Me.btnRunSiloReports)
        Me.Name = "fNode"
        Me.Text = "Silo Node"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents btnRunSiloReports As Button
    Friend WithEvents btnRunSiloPatrols As Button
    Friend WithEvents lstLog As ListBox
    Friend WithEvents tmrSiloReports As Timer
    Friend WithEvents tmrSiloPatrols As Timer
End Class
