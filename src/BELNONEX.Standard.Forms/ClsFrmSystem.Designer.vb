Partial Class ClsFrmSystem
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents lvwSystem As System.Windows.Forms.ListView

    Friend WithEvents colName As System.Windows.Forms.ColumnHeader
    Friend WithEvents colValue As System.Windows.Forms.ColumnHeader
    Friend WithEvents mnuMain As System.Windows.Forms.MainMenu
    Friend WithEvents miMore As System.Windows.Forms.MenuItem
    Friend WithEvents miMSInfo As System.Windows.Forms.MenuItem
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents tabSystemInfo As System.Windows.Forms.TabPage
    Friend WithEvents tabWMI As System.Windows.Forms.TabPage
    Friend WithEvents tvwWMI As System.Windows.Forms.TreeView
    Friend WithEvents mnuWMIClass As System.Windows.Forms.ContextMenu
    Friend WithEvents miLoad As System.Windows.Forms.MenuItem
    Friend WithEvents miSave As System.Windows.Forms.MenuItem
    Friend WithEvents dlgSaveFile As System.Windows.Forms.SaveFileDialog
    Friend WithEvents mnuSystem As System.Windows.Forms.ContextMenu
    Friend WithEvents miSystemSave As System.Windows.Forms.MenuItem
    Friend WithEvents tabModules As System.Windows.Forms.TabPage
    Friend WithEvents lvwModules As System.Windows.Forms.ListView
    Friend WithEvents colModName As System.Windows.Forms.ColumnHeader
    Friend WithEvents colModPath As System.Windows.Forms.ColumnHeader
    Friend WithEvents colModCompany As System.Windows.Forms.ColumnHeader
    Friend WithEvents colModDescription As System.Windows.Forms.ColumnHeader
    Friend WithEvents colModVersion As System.Windows.Forms.ColumnHeader
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer. 
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.lvwSystem = New System.Windows.Forms.ListView
        Me.colName = New System.Windows.Forms.ColumnHeader
        Me.colValue = New System.Windows.Forms.ColumnHeader
        Me.mnuSystem = New System.Windows.Forms.ContextMenu
        Me.miSystemSave = New System.Windows.Forms.MenuItem
        Me.mnuMain = New System.Windows.Forms.MainMenu(Me.components)
        Me.miMore = New System.Windows.Forms.MenuItem
        Me.miMSInfo = New System.Windows.Forms.MenuItem
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.tabSystemInfo = New System.Windows.Forms.TabPage
        Me.tabWMI = New System.Windows.Forms.TabPage
        Me.tvwWMI = New System.Windows.Forms.TreeView
        Me.mnuWMIClass = New System.Windows.Forms.ContextMenu
        Me.miLoad = New System.Windows.Forms.MenuItem
        Me.miSave = New System.Windows.Forms.MenuItem
        Me.tabModules = New System.Windows.Forms.TabPage
        Me.lvwModules = New System.Windows.Forms.ListView
        Me.colModName = New System.Windows.Forms.ColumnHeader
        Me.colModPath = New System.Windows.Forms.ColumnHeader
        Me.colModVersion = New System.Windows.Forms.ColumnHeader
        Me.colModCompany = New System.Windows.Forms.ColumnHeader
        Me.colModDescription = New System.Windows.Forms.ColumnHeader
        Me.dlgSaveFile = New System.Windows.Forms.SaveFileDialog
        Me.TabControl1.SuspendLayout()
        Me.tabSystemInfo.SuspendLayout()
        Me.tabWMI.SuspendLayout()
        Me.tabModules.SuspendLayout()
        Me.SuspendLayout()
        '
        'lvwSystem
        '
        Me.lvwSystem.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lvwSystem.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colName, Me.colValue})
        Me.lvwSystem.ContextMenu = Me.mnuSystem
        Me.lvwSystem.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvwSystem.Location = New System.Drawing.Point(0, 0)
        Me.lvwSystem.Name = "lvwSystem"
        Me.lvwSystem.Size = New System.Drawing.Size(578, 508)
        Me.lvwSystem.TabIndex = 0
        Me.lvwSystem.UseCompatibleStateImageBehavior = False
        Me.lvwSystem.View = System.Windows.Forms.View.Details
        '
        'colName
        '
        Me.colName.Text = "Name"
        Me.colName.Width = 171
        '
        'colValue
        '
        Me.colValue.Text = "Value"
        Me.colValue.Width = 383
        '
        'mnuSystem
        '
        Me.mnuSystem.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.miSystemSave})
        '
        'miSystemSave
        '
        Me.miSystemSave.Index = 0
        Me.miSystemSave.Text = "&Save to file..."
        '
        'mnuMain
        '
        Me.mnuMain.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.miMore})
        '
        'miMore
        '
        Me.miMore.Index = 0
        Me.miMore.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.miMSInfo})
        Me.miMore.Text = "&More"
        '
        'miMSInfo
        '
        Me.miMSInfo.Index = 0
        Me.miMSInfo.Text = "&Microsoft Info"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.tabSystemInfo)
        Me.TabControl1.Controls.Add(Me.tabWMI)
        Me.TabControl1.Controls.Add(Me.tabModules)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(586, 534)
        Me.TabControl1.TabIndex = 1
        '
        'tabSystemInfo
        '
        Me.tabSystemInfo.Controls.Add(Me.lvwSystem)
        Me.tabSystemInfo.Location = New System.Drawing.Point(4, 22)
        Me.tabSystemInfo.Name = "tabSystemInfo"
        Me.tabSystemInfo.Size = New System.Drawing.Size(578, 508)
        Me.tabSystemInfo.TabIndex = 0
        Me.tabSystemInfo.Text = "System Info"
        '
        'tabWMI
        '
        Me.tabWMI.Controls.Add(Me.tvwWMI)
        Me.tabWMI.Location = New System.Drawing.Point(4, 22)
        Me.tabWMI.Name = "tabWMI"
        Me.tabWMI.Size = New System.Drawing.Size(578, 508)
        Me.tabWMI.TabIndex = 1
        Me.tabWMI.Text = "WMI General Info"
        '
        'tvwWMI
        '
        Me.tvwWMI.ContextMenu = Me.mnuWMIClass
        Me.tvwWMI.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tvwWMI.Location = New System.Drawing.Point(0, 0)
        Me.tvwWMI.Name = "tvwWMI"
        Me.tvwWMI.Size = New System.Drawing.Size(578, 508)
        Me.tvwWMI.TabIndex = 0
        '
        'mnuWMIClass
        '
        Me.mnuWMIClass.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.miLoad, Me.miSave})
        '
        'miLoad
        '
        Me.miLoad.DefaultItem = True
        Me.miLoad.Index = 0
        Me.miLoad.Text = "&Load"
        '
        'miSave
        '
        Me.miSave.Index = 1
        Me.miSave.Text = "&Save to file..."
        '
        'tabModules
        '
        Me.tabModules.Controls.Add(Me.lvwModules)
        Me.tabModules.Location = New System.Drawing.Point(4, 22)
        Me.tabModules.Name = "tabModules"
        Me.tabModules.Size = New System.Drawing.Size(578, 508)
        Me.tabModules.TabIndex = 2
        Me.tabModules.Text = "Module info"
        '
        'lvwModules
        '
        Me.lvwModules.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colModName, Me.colModPath, Me.colModVersion, Me.colModCompany, Me.colModDescription})
        Me.lvwModules.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvwModules.Location = New System.Drawing.Point(0, 0)
        Me.lvwModules.Name = "lvwModules"
        Me.lvwModules.Size = New System.Drawing.Size(578, 508)
        Me.lvwModules.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.lvwModules.TabIndex = 0
        Me.lvwModules.UseCompatibleStateImageBehavior = False
        Me.lvwModules.View = System.Windows.Forms.View.Details
        '
        'colModName
        '
        Me.colModName.Text = "Filename"
        Me.colModName.Width = 100
        '
        'colModPath
        '
        Me.colModPath.Text = "Path"
        Me.colModPath.Width = 180
        '
        'colModVersion
        '
        Me.colModVersion.Text = "Version"
        Me.colModVersion.Width = 65
        '
        'colModCompany
        '
        Me.colModCompany.Text = "Company"
        Me.colModCompany.Width = 100
        '
        'colModDescription
        '
        Me.colModDescription.Text = "Description"
        Me.colModDescription.Width = 140
        '
        'ClsFrmSystem
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(586, 534)
        Me.Controls.Add(Me.TabControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.Menu = Me.mnuMain
        Me.Name = "ClsFrmSystem"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "System information"
        Me.TabControl1.ResumeLayout(False)
        Me.tabSystemInfo.ResumeLayout(False)
        Me.tabWMI.ResumeLayout(False)
        Me.tabModules.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
