Partial Class ErrorMsg
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.logfile = New System.Windows.Forms.Label()
        Me.Ok = New System.Windows.Forms.Button()
        Me.panel = New System.Windows.Forms.Panel()
        Me.panel.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Century Gothic", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(24, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(624, 40)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "The run ended with an error. Its log was saved to the file below:"
        '
        'logfile
        '
        Me.logfile.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.logfile.Location = New System.Drawing.Point(24, 72)
        Me.logfile.Name = "logfile"
        Me.logfile.Size = New System.Drawing.Size(624, 48)
        Me.logfile.TabIndex = 1
        '
        'Ok
        '
        Me.Ok.BackColor = System.Drawing.Color.CadetBlue
        Me.Ok.Font = New System.Drawing.Font("Kristen ITC", 14.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ok.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.Ok.Location = New System.Drawing.Point(544, 192)
        Me.Ok.Name = "Ok"
        Me.Ok.Size = New System.Drawing.Size(168, 48)
        Me.Ok.TabIndex = 2
        Me.Ok.Text = "Exit"
        '
        'panel
        '
        Me.panel.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.panel.Controls.Add(Me.Label1)
        Me.panel.Controls.Add(Me.logfile)
        Me.panel.Location = New System.Drawing.Point(40, 32)
        Me.panel.Name = "panel"
        Me.panel.Size = New System.Drawing.Size(672, 136)
        Me.panel.TabIndex = 3
        '
        'ErrorMsg
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(752, 272)
        Me.Controls.Add(Me.Ok)
        Me.Controls.Add(Me.panel)
        Me.Name = "ErrorMsg"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Error"
        Me.TopMost = True
        Me.panel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents logfile As System.Windows.Forms.Label
    Friend WithEvents Ok As System.Windows.Forms.Button
    Friend WithEvents panel As System.Windows.Forms.Panel

End Class
