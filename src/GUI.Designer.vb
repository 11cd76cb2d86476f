Partial Class GUI
    Inherits System.Windows.Forms.Form

   'Form overrides dispose to clean up the component list.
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

   Friend WithEvents RCode As System.Windows.Forms.TextBox
   Friend WithEvents Label1 As System.Windows.Forms.Label
   Friend WithEvents Clear As System.Windows.Forms.Button
   Friend WithEvents Panel1 As System.Windows.Forms.Panel
   Friend WithEvents Browse As System.Windows.Forms.Button
   Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
   Friend WithEvents lov As System.Windows.Forms.ListBox
   Friend WithEvents Label2 As System.Windows.Forms.Label
   Friend WithEvents Label3 As System.Windows.Forms.Label
   Friend WithEvents SavedObjects As System.Windows.Forms.ListBox
   Friend WithEvents Add2SavedList As System.Windows.Forms.Button
   Friend WithEvents ExtractObjectsList As System.Windows.Forms.Button
   Friend WithEvents DropSelected As System.Windows.Forms.Button
   Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
   Friend WithEvents Label4 As System.Windows.Forms.Label
   Friend WithEvents OutputDirectory As System.Windows.Forms.Label
   Friend WithEvents Browse2OutputDirectory As System.Windows.Forms.Button
   Friend WithEvents Label5 As System.Windows.Forms.Label
   Friend WithEvents NProcessors2Use As System.Windows.Forms.ComboBox
   Friend WithEvents lblNLoops As System.Windows.Forms.Label
   Friend WithEvents NLoops As System.Windows.Forms.TextBox
   Friend WithEvents SelectAll As System.Windows.Forms.Button
   Friend WithEvents Run As System.Windows.Forms.Button
   Friend WithEvents SaveSettingsAsDefault As System.Windows.Forms.CheckBox
   Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
   Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
   Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
   Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
   Friend WithEvents ViewTempDir As System.Windows.Forms.MenuItem

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(GUI))
        Me.RCode = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Clear = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.SaveSettingsAsDefault = New System.Windows.Forms.CheckBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.NProcessors2Use = New System.Windows.Forms.ComboBox()
        Me.Browse2OutputDirectory = New System.Windows.Forms.Button()
        Me.NLoops = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.OutputDirectory = New System.Windows.Forms.Label()
        Me.lblNLoops = New System.Windows.Forms.Label()
        Me.SelectAll = New System.Windows.Forms.Button()
        Me.DropSelected = New System.Windows.Forms.Button()
        Me.Add2SavedList = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.SavedObjects = New System.Windows.Forms.ListBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lov = New System.Windows.Forms.ListBox()
        Me.ExtractObjectsList = New System.Windows.Forms.Button()
        Me.Browse = New System.Windows.Forms.Button()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.Run = New System.Windows.Forms.Button()
        Me.MainMenu1 = New System.Windows.Forms.MainMenu()
        Me.MenuItem1 = New System.Windows.Forms.MenuItem()
        Me.MenuItem2 = New System.Windows.Forms.MenuItem()
        Me.ViewTempDir = New System.Windows.Forms.MenuItem()
        Me.Panel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'RCode
        '
        Me.RCode.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RCode.Location = New System.Drawing.Point(24, 72)
        Me.RCode.Multiline = True
        Me.RCode.Name = "RCode"
        Me.RCode.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.RCode.Size = New System.Drawing.Size(632, 328)
        Me.RCode.TabIndex = 0
        Me.RCode.Text = ""
        Me.RCode.WordWrap = False
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Kristen ITC", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(24, 48)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(424, 24)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "R Code"
        '
        'Clear
        '
        Me.Clear.BackColor = System.Drawing.Color.CadetBlue
        Me.Clear.Font = New System.Drawing.Font("Kristen ITC", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Clear.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Clear.Location = New System.Drawing.Point(24, 400)
        Me.Clear.Name = "Clear"
        Me.Clear.Size = New System.Drawing.Size(120, 24)
        Me.Clear.TabIndex = 2
        Me.Clear.Text = "Clear"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Controls.Add(Me.SelectAll)
        Me.Panel1.Controls.Add(Me.DropSelected)
        Me.Panel1.Controls.Add(Me.Add2SavedList)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.SavedObjects)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.lov)
        Me.Panel1.Controls.Add(Me.ExtractObjectsList)
        Me.Panel1.Controls.Add(Me.Browse)
        Me.Panel1.Controls.Add(Me.RCode)
        Me.Panel1.Controls.Add(Me.Clear)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Location = New System.Drawing.Point(64, 48)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1168, 680)
        Me.Panel1.TabIndex = 3
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.SaveSettingsAsDefault)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.NProcessors2Use)
        Me.GroupBox1.Controls.Add(Me.Browse2OutputDirectory)
        Me.GroupBox1.Controls.Add(Me.NLoops)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.OutputDirectory)
        Me.GroupBox1.Controls.Add(Me.lblNLoops)
        Me.GroupBox1.Location = New System.Drawing.Point(24, 464)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(632, 184)
        Me.GroupBox1.TabIndex = 26
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Settings"
        '
        'SaveSettingsAsDefault
        '
        Me.SaveSettingsAsDefault.Font = New System.Drawing.Font("Kristen ITC", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SaveSettingsAsDefault.Location = New System.Drawing.Point(16, 152)
        Me.SaveSettingsAsDefault.Name = "SaveSettingsAsDefault"
        Me.SaveSettingsAsDefault.Size = New System.Drawing.Size(232, 24)
        Me.SaveSettingsAsDefault.TabIndex = 25
        Me.SaveSettingsAsDefault.Text = "Save settings as default"
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Kristen ITC", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(24, 32)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(256, 24)
        Me.Label5.TabIndex = 14
        Me.Label5.Text = "Number of processors to use:"
        '
        'NProcessors2Use
        '
        Me.NProcessors2Use.Items.AddRange(New Object() {"10", "9", "8", "7", "6", "5", "4", "3", "2"})
        Me.NProcessors2Use.Location = New System.Drawing.Point(296, 32)
        Me.NProcessors2Use.Name = "NProcessors2Use"
        Me.NProcessors2Use.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.NProcessors2Use.Size = New System.Drawing.Size(56, 21)
        Me.NProcessors2Use.TabIndex = 15
        Me.NProcessors2Use.Text = "6"
        '
        'Browse2OutputDirectory
        '
        Me.Browse2OutputDirectory.BackColor = System.Drawing.Color.CadetBlue
        Me.Browse2OutputDirectory.Font = New System.Drawing.Font("Kristen ITC", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Browse2OutputDirectory.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Browse2OutputDirectory.Location = New System.Drawing.Point(264, 80)
        Me.Browse2OutputDirectory.Name = "Browse2OutputDirectory"
        Me.Browse2OutputDirectory.Size = New System.Drawing.Size(120, 24)
        Me.Browse2OutputDirectory.TabIndex = 4
        Me.Browse2OutputDirectory.Text = "Browse..."
        '
        'NLoops
        '
        Me.NLoops.Location = New System.Drawing.Point(544, 48)
        Me.NLoops.Name = "NLoops"
        Me.NLoops.Size = New System.Drawing.Size(64, 20)
        Me.NLoops.TabIndex = 17
        Me.NLoops.Text = "10"
        Me.NLoops.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Kristen ITC", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(24, 80)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(248, 24)
        Me.Label4.TabIndex = 12
        Me.Label4.Text = "Where R data will be saved:"
        '
        'OutputDirectory
        '
        Me.OutputDirectory.Font = New System.Drawing.Font("Lucida Bright", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OutputDirectory.Location = New System.Drawing.Point(24, 104)
        Me.OutputDirectory.Name = "OutputDirectory"
        Me.OutputDirectory.Size = New System.Drawing.Size(584, 40)
        Me.OutputDirectory.TabIndex = 13
        '
        'lblNLoops
        '
        Me.lblNLoops.BackColor = System.Drawing.Color.Transparent
        Me.lblNLoops.Font = New System.Drawing.Font("Kristen ITC", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNLoops.Location = New System.Drawing.Point(456, 24)
        Me.lblNLoops.Name = "lblNLoops"
        Me.lblNLoops.Size = New System.Drawing.Size(152, 24)
        Me.lblNLoops.TabIndex = 16
        Me.lblNLoops.Text = "Number of loops:"
        '
        'SelectAll
        '
        Me.SelectAll.BackColor = System.Drawing.Color.CadetBlue
        Me.SelectAll.Font = New System.Drawing.Font("Kristen ITC", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SelectAll.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.SelectAll.Location = New System.Drawing.Point(752, 400)
        Me.SelectAll.Name = "SelectAll"
        Me.SelectAll.Size = New System.Drawing.Size(160, 24)
        Me.SelectAll.TabIndex = 18
        Me.SelectAll.Text = "Select All"
        '
        'DropSelected
        '
        Me.DropSelected.BackColor = System.Drawing.Color.CadetBlue
        Me.DropSelected.Font = New System.Drawing.Font("Kristen ITC", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DropSelected.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.DropSelected.Location = New System.Drawing.Point(992, 400)
        Me.DropSelected.Name = "DropSelected"
        Me.DropSelected.Size = New System.Drawing.Size(152, 24)
        Me.DropSelected.TabIndex = 11
        Me.DropSelected.Text = "Drop Selected"
        '
        'Add2SavedList
        '
        Me.Add2SavedList.BackColor = System.Drawing.Color.CadetBlue
        Me.Add2SavedList.Font = New System.Drawing.Font("Kristen ITC", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Add2SavedList.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Add2SavedList.Location = New System.Drawing.Point(928, 96)
        Me.Add2SavedList.Name = "Add2SavedList"
        Me.Add2SavedList.Size = New System.Drawing.Size(48, 176)
        Me.Add2SavedList.TabIndex = 10
        Me.Add2SavedList.Text = ">>>> Add to Saved List >>>>"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Kristen ITC", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(992, 48)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(152, 24)
        Me.Label3.TabIndex = 9
        Me.Label3.Text = "Saved Objects"
        '
        'SavedObjects
        '
        Me.SavedObjects.Location = New System.Drawing.Point(992, 72)
        Me.SavedObjects.Name = "SavedObjects"
        Me.SavedObjects.SelectionMode = System.Windows.Forms.SelectionMode.MultiSimple
        Me.SavedObjects.Size = New System.Drawing.Size(152, 329)
        Me.SavedObjects.TabIndex = 8
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Kristen ITC", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(752, 48)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(160, 24)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "R Objects List"
        '
        'lov
        '
        Me.lov.Location = New System.Drawing.Point(752, 72)
        Me.lov.Name = "lov"
        Me.lov.SelectionMode = System.Windows.Forms.SelectionMode.MultiSimple
        Me.lov.Size = New System.Drawing.Size(160, 329)
        Me.lov.TabIndex = 6
        '
        'ExtractObjectsList
        '
        Me.ExtractObjectsList.BackColor = System.Drawing.Color.CadetBlue
        Me.ExtractObjectsList.Font = New System.Drawing.Font("Kristen ITC", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExtractObjectsList.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.ExtractObjectsList.Location = New System.Drawing.Point(664, 112)
        Me.ExtractObjectsList.Name = "ExtractObjectsList"
        Me.ExtractObjectsList.Size = New System.Drawing.Size(80, 104)
        Me.ExtractObjectsList.TabIndex = 5
        Me.ExtractObjectsList.Text = ">>>> Extract Objects List >>>>"
        '
        'Browse
        '
        Me.Browse.BackColor = System.Drawing.Color.CadetBlue
        Me.Browse.Font = New System.Drawing.Font("Kristen ITC", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Browse.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Browse.Location = New System.Drawing.Point(536, 48)
        Me.Browse.Name = "Browse"
        Me.Browse.Size = New System.Drawing.Size(120, 24)
        Me.Browse.TabIndex = 3
        Me.Browse.Text = "Browse..."
        '
        'Run
        '
        Me.Run.BackColor = System.Drawing.Color.CadetBlue
        Me.Run.Font = New System.Drawing.Font("Kristen ITC", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Run.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Run.Location = New System.Drawing.Point(1000, 776)
        Me.Run.Name = "Run"
        Me.Run.Size = New System.Drawing.Size(232, 56)
        Me.Run.TabIndex = 19
        Me.Run.Text = "Next >>"
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem1})
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 0
        Me.MenuItem1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem2, Me.ViewTempDir})
        Me.MenuItem1.Text = "Help"
        '
        'MenuItem2
        '
        Me.MenuItem2.Index = 0
        Me.MenuItem2.Text = "View Instructions Manual (.pdf)"
        '
        'ViewTempDir
        '
        Me.ViewTempDir.Index = 1
        Me.ViewTempDir.Text = "Where are temporary files saved?"
        '
        'GUI
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = New System.Drawing.Size(1296, 917)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Run)
        Me.Menu = Me.MainMenu1
        Me.Name = "GUI"
        Me.Text = "Package name, version #.#"
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
