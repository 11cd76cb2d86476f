<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class OutputInfo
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
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Ok As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents OutDirLink As System.Windows.Forms.LinkLabel
    Friend WithEvents lnkBindingRCode As System.Windows.Forms.LinkLabel
    Friend WithEvents lblBindingRCode As System.Windows.Forms.Label
    Friend WithEvents CleanSimResults As System.Windows.Forms.CheckBox
    Friend WithEvents srcBindingRCode As System.Windows.Forms.CheckBox
    Friend WithEvents chgRDataLocation As System.Windows.Forms.LinkLabel
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents RDataNewLocation As System.Windows.Forms.Label

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(OutputInfo))
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.chgRDataLocation = New System.Windows.Forms.LinkLabel
        Me.srcBindingRCode = New System.Windows.Forms.CheckBox
        Me.CleanSimResults = New System.Windows.Forms.CheckBox
        Me.RDataNewLocation = New System.Windows.Forms.Label
        Me.lnkBindingRCode = New System.Windows.Forms.LinkLabel
        Me.lblBindingRCode = New System.Windows.Forms.Label
        Me.OutDirLink = New System.Windows.Forms.LinkLabel
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Ok = New System.Windows.Forms.Button
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.Panel1.Controls.Add(Me.chgRDataLocation)
        Me.Panel1.Controls.Add(Me.srcBindingRCode)
        Me.Panel1.Controls.Add(Me.CleanSimResults)
        Me.Panel1.Controls.Add(Me.RDataNewLocation)
        Me.Panel1.Controls.Add(Me.lnkBindingRCode)
        Me.Panel1.Controls.Add(Me.lblBindingRCode)
        Me.Panel1.Controls.Add(Me.OutDirLink)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Location = New System.Drawing.Point(64, 56)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(856, 312)
        Me.Panel1.TabIndex = 0
        '
        'chgRDataLocation
        '
        Me.chgRDataLocation.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chgRDataLocation.LinkColor = System.Drawing.Color.Teal
        Me.chgRDataLocation.Location = New System.Drawing.Point(40, 240)
        Me.chgRDataLocation.Name = "chgRDataLocation"
        Me.chgRDataLocation.Size = New System.Drawing.Size(64, 24)
        Me.chgRDataLocation.TabIndex = 11
        Me.chgRDataLocation.TabStop = True
        Me.chgRDataLocation.Text = "[change]"
        Me.chgRDataLocation.Visible = False
        '
        'srcBindingRCode
        '
        Me.srcBindingRCode.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.srcBindingRCode.Location = New System.Drawing.Point(24, 216)
        Me.srcBindingRCode.Name = "srcBindingRCode"
        Me.srcBindingRCode.Size = New System.Drawing.Size(800, 24)
        Me.srcBindingRCode.TabIndex = 10
        Me.srcBindingRCode.Text = "Source Binding R Code (see link above) at exit and save results to file"
        Me.srcBindingRCode.Visible = False
        '
        'CleanSimResults
        '
        Me.CleanSimResults.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CleanSimResults.Location = New System.Drawing.Point(24, 264)
        Me.CleanSimResults.Name = "CleanSimResults"
        Me.CleanSimResults.Size = New System.Drawing.Size(336, 24)
        Me.CleanSimResults.TabIndex = 9
        Me.CleanSimResults.Text = "Delete intermediate .RData files at exit"
        Me.CleanSimResults.Visible = False
        '
        'RDataNewLocation
        '
        Me.RDataNewLocation.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RDataNewLocation.ForeColor = System.Drawing.Color.DarkRed
        Me.RDataNewLocation.Location = New System.Drawing.Point(104, 240)
        Me.RDataNewLocation.Name = "RDataNewLocation"
        Me.RDataNewLocation.Size = New System.Drawing.Size(696, 23)
        Me.RDataNewLocation.TabIndex = 8
        Me.RDataNewLocation.Text = "Output file"
        Me.RDataNewLocation.Visible = False
        '
        'lnkBindingRCode
        '
        Me.lnkBindingRCode.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkBindingRCode.LinkColor = System.Drawing.Color.DarkRed
        Me.lnkBindingRCode.Location = New System.Drawing.Point(24, 160)
        Me.lnkBindingRCode.Name = "lnkBindingRCode"
        Me.lnkBindingRCode.Size = New System.Drawing.Size(800, 48)
        Me.lnkBindingRCode.TabIndex = 4
        Me.lnkBindingRCode.TabStop = True
        Me.lnkBindingRCode.Text = "BindingRCode"
        Me.lnkBindingRCode.Visible = False
        '
        'lblBindingRCode
        '
        Me.lblBindingRCode.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBindingRCode.Location = New System.Drawing.Point(24, 136)
        Me.lblBindingRCode.Name = "lblBindingRCode"
        Me.lblBindingRCode.Size = New System.Drawing.Size(592, 23)
        Me.lblBindingRCode.TabIndex = 3
        Me.lblBindingRCode.Text = "Binding R Code was also saved to file"
        Me.lblBindingRCode.Visible = False
        '
        'OutDirLink
        '
        Me.OutDirLink.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OutDirLink.LinkColor = System.Drawing.Color.DarkRed
        Me.OutDirLink.Location = New System.Drawing.Point(24, 96)
        Me.OutDirLink.Name = "OutDirLink"
        Me.OutDirLink.Size = New System.Drawing.Size(800, 48)
        Me.OutDirLink.TabIndex = 2
        Me.OutDirLink.TabStop = True
        Me.OutDirLink.Text = "Output directory"
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(24, 72)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(592, 23)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Output .RData images were saved to directory"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(24, 32)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(592, 23)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "RSimulationHelper completed in 3 :05 hours"
        '
        'Ok
        '
        Me.Ok.BackColor = System.Drawing.Color.CadetBlue
        Me.Ok.Font = New System.Drawing.Font("Kristen ITC", 14.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ok.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.Ok.Location = New System.Drawing.Point(752, 424)
        Me.Ok.Name = "Ok"
        Me.Ok.Size = New System.Drawing.Size(168, 48)
        Me.Ok.TabIndex = 10
        Me.Ok.Text = "Exit"
        '
        'OutputInfo
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = New System.Drawing.Size(1000, 573)
        Me.Controls.Add(Me.Ok)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "OutputInfo"
        Me.Text = "Program completed"
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
