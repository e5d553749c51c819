<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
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
        Me.lstCommPorts = New System.Windows.Forms.ListBox()
        Me.lblCommPorts = New System.Windows.Forms.Label()
        Me.btnRefresh = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lstCommPorts
        '
        Me.lstCommPorts.FormattingEnabled = True
        Me.lstCommPorts.Location = New System.Drawing.Point(97, 49)
        Me.lstCommPorts.Name = "lstCommPorts"
        Me.lstCommPorts.SelectionMode = System.Windows.Forms.SelectionMode.None
        Me.lstCommPorts.Size = New System.Drawing.Size(90, 147)
        Me.lstCommPorts.TabIndex = 0
        '
        'lblCommPorts
        '
        Me.lblCommPorts.AutoSize = True
        Me.lblCommPorts.Location = New System.Drawing.Point(80, 33)
        Me.lblCommPorts.Name = "lblCommPorts"
        Me.lblCommPorts.Size = New System.Drawing.Size(108, 13)
        Me.lblCommPorts.TabIndex = 1
        Me.lblCommPorts.Text = "Installed Comm Ports:"
        '
        'btnRefresh
        '
        Me.btnRefresh.Location = New System.Drawing.Point(105, 214)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Size = New System.Drawing.Size(75, 28)
        Me.btnRefresh.TabIndex = 2
        Me.btnRefresh.Text = "&Refresh"
        Me.btnRefresh.UseVisualStyleBackColor = True
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(284, 254)
        Me.Controls.Add(Me.btnRefresh)
        Me.Controls.Add(Me.lblCommPorts)
        Me.Controls.Add(Me.lstCommPorts)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Display Serial Comm Ports"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lstCommPorts As System.Windows.Forms.ListBox
    Friend WithEvents lblCommPorts As System.Windows.Forms.Label
    Friend WithEvents btnRefresh As System.Windows.Forms.Button

End Class
