Imports DevExpress.XtraReports.UI

Partial Public Class ClsFrmMain

    ''' <summary>
    ''' Shows the in and out curve images of the selected size of an image-only type. Before a size
    ''' is picked, the first size of the result is taken.
    ''' </summary>
    Sub FillImage()
        Dim lResults As DataTable = If(ClsPELMEVAN.SelectedType = ClsPELMEVAN.FileType.CircularFireDamperOnlyImage, ClsPELMEVAN.SelectedCircularDamperImages, ClsPELMEVAN.SelectedRectangularDamperImages)
        If IsNothing(ClsPELMEVAN.SelectedDamper) OrElse Not ClsPELMEVAN.SelectedDamper.Table.Columns.Contains("ImagePathIn") Then
            If IsNothing(lResults) OrElse lResults.Rows.Count = 0 Then Return
            ClsPELMEVAN.SelectedDamper = lResults.Rows(0)
        End If
        picCurveImageIn.BackgroundImage = System.Drawing.Image.FromFile(CType(ClsPELMEVAN.SelectedDamper("ImagePathIn"), String))
        picCurveImageOut.BackgroundImage = System.Drawing.Image.FromFile(CType(ClsPELMEVAN.SelectedDamper("ImagePathOut"), String))
    End Sub

    ''' <summary>
    ''' Fills the info object of the selected type from the current results (one detail row per
    ''' size, the selected size first) and shows the matching report.
    ''' </summary>
    Sub FillReport()
        Dim lReport As XtraReport = Nothing
        Dim lSelected As DataRow = ClsPELMEVAN.SelectedDamper
        Select Case ClsPELMEVAN.SelectedType
            Case ClsPELMEVAN.FileType.CircularFireDamper, ClsPELMEVAN.FileType.RectangularFireDamper
                Dim lbCircular As Boolean = (ClsPELMEVAN.SelectedType = ClsPELMEVAN.FileType.CircularFireDamper)
                Dim lResults As DataTable = If(lbCircular, ClsPELMEVAN.SelectedCircularDampers, ClsPELMEVAN.SelectedRectangularDampers)
                reportDamperData.InternalList = New List(Of ReportDamperDetailInfo)
                For Each lRow As DataRow In OrderedRows(lResults, lSelected)
                    ' As the details panel shows a size: the search modes keep the ventilation
                    ' speed in the row's Speed column, the sizes mode takes it from nudDetailSpeed.
                    Dim lfVentilationSpeed As Single = If(lResults.Columns.Contains("Speed"), Convert.ToSingle(lRow("Speed")), Convert.ToSingle(nudDetailSpeed.Value))
                    Dim lfSection As Single = Convert.ToSingle(lRow("Section"))
                    Dim lfZeta As Single = Convert.ToSingle(lRow("Zeta"))
                    Dim lfDhydr As Single = Convert.ToSingle(lRow("Dhydr"))
                    Dim lfBrutoSection As Single = If(lbCircular, ClsPELMEVAN.CalculateBrutoSectionCircular(Convert.ToSingle(lRow("Diameter"))), ClsPELMEVAN.CalculateBrutoSectionRectangular(Convert.ToSingle(lRow("Width")), Convert.ToSingle(lRow("Height"))))
                    Dim lfFlow As Single = ClsPELMEVAN.CalculateFlow(lfVentilationSpeed, lfBrutoSection)
                    Dim lfDamperSpeed As Single = ClsPELMEVAN.CalculateSpeed(lfFlow, lfSection)
                    If lbCircular Then
                        reportDamperData.InternalList.Add(New ReportDamperDetailInfo(Convert.ToInt32(lRow("Diameter")), Convert.ToBoolean(lRow("Valid")), lfZeta, lfDhydr, lfVentilationSpeed, lfDamperSpeed, Convert.ToInt32(lfFlow), lfSection, lfBrutoSection, ClsPELMEVAN.CalculateNewAcousticPowerCircular(lfVentilationSpeed, lfDhydr, Convert.ToSingle(lRow("AcParA")), Convert.ToSingle(lRow("AcParB")), Convert.ToSingle(lRow("AcParC"))), ClsPELMEVAN.CalculateNewPressureLossCircular(lfZeta, lfVentilationSpeed)))
                    Else
                        reportDamperData.InternalList.Add(New ReportDamperDetailInfo(Convert.ToInt32(lRow("Width")), Convert.ToInt32(lRow("Height")), Convert.ToBoolean(lRow("Valid")), lfZeta, lfDhydr, lfVentilationSpeed, lfDamperSpeed, Convert.ToInt32(lfFlow), lfSection, lfBrutoSection, ClsPELMEVAN.CalculateNewAcousticPowerRectangular(lfVentilationSpeed, lfDhydr, Convert.ToSingle(lRow("AcParA")), Convert.ToSingle(lRow("AcParB")), Convert.ToSingle(lRow("AcParC"))), ClsPELMEVAN.CalculateNewPressureLossRectangular(lfZeta, lfVentilationSpeed)))
                    End If
                Next
                TakeScreenshots()
                reportDamperData.SelectedDamperAvailable = Not IsNothing(lSelected) AndAlso pnlDetails.Visible
                reportDamperData.SelectedDamper = currentDetailScreenshotImage
                reportDamperData.SelectionCriteria = NavBarControl1.ActiveGroup.Caption
                reportDamperData.DamperTypeName = ClsPELMEVAN.SelectedTypeName
                If lbCircular Then
                    reportCircular = New ReportCircular(reportDamperData)
                    lReport = reportCircular
                Else
                    reportRectangular = New ReportRectangular(reportDamperData)
                    lReport = reportRectangular
                End If
            Case ClsPELMEVAN.FileType.CircularFireGrill_, ClsPELMEVAN.FileType.RectangularFireGrill_
                Dim lbCircular As Boolean = (ClsPELMEVAN.SelectedType = ClsPELMEVAN.FileType.CircularFireGrill_)
                reportGrillData.InternalList = New List(Of ReportGrillDetailInfo)
                For Each lRow As DataRow In OrderedRows(If(lbCircular, ClsPELMEVAN.SelectedCircularGrills, ClsPELMEVAN.SelectedRectangularGrills), lSelected)
                    If lbCircular Then
                        reportGrillData.InternalList.Add(New ReportGrillDetailInfo(Convert.ToInt32(lRow("Diameter")), Convert.ToDouble(lRow("Q2Pa")), Convert.ToDouble(lRow("Q10Pa"))))
                    Else
                        reportGrillData.InternalList.Add(New ReportGrillDetailInfo(Convert.ToInt32(lRow("Width")), Convert.ToInt32(lRow("Height")), Convert.ToDouble(lRow("Q2Pa")), Convert.ToDouble(lRow("Q10Pa"))))
                    End If
                Next
                reportGrillData.DamperTypeName = ClsPELMEVAN.SelectedTypeName
                If lbCircular Then
                    ReportCircularGrill = New ReportCircularGrill(reportGrillData)
                    lReport = ReportCircularGrill
                Else
                    ReportRectangularGrill = New ReportRectangularGrill(reportGrillData)
                    lReport = ReportRectangularGrill
                End If
            Case ClsPELMEVAN.FileType.CircularFireDamperOnlyImage, ClsPELMEVAN.FileType.RectangularFireDamperOnlyImage
                Dim lbCircular As Boolean = (ClsPELMEVAN.SelectedType = ClsPELMEVAN.FileType.CircularFireDamperOnlyImage)
                reportImageData.InternalList = New List(Of ReportImageDetailInfo)
                For Each lRow As DataRow In OrderedRows(If(lbCircular, ClsPELMEVAN.SelectedCircularDamperImages, ClsPELMEVAN.SelectedRectangularDamperImages), lSelected)
                    Dim lImage As Image = System.Drawing.Image.FromFile(CType(lRow("ImagePathIn"), String))
                    If lbCircular Then
                        reportImageData.InternalList.Add(New ReportImageDetailInfo(Convert.ToInt32(lRow("Diameter")), lImage))
                    Else
                        reportImageData.InternalList.Add(New ReportImageDetailInfo(Convert.ToInt32(lRow("Width")), Convert.ToInt32(lRow("Height")), lImage))
                    End If
                Next
                reportImageData.DamperTypeName = ClsPELMEVAN.SelectedTypeName
                If lbCircular Then
                    ReportCircularImage = New ReportCircularImage(reportImageData)
                    lReport = ReportCircularImage
                Else
                    ReportRectangularImage = New ReportRectangularImage(reportImageData)
                    lReport = ReportRectangularImage
                End If
        End Select
        If Not IsNothing(lReport) Then lReport.ShowPreview()
    End Sub

    ''' <summary>Reloads all data files, as the controller's LoadDataRequest does at start.</summary>
    Private Sub btnRefresh_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRefresh.Click
        CtrlForm.LoadDataRequest()
    End Sub

    ''' <summary>
    ''' Takes the screenshots of the result grid and of the selected damper's details that the
    ''' report and the printed page show, at desiredResolution; the ones they replace are disposed.
    ''' The window is repainted first, so no closed dialog is left in the picture.
    ''' </summary>
    Private Sub TakeScreenshots()
        Refresh()
        If Not IsNothing(currentScreenshotImage) Then currentScreenshotImage.Dispose()
        If Not IsNothing(currentDetailScreenshotImage) Then currentDetailScreenshotImage.Dispose()
        currentScreenshotImage = Screenshot(pnlResults)
        currentDetailScreenshotImage = Screenshot(pnlDetails)
    End Sub

    ''' <summary>What the screen shows of a control; blank while the control is hidden.</summary>
    Private Shared Function Screenshot(ByVal AControl As Control) As Bitmap
        Dim lImage As New Bitmap(Math.Max(AControl.Width, 1), Math.Max(AControl.Height, 1))
        If AControl.Visible Then
            Using lGraphics As Graphics = Graphics.FromImage(lImage)
                lGraphics.CopyFromScreen(AControl.PointToScreen(Point.Empty), Point.Empty, AControl.Size)
            End Using
        End If
        lImage.SetResolution(desiredResolution, desiredResolution)
        Return lImage
    End Function

    ''' <summary>
    ''' Before each print or preview: the screenshots, taken while no dialog covers the window, the
    ''' printer and page settings chosen in the setup and print dialogs, and a plain printing
    ''' controller. Mono's preview and print dialog leave their own controllers on the document,
    ''' and the preview keeps one it finds there, so a print after a preview would only be
    ''' previewed and a preview after the print dialog would be printed.
    ''' </summary>
    Private Sub PreparePrint()
        TakeScreenshots()
        print_document.PrintController = New Printing.StandardPrintController
        print_document.PrinterSettings = DefaultPrinterSettings
        print_document.DefaultPageSettings = DefaultPageSettings
    End Sub

    Private Sub btnPrint_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        PreparePrint()
        print_document.Print()
    End Sub

    Private Sub PrintPreview_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuPrintPreview.Click, btnPrintPreview.ItemClick
        PreparePrint()
        PrintPreviewDialog1.Document = print_document
        PrintPreviewDialog1.ShowDialog(Me)
    End Sub

    ''' <summary>The dialog changes DefaultPageSettings and DefaultPrinterSettings in place on OK.</summary>
    Private Sub PrintSetup_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuPrintSetup.Click, btnPrintSetup.ItemClick
        PageSetupDialog1.PageSettings = DefaultPageSettings
        PageSetupDialog1.PrinterSettings = DefaultPrinterSettings
        PageSetupDialog1.ShowDialog(Me)
    End Sub

    Private Sub mnuPrintDialog_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuPrintDialog.Click
        PreparePrint()
        PrintDialog1.Document = print_document
        If PrintDialog1.ShowDialog(Me) = DialogResult.OK Then print_document.Print()
    End Sub

    ''' <summary>
    ''' One page: the type name, then the result grid and the details, each at desiredResolution
    ''' pixels an inch (page units are hundredths of an inch) and shrunk to the margins' width.
    ''' </summary>
    Private Sub print_document_PrintPage(ByVal sender As Object, ByVal e As Printing.PrintPageEventArgs) Handles print_document.PrintPage
        Dim lfTop As Single = e.MarginBounds.Top
        e.Graphics.DrawString(lblTypeBig.Text, lblTypeBig.Font, Brushes.Black, e.MarginBounds.Left, lfTop)
        lfTop += lblTypeBig.Font.GetHeight(e.Graphics) + 10
        For Each lImage As Bitmap In New Bitmap() {currentScreenshotImage, currentDetailScreenshotImage}
            Dim lfScale As Single = Math.Min(100.0F / desiredResolution, CSng(e.MarginBounds.Width / lImage.Width))
            e.Graphics.DrawImage(lImage, e.MarginBounds.Left, lfTop, lImage.Width * lfScale, lImage.Height * lfScale)
            lfTop += lImage.Height * lfScale + 10
        Next
    End Sub

    ''' <summary>The rows of a result table with the selected row, when it is one of them, first.</summary>
    Private Shared Function OrderedRows(ByVal AResults As DataTable, ByVal ASelected As DataRow) As List(Of DataRow)
        Dim lRows As New List(Of DataRow)
        If IsNothing(AResults) Then Return lRows
        lRows.AddRange(AResults.Rows.Cast(Of DataRow)())
        If lRows.Remove(ASelected) Then lRows.Insert(0, ASelected)
        Return lRows
    End Function

End Class
