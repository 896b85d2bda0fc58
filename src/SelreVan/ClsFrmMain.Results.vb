' Builds the main form's results panel as a grid of fixed-size labels, with one layout for each
' product file type. Each grid has a header row of diameters or widths, a header column of heights
' for rectangular products, a corner caption, and one cell for each row of the selected results
' table. Cells are 40 by 25 pixels on a 43-pixel column and 28-pixel row pitch, with the header
' column at x = 3, so a cell's position follows from its header index. Damper cells carry their
' DataRow in Tag and send clicks to DamperLabelClicked, and for the two calculated damper types
' the chosen cell is passed to that handler through the shared labelToSelect field. Grill types
' draw two stacked tables, one for each pressure-loss image, with read-only cells.
#Region " Option Statements "

Option Explicit On
Option Strict On
Option Infer Off

#End Region

#Region " Libraries "

Imports System
Imports System.Data
Imports System.Drawing
Imports System.Windows.Forms

#End Region

Partial Public Class ClsFrmMain
    Inherits System.Windows.Forms.Form

#Region " Results "

    ''' <summary>
    ''' Rebuilds the results grid for ClsPELMEVAN.SelectedType. Only one case runs per call. Any
    ''' exception stops the rebuild, shows its message and leaves the panel hidden, because the line
    ''' that shows it again is never reached.
    ''' </summary>
    Private Sub FillResults()
        ' Most failures in this block come from converting row values: Convert.ToSingle,
        ' Convert.ToInt32 and Convert.ToBoolean throw on DBNull, so a null Section, Speed, Height,
        ' Width, Valid, Q2Pa, Q10Pa or Diameter value ends the rebuild, and the labels added so
        ' far stay in the hidden panel.
        Try
            'First we clean up all (if any) previous results
            CleanUpResults()

            'Then we set the dirty flag for damper calculation to false
            damperCalculationDirty = False

            'Also HIDE the results at First
            Me.pnlResults.Visible = False
            ' The panel's own Controls collection is emptied here as well as by CleanUpResults, so
            ' every label created below starts from an empty panel; labels are added while it is
            ' hidden and it is shown once at the end.
            Me.pnlResults.Controls.Clear()

            'Then we set the local variables to add result labels
            Dim I As Integer
            ' I, J, K, X and Y take different roles in different cases: J and Y are usually the
            ' pixel position, but the rectangular grill case uses J as the height index and X as
            ' the x position, and the circular grill case uses X as the table index.
            Dim J As Integer
            Dim K As Integer
            ' X starts at 0 because the circular damper case uses it as a running column counter
            ' for data cells.
            Dim X As Integer = 0
            Dim Y As Integer

            ' lb holds the most recent SelectionLabel across the header and data loops; the
            ' fallback selection after the damper loops relies on it still pointing at the last
            ' label created.
            Dim lb As SelectionLabel = Nothing
            'labelToSelect is set to the last 'valid' SelectionLabel
            ' (row marked as Valid in the DataTable)
            labelToSelect = Nothing
            ' Column c (counting from 0) of headers or cells sits at x = (c + 1) * 43 + 3, which
            ' is the 40-pixel width plus a 3-pixel gap, leaving x = 3 for the corner and height
            ' column; rows step by 28, which is 25 plus 3. For c = 0 this gives x = 46, and for c
            ' = 2 it gives x = 132. A type not listed here leaves the panel empty but still shown.
            Select Case ClsPELMEVAN.SelectedType

                ' One header row of diameters at y = 3 and one row of data cells at y = 31 below
                ' it.
                Case ClsPELMEVAN.FileType.CircularFireDamper

                    'First we add the D values
                    For I = 0 To ClsPELMEVAN.ProductDiameters.Count - 1

                        ' Header labels get no Name, Tag or click handler, so they stay inert;
                        ' only data cells are named ResultLabel.
                        lb = New SelectionLabel()
                        lb.Width = 40
                        lb.Height = 25
                        J = (I + 1) * (lb.Width + 3) + 3
                        Y = 3

                        lb.InfoText.Append(ClsPELMEVAN.ProductDiameters(I).ToString)
                        lb.Location = New Drawing.Point(J, Y)
                        lb.ForeColor = Drawing.Color.White
                        lb.BackColor = Drawing.Color.Black

                        Me.pnlResults.Controls.Add(lb)

                    Next

                    'Then the D(mm) label is added to the 'corner' of the result table
                    Dim lbD As New Label()
                    ' The corner caption is a plain Label using Text, not a SelectionLabel using
                    ' InfoText.
                    lbD.Width = 40
                    lbD.Height = 25
                    J = 3
                    Y = 3

                    lbD.Text = "D (mm)"
                    lbD.Location = New Drawing.Point(J, Y)
                    lbD.ForeColor = Drawing.Color.Black
                    lbD.BackColor = Drawing.Color.White
                    lbD.TextAlign = Drawing.ContentAlignment.MiddleCenter

                    Me.pnlResults.Controls.Add(lbD)

                    'Then fill the respective label when a new valid record is processed
                    For Each r As DataRow In ClsPELMEVAN.SelectedCircularDampers.Rows
                        lb = New SelectionLabel()
                        lb.Width = 40
                        lb.Height = 25
                        lb.Name = "ResultLabel"
                        ' Each data cell gets its own 6.75-point Font instance, while header
                        ' labels keep the default font.
                        lb.Font = New Font("Microsoft Sans Serif", 6.75!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
                        ' The column comes from the row's position in SelectedCircularDampers,
                        ' counted by X, not from a lookup of its diameter, so the n-th row lands
                        ' under the n-th diameter header only if both are in the same order. Y =
                        ' 25 + 6 = 31 is the row just below the headers at 3.
                        J = (X + 1) * (lb.Width + 3) + 3
                        Y = lb.Height + 6

                        ' The lookup mode picks the one value shown: Section rounded to 3 decimals
                        ' in m², or Speed rounded to 2 decimals in m/s, or Flow in m³/h. Any other
                        ' mode leaves InfoText empty. For example, a Section of 0.12345 shows as
                        ' 0.123 over m², and ToString uses the current culture's decimal
                        ' separator.
                        Select Case ClsPELMEVAN.LookupMode

                            Case ClsPELMEVAN.LookupModeEnum.InfoByAll
                                lb.InfoText.Append(Math.Round(Convert.ToSingle(r.Item("Section")), 3).ToString() & vbCrLf & "m²")

                            Case ClsPELMEVAN.LookupModeEnum.InfoByAirFlow
                                lb.InfoText.Append(Convert.ToString(Math.Round(Convert.ToSingle(r.Item("Speed")), 2)) & vbCrLf & "m/s")

                            ' Flow is shown as stored, without rounding; Convert.ToString turns
                            ' DBNull into an empty string instead of throwing.
                            Case ClsPELMEVAN.LookupModeEnum.InfoByAirSpeed, ClsPELMEVAN.LookupModeEnum.InfoByVentilation
                                lb.InfoText.Append(Convert.ToString(r.Item("Flow")) & vbCrLf & "m³/h")
                        End Select
                        lb.Location = New Drawing.Point(J, Y)

                        ' Valid rows are drawn black on white and become the candidate for
                        ' automatic selection; because labelToSelect is overwritten on every valid
                        ' row, the last valid row in table order wins. Invalid rows are greyed out
                        ' but stay clickable.
                        If Convert.ToBoolean(r.Item("Valid")) Then
                            lb.BackColor = Drawing.Color.White
                            lb.ForeColor = Drawing.Color.Black
                            labelToSelect = lb
                        Else
                            lb.BackColor = Drawing.Color.LightGray
                            lb.ForeColor = Drawing.Color.DarkGray
                        End If
                        ' The DataRow itself rides in Tag, so the click handler can read the
                        ' record straight from the label that was clicked.
                        lb.Tag = r
                        'Also we add the 'click' event handler
                        AddHandler lb.Click, AddressOf DamperLabelClicked

                        Me.pnlResults.Controls.Add(lb)

                        X += 1
                    Next

                    ' After the grid is complete, the chosen cell is passed to DamperLabelClicked
                    ' as if the user had clicked it, so a damper is selected without user input.
                    ' With no valid row, the last label created is used instead, which is the last
                    ' data cell when the table has rows; with no diameters and no rows, lb is
                    ' Nothing and nothing is selected.
                    If Not IsNothing(labelToSelect) Then
                        DamperLabelClicked(labelToSelect, New EventArgs())
                    Else
                        If Not IsNothing(lb) Then labelToSelect = lb
                        If Not IsNothing(labelToSelect) Then DamperLabelClicked(labelToSelect, New EventArgs())
                    End If
                ' Two header axes: widths across the top row at y = 3 and heights down the left
                ' column at x = 3, with each row's cell placed where its width and height cross.
                Case ClsPELMEVAN.FileType.RectangularFireDamper

                    'First we add the W values
                    For I = 0 To ClsPELMEVAN.ProductWidths.Count - 1

                        lb = New SelectionLabel()
                        lb.Width = 40
                        lb.Height = 25
                        J = (I + 1) * (lb.Width + 3) + 3
                        Y = 3

                        lb.InfoText.Append(ClsPELMEVAN.ProductWidths(I).ToString)
                        lb.Location = New Drawing.Point(J, Y)
                        lb.ForeColor = Drawing.Color.White
                        lb.BackColor = Drawing.Color.Black

                        Me.pnlResults.Controls.Add(lb)

                    Next

                    'AND NOW for all the H values (These are stored in the column)
                    For I = 0 To ClsPELMEVAN.ProductHeights.Count - 1

                        lb = New SelectionLabel()
                        lb.Width = 40
                        lb.Height = 25
                        J = 3
                        Y = (I + 1) * (lb.Height + 3) + 3

                        lb.InfoText.Append(ClsPELMEVAN.ProductHeights(I).ToString)
                        lb.Location = New Drawing.Point(J, Y)
                        lb.ForeColor = Drawing.Color.White
                        lb.BackColor = Drawing.Color.Black

                        Me.pnlResults.Controls.Add(lb)

                    Next

                    'Then the WH label is added to the 'corner' of the result table
                    Dim lbHB As New Label()
                    lbHB.Width = 40
                    lbHB.Height = 25
                    J = 3
                    Y = 3

                    ' Corner cell of the width/height grid, filled from ClsPELMEVAN.HBText.
                    lbHB.Text = ClsPELMEVAN.HBText
                    lbHB.Location = New Drawing.Point(J, Y)
                    lbHB.ForeColor = Drawing.Color.Black
                    lbHB.BackColor = Drawing.Color.White
                    lbHB.TextAlign = Drawing.ContentAlignment.MiddleCenter

                    Me.pnlResults.Controls.Add(lbHB)

                    'Then we fill the respective label when a new valid record is processed
                    Dim hIndex As Integer
                    Dim wIndex As Integer

                    Dim h As Integer
                    Dim w As Integer

                    ' Unlike the circular case, cell position does not depend on row order,
                    ' because each row's Height and Width are looked up in the header lists.
                    For Each r As DataRow In ClsPELMEVAN.SelectedRectangularDampers.Rows

                        h = Convert.ToInt32(r.Item("Height"))
                        w = Convert.ToInt32(r.Item("Width"))

                        ' Rows are expected to carry values that appear in ProductHeights and
                        ' ProductWidths, because the index found there alone decides where the
                        ' cell is drawn.
                        hIndex = ClsPELMEVAN.ProductHeights.IndexOf(h)
                        wIndex = ClsPELMEVAN.ProductWidths.IndexOf(w)

                        lb = New SelectionLabel()
                        lb.Width = 40
                        lb.Height = 25
                        lb.Name = "ResultLabel"
                        lb.Font = New Font("Microsoft Sans Serif", 6.75!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
                        ' Worked example: width index 2 and height index 1 give x = 3 * 43 + 3 =
                        ' 132 and y = 2 * 28 + 3 = 59, the third width column and the second
                        ' height row.
                        J = (wIndex + 1) * (lb.Width + 3) + 3
                        Y = (hIndex + 1) * (lb.Height + 3) + 3

                        Select Case ClsPELMEVAN.LookupMode

                            Case ClsPELMEVAN.LookupModeEnum.InfoByAll
                                lb.InfoText.Append(Math.Round(Convert.ToSingle(r.Item("Section")), 3).ToString() & vbCrLf & "m²")

                            Case ClsPELMEVAN.LookupModeEnum.InfoByAirFlow
                                lb.InfoText.Append(Convert.ToString(Math.Round(Convert.ToSingle(r.Item("Speed")), 2)) & vbCrLf & "m/s")

                            Case ClsPELMEVAN.LookupModeEnum.InfoByAirSpeed, ClsPELMEVAN.LookupModeEnum.InfoByVentilation
                                lb.InfoText.Append(Convert.ToString(r.Item("Flow")) & vbCrLf & "m³/h")
                        End Select
                        lb.Location = New Drawing.Point(J, Y)

                        ' Same colouring and last-valid-wins rule as the circular case; here
                        ' "last" means last in SelectedRectangularDampers row order, not the
                        ' lowest or rightmost cell on screen.
                        If Convert.ToBoolean(r.Item("Valid")) Then
                            lb.BackColor = Drawing.Color.White
                            lb.ForeColor = Drawing.Color.Black
                            labelToSelect = lb
                        Else
                            lb.BackColor = Drawing.Color.LightGray
                            lb.ForeColor = Drawing.Color.DarkGray
                        End If

                        lb.Tag = r
                        'Also we add the 'click' event handler
                        AddHandler lb.Click, AddressOf DamperLabelClicked

                        Me.pnlResults.Controls.Add(lb)
                    Next

                    ' Same automatic selection and fallback as for circular dampers, so the
                    ' rectangular grid also opens with a damper already chosen.
                    If Not IsNothing(labelToSelect) Then
                        DamperLabelClicked(labelToSelect, New EventArgs())
                    Else
                        If Not IsNothing(lb) Then labelToSelect = lb
                        If Not IsNothing(labelToSelect) Then DamperLabelClicked(labelToSelect, New EventArgs())
                    End If

                ' Draws two identical tables stacked 112 pixels apart, one per pressure-loss
                ' image, showing each grill row's Q2Pa value and then its Q10Pa value. 112 is four
                ' 28-pixel rows: the image row, the header row, the data row and one spare row.
                Case ClsPELMEVAN.FileType.CircularFireGrill_

                    'First we add the D values for both pressure loss tables
                    For X = 0 To 1

                        I = 0

                        Dim lbG As New Label()
                        lbG.Width = 200
                        lbG.Height = 25
                        J = 3
                        ' Table X's image caption sits at y = 3 + X * 112, which is 3 for the
                        ' first table and 115 for the second.
                        Y = 3 + X * 112

                        Select Case X
                            Case 0
                                lbG.Text = String.Empty
                                ' The caption shows an image from ilPressureLoss instead of text,
                                ' and the image index equals the table index.
                                lbG.ImageList = Me.ilPressureLoss
                                lbG.ImageIndex = 0
                            Case 1
                                lbG.Text = String.Empty
                                lbG.ImageList = Me.ilPressureLoss
                                lbG.ImageIndex = 1
                        End Select
                        lbG.Location = New Drawing.Point(J, Y)
                        lbG.ForeColor = Drawing.Color.Black
                        lbG.BackColor = Drawing.Color.White
                        lbG.TextAlign = Drawing.ContentAlignment.MiddleCenter

                        Me.pnlResults.Controls.Add(lbG)


                        For K = 0 To ClsPELMEVAN.ProductDiameters.Count - 1

                            lb = New SelectionLabel()
                            lb.Width = 40
                            lb.Height = 25
                            J = (K + 1) * (lb.Width + 3) + 3
                            ' Diameter headers sit one row under the image, at 31 or 143.
                            Y = 31 + X * 112

                            lb.InfoText.Append(ClsPELMEVAN.ProductDiameters(K).ToString)
                            lb.Location = New Drawing.Point(J, Y)
                            lb.ForeColor = Drawing.Color.White
                            lb.BackColor = Drawing.Color.Black

                            Me.pnlResults.Controls.Add(lb)

                        Next

                        'Then the D(mm) label is added to the 'corner' of the result table
                        Dim lbD As New Label()
                        lbD.Width = 40
                        lbD.Height = 25
                        J = 3
                        Y = 31 + X * 112

                        lbD.Text = "D (mm)"
                        lbD.Location = New Drawing.Point(J, Y)
                        lbD.ForeColor = Drawing.Color.Black
                        lbD.BackColor = Drawing.Color.White
                        lbD.TextAlign = Drawing.ContentAlignment.MiddleLeft

                        Me.pnlResults.Controls.Add(lbD)


                        ' The same SelectedCircularGrills rows are walked once per table, so every
                        ' grill appears in both tables, in a position-based column as in the
                        ' circular damper case.
                        For Each r As DataRow In ClsPELMEVAN.SelectedCircularGrills.Rows

                            lb = New SelectionLabel()
                            lb.Width = 40
                            lb.Height = 25
                            lb.Name = "ResultLabel"
                            lb.Font = New Font("Microsoft Sans Serif", 6.75!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
                            J = (I + 1) * (lb.Width + 3) + 3
                            ' 25 + 34 + X * 112 gives 59 for the first table and 171 for the
                            ' second, the row under each diameter header.
                            Y = (lb.Height + 34 + X * 112)

                            ' The table index picks the value column: Q2Pa for table 0 and Q10Pa
                            ' for table 1, both rounded to 2 decimals and shown in m³/h.
                            Select Case X

                                Case 0
                                    lb.InfoText.Append(Math.Round(Convert.ToSingle(r.Item("Q2Pa")), 2).ToString() & vbCrLf & "m³/h")
                                Case 1
                                    lb.InfoText.Append(Math.Round(Convert.ToSingle(r.Item("Q10Pa")), 2).ToString() & vbCrLf & "m³/h")
                            End Select
                            lb.Location = New Drawing.Point(J, Y)
                            ' Grill cells are always white and get no click handler and no
                            ' validity check, so nothing is selected automatically for grills.
                            lb.BackColor = Drawing.Color.White
                            lb.ForeColor = Drawing.Color.Black

                            lb.Tag = r

                            Me.pnlResults.Controls.Add(lb)

                            I += 1
                        Next
                    Next
                ' Two stacked width-by-height tables, one for each pressure-loss image. Each table
                ' is offset by (ProductHeights.Count + 3) * 28 pixels, which leaves room for the
                ' image row, the width header row, one row per height and a spare row. With 4
                ' heights the offset is 7 * 28 = 196, so the second image sits at y = 199.
                Case ClsPELMEVAN.FileType.RectangularFireGrill_

                    'First we add the W values for both pressure loss tables
                    For I = 0 To 1

                        Dim lbG As New Label()
                        lbG.Width = 200
                        lbG.Height = 25
                        Y = 3 + I * (ClsPELMEVAN.ProductHeights.Count + 3) * 28
                        J = 3

                        Select Case I
                            Case 0
                                lbG.Text = String.Empty
                                lbG.ImageList = Me.ilPressureLoss
                                lbG.ImageIndex = 0
                            Case 1
                                lbG.Text = String.Empty
                                lbG.ImageList = Me.ilPressureLoss
                                lbG.ImageIndex = 1
                        End Select
                        lbG.Location = New Drawing.Point(J, Y)
                        lbG.ForeColor = Drawing.Color.Black
                        lbG.BackColor = Drawing.Color.White
                        lbG.TextAlign = Drawing.ContentAlignment.MiddleLeft

                        Me.pnlResults.Controls.Add(lbG)

                        For K = 0 To ClsPELMEVAN.ProductWidths.Count - 1

                            lb = New SelectionLabel()
                            lb.Width = 40
                            lb.Height = 25
                            ' Width headers sit one row below the table's image, at 31 plus the
                            ' table offset.
                            Y = 31 + I * (ClsPELMEVAN.ProductHeights.Count + 3) * 28
                            J = (K + 1) * (lb.Width + 3) + 3

                            lb.InfoText.Append(ClsPELMEVAN.ProductWidths(K).ToString)
                            lb.Location = New Drawing.Point(J, Y)
                            lb.ForeColor = Drawing.Color.White
                            lb.BackColor = Drawing.Color.Black

                            Me.pnlResults.Controls.Add(lb)

                        Next

                        'AND NOW for all the H values (These are stored in the column)
                        For J = 0 To ClsPELMEVAN.ProductHeights.Count - 1

                            ' In this loop J is the height index and X the x position, the reverse
                            ' of the other cases; height J sits at (J + 1) * 28 + 31 plus the
                            ' offset, so the first height row of the first table is at 59.
                            lb = New SelectionLabel()
                            lb.Width = 40
                            lb.Height = 25
                            X = 3
                            Y = (J + 1) * (lb.Height + 3) + 31 + I * (ClsPELMEVAN.ProductHeights.Count + 3) * 28

                            lb.InfoText.Append(ClsPELMEVAN.ProductHeights(J).ToString)
                            lb.Location = New Drawing.Point(X, Y)
                            lb.ForeColor = Drawing.Color.White
                            lb.BackColor = Drawing.Color.Black

                            Me.pnlResults.Controls.Add(lb)

                        Next

                        'Then the HB label is added to the 'corner' of the result table
                        Dim lbHB As New Label()
                        lbHB.Width = 40
                        lbHB.Height = 25
                        X = 3
                        ' The corner caption shares the width header row, at x = 3.
                        Y = 31 + I * (ClsPELMEVAN.ProductHeights.Count + 3) * 28

                        lbHB.Text = ClsPELMEVAN.HBText
                        lbHB.Location = New Drawing.Point(X, Y)
                        lbHB.ForeColor = Drawing.Color.Black
                        lbHB.BackColor = Drawing.Color.White
                        lbHB.TextAlign = Drawing.ContentAlignment.MiddleCenter

                        Me.pnlResults.Controls.Add(lbHB)

                        'Then we fill the respective label for each record
                        Dim hIndex As Integer
                        Dim wIndex As Integer

                        Dim h As Integer
                        Dim w As Integer

                        ' Each grill row is placed by looking up its Height and Width in the
                        ' header lists, once in each table.
                        For Each r As DataRow In ClsPELMEVAN.SelectedRectangularGrills.Rows

                            h = Convert.ToInt32(r.Item("Height"))
                            w = Convert.ToInt32(r.Item("Width"))

                            hIndex = ClsPELMEVAN.ProductHeights.IndexOf(h)
                            wIndex = ClsPELMEVAN.ProductWidths.IndexOf(w)

                            lb = New SelectionLabel()
                            lb.Width = 40
                            lb.Height = 25
                            lb.Name = "ResultLabel"
                            lb.Font = New Font("Microsoft Sans Serif", 6.75!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
                            X = (wIndex + 1) * (lb.Width + 3) + 3
                            ' Example with 4 heights, in the second table: width index 0 and
                            ' height index 2 give x = 46 and y = 3 * 28 + 31 + 196 = 311.
                            Y = (hIndex + 1) * (lb.Height + 3) + 31 + I * (ClsPELMEVAN.ProductHeights.Count + 3) * 28

                            Select Case I
                                Case 0
                                    lb.InfoText.Append(Math.Round(Convert.ToSingle(r.Item("Q2Pa")), 2).ToString() & vbCrLf & "m³/h")
                                Case 1
                                    lb.InfoText.Append(Math.Round(Convert.ToSingle(r.Item("Q10Pa")), 2).ToString() & vbCrLf & "m³/h")
                            End Select
                            lb.Location = New Drawing.Point(X, Y)
                            ' As with circular grills, these cells are plain white, have no click
                            ' handler and take no part in automatic selection.
                            lb.BackColor = Drawing.Color.White
                            lb.ForeColor = Drawing.Color.Black

                            lb.Tag = r

                            Me.pnlResults.Controls.Add(lb)

                        Next
                    Next
                ' Image-only circular dampers use the circular damper layout moved down one row:
                ' headers and corner at y = 31 and cells at y = 59, leaving the top row empty.
                Case ClsPELMEVAN.FileType.CircularFireDamperOnlyImage

                    ' Resets the running column counter for data cells; columns follow row order
                    ' in SelectedCircularDamperImages.
                    X = 0

                    For I = 0 To ClsPELMEVAN.ProductDiameters.Count - 1

                        lb = New SelectionLabel()
                        lb.Width = 40
                        lb.Height = 25
                        J = (I + 1) * (lb.Width + 3) + 3
                        Y = 31

                        lb.InfoText.Append(ClsPELMEVAN.ProductDiameters(I).ToString)
                        lb.Location = New Drawing.Point(J, Y)
                        lb.ForeColor = Drawing.Color.White
                        lb.BackColor = Drawing.Color.Black

                        Me.pnlResults.Controls.Add(lb)

                    Next

                    'Then the D(mm) label is added to the 'corner' of the result table
                    Dim lbD As New Label()
                    lbD.Width = 40
                    lbD.Height = 25
                    J = 3
                    Y = 31

                    lbD.Text = "D (mm)"
                    lbD.Location = New Drawing.Point(J, Y)
                    lbD.ForeColor = Drawing.Color.Black
                    lbD.BackColor = Drawing.Color.White
                    lbD.TextAlign = Drawing.ContentAlignment.MiddleLeft

                    Me.pnlResults.Controls.Add(lbD)

                    'Then fill the respective label for each record
                    For Each r As DataRow In ClsPELMEVAN.SelectedCircularDamperImages.Rows
                        lb = New SelectionLabel()
                        lb.Width = 40
                        lb.Height = 25
                        lb.Name = "ResultLabel"
                        lb.Font = New Font("Microsoft Sans Serif", 6.75!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
                        J = (X + 1) * (lb.Width + 3) + 3
                        Y = (lb.Height + 34)

                        ' The cell shows the row's own Diameter, rounded to 2 decimals in mm,
                        ' instead of a calculated value, and every cell is drawn as valid.
                        lb.InfoText.Append(Math.Round(Convert.ToSingle(r.Item("Diameter")), 2).ToString() & vbCrLf & "mm")
                        lb.Location = New Drawing.Point(J, Y)
                        lb.BackColor = Drawing.Color.White
                        lb.ForeColor = Drawing.Color.Black

                        lb.Tag = r

                        'Also we add the 'click' event handler
                        AddHandler lb.Click, AddressOf DamperLabelClicked

                        ' Cells are clickable, but unlike the calculated damper case no cell is
                        ' passed to DamperLabelClicked after the loop, so this method leaves
                        ' nothing selected.
                        Me.pnlResults.Controls.Add(lb)

                        X += 1
                    Next
                ' Image-only rectangular dampers reuse the rectangular damper grid moved down one
                ' row: width headers and corner at y = 31, and height rows from y = 59.
                Case ClsPELMEVAN.FileType.RectangularFireDamperOnlyImage

                    'First we add the W values
                    For I = 0 To ClsPELMEVAN.ProductWidths.Count - 1

                        lb = New SelectionLabel()
                        lb.Width = 40
                        lb.Height = 25
                        J = (I + 1) * (lb.Width + 3) + 3
                        Y = 31

                        lb.InfoText.Append(ClsPELMEVAN.ProductWidths(I).ToString)
                        lb.Location = New Drawing.Point(J, Y)
                        lb.ForeColor = Drawing.Color.White
                        lb.BackColor = Drawing.Color.Black

                        Me.pnlResults.Controls.Add(lb)

                    Next

                    'AND NOW for all the H values (These are stored in the column)
                    For I = 0 To ClsPELMEVAN.ProductHeights.Count - 1

                        lb = New SelectionLabel()
                        lb.Width = 40
                        lb.Height = 25
                        J = 3
                        Y = (I + 1) * (lb.Height + 3) + 31

                        lb.InfoText.Append(ClsPELMEVAN.ProductHeights(I).ToString)
                        lb.Location = New Drawing.Point(J, Y)
                        lb.ForeColor = Drawing.Color.White
                        lb.BackColor = Drawing.Color.Black

                        Me.pnlResults.Controls.Add(lb)

                    Next

                    'Then the WH label is added to the 'corner' of the result table
                    Dim lbWH As New Label()
                    lbWH.Width = 40
                    lbWH.Height = 25
                    J = 3
                    Y = 31

                    lbWH.Text = ClsPELMEVAN.HBText
                    lbWH.Location = New Drawing.Point(J, Y)
                    lbWH.ForeColor = Drawing.Color.Black
                    lbWH.BackColor = Drawing.Color.White
                    lbWH.TextAlign = Drawing.ContentAlignment.MiddleCenter

                    Me.pnlResults.Controls.Add(lbWH)

                    'Then we fill the respective label for each record
                    Dim hIndex As Integer
                    Dim wIndex As Integer

                    Dim h As Integer
                    Dim w As Integer

                    ' Cells are placed by the row's Height and Width, as in the calculated
                    ' rectangular case, with the same one-row shift.
                    For Each r As DataRow In ClsPELMEVAN.SelectedRectangularDamperImages.Rows

                        h = Convert.ToInt32(r.Item("Height"))
                        w = Convert.ToInt32(r.Item("Width"))

                        hIndex = ClsPELMEVAN.ProductHeights.IndexOf(h)
                        wIndex = ClsPELMEVAN.ProductWidths.IndexOf(w)

                        lb = New SelectionLabel()
                        lb.Width = 40
                        lb.Height = 25
                        lb.Name = "ResultLabel"
                        lb.Font = New Font("Microsoft Sans Serif", 6.75!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
                        J = (wIndex + 1) * (lb.Width + 3) + 3
                        Y = (hIndex + 1) * (lb.Height + 3) + 31

                        ' Every cell shows the fixed text NO_INFO; these cells carry only their
                        ' row in Tag and a click handler, and none is selected automatically.
                        lb.InfoText.Append("NO_INFO")
                        lb.Location = New Drawing.Point(J, Y)
                        lb.BackColor = Drawing.Color.White
                        lb.ForeColor = Drawing.Color.Black

                        lb.Tag = r

                        'Also we add the 'click' event handler
                        AddHandler lb.Click, AddressOf DamperLabelClicked

                        Me.pnlResults.Controls.Add(lb)

                    Next
            End Select

            ' Reached only when every label was added without an exception; this is the single
            ' place where the panel is shown again.
            Me.pnlResults.Visible = True

        Catch ex As Exception
            ' Only the message text is shown, with no caption or stack details, and the method
            ' then returns normally, so the caller carries on.
            MessageBox.Show(ex.Message)

        End Try

    End Sub

#End Region


End Class
