' Main window form, holding its menu, panels, picture boxes, detail labels and a speed spinner as
' WithEvents fields so handlers can attach with Handles clauses. Besides the controls, it keeps a
' controller instance, a loaded flag, the selected file type, and a flag that starts set. It also
' holds one pre-built info object per report kind, report objects that begin as Nothing,
' screenshot bitmaps, and print document, page and printer settings objects created with each
' form.
Partial Public Class ClsFrmMain
    Inherits System.Windows.Forms.Form

#Region "Class Constructor"

    ''' <summary>
    ''' The WithEvents control fields below have no initializer, so they stay Nothing until they are
    ''' assigned; the constructor's only step is InitializeComponent.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

#End Region

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' components can be Nothing when no container was created; it is released only on an
        ' explicit dispose, not during finalization.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base Dispose runs in every case, after the container is released.
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    Friend WithEvents mmMain As System.Windows.Forms.MainMenu
    Friend WithEvents mnuFile As System.Windows.Forms.MenuItem
    Friend WithEvents mnuHelp As System.Windows.Forms.MenuItem
    Friend WithEvents miExit As System.Windows.Forms.MenuItem
    Friend WithEvents miAbout As System.Windows.Forms.MenuItem
    Friend WithEvents pnlLeft As System.Windows.Forms.Panel
    Friend WithEvents pnlRigth As System.Windows.Forms.Panel
    Friend WithEvents pnlSelection As System.Windows.Forms.Panel
    Friend WithEvents pnlOptions As System.Windows.Forms.Panel
    Friend WithEvents lblType As System.Windows.Forms.Label
    Friend WithEvents imgIcons As System.Windows.Forms.ImageList
    Friend WithEvents picPictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents picPictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents picPictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents pnlResults As System.Windows.Forms.Panel
    Friend WithEvents pnlDetails As System.Windows.Forms.Panel
    Friend WithEvents lblDetailDiameter As System.Windows.Forms.Label
    Friend WithEvents lblDetailHeight As System.Windows.Forms.Label
    Friend WithEvents lblDetailWidth As System.Windows.Forms.Label
    Friend WithEvents lblDetailSpeedValue As System.Windows.Forms.Label
    Friend WithEvents lblDetailSpeed As System.Windows.Forms.Label
    Friend WithEvents nudDetailSpeed As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblDetailSection As System.Windows.Forms.Label
    Friend WithEvents lblDetailFlow As System.Windows.Forms.Label

#Region "ClsFrmMain Class Global Variables"

    ' Instance of ClsCtrlMain contrler class
    Protected FctrlForm As ClsCtrlMain

    ' flag to indicate if the form has been loaded
    Dim fbFormLoaded As Boolean

    Dim selectedFileType As ClsPELMEVAN.FileType

    ''' <summary>
    ''' Starts True, so any check made before the flag is first cleared sees it set.
    ''' </summary>
    Private damperCalculationDirty As Boolean = True

#End Region

#Region "Form Delegates"

    Private labelToSelect As SelectionLabel

    ''' <summary>
    ''' These three info objects exist from construction, unlike the report objects below.
    ''' </summary>
    Private reportDamperData As ReportDamperInfo = New ReportDamperInfo
    Private reportGrillData As ReportGrillInfo = New ReportGrillInfo
    Private reportImageData As ReportImageInfo = New ReportImageInfo

    ''' <summary>
    ''' Declared without New, so each holds Nothing until it is assigned.
    ''' </summary>
    Private reportCircular As ReportCircular
    Private reportRectangular As ReportRectangular
    Private ReportRectangularGrill As ReportRectangularGrill
    Private ReportCircularGrill As ReportCircularGrill
    Private ReportRectangularImage As ReportRectangularImage
    Private ReportCircularImage As ReportCircularImage

#End Region

#Region "Private Form And Class Fields"

    ''' <summary>
    ''' temporary screenshot storage for reports 
    ''' </summary>
    ''' <remarks></remarks>
    Private currentScreenshotImage As Bitmap
    Private currentDetailScreenshotImage As Bitmap

    ''' <summary>
    ''' printing document objects
    ''' </summary>
    ''' <remarks></remarks>
    Private WithEvents print_document As New Printing.PrintDocument()
    Private DefaultPageSettings As New Printing.PageSettings()
    Private DefaultPrinterSettings As New Printing.PrinterSettings()
    ''' <summary>
    ''' A Const, so it is one fixed value shared by all instances.
    ''' </summary>
    Private Const desiredResolution As Integer = 150

#End Region

End Class
