Partial Class ClsFrmOptions
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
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
        Me.pnlEditor = New System.Windows.Forms.Panel
        Me.chkBoolean = New System.Windows.Forms.CheckBox
        Me.lblKey = New System.Windows.Forms.Label
        Me.lblType = New System.Windows.Forms.Label
        Me.pnlCaptions = New System.Windows.Forms.Panel
        Me.btnOk = New System.Windows.Forms.Button
        Me.lblTypeCaption = New System.Windows.Forms.Label
        Me.lblInfoCaption = New System.Windows.Forms.Label
        Me.lblValue = New System.Windows.Forms.Label
        Me.lblKeyCaption = New System.Windows.Forms.Label
        Me.lblInfo = New System.Windows.Forms.Label
        Me.btnBrowseFolder = New System.Windows.Forms.Button
        Me.btnBrowseFile = New System.Windows.Forms.Button
        Me.tbxBrowse = New System.Windows.Forms.TextBox
        Me.tbxString = New System.Windows.Forms.TextBox
        Me.cbxSelect = New System.Windows.Forms.ComboBox
        Me.tbxFloat = New System.Windows.Forms.TextBox
        Me.tbxInteger = New System.Windows.Forms.TextBox
        Me.tvwSettings = New System.Windows.Forms.TreeView
        Me.mnuTreeView = New System.Windows.Forms.ContextMenu
        Me.miExpandAll = New System.Windows.Forms.MenuItem
        Me.miCollapseAll = New System.Windows.Forms.MenuItem
        Me.dlgFolder = New System.Windows.Forms.FolderBrowserDialog
        Me.dlgLoadFile = New System.Windows.Forms.OpenFileDialog
        Me.dlgSaveFile = New System.Windows.Forms.SaveFileDialog
        Me.pnlEditor.SuspendLayout()
        Me.pnlCaptions.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlEditor
        '
        Me.pnlEditor.Controls.Add(Me.chkBoolean)
        Me.pnlEditor.Controls.Add(Me.lblKey)
        Me.pnlEditor.Controls.Add(Me.lblType)
        Me.pnlEditor.Controls.Add(Me.pnlCaptions)
        Me.pnlEditor.Controls.Add(Me.lblInfo)
        Me.pnlEditor.Controls.Add(Me.btnBrowseFolder)
        Me.pnlEditor.Controls.Add(Me.btnBrowseFile)
        Me.pnlEditor.Controls.Add(Me.tbxBrowse)
        Me.pnlEditor.Controls.Add(Me.tbxString)
        Me.pnlEditor.Controls.Add(Me.cbxSelect)
        Me.pnlEditor.Controls.Add(Me.tbxFloat)
        Me.pnlEditor.Controls.Add(Me.tbxInteger)
        Me.pnlEditor.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlEditor.Location = New System.Drawing.Point(0, 224)
        Me.pnlEditor.Name = "pnlEditor"
        Me.pnlEditor.Size = New System.Drawing.Size(336, 88)
        Me.pnlEditor.TabIndex = 1
        '
        'chkBoolean
        '
        Me.chkBoolean.Location = New System.Drawing.Point(82, 71)
        Me.chkBoolean.Name = "chkBoolean"
        Me.chkBoolean.Size = New System.Drawing.Size(24, 16)
        Me.chkBoolean.TabIndex = 10
        '
        'lblKey
        '
        Me.lblKey.Location = New System.Drawing.Point(80, 7)
        Me.lblKey.Name = "lblKey"
        Me.lblKey.Size = New System.Drawing.Size(256, 16)
        Me.lblKey.TabIndex = 1
        Me.lblKey.Text = "<Key>"
        '
        'lblType
        '
        Me.lblType.Location = New System.Drawing.Point(80, 27)
        Me.lblType.Name = "lblType"
        Me.lblType.Size = New System.Drawing.Size(208, 16)
        Me.lblType.TabIndex = 3
        Me.lblType.Text = "<Type>"
        '
        'pnlCaptions
        '
        Me.pnlCaptions.BackColor = System.Drawing.SystemColors.AppWorkspace
        Me.pnlCaptions.Controls.Add(Me.btnOk)
        Me.pnlCaptions.Controls.Add(Me.lblTypeCaption)
        Me.pnlCaptions.Controls.Add(Me.lblInfoCaption)
        Me.pnlCaptions.Controls.Add(Me.lblValue)
        Me.pnlCaptions.Controls.Add(Me.lblKeyCaption)
        Me.pnlCaptions.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlCaptions.Location = New System.Drawing.Point(0, 0)
        Me.pnlCaptions.Name = "pnlCaptions"
        Me.pnlCaptions.Size = New System.Drawing.Size(72, 88)
        Me.pnlCaptions.TabIndex = 6
        '
        'btnOk
        '
        Me.btnOk.Location = New System.Drawing.Point(0, 68)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(32, 20)
        Me.btnOk.TabIndex = 2
        Me.btnOk.Text = "Ok"
        Me.btnOk.Visible = False
        '
        'lblTypeCaption
        '
        Me.lblTypeCaption.Location = New System.Drawing.Point(-32, 28)
        Me.lblTypeCaption.Name = "lblTypeCaption"
        Me.lblTypeCaption.Size = New System.Drawing.Size(100, 12)
        Me.lblTypeCaption.TabIndex = 1
        Me.lblTypeCaption.Text = "Type:"
        Me.lblTypeCaption.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblInfoCaption
        '
        Me.lblInfoCaption.Location = New System.Drawing.Point(-32, 48)
        Me.lblInfoCaption.Name = "lblInfoCaption"
        Me.lblInfoCaption.Size = New System.Drawing.Size(100, 12)
        Me.lblInfoCaption.TabIndex = 2
        Me.lblInfoCaption.Text = "Info:"
        Me.lblInfoCaption.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblValue
        '
        Me.lblValue.Location = New System.Drawing.Point(-32, 70)
        Me.lblValue.Name = "lblValue"
        Me.lblValue.Size = New System.Drawing.Size(100, 16)
        Me.lblValue.TabIndex = 3
        Me.lblValue.Text = "Value:"
        Me.lblValue.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblKeyCaption
        '
        Me.lblKeyCaption.Location = New System.Drawing.Point(12, 8)
        Me.lblKeyCaption.Name = "lblKeyCaption"
        Me.lblKeyCaption.Size = New System.Drawing.Size(56, 12)
        Me.lblKeyCaption.TabIndex = 0
        Me.lblKeyCaption.Text = "Key:"
        Me.lblKeyCaption.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblInfo
        '
        Me.lblInfo.Location = New System.Drawing.Point(80, 47)
        Me.lblInfo.Name = "lblInfo"
        Me.lblInfo.Size = New System.Drawing.Size(248, 14)
        Me.lblInfo.TabIndex = 7
        Me.lblInfo.Text = "<Info>"
        '
        'btnBrowseFolder
        '
        Me.btnBrowseFolder.Location = New System.Drawing.Point(304, 69)
        Me.btnBrowseFolder.Name = "btnBrowseFolder"
        Me.btnBrowseFolder.Size = New System.Drawing.Size(22, 19)
        Me.btnBrowseFolder.TabIndex = 8
        Me.btnBrowseFolder.Text = "..."
        '
        'btnBrowseFile
        '
        Me.btnBrowseFile.Location = New System.Drawing.Point(304, 69)
        Me.btnBrowseFile.Name = "btnBrowseFile"
        Me.btnBrowseFile.Size = New System.Drawing.Size(22, 19)
        Me.btnBrowseFile.TabIndex = 9
        Me.btnBrowseFile.Text = "..."
        '
        'tbxBrowse
        '
        Me.tbxBrowse.Location = New System.Drawing.Point(80, 69)
        Me.tbxBrowse.Name = "tbxBrowse"
        Me.tbxBrowse.Size = New System.Drawing.Size(224, 20)
        Me.tbxBrowse.TabIndex = 11
        '
        'tbxString
        '
        Me.tbxString.Location = New System.Drawing.Point(80, 68)
        Me.tbxString.Name = "tbxString"
        Me.tbxString.Size = New System.Drawing.Size(248, 20)
        Me.tbxString.TabIndex = 12
        '
        'cbxSelect
        '
        Me.cbxSelect.Location = New System.Drawing.Point(80, 68)
        Me.cbxSelect.Name = "cbxSelect"
        Me.cbxSelect.Size = New System.Drawing.Size(224, 21)
        Me.cbxSelect.TabIndex = 0
        '
        'tbxFloat
        '
        Me.tbxFloat.Location = New System.Drawing.Point(80, 68)
        Me.tbxFloat.Name = "tbxFloat"
        Me.tbxFloat.Size = New System.Drawing.Size(248, 20)
        Me.tbxFloat.TabIndex = 4
        '
        'tbxInteger
        '
        Me.tbxInteger.Location = New System.Drawing.Point(80, 69)
        Me.tbxInteger.Name = "tbxInteger"
        Me.tbxInteger.Size = New System.Drawing.Size(240, 20)
        Me.tbxInteger.TabIndex = 5
        '
        'tvwSettings
        '
        Me.tvwSettings.ContextMenu = Me.mnuTreeView
        Me.tvwSettings.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tvwSettings.Location = New System.Drawing.Point(0, 0)
        Me.tvwSettings.Name = "tvwSettings"
        Me.tvwSettings.Size = New System.Drawing.Size(336, 224)
        Me.tvwSettings.TabIndex = 0
        '
        'mnuTreeView
        '
        Me.mnuTreeView.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.miExpandAll, Me.miCollapseAll})
        '
        'miExpandAll
        '
        Me.miExpandAll.Index = 0
        Me.miExpandAll.Text = "&Expand All"
        '
        'miCollapseAll
        '
        Me.miCollapseAll.Index = 1
        Me.miCollapseAll.Text = "&Collapse All"
        '
        'ClsFrmOptions
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(336, 312)
        Me.Controls.Add(Me.tvwSettings)
        Me.Controls.Add(Me.pnlEditor)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.Name = "ClsFrmOptions"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Options"
        Me.pnlEditor.ResumeLayout(False)
        Me.pnlEditor.PerformLayout()
        Me.pnlCaptions.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlEditor As System.Windows.Forms.Panel
    Friend WithEvents tbxString As System.Windows.Forms.TextBox
    Friend WithEvents tvwSettings As System.Windows.Forms.TreeView
    Friend WithEvents btnBrowseFile As System.Windows.Forms.Button
    Friend WithEvents btnBrowseFolder As System.Windows.Forms.Button
    Friend WithEvents tbxBrowse As System.Windows.Forms.TextBox
    Friend WithEvents lblValue As System.Windows.Forms.Label
    Friend WithEvents chkBoolean As System.Windows.Forms.CheckBox
    Friend WithEvents pnlCaptions As System.Windows.Forms.Panel
    Friend WithEvents tbxInteger As System.Windows.Forms.TextBox
    Friend WithEvents tbxFloat As System.Windows.Forms.TextBox
    Friend WithEvents lblInfoCaption As System.Windows.Forms.Label
    Friend WithEvents lblInfo As System.Windows.Forms.Label
    Friend WithEvents lblTypeCaption As System.Windows.Forms.Label
    Friend WithEvents lblType As System.Windows.Forms.Label
    Friend WithEvents btnOk As System.Windows.Forms.Button
    Friend WithEvents dlgFolder As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents lblKeyCaption As System.Windows.Forms.Label
    Friend WithEvents lblKey As System.Windows.Forms.Label
    Friend WithEvents cbxSelect As System.Windows.Forms.ComboBox
    Friend WithEvents dlgLoadFile As System.Windows.Forms.OpenFileDialog
    Friend WithEvents dlgSaveFile As System.Windows.Forms.SaveFileDialog
    Friend WithEvents mnuTreeView As System.Windows.Forms.ContextMenu
    Friend WithEvents miExpandAll As System.Windows.Forms.MenuItem
    Friend WithEvents miCollapseAll As System.Windows.Forms.MenuItem
End Class
