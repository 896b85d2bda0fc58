Partial Class ClsFrmAbout
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer
    Friend WithEvents pnl As System.Windows.Forms.Panel
    Friend WithEvents lnkCompanyWebsite As System.Windows.Forms.LinkLabel
    Friend WithEvents lblCopyRight As System.Windows.Forms.Label
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents lblDescription As System.Windows.Forms.Label
    Friend WithEvents lblVersion As System.Windows.Forms.Label
    Friend WithEvents lblAssemblyTitle As System.Windows.Forms.Label
    Friend WithEvents lblProduct As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)     'Form overrides dispose to clean up the component list.
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub


    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ClsFrmAbout))
        Me.pnl = New System.Windows.Forms.Panel
        Me.btnOK = New System.Windows.Forms.Button
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.lnkCompanyWebsite = New System.Windows.Forms.LinkLabel
        Me.lblCopyRight = New System.Windows.Forms.Label
        Me.lblDescription = New System.Windows.Forms.Label
        Me.lblVersion = New System.Windows.Forms.Label
        Me.lblAssemblyTitle = New System.Windows.Forms.Label
        Me.lblProduct = New System.Windows.Forms.Label
        Me.pnl.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnl
        '
        Me.pnl.BackColor = System.Drawing.SystemColors.HighlightText
        Me.pnl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnl.Controls.Add(Me.btnOK)
        Me.pnl.Controls.Add(Me.PictureBox1)
        Me.pnl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnl.Location = New System.Drawing.Point(0, 0)
        Me.pnl.Name = "pnl"
        Me.pnl.Size = New System.Drawing.Size(424, 384)
        Me.pnl.TabIndex = 10
        '
        'btnOK
        '
        Me.btnOK.BackColor = System.Drawing.SystemColors.ScrollBar
        Me.btnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnOK.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnOK.Location = New System.Drawing.Point(328, 344)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 14
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(8, 8)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(416, 112)
        Me.PictureBox1.TabIndex = 15
        Me.PictureBox1.TabStop = False
        '
        'lnkCompanyWebsite
        '
        Me.lnkCompanyWebsite.BackColor = System.Drawing.SystemColors.HighlightText
        Me.lnkCompanyWebsite.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkCompanyWebsite.Location = New System.Drawing.Point(37, 272)
        Me.lnkCompanyWebsite.Name = "lnkCompanyWebsite"
        Me.lnkCompanyWebsite.Size = New System.Drawing.Size(371, 23)
        Me.lnkCompanyWebsite.TabIndex = 17
        Me.lnkCompanyWebsite.TabStop = True
        Me.lnkCompanyWebsite.Text = "www.maker.example"
        '
        'lblCopyRight
        '
        Me.lblCopyRight.BackColor = System.Drawing.SystemColors.HighlightText
        Me.lblCopyRight.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCopyRight.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblCopyRight.Location = New System.Drawing.Point(37, 304)
        Me.lblCopyRight.Name = "lblCopyRight"
        Me.lblCopyRight.Size = New System.Drawing.Size(371, 40)
        Me.lblCopyRight.TabIndex = 15
        Me.lblCopyRight.Text = "Application Copyright"
        '
        'lblDescription
        '
        Me.lblDescription.BackColor = System.Drawing.SystemColors.HighlightText
        Me.lblDescription.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDescription.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblDescription.Location = New System.Drawing.Point(37, 200)
        Me.lblDescription.Name = "lblDescription"
        Me.lblDescription.Size = New System.Drawing.Size(371, 33)
        Me.lblDescription.TabIndex = 13
        Me.lblDescription.Text = "Assembly Description"
        '
        'lblVersion
        '
        Me.lblVersion.BackColor = System.Drawing.SystemColors.HighlightText
        Me.lblVersion.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVersion.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblVersion.Location = New System.Drawing.Point(37, 240)
        Me.lblVersion.Name = "lblVersion"
        Me.lblVersion.Size = New System.Drawing.Size(371, 23)
        Me.lblVersion.TabIndex = 12
        Me.lblVersion.Text = "Assembly Version"
        '
        'lblAssemblyTitle
        '
        Me.lblAssemblyTitle.BackColor = System.Drawing.SystemColors.HighlightText
        Me.lblAssemblyTitle.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAssemblyTitle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblAssemblyTitle.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblAssemblyTitle.Location = New System.Drawing.Point(14, 120)
        Me.lblAssemblyTitle.Name = "lblAssemblyTitle"
        Me.lblAssemblyTitle.Size = New System.Drawing.Size(394, 36)
        Me.lblAssemblyTitle.TabIndex = 11
        Me.lblAssemblyTitle.Text = "Assembly Title"
        Me.lblAssemblyTitle.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblProduct
        '
        Me.lblProduct.BackColor = System.Drawing.SystemColors.HighlightText
        Me.lblProduct.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProduct.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblProduct.Location = New System.Drawing.Point(37, 168)
        Me.lblProduct.Name = "lblProduct"
        Me.lblProduct.Size = New System.Drawing.Size(371, 23)
        Me.lblProduct.TabIndex = 16
        Me.lblProduct.Text = "Product"
        '
        'ClsFrmAbout
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.SystemColors.Window
        Me.ClientSize = New System.Drawing.Size(424, 384)
        Me.Controls.Add(Me.lnkCompanyWebsite)
        Me.Controls.Add(Me.lblCopyRight)
        Me.Controls.Add(Me.lblDescription)
        Me.Controls.Add(Me.lblVersion)
        Me.Controls.Add(Me.lblAssemblyTitle)
        Me.Controls.Add(Me.lblProduct)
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
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
