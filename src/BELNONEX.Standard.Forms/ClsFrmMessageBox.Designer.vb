Partial Class ClsFrmMessageBox
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents btnDetails As System.Windows.Forms.Button
    Friend WithEvents lblMessage As System.Windows.Forms.Label
    Friend WithEvents pbIcon As System.Windows.Forms.PictureBox
    Friend WithEvents pnlDetail As System.Windows.Forms.Panel
    Friend WithEvents pnlSmall As System.Windows.Forms.Panel
    Friend WithEvents tbxDetails As System.Windows.Forms.TextBox
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblMessage = New System.Windows.Forms.Label()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.btnDetails = New System.Windows.Forms.Button()
        Me.tbxDetails = New System.Windows.Forms.TextBox()
        Me.pbIcon = New System.Windows.Forms.PictureBox()
        Me.pnlDetail = New System.Windows.Forms.Panel()
        Me.pnlSmall = New System.Windows.Forms.Panel()
        CType(Me.pbIcon, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlDetail.SuspendLayout()
        Me.pnlSmall.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblMessage
        '
        Me.lblMessage.AutoSize = True
        Me.lblMessage.Location = New System.Drawing.Point(56, 24)
        Me.lblMessage.Name = "lblMessage"
        Me.lblMessage.Size = New System.Drawing.Size(70, 13)
        Me.lblMessage.TabIndex = 0
        Me.lblMessage.Text = "Message text"
        '
        'btnClose
        '
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClose.Location = New System.Drawing.Point(133, 68)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(75, 23)
        Me.btnClose.TabIndex = 1
        Me.btnClose.Text = "Close"
        '
        'btnDetails
        '
        Me.btnDetails.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDetails.Location = New System.Drawing.Point(50, 68)
        Me.btnDetails.Name = "btnDetails"
        Me.btnDetails.Size = New System.Drawing.Size(75, 23)
        Me.btnDetails.TabIndex = 2
        Me.btnDetails.Text = "Details >>"
        '
        'tbxDetails
        '
        Me.tbxDetails.BackColor = System.Drawing.SystemColors.ScrollBar
        Me.tbxDetails.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tbxDetails.Location = New System.Drawing.Point(0, 0)
        Me.tbxDetails.Multiline = True
        Me.tbxDetails.Name = "tbxDetails"
        Me.tbxDetails.ReadOnly = True
        Me.tbxDetails.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.tbxDetails.Size = New System.Drawing.Size(200, 48)
        Me.tbxDetails.TabIndex = 3
        '
        'pbIcon
        '
        Me.pbIcon.Location = New System.Drawing.Point(16, 16)
        Me.pbIcon.Name = "pbIcon"
        Me.pbIcon.Size = New System.Drawing.Size(32, 32)
        Me.pbIcon.TabIndex = 4
        Me.pbIcon.TabStop = False
        '
        'pnlDetail
        '
        Me.pnlDetail.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
        Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlDetail.Controls.Add(Me.tbxDetails)
        Me.pnlDetail.Location = New System.Drawing.Point(8, 104)
        Me.pnlDetail.Name = "pnlDetail"
        Me.pnlDetail.Size = New System.Drawing.Size(200, 48)
        Me.pnlDetail.TabIndex = 5
        '
        'pnlSmall
        '
        Me.pnlSmall.Controls.Add(Me.pbIcon)
        Me.pnlSmall.Controls.Add(Me.lblMessage)
        Me.pnlSmall.Controls.Add(Me.btnClose)
        Me.pnlSmall.Controls.Add(Me.btnDetails)
        Me.pnlSmall.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlSmall.Location = New System.Drawing.Point(0, 0)
        Me.pnlSmall.Name = "pnlSmall"
        Me.pnlSmall.Size = New System.Drawing.Size(218, 100)
        Me.pnlSmall.TabIndex = 6
        '
        'ClsFrmMessageBox
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(218, 160)
        Me.Controls.Add(Me.pnlSmall)
        Me.Controls.Add(Me.pnlDetail)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "ClsFrmMessageBox"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Message"
        CType(Me.pbIcon, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlDetail.ResumeLayout(False)
        Me.pnlDetail.PerformLayout()
        Me.pnlSmall.ResumeLayout(False)
        Me.pnlSmall.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
