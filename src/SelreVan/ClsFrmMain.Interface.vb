' Sets up the main form for whichever product type ClsPELMEVAN currently holds, and rebuilds the
' results panel. UpdateInterface reads the type's speed, flow and size limits from ClsPELMEVAN to
' set slider and spinner ranges, size lists, icon and which navigation groups and image docks are
' shown. InitializeInterface sets the lookup mode, binds the language list and restores saved type
' and language indexes, falling back to the first entry. The Show methods marshal result, curve
' and report filling onto the form's UI thread through Invoke. CleanUpResults detaches and
' disposes the result labels.
Imports DevExpress.Printing.Core
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraReports.UI
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors.Controls
Imports SelreVan_Reports
Imports System.Math

Partial Public Class ClsFrmMain
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Name of the type the form was last set up for; UpdateInterface compares it with the current
    ''' type so the results and details panels are hidden only when the type really changes.
    ''' </summary>
    Dim sSelectedTypeName As String

    ''' <summary>
    ''' Ranges are read from ClsPELMEVAN, so its current type and limits must already be loaded. The
    ''' Select Case goes by ClsPELMEVAN.SelectedType, while the parameter is used only as the
    ''' fallback icon index.
    ''' </summary>
    Sub UpdateInterface(ByVal SelectedType As SelreVan.ClsPELMEVAN.FileType)

        If Not sSelectedTypeName = ClsPELMEVAN.SelectedTypeName Then
            Me.pnlResults.Visible = False
            Me.pnlDetails.Visible = False
            sSelectedTypeName = ClsPELMEVAN.SelectedTypeName
        End If

        ' Set the minimum and maximum values of both Speed trackbars
        DirectCast(rangeTrkSpeed.Properties, RepositoryItemTrackBar).Minimum = CInt(ClsPELMEVAN.MinSpeed * 10)
        ' The trackbars hold integers, so speeds are kept in tenths: MinSpeed 0.5 and MaxSpeed
        ' 12.3 give a range of 5 to 123.
        DirectCast(rangeTrkSpeed.Properties, RepositoryItemTrackBar).Maximum = CInt(ClsPELMEVAN.MaxSpeed * 10)
        trkAirSpeed.Properties.Minimum = CInt(ClsPELMEVAN.MinSpeed * 10)
        trkAirSpeed.Properties.Maximum = CInt(ClsPELMEVAN.MaxSpeed * 10)

        ' Trigger the events to update the interface
        rangeTrkFlow_ValueChanged(Nothing, Nothing)
        ' Passing Nothing for sender and args runs the handlers directly so their linked displays
        ' refresh against the new speed bounds.
        trkAirSpeed_ValueChanged(Nothing, Nothing)

        ' Set the minimum and maximum values of Flow trackbar
        DirectCast(rangeTrkFlow.Properties, RepositoryItemTrackBar).Minimum = CInt(Floor(ClsPELMEVAN.MinFlow))
        ' Floor and Ceiling widen the range to whole numbers that still contain the fractional
        ' limits: MinFlow 12.7 and MaxFlow 480.2 give 12 to 481.
        DirectCast(rangeTrkFlow.Properties, RepositoryItemTrackBar).Maximum = CInt(Ceiling(ClsPELMEVAN.MaxFlow))

        ' Set the minimum and maximum values of the Flow unit up/down
        Me.nudFlow.Minimum = CDec(ClsPELMEVAN.MinFlow)
        Me.nudFlow.Maximum = CDec(ClsPELMEVAN.MaxFlow)
        ' The value is set after both bounds, so it falls inside the new range rather than the
        ' previous type's.
        Me.nudFlow.Value = CDec(ClsPELMEVAN.MinFlow)

        ' Set the maximum and minimum values of the Speed unit up/down (Damper)
        Me.nudSpeed.Minimum = CDec(Round(ClsPELMEVAN.MinDamperSpeed, 1))
        ' Damper speed limits are rounded to one decimal, so 3.46 becomes 3.5.
        Me.nudSpeed.Maximum = CDec(Round(ClsPELMEVAN.MaxDamperSpeed, 1))

        'Set the maximum and minimum values of the Speed unit up/down (Air Speed)
        Me.nudDetailSpeed.Minimum = CDec(ClsPELMEVAN.MinSpeed)
        Me.nudDetailSpeed.Maximum = CDec(ClsPELMEVAN.MaxSpeed)

        'Set the type label
        Me.lblTypeBig.Text = ClsPELMEVAN.SelectedTypeName

        'Set button width constraints
        Me.btnShowResults.Width = Me.pnlOptions.Width - 10
        Me.btnShowReport.Width = Me.pnlOptions.Width - 10
        Me.btnPrint.Width = Me.pnlOptions.Width - 10
        ' Buttons and disclaimer are sized to the options panel less a 10-pixel margin.
        Me.lblDisclaimer.Width = Me.pnlOptions.Width - 10

        'Set the icon image

        Try
            'Set the icon image from the Application.info.directorypath+image folder
            ' The image it replaces is disposed, so no handle or file lock is kept per change.
            Dim lOldImage As Image = lblTypeIcon.Image
            ' The icon file is looked up by type name in the images folder beside the application,
            ' e.g. images\<type name>.jpg.
            lblTypeIcon.Image = Image.FromFile(My.Application.Info.DirectoryPath & "\images\" & ClsPELMEVAN.SelectedTypeName & ".jpg")
            If Not IsNothing(lOldImage) Then lOldImage.Dispose()
        Catch ex As Exception
            'Fall back to the image list
            lblTypeIcon.ImageList = imgListview
            ' If the file cannot be loaded, the type's enum value is used as the index into the
            ' image list.
            lblTypeIcon.ImageIndex = SelectedType
        End Try

        Select Case ClsPELMEVAN.SelectedType
            ' Damper types show the ventilation, air flow and air speed groups; grill and
            ' image-only types hide them and switch to the sizes group instead.
            Case ClsPELMEVAN.FileType.CircularFireDamper

                ' Set the CBOX sources
                Me.cboxDiameter.DataSource = ClsPELMEVAN.Diameters
                Me.cboxDiameter.ValueMember = "Diameter"
                Me.cboxDiameter.DisplayMember = "Diameter"

                'Set visibility
                Me.cboxWidth.Visible = False
                Me.cboxHeight.Visible = False
                Me.cboxDiameter.Visible = True

                Me.lblAirWidth.Visible = False
                Me.lblAirWidthValue.Visible = False
                Me.lblAirHeight.Visible = False
                Me.lblAirHeightValue.Visible = False
                Me.lblAirDiameter.Visible = True
                Me.lblAirDiameterValue.Visible = True

                Me.navGrpVentilation.Visible = True
                Me.navGrpAirFlow.Visible = True
                Me.navGrpAirSpeed.Visible = True

                Me.dockImageIn.Visibility = DevExpress.XtraBars.Docking.DockVisibility.Hidden
                Me.dockImageOut.Visibility = DevExpress.XtraBars.Docking.DockVisibility.Hidden
            ' Same diameter binding as the circular damper.
            Case ClsPELMEVAN.FileType.CircularFireGrill_
                Me.cboxDiameter.DataSource = ClsPELMEVAN.Diameters
                Me.cboxDiameter.ValueMember = "Diameter"
                Me.cboxDiameter.DisplayMember = "Diameter"
                Me.cboxWidth.Visible = False
                Me.cboxHeight.Visible = False
                Me.cboxDiameter.Visible = True


                Me.navGrpVentilation.Visible = False
                Me.navGrpAirFlow.Visible = False
                Me.navGrpAirSpeed.Visible = False
                Me.NavBarControl1.ActiveGroup = Me.navGrpSizes

                Me.dockImageIn.Visibility = DevExpress.XtraBars.Docking.DockVisibility.Hidden
                Me.dockImageOut.Visibility = DevExpress.XtraBars.Docking.DockVisibility.Hidden

            ' Rectangular types bind widths and then heights, so both size lists reflect the
            ' current type.
            Case ClsPELMEVAN.FileType.RectangularFireDamper

                ' Set the CBOX sources
                Me.cboxWidth.DataSource = ClsPELMEVAN.Widths
                Me.cboxWidth.ValueMember = "Width"
                Me.cboxWidth.DisplayMember = "Width"
                UpdateCboxHeights()

                'Set visibility
                Me.cboxWidth.Visible = True
                Me.cboxHeight.Visible = True
                Me.cboxDiameter.Visible = False

                Me.lblAirWidth.Visible = True
                Me.lblAirWidthValue.Visible = True
                Me.lblAirHeight.Visible = True
                Me.lblAirHeightValue.Visible = True
                Me.lblAirDiameter.Visible = False
                Me.lblAirDiameterValue.Visible = False

                Me.navGrpVentilation.Visible = True
                Me.navGrpAirFlow.Visible = True
                Me.navGrpAirSpeed.Visible = True

                Me.dockImageIn.Visibility = DevExpress.XtraBars.Docking.DockVisibility.Hidden
                Me.dockImageOut.Visibility = DevExpress.XtraBars.Docking.DockVisibility.Hidden

            Case ClsPELMEVAN.FileType.RectangularFireGrill_
                Me.cboxWidth.DataSource = ClsPELMEVAN.Widths
                Me.cboxWidth.ValueMember = "Width"
                Me.cboxWidth.DisplayMember = "Width"
                UpdateCboxHeights()
                Me.cboxWidth.Visible = True
                Me.cboxHeight.Visible = True
                Me.cboxDiameter.Visible = False

                Me.navGrpVentilation.Visible = False
                Me.navGrpAirFlow.Visible = False
                Me.navGrpAirSpeed.Visible = False
                Me.NavBarControl1.ActiveGroup = Me.navGrpSizes

                Me.dockImageIn.Visibility = DevExpress.XtraBars.Docking.DockVisibility.Hidden
                Me.dockImageOut.Visibility = DevExpress.XtraBars.Docking.DockVisibility.Hidden
            ' Only the image-only types make the inlet and outlet image docks visible.
            Case ClsPELMEVAN.FileType.CircularFireDamperOnlyImage
                Me.cboxDiameter.DataSource = ClsPELMEVAN.Diameters
                Me.cboxDiameter.ValueMember = "Diameter"
                Me.cboxDiameter.DisplayMember = "Diameter"
                Me.cboxWidth.Visible = False
                Me.cboxHeight.Visible = False
                Me.cboxDiameter.Visible = True
                Me.navGrpVentilation.Visible = False
                Me.navGrpAirFlow.Visible = False
                Me.navGrpAirSpeed.Visible = False
                Me.NavBarControl1.ActiveGroup = Me.navGrpSizes

                Me.dockImageIn.Visibility = DevExpress.XtraBars.Docking.DockVisibility.Visible
                Me.dockImageOut.Visibility = DevExpress.XtraBars.Docking.DockVisibility.Visible
            Case ClsPELMEVAN.FileType.RectangularFireDamperOnlyImage
                ' Set the CBOX sources
                Me.cboxWidth.DataSource = ClsPELMEVAN.Widths
                Me.cboxWidth.ValueMember = "Width"
                Me.cboxWidth.DisplayMember = "Width"
                UpdateCboxHeights()

                'Set visibility
                Me.cboxWidth.Visible = True
                Me.cboxHeight.Visible = True
                Me.cboxDiameter.Visible = False

                Me.navGrpVentilation.Visible = False
                Me.navGrpAirFlow.Visible = False
                Me.navGrpAirSpeed.Visible = False
                Me.NavBarControl1.ActiveGroup = Me.navGrpSizes

                Me.dockImageIn.Visibility = DevExpress.XtraBars.Docking.DockVisibility.Visible
                Me.dockImageOut.Visibility = DevExpress.XtraBars.Docking.DockVisibility.Visible
        End Select


    End Sub

    ''' <summary>
    ''' Called by UpdateInterface for every rectangular type right after the widths are rebound.
    ''' </summary>
    Sub UpdateCboxHeights()
        ' Rebinding to ClsPELMEVAN.Heights replaces the list the user chose from, so the height
        ' choice is refreshed as well.
        Me.cboxHeight.DataSource = ClsPELMEVAN.Heights
        ' Each item in Heights is expected to expose a Height member, used both as value and as
        ' displayed text.
        Me.cboxHeight.ValueMember = "Height"
        Me.cboxHeight.DisplayMember = "Height"
    End Sub

    Sub InitializeInterface(ByVal AiSelectedTypeIndex As Integer, ByVal AiSelectedLanguageIndex As Integer)

        ' The lookup mode is set before any interface update so the update runs in InfoByAll mode.
        ClsPELMEVAN.LookupMode = ClsPELMEVAN.LookupModeEnum.InfoByAll
        ' The controller refresh is skipped while data is loading.
        If Not ClsPELMEVAN.DataIsLoading Then
            CtrlForm.UpdateInterface(Me.cboxTypeSelection.SelectedValue, Me.cboxTypeSelection.Text)
        End If
        Me.cboxLanguages.DisplayMember = "Name"
        Me.cboxLanguages.ValueMember = "Name"
        ' Display and value members are set before the data source, so the list shows names from
        ' the first binding.
        Me.cboxLanguages.DataSource = CtrlForm.CtrlApplication.GetTranslations()

        Try
            'Set the Damper type
            Me.cboxTypeSelection.SelectedIndex = AiSelectedTypeIndex
        Catch ex As Exception
            ' A saved index the list rejects, e.g. one beyond the number of types, falls back to
            ' the first entry.
            Me.cboxTypeSelection.SelectedIndex = 0
        End Try

        Try
            'Set the language
            Me.cboxLanguages.SelectedIndex = AiSelectedLanguageIndex
        Catch ex As Exception
            ' Same fallback for the language index.
            Me.cboxLanguages.SelectedIndex = 0
        End Try

        'Ensure the size group is selected and visible
        Me.NavBarControl1.ActiveGroup = Me.navGrpSizes

    End Sub

    ''' <summary>
    ''' Invoke runs FillResults on the thread that owns the form and waits for it, so worker threads
    ''' can call this without touching controls directly.
    ''' </summary>
    Sub ShowDamperLabels()
        Dim oShowResults As System.Windows.Forms.MethodInvoker
        oShowResults = New System.Windows.Forms.MethodInvoker(AddressOf FillResults)
        Me.Invoke(oShowResults)
    End Sub

    ''' <summary>
    ''' Marshals FillImage to the UI thread in the same way.
    ''' </summary>
    Sub ShowDamperCurveImage()
        Dim oShowResult As System.Windows.Forms.MethodInvoker
        oShowResult = New System.Windows.Forms.MethodInvoker(AddressOf FillImage)
        Me.Invoke(oShowResult)
    End Sub

    ''' <summary>
    ''' Marshals FillReport to the UI thread and blocks until the report is filled.
    ''' </summary>
    Sub ShowReport()
        Dim oShowReport As System.Windows.Forms.MethodInvoker
        oShowReport = New System.Windows.Forms.MethodInvoker(AddressOf FillReport)
        Me.Invoke(oShowReport)
    End Sub

    ''' <summary>
    ''' Removes every dynamically added result control from pnlResults.
    ''' </summary>
    Private Sub CleanUpResults()

        ' Disposing a child control removes it from its parent's Controls collection, so the loop
        ' walks backwards to keep the remaining indexes valid.
        For idx As Int32 = Me.pnlResults.Controls.Count - 1 To 0 Step -1
            ' The click handler is detached before disposal so the disposed label no longer holds
            ' a reference to DamperLabelClicked.
            RemoveHandler Me.pnlResults.Controls.Item(idx).Click, AddressOf DamperLabelClicked
            Me.pnlResults.Controls.Item(idx).Dispose()
        Next
    End Sub

End Class
