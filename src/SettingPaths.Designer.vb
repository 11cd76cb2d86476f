Partial Class SettingPaths
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(SettingPaths))
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.OpenFileDialog2 = New System.Windows.Forms.OpenFileDialog()
        Me.RBrowse = New System.Windows.Forms.Button()
        Me.R = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Ok = New System.Windows.Forms.Button()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.panel = New System.Windows.Forms.Panel()
        Me.panel.SuspendLayout()
        Me.SuspendLayout()
        '
        'RBrowse
        '
        Me.RBrowse.AllowDrop = True
        Me.RBrowse.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.RBrowse.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RBrowse.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.RBrowse.Location = New System.Drawing.Point(24, 88)
        Me.RBrowse.Name = "RBrowse"
        Me.RBrowse.Size = New System.Drawing.Size(216, 56)
        Me.RBrowse.TabIndex = 0
        Me.RBrowse.Text = "Drag-and-drop desktop icon or Click to browse"
        '
        'R
        '
        Me.R.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.R.Location = New System.Drawing.Point(256, 96)
        Me.R.Name = "R"
        Me.R.Size = New System.Drawing.Size(400, 48)
        Me.R.TabIndex = 3
        '
        'Label1
        '
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(24, 64)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(224, 16)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "R  (location of most recent version of R.exe)"
        '
        'Ok
        '
        Me.Ok.BackColor = System.Drawing.Color.CadetBlue
        Me.Ok.Font = New System.Drawing.Font("Kristen ITC", 14.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ok.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.Ok.Location = New System.Drawing.Point(544, 240)
        Me.Ok.Name = "Ok"
        Me.Ok.Size = New System.Drawing.Size(168, 48)
        Me.Ok.TabIndex = 9
        Me.Ok.Text = "Ok >>"
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Century Gothic", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(24, 24)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(360, 16)
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "Please enter or validate the path to R.exe:"
        '
        'panel
        '
        Me.panel.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.panel.Controls.Add(Me.Label6)
        Me.panel.Controls.Add(Me.Label1)
        Me.panel.Controls.Add(Me.RBrowse)
        Me.panel.Controls.Add(Me.R)
        Me.panel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.panel.Location = New System.Drawing.Point(40, 32)
        Me.panel.Name = "panel"
        Me.panel.Size = New System.Drawing.Size(672, 168)
        Me.panel.TabIndex = 11
        '
        'SettingPaths
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = New System.Drawing.Size(752, 357)
        Me.Controls.Add(Me.Ok)
        Me.Controls.Add(Me.panel)
        Me.Name = "SettingPaths"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Path to R"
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

    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents OpenFileDialog2 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents RBrowse As System.Windows.Forms.Button
    Friend WithEvents R As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Ok As System.Windows.Forms.Button
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents panel As System.Windows.Forms.Panel

End Class
