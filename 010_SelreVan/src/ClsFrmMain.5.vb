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
                    Dim lfSpeed As Single = If(lResults.Columns.Contains("Speed"), Convert.ToSingle(lRow("Speed")), Convert.ToSingle(nudDetailSpeed.Value))
                    Dim lfSection As Single = Convert.ToSingle(lRow("Section"))
                    Dim liFlow As Integer = If(lResults.Columns.Contains("Flow"), Convert.ToInt32(lRow("Flow")), Convert.ToInt32(ClsPELMEVAN.CalculateFlow(lfSpeed, lfSection)))
                    Dim lfPressureLoss As Single = If(lbCircular, ClsPELMEVAN.CalculateNewPresureLossCircular(Convert.ToSingle(lRow("Zeta")), lfSpeed), ClsPELMEVAN.CalculateNewPresureLossRectangular(Convert.ToSingle(lRow("Zeta")), lfSpeed))
                    If lbCircular Then
                        reportDamperData.InternalList.Add(New ReportDamperDetailInfo(Convert.ToInt32(lRow("Diameter")), Convert.ToBoolean(lRow("Valid")), Convert.ToDouble(lRow("Zeta")), Convert.ToDouble(lRow("Dhydr")), ClsPELMEVAN.CalculateVentilationSpeed(lfSpeed, lfSection, Convert.ToSingle(lRow("Diameter"))), lfSpeed, liFlow, lfSection, Convert.ToDouble(lRow("BrutoSection")), 0, lfPressureLoss))
                    Else
                        reportDamperData.InternalList.Add(New ReportDamperDetailInfo(Convert.ToInt32(lRow("Width")), Convert.ToInt32(lRow("Height")), Convert.ToBoolean(lRow("Valid")), Convert.ToDouble(lRow("Zeta")), Convert.ToDouble(lRow("Dhydr")), ClsPELMEVAN.CalculateVentilationSpeed(lfSpeed, lfSection, Convert.ToSingle(lRow("Width")), Convert.ToSingle(lRow("Height"))), lfSpeed, liFlow, lfSection, Convert.ToDouble(lRow("BrutoSection")), 0, lfPressureLoss))
                    End If
                Next
                reportDamperData.SelectedDamperAvailable = Not IsNothing(lSelected)
                reportDamperData.SelectedDamper = currentScreenshotImage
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

    ''' <summary>The rows of a result table with the selected row, when it is one of them, first.</summary>
    Private Shared Function OrderedRows(ByVal AResults As DataTable, ByVal ASelected As DataRow) As List(Of DataRow)
        Dim lRows As New List(Of DataRow)
        If IsNothing(AResults) Then Return lRows
        lRows.AddRange(AResults.Rows.Cast(Of DataRow)())
        If lRows.Remove(ASelected) Then lRows.Insert(0, ASelected)
        Return lRows
    End Function

End Class
