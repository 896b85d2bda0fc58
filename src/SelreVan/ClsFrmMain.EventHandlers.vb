' Handles the events of the main window of a fire damper and grill selection tool. The form
' forwards work to the controller in CtrlForm and reads shared state on ClsPELMEVAN: the selected
' type, the selected damper row, the lookup mode and the loading and building flags. Picking a
' type or a navigation group recalculates results and redraws the damper labels. Clicking a label
' stores its row as SelectedDamper, fills the detail labels and then computes section, flow,
' speed, pressure loss and acoustic power for it. The damperCalculationDirty flag is set on
' navigation group changes, cleared by the results button and checked by the report button.
' UpdateLanguage copies one translation row into the labels and the three report objects.
Option Strict On
Option Explicit On
Option Infer Off

Partial Public Class ClsFrmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Every handler below reads the controller through this property, so it must be set before the
    ''' form loads or closes, because Load and Closing dereference it without a check.
    ''' </summary>
    Public Overridable Property CtrlForm As ClsCtrlMain
        Get
            Return FctrlForm
        End Get
        Set(value As ClsCtrlMain)
            FctrlForm = value
        End Set
    End Property

    Private Sub ClsFrmMain_Closing(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        ' The controller decides whether closing is allowed; when it refuses, the close is
        ' cancelled and the user is told why.
        If CtrlForm.FormIsClosable Then
            e.Cancel = False
        Else
            e.Cancel = True
            MessageBox.Show("Sorry, you cannot close the application at this time.", "Closing", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If
    End Sub

    Private Sub ClsFrmMain_Closed(sender As Object, e As System.EventArgs) Handles Me.Closed
        ' Ends the whole application once the main window has closed, not just this form.
        Application.Exit()
    End Sub

    Private Sub miAbout_Click(sender As System.Object, e As System.EventArgs) Handles miAbout.Click
        ' ClsPELMEVAN.Disclaimer is set by UpdateLanguage, so the dialog shows the disclaimer in the
        ' current language.
        ClsFrmAbout.Execute(CtrlForm.CtrlApplication.AssemblyInfo, ClsPELMEVAN.Disclaimer)
    End Sub
    Private Sub miExit_Click(sender As System.Object, e As System.EventArgs) Handles miExit.Click
        Me.Close()
    End Sub

    Private Sub ClsFrmMain_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' Loads the data first, then builds the interface from the type and language indexes read
        ' from the controller after that load.
        CtrlForm.LoadDataRequest()
        InitializeInterface(CtrlForm.SelectedTypeIndex, CtrlForm.SelectedLanguageIndex)
    End Sub

    Private Sub rangeTrkFlow_ValueChanged(sender As Object, e As EventArgs) Handles rangeTrkFlow.ValueChanged
        ' The range track bar holds flows directly in m³/h, so its bounds are shown without
        ' scaling.
        lblMinFlowValue.Text = rangeTrkFlow.Value.Minimum & " m³/h"
        lblMaxFlowValue.Text = rangeTrkFlow.Value.Maximum & " m³/h"
    End Sub

    Private Sub rangeTrkSpeed_ValueChanged(sender As Object, e As EventArgs) Handles rangeTrkSpeed.ValueChanged
        ' The speed range is stored in tenths of m/s, so a minimum of 35 is shown as 3.5 m/s.
        lblMinSpeedValue.Text = (rangeTrkSpeed.Value.Minimum / 10).ToString & " m/s"
        lblMaxSpeedValue.Text = (rangeTrkSpeed.Value.Maximum / 10).ToString & " m/s"
    End Sub

    Private Sub nudFlow_ValueChanged(sender As Object, e As EventArgs) Handles nudFlow.ValueChanged
        ' Convert.ToInt32 on a Decimal rounds halves to even, so 120.5 is shown as 120 m³/h.
        lblFlowValue.Text = Convert.ToInt32(nudFlow.Value).ToString & " m³/h"
    End Sub
    Private Sub nudSpeed_ValueChanged(sender As Object, e As EventArgs) Handles nudSpeed.ValueChanged
        ' Shows the speed with one decimal place followed by the unit.
        lblSpeedValue.Text = Format(nudSpeed.Value, "##.0") & " m/s"
    End Sub
    Private Sub cboxTypeSelection_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cboxTypeSelection.SelectedIndexChanged
        Try
            ' The selected item is a DataRowView of the type table; its TypeId text is parsed
            ' case-insensitively into the FileType enum and stored for later use.
            Dim row As DataRowView = DirectCast(cboxTypeSelection.SelectedItem, DataRowView)
            selectedFileType = CType([Enum].Parse(GetType(ClsPELMEVAN.FileType), CType(row("TypeId"), String), True), ClsPELMEVAN.FileType)
            Select Case selectedFileType
                Case ClsPELMEVAN.FileType.CircularFireDamper, ClsPELMEVAN.FileType.RectangularFireDamper
                ' Grill types get their results and labels at once when the type changes.
                Case ClsPELMEVAN.FileType.CircularFireGrill_, ClsPELMEVAN.FileType.RectangularFireGrill_
                    CtrlForm.CalculateResults()
                    ShowDamperLabels()
                ' Image-only types also show the damper curve image after the labels.
                Case ClsPELMEVAN.FileType.CircularFireDamperOnlyImage, ClsPELMEVAN.FileType.RectangularFireDamperOnlyImage
                    CtrlForm.CalculateResults()
                    ShowDamperLabels()
                    ShowDamperCurveImage()
            End Select
        Catch ex As Exception
        End Try

        ' Skipped while data is still loading. Language selection is re-run because UpdateLanguage
        ' picks damper or grill wording from the selected type. Any exception above is caught, so
        ' this update still runs.
        If Not ClsPELMEVAN.DataIsLoading Then
            CtrlForm.UpdateInterface(cboxTypeSelection.SelectedValue, cboxTypeSelection.Text)
            cboxLanguages_SelectedIndexChanged(Nothing, Nothing)
        End If
    End Sub
    Private Sub btnShowResults_Click(sender As System.Object, e As System.EventArgs) Handles btnShowResults.Click
        ' Both panels are hidden first so stale details from a previous selection are not shown
        ' next to the new labels.
        pnlDetails.Visible = False
        pnlResults.Visible = False
        CtrlForm.CalculateResults()
        ShowDamperLabels()
        ' Results now match the current inputs, so the report button can skip recalculating.
        damperCalculationDirty = False
    End Sub

    Private Sub btnShowReport_Click(sender As System.Object, e As System.EventArgs) Handles btnShowReport.Click
        ' Recalculates only when a navigation group change has happened since the last
        ' calculation, so the report always uses current labels.
        If damperCalculationDirty Then
            CtrlForm.CalculateResults()
            ShowDamperLabels()
        End If
        ShowReport()
    End Sub

    Private Sub NavBarControl1_ActiveGroupChanged(sender As System.Object, e As DevExpress.XtraNavBar.NavBarGroupEventArgs) Handles NavBarControl1.ActiveGroupChanged
        ' The static local keeps the last non-InfoByAll mode across calls. It starts as InfoByAll.
        Static lookupModeHolder As ClsPELMEVAN.LookupModeEnum = ClsPELMEVAN.LookupModeEnum.InfoByAll
        ' Any group change marks results stale for the report button.
        damperCalculationDirty = True
        Select Case NavBarControl1.ActiveGroup.Name
            ' In the sizes group the speed comes from the detail speed input, so that input is
            ' shown and results are recalculated at once.
            Case navGrpSizes.Name
                ClsPELMEVAN.LookupMode = ClsPELMEVAN.LookupModeEnum.InfoByAll
                nudDetailSpeed.Visible = True
                lblDetailSpeed.Visible = True
                lblDetailMs.Visible = True
                Me.CtrlForm.CalculateResults()
                ShowDamperLabels()
            ' In the other modes the speed comes from the selected row's Speed column (see
            ' DamperLabelClicked), so the detail speed input is hidden.
            Case navGrpAirFlow.Name
                ClsPELMEVAN.LookupMode = ClsPELMEVAN.LookupModeEnum.InfoByAirFlow
                nudDetailSpeed.Visible = False
                lblDetailSpeed.Visible = False
                lblDetailMs.Visible = False
            Case navGrpAirSpeed.Name
                ClsPELMEVAN.LookupMode = ClsPELMEVAN.LookupModeEnum.InfoByAirSpeed
                nudDetailSpeed.Visible = False
                lblDetailSpeed.Visible = False
                lblDetailMs.Visible = False
            Case navGrpVentilation.Name
                ClsPELMEVAN.LookupMode = ClsPELMEVAN.LookupModeEnum.InfoByVentilation
                nudDetailSpeed.Visible = False
                lblDetailSpeed.Visible = False
                lblDetailMs.Visible = False
        End Select
        ' Panels are hidden only when moving to a non-InfoByAll mode that differs from the
        ' remembered one. Trace: sizes to air flow hides them and remembers InfoByAirFlow; back to
        ' sizes leaves the memory unchanged; air flow again then keeps the panels.
        If lookupModeHolder <> ClsPELMEVAN.LookupMode AndAlso ClsPELMEVAN.LookupMode <> ClsPELMEVAN.LookupModeEnum.InfoByAll Then
            pnlResults.Visible = False
            pnlDetails.Visible = False
            lookupModeHolder = ClsPELMEVAN.LookupMode
        End If

    End Sub

    Private Sub nudDetailSpeed_ValueChanged(sender As System.Object, e As System.EventArgs) Handles nudDetailSpeed.ValueChanged
        ' Ignored while the interface is being built. DamperLabelClicked also calls this with
        ' Nothing arguments, so the handler must not use them.
        If Not ClsPELMEVAN.InterfaceIsBuilding Then ShowDamperSpecifications(Convert.ToSingle(nudDetailSpeed.Value))
    End Sub
    Private Sub cboxLanguages_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboxLanguages.SelectedIndexChanged
        ' Passes the displayed language name to the controller, which applies it; the type handler
        ' calls this with Nothing arguments too.
        Me.CtrlForm.SelectLanguage(cboxLanguages.Text)
    End Sub

    Private Sub nudSpeed_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles nudSpeed.Validating
        ' The validating handlers re-run the matching ValueChanged handler to refresh the labels.
        ' They pass the CancelEventArgs on as plain EventArgs and never cancel.
        nudSpeed_ValueChanged(sender, e)
    End Sub

    Private Sub nudFlow_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles nudFlow.Validating
        nudFlow_ValueChanged(sender, e)
    End Sub

    Private Sub nudDetailSpeed_Validating(sender As System.Object, e As System.ComponentModel.CancelEventArgs) Handles nudDetailSpeed.Validating
        nudDetailSpeed_ValueChanged(sender, e)
    End Sub

    Private Sub ShowDHydrZetaInfo()
        ' The hydraulic diameter text is read from the selected row. The zeta value text is set in
        ' DamperLabelClicked; only its visibility changes here.
        lblDetailDhydr.Visible = True
        lblDetailDhydrValue.Visible = True
        lblDetailDhydrValue.Text = CType(ClsPELMEVAN.SelectedDamper("dhydr"), String) & " m"
        lblDetailZeta.Visible = True
        lblDetailZetaValue.Visible = True
    End Sub
    Private Sub HideDHydrZetaInfo()
        lblDetailDhydr.Visible = False
        lblDetailDhydrValue.Visible = False
        ' The text is cleared as well as hidden, so a later show always reloads it from the
        ' selected row.
        lblDetailDhydrValue.Text = String.Empty
        lblDetailZeta.Visible = False
        lblDetailZetaValue.Visible = False
    End Sub
    ''' <summary>
    ''' AfVentilationSpeed is the speed over the gross section. Flow comes from that speed and the
    ''' gross section, and the damper speed comes from that flow over the net "Section". Pressure
    ''' loss and acoustic power take the ventilation speed directly. For grill types all locals stay
    ''' 0, so the labels below show zeros.
    ''' </summary>
    Private Sub ShowDamperSpecifications(AfVentilationSpeed As Single)
        Dim estimatedAcousticPower As Double
        Dim selectedDamperSectionBruto As Double
        Dim selectedDamperSpeed As Double
        Dim selectedDamperFlow As Double
        Dim selectedDamperNewPressureLoss As Double
        Select Case ClsPELMEVAN.SelectedType
            Case ClsPELMEVAN.FileType.CircularFireDamper
                ' The net section comes straight from the row and is rounded to five decimals for
                ' display.
                lblDetailSectionValue.Text = Math.Round(Convert.ToSingle(ClsPELMEVAN.SelectedDamper("Section")), 5).ToString & " m²"
                ' The gross section for circular dampers is derived from the Diameter column only.
                selectedDamperSectionBruto = ClsPELMEVAN.CalculateBrutoSectionCircular(Convert.ToSingle(ClsPELMEVAN.SelectedDamper("Diameter")))
                selectedDamperFlow = ClsPELMEVAN.CalculateFlow(AfVentilationSpeed, CType(selectedDamperSectionBruto, Single))
                selectedDamperSpeed = ClsPELMEVAN.CalculateSpeed(CType(selectedDamperFlow, Single), Convert.ToSingle(ClsPELMEVAN.SelectedDamper("Section")))
                selectedDamperNewPressureLoss = ClsPELMEVAN.CalculateNewPressureLossCircular(CType(ClsPELMEVAN.SelectedDamper("Zeta"), Single), AfVentilationSpeed)
                ' The acoustic power takes the ventilation speed, the hydraulic diameter and the
                ' three acoustic parameters of the row.
                estimatedAcousticPower = ClsPELMEVAN.CalculateNewAcousticPowerCircular(AfVentilationSpeed, CType(ClsPELMEVAN.SelectedDamper("dhydr"), Single), Convert.ToSingle(ClsPELMEVAN.SelectedDamper("AcParA")), Convert.ToSingle(ClsPELMEVAN.SelectedDamper("AcParB")), Convert.ToSingle(ClsPELMEVAN.SelectedDamper("AcParC")))
                ShowDHydrZetaInfo()
            Case ClsPELMEVAN.FileType.RectangularFireDamper
                lblDetailSectionValue.Text = Math.Round(Convert.ToSingle(ClsPELMEVAN.SelectedDamper("Section")), 5).ToString & " m²"
                ' The gross section for rectangular dampers is derived from the Width and Height
                ' columns.
                selectedDamperSectionBruto = ClsPELMEVAN.CalculateBrutoSectionRectangular(Convert.ToSingle(ClsPELMEVAN.SelectedDamper("Width")), Convert.ToSingle(ClsPELMEVAN.SelectedDamper("Height")))
                selectedDamperFlow = ClsPELMEVAN.CalculateFlow(AfVentilationSpeed, CType(selectedDamperSectionBruto, Single))
                selectedDamperSpeed = ClsPELMEVAN.CalculateSpeed(CType(selectedDamperFlow, Single), Convert.ToSingle(ClsPELMEVAN.SelectedDamper("Section")))
                selectedDamperNewPressureLoss = ClsPELMEVAN.CalculateNewPressureLossRectangular(CType(ClsPELMEVAN.SelectedDamper("Zeta"), Single), AfVentilationSpeed)
                estimatedAcousticPower = ClsPELMEVAN.CalculateNewAcousticPowerRectangular(AfVentilationSpeed, CType(ClsPELMEVAN.SelectedDamper("dhydr"), Single), Convert.ToSingle(ClsPELMEVAN.SelectedDamper("AcParA")), Convert.ToSingle(ClsPELMEVAN.SelectedDamper("AcParB")), Convert.ToSingle(ClsPELMEVAN.SelectedDamper("AcParC")))
                ShowDHydrZetaInfo()
            Case ClsPELMEVAN.FileType.CircularFireGrill_
                HideDHydrZetaInfo()
            ' Case Else catches every remaining type, including the image-only ones, so they also
            ' show zeros.
            Case Else
                HideDHydrZetaInfo()
        End Select

        lblDetailBrutoSectionValue.Text = Math.Round(Convert.ToSingle(selectedDamperSectionBruto), 5).ToString & " m²"
        ' Math.Round with zero digits rounds halves to even, so a flow of 1234.5 is shown as 1234
        ' m³/h.
        lblDetailFlowValue.Text = Math.Round(selectedDamperFlow, 0) & " m³/h"
        lblDetailVentilationSpeedValue.Text = Math.Round(AfVentilationSpeed, 2).ToString & " m/s"
        ' Zero or negative power is shown as "0 dB(A)"; a value of -3.2 becomes "0 dB(A)" and
        ' 41.236 becomes "41.24 dB(A)".
        lblDetailAcousticPowerValue.Text = CType(IIf(estimatedAcousticPower > 0, (Math.Round(estimatedAcousticPower, 2)).ToString & " dB(A)", "0 dB(A)"), String)
        lblDetailPressureLossValue.Text = Math.Round(selectedDamperNewPressureLoss, 2).ToString & " Pa"
        ' The speed is rounded to two decimals and turned into Single before it is joined to the
        ' unit text.
        lblDetailSpeedValue.Text = Convert.ToSingle(Math.Round(selectedDamperSpeed, 2)) & " m/s"
    End Sub
    ''' <summary>
    ''' The sender must be a SelectionLabel whose Tag holds the DataRow of one damper. That row
    ''' becomes the shared SelectedDamper, which ShowDamperSpecifications and FillImage read.
    ''' </summary>
    Private Sub DamperLabelClicked(sender As Object, e As System.EventArgs)
        ' Highlighting happens before the row is stored; the cases below read the row only after
        ' it is stored.
        ShowSelectedLabel(CType(sender, SelectionLabel))
        ClsPELMEVAN.SelectedDamper = CType(CType(sender, SelectionLabel).Tag, System.Data.DataRow)
        Select Case ClsPELMEVAN.SelectedType
            Case ClsPELMEVAN.FileType.CircularFireDamper
                pnlDetails.Visible = True
                lblDetailDiameterValue.Text = ClsPELMEVAN.SelectedDamper("Diameter").ToString & " mm"
                lblDetailZetaValue.Text = ClsPELMEVAN.SelectedDamper("Zeta").ToString
                lblDetailDiameterValue.Visible = True
                lblDetailDiameter.Visible = True
                lblDetailHeight.Visible = False
                lblDetailWidth.Visible = False
                lblDetailWidthValue.Visible = False
                lblDetailHeightValue.Visible = False
                lblDetailZeta.Visible = True
                lblDetailZetaValue.Visible = True
            ' Circular grills show only their diameter and return early, so the details panel and
            ' specifications are not touched.
            Case ClsPELMEVAN.FileType.CircularFireGrill_
                lblDetailDiameterValue.Visible = True
                lblDetailDiameterValue.Text = ClsPELMEVAN.SelectedDamper("Diameter").ToString & " mm"
                lblDetailDiameter.Visible = True
                lblDetailHeight.Visible = False
                lblDetailWidth.Visible = False
                lblDetailWidthValue.Visible = False
                lblDetailHeightValue.Visible = False
                lblDetailZeta.Visible = False
                lblDetailZetaValue.Visible = False
                Return
            Case ClsPELMEVAN.FileType.RectangularFireDamper
                pnlDetails.Visible = True
                lblDetailHeightValue.Text = ClsPELMEVAN.SelectedDamper("Height").ToString & " mm"
                lblDetailWidthValue.Text = ClsPELMEVAN.SelectedDamper("Width").ToString & " mm"
                lblDetailZetaValue.Text = ClsPELMEVAN.SelectedDamper("Zeta").ToString
                lblDetailDiameterValue.Visible = False
                lblDetailDiameter.Visible = False
                lblDetailHeight.Visible = True
                lblDetailWidth.Visible = True
                lblDetailWidthValue.Visible = True
                lblDetailHeightValue.Visible = True
                lblDetailZeta.Visible = True
                lblDetailZetaValue.Visible = True
            ' Rectangular grills do not return, but the second Select has no grill case, so they
            ' end the same way as circular grills.
            Case ClsPELMEVAN.FileType.RectangularFireGrill_
                lblDetailHeightValue.Text = ClsPELMEVAN.SelectedDamper("Height").ToString & " mm"
                lblDetailWidthValue.Text = ClsPELMEVAN.SelectedDamper("Width").ToString & " mm"
                lblDetailZeta.Visible = False
                lblDetailZetaValue.Visible = False
                lblDetailDiameterValue.Visible = False
                lblDetailDiameter.Visible = False
                lblDetailHeight.Visible = True
                lblDetailWidth.Visible = True
                lblDetailWidthValue.Visible = True
                lblDetailHeightValue.Visible = True
            ' Image-only types keep the details panel hidden and only show the sizes; their image
            ' is filled further down.
            Case ClsPELMEVAN.FileType.CircularFireDamperOnlyImage
                pnlDetails.Visible = False
                lblDetailDiameterValue.Visible = True
                lblDetailDiameterValue.Text = ClsPELMEVAN.SelectedDamper("Diameter").ToString & " mm"
                lblDetailDiameter.Visible = True
                lblDetailHeight.Visible = False
                lblDetailWidth.Visible = False
                lblDetailWidthValue.Visible = False
                lblDetailHeightValue.Visible = False
                lblDetailZeta.Visible = False
                lblDetailZetaValue.Visible = False
            Case ClsPELMEVAN.FileType.RectangularFireDamperOnlyImage
                pnlDetails.Visible = False
                lblDetailHeightValue.Text = ClsPELMEVAN.SelectedDamper("Height").ToString & " mm"
                lblDetailWidthValue.Text = ClsPELMEVAN.SelectedDamper("Width").ToString & " mm"
                lblDetailZeta.Visible = False
                lblDetailZetaValue.Visible = False
                lblDetailDiameterValue.Visible = False
                lblDetailDiameter.Visible = False
                lblDetailHeight.Visible = True
                lblDetailWidth.Visible = True
                lblDetailWidthValue.Visible = True
                lblDetailHeightValue.Visible = True
        End Select
        Select Case ClsPELMEVAN.SelectedType
            Case ClsPELMEVAN.FileType.CircularFireDamper, ClsPELMEVAN.FileType.RectangularFireDamper
                ' In InfoByAll the speed comes from the detail speed input. In the other three
                ' modes it comes from the row's Speed column, converted through Decimal to Single.
                Select Case ClsPELMEVAN.LookupMode
                    Case ClsPELMEVAN.LookupModeEnum.InfoByAll
                        nudDetailSpeed_ValueChanged(Nothing, Nothing)
                    Case ClsPELMEVAN.LookupModeEnum.InfoByAirSpeed
                        ShowDamperSpecifications(Convert.ToSingle(Convert.ToDecimal(ClsPELMEVAN.SelectedDamper("Speed"))))
                    Case ClsPELMEVAN.LookupModeEnum.InfoByAirFlow
                        ShowDamperSpecifications(Convert.ToSingle(Convert.ToDecimal(ClsPELMEVAN.SelectedDamper("Speed"))))
                    Case ClsPELMEVAN.LookupModeEnum.InfoByVentilation
                        ShowDamperSpecifications(Convert.ToSingle(Convert.ToDecimal(ClsPELMEVAN.SelectedDamper("Speed"))))
                    Case Else

                End Select
            Case ClsPELMEVAN.FileType.CircularFireDamperOnlyImage, ClsPELMEVAN.FileType.RectangularFireDamperOnlyImage
                ' Image-only types draw the curve image for the selected row in place of the
                ' specifications.
                FillImage()
        End Select
    End Sub
    Private Sub ShowSelectedLabel(SelectedLabel As SelectionLabel)
        ' The static locals keep the previously highlighted label and its original colors between
        ' calls; on the first call OldLabel is Nothing, so nothing is restored.
        Static OldColor As Color
        Static OldForeColor As Color
        Static OldLabel As SelectionLabel
        ' Clicking the same label twice restores it, then highlights it again, so the saved colors
        ' stay the originals.
        If OldLabel IsNot Nothing Then
            OldLabel.IsSelected = False
            OldLabel.BackColor = OldColor
            OldLabel.ForeColor = OldForeColor
            OldLabel.SelectedBorderWidth = 1
            OldLabel.Invalidate()
        End If
        OldLabel = SelectedLabel
        ' The colors are saved before the label is changed, so the next call can restore them.
        OldColor = SelectedLabel.BackColor
        OldForeColor = SelectedLabel.ForeColor
        SelectedLabel.ForeColor = Color.Black
        SelectedLabel.SelectedBorderColor = Color.FromArgb(239, 66, 52)
        SelectedLabel.SelectedBorderWidth = 3
        SelectedLabel.IsSelected = True
        ' Invalidate forces a repaint so the new border and selected state show at once.
        SelectedLabel.Invalidate()
    End Sub
    Private Sub cboxWidth_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cboxWidth.SelectedIndexChanged, cboxDiameter.SelectedIndexChanged
        ' Skipped while the interface is being built. The width value is sent to the controller to
        ' update the heights, then the height combo box is refilled from that result.
        If Not ClsPELMEVAN.InterfaceIsBuilding Then
            Me.CtrlForm.UpdateHeights(Convert.ToInt32(Me.cboxWidth.SelectedValue))
            UpdateCboxHeights()
        End If
    End Sub

    Private Sub trkAirSpeed_ValueChanged(sender As Object, e As EventArgs) Handles trkAirSpeed.ValueChanged
        ' The air speed track bar holds tenths of m/s, so 35 is shown as 3.5 m/s.
        lblAirSpeedValue.Text = (trkAirSpeed.Value / 10).ToString & " m/s"
    End Sub

    Private Sub picDeveloper_DoubleClick(sender As System.Object, e As System.EventArgs) Handles picDeveloper.DoubleClick
        ' Double-clicking the picture opens the tool's web page in the default browser.
        Process.Start("http://www.toolmaker.example/index.php/ict/ict_tools/en/")
    End Sub

    Public Sub UpdateTypeSelection(ByVal dsTypes As dsFireDamperTypes)
        ' The combo box binds to the default view of the type table, so the sort set next orders
        ' the listed types by name.
        cboxTypeSelection.DataSource = dsTypes.FireDamper.DefaultView

        dsTypes.FireDamper.DefaultView.Sort = dsTypes.FireDamper.TypeNameColumn.ColumnName
        cboxTypeSelection.DisplayMember = dsTypes.FireDamper.TypeNameColumn.ColumnName
        ' The type name is displayed and the type ID is used as the value passed to
        ' UpdateInterface.
        cboxTypeSelection.ValueMember = dsTypes.FireDamper.TypeIDColumn.ColumnName

    End Sub
    ''' <summary>
    ''' Copies each translated string to the form's labels and menus and to the three report
    ''' objects. If a read throws partway, the exception is caught and the remaining texts keep the
    ''' previous language.
    ''' </summary>
    Public Sub UpdateLanguage(ByVal SelectedTranslation As dsTranslations.LanguageRow)
        Try
            lblDetailDiameter.Text = SelectedTranslation.Dn
            lblAirDiameter.Text = SelectedTranslation.Dn
            reportDamperData.DiameterTranslation = SelectedTranslation.Dn
            reportGrillData.DiameterTranslation = SelectedTranslation.Dn
            reportImageData.DiameterTranslation = SelectedTranslation.Dn

            lblDetailHeight.Text = SelectedTranslation.Hn
            lblAirHeight.Text = SelectedTranslation.Hn
            reportDamperData.HeightTranslation = SelectedTranslation.Hn
            reportGrillData.HeightTranslation = SelectedTranslation.Hn
            reportImageData.HeightTranslation = SelectedTranslation.Hn


            lblDetailWidth.Text = SelectedTranslation.Bn
            lblAirWidth.Text = SelectedTranslation.Bn
            reportDamperData.WidthTranslation = SelectedTranslation.Bn
            reportGrillData.WidthTranslation = SelectedTranslation.Bn
            reportImageData.WidthTranslation = SelectedTranslation.Bn

            navGrpSizes.Caption = SelectedTranslation.Dimen

            reportDamperData.DimensionsTranslation = SelectedTranslation.Dimen
            reportGrillData.DimensionsTranslation = SelectedTranslation.Dimen

            ' Speed captions read "damper" or "grill" by type, so this must run again after a type
            ' change. Image-only types match neither case and keep their old captions.
            Select Case ClsPELMEVAN.SelectedType
                Case ClsPELMEVAN.FileType.CircularFireDamper, ClsPELMEVAN.FileType.RectangularFireDamper
                    navGrpAirSpeed.Caption = SelectedTranslation.v & " " & SelectedTranslation.Damper
                    lblDetailSpeed.Text = SelectedTranslation.vair
                    lblDetailSpeed2.Text = SelectedTranslation.v & " " & SelectedTranslation.Damper
                    lblSpeed.Text = SelectedTranslation.v & " " & SelectedTranslation.Damper

                Case ClsPELMEVAN.FileType.CircularFireGrill_, ClsPELMEVAN.FileType.RectangularFireGrill_
                    navGrpAirSpeed.Caption = SelectedTranslation.v & " " & SelectedTranslation.Grill
                    lblDetailSpeed.Text = SelectedTranslation.vair
                    lblDetailSpeed2.Text = SelectedTranslation.v & " " & SelectedTranslation.Grill
                    lblSpeed.Text = SelectedTranslation.v & " " & SelectedTranslation.Grill
            End Select

            reportDamperData.DamperTranslation = SelectedTranslation.Damper
            reportDamperData.GrillTranslation = SelectedTranslation.Grill
            reportDamperData.DamperSpeedTranslation = SelectedTranslation.v
            reportDamperData.VentilationSpeedTranslation = SelectedTranslation.vair

            navGrpVentilation.Caption = SelectedTranslation.vair
            lblAirSpeed.Text = SelectedTranslation.vair
            lblDetailVentilationSpeed.Text = SelectedTranslation.vair

            navGrpAirFlow.Caption = SelectedTranslation.Q
            lblDetailFlow.Text = SelectedTranslation.Q
            lblFlow.Text = SelectedTranslation.Q
            reportDamperData.AirFlowTranslation = SelectedTranslation.Q
            lblDetailSection.Text = SelectedTranslation.Sn
            reportDamperData.SectionTranslation = SelectedTranslation.Sn

            lblDetailPressureLoss.Text = SelectedTranslation.dP
            reportDamperData.PressureLossTranslation = SelectedTranslation.dP


            lblDetailAcousticPower.Text = SelectedTranslation.Lw
            reportDamperData.AcousticPowerTranslation = SelectedTranslation.Lw

            lblMinSpeed.Text = SelectedTranslation.vMin
            reportDamperData.MinSpeedTranslation = SelectedTranslation.vMin
            lblMaxSpeed.Text = SelectedTranslation.vMax
            reportDamperData.MaxSpeedTranslation = SelectedTranslation.vMax
            lblMinFlow.Text = SelectedTranslation.QMin
            reportDamperData.MinFlowTranslation = SelectedTranslation.QMin
            lblMaxFlow.Text = SelectedTranslation.QMax
            reportDamperData.MaxFlowTranslation = SelectedTranslation.QMax
            btnShowResults.Text = SelectedTranslation.Res
            mnuFile.Text = SelectedTranslation.File
            mnuHelp.Text = SelectedTranslation.Help
            miExit.Text = SelectedTranslation.Close

            Me.dockSelection.Text = SelectedTranslation.Selection
            ' The HB text is kept in shared state, not on a label, for other code to read.
            ClsPELMEVAN.HBText = SelectedTranslation.HB
            lblDetailZeta.Text = SelectedTranslation.Zeta
            reportDamperData.ZetaTranslation = SelectedTranslation.Zeta

            lblDetailSectionBruto.Text = SelectedTranslation.Sb
            reportDamperData.BrutoSectionTranslation = SelectedTranslation.Sb
            lblDetailDhydr.Text = SelectedTranslation.Dhydr
            reportDamperData.DHydrTranslation = SelectedTranslation.Dhydr
            reportDamperData.Disclaimer = SelectedTranslation.Disclaimer
            reportGrillData.Disclaimer = SelectedTranslation.Disclaimer
            reportImageData.Disclaimer = SelectedTranslation.Disclaimer
            ' The disclaimer is also kept in shared state so the About dialog shows it in the
            ' current language.
            ClsPELMEVAN.Disclaimer = SelectedTranslation.Disclaimer
            mnuPrintPreview.Text = SelectedTranslation.PrintPreview
            mnuPrintSetup.Text = SelectedTranslation.PrintSetup
            btnPrintSetup.Description = SelectedTranslation.Print
            btnPrint.Text = SelectedTranslation.Print
            btnPrintPreview.Caption = SelectedTranslation.PrintPreview
            btnPrintSetup.Caption = SelectedTranslation.PrintSetup
            btnShowReport.Text = SelectedTranslation.Export
            ' Must follow the assignment of ClsPELMEVAN.Disclaimer above, since it reads that value.
            lblDisclaimer.Text = ClsPELMEVAN.Disclaimer
            ' The selection headings are set only on the damper report.
            reportDamperData.YourSelectionTranslation = SelectedTranslation.YourSelection
            reportDamperData.OtherPossibilitiesTranslation = SelectedTranslation.OtherPossibilities
        Catch ex As Exception
        End Try
    End Sub

End Class
