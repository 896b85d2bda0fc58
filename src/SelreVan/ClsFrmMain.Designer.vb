Partial Class ClsFrmMain
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ClsFrmMain))
        Me.mmMain = New System.Windows.Forms.MainMenu(Me.components)
        Me.mnuFile = New System.Windows.Forms.MenuItem()
        Me.miExit = New System.Windows.Forms.MenuItem()
        Me.mnuPrintPreview = New System.Windows.Forms.MenuItem()
        Me.mnuPrintSetup = New System.Windows.Forms.MenuItem()
        Me.mnuPrintDialog = New System.Windows.Forms.MenuItem()
        Me.mnuHelp = New System.Windows.Forms.MenuItem()
        Me.miAbout = New System.Windows.Forms.MenuItem()
        Me.pnlRigth = New System.Windows.Forms.Panel()
        Me.pnlResults = New System.Windows.Forms.Panel()
        Me.pnlHeader = New System.Windows.Forms.Panel()
        Me.cboxLanguages = New System.Windows.Forms.ComboBox()
        Me.lblTypeIcon = New System.Windows.Forms.Label()
        Me.imgListview = New System.Windows.Forms.ImageList(Me.components)
        Me.picPictureBox1 = New System.Windows.Forms.PictureBox()
        Me.picPictureBox2 = New System.Windows.Forms.PictureBox()
        Me.lblTypeBig = New System.Windows.Forms.Label()
        Me.dockDetails = New DevExpress.XtraBars.Docking.DockPanel()
        Me.DockPanel2_Container = New DevExpress.XtraBars.Docking.ControlContainer()
        Me.pnlBottom = New System.Windows.Forms.Panel()
        Me.pnlDetails = New System.Windows.Forms.Panel()
        Me.lblDetailPressureLoss10P = New System.Windows.Forms.Label()
        Me.lblDetailBrutoSectionValue = New System.Windows.Forms.Label()
        Me.lblDetailSectionBruto = New System.Windows.Forms.Label()
        Me.lblDetailDhydrValue = New System.Windows.Forms.Label()
        Me.lblDetailDhydr = New System.Windows.Forms.Label()
        Me.LblDetailZetaValue = New System.Windows.Forms.Label()
        Me.LblDetailZeta = New System.Windows.Forms.Label()
        Me.lblDetailVentilationSpeedValue = New System.Windows.Forms.Label()
        Me.lblDetailVentilationSpeed = New System.Windows.Forms.Label()
        Me.lblDetailSpeed2 = New System.Windows.Forms.Label()
        Me.lblDetailHeightValue = New System.Windows.Forms.Label()
        Me.lblDetailWidthValue = New System.Windows.Forms.Label()
        Me.lblDetailDiameterValue = New System.Windows.Forms.Label()
        Me.lblDetailPressureLossValue = New System.Windows.Forms.Label()
        Me.lblDetailFlowValue = New System.Windows.Forms.Label()
        Me.lblDetailSectionValue = New System.Windows.Forms.Label()
        Me.lblDetailPressureLoss = New System.Windows.Forms.Label()
        Me.lblDetailFlow = New System.Windows.Forms.Label()
        Me.lblDetailSection = New System.Windows.Forms.Label()
        Me.lblDetailSpeedValue = New System.Windows.Forms.Label()
        Me.lblDetailSpeed = New System.Windows.Forms.Label()
        Me.nudDetailSpeed = New System.Windows.Forms.NumericUpDown()
        Me.lblDetailHeight = New System.Windows.Forms.Label()
        Me.imgIcons = New System.Windows.Forms.ImageList(Me.components)
        Me.lblDetailWidth = New System.Windows.Forms.Label()
        Me.lblDetailDiameter = New System.Windows.Forms.Label()
        Me.lblDetailms = New System.Windows.Forms.Label()
        Me.lblDetailPressureLossValue10P = New System.Windows.Forms.Label()
        Me.lblDetailAcousticPowerValue = New System.Windows.Forms.Label()
        Me.lblDetailAcousticPower = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.picPictureBox3 = New System.Windows.Forms.PictureBox()
        Me.pnlLeft = New System.Windows.Forms.Panel()
        Me.pnlOptions = New System.Windows.Forms.Panel()
        Me.btnShowReport = New DevExpress.XtraEditors.SimpleButton()
        Me.btnPrint = New DevExpress.XtraEditors.DropDownButton()
        Me.popmnuPrint = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.btnPrintSetup = New DevExpress.XtraBars.BarButtonItem()
        Me.btnPrintPreview = New DevExpress.XtraBars.BarButtonItem()
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.DockManager1 = New DevExpress.XtraBars.Docking.DockManager(Me.components)
        Me.dockSelection = New DevExpress.XtraBars.Docking.DockPanel()
        Me.DockPanel1_Container = New DevExpress.XtraBars.Docking.ControlContainer()
        Me.dockImageOut = New DevExpress.XtraBars.Docking.DockPanel()
        Me.ControlContainer1 = New DevExpress.XtraBars.Docking.ControlContainer()
        Me.picCurveImageOut = New System.Windows.Forms.PictureBox()
        Me.dockImageIn = New DevExpress.XtraBars.Docking.DockPanel()
        Me.DockPanel3_Container = New DevExpress.XtraBars.Docking.ControlContainer()
        Me.picCurveImageIn = New System.Windows.Forms.PictureBox()
        Me.BarSubItem1 = New DevExpress.XtraBars.BarSubItem()
        Me.BarStaticItem1 = New DevExpress.XtraBars.BarStaticItem()
        Me.btnShowResults = New DevExpress.XtraEditors.SimpleButton()
        Me.NavBarControl1 = New DevExpress.XtraNavBar.NavBarControl()
        Me.navGrpAirFlow = New DevExpress.XtraNavBar.NavBarGroup()
        Me.NavBarGroupControlContainer4 = New DevExpress.XtraNavBar.NavBarGroupControlContainer()
        Me.rangeTrkSpeed = New DevExpress.XtraEditors.RangeTrackBarControl()
        Me.lblFlowValue = New System.Windows.Forms.Label()
        Me.lblMinSpeed = New System.Windows.Forms.Label()
        Me.lblFlow = New System.Windows.Forms.Label()
        Me.nudFlow = New System.Windows.Forms.NumericUpDown()
        Me.lblMinSpeedValue = New System.Windows.Forms.Label()
        Me.lblMaxSpeedValue = New System.Windows.Forms.Label()
        Me.lblMaxSpeed = New System.Windows.Forms.Label()
        Me.NavBarGroupControlContainer2 = New DevExpress.XtraNavBar.NavBarGroupControlContainer()
        Me.cboxHeight = New System.Windows.Forms.ComboBox()
        Me.cboxDiameter = New System.Windows.Forms.ComboBox()
        Me.cboxWidth = New System.Windows.Forms.ComboBox()
        Me.trkAirSpeed = New DevExpress.XtraEditors.TrackBarControl()
        Me.lblAirHeightValue = New System.Windows.Forms.Label()
        Me.lblAirWidthValue = New System.Windows.Forms.Label()
        Me.lblAirDiameterValue = New System.Windows.Forms.Label()
        Me.lblAirHeight = New System.Windows.Forms.Label()
        Me.lblAirWidth = New System.Windows.Forms.Label()
        Me.lblAirDiameter = New System.Windows.Forms.Label()
        Me.lblAirSpeedValue = New System.Windows.Forms.Label()
        Me.lblAirSpeed = New System.Windows.Forms.Label()
        Me.NavBarGroupControlContainer3 = New DevExpress.XtraNavBar.NavBarGroupControlContainer()
        Me.lblSpeedValue = New System.Windows.Forms.Label()
        Me.lblMinFlow = New System.Windows.Forms.Label()
        Me.lblSpeed = New System.Windows.Forms.Label()
        Me.nudSpeed = New System.Windows.Forms.NumericUpDown()
        Me.lblMinFlowValue = New System.Windows.Forms.Label()
        Me.lblMaxFlowValue = New System.Windows.Forms.Label()
        Me.lblMaxFlow = New System.Windows.Forms.Label()
        Me.rangeTrkFlow = New DevExpress.XtraEditors.RangeTrackBarControl()
        Me.NavBarGroupControlContainer1 = New DevExpress.XtraNavBar.NavBarGroupControlContainer()
        Me.navGrpSizes = New DevExpress.XtraNavBar.NavBarGroup()
        Me.navGrpVentilation = New DevExpress.XtraNavBar.NavBarGroup()
        Me.navGrpAirSpeed = New DevExpress.XtraNavBar.NavBarGroup()
        Me.imgListNav = New System.Windows.Forms.ImageList(Me.components)
        Me.pnlSelection = New System.Windows.Forms.Panel()
        Me.cboxTypeSelection = New System.Windows.Forms.ComboBox()
        Me.btnRefresh = New System.Windows.Forms.Button()
        Me.lblType = New System.Windows.Forms.Label()
        Me.picDeveloper = New System.Windows.Forms.PictureBox()
        Me.lblDeveloped = New System.Windows.Forms.Label()
        Me.lblDisclaimer = New System.Windows.Forms.Label()
        Me.imgListviewSmall = New System.Windows.Forms.ImageList(Me.components)
        Me.ilPressureLoss = New System.Windows.Forms.ImageList(Me.components)
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.PrintingSystem1 = New DevExpress.XtraPrinting.PrintingSystem(Me.components)
        Me.PageSetupDialog1 = New System.Windows.Forms.PageSetupDialog()
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog()
        Me.panelContainer1 = New DevExpress.XtraBars.Docking.DockPanel()
        Me.pnlRigth.SuspendLayout()
        Me.pnlHeader.SuspendLayout()
        CType(Me.picPictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picPictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.dockDetails.SuspendLayout()
        Me.DockPanel2_Container.SuspendLayout()
        Me.pnlBottom.SuspendLayout()
        Me.pnlDetails.SuspendLayout()
        CType(Me.nudDetailSpeed, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.picPictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlLeft.SuspendLayout()
        Me.pnlOptions.SuspendLayout()
        CType(Me.popmnuPrint, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DockManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.dockSelection.SuspendLayout()
        Me.DockPanel1_Container.SuspendLayout()
        Me.dockImageOut.SuspendLayout()
        Me.ControlContainer1.SuspendLayout()
        CType(Me.picCurveImageOut, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.dockImageIn.SuspendLayout()
        Me.DockPanel3_Container.SuspendLayout()
        CType(Me.picCurveImageIn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NavBarControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NavBarControl1.SuspendLayout()
        Me.NavBarGroupControlContainer4.SuspendLayout()
        CType(Me.rangeTrkSpeed, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rangeTrkSpeed.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudFlow, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NavBarGroupControlContainer2.SuspendLayout()
        CType(Me.trkAirSpeed, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trkAirSpeed.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NavBarGroupControlContainer3.SuspendLayout()
        CType(Me.nudSpeed, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rangeTrkFlow, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rangeTrkFlow.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlSelection.SuspendLayout()
        CType(Me.picDeveloper, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PrintingSystem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panelContainer1.SuspendLayout()
        Me.SuspendLayout()
        '
        'mmMain
        '
        Me.mmMain.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuFile, Me.mnuHelp})
        '
        'mnuFile
        '
        Me.mnuFile.Index = 0
        Me.mnuFile.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.miExit, Me.mnuPrintPreview, Me.mnuPrintSetup, Me.mnuPrintDialog})
        Me.mnuFile.Text = "&File"
        '
        'miExit
        '
        Me.miExit.Index = 0
        Me.miExit.Text = "E&xit"
        '
        'mnuPrintPreview
        '
        Me.mnuPrintPreview.Index = 1
        Me.mnuPrintPreview.Text = "Print Preview"
        '
        'mnuPrintSetup
        '
        Me.mnuPrintSetup.Index = 2
        Me.mnuPrintSetup.Text = "Print Setup"
        '
        'mnuPrintDialog
        '
        Me.mnuPrintDialog.Index = 3
        Me.mnuPrintDialog.Text = "Print Dialog"
        '
        'mnuHelp
        '
        Me.mnuHelp.Index = 1
        Me.mnuHelp.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.miAbout})
        Me.mnuHelp.Text = "&Help"
        '
        'miAbout
        '
        Me.miAbout.Index = 0
        Me.miAbout.Text = "&Info"
        '
        'pnlRigth
        '
        Me.pnlRigth.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlRigth.Controls.Add(Me.pnlResults)
        Me.pnlRigth.Controls.Add(Me.pnlHeader)
        Me.pnlRigth.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlRigth.Location = New System.Drawing.Point(250, 0)
        Me.pnlRigth.Name = "pnlRigth"
        Me.pnlRigth.Size = New System.Drawing.Size(662, 492)
        Me.pnlRigth.TabIndex = 2
        '
        'pnlResults
        '
        Me.pnlResults.AutoScroll = True
        Me.pnlResults.BackColor = System.Drawing.Color.Transparent
        Me.pnlResults.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.pnlResults.CausesValidation = False
        Me.pnlResults.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlResults.Location = New System.Drawing.Point(0, 96)
        Me.pnlResults.Name = "pnlResults"
        Me.pnlResults.Size = New System.Drawing.Size(660, 394)
        Me.pnlResults.TabIndex = 5
        '
        'pnlHeader
        '
        Me.pnlHeader.Controls.Add(Me.cboxLanguages)
        Me.pnlHeader.Controls.Add(Me.lblTypeIcon)
        Me.pnlHeader.Controls.Add(Me.picPictureBox1)
        Me.pnlHeader.Controls.Add(Me.picPictureBox2)
        Me.pnlHeader.Controls.Add(Me.lblTypeBig)
        Me.pnlHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlHeader.Location = New System.Drawing.Point(0, 0)
        Me.pnlHeader.Name = "pnlHeader"
        Me.pnlHeader.Size = New System.Drawing.Size(660, 96)
        Me.pnlHeader.TabIndex = 0
        '
        'cboxLanguages
        '
        Me.cboxLanguages.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cboxLanguages.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboxLanguages.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboxLanguages.FormattingEnabled = True
        Me.cboxLanguages.Location = New System.Drawing.Point(3, 3)
        Me.cboxLanguages.Name = "cboxLanguages"
        Me.cboxLanguages.Size = New System.Drawing.Size(171, 21)
        Me.cboxLanguages.TabIndex = 78
        '
        'lblTypeIcon
        '
        Me.lblTypeIcon.Font = New System.Drawing.Font("Arial", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTypeIcon.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblTypeIcon.ImageIndex = 0
        Me.lblTypeIcon.ImageList = Me.imgListview
        Me.lblTypeIcon.Location = New System.Drawing.Point(5, 35)
        Me.lblTypeIcon.Name = "lblTypeIcon"
        Me.lblTypeIcon.Size = New System.Drawing.Size(61, 59)
        Me.lblTypeIcon.TabIndex = 37
        '
        'imgListview
        '
        Me.imgListview.ImageStream = CType(resources.GetObject("imgListview.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgListview.TransparentColor = System.Drawing.Color.Transparent
        Me.imgListview.Images.SetKeyName(0, "")
        Me.imgListview.Images.SetKeyName(1, "")
        Me.imgListview.Images.SetKeyName(2, "")
        Me.imgListview.Images.SetKeyName(3, "")
        '
        'picPictureBox1
        '
        Me.picPictureBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picPictureBox1.Image = CType(resources.GetObject("picPictureBox1.Image"), System.Drawing.Image)
        Me.picPictureBox1.Location = New System.Drawing.Point(553, 24)
        Me.picPictureBox1.Name = "picPictureBox1"
        Me.picPictureBox1.Size = New System.Drawing.Size(105, 72)
        Me.picPictureBox1.TabIndex = 2
        Me.picPictureBox1.TabStop = False
        '
        'picPictureBox2
        '
        Me.picPictureBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picPictureBox2.BackgroundImage = CType(resources.GetObject("picPictureBox2.BackgroundImage"), System.Drawing.Image)
        Me.picPictureBox2.Location = New System.Drawing.Point(209, 47)
        Me.picPictureBox2.Name = "picPictureBox2"
        Me.picPictureBox2.Size = New System.Drawing.Size(436, 49)
        Me.picPictureBox2.TabIndex = 3
        Me.picPictureBox2.TabStop = False
        '
        'lblTypeBig
        '
        Me.lblTypeBig.Font = New System.Drawing.Font("Arial", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTypeBig.ForeColor = System.Drawing.Color.Gray
        Me.lblTypeBig.Image = CType(resources.GetObject("lblTypeBig.Image"), System.Drawing.Image)
        Me.lblTypeBig.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblTypeBig.Location = New System.Drawing.Point(71, 47)
        Me.lblTypeBig.Name = "lblTypeBig"
        Me.lblTypeBig.Size = New System.Drawing.Size(145, 49)
        Me.lblTypeBig.TabIndex = 36
        Me.lblTypeBig.Text = "CU-LT-1s"
        Me.lblTypeBig.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'dockDetails
        '
        Me.dockDetails.Controls.Add(Me.DockPanel2_Container)
        Me.dockDetails.Dock = DevExpress.XtraBars.Docking.DockingStyle.Bottom
        Me.dockDetails.DockVertical = DevExpress.Utils.DefaultBoolean.[True]
        Me.dockDetails.ID = New System.Guid("6ef2d9d7-a64a-4fd3-9853-80610dfbebf3")
        Me.dockDetails.Location = New System.Drawing.Point(250, 492)
        Me.dockDetails.Name = "dockDetails"
        Me.dockDetails.Options.AllowDockAsTabbedDocument = False
        Me.dockDetails.Options.AllowDockFill = False
        Me.dockDetails.Options.AllowDockLeft = False
        Me.dockDetails.Options.AllowDockRight = False
        Me.dockDetails.Options.AllowDockTop = False
        Me.dockDetails.Options.AllowFloating = False
        Me.dockDetails.Options.FloatOnDblClick = False
        Me.dockDetails.Options.ShowAutoHideButton = False
        Me.dockDetails.Options.ShowCloseButton = False
        Me.dockDetails.Options.ShowMaximizeButton = False
        Me.dockDetails.OriginalSize = New System.Drawing.Size(683, 196)
        Me.dockDetails.Size = New System.Drawing.Size(862, 196)
        Me.dockDetails.TabsScroll = True
        Me.dockDetails.Text = "DetailInfo"
        '
        'DockPanel2_Container
        '
        Me.DockPanel2_Container.Controls.Add(Me.pnlBottom)
        Me.DockPanel2_Container.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DockPanel2_Container.Location = New System.Drawing.Point(4, 23)
        Me.DockPanel2_Container.MinimumSize = New System.Drawing.Size(0, 139)
        Me.DockPanel2_Container.Name = "DockPanel2_Container"
        Me.DockPanel2_Container.Size = New System.Drawing.Size(854, 169)
        Me.DockPanel2_Container.TabIndex = 0
        '
        'pnlBottom
        '
        Me.pnlBottom.BackColor = System.Drawing.Color.White
        Me.pnlBottom.Controls.Add(Me.pnlDetails)
        Me.pnlBottom.Controls.Add(Me.Panel1)
        Me.pnlBottom.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlBottom.Location = New System.Drawing.Point(0, 0)
        Me.pnlBottom.Name = "pnlBottom"
        Me.pnlBottom.Size = New System.Drawing.Size(854, 169)
        Me.pnlBottom.TabIndex = 0
        '
        'pnlDetails
        '
        Me.pnlDetails.BackColor = System.Drawing.Color.Transparent
        Me.pnlDetails.Controls.Add(Me.lblDetailPressureLoss10P)
        Me.pnlDetails.Controls.Add(Me.lblDetailBrutoSectionValue)
        Me.pnlDetails.Controls.Add(Me.lblDetailSectionBruto)
        Me.pnlDetails.Controls.Add(Me.lblDetailDhydrValue)
        Me.pnlDetails.Controls.Add(Me.lblDetailDhydr)
        Me.pnlDetails.Controls.Add(Me.LblDetailZetaValue)
        Me.pnlDetails.Controls.Add(Me.LblDetailZeta)
        Me.pnlDetails.Controls.Add(Me.lblDetailVentilationSpeedValue)
        Me.pnlDetails.Controls.Add(Me.lblDetailVentilationSpeed)
        Me.pnlDetails.Controls.Add(Me.lblDetailSpeed2)
        Me.pnlDetails.Controls.Add(Me.lblDetailHeightValue)
        Me.pnlDetails.Controls.Add(Me.lblDetailWidthValue)
        Me.pnlDetails.Controls.Add(Me.lblDetailDiameterValue)
        Me.pnlDetails.Controls.Add(Me.lblDetailPressureLossValue)
        Me.pnlDetails.Controls.Add(Me.lblDetailFlowValue)
        Me.pnlDetails.Controls.Add(Me.lblDetailSectionValue)
        Me.pnlDetails.Controls.Add(Me.lblDetailPressureLoss)
        Me.pnlDetails.Controls.Add(Me.lblDetailFlow)
        Me.pnlDetails.Controls.Add(Me.lblDetailSection)
        Me.pnlDetails.Controls.Add(Me.lblDetailSpeedValue)
        Me.pnlDetails.Controls.Add(Me.lblDetailSpeed)
        Me.pnlDetails.Controls.Add(Me.nudDetailSpeed)
        Me.pnlDetails.Controls.Add(Me.lblDetailHeight)
        Me.pnlDetails.Controls.Add(Me.lblDetailWidth)
        Me.pnlDetails.Controls.Add(Me.lblDetailDiameter)
        Me.pnlDetails.Controls.Add(Me.lblDetailms)
        Me.pnlDetails.Controls.Add(Me.lblDetailPressureLossValue10P)
        Me.pnlDetails.Controls.Add(Me.lblDetailAcousticPowerValue)
        Me.pnlDetails.Controls.Add(Me.lblDetailAcousticPower)
        Me.pnlDetails.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlDetails.Location = New System.Drawing.Point(131, 0)
        Me.pnlDetails.MaximumSize = New System.Drawing.Size(1376, 213)
        Me.pnlDetails.MinimumSize = New System.Drawing.Size(576, 133)
        Me.pnlDetails.Name = "pnlDetails"
        Me.pnlDetails.Size = New System.Drawing.Size(723, 169)
        Me.pnlDetails.TabIndex = 6
        Me.pnlDetails.Visible = False
        '
        'lblDetailPressureLoss10P
        '
        Me.lblDetailPressureLoss10P.Location = New System.Drawing.Point(369, 131)
        Me.lblDetailPressureLoss10P.Name = "lblDetailPressureLoss10P"
        Me.lblDetailPressureLoss10P.Size = New System.Drawing.Size(188, 29)
        Me.lblDetailPressureLoss10P.TabIndex = 59
        Me.lblDetailPressureLoss10P.Text = "DrukVerlies:"
        Me.lblDetailPressureLoss10P.Visible = False
        '
        'lblDetailBrutoSectionValue
        '
        Me.lblDetailBrutoSectionValue.Location = New System.Drawing.Point(169, 117)
        Me.lblDetailBrutoSectionValue.Name = "lblDetailBrutoSectionValue"
        Me.lblDetailBrutoSectionValue.Size = New System.Drawing.Size(108, 13)
        Me.lblDetailBrutoSectionValue.TabIndex = 75
        Me.lblDetailBrutoSectionValue.Text = "m²"
        '
        'lblDetailSectionBruto
        '
        Me.lblDetailSectionBruto.Location = New System.Drawing.Point(37, 115)
        Me.lblDetailSectionBruto.Name = "lblDetailSectionBruto"
        Me.lblDetailSectionBruto.Size = New System.Drawing.Size(131, 17)
        Me.lblDetailSectionBruto.TabIndex = 74
        Me.lblDetailSectionBruto.Text = "Bruto doorlaat:"
        Me.lblDetailSectionBruto.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDetailDhydrValue
        '
        Me.lblDetailDhydrValue.Location = New System.Drawing.Point(572, 65)
        Me.lblDetailDhydrValue.Name = "lblDetailDhydrValue"
        Me.lblDetailDhydrValue.Size = New System.Drawing.Size(116, 13)
        Me.lblDetailDhydrValue.TabIndex = 73
        Me.lblDetailDhydrValue.Text = "m"
        '
        'lblDetailDhydr
        '
        Me.lblDetailDhydr.Location = New System.Drawing.Point(369, 65)
        Me.lblDetailDhydr.Name = "lblDetailDhydr"
        Me.lblDetailDhydr.Size = New System.Drawing.Size(173, 13)
        Me.lblDetailDhydr.TabIndex = 73
        Me.lblDetailDhydr.Text = "Dhydr"
        '
        'LblDetailZetaValue
        '
        Me.LblDetailZetaValue.Location = New System.Drawing.Point(169, 137)
        Me.LblDetailZetaValue.Name = "LblDetailZetaValue"
        Me.LblDetailZetaValue.Size = New System.Drawing.Size(84, 15)
        Me.LblDetailZetaValue.TabIndex = 72
        '
        'LblDetailZeta
        '
        Me.LblDetailZeta.Image = CType(resources.GetObject("LblDetailZeta.Image"), System.Drawing.Image)
        Me.LblDetailZeta.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LblDetailZeta.Location = New System.Drawing.Point(11, 131)
        Me.LblDetailZeta.Name = "LblDetailZeta"
        Me.LblDetailZeta.Size = New System.Drawing.Size(159, 23)
        Me.LblDetailZeta.TabIndex = 71
        Me.LblDetailZeta.Text = "Zeta:"
        Me.LblDetailZeta.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblDetailVentilationSpeedValue
        '
        Me.lblDetailVentilationSpeedValue.Location = New System.Drawing.Point(572, 41)
        Me.lblDetailVentilationSpeedValue.Name = "lblDetailVentilationSpeedValue"
        Me.lblDetailVentilationSpeedValue.Size = New System.Drawing.Size(61, 15)
        Me.lblDetailVentilationSpeedValue.TabIndex = 70
        Me.lblDetailVentilationSpeedValue.Text = "1 m/s"
        '
        'lblDetailVentilationSpeed
        '
        Me.lblDetailVentilationSpeed.Location = New System.Drawing.Point(369, 43)
        Me.lblDetailVentilationSpeed.Name = "lblDetailVentilationSpeed"
        Me.lblDetailVentilationSpeed.Size = New System.Drawing.Size(173, 13)
        Me.lblDetailVentilationSpeed.TabIndex = 69
        Me.lblDetailVentilationSpeed.Text = "Snelheid:"
        '
        'lblDetailSpeed2
        '
        Me.lblDetailSpeed2.Location = New System.Drawing.Point(369, 21)
        Me.lblDetailSpeed2.Name = "lblDetailSpeed2"
        Me.lblDetailSpeed2.Size = New System.Drawing.Size(188, 12)
        Me.lblDetailSpeed2.TabIndex = 68
        Me.lblDetailSpeed2.Text = "Snelheid:"
        '
        'lblDetailHeightValue
        '
        Me.lblDetailHeightValue.Location = New System.Drawing.Point(169, 71)
        Me.lblDetailHeightValue.Name = "lblDetailHeightValue"
        Me.lblDetailHeightValue.Size = New System.Drawing.Size(55, 15)
        Me.lblDetailHeightValue.TabIndex = 67
        Me.lblDetailHeightValue.Text = "mm"
        '
        'lblDetailWidthValue
        '
        Me.lblDetailWidthValue.Location = New System.Drawing.Point(169, 48)
        Me.lblDetailWidthValue.Name = "lblDetailWidthValue"
        Me.lblDetailWidthValue.Size = New System.Drawing.Size(55, 15)
        Me.lblDetailWidthValue.TabIndex = 66
        Me.lblDetailWidthValue.Text = "mm"
        '
        'lblDetailDiameterValue
        '
        Me.lblDetailDiameterValue.Location = New System.Drawing.Point(169, 27)
        Me.lblDetailDiameterValue.Name = "lblDetailDiameterValue"
        Me.lblDetailDiameterValue.Size = New System.Drawing.Size(55, 15)
        Me.lblDetailDiameterValue.TabIndex = 65
        Me.lblDetailDiameterValue.Text = "mm"
        '
        'lblDetailPressureLossValue
        '
        Me.lblDetailPressureLossValue.Location = New System.Drawing.Point(572, 107)
        Me.lblDetailPressureLossValue.Name = "lblDetailPressureLossValue"
        Me.lblDetailPressureLossValue.Size = New System.Drawing.Size(108, 15)
        Me.lblDetailPressureLossValue.TabIndex = 63
        Me.lblDetailPressureLossValue.Text = "Pa"
        '
        'lblDetailFlowValue
        '
        Me.lblDetailFlowValue.Location = New System.Drawing.Point(572, 85)
        Me.lblDetailFlowValue.Name = "lblDetailFlowValue"
        Me.lblDetailFlowValue.Size = New System.Drawing.Size(108, 15)
        Me.lblDetailFlowValue.TabIndex = 62
        Me.lblDetailFlowValue.Text = "m³/h"
        '
        'lblDetailSectionValue
        '
        Me.lblDetailSectionValue.Location = New System.Drawing.Point(169, 95)
        Me.lblDetailSectionValue.Name = "lblDetailSectionValue"
        Me.lblDetailSectionValue.Size = New System.Drawing.Size(108, 15)
        Me.lblDetailSectionValue.TabIndex = 61
        Me.lblDetailSectionValue.Text = "m²"
        '
        'lblDetailPressureLoss
        '
        Me.lblDetailPressureLoss.Location = New System.Drawing.Point(369, 109)
        Me.lblDetailPressureLoss.Name = "lblDetailPressureLoss"
        Me.lblDetailPressureLoss.Size = New System.Drawing.Size(188, 13)
        Me.lblDetailPressureLoss.TabIndex = 59
        Me.lblDetailPressureLoss.Text = "DrukVerlies:"
        '
        'lblDetailFlow
        '
        Me.lblDetailFlow.Location = New System.Drawing.Point(369, 87)
        Me.lblDetailFlow.Name = "lblDetailFlow"
        Me.lblDetailFlow.Size = New System.Drawing.Size(188, 13)
        Me.lblDetailFlow.TabIndex = 58
        Me.lblDetailFlow.Text = "Debiet:"
        '
        'lblDetailSection
        '
        Me.lblDetailSection.Location = New System.Drawing.Point(37, 93)
        Me.lblDetailSection.Name = "lblDetailSection"
        Me.lblDetailSection.Size = New System.Drawing.Size(133, 15)
        Me.lblDetailSection.TabIndex = 57
        Me.lblDetailSection.Text = "Netto doorlaat:"
        Me.lblDetailSection.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDetailSpeedValue
        '
        Me.lblDetailSpeedValue.Location = New System.Drawing.Point(572, 19)
        Me.lblDetailSpeedValue.Name = "lblDetailSpeedValue"
        Me.lblDetailSpeedValue.Size = New System.Drawing.Size(61, 15)
        Me.lblDetailSpeedValue.TabIndex = 56
        Me.lblDetailSpeedValue.Text = "1 m/s"
        '
        'lblDetailSpeed
        '
        Me.lblDetailSpeed.Location = New System.Drawing.Point(225, 19)
        Me.lblDetailSpeed.Name = "lblDetailSpeed"
        Me.lblDetailSpeed.Size = New System.Drawing.Size(145, 15)
        Me.lblDetailSpeed.TabIndex = 55
        Me.lblDetailSpeed.Text = "Snelheid:"
        '
        'nudDetailSpeed
        '
        Me.nudDetailSpeed.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudDetailSpeed.DecimalPlaces = 1
        Me.nudDetailSpeed.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.nudDetailSpeed.Location = New System.Drawing.Point(229, 36)
        Me.nudDetailSpeed.Maximum = New Decimal(New Integer() {65000, 0, 0, 0})
        Me.nudDetailSpeed.Name = "nudDetailSpeed"
        Me.nudDetailSpeed.Size = New System.Drawing.Size(61, 20)
        Me.nudDetailSpeed.TabIndex = 54
        '
        'lblDetailHeight
        '
        Me.lblDetailHeight.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblDetailHeight.ImageIndex = 1
        Me.lblDetailHeight.ImageList = Me.imgIcons
        Me.lblDetailHeight.Location = New System.Drawing.Point(11, 71)
        Me.lblDetailHeight.Name = "lblDetailHeight"
        Me.lblDetailHeight.Size = New System.Drawing.Size(96, 23)
        Me.lblDetailHeight.TabIndex = 43
        Me.lblDetailHeight.Text = "Hoogte:"
        Me.lblDetailHeight.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'imgIcons
        '
        Me.imgIcons.ImageStream = CType(resources.GetObject("imgIcons.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgIcons.TransparentColor = System.Drawing.Color.Transparent
        Me.imgIcons.Images.SetKeyName(0, "")
        Me.imgIcons.Images.SetKeyName(1, "")
        Me.imgIcons.Images.SetKeyName(2, "")
        Me.imgIcons.Images.SetKeyName(3, "")
        Me.imgIcons.Images.SetKeyName(4, "")
        '
        'lblDetailWidth
        '
        Me.lblDetailWidth.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblDetailWidth.ImageIndex = 0
        Me.lblDetailWidth.ImageList = Me.imgIcons
        Me.lblDetailWidth.Location = New System.Drawing.Point(11, 48)
        Me.lblDetailWidth.Name = "lblDetailWidth"
        Me.lblDetailWidth.Size = New System.Drawing.Size(96, 23)
        Me.lblDetailWidth.TabIndex = 42
        Me.lblDetailWidth.Text = "Breedte:"
        Me.lblDetailWidth.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblDetailDiameter
        '
        Me.lblDetailDiameter.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblDetailDiameter.ImageIndex = 2
        Me.lblDetailDiameter.ImageList = Me.imgIcons
        Me.lblDetailDiameter.Location = New System.Drawing.Point(11, 27)
        Me.lblDetailDiameter.Name = "lblDetailDiameter"
        Me.lblDetailDiameter.Size = New System.Drawing.Size(104, 21)
        Me.lblDetailDiameter.TabIndex = 41
        Me.lblDetailDiameter.Text = "Diameter:"
        Me.lblDetailDiameter.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblDetailms
        '
        Me.lblDetailms.Location = New System.Drawing.Point(296, 39)
        Me.lblDetailms.Name = "lblDetailms"
        Me.lblDetailms.Size = New System.Drawing.Size(44, 15)
        Me.lblDetailms.TabIndex = 56
        Me.lblDetailms.Text = "m/s"
        '
        'lblDetailPressureLossValue10P
        '
        Me.lblDetailPressureLossValue10P.Location = New System.Drawing.Point(572, 127)
        Me.lblDetailPressureLossValue10P.Name = "lblDetailPressureLossValue10P"
        Me.lblDetailPressureLossValue10P.Size = New System.Drawing.Size(108, 17)
        Me.lblDetailPressureLossValue10P.TabIndex = 63
        Me.lblDetailPressureLossValue10P.Text = "Pa"
        Me.lblDetailPressureLossValue10P.Visible = False
        '
        'lblDetailAcousticPowerValue
        '
        Me.lblDetailAcousticPowerValue.Location = New System.Drawing.Point(572, 131)
        Me.lblDetailAcousticPowerValue.Name = "lblDetailAcousticPowerValue"
        Me.lblDetailAcousticPowerValue.Size = New System.Drawing.Size(108, 15)
        Me.lblDetailAcousticPowerValue.TabIndex = 64
        Me.lblDetailAcousticPowerValue.Text = "dB(A)"
        '
        'lblDetailAcousticPower
        '
        Me.lblDetailAcousticPower.Location = New System.Drawing.Point(369, 129)
        Me.lblDetailAcousticPower.Name = "lblDetailAcousticPower"
        Me.lblDetailAcousticPower.Size = New System.Drawing.Size(188, 27)
        Me.lblDetailAcousticPower.TabIndex = 60
        Me.lblDetailAcousticPower.Text = "Akoestisch Vermogen:"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.picPictureBox3)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(131, 169)
        Me.Panel1.TabIndex = 0
        '
        'picPictureBox3
        '
        Me.picPictureBox3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.picPictureBox3.Image = CType(resources.GetObject("picPictureBox3.Image"), System.Drawing.Image)
        Me.picPictureBox3.Location = New System.Drawing.Point(0, 65)
        Me.picPictureBox3.Name = "picPictureBox3"
        Me.picPictureBox3.Size = New System.Drawing.Size(131, 105)
        Me.picPictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picPictureBox3.TabIndex = 4
        Me.picPictureBox3.TabStop = False
        '
        'pnlLeft
        '
        Me.pnlLeft.AutoScroll = True
        Me.pnlLeft.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.pnlLeft.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlLeft.Controls.Add(Me.pnlOptions)
        Me.pnlLeft.Controls.Add(Me.NavBarControl1)
        Me.pnlLeft.Controls.Add(Me.pnlSelection)
        Me.pnlLeft.Controls.Add(Me.picDeveloper)
        Me.pnlLeft.Controls.Add(Me.lblDeveloped)
        Me.pnlLeft.Controls.Add(Me.lblDisclaimer)
        Me.pnlLeft.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlLeft.Location = New System.Drawing.Point(0, 0)
        Me.pnlLeft.Name = "pnlLeft"
        Me.pnlLeft.Size = New System.Drawing.Size(242, 661)
        Me.pnlLeft.TabIndex = 0
        '
        'pnlOptions
        '
        Me.pnlOptions.Controls.Add(Me.btnShowReport)
        Me.pnlOptions.Controls.Add(Me.btnPrint)
        Me.pnlOptions.Controls.Add(Me.btnShowResults)
        Me.pnlOptions.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlOptions.Location = New System.Drawing.Point(0, 464)
        Me.pnlOptions.Name = "pnlOptions"
        Me.pnlOptions.Size = New System.Drawing.Size(240, 129)
        Me.pnlOptions.TabIndex = 0
        '
        'btnShowReport
        '
        Me.btnShowReport.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnShowReport.Appearance.BackColor = System.Drawing.Color.Red
        Me.btnShowReport.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btnShowReport.Appearance.Options.UseBackColor = True
        Me.btnShowReport.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnShowReport.Image = CType(resources.GetObject("btnShowReport.Image"), System.Drawing.Image)
        Me.btnShowReport.Location = New System.Drawing.Point(7, 49)
        Me.btnShowReport.Name = "btnShowReport"
        Me.btnShowReport.Size = New System.Drawing.Size(228, 35)
        Me.btnShowReport.TabIndex = 0
        Me.btnShowReport.Text = "Show Report"
        '
        'btnPrint
        '
        Me.btnPrint.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnPrint.DropDownControl = Me.popmnuPrint
        Me.btnPrint.Image = CType(resources.GetObject("btnPrint.Image"), System.Drawing.Image)
        Me.btnPrint.Location = New System.Drawing.Point(7, 89)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(228, 35)
        Me.btnPrint.TabIndex = 0
        Me.btnPrint.Text = "Print"
        '
        'popmnuPrint
        '
        Me.popmnuPrint.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnPrintSetup), New DevExpress.XtraBars.LinkPersistInfo(Me.btnPrintPreview)})
        Me.popmnuPrint.Manager = Me.BarManager1
        Me.popmnuPrint.Name = "popmnuPrint"
        '
        'btnPrintSetup
        '
        Me.btnPrintSetup.Caption = "Print Setup"
        Me.btnPrintSetup.Glyph = CType(resources.GetObject("btnPrintSetup.Glyph"), System.Drawing.Image)
        Me.btnPrintSetup.Id = 2
        Me.btnPrintSetup.Name = "btnPrintSetup"
        '
        'btnPrintPreview
        '
        Me.btnPrintPreview.Caption = "Print Preview"
        Me.btnPrintPreview.Glyph = CType(resources.GetObject("btnPrintPreview.Glyph"), System.Drawing.Image)
        Me.btnPrintPreview.Id = 3
        Me.btnPrintPreview.Name = "btnPrintPreview"
        '
        'BarManager1
        '
        Me.BarManager1.DockControls.Add(Me.barDockControlTop)
        Me.BarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.BarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.BarManager1.DockControls.Add(Me.barDockControlRight)
        Me.BarManager1.DockManager = Me.DockManager1
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarSubItem1, Me.BarStaticItem1, Me.btnPrintSetup, Me.btnPrintPreview})
        Me.BarManager1.MaxItemId = 4
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Size = New System.Drawing.Size(1112, 0)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 688)
        Me.barDockControlBottom.Size = New System.Drawing.Size(1112, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 688)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(1112, 0)
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 688)
        '
        'DockManager1
        '
        Me.DockManager1.Form = Me
        Me.DockManager1.MenuManager = Me.BarManager1
        Me.DockManager1.RootPanels.AddRange(New DevExpress.XtraBars.Docking.DockPanel() {Me.dockSelection, Me.dockDetails, Me.panelContainer1})
        Me.DockManager1.TopZIndexControls.AddRange(New String() {"DevExpress.XtraBars.BarDockControl", "DevExpress.XtraBars.StandaloneBarDockControl", "System.Windows.Forms.StatusBar", "DevExpress.XtraBars.Ribbon.RibbonStatusBar", "DevExpress.XtraBars.Ribbon.RibbonControl"})
        '
        'dockSelection
        '
        Me.dockSelection.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.dockSelection.Appearance.Options.UseBackColor = True
        Me.dockSelection.Controls.Add(Me.DockPanel1_Container)
        Me.dockSelection.Dock = DevExpress.XtraBars.Docking.DockingStyle.Left
        Me.dockSelection.ID = New System.Guid("c59f31d9-b9cc-45f7-841b-501203c9e397")
        Me.dockSelection.Location = New System.Drawing.Point(0, 0)
        Me.dockSelection.Name = "dockSelection"
        Me.dockSelection.Options.AllowDockBottom = False
        Me.dockSelection.Options.AllowDockFill = False
        Me.dockSelection.Options.AllowDockRight = False
        Me.dockSelection.Options.AllowDockTop = False
        Me.dockSelection.Options.AllowFloating = False
        Me.dockSelection.Options.FloatOnDblClick = False
        Me.dockSelection.Options.ShowAutoHideButton = False
        Me.dockSelection.Options.ShowCloseButton = False
        Me.dockSelection.Options.ShowMaximizeButton = False
        Me.dockSelection.OriginalSize = New System.Drawing.Size(250, 200)
        Me.dockSelection.Size = New System.Drawing.Size(250, 688)
        Me.dockSelection.Text = "Selectie"
        '
        'DockPanel1_Container
        '
        Me.DockPanel1_Container.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DockPanel1_Container.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.DockPanel1_Container.Controls.Add(Me.pnlLeft)
        Me.DockPanel1_Container.Location = New System.Drawing.Point(4, 23)
        Me.DockPanel1_Container.MinimumSize = New System.Drawing.Size(169, 0)
        Me.DockPanel1_Container.Name = "DockPanel1_Container"
        Me.DockPanel1_Container.Size = New System.Drawing.Size(242, 661)
        Me.DockPanel1_Container.TabIndex = 0
        '
        'dockImageOut
        '
        Me.dockImageOut.Appearance.BackColor = System.Drawing.Color.White
        Me.dockImageOut.Appearance.Options.UseBackColor = True
        Me.dockImageOut.Controls.Add(Me.ControlContainer1)
        Me.dockImageOut.Dock = DevExpress.XtraBars.Docking.DockingStyle.Fill
        Me.dockImageOut.FloatVertical = True
        Me.dockImageOut.ID = New System.Guid("2a66eccb-a596-44de-be41-d435ce5ea3a8")
        Me.dockImageOut.Location = New System.Drawing.Point(0, 0)
        Me.dockImageOut.Name = "dockImageOut"
        Me.dockImageOut.OriginalSize = New System.Drawing.Size(200, 200)
        Me.dockImageOut.Size = New System.Drawing.Size(200, 246)
        Me.dockImageOut.Text = "Afbeelding"
        '
        'ControlContainer1
        '
        Me.ControlContainer1.Controls.Add(Me.picCurveImageOut)
        Me.ControlContainer1.Location = New System.Drawing.Point(4, 23)
        Me.ControlContainer1.Name = "ControlContainer1"
        Me.ControlContainer1.Size = New System.Drawing.Size(192, 219)
        Me.ControlContainer1.TabIndex = 0
        '
        'picCurveImageOut
        '
        Me.picCurveImageOut.BackgroundImage = CType(resources.GetObject("picCurveImageOut.BackgroundImage"), System.Drawing.Image)
        Me.picCurveImageOut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.picCurveImageOut.Dock = System.Windows.Forms.DockStyle.Fill
        Me.picCurveImageOut.Location = New System.Drawing.Point(0, 0)
        Me.picCurveImageOut.Name = "picCurveImageOut"
        Me.picCurveImageOut.Size = New System.Drawing.Size(192, 219)
        Me.picCurveImageOut.TabIndex = 0
        Me.picCurveImageOut.TabStop = False
        '
        'dockImageIn
        '
        Me.dockImageIn.Appearance.BackColor = System.Drawing.Color.White
        Me.dockImageIn.Appearance.Options.UseBackColor = True
        Me.dockImageIn.Controls.Add(Me.DockPanel3_Container)
        Me.dockImageIn.Dock = DevExpress.XtraBars.Docking.DockingStyle.Fill
        Me.dockImageIn.ID = New System.Guid("2b20365e-06a6-41d1-9aa2-2752f5cb02bc")
        Me.dockImageIn.Location = New System.Drawing.Point(0, 246)
        Me.dockImageIn.Name = "dockImageIn"
        Me.dockImageIn.OriginalSize = New System.Drawing.Size(200, 200)
        Me.dockImageIn.Size = New System.Drawing.Size(200, 246)
        Me.dockImageIn.Text = "Afbeelding"
        '
        'DockPanel3_Container
        '
        Me.DockPanel3_Container.Controls.Add(Me.picCurveImageIn)
        Me.DockPanel3_Container.Location = New System.Drawing.Point(4, 23)
        Me.DockPanel3_Container.Name = "DockPanel3_Container"
        Me.DockPanel3_Container.Size = New System.Drawing.Size(192, 219)
        Me.DockPanel3_Container.TabIndex = 0
        '
        'picCurveImageIn
        '
        Me.picCurveImageIn.BackgroundImage = CType(resources.GetObject("picCurveImageIn.BackgroundImage"), System.Drawing.Image)
        Me.picCurveImageIn.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.picCurveImageIn.Dock = System.Windows.Forms.DockStyle.Fill
        Me.picCurveImageIn.Location = New System.Drawing.Point(0, 0)
        Me.picCurveImageIn.Name = "picCurveImageIn"
        Me.picCurveImageIn.Size = New System.Drawing.Size(192, 219)
        Me.picCurveImageIn.TabIndex = 0
        Me.picCurveImageIn.TabStop = False
        '
        'BarSubItem1
        '
        Me.BarSubItem1.Caption = "Print Setup"
        Me.BarSubItem1.Id = 0
        Me.BarSubItem1.Name = "BarSubItem1"
        '
        'BarStaticItem1
        '
        Me.BarStaticItem1.Caption = "Print Screenshot"
        Me.BarStaticItem1.Id = 1
        Me.BarStaticItem1.Name = "BarStaticItem1"
        Me.BarStaticItem1.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'btnShowResults
        '
        Me.btnShowResults.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnShowResults.Appearance.BackColor = System.Drawing.Color.Red
        Me.btnShowResults.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btnShowResults.Appearance.Options.UseBackColor = True
        Me.btnShowResults.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnShowResults.Image = CType(resources.GetObject("btnShowResults.Image"), System.Drawing.Image)
        Me.btnShowResults.Location = New System.Drawing.Point(7, 8)
        Me.btnShowResults.Name = "btnShowResults"
        Me.btnShowResults.Size = New System.Drawing.Size(228, 35)
        Me.btnShowResults.TabIndex = 0
        Me.btnShowResults.Text = "Show Results"
        '
        'NavBarControl1
        '
        Me.NavBarControl1.ActiveGroup = Me.navGrpAirFlow
        Me.NavBarControl1.Controls.Add(Me.NavBarGroupControlContainer2)
        Me.NavBarControl1.Controls.Add(Me.NavBarGroupControlContainer3)
        Me.NavBarControl1.Controls.Add(Me.NavBarGroupControlContainer1)
        Me.NavBarControl1.Controls.Add(Me.NavBarGroupControlContainer4)
        Me.NavBarControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.NavBarControl1.Groups.AddRange(New DevExpress.XtraNavBar.NavBarGroup() {Me.navGrpSizes, Me.navGrpVentilation, Me.navGrpAirSpeed, Me.navGrpAirFlow})
        Me.NavBarControl1.LargeImages = Me.imgListNav
        Me.NavBarControl1.Location = New System.Drawing.Point(0, 44)
        Me.NavBarControl1.Name = "NavBarControl1"
        Me.NavBarControl1.OptionsNavPane.ExpandedWidth = 240
        Me.NavBarControl1.PaintStyleKind = DevExpress.XtraNavBar.NavBarViewKind.NavigationPane
        Me.NavBarControl1.Size = New System.Drawing.Size(240, 420)
        Me.NavBarControl1.SmallImages = Me.imgListNav
        Me.NavBarControl1.TabIndex = 0
        Me.NavBarControl1.Text = "NavBarControl1"
        Me.NavBarControl1.View = New DevExpress.XtraNavBar.ViewInfo.StandardSkinNavigationPaneViewInfoRegistrator("Seven Classic")
        '
        'navGrpAirFlow
        '
        Me.navGrpAirFlow.Caption = "Luchtdebiet"
        Me.navGrpAirFlow.ControlContainer = Me.NavBarGroupControlContainer4
        Me.navGrpAirFlow.Expanded = True
        Me.navGrpAirFlow.GroupClientHeight = 183
        Me.navGrpAirFlow.GroupStyle = DevExpress.XtraNavBar.NavBarGroupStyle.ControlContainer
        Me.navGrpAirFlow.LargeImageIndex = 3
        Me.navGrpAirFlow.Name = "navGrpAirFlow"
        Me.navGrpAirFlow.SmallImageIndex = 3
        '
        'NavBarGroupControlContainer4
        '
        Me.NavBarGroupControlContainer4.Controls.Add(Me.rangeTrkSpeed)
        Me.NavBarGroupControlContainer4.Controls.Add(Me.lblFlowValue)
        Me.NavBarGroupControlContainer4.Controls.Add(Me.lblMinSpeed)
        Me.NavBarGroupControlContainer4.Controls.Add(Me.lblFlow)
        Me.NavBarGroupControlContainer4.Controls.Add(Me.nudFlow)
        Me.NavBarGroupControlContainer4.Controls.Add(Me.lblMinSpeedValue)
        Me.NavBarGroupControlContainer4.Controls.Add(Me.lblMaxSpeedValue)
        Me.NavBarGroupControlContainer4.Controls.Add(Me.lblMaxSpeed)
        Me.NavBarGroupControlContainer4.Name = "NavBarGroupControlContainer4"
        Me.NavBarGroupControlContainer4.Size = New System.Drawing.Size(238, 183)
        Me.NavBarGroupControlContainer4.TabIndex = 4
        '
        'rangeTrkSpeed
        '
        Me.rangeTrkSpeed.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rangeTrkSpeed.EditValue = New DevExpress.XtraEditors.Repository.TrackBarRange(0, 0)
        Me.rangeTrkSpeed.Location = New System.Drawing.Point(13, 28)
        Me.rangeTrkSpeed.Name = "rangeTrkSpeed"
        Me.rangeTrkSpeed.Size = New System.Drawing.Size(217, 45)
        Me.rangeTrkSpeed.TabIndex = 1
        '
        'lblFlowValue
        '
        Me.lblFlowValue.Location = New System.Drawing.Point(120, 128)
        Me.lblFlowValue.Name = "lblFlowValue"
        Me.lblFlowValue.Size = New System.Drawing.Size(69, 15)
        Me.lblFlowValue.TabIndex = 44
        Me.lblFlowValue.Text = "0 m³/h"
        '
        'lblMinSpeed
        '
        Me.lblMinSpeed.Location = New System.Drawing.Point(14, 11)
        Me.lblMinSpeed.Name = "lblMinSpeed"
        Me.lblMinSpeed.Size = New System.Drawing.Size(187, 15)
        Me.lblMinSpeed.TabIndex = 37
        Me.lblMinSpeed.Text = "Minimum Snelheid"
        '
        'lblFlow
        '
        Me.lblFlow.Location = New System.Drawing.Point(14, 107)
        Me.lblFlow.Name = "lblFlow"
        Me.lblFlow.Size = New System.Drawing.Size(177, 15)
        Me.lblFlow.TabIndex = 43
        Me.lblFlow.Text = "Debiet"
        '
        'nudFlow
        '
        Me.nudFlow.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudFlow.Increment = New Decimal(New Integer() {50, 0, 0, 0})
        Me.nudFlow.Location = New System.Drawing.Point(14, 123)
        Me.nudFlow.Maximum = New Decimal(New Integer() {50000, 0, 0, 0})
        Me.nudFlow.Name = "nudFlow"
        Me.nudFlow.Size = New System.Drawing.Size(98, 20)
        Me.nudFlow.TabIndex = 42
        '
        'lblMinSpeedValue
        '
        Me.lblMinSpeedValue.Location = New System.Drawing.Point(16, 75)
        Me.lblMinSpeedValue.Name = "lblMinSpeedValue"
        Me.lblMinSpeedValue.Size = New System.Drawing.Size(69, 15)
        Me.lblMinSpeedValue.TabIndex = 38
        Me.lblMinSpeedValue.Text = "1 m/s"
        '
        'lblMaxSpeedValue
        '
        Me.lblMaxSpeedValue.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblMaxSpeedValue.Location = New System.Drawing.Point(166, 75)
        Me.lblMaxSpeedValue.Name = "lblMaxSpeedValue"
        Me.lblMaxSpeedValue.Size = New System.Drawing.Size(69, 15)
        Me.lblMaxSpeedValue.TabIndex = 41
        Me.lblMaxSpeedValue.Text = "1 m/s"
        '
        'lblMaxSpeed
        '
        Me.lblMaxSpeed.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblMaxSpeed.Location = New System.Drawing.Point(64, 0)
        Me.lblMaxSpeed.Name = "lblMaxSpeed"
        Me.lblMaxSpeed.Size = New System.Drawing.Size(177, 15)
        Me.lblMaxSpeed.TabIndex = 39
        Me.lblMaxSpeed.Text = "Maximum Snelheid"
        '
        'NavBarGroupControlContainer2
        '
        Me.NavBarGroupControlContainer2.Controls.Add(Me.cboxHeight)
        Me.NavBarGroupControlContainer2.Controls.Add(Me.cboxDiameter)
        Me.NavBarGroupControlContainer2.Controls.Add(Me.cboxWidth)
        Me.NavBarGroupControlContainer2.Controls.Add(Me.trkAirSpeed)
        Me.NavBarGroupControlContainer2.Controls.Add(Me.lblAirHeightValue)
        Me.NavBarGroupControlContainer2.Controls.Add(Me.lblAirWidthValue)
        Me.NavBarGroupControlContainer2.Controls.Add(Me.lblAirDiameterValue)
        Me.NavBarGroupControlContainer2.Controls.Add(Me.lblAirHeight)
        Me.NavBarGroupControlContainer2.Controls.Add(Me.lblAirWidth)
        Me.NavBarGroupControlContainer2.Controls.Add(Me.lblAirDiameter)
        Me.NavBarGroupControlContainer2.Controls.Add(Me.lblAirSpeedValue)
        Me.NavBarGroupControlContainer2.Controls.Add(Me.lblAirSpeed)
        Me.NavBarGroupControlContainer2.Name = "NavBarGroupControlContainer2"
        Me.NavBarGroupControlContainer2.Size = New System.Drawing.Size(238, 183)
        Me.NavBarGroupControlContainer2.TabIndex = 1
        '
        'cboxHeight
        '
        Me.cboxHeight.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboxHeight.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cboxHeight.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboxHeight.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboxHeight.FormattingEnabled = True
        Me.cboxHeight.Location = New System.Drawing.Point(15, 134)
        Me.cboxHeight.Name = "cboxHeight"
        Me.cboxHeight.Size = New System.Drawing.Size(169, 21)
        Me.cboxHeight.TabIndex = 78
        '
        'cboxDiameter
        '
        Me.cboxDiameter.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboxDiameter.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cboxDiameter.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboxDiameter.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboxDiameter.FormattingEnabled = True
        Me.cboxDiameter.Location = New System.Drawing.Point(15, 84)
        Me.cboxDiameter.Name = "cboxDiameter"
        Me.cboxDiameter.Size = New System.Drawing.Size(169, 21)
        Me.cboxDiameter.TabIndex = 78
        '
        'cboxWidth
        '
        Me.cboxWidth.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cboxWidth.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboxWidth.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboxWidth.FormattingEnabled = True
        Me.cboxWidth.Location = New System.Drawing.Point(15, 84)
        Me.cboxWidth.Name = "cboxWidth"
        Me.cboxWidth.Size = New System.Drawing.Size(139, 21)
        Me.cboxWidth.TabIndex = 78
        '
        'trkAirSpeed
        '
        Me.trkAirSpeed.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trkAirSpeed.EditValue = Nothing
        Me.trkAirSpeed.Location = New System.Drawing.Point(11, 20)
        Me.trkAirSpeed.Name = "trkAirSpeed"
        Me.trkAirSpeed.Size = New System.Drawing.Size(161, 45)
        Me.trkAirSpeed.TabIndex = 0
        '
        'lblAirHeightValue
        '
        Me.lblAirHeightValue.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblAirHeightValue.Location = New System.Drawing.Point(182, 137)
        Me.lblAirHeightValue.Name = "lblAirHeightValue"
        Me.lblAirHeightValue.Size = New System.Drawing.Size(56, 15)
        Me.lblAirHeightValue.TabIndex = 105
        Me.lblAirHeightValue.Text = "mm"
        '
        'lblAirWidthValue
        '
        Me.lblAirWidthValue.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblAirWidthValue.Location = New System.Drawing.Point(182, 89)
        Me.lblAirWidthValue.Name = "lblAirWidthValue"
        Me.lblAirWidthValue.Size = New System.Drawing.Size(53, 15)
        Me.lblAirWidthValue.TabIndex = 104
        Me.lblAirWidthValue.Text = "mm"
        '
        'lblAirDiameterValue
        '
        Me.lblAirDiameterValue.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblAirDiameterValue.Location = New System.Drawing.Point(184, 89)
        Me.lblAirDiameterValue.Name = "lblAirDiameterValue"
        Me.lblAirDiameterValue.Size = New System.Drawing.Size(53, 15)
        Me.lblAirDiameterValue.TabIndex = 103
        Me.lblAirDiameterValue.Text = "mm"
        '
        'lblAirHeight
        '
        Me.lblAirHeight.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblAirHeight.ImageIndex = 1
        Me.lblAirHeight.ImageList = Me.imgIcons
        Me.lblAirHeight.Location = New System.Drawing.Point(18, 113)
        Me.lblAirHeight.Name = "lblAirHeight"
        Me.lblAirHeight.Size = New System.Drawing.Size(84, 15)
        Me.lblAirHeight.TabIndex = 102
        Me.lblAirHeight.Text = "Hoogte:"
        Me.lblAirHeight.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblAirWidth
        '
        Me.lblAirWidth.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblAirWidth.ImageIndex = 0
        Me.lblAirWidth.ImageList = Me.imgIcons
        Me.lblAirWidth.Location = New System.Drawing.Point(20, 65)
        Me.lblAirWidth.Name = "lblAirWidth"
        Me.lblAirWidth.Size = New System.Drawing.Size(85, 15)
        Me.lblAirWidth.TabIndex = 101
        Me.lblAirWidth.Text = "Breedte:"
        Me.lblAirWidth.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblAirDiameter
        '
        Me.lblAirDiameter.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblAirDiameter.ImageIndex = 2
        Me.lblAirDiameter.ImageList = Me.imgIcons
        Me.lblAirDiameter.Location = New System.Drawing.Point(18, 65)
        Me.lblAirDiameter.Name = "lblAirDiameter"
        Me.lblAirDiameter.Size = New System.Drawing.Size(92, 15)
        Me.lblAirDiameter.TabIndex = 100
        Me.lblAirDiameter.Text = "Diameter:"
        Me.lblAirDiameter.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblAirSpeedValue
        '
        Me.lblAirSpeedValue.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblAirSpeedValue.Location = New System.Drawing.Point(182, 25)
        Me.lblAirSpeedValue.Name = "lblAirSpeedValue"
        Me.lblAirSpeedValue.Size = New System.Drawing.Size(68, 15)
        Me.lblAirSpeedValue.TabIndex = 99
        Me.lblAirSpeedValue.Text = "1 m/s"
        '
        'lblAirSpeed
        '
        Me.lblAirSpeed.Location = New System.Drawing.Point(20, 9)
        Me.lblAirSpeed.Name = "lblAirSpeed"
        Me.lblAirSpeed.Size = New System.Drawing.Size(177, 15)
        Me.lblAirSpeed.TabIndex = 98
        Me.lblAirSpeed.Text = "Aanstroom Snelheid"
        '
        'NavBarGroupControlContainer3
        '
        Me.NavBarGroupControlContainer3.Controls.Add(Me.lblSpeedValue)
        Me.NavBarGroupControlContainer3.Controls.Add(Me.lblMinFlow)
        Me.NavBarGroupControlContainer3.Controls.Add(Me.lblSpeed)
        Me.NavBarGroupControlContainer3.Controls.Add(Me.nudSpeed)
        Me.NavBarGroupControlContainer3.Controls.Add(Me.lblMinFlowValue)
        Me.NavBarGroupControlContainer3.Controls.Add(Me.lblMaxFlowValue)
        Me.NavBarGroupControlContainer3.Controls.Add(Me.lblMaxFlow)
        Me.NavBarGroupControlContainer3.Controls.Add(Me.rangeTrkFlow)
        Me.NavBarGroupControlContainer3.Name = "NavBarGroupControlContainer3"
        Me.NavBarGroupControlContainer3.Size = New System.Drawing.Size(238, 183)
        Me.NavBarGroupControlContainer3.TabIndex = 3
        '
        'lblSpeedValue
        '
        Me.lblSpeedValue.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblSpeedValue.Location = New System.Drawing.Point(151, 123)
        Me.lblSpeedValue.Name = "lblSpeedValue"
        Me.lblSpeedValue.Size = New System.Drawing.Size(61, 15)
        Me.lblSpeedValue.TabIndex = 53
        Me.lblSpeedValue.Text = "1 m/s"
        '
        'lblMinFlow
        '
        Me.lblMinFlow.Location = New System.Drawing.Point(10, 24)
        Me.lblMinFlow.Name = "lblMinFlow"
        Me.lblMinFlow.Size = New System.Drawing.Size(177, 15)
        Me.lblMinFlow.TabIndex = 46
        Me.lblMinFlow.Text = "Minimum Debiet"
        '
        'lblSpeed
        '
        Me.lblSpeed.Location = New System.Drawing.Point(15, 104)
        Me.lblSpeed.Name = "lblSpeed"
        Me.lblSpeed.Size = New System.Drawing.Size(177, 15)
        Me.lblSpeed.TabIndex = 52
        Me.lblSpeed.Text = "Snelheid"
        '
        'nudSpeed
        '
        Me.nudSpeed.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.nudSpeed.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudSpeed.Cursor = System.Windows.Forms.Cursors.Default
        Me.nudSpeed.DecimalPlaces = 1
        Me.nudSpeed.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.nudSpeed.Location = New System.Drawing.Point(15, 120)
        Me.nudSpeed.Maximum = New Decimal(New Integer() {12, 0, 0, 0})
        Me.nudSpeed.Name = "nudSpeed"
        Me.nudSpeed.Size = New System.Drawing.Size(128, 20)
        Me.nudSpeed.TabIndex = 51
        '
        'lblMinFlowValue
        '
        Me.lblMinFlowValue.Location = New System.Drawing.Point(20, 85)
        Me.lblMinFlowValue.Name = "lblMinFlowValue"
        Me.lblMinFlowValue.Size = New System.Drawing.Size(69, 15)
        Me.lblMinFlowValue.TabIndex = 47
        Me.lblMinFlowValue.Text = "0 m³/h"
        '
        'lblMaxFlowValue
        '
        Me.lblMaxFlowValue.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblMaxFlowValue.Location = New System.Drawing.Point(desiredResolution, 85)
        Me.lblMaxFlowValue.Name = "lblMaxFlowValue"
        Me.lblMaxFlowValue.Size = New System.Drawing.Size(69, 15)
        Me.lblMaxFlowValue.TabIndex = 50
        Me.lblMaxFlowValue.Text = "0 m³/h"
        Me.lblMaxFlowValue.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblMaxFlow
        '
        Me.lblMaxFlow.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblMaxFlow.Location = New System.Drawing.Point(120, 8)
        Me.lblMaxFlow.Name = "lblMaxFlow"
        Me.lblMaxFlow.Size = New System.Drawing.Size(177, 15)
        Me.lblMaxFlow.TabIndex = 48
        Me.lblMaxFlow.Text = "Maximum Debiet"
        '
        'rangeTrkFlow
        '
        Me.rangeTrkFlow.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rangeTrkFlow.EditValue = New DevExpress.XtraEditors.Repository.TrackBarRange(0, 0)
        Me.rangeTrkFlow.Location = New System.Drawing.Point(10, 43)
        Me.rangeTrkFlow.Name = "rangeTrkFlow"
        Me.rangeTrkFlow.Size = New System.Drawing.Size(212, 45)
        Me.rangeTrkFlow.TabIndex = 0
        '
        'NavBarGroupControlContainer1
        '
        Me.NavBarGroupControlContainer1.Name = "NavBarGroupControlContainer1"
        Me.NavBarGroupControlContainer1.Size = New System.Drawing.Size(238, 183)
        Me.NavBarGroupControlContainer1.TabIndex = 2
        '
        'navGrpSizes
        '
        Me.navGrpSizes.Caption = "Afmeting"
        Me.navGrpSizes.ControlContainer = Me.NavBarGroupControlContainer1
        Me.navGrpSizes.GroupCaptionUseImage = DevExpress.XtraNavBar.NavBarImage.Large
        Me.navGrpSizes.GroupClientHeight = 80
        Me.navGrpSizes.GroupStyle = DevExpress.XtraNavBar.NavBarGroupStyle.ControlContainer
        Me.navGrpSizes.LargeImageIndex = 0
        Me.navGrpSizes.Name = "navGrpSizes"
        Me.navGrpSizes.SmallImageIndex = 0
        '
        'navGrpVentilation
        '
        Me.navGrpVentilation.Caption = "Aanstroomsnelheid"
        Me.navGrpVentilation.ControlContainer = Me.NavBarGroupControlContainer2
        Me.navGrpVentilation.GroupClientHeight = 183
        Me.navGrpVentilation.GroupStyle = DevExpress.XtraNavBar.NavBarGroupStyle.ControlContainer
        Me.navGrpVentilation.LargeImageIndex = 1
        Me.navGrpVentilation.Name = "navGrpVentilation"
        Me.navGrpVentilation.SmallImageIndex = 1
        '
        'navGrpAirSpeed
        '
        Me.navGrpAirSpeed.Caption = "LuchtSnelheid"
        Me.navGrpAirSpeed.ControlContainer = Me.NavBarGroupControlContainer3
        Me.navGrpAirSpeed.GroupClientHeight = 183
        Me.navGrpAirSpeed.GroupStyle = DevExpress.XtraNavBar.NavBarGroupStyle.ControlContainer
        Me.navGrpAirSpeed.LargeImageIndex = 2
        Me.navGrpAirSpeed.Name = "navGrpAirSpeed"
        Me.navGrpAirSpeed.SmallImageIndex = 2
        '
        'imgListNav
        '
        Me.imgListNav.ImageStream = CType(resources.GetObject("imgListNav.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgListNav.TransparentColor = System.Drawing.Color.Transparent
        Me.imgListNav.Images.SetKeyName(0, "size.ico")
        Me.imgListNav.Images.SetKeyName(1, "speed.ico")
        Me.imgListNav.Images.SetKeyName(2, "air.ico")
        Me.imgListNav.Images.SetKeyName(3, "flow.ico")
        '
        'pnlSelection
        '
        Me.pnlSelection.Controls.Add(Me.cboxTypeSelection)
        Me.pnlSelection.Controls.Add(Me.btnRefresh)
        Me.pnlSelection.Controls.Add(Me.lblType)
        Me.pnlSelection.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlSelection.Location = New System.Drawing.Point(0, 0)
        Me.pnlSelection.Name = "pnlSelection"
        Me.pnlSelection.Size = New System.Drawing.Size(240, 44)
        Me.pnlSelection.TabIndex = 5
        '
        'cboxTypeSelection
        '
        Me.cboxTypeSelection.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cboxTypeSelection.Dock = System.Windows.Forms.DockStyle.Left
        Me.cboxTypeSelection.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboxTypeSelection.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboxTypeSelection.FormattingEnabled = True
        Me.cboxTypeSelection.Location = New System.Drawing.Point(0, 23)
        Me.cboxTypeSelection.Name = "cboxTypeSelection"
        Me.cboxTypeSelection.Size = New System.Drawing.Size(172, 21)
        Me.cboxTypeSelection.TabIndex = 77
        '
        'btnRefresh
        '
        Me.btnRefresh.FlatAppearance.BorderSize = 0
        Me.btnRefresh.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnRefresh.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRefresh.Image = CType(resources.GetObject("btnRefresh.Image"), System.Drawing.Image)
        Me.btnRefresh.Location = New System.Drawing.Point(177, 23)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Size = New System.Drawing.Size(19, 21)
        Me.btnRefresh.TabIndex = 34
        Me.btnRefresh.UseVisualStyleBackColor = True
        Me.btnRefresh.Visible = False
        '
        'lblType
        '
        Me.lblType.BackColor = System.Drawing.Color.Gray
        Me.lblType.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblType.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblType.ForeColor = System.Drawing.Color.White
        Me.lblType.Location = New System.Drawing.Point(0, 0)
        Me.lblType.Name = "lblType"
        Me.lblType.Size = New System.Drawing.Size(240, 23)
        Me.lblType.TabIndex = 0
        Me.lblType.Text = "Type"
        '
        'picDeveloper
        '
        Me.picDeveloper.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.picDeveloper.Image = CType(resources.GetObject("picDeveloper.Image"), System.Drawing.Image)
        Me.picDeveloper.Location = New System.Drawing.Point(0, -184)
        Me.picDeveloper.Name = "picDeveloper"
        Me.picDeveloper.Size = New System.Drawing.Size(107, 23)
        Me.picDeveloper.TabIndex = 38
        Me.picDeveloper.TabStop = False
        '
        'lblDeveloped
        '
        Me.lblDeveloped.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblDeveloped.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDeveloped.Location = New System.Drawing.Point(0, -184)
        Me.lblDeveloped.Name = "lblDeveloped"
        Me.lblDeveloped.Size = New System.Drawing.Size(139, 15)
        Me.lblDeveloped.TabIndex = 69
        Me.lblDeveloped.Text = "Developed by:"
        '
        'lblDisclaimer
        '
        Me.lblDisclaimer.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblDisclaimer.BackColor = System.Drawing.Color.Transparent
        Me.lblDisclaimer.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.lblDisclaimer.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblDisclaimer.Location = New System.Drawing.Point(0, 592)
        Me.lblDisclaimer.Name = "lblDisclaimer"
        Me.lblDisclaimer.Size = New System.Drawing.Size(94, 148)
        Me.lblDisclaimer.TabIndex = 70
        Me.lblDisclaimer.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'imgListviewSmall
        '
        Me.imgListviewSmall.ImageStream = CType(resources.GetObject("imgListviewSmall.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgListviewSmall.TransparentColor = System.Drawing.Color.Transparent
        Me.imgListviewSmall.Images.SetKeyName(0, "")
        Me.imgListviewSmall.Images.SetKeyName(1, "")
        Me.imgListviewSmall.Images.SetKeyName(2, "")
        Me.imgListviewSmall.Images.SetKeyName(3, "")
        Me.imgListviewSmall.Images.SetKeyName(4, "")
        '
        'ilPressureLoss
        '
        Me.ilPressureLoss.ImageStream = CType(resources.GetObject("ilPressureLoss.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ilPressureLoss.TransparentColor = System.Drawing.Color.Transparent
        Me.ilPressureLoss.Images.SetKeyName(0, "Q2Pa.png")
        Me.ilPressureLoss.Images.SetKeyName(1, "Q10Pa.png")
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'PrintPreviewDialog1
        '
        Me.PrintPreviewDialog1.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.ClientSize = New System.Drawing.Size(400, 300)
        Me.PrintPreviewDialog1.Enabled = True
        Me.PrintPreviewDialog1.Icon = CType(resources.GetObject("PrintPreviewDialog1.Icon"), System.Drawing.Icon)
        Me.PrintPreviewDialog1.Name = "PrintPreviewDialog1"
        Me.PrintPreviewDialog1.Visible = False
        '
        'panelContainer1
        '
        Me.panelContainer1.Controls.Add(Me.dockImageOut)
        Me.panelContainer1.Controls.Add(Me.dockImageIn)
        Me.panelContainer1.Dock = DevExpress.XtraBars.Docking.DockingStyle.Right
        Me.panelContainer1.ID = New System.Guid("fc8c77cb-6255-4807-b680-b02117590a14")
        Me.panelContainer1.Location = New System.Drawing.Point(912, 0)
        Me.panelContainer1.Name = "panelContainer1"
        Me.panelContainer1.OriginalSize = New System.Drawing.Size(200, 200)
        Me.panelContainer1.Size = New System.Drawing.Size(200, 492)
        Me.panelContainer1.Text = "panelContainer1"
        '
        'ClsFrmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoSize = True
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1112, 688)
        Me.Controls.Add(Me.pnlRigth)
        Me.Controls.Add(Me.panelContainer1)
        Me.Controls.Add(Me.dockDetails)
        Me.Controls.Add(Me.dockSelection)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Menu = Me.mmMain
        Me.MinimumSize = New System.Drawing.Size(1128, 726)
        Me.Name = "ClsFrmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "SelreVan"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.pnlRigth.ResumeLayout(False)
        Me.pnlHeader.ResumeLayout(False)
        CType(Me.picPictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picPictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.dockDetails.ResumeLayout(False)
        Me.DockPanel2_Container.ResumeLayout(False)
        Me.pnlBottom.ResumeLayout(False)
        Me.pnlDetails.ResumeLayout(False)
        CType(Me.nudDetailSpeed, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.picPictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlLeft.ResumeLayout(False)
        Me.pnlOptions.ResumeLayout(False)
        CType(Me.popmnuPrint, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DockManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.dockSelection.ResumeLayout(False)
        Me.DockPanel1_Container.ResumeLayout(False)
        Me.dockImageOut.ResumeLayout(False)
        Me.ControlContainer1.ResumeLayout(False)
        CType(Me.picCurveImageOut, System.ComponentModel.ISupportInitialize).EndInit()
        Me.dockImageIn.ResumeLayout(False)
        Me.DockPanel3_Container.ResumeLayout(False)
        CType(Me.picCurveImageIn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NavBarControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NavBarControl1.ResumeLayout(False)
        Me.NavBarGroupControlContainer4.ResumeLayout(False)
        Me.NavBarGroupControlContainer4.PerformLayout()
        CType(Me.rangeTrkSpeed.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rangeTrkSpeed, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudFlow, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NavBarGroupControlContainer2.ResumeLayout(False)
        Me.NavBarGroupControlContainer2.PerformLayout()
        CType(Me.trkAirSpeed.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trkAirSpeed, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NavBarGroupControlContainer3.ResumeLayout(False)
        Me.NavBarGroupControlContainer3.PerformLayout()
        CType(Me.nudSpeed, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rangeTrkFlow.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rangeTrkFlow, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlSelection.ResumeLayout(False)
        CType(Me.picDeveloper, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PrintingSystem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panelContainer1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
