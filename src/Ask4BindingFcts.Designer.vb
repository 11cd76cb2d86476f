Partial Class Ask4BindingFcts
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not components Is Nothing Then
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
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents SavedObjects As System.Windows.Forms.ListBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents SelectAll As System.Windows.Forms.Button
    Friend WithEvents BindingFct As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents SavedObjectsAlongWithBindingFcts As System.Windows.Forms.ListBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents UndoSelectedItems As System.Windows.Forms.Button
    Friend WithEvents Run As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Ask4BindingFcts))
        Me.Label3 = New System.Windows.Forms.Label()
        Me.SavedObjects = New System.Windows.Forms.ListBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.UndoSelectedItems = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.SavedObjectsAlongWithBindingFcts = New System.Windows.Forms.ListBox()
        Me.BindingFct = New System.Windows.Forms.ComboBox()
        Me.SelectAll = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Run = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.MainMenu1 = New System.Windows.Forms.MainMenu()
        Me.MenuItem1 = New System.Windows.Forms.MenuItem()
        Me.MenuItem2 = New System.Windows.Forms.MenuItem()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Kristen ITC", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(24, 24)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(152, 24)
        Me.Label3.TabIndex = 11
        Me.Label3.Text = "Saved Objects"
        '
        'SavedObjects
        '
        Me.SavedObjects.Location = New System.Drawing.Point(24, 48)
        Me.SavedObjects.Name = "SavedObjects"
        Me.SavedObjects.SelectionMode = System.Windows.Forms.SelectionMode.MultiSimple
        Me.SavedObjects.Size = New System.Drawing.Size(152, 329)
        Me.SavedObjects.TabIndex = 10
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.Panel1.Controls.Add(Me.UndoSelectedItems)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.SavedObjectsAlongWithBindingFcts)
        Me.Panel1.Controls.Add(Me.BindingFct)
        Me.Panel1.Controls.Add(Me.SelectAll)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.SavedObjects)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Location = New System.Drawing.Point(64, 48)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(664, 432)
        Me.Panel1.TabIndex = 12
        '
        'UndoSelectedItems
        '
        Me.UndoSelectedItems.BackColor = System.Drawing.Color.CadetBlue
        Me.UndoSelectedItems.Font = New System.Drawing.Font("Kristen ITC", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UndoSelectedItems.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.UndoSelectedItems.Location = New System.Drawing.Point(376, 376)
        Me.UndoSelectedItems.Name = "UndoSelectedItems"
        Me.UndoSelectedItems.Size = New System.Drawing.Size(264, 24)
        Me.UndoSelectedItems.TabIndex = 25
        Me.UndoSelectedItems.Text = "Undo Selected Items"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Kristen ITC", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(376, 24)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(264, 24)
        Me.Label2.TabIndex = 23
        Me.Label2.Text = "Saved Objects [binding fct]"
        '
        'SavedObjectsAlongWithBindingFcts
        '
        Me.SavedObjectsAlongWithBindingFcts.Location = New System.Drawing.Point(376, 48)
        Me.SavedObjectsAlongWithBindingFcts.Name = "SavedObjectsAlongWithBindingFcts"
        Me.SavedObjectsAlongWithBindingFcts.SelectionMode = System.Windows.Forms.SelectionMode.MultiSimple
        Me.SavedObjectsAlongWithBindingFcts.Size = New System.Drawing.Size(264, 329)
        Me.SavedObjectsAlongWithBindingFcts.TabIndex = 22
        '
        'BindingFct
        '
        Me.BindingFct.Location = New System.Drawing.Point(216, 144)
        Me.BindingFct.Name = "BindingFct"
        Me.BindingFct.Size = New System.Drawing.Size(121, 21)
        Me.BindingFct.TabIndex = 20
        '
        'SelectAll
        '
        Me.SelectAll.BackColor = System.Drawing.Color.CadetBlue
        Me.SelectAll.Font = New System.Drawing.Font("Kristen ITC", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SelectAll.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.SelectAll.Location = New System.Drawing.Point(24, 376)
        Me.SelectAll.Name = "SelectAll"
        Me.SelectAll.Size = New System.Drawing.Size(152, 24)
        Me.SelectAll.TabIndex = 19
        Me.SelectAll.Text = "Select All"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Kristen ITC", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(216, 96)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(120, 56)
        Me.Label1.TabIndex = 21
        Me.Label1.Text = "Binding function"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.SeaGreen
        Me.Label4.Font = New System.Drawing.Font("Kristen ITC", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Label4.Location = New System.Drawing.Point(176, 152)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(200, 24)
        Me.Label4.TabIndex = 24
        Me.Label4.Text = " >>                      >>"
        '
        'Run
        '
        Me.Run.BackColor = System.Drawing.Color.CadetBlue
        Me.Run.Font = New System.Drawing.Font("Kristen ITC", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Run.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Run.Location = New System.Drawing.Point(504, 512)
        Me.Run.Name = "Run"
        Me.Run.Size = New System.Drawing.Size(232, 56)
        Me.Run.TabIndex = 20
        Me.Run.Text = "Next >>"
        Me.Run.Visible = False
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.CadetBlue
        Me.Button1.Font = New System.Drawing.Font("Kristen ITC", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Button1.Location = New System.Drawing.Point(64, 512)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(248, 64)
        Me.Button1.TabIndex = 21
        Me.Button1.Text = "Ignore (I'll write the binding code myself)"
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem1})
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 0
        Me.MenuItem1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem2})
        Me.MenuItem1.Text = "Help"
        '
        'MenuItem2
        '
        Me.MenuItem2.Index = 0
        Me.MenuItem2.Text = "View Instructions Manual (.pdf)"
        '
        'Ask4BindingFcts
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = New System.Drawing.Size(800, 621)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Run)
        Me.Controls.Add(Me.Panel1)
        Me.Menu = Me.MainMenu1
        Me.Name = "Ask4BindingFcts"
        Me.Text = "Binding functions"
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
