Partial Class flag
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.lbl = New System.Windows.Forms.Label()
        Me.Ok = New System.Windows.Forms.Button()
        Me.panel = New System.Windows.Forms.Panel()
        Me.panel.SuspendLayout()
        Me.SuspendLayout()
        '
        'lbl
        '
        Me.lbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl.Location = New System.Drawing.Point(24, 24)
        Me.lbl.Name = "lbl"
        Me.lbl.Size = New System.Drawing.Size(400, 88)
        Me.lbl.TabIndex = 0
        '
        'Ok
        '
        Me.Ok.BackColor = System.Drawing.Color.CadetBlue
        Me.Ok.Font = New System.Drawing.Font("Kristen ITC", 14.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ok.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.Ok.Location = New System.Drawing.Point(320, 184)
        Me.Ok.Name = "Ok"
        Me.Ok.Size = New System.Drawing.Size(128, 48)
        Me.Ok.TabIndex = 1
        Me.Ok.Text = "Ok"
        '
        'panel
        '
        Me.panel.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.panel.Controls.Add(Me.lbl)
        Me.panel.Location = New System.Drawing.Point(24, 24)
        Me.panel.Name = "panel"
        Me.panel.Size = New System.Drawing.Size(448, 136)
        Me.panel.TabIndex = 2
        '
        'flag
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(496, 256)
        Me.Controls.Add(Me.Ok)
        Me.Controls.Add(Me.panel)
        Me.Name = "flag"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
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

    Friend WithEvents lbl As System.Windows.Forms.Label
    Friend WithEvents Ok As System.Windows.Forms.Button
    Friend WithEvents panel As System.Windows.Forms.Panel

End Class
