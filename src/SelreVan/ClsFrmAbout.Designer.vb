<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ClsFrmAbout
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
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
    Friend WithEvents pnl As System.Windows.Forms.Panel
    Friend WithEvents lnkCompanyWebsite As System.Windows.Forms.LinkLabel
    Friend WithEvents lblCopyRight As System.Windows.Forms.Label
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents lblVersion As System.Windows.Forms.Label
    Friend WithEvents lblAssemblyTitle As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents lblDeveloped As System.Windows.Forms.Label
    Friend WithEvents picDeveloper As System.Windows.Forms.PictureBox
    Friend WithEvents lblDisclaimer As System.Windows.Forms.Label
    Friend WithEvents llbLinkLabel1 As System.Windows.Forms.LinkLabel
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ClsFrmAbout))
        Me.pnl = New System.Windows.Forms.Panel()
        Me.llbLinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.picDeveloper = New System.Windows.Forms.PictureBox()
        Me.lblDeveloped = New System.Windows.Forms.Label()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.lblAssemblyTitle = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.lblVersion = New System.Windows.Forms.Label()
        Me.lnkCompanyWebsite = New System.Windows.Forms.LinkLabel()
        Me.lblCopyRight = New System.Windows.Forms.Label()
        Me.lblDisclaimer = New System.Windows.Forms.Label()
        Me.pnl.SuspendLayout()
        CType(Me.picDeveloper, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnl
        '
        Me.pnl.BackColor = System.Drawing.Color.White
        Me.pnl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnl.Controls.Add(Me.llbLinkLabel1)
        Me.pnl.Controls.Add(Me.picDeveloper)
        Me.pnl.Controls.Add(Me.lblDisclaimer)
        Me.pnl.Controls.Add(Me.lblDeveloped)
        Me.pnl.Controls.Add(Me.btnOK)
        Me.pnl.Controls.Add(Me.lblAssemblyTitle)
        Me.pnl.Controls.Add(Me.PictureBox1)
        Me.pnl.Controls.Add(Me.lblVersion)
        Me.pnl.Controls.Add(Me.lnkCompanyWebsite)
        Me.pnl.Controls.Add(Me.lblCopyRight)
        Me.pnl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnl.Location = New System.Drawing.Point(0, 0)
        Me.pnl.Name = "pnl"
        Me.pnl.Size = New System.Drawing.Size(608, 481)
        Me.pnl.TabIndex = 10
        '
        'llbLinkLabel1
        '
        Me.llbLinkLabel1.BackColor = System.Drawing.Color.White
        Me.llbLinkLabel1.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.llbLinkLabel1.Location = New System.Drawing.Point(40, 152)
        Me.llbLinkLabel1.Name = "llbLinkLabel1"
        Me.llbLinkLabel1.Size = New System.Drawing.Size(371, 23)
        Me.llbLinkLabel1.TabIndex = 19
        Me.llbLinkLabel1.TabStop = True
        Me.llbLinkLabel1.Text = "www.partner-site.example"
        '
        'picDeveloper
        '
        Me.picDeveloper.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.picDeveloper.Image = CType(resources.GetObject("picDeveloper.Image"), System.Drawing.Image)
        Me.picDeveloper.Location = New System.Drawing.Point(32, 425)
        Me.picDeveloper.Name = "picDeveloper"
        Me.picDeveloper.Size = New System.Drawing.Size(280, 40)
        Me.picDeveloper.TabIndex = 18
        Me.picDeveloper.TabStop = False
        '
        'lblDeveloped
        '
        Me.lblDeveloped.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblDeveloped.BackColor = System.Drawing.Color.White
        Me.lblDeveloped.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDeveloped.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblDeveloped.Location = New System.Drawing.Point(34, 224)
        Me.lblDeveloped.Name = "lblDeveloped"
        Me.lblDeveloped.Size = New System.Drawing.Size(552, 90)
        Me.lblDeveloped.TabIndex = 17
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.BackColor = System.Drawing.SystemColors.ScrollBar
        Me.btnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnOK.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnOK.Location = New System.Drawing.Point(512, 441)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 14
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = False
        '
        'lblAssemblyTitle
        '
        Me.lblAssemblyTitle.BackColor = System.Drawing.Color.White
        Me.lblAssemblyTitle.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAssemblyTitle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblAssemblyTitle.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblAssemblyTitle.Location = New System.Drawing.Point(32, 96)
        Me.lblAssemblyTitle.Name = "lblAssemblyTitle"
        Me.lblAssemblyTitle.Size = New System.Drawing.Size(304, 36)
        Me.lblAssemblyTitle.TabIndex = 11
        Me.lblAssemblyTitle.Text = "Assembly Title"
        Me.lblAssemblyTitle.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox1
        '
        Me.PictureBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(-344, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(951, 104)
        Me.PictureBox1.TabIndex = 15
        Me.PictureBox1.TabStop = False
        '
        'lblVersion
        '
        Me.lblVersion.BackColor = System.Drawing.Color.White
        Me.lblVersion.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVersion.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblVersion.Location = New System.Drawing.Point(40, 136)
        Me.lblVersion.Name = "lblVersion"
        Me.lblVersion.Size = New System.Drawing.Size(371, 23)
        Me.lblVersion.TabIndex = 12
        Me.lblVersion.Text = "Assembly Version"
        '
        'lnkCompanyWebsite
        '
        Me.lnkCompanyWebsite.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lnkCompanyWebsite.BackColor = System.Drawing.Color.White
        Me.lnkCompanyWebsite.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkCompanyWebsite.Location = New System.Drawing.Point(32, 401)
        Me.lnkCompanyWebsite.Name = "lnkCompanyWebsite"
        Me.lnkCompanyWebsite.Size = New System.Drawing.Size(371, 23)
        Me.lnkCompanyWebsite.TabIndex = 17
        Me.lnkCompanyWebsite.TabStop = True
        Me.lnkCompanyWebsite.Text = "http://www.vendor-tools.example/index.php/tools/en/"
        '
        'lblCopyRight
        '
        Me.lblCopyRight.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblCopyRight.BackColor = System.Drawing.Color.White
        Me.lblCopyRight.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCopyRight.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblCopyRight.Location = New System.Drawing.Point(40, 184)
        Me.lblCopyRight.Name = "lblCopyRight"
        Me.lblCopyRight.Size = New System.Drawing.Size(555, 40)
        Me.lblCopyRight.TabIndex = 15
        Me.lblCopyRight.Text = "Application Copyright"
        '
        'lblDisclaimer
        '
        Me.lblDisclaimer.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblDisclaimer.BackColor = System.Drawing.Color.White
        Me.lblDisclaimer.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDisclaimer.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblDisclaimer.Location = New System.Drawing.Point(40, 311)
        Me.lblDisclaimer.Name = "lblDisclaimer"
        Me.lblDisclaimer.Size = New System.Drawing.Size(552, 90)
        Me.lblDisclaimer.TabIndex = 17
        '
        'ClsFrmAbout
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.SystemColors.Window
        Me.ClientSize = New System.Drawing.Size(608, 481)
        Me.Controls.Add(Me.pnl)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ClsFrmAbout"
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "About ..."
        Me.pnl.ResumeLayout(False)
        CType(Me.picDeveloper, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
