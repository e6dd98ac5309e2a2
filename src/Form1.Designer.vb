<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.WebBrowser1 = New System.Windows.Forms.WebBrowser()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.PresPlanToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PresPlanToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.WindowsClientToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HomeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.VehiclesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ClientSettingsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PortToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BaseDirectoryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ServerAddressToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AddVehicleToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ViewVehiclesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PartsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AddPartsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ViewPartsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToDoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AddToToDoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ViewToDoListToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EventsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ViewUpcomingEventsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AddAnEventToTheEventDiaryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ViewEventDiaryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton()
        Me.MenuStrip1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'WebBrowser1
        '
        Me.WebBrowser1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.WebBrowser1.Location = New System.Drawing.Point(0, 52)
        Me.WebBrowser1.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser1.Name = "WebBrowser1"
        Me.WebBrowser1.Size = New System.Drawing.Size(964, 597)
        Me.WebBrowser1.TabIndex = 0
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PresPlanToolStripMenuItem, Me.ClientSettingsToolStripMenuItem, Me.HelpToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(964, 24)
        Me.MenuStrip1.TabIndex = 1
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'PresPlanToolStripMenuItem
        '
        Me.PresPlanToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HomeToolStripMenuItem, Me.VehiclesToolStripMenuItem, Me.PartsToolStripMenuItem, Me.ToDoToolStripMenuItem, Me.EventsToolStripMenuItem})
        Me.PresPlanToolStripMenuItem.Name = "PresPlanToolStripMenuItem"
        Me.PresPlanToolStripMenuItem.Size = New System.Drawing.Size(64, 20)
        Me.PresPlanToolStripMenuItem.Text = "PresPlan"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AboutToolStripMenuItem})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.HelpToolStripMenuItem.Text = "Help"
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PresPlanToolStripMenuItem1, Me.WindowsClientToolStripMenuItem})
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.AboutToolStripMenuItem.Text = "About"
        '
        'PresPlanToolStripMenuItem1
        '
        Me.PresPlanToolStripMenuItem1.Name = "PresPlanToolStripMenuItem1"
        Me.PresPlanToolStripMenuItem1.Size = New System.Drawing.Size(180, 22)
        Me.PresPlanToolStripMenuItem1.Text = "PresPlan"
        '
        'WindowsClientToolStripMenuItem
        '
        Me.WindowsClientToolStripMenuItem.Name = "WindowsClientToolStripMenuItem"
        Me.WindowsClientToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.WindowsClientToolStripMenuItem.Text = "Windows Client"
        '
        'HomeToolStripMenuItem
        '
        Me.HomeToolStripMenuItem.Name = "HomeToolStripMenuItem"
        Me.HomeToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.HomeToolStripMenuItem.Text = "Main Menu"
        '
        'VehiclesToolStripMenuItem
        '
        Me.VehiclesToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AddVehicleToolStripMenuItem, Me.ViewVehiclesToolStripMenuItem})
        Me.VehiclesToolStripMenuItem.Name = "VehiclesToolStripMenuItem"
        Me.VehiclesToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.VehiclesToolStripMenuItem.Text = "Vehicles"
        '
        'ClientSettingsToolStripMenuItem
        '
        Me.ClientSettingsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PortToolStripMenuItem, Me.BaseDirectoryToolStripMenuItem, Me.ServerAddressToolStripMenuItem})
        Me.ClientSettingsToolStripMenuItem.Name = "ClientSettingsToolStripMenuItem"
        Me.ClientSettingsToolStripMenuItem.Size = New System.Drawing.Size(95, 20)
        Me.ClientSettingsToolStripMenuItem.Text = "Client Settings"
        '
        'PortToolStripMenuItem
        '
        Me.PortToolStripMenuItem.Name = "PortToolStripMenuItem"
        Me.PortToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.PortToolStripMenuItem.Text = "Port"
        '
        'BaseDirectoryToolStripMenuItem
        '
        Me.BaseDirectoryToolStripMenuItem.Name = "BaseDirectoryToolStripMenuItem"
        Me.BaseDirectoryToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.BaseDirectoryToolStripMenuItem.Text = "Base Directory"
        '
        'ServerAddressToolStripMenuItem
        '
        Me.ServerAddressToolStripMenuItem.Name = "ServerAddressToolStripMenuItem"
        Me.ServerAddressToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.ServerAddressToolStripMenuItem.Text = "Server Address"
        '
        'AddVehicleToolStripMenuItem
        '
        Me.AddVehicleToolStripMenuItem.Name = "AddVehicleToolStripMenuItem"
        Me.AddVehicleToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.AddVehicleToolStripMenuItem.Text = "Add Vehicle"
        '
        'ViewVehiclesToolStripMenuItem
        '
        Me.ViewVehiclesToolStripMenuItem.Name = "ViewVehiclesToolStripMenuItem"
        Me.ViewVehiclesToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.ViewVehiclesToolStripMenuItem.Text = "View Vehicles"
        '
        'PartsToolStripMenuItem
        '
        Me.PartsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AddPartsToolStripMenuItem, Me.ViewPartsToolStripMenuItem})
        Me.PartsToolStripMenuItem.Name = "PartsToolStripMenuItem"
        Me.PartsToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.PartsToolStripMenuItem.Text = "Parts"
        '
        'AddPartsToolStripMenuItem
        '
        Me.AddPartsToolStripMenuItem.Name = "AddPartsToolStripMenuItem"
        Me.AddPartsToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.AddPartsToolStripMenuItem.Text = "Add Parts"
        '
        'ViewPartsToolStripMenuItem
        '
        Me.ViewPartsToolStripMenuItem.Name = "ViewPartsToolStripMenuItem"
        Me.ViewPartsToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.ViewPartsToolStripMenuItem.Text = "View Parts"
        '
        'ToDoToolStripMenuItem
        '
        Me.ToDoToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AddToToDoToolStripMenuItem, Me.ViewToDoListToolStripMenuItem})
        Me.ToDoToolStripMenuItem.Name = "ToDoToolStripMenuItem"
        Me.ToDoToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.ToDoToolStripMenuItem.Text = "To Do"
        '
        'AddToToDoToolStripMenuItem
        '
        Me.AddToToDoToolStripMenuItem.Name = "AddToToDoToolStripMenuItem"
        Me.AddToToDoToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.AddToToDoToolStripMenuItem.Text = "Add to to do"
        '
        'ViewToDoListToolStripMenuItem
        '
        Me.ViewToDoListToolStripMenuItem.Name = "ViewToDoListToolStripMenuItem"
        Me.ViewToDoListToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.ViewToDoListToolStripMenuItem.Text = "View to do list"
        '
        'EventsToolStripMenuItem
        '
        Me.EventsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ViewUpcomingEventsToolStripMenuItem, Me.AddAnEventToTheEventDiaryToolStripMenuItem, Me.ViewEventDiaryToolStripMenuItem})
        Me.EventsToolStripMenuItem.Name = "EventsToolStripMenuItem"
        Me.EventsToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.EventsToolStripMenuItem.Text = "Events"
        '
        'ViewUpcomingEventsToolStripMenuItem
        '
        Me.ViewUpcomingEventsToolStripMenuItem.Name = "ViewUpcomingEventsToolStripMenuItem"
        Me.ViewUpcomingEventsToolStripMenuItem.Size = New System.Drawing.Size(239, 22)
        Me.ViewUpcomingEventsToolStripMenuItem.Text = "View upcoming events"
        '
        'AddAnEventToTheEventDiaryToolStripMenuItem
        '
        Me.AddAnEventToTheEventDiaryToolStripMenuItem.Name = "AddAnEventToTheEventDiaryToolStripMenuItem"
        Me.AddAnEventToTheEventDiaryToolStripMenuItem.Size = New System.Drawing.Size(239, 22)
        Me.AddAnEventToTheEventDiaryToolStripMenuItem.Text = "Add an event to the event diary"
        '
        'ViewEventDiaryToolStripMenuItem
        '
        Me.ViewEventDiaryToolStripMenuItem.Name = "ViewEventDiaryToolStripMenuItem"
        Me.ViewEventDiaryToolStripMenuItem.Size = New System.Drawing.Size(239, 22)
        Me.ViewEventDiaryToolStripMenuItem.Text = "View event diary"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton1, Me.ToolStripButton2})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 24)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(964, 25)
        Me.ToolStrip1.TabIndex = 2
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton1.Image = CType(resources.GetObject("ToolStripButton1.Image"), System.Drawing.Image)
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton1.Text = "Add Vehicle"
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton2.Image = CType(resources.GetObject("ToolStripButton2.Image"), System.Drawing.Image)
        Me.ToolStripButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripButton2.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton2.Text = "View Vehicles"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(964, 661)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.WebBrowser1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "Form1"
        Me.Text = "PresPlan Windows Client"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents WebBrowser1 As WebBrowser
    Friend WithEvents MenuStrip1 As MenuStrip
    Friend WithEvents PresPlanToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents AboutToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents PresPlanToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents WindowsClientToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents HomeToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents VehiclesToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ClientSettingsToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents PortToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents BaseDirectoryToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ServerAddressToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents AddVehicleToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ViewVehiclesToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents PartsToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents AddPartsToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ViewPartsToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToDoToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents AddToToDoToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ViewToDoListToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents EventsToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ViewUpcomingEventsToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents AddAnEventToTheEventDiaryToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ViewEventDiaryToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStrip1 As ToolStrip
    Friend WithEvents ToolStripButton1 As ToolStripButton
    Friend WithEvents ToolStripButton2 As ToolStripButton
End Class
