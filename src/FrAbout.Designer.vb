Partial Class FrAbout
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ButQuit = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(16, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(352, 64)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Sample Tracker system version 1.0, 2005. Developed by Alex Morgan, Jamie Rivera, an" & _
        "d Sam Turner . "
        '
        'ButQuit
        '
        Me.ButQuit.Location = New System.Drawing.Point(248, 88)
        Me.ButQuit.Name = "ButQuit"
        Me.ButQuit.Size = New System.Drawing.Size(120, 32)
        Me.ButQuit.TabIndex = 1
        Me.ButQuit.Text = "Quit"
        '
        'FrAbout
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(384, 134)
        Me.Controls.Add(Me.ButQuit)
        Me.Controls.Add(Me.Label1)
        Me.Name = "FrAbout"
        Me.Text = "About the Strainbook system"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ButQuit As System.Windows.Forms.Button
End Class
