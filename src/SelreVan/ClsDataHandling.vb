' Holds the product catalogue in six typed datasets, plus a list of type names and a set of
' translations, and answers size and selection queries from them. ReadXMLFile sends each XML file
' to one dataset, chosen by the TypeID the file carries. LoadTypes then takes one entry per
' distinct type name from all six datasets and puts it in the type list that FireDamperTypes
' exposes, so it must run after the files are read. Each selection function filters one product
' table by type name, walks every size row of each match and builds a new DataTable. Its sections,
' flows and speeds come from ClsPELMEVAN calculations, and a Valid column marks the rows that meet
' the caller's limits.
Imports System.Xml

''' <summary>
''' All catalogue state lives in instance fields, so two instances of this class share no data; each
''' must be initialized and loaded on its own.
''' </summary>
Public Class ClsDataHandling

#Region "Fields"

    ''' <summary>
    ''' Each product dataset receives the files of one ClsPELMEVAN.FileType through ReadXMLFile.
    ''' </summary>
    Private FdsFireDamperTypes As New dsFireDamperTypes 'This dataset holds all firedamper types defined and read from datafiles

    Private FdsFireDamperRectangular As New dsFireDamperRectangular 'This dataset holds all the single firedampers with rectangular profile defined or read from datafiles
    Private FdsFireDamperCircular As New dsFireDamperCircular 'This dataset holds all the single firedampers with circular profile defined or read from datafiles
    ''' <summary>
    ''' Receives the files whose TypeID parses to RectangularFireGrill_. GetPossibleSizes and
    ''' GetPossibleHeights search it last, only when neither rectangular damper table has the
    ''' requested type name, and the three-argument GetSelectedFireGrillBySize reads it.
    ''' </summary>
    Private FdsFireGrillRectangular As New dsFireGrillRectangular
    ''' <summary>
    ''' Receives the files whose TypeID parses to CircularFireGrill_. GetPossibleDiameters falls
    ''' back to it when neither circular damper table has the type name, and the diameter overload
    ''' of GetSelectedFireGrillBySize reads it.
    ''' </summary>
    Private FdsFireGrillCircular As New dsFireGrillCircular
    ''' <summary>
    ''' Receives the rectangular image-only files. It comes second in the search order of
    ''' GetPossibleSizes and GetPossibleHeights, so a type name that is also in the rectangular
    ''' damper table is never looked up here.
    ''' </summary>
    Private FdsFireDamperImageRectangular As New dsFireDamperImageRectangular
    ''' <summary>
    ''' Receives the circular image-only files. It is the second table GetPossibleDiameters
    ''' searches, and the diameter overload of GetSelectedDamperOnlyImageBySize reads it.
    ''' </summary>
    Private FdsFireDamperImageCircular As New dsFireDamperImageCircular

    ''' <summary>
    ''' Filled by LoadTranslations and read by GetTranslations and GetSelectedLanguage; Initialize
    ''' swaps it for an empty instance.
    ''' </summary>
    Private FdsTranslations As New dsTranslations

#End Region

#Region "Public Methods"

    ''' <summary>
    ''' Replaces the type list and the translations with new, empty datasets. The six product
    ''' datasets keep every row already read into them. A caller that stored the object returned by
    ''' FireDamperTypes before this call still holds the old dataset, because the property returns
    ''' whatever the field refers to at the time it is read.
    ''' </summary>
    Public Sub Initialize()
        FdsFireDamperTypes = New dsFireDamperTypes
        FdsFireDamperTypes.Clear()

        ' After this line no language is known until LoadTranslations runs again, so
        ' GetSelectedLanguage returns Nothing for every name until then.
        FdsTranslations = New dsTranslations

    End Sub

    ''' <summary>
    ''' ClsDataHandling.ReadXMLFile loads the fire damper data, defined in xml-resource files, into the system.
    ''' </summary>
    ''' <param name="AsFileLocation">Absolute path</param>
    Public Sub ReadXMLFile(ByVal AsFileLocation As String)
        ' This outer Try catches a failure at any step, the routing ReadXml calls included, and
        ' reports it only in a message box. Nothing is rethrown, so a caller can't tell from the
        ' call itself whether the file was loaded.
        Try
            Dim ldsXml As New XmlDataDocument
            ' The file is opened here only to find its kind; ReadXml below opens it again by path.
            ' Read() moves the reader onto the first node before Load takes it.
            ' End Using closes the file also when Load throws on a file that is not XML.
            Using lConversionReader As XmlTextReader = New XmlTextReader(AsFileLocation)
                lConversionReader.Read()

                ldsXml.Load(lConversionReader)
            End Using

            ' Default route: a file whose kind can't be found is read as a circular fire damper
            ' file.
            Dim lFileType As ClsPELMEVAN.FileType = ClsPELMEVAN.FileType.CircularFireDamper

            Try
                ' The kind is looked for under three child elements in turn: FireDamper, then
                ' FireGrill, then FireDamperImage. A missing element gives Nothing, so
                ' GetAttribute throws, and a TypeID that names no FileType member makes Enum.Parse
                ' throw. Either failure moves on to the next element. Enum.Parse accepts both
                ' member names and numeric strings.
                lFileType = System.Enum.Parse(GetType(ClsPELMEVAN.FileType), ldsXml.DocumentElement.Item("FireDamper").GetAttribute("TypeID"))
            Catch ex As Exception
                Try
                    lFileType = System.Enum.Parse(GetType(ClsPELMEVAN.FileType), ldsXml.DocumentElement.Item("FireGrill").GetAttribute("TypeID"))
                Catch ex2 As Exception
                    Try
                        lFileType = System.Enum.Parse(GetType(ClsPELMEVAN.FileType), ldsXml.DocumentElement.Item("FireDamperImage").GetAttribute("TypeID"))
                    Catch ex3 As Exception
                        ' All three lookups failed, so the default from above is kept.
                        lFileType = ClsPELMEVAN.FileType.CircularFireDamper
                    End Try
                End Try
            End Try

            ' Enum.Parse also accepts a numeric TypeID that names no defined member. Such a value
            ' matches none of the six cases below, and the file is then read into no dataset.
            Select Case lFileType
                Case ClsPELMEVAN.FileType.CircularFireDamper
                    ' ReadXml adds the file's rows to the rows already in the dataset, so reading
                    ' several files of one kind builds up a single catalogue. IgnoreSchema keeps
                    ' the typed dataset's own schema and skips any inline schema in the file;
                    ' elements the schema doesn't define are not loaded.
                    FdsFireDamperCircular.ReadXml(AsFileLocation, XmlReadMode.IgnoreSchema)

                Case ClsPELMEVAN.FileType.RectangularFireDamper
                    FdsFireDamperRectangular.ReadXml(AsFileLocation, XmlReadMode.IgnoreSchema)

                Case ClsPELMEVAN.FileType.CircularFireGrill_
                    FdsFireGrillCircular.ReadXml(AsFileLocation, XmlReadMode.IgnoreSchema)

                Case ClsPELMEVAN.FileType.RectangularFireGrill_
                    FdsFireGrillRectangular.ReadXml(AsFileLocation, XmlReadMode.IgnoreSchema)

                Case ClsPELMEVAN.FileType.CircularFireDamperOnlyImage
                    FdsFireDamperImageCircular.ReadXml(AsFileLocation, XmlReadMode.IgnoreSchema)

                Case ClsPELMEVAN.FileType.RectangularFireDamperOnlyImage
                    FdsFireDamperImageRectangular.ReadXml(AsFileLocation, XmlReadMode.IgnoreSchema)

            End Select

        Catch ex As Exception
            ' The message uses the path as the caller passed it and appends the exception text
            ' directly after the product wording.
            MessageBox.Show("The file " & AsFileLocation & " isn't a valid XML source file for Miterio Select" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' ClsDataHandling.LoadTypes loads the types from the generic dataset, the datasets which are still under analysis,
    ''' in the dataset which holds the fire damper types (names) used in the UI.
    ''' </summary>
    Public Sub LoadTypes()
        ' Only the FireDamper table of the type list is emptied, so calling LoadTypes again after
        ' more files are read rebuilds the list instead of adding to it.
        FdsFireDamperTypes.FireDamper.Clear()

        ' SelectDistinct returns each TypeName of the rectangular damper table once, sorted
        ' ascending. The lookup below then takes the first row with that name, so one type entry
        ' stands for all its rows, even when later rows of the same type have other speeds.
        For Each lDsRow As DataRow In SelectDistinct("Type", FdsFireDamperRectangular.FireDamper, "TypeName").Rows
            ' The filter is built by concatenating the name inside single quotes. Index 0 is the
            ' first matching row in table order, and its TypeID, MinSpeed, MaxSpeed and
            ' CalculationType are what the type list receives.
            Dim lRow As dsFireDamperRectangular.FireDamperRow = FdsFireDamperRectangular.FireDamper.Select(FdsFireDamperCircular.FireDamper.TypeNameColumn.ColumnName & "='" & lDsRow(0).ToString & "'")(0)
            FdsFireDamperTypes.FireDamper.AddFireDamperRow(lRow.TypeName, lRow.TypeID, lRow.MinSpeed, lRow.MaxSpeed, lRow.CalculationType)
        Next

        ' Circular dampers are added after the rectangular ones. A type name found in both tables
        ' therefore appears twice in the type list, once from each table.
        For Each lDsRow As DataRow In SelectDistinct("Type", FdsFireDamperCircular.FireDamper, "TypeName").Rows
            Dim lRow As dsFireDamperCircular.FireDamperRow = FdsFireDamperCircular.FireDamper.Select(FdsFireDamperCircular.FireDamper.TypeNameColumn.ColumnName & "='" & lDsRow(0).ToString & "'")(0)
            FdsFireDamperTypes.FireDamper.AddFireDamperRow(lRow.TypeName, lRow.TypeID, lRow.MinSpeed, lRow.MaxSpeed, lRow.CalculationType)
        Next

        ' Grill rows supply only a name and an id. Every grill type gets the fixed values 0.0 and
        ' 8.0 for the speed columns and 1 for the calculation type.
        For Each lDsRow As DataRow In SelectDistinct("Type", FdsFireGrillRectangular.FireGrill, "TypeName").Rows
            Dim lRow As dsFireGrillRectangular.FireGrillRow = FdsFireGrillRectangular.FireGrill.Select(FdsFireGrillCircular.FireGrill.TypeNameColumn.ColumnName & "='" & lDsRow(0).ToString & "'")(0)
            FdsFireDamperTypes.FireDamper.AddFireDamperRow(lRow.TypeName, lRow.TypeID, 0.0F, 8.0F, 1)
        Next

        ' Circular grills follow the rectangular grills and get the same fixed speed and
        ' calculation values.
        For Each lDsRow As DataRow In SelectDistinct("Type", FdsFireGrillCircular.FireGrill, "TypeName").Rows
            Dim lRow As dsFireGrillCircular.FireGrillRow = FdsFireGrillCircular.FireGrill.Select(FdsFireGrillCircular.FireGrill.TypeNameColumn.ColumnName & "='" & lDsRow(0).ToString & "'")(0)
            FdsFireDamperTypes.FireDamper.AddFireDamperRow(lRow.TypeName, lRow.TypeID, 0.0F, 8.0F, 1)
        Next

        ' Image-only types come last and get the same fixed values as the grills. Because the
        ' types are added in this order, the list holds dampers first, then grills, then
        ' image-only types.
        For Each lDsRow As DataRow In SelectDistinct("Type", FdsFireDamperImageRectangular.FireDamperImage, "TypeName").Rows
            Dim lRow As dsFireDamperImageRectangular.FireDamperImageRow = FdsFireDamperImageRectangular.FireDamperImage.Select(FdsFireDamperImageCircular.FireDamperImage.TypeNameColumn.ColumnName & "='" & lDsRow(0).ToString & "'")(0)
            FdsFireDamperTypes.FireDamper.AddFireDamperRow(lRow.TypeName, lRow.TypeID, 0.0F, 8.0F, 1)
        Next

        For Each lDsRow As DataRow In SelectDistinct("Type", FdsFireDamperImageCircular.FireDamperImage, "TypeName").Rows
            Dim lRow As dsFireDamperImageCircular.FireDamperImageRow = FdsFireDamperImageCircular.FireDamperImage.Select(FdsFireDamperImageCircular.FireDamperImage.TypeNameColumn.ColumnName & "='" & lDsRow(0).ToString & "'")(0)
            FdsFireDamperTypes.FireDamper.AddFireDamperRow(lRow.TypeName, lRow.TypeID, 0.0F, 8.0F, 1)
        Next

    End Sub

    ''' <summary>
    ''' ClsDataHandling.LoadTranslations loads the available translations, defined in xml-resources, into the system.
    ''' </summary>
    ''' <param name="AsFileLocation">Absolute path</param>
    Public Sub LoadTranslations(ByVal AsFileLocation As String)
        ' Reading into the dataset adds the file's rows to any translations already loaded; only
        ' Initialize starts the set over.
        Try
            ' The location is appended to the startup folder with no separator added, so it has to
            ' begin with a path separator. For example, a startup folder plus "\Lang.xml" gives a
            ' file directly inside that folder. ReadXml without a mode uses any inline schema the
            ' file has.
            FdsTranslations.ReadXml(Application.StartupPath & AsFileLocation)

        Catch ex As Exception
            MessageBox.Show("The file " & AsFileLocation & " isn't a valid language file for Miterio Select")
        End Try
    End Sub

#Region "fire damper data import/view"

    ''' <summary>
    ''' Returns a live view over the rectangular damper table, so rows added to the table later show
    ''' up in the view. A type name that no row has gives an empty view.
    ''' </summary>
    Public Function GetGeneralSettingsRectangular(ByVal AsTypeName As String) As DataView
        Dim lDataView As New DataView(Me.FdsFireDamperRectangular.FireDamper)
        Try
            ' If the filter expression can't be built, for example because the name breaks the
            ' quoted literal, the exception is caught and the view is returned without a filter,
            ' showing every rectangular damper row.
            lDataView.RowFilter = Me.FdsFireDamperRectangular.FireDamper.TypeNameColumn.ColumnName & "='" & AsTypeName & "'"
        Catch ex As Exception
            'Do nothing!!!! No General Settings needed
        End Try
        Return lDataView
    End Function

    ''' <summary>
    ''' Works like GetGeneralSettingsRectangular over the circular damper table; the empty Catch
    ''' likewise leaves the view unfiltered when the filter can't be set.
    ''' </summary>
    Public Function GetGeneralSettingsCircular(ByVal AsTypeName As String) As DataView
        Dim lDataView As New DataView(Me.FdsFireDamperCircular.FireDamper)
        Try
            lDataView.RowFilter = Me.FdsFireDamperCircular.FireDamper.TypeNameColumn.ColumnName & "='" & AsTypeName & "'"
        Catch ex As Exception

        End Try
        Return lDataView
    End Function

    ''' <summary>
    ''' Same pattern over the rectangular grill table: a live view filtered on TypeName, or no
    ''' filter at all if setting it fails.
    ''' </summary>
    Public Function GetGeneralSettingsRectangularGrill(ByVal AsTypeName As String) As DataView
        Dim lDataView As New DataView(Me.FdsFireGrillRectangular.FireGrill)
        Try
            lDataView.RowFilter = Me.FdsFireGrillRectangular.FireGrill.TypeNameColumn.ColumnName & "='" & AsTypeName & "'"
        Catch ex As Exception

        End Try
        Return lDataView
    End Function

    ''' <summary>
    ''' Same pattern over the circular grill table.
    ''' </summary>
    Public Function GetGeneralSettingsCircularGrill(ByVal AsTypeName As String) As DataView
        Dim lDataView As New DataView(Me.FdsFireGrillCircular.FireGrill)
        Try
            lDataView.RowFilter = Me.FdsFireGrillCircular.FireGrill.TypeNameColumn.ColumnName & "='" & AsTypeName & "'"
        Catch ex As Exception

        End Try
        Return lDataView
    End Function

    ''' <summary>
    ''' Same pattern over the rectangular image-only table.
    ''' </summary>
    Public Function GetGeneralSettingsRectangularDamperImage(ByVal AsTypeName As String) As DataView
        Dim lDataView As New DataView(Me.FdsFireDamperImageRectangular.FireDamperImage)
        Try
            lDataView.RowFilter = Me.FdsFireDamperImageRectangular.FireDamperImage.TypeNameColumn.ColumnName & "='" & AsTypeName & "'"
        Catch ex As Exception

        End Try
        Return lDataView
    End Function

    ''' <summary>
    ''' Same pattern over the circular image-only table.
    ''' </summary>
    Public Function GetGeneralSettingsCircularDamperImage(ByVal AsTypeName As String) As DataView
        Dim lDataView As New DataView(Me.FdsFireDamperImageCircular.FireDamperImage)
        Try
            lDataView.RowFilter = Me.FdsFireDamperImageCircular.FireDamperImage.TypeNameColumn.ColumnName & "='" & AsTypeName & "'"
        Catch ex As Exception

        End Try
        Return lDataView
    End Function

    ''' <summary>
    ''' ClsDataHandling.GetPossibleSizes return retrieves the possible sizes of the selected type.
    ''' </summary>
    ''' <returns>DataTable with columns Width and Height.</returns>
    Public Function GetPossibleSizes(ByVal AsTypeName As String) As DataTable
        ' The result is a new table built on every call, so callers may change it without touching
        ' the catalogue.
        Dim lDataTable As New DataTable("Size")

        lDataTable.Columns.Add("Width", GetType(Integer))
        lDataTable.Columns.Add("Height", GetType(Integer))

        ' The tables are searched in a fixed order: rectangular dampers, then rectangular
        ' image-only, then rectangular grills. The first table with at least one row of this name
        ' supplies every size, and the tables after it are not searched. Circular tables are never
        ' searched, so a circular type yields an empty table.
        If FdsFireDamperRectangular.FireDamper.Select(FdsFireDamperRectangular.FireDamper.TypeNameColumn.ColumnName & "='" & AsTypeName & "'").Length > 0 Then
            ' Sizes are added in row order with no sorting and no removal of duplicates. If
            ' several rows share the type name, a size that occurs under more than one of them
            ' appears once for each.
            For Each lDsRow As DataRow In FdsFireDamperRectangular.FireDamper.Select(FdsFireDamperRectangular.FireDamper.TypeNameColumn.ColumnName & "='" & AsTypeName & "'")
                Dim lRowFireDamper As dsFireDamperRectangular.FireDamperRow = lDsRow
                For Each lDsrowSize As dsFireDamperRectangular.SizeRow In lRowFireDamper.GetSizeRows
                    Dim ldatarow As DataRow = lDataTable.NewRow()

                    ldatarow.Item("Width") = lDsrowSize.Width
                    ldatarow.Item("Height") = lDsrowSize.Height

                    lDataTable.Rows.Add(ldatarow)
                Next
            Next

        ElseIf FdsFireDamperImageRectangular.FireDamperImage.Select(FdsFireDamperImageRectangular.FireDamperImage.TypeNameColumn.ColumnName & "='" & AsTypeName & "'").Length > 0 Then
            For Each lDsRow As DataRow In FdsFireDamperImageRectangular.FireDamperImage.Select(FdsFireDamperImageRectangular.FireDamperImage.TypeNameColumn.ColumnName & "='" & AsTypeName & "'")
                Dim lRowFireDamperImage As dsFireDamperImageRectangular.FireDamperImageRow = lDsRow
                For Each lDsrowSize As dsFireDamperImageRectangular.SizeRow In lRowFireDamperImage.GetSizeRows
                    Dim ldatarow As DataRow = lDataTable.NewRow()

                    ldatarow.Item("Width") = lDsrowSize.Width
                    ldatarow.Item("Height") = lDsrowSize.Height

                    lDataTable.Rows.Add(ldatarow)
                Next
            Next
        Else
            ' The final branch doesn't test for a match first. A name that is in none of the three
            ' rectangular tables falls through to here and gives an empty table with just the two
            ' columns.
            For Each lDsRow As DataRow In FdsFireGrillRectangular.FireGrill.Select(FdsFireGrillRectangular.FireGrill.TypeNameColumn.ColumnName & "='" & AsTypeName & "'")
                Dim lRowFireGrill As dsFireGrillRectangular.FireGrillRow = lDsRow
                For Each lDsrowSize As dsFireGrillRectangular.SizeRow In lRowFireGrill.GetSizeRows
                    Dim ldatarow As DataRow = lDataTable.NewRow()

                    ldatarow.Item("Width") = lDsrowSize.Width
                    ldatarow.Item("Height") = lDsrowSize.Height

                    lDataTable.Rows.Add(ldatarow)
                Next
            Next
        End If
        Return lDataTable
    End Function

    ''' <summary>
    ''' Reduces GetPossibleSizes to distinct widths in ascending order. For example, sizes 400x200,
    ''' 300x200 and 400x300 give widths 300 and 400 in a table named "Size".
    ''' </summary>
    Public Function GetPossibleWidths(ByVal AsTypeName As String) As DataTable
        Return SelectDistinct("Size", GetPossibleSizes(AsTypeName), "Width")
    End Function

    ''' <summary>
    ''' ClsDataHandling.GetPossibleHeights returns the possible heights of a rectangular FireDamper/FireGrill for a given (preselected) FireDamper/FireGrill type and width.
    ''' </summary>
    ''' <param name="AsTypeName">Type of the FireDamper/FireGrill.</param>
    ''' <param name="AiSelectedWidth">Preselected width of the FireDamper/FireGrill.</param>
    ''' <returns>DataTable with column height.</returns>
    Public Function GetPossibleHeights(ByVal AsTypeName As String, ByVal AiSelectedWidth As Integer) As DataTable
        Dim lDataTable As New DataTable("Size")

        lDataTable.Columns.Add("Height", GetType(Integer))

        ' Uses the same table search order as GetPossibleSizes but keeps only the sizes whose
        ' width equals the selected one. With sizes 400x200, 300x200 and 400x300 and a selected
        ' width of 400, the result is the heights 200 and 300, in row order and not made distinct.
        If FdsFireDamperRectangular.FireDamper.Select(FdsFireDamperRectangular.FireDamper.TypeNameColumn.ColumnName & "='" & AsTypeName & "'").Length > 0 Then
            For Each lDsRow As DataRow In FdsFireDamperRectangular.FireDamper.Select(FdsFireDamperRectangular.FireDamper.TypeNameColumn.ColumnName & "='" & AsTypeName & "'")
                Dim lRowFireDamper As dsFireDamperRectangular.FireDamperRow = lDsRow
                For Each lDsrowSize As dsFireDamperRectangular.SizeRow In lRowFireDamper.GetSizeRows
                    If lDsrowSize.Width = AiSelectedWidth Then
                        Dim ldatarow As DataRow = lDataTable.NewRow()

                        ldatarow.Item("Height") = lDsrowSize.Height

                        lDataTable.Rows.Add(ldatarow)
                    End If
                Next
            Next
        ElseIf FdsFireDamperImageRectangular.FireDamperImage.Select(FdsFireDamperImageRectangular.FireDamperImage.TypeNameColumn.ColumnName & "='" & AsTypeName & "'").Length > 0 Then
            For Each lDsRow As DataRow In FdsFireDamperImageRectangular.FireDamperImage.Select(FdsFireDamperImageRectangular.FireDamperImage.TypeNameColumn.ColumnName & "='" & AsTypeName & "'")
                Dim lRowFireDamperImage As dsFireDamperImageRectangular.FireDamperImageRow = lDsRow
                For Each lDsrowSize As dsFireDamperImageRectangular.SizeRow In lRowFireDamperImage.GetSizeRows
                    If lDsrowSize.Width = AiSelectedWidth Then
                        Dim ldatarow As DataRow = lDataTable.NewRow()

                        ldatarow.Item("Height") = lDsrowSize.Height

                        lDataTable.Rows.Add(ldatarow)
                    End If
                Next
            Next
        Else
            ' Here too there is no match test first, so a name missing from all three tables gives
            ' an empty table. So does a width that none of the type's sizes has.
            For Each lDsRow As DataRow In FdsFireGrillRectangular.FireGrill.Select(FdsFireGrillRectangular.FireGrill.TypeNameColumn.ColumnName & "='" & AsTypeName & "'")
                Dim lRowFireGrill As dsFireGrillRectangular.FireGrillRow = lDsRow
                For Each lDsrowSize As dsFireGrillRectangular.SizeRow In lRowFireGrill.GetSizeRows
                    If lDsrowSize.Width = AiSelectedWidth Then
                        Dim ldatarow As DataRow = lDataTable.NewRow()

                        ldatarow.Item("Height") = lDsrowSize.Height

                        lDataTable.Rows.Add(ldatarow)
                    End If
                Next
            Next
        End If

        Return lDataTable
    End Function

    ''' <summary>
    ''' ClsDataHandling.GetPossibleDiameters returns the possible diameters of a circular fireDamper/fireGrill for a given (maybe preselected) fireDamper/fireGrill type.
    ''' </summary>
    ''' <param name="AsTypeName">Type of the FireDamper/FireGrill.</param>
    ''' <returns>DataTable with column diameter</returns>
    Public Function GetPossibleDiameters(ByVal AsTypeName As String) As DataTable
        Dim lDataTable As New DataTable("Size")

        lDataTable.Columns.Add("Diameter", GetType(Integer))

        ' Circular counterpart of GetPossibleSizes. The search order is circular dampers, then
        ' circular image-only, then circular grills, and the first table with a match supplies
        ' every diameter, duplicates included.
        If FdsFireDamperCircular.FireDamper.Select(FdsFireDamperCircular.FireDamper.TypeNameColumn.ColumnName & "='" & AsTypeName & "'").Length > 0 Then
            For Each lDsRow As DataRow In FdsFireDamperCircular.FireDamper.Select(FdsFireDamperCircular.FireDamper.TypeNameColumn.ColumnName & "='" & AsTypeName & "'")
                Dim lRowFireDamper As dsFireDamperCircular.FireDamperRow = lDsRow
                For Each lDsrowSize As dsFireDamperCircular.SizeRow In lRowFireDamper.GetSizeRows
                    Dim ldatarow As DataRow = lDataTable.NewRow()

                    ldatarow.Item("Diameter") = lDsrowSize.Diameter

                    lDataTable.Rows.Add(ldatarow)
                Next
            Next
        ElseIf FdsFireDamperImageCircular.FireDamperImage.Select(FdsFireDamperImageCircular.FireDamperImage.TypeNameColumn.ColumnName & "='" & AsTypeName & "'").Length > 0 Then
            For Each lDsRow As DataRow In FdsFireDamperImageCircular.FireDamperImage.Select(FdsFireDamperImageCircular.FireDamperImage.TypeNameColumn.ColumnName & "='" & AsTypeName & "'")
                Dim lRowFireDamperImage As dsFireDamperImageCircular.FireDamperImageRow = lDsRow
                For Each lDsrowSize As dsFireDamperImageCircular.SizeRow In lRowFireDamperImage.GetSizeRows
                    Dim ldatarow As DataRow = lDataTable.NewRow()

                    ldatarow.Item("Diameter") = lDsrowSize.Diameter

                    lDataTable.Rows.Add(ldatarow)
                Next
            Next
        Else
            ' A type name in none of the circular tables reaches this branch and gives an empty
            ' Diameter table.
            For Each lDsRow As DataRow In FdsFireGrillCircular.FireGrill.Select(FdsFireGrillCircular.FireGrill.TypeNameColumn.ColumnName & "='" & AsTypeName & "'")
                Dim lRowFireGrill As dsFireGrillCircular.FireGrillRow = lDsRow
                For Each lDsrowSize As dsFireGrillCircular.SizeRow In lRowFireGrill.GetSizeRows
                    Dim ldatarow As DataRow = lDataTable.NewRow()

                    ldatarow.Item("Diameter") = lDsrowSize.Diameter

                    lDataTable.Rows.Add(ldatarow)
                Next
            Next
        End If

        Return lDataTable
    End Function


    Public Function GetWidthsPerType(ByVal AsTypeName As String) As ArrayList
        ' Returns the distinct widths in ascending order as an ArrayList. The values stay as they
        ' are stored in the table, boxed Integers.
        Return SelectDistinct(GetPossibleSizes(AsTypeName), "Width")
    End Function

    Public Function GetHeightsPerType(ByVal AsTypeName As String) As ArrayList
        ' Unlike GetPossibleHeights, this takes the heights of every size of the type, whatever
        ' their width. For example, sizes 400x200 and 300x300 give 200 and 300.
        Return SelectDistinct(GetPossibleSizes(AsTypeName), "Height")
    End Function

    Public Function GetDiametersPerType(ByVal AsTypeName As String) As ArrayList
        ' Distinct diameters in ascending order, taken from the same search order as
        ' GetPossibleDiameters.
        Return SelectDistinct(GetPossibleDiameters(AsTypeName), "Diameter")
    End Function

    ''' <summary>
    ''' ClsDataHandling.GetAllFireDampersCircular returns all the circular fire dampers for a given type including the calculation of the section, used to search for a specific type by air flow.
    ''' </summary>
    ''' <param name="AsTypeName">Type of the FireDamper.</param>
    ''' <returns>DataTable with columns Diameter, Zeta, Valid and Section.</returns>
    Public Function GetAllFireDampersCircular(ByVal AsTypeName As String) As DataTable
        Dim lNettoSection As Single
        Dim lBrutoSection As Double

        Dim lDataTable As New DataTable("CircularFireDamper")
        lDataTable.Columns.Add("Diameter", GetType(Integer))
        lDataTable.Columns.Add("Zeta", GetType(Single))
        lDataTable.Columns.Add("Dhydr", GetType(Single))
        lDataTable.Columns.Add("Valid", GetType(Boolean))
        lDataTable.Columns.Add("MinSpeed", GetType(Single))
        lDataTable.Columns.Add("MaxSpeed", GetType(Single))
        lDataTable.Columns.Add("Section", GetType(Single))
        lDataTable.Columns.Add("BrutoSection", GetType(Single))
        lDataTable.Columns.Add("PressParA", GetType(Single))
        lDataTable.Columns.Add("PressParB", GetType(Single))
        lDataTable.Columns.Add("PressParC", GetType(Single))
        lDataTable.Columns.Add("PressParD", GetType(Single))
        lDataTable.Columns.Add("AcParA", GetType(Single))
        lDataTable.Columns.Add("AcParB", GetType(Single))
        lDataTable.Columns.Add("AcParC", GetType(Single))


        ' Only the circular damper table is read, and one result row is written for each size of
        ' each matching row. A type name found only among grills or images gives an empty table.
        For Each lDsRow As DataRow In FdsFireDamperCircular.FireDamper.Select(FdsFireDamperCircular.FireDamper.TypeNameColumn.ColumnName & "='" & AsTypeName & "'")
            Dim lRowFireDamper As dsFireDamperCircular.FireDamperRow = lDsRow
            For Each lDsrowSize As dsFireDamperCircular.SizeRow In lRowFireDamper.GetSizeRows
                ' The section parameters always come from the first SectionInfo child row, so each
                ' matching damper row needs at least one SectionInfo, one PressureInfo and one
                ' AcousticInfo child. Otherwise the index 0 lookups throw and the exception leaves
                ' this method.
                lNettoSection = ClsPELMEVAN.CalculateNettoSectionCircular(lDsrowSize.Diameter, lRowFireDamper.GetSectionInfoRows(0).ParameterA, lRowFireDamper.GetSectionInfoRows(0).ParameterB, lRowFireDamper.GetSectionInfoRows(0).ParameterC, lRowFireDamper.GetSectionInfoRows(0).ParameterD, lRowFireDamper.GetSectionInfoRows(0).ParameterE)
                ' The bruto section depends only on the diameter. It is kept as a Double here and
                ' converted when it is stored in the Single column.
                lBrutoSection = ClsPELMEVAN.CalculateBrutoSectionCircular(lDsrowSize.Diameter)

                Dim ldatarow As DataRow = lDataTable.NewRow()

                ldatarow.Item("Diameter") = lDsrowSize.Diameter
                ' Nothing is checked against limits in this listing, so every row is marked valid.
                ldatarow.Item("Valid") = True
                ldatarow.Item("MinSpeed") = lRowFireDamper.MinSpeed
                ldatarow.Item("MaxSpeed") = lRowFireDamper.MaxSpeed
                ldatarow.Item("Section") = lNettoSection
                ldatarow.Item("BrutoSection") = lBrutoSection

                ' Zeta and Dhydr are optional per size. Reading an empty typed column throws, and
                ' the Catch then sets both to 0. For example, if Zeta is present but Dhydr is
                ' empty, Zeta is first written and then reset to 0 together with Dhydr.
                Try
                    ldatarow.Item("Zeta") = lDsrowSize.Zeta
                    ldatarow.Item("Dhydr") = lDsrowSize.Dhydr
                Catch ex As Exception
                    ldatarow.Item("Zeta") = 0
                    ldatarow.Item("Dhydr") = 0
                End Try

                ' These pressure and acoustic parameters belong to the damper type, not to the
                ' size, so every size row of one damper row gets the same values.
                ldatarow.Item("PressParA") = lRowFireDamper.GetPressureInfoRows(0).ParameterA
                ldatarow.Item("PressParB") = lRowFireDamper.GetPressureInfoRows(0).ParameterB
                ldatarow.Item("PressParC") = lRowFireDamper.GetPressureInfoRows(0).ParameterC
                ldatarow.Item("PressParD") = lRowFireDamper.GetPressureInfoRows(0).ParameterD

                ldatarow.Item("AcParA") = lRowFireDamper.GetAcousticInfoRows(0).ParameterA
                ldatarow.Item("AcParB") = lRowFireDamper.GetAcousticInfoRows(0).ParameterB
                ldatarow.Item("AcParC") = lRowFireDamper.GetAcousticInfoRows(0).ParameterC

                lDataTable.Rows.Add(ldatarow)
            Next
        Next

        Return lDataTable
    End Function


    ''' <summary>
    ''' ClsDataHandling.GetAllFireDampersRectangular returns all the rectangular FireDampers for a given type including the calculation of the section, used to search for a specific type by air flow.
    ''' </summary>
    ''' <param name="AsTypeName">Type of the FireDamper.</param>
    ''' <returns>DataTable with columns Height, Width, Zeta, Valid and Section.</returns>
    Public Function GetAllFireDampersRectangular(ByVal AsTypeName As String) As DataTable

        Dim lDataTable As New DataTable("RectangularFireDamper")
        lDataTable.Columns.Add("Width", GetType(Integer))
        lDataTable.Columns.Add("Height", GetType(Integer))
        lDataTable.Columns.Add("Zeta", GetType(Single))
        lDataTable.Columns.Add("Dhydr", GetType(Single))
        lDataTable.Columns.Add("Valid", GetType(Boolean))
        lDataTable.Columns.Add("MinSpeed", GetType(Single))
        lDataTable.Columns.Add("MaxSpeed", GetType(Single))
        lDataTable.Columns.Add("Section", GetType(Single))
        lDataTable.Columns.Add("BrutoSection", GetType(Single))
        lDataTable.Columns.Add("PressParA", GetType(Single))
        lDataTable.Columns.Add("PressParB", GetType(Single))
        lDataTable.Columns.Add("PressParC", GetType(Single))
        lDataTable.Columns.Add("PressParD", GetType(Single))
        lDataTable.Columns.Add("PressParE", GetType(Single))
        lDataTable.Columns.Add("AcParA", GetType(Single))
        lDataTable.Columns.Add("AcParB", GetType(Single))
        lDataTable.Columns.Add("AcParC", GetType(Single))

        ' Rectangular counterpart of GetAllFireDampersCircular. Here Zeta is read without a Try,
        ' so an empty Zeta on any size makes the exception leave the method.
        For Each lDsRow As DataRow In FdsFireDamperRectangular.FireDamper.Select(FdsFireDamperRectangular.FireDamper.TypeNameColumn.ColumnName & "='" & AsTypeName & "'")
            Dim lRowFireDamper As dsFireDamperRectangular.FireDamperRow = lDsRow
            For Each lDsrowSize As dsFireDamperRectangular.SizeRow In lRowFireDamper.GetSizeRows
                Dim ldatarow As DataRow = lDataTable.NewRow()

                ldatarow.Item("Height") = lDsrowSize.Height
                ldatarow.Item("Width") = lDsrowSize.Width

                ldatarow.Item("Zeta") = lDsrowSize.Zeta
                ' As in the circular listing, every row is marked valid.
                ldatarow.Item("Valid") = True
                ldatarow.Item("MinSpeed") = lRowFireDamper.MinSpeed
                ldatarow.Item("MaxSpeed") = lRowFireDamper.MaxSpeed
                ' The netto section takes the width, the height and six section parameters, all
                ' from the first SectionInfo child row.
                ldatarow.Item("Section") = ClsPELMEVAN.CalculateNettoSectionRectangular(lDsrowSize.Width, lDsrowSize.Height, lRowFireDamper.GetSectionInfoRows(0).ParameterA, lRowFireDamper.GetSectionInfoRows(0).ParameterB, lRowFireDamper.GetSectionInfoRows(0).ParameterC, lRowFireDamper.GetSectionInfoRows(0).ParameterD, lRowFireDamper.GetSectionInfoRows(0).ParameterE, lRowFireDamper.GetSectionInfoRows(0).ParameterF)
                ' Dhydr is calculated from the size and three pressure parameters instead of being
                ' read from the size row, and is rounded to four decimals. For example, 0.123456
                ' becomes 0.1235.
                ldatarow.Item("Dhydr") = Math.Round(ClsPELMEVAN.CalculateDHydrRectangular(lDsrowSize.Width, lDsrowSize.Height, lRowFireDamper.GetPressureInfoRows(0).ParameterA, lRowFireDamper.GetPressureInfoRows(0).ParameterB, lRowFireDamper.GetPressureInfoRows(0).ParameterC), 4)
                ldatarow.Item("PressParA") = lRowFireDamper.GetPressureInfoRows(0).ParameterA
                ldatarow.Item("PressParB") = lRowFireDamper.GetPressureInfoRows(0).ParameterB
                ldatarow.Item("PressParC") = lRowFireDamper.GetPressureInfoRows(0).ParameterC
                ldatarow.Item("PressParD") = lRowFireDamper.GetPressureInfoRows(0).ParameterD
                ldatarow.Item("PressParE") = lRowFireDamper.GetPressureInfoRows(0).ParameterE
                ldatarow.Item("AcParA") = lRowFireDamper.GetAcousticInfoRows(0).ParameterA
                ldatarow.Item("AcParB") = lRowFireDamper.GetAcousticInfoRows(0).ParameterB
                ldatarow.Item("AcParC") = lRowFireDamper.GetAcousticInfoRows(0).ParameterC

                lDataTable.Rows.Add(ldatarow)
            Next
        Next

        Return lDataTable

    End Function

    ''' <summary>
    ''' ClsDataHandling.GetSelectedFireDamperByAirFlowCircular retrieves a circular fireDamper based on own input: type, minimum and maximum flow and preselected throughflow speed.
    ''' </summary>
    ''' <param name="AsTypeName">Type of the FireDamper.</param>
    ''' <param name="AfMinFlow">Minimum airflow</param>
    ''' <param name="AfMaxFlow">Maximum airflow</param>
    ''' <param name="ADamperSpeed">Throughflow speed of the air.</param>
    ''' <returns>DataTable with columns Diameter, Zeta and Valid.</returns>
    Public Function GetSelectedFireDamperByAirFlowCircular(ByVal AsTypeName As String, ByVal AfMinFlow As Single, ByVal AfMaxFlow As Single, ByVal ADamperSpeed As Single) As DataTable
        Dim lNettoSection As Single

        ' The flow limits are turned into a range of sections at the given damper speed: the
        ' minimum flow gives lSectionMin and the maximum flow gives lSectionMax. The Valid column
        ' below tests each netto section against this range.
        Dim lSectionMin As Single = ClsPELMEVAN.CalculateSection(ADamperSpeed, AfMinFlow)
        Dim lSectionMax As Single = ClsPELMEVAN.CalculateSection(ADamperSpeed, AfMaxFlow)

        Dim lDataTable As New DataTable

        lDataTable = New DataTable("CircularFireDamper")

        lDataTable.Columns.Add("Diameter", GetType(Integer))
        lDataTable.Columns.Add("Zeta", GetType(Single))
        lDataTable.Columns.Add("Valid", GetType(Boolean))
        lDataTable.Columns.Add("Flow", GetType(Integer))
        lDataTable.Columns.Add("Speed", GetType(Single))
        lDataTable.Columns.Add("Dhydr", GetType(Single))
        lDataTable.Columns.Add("Section", GetType(Single))
        lDataTable.Columns.Add("BrutoSection", GetType(Single))
        lDataTable.Columns.Add("PressParA", GetType(Single))
        lDataTable.Columns.Add("PressParB", GetType(Single))
        lDataTable.Columns.Add("PressParC", GetType(Single))
        lDataTable.Columns.Add("PressParD", GetType(Single))
        lDataTable.Columns.Add("AcParA", GetType(Single))
        lDataTable.Columns.Add("AcParB", GetType(Single))
        lDataTable.Columns.Add("AcParC", GetType(Single))

        For Each lDsRow As DataRow In FdsFireDamperCircular.FireDamper.Select(FdsFireDamperRectangular.FireDamper.TypeNameColumn.ColumnName & "='" & AsTypeName & "'")
            Dim lRowFireDamper As dsFireDamperCircular.FireDamperRow = lDsRow
            ' Each size of each matching circular damper gets a row. Flow and Speed are worked out
            ' from the caller's damper speed and that size's netto section.
            For Each lDsrowSize As dsFireDamperCircular.SizeRow In lRowFireDamper.GetSizeRows
                lNettoSection = ClsPELMEVAN.CalculateNettoSectionCircular(lDsrowSize.Diameter, lRowFireDamper.GetSectionInfoRows(0).ParameterA, lRowFireDamper.GetSectionInfoRows(0).ParameterB, lRowFireDamper.GetSectionInfoRows(0).ParameterC, lRowFireDamper.GetSectionInfoRows(0).ParameterD, lRowFireDamper.GetSectionInfoRows(0).ParameterE)
                ' This flow is for this size at the chosen damper speed, not the caller's flow
                ' limits.
                Dim lFlow As Single = ClsPELMEVAN.CalculateFlow(ADamperSpeed, lNettoSection)
                ' Passing the diameter selects the circular overload of CalculateVentilationSpeed.
                ' The rectangular methods pass a width and a height instead.
                Dim lVentilationSpeed As Single = ClsPELMEVAN.CalculateVentilationSpeed(ADamperSpeed, lNettoSection, lDsrowSize.Diameter)

                Dim ldatarow As DataRow = lDataTable.NewRow()

                ldatarow.Item("Diameter") = lDsrowSize.Diameter
                ' Both ends of the range are inclusive. For example, with lSectionMin 0.10 and
                ' lSectionMax 0.30, a netto section of 0.30 is valid and one of 0.35 is not.
                ldatarow.Item("Valid") = IIf(lNettoSection <= lSectionMax AndAlso lNettoSection >= lSectionMin, True, False)

                ' Convert.ToInt32 rounds to the nearest whole number, and a value exactly halfway
                ' goes to the even neighbour. So 1234.5 becomes 1234 and 1235.5 becomes 1236.
                ldatarow.Item("Flow") = Convert.ToInt32(lFlow)
                ldatarow.Item("Speed") = lVentilationSpeed

                ldatarow.Item("Section") = lNettoSection
                ' Zeta and Dhydr are read directly here, without the fallback used in
                ' GetAllFireDampersCircular, so an empty value on any size makes the exception
                ' leave the method.
                ldatarow.Item("Zeta") = lDsrowSize.Zeta
                ldatarow.Item("Dhydr") = lDsrowSize.Dhydr

                ldatarow.Item("PressParA") = lRowFireDamper.GetPressureInfoRows(0).ParameterA
                ldatarow.Item("PressParB") = lRowFireDamper.GetPressureInfoRows(0).ParameterB
                ldatarow.Item("PressParC") = lRowFireDamper.GetPressureInfoRows(0).ParameterC
                ldatarow.Item("PressParD") = lRowFireDamper.GetPressureInfoRows(0).ParameterD

                ldatarow.Item("AcParA") = lRowFireDamper.GetAcousticInfoRows(0).ParameterA
                ldatarow.Item("AcParB") = lRowFireDamper.GetAcousticInfoRows(0).ParameterB
                ldatarow.Item("AcParC") = lRowFireDamper.GetAcousticInfoRows(0).ParameterC

                lDataTable.Rows.Add(ldatarow)
            Next
        Next

        Return lDataTable

    End Function

    ''' <summary>
    ''' ClsDataHandling.GetSelectedFireDamperByAirFlowRectangular retrieves a rectangular fireDamper based on own input: type, minimum and maximum flow and preselected throughflow speed.
    ''' </summary>
    ''' <param name="AsTypeName">Type of the FireDamper.</param>
    ''' <param name="AfMinFlow">Minimum airflow</param>
    ''' <param name="AfMaxFlow">Maximum airflow</param>
    ''' <param name="ADamperSpeed">Throughflow speed of the air.</param>
    ''' <returns>DataTable with columns Height, Width, Zeta and Valid.</returns>
    Public Function GetSelectedFireDamperByAirFlowRectangular(ByVal AsTypeName As String, ByVal AfMinFlow As Single, ByVal AfMaxFlow As Single, ByVal ADamperSpeed As Single) As DataTable
        Dim lNettoSection As Single
        Dim lBrutoSection As Double

        ' As in the circular version, the minimum and maximum flows at the damper speed give the
        ' lower and upper section limits.
        Dim lSectionMin As Single = ClsPELMEVAN.CalculateSection(ADamperSpeed, AfMinFlow)
        Dim lSectionMax As Single = ClsPELMEVAN.CalculateSection(ADamperSpeed, AfMaxFlow)

        Dim lDataTable As New DataTable

        lDataTable = New DataTable("RectangularFireDamper")

        lDataTable.Columns.Add("Width", GetType(Integer))
        lDataTable.Columns.Add("Height", GetType(Integer))
        lDataTable.Columns.Add("Zeta", GetType(Single))
        lDataTable.Columns.Add("Dhydr", GetType(Single))
        lDataTable.Columns.Add("Valid", GetType(Boolean))
        lDataTable.Columns.Add("Flow", GetType(Integer))
        lDataTable.Columns.Add("Speed", GetType(Single))
        lDataTable.Columns.Add("Section", GetType(Single))
        lDataTable.Columns.Add("BrutoSection", GetType(Single))
        lDataTable.Columns.Add("PressParA", GetType(Single))
        lDataTable.Columns.Add("PressParB", GetType(Single))
        lDataTable.Columns.Add("PressParC", GetType(Single))
        lDataTable.Columns.Add("PressParD", GetType(Single))
        lDataTable.Columns.Add("PressParE", GetType(Single))
        lDataTable.Columns.Add("AcParA", GetType(Single))
        lDataTable.Columns.Add("AcParB", GetType(Single))
        lDataTable.Columns.Add("AcParC", GetType(Single))


        For Each lDsRow As DataRow In FdsFireDamperRectangular.FireDamper.Select(FdsFireDamperRectangular.FireDamper.TypeNameColumn.ColumnName & "='" & AsTypeName & "'")
            Dim lRowFireDamper As dsFireDamperRectangular.FireDamperRow = lDsRow
            For Each lDsrowSize As dsFireDamperRectangular.SizeRow In lRowFireDamper.GetSizeRows

                ' This netto section feeds the flow, the speed and the validity test below.
                lNettoSection = ClsPELMEVAN.CalculateNettoSectionRectangular(lDsrowSize.Width, lDsrowSize.Height, lRowFireDamper.GetSectionInfoRows(0).ParameterA, lRowFireDamper.GetSectionInfoRows(0).ParameterB, lRowFireDamper.GetSectionInfoRows(0).ParameterC, lRowFireDamper.GetSectionInfoRows(0).ParameterD, lRowFireDamper.GetSectionInfoRows(0).ParameterE, lRowFireDamper.GetSectionInfoRows(0).ParameterF)
                Dim lFlow As Single = ClsPELMEVAN.CalculateFlow(ADamperSpeed, lNettoSection)
                ' The width and height select the rectangular overload of
                ' CalculateVentilationSpeed.
                Dim lVentilationSpeed As Single = ClsPELMEVAN.CalculateVentilationSpeed(ADamperSpeed, lNettoSection, lDsrowSize.Width, lDsrowSize.Height)

                Dim ldatarow As DataRow = lDataTable.NewRow()

                ldatarow.Item("Width") = lDsrowSize.Width
                ldatarow.Item("Height") = lDsrowSize.Height

                ldatarow.Item("Zeta") = lDsrowSize.Zeta

                ' The test is inclusive on both ends and uses the netto section, as in the
                ' circular version. For example, limits of 0.10 and 0.30 accept a netto section of
                ' 0.10.
                ldatarow.Item("Valid") = IIf(lNettoSection <= lSectionMax AndAlso lNettoSection >= lSectionMin, True, False)

                ldatarow.Item("Flow") = Convert.ToInt32(lFlow)
                ldatarow.Item("Speed") = lVentilationSpeed

                ldatarow.Item("Section") = lNettoSection
                ldatarow.Item("Dhydr") = Math.Round(ClsPELMEVAN.CalculateDHydrRectangular(lDsrowSize.Width, lDsrowSize.Height, lRowFireDamper.GetPressureInfoRows(0).ParameterA, lRowFireDamper.GetPressureInfoRows(0).ParameterB, lRowFireDamper.GetPressureInfoRows(0).ParameterC), 4)
                ldatarow.Item("PressParA") = lRowFireDamper.GetPressureInfoRows(0).ParameterA
                ldatarow.Item("PressParB") = lRowFireDamper.GetPressureInfoRows(0).ParameterB
                ldatarow.Item("PressParC") = lRowFireDamper.GetPressureInfoRows(0).ParameterC
                ldatarow.Item("PressParD") = lRowFireDamper.GetPressureInfoRows(0).ParameterD
                ldatarow.Item("PressParE") = lRowFireDamper.GetPressureInfoRows(0).ParameterE
                ldatarow.Item("AcParA") = lRowFireDamper.GetAcousticInfoRows(0).ParameterA
                ldatarow.Item("AcParB") = lRowFireDamper.GetAcousticInfoRows(0).ParameterB
                ldatarow.Item("AcParC") = lRowFireDamper.GetAcousticInfoRows(0).ParameterC

                ' The width and height are converted to Single explicitly before the bruto section
                ' is calculated. The result is kept as a Double and converted when it is stored.
                lBrutoSection = ClsPELMEVAN.CalculateBrutoSectionRectangular(Convert.ToSingle(lDsrowSize.Width), Convert.ToSingle(lDsrowSize.Height))
                ldatarow.Item("BrutoSection") = lBrutoSection

                lDataTable.Rows.Add(ldatarow)
            Next
        Next

        Return lDataTable

    End Function

    ''' <summary>
    ''' ClsDataHandling.GetSelectedFireDamperByAirSpeedRectangular retrieves a rectangular fireDamper based on own input: type, minimum and maximum speed and preselected flow.
    ''' </summary>
    ''' <param name="AsTypeName">Type of the FireDamper.</param>
    ''' <param name="AfMinSpeed">Minimum speed of the air.</param>
    ''' <param name="AfMaxSpeed">Maximum speed of the air.</param>
    ''' <param name="AfFlow">Airflow</param>
    ''' <returns>DataTable with columns Height, Width, Zeta and Valid.</returns>
    Public Function GetSelectedFireDamperByAirSpeedRectangular(ByVal AsTypeName As String, ByVal AfMinSpeed As Single, ByVal AfMaxSpeed As Single, ByVal AfFlow As Single) As DataTable
        Dim lNettoSection As Single
        Dim lBrutoSection As Single

        ' Here the flow is fixed and the speed is the range, so the limits are swapped: the
        ' maximum speed gives the lower section limit and the minimum speed gives the upper one.
        Dim lSectionMin As Single = ClsPELMEVAN.CalculateSection(AfMaxSpeed, AfFlow)
        Dim lSectionMax As Single = ClsPELMEVAN.CalculateSection(AfMinSpeed, AfFlow)

        Dim lDataTable As New DataTable

        lDataTable = New DataTable("RectangularFireDamper")

        lDataTable.Columns.Add("Width", GetType(Integer))
        lDataTable.Columns.Add("Height", GetType(Integer))
        lDataTable.Columns.Add("Zeta", GetType(Single))
        lDataTable.Columns.Add("Dhydr", GetType(Single))
        lDataTable.Columns.Add("Valid", GetType(Boolean))
        lDataTable.Columns.Add("Flow", GetType(Integer))
        lDataTable.Columns.Add("Speed", GetType(Single))
        lDataTable.Columns.Add("Section", GetType(Single))
        lDataTable.Columns.Add("BrutoSection", GetType(Single))
        lDataTable.Columns.Add("PressParA", GetType(Single))
        lDataTable.Columns.Add("PressParB", GetType(Single))
        lDataTable.Columns.Add("PressParC", GetType(Single))
        lDataTable.Columns.Add("PressParD", GetType(Single))
        lDataTable.Columns.Add("PressParE", GetType(Single))
        lDataTable.Columns.Add("AcParA", GetType(Single))
        lDataTable.Columns.Add("AcParB", GetType(Single))
        lDataTable.Columns.Add("AcParC", GetType(Single))

        For Each lDsRow As DataRow In FdsFireDamperRectangular.FireDamper.Select(FdsFireDamperRectangular.FireDamper.TypeNameColumn.ColumnName & "='" & AsTypeName & "'")
            Dim lRowFireDamper As dsFireDamperRectangular.FireDamperRow = lDsRow
            For Each lDsrowSize As dsFireDamperRectangular.SizeRow In lRowFireDamper.GetSizeRows
                lNettoSection = ClsPELMEVAN.CalculateNettoSectionRectangular(lDsrowSize.Width, lDsrowSize.Height, lRowFireDamper.GetSectionInfoRows(0).ParameterA, lRowFireDamper.GetSectionInfoRows(0).ParameterB, lRowFireDamper.GetSectionInfoRows(0).ParameterC, lRowFireDamper.GetSectionInfoRows(0).ParameterD, lRowFireDamper.GetSectionInfoRows(0).ParameterE, lRowFireDamper.GetSectionInfoRows(0).ParameterF)
                ' The speed-based methods test the bruto section, while the flow-based methods
                ' test the netto section.
                lBrutoSection = ClsPELMEVAN.CalculateBrutoSectionRectangular(lDsrowSize.Width, lDsrowSize.Height)

                Dim ldatarow As DataRow = lDataTable.NewRow()

                ldatarow.Item("Width") = lDsrowSize.Width
                ldatarow.Item("Height") = lDsrowSize.Height
                ldatarow.Item("Zeta") = lDsrowSize.Zeta

                ' Inclusive on both ends. For example, with a lower limit of 0.20 and an upper
                ' limit of 0.50, a bruto section of 0.50 is valid and 0.55 is not.
                ldatarow.Item("Valid") = IIf(lBrutoSection <= lSectionMax AndAlso lBrutoSection >= lSectionMin, True, False)

                ' Every row shows the caller's flow, rounded to a whole number by Convert.ToInt32.
                ldatarow.Item("Flow") = Convert.ToInt32(AfFlow)
                ' The speed shown is worked out from the caller's flow and this size's bruto
                ' section, not the netto section.
                ldatarow.Item("Speed") = ClsPELMEVAN.CalculateSpeed(AfFlow, lBrutoSection)

                ldatarow.Item("Section") = lNettoSection
                ldatarow.Item("Dhydr") = Math.Round(ClsPELMEVAN.CalculateDHydrRectangular(lDsrowSize.Width, lDsrowSize.Height, lRowFireDamper.GetPressureInfoRows(0).ParameterA, lRowFireDamper.GetPressureInfoRows(0).ParameterB, lRowFireDamper.GetPressureInfoRows(0).ParameterC), 4)

                ldatarow.Item("PressParA") = lRowFireDamper.GetPressureInfoRows(0).ParameterA
                ldatarow.Item("PressParB") = lRowFireDamper.GetPressureInfoRows(0).ParameterB
                ldatarow.Item("PressParC") = lRowFireDamper.GetPressureInfoRows(0).ParameterC
                ldatarow.Item("PressParD") = lRowFireDamper.GetPressureInfoRows(0).ParameterD
                ldatarow.Item("PressParE") = lRowFireDamper.GetPressureInfoRows(0).ParameterE

                ldatarow.Item("AcParA") = lRowFireDamper.GetAcousticInfoRows(0).ParameterA
                ldatarow.Item("AcParB") = lRowFireDamper.GetAcousticInfoRows(0).ParameterB
                ldatarow.Item("AcParC") = lRowFireDamper.GetAcousticInfoRows(0).ParameterC

                lDataTable.Rows.Add(ldatarow)
            Next
        Next

        Return lDataTable
    End Function

    ''' <summary>
    ''' ClsDataHandling.GetSelectedFireDamperByAirSpeedCircular retrieves a circular fireDamper based on own input: type, minimum and maximum speed and preselected flow.
    ''' </summary>
    ''' <param name="AsTypeName">Type of the FireDamper.</param>
    ''' <param name="AfMinSpeed">Minimum speed of the air.</param>
    ''' <param name="AfMaxSpeed">Maximum speed of the air.</param>
    ''' <param name="AfFlow">Airflow</param>
    ''' <returns>DataTable with columns Diameter, Zeta and Valid.</returns>
    Public Function GetSelectedFireDamperByAirSpeedCircular(ByVal AsTypeName As String, ByVal AfMinSpeed As Single, ByVal AfMaxSpeed As Single, ByVal AfFlow As Single) As DataTable
        Dim lNettoSection As Single
        Dim lBrutoSection As Single

        ' The limits are swapped in the same way as in the rectangular speed method: the maximum
        ' speed gives lSectionMin.
        Dim lSectionMin As Single = ClsPELMEVAN.CalculateSection(AfMaxSpeed, AfFlow)
        Dim lSectionMax As Single = ClsPELMEVAN.CalculateSection(AfMinSpeed, AfFlow)

        Dim lDataTable As New DataTable

        lDataTable = New DataTable("CircularFireDamper")

        lDataTable.Columns.Add("Diameter", GetType(Integer))
        lDataTable.Columns.Add("Valid", GetType(Boolean))
        lDataTable.Columns.Add("Flow", GetType(Integer))
        lDataTable.Columns.Add("Zeta", GetType(Single))
        lDataTable.Columns.Add("Dhydr", GetType(Single))
        lDataTable.Columns.Add("Speed", GetType(Single))
        lDataTable.Columns.Add("Section", GetType(Single))
        lDataTable.Columns.Add("BrutoSection", GetType(Single))
        lDataTable.Columns.Add("PressParA", GetType(Single))
        lDataTable.Columns.Add("PressParB", GetType(Single))
        lDataTable.Columns.Add("PressParC", GetType(Single))
        lDataTable.Columns.Add("PressParD", GetType(Single))
        lDataTable.Columns.Add("AcParA", GetType(Single))
        lDataTable.Columns.Add("AcParB", GetType(Single))
        lDataTable.Columns.Add("AcParC", GetType(Single))

        For Each lDsRow As DataRow In FdsFireDamperCircular.FireDamper.Select(FdsFireDamperCircular.FireDamper.TypeNameColumn.ColumnName & "='" & AsTypeName & "'")
            Dim lRowFireDamper As dsFireDamperCircular.FireDamperRow = lDsRow
            For Each lDsrowSize As dsFireDamperCircular.SizeRow In lRowFireDamper.GetSizeRows
                lNettoSection = ClsPELMEVAN.CalculateNettoSectionCircular(lDsrowSize.Diameter, lRowFireDamper.GetSectionInfoRows(0).ParameterA, lRowFireDamper.GetSectionInfoRows(0).ParameterB, lRowFireDamper.GetSectionInfoRows(0).ParameterC, lRowFireDamper.GetSectionInfoRows(0).ParameterD, lRowFireDamper.GetSectionInfoRows(0).ParameterE)
                ' As in the rectangular version, the bruto section is the one compared with the
                ' limits and used for the speed.
                lBrutoSection = ClsPELMEVAN.CalculateBrutoSectionCircular(lDsrowSize.Diameter)

                Dim ldatarow As DataRow = lDataTable.NewRow()

                ldatarow.Item("Diameter") = lDsrowSize.Diameter

                ' Inclusive on both ends, tested against the bruto section worked out from the
                ' diameter.
                ldatarow.Item("Valid") = IIf(lBrutoSection <= lSectionMax AndAlso lBrutoSection >= lSectionMin, True, False)

                ldatarow.Item("Flow") = Convert.ToInt32(AfFlow)
                ldatarow.Item("Speed") = ClsPELMEVAN.CalculateSpeed(AfFlow, lBrutoSection)

                ldatarow.Item("Section") = lNettoSection

                ldatarow.Item("Zeta") = lDsrowSize.Zeta
                ldatarow.Item("Dhydr") = lDsrowSize.Dhydr

                ldatarow.Item("PressParA") = lRowFireDamper.GetPressureInfoRows(0).ParameterA
                ldatarow.Item("PressParB") = lRowFireDamper.GetPressureInfoRows(0).ParameterB
                ldatarow.Item("PressParC") = lRowFireDamper.GetPressureInfoRows(0).ParameterC
                ldatarow.Item("PressParD") = lRowFireDamper.GetPressureInfoRows(0).ParameterD

                ldatarow.Item("AcParA") = lRowFireDamper.GetAcousticInfoRows(0).ParameterA
                ldatarow.Item("AcParB") = lRowFireDamper.GetAcousticInfoRows(0).ParameterB
                ldatarow.Item("AcParC") = lRowFireDamper.GetAcousticInfoRows(0).ParameterC

                lDataTable.Rows.Add(ldatarow)
            Next
        Next

        Return lDataTable
    End Function

    ''' <summary>
    ''' ClsDataHandling.GetSelectedFireDamperByAirVentilationRectangular retrieves a rectangular fireDamper based on own input: type, Height, Width and preselected ventilation speed and calculates the airflow.
    ''' </summary>
    ''' <param name="AsTypeName">Type of the fireDamper.</param>
    ''' <param name="AfSelectedHeight">Height of the fireDamper.</param>
    ''' <param name="AfSelectedWidth">Width of the fireDamper.</param>
    ''' <param name="AfVentilationSpeed">Speed of the air.</param>
    ''' <returns>DataTable with columns Height, Width, Zeta and Valid.</returns>
    Public Function GetSelectedFireDamperByAirVentilationRectangular(ByVal AsTypeName As String, ByVal AfSelectedHeight As Single, ByVal AfSelectedWidth As Single, ByVal AfVentilationSpeed As Single) As DataTable
        Dim lNettoSection As Single
        Dim lFlow As Single
        Dim lDataTable As New DataTable
        lDataTable = New DataTable("RectangularFireDamper")

        lDataTable.Columns.Add("Width", GetType(Integer))
        lDataTable.Columns.Add("Height", GetType(Integer))
        lDataTable.Columns.Add("Zeta", GetType(Single))
        lDataTable.Columns.Add("Dhydr", GetType(Single))
        lDataTable.Columns.Add("Valid", GetType(Boolean))
        lDataTable.Columns.Add("Flow", GetType(Integer))
        lDataTable.Columns.Add("Speed", GetType(Single))
        lDataTable.Columns.Add("Section", GetType(Single))
        lDataTable.Columns.Add("BrutoSection", GetType(Single))
        lDataTable.Columns.Add("PressParA", GetType(Single))
        lDataTable.Columns.Add("PressParB", GetType(Single))
        lDataTable.Columns.Add("PressParC", GetType(Single))
        lDataTable.Columns.Add("PressParD", GetType(Single))
        lDataTable.Columns.Add("PressParE", GetType(Single))
        lDataTable.Columns.Add("AcParA", GetType(Single))
        lDataTable.Columns.Add("AcParB", GetType(Single))
        lDataTable.Columns.Add("AcParC", GetType(Single))

        For Each lDsRow As DataRow In FdsFireDamperRectangular.FireDamper.Select(FdsFireDamperRectangular.FireDamper.TypeNameColumn.ColumnName & "='" & AsTypeName & "'")
            Dim lRowFireDamper As dsFireDamperRectangular.FireDamperRow = lDsRow
            For Each lDsrowSize As dsFireDamperRectangular.SizeRow In lRowFireDamper.GetSizeRows
                ' The netto section is only shown in the Section column. The flow below is based
                ' on the bruto section.
                lNettoSection = ClsPELMEVAN.CalculateNettoSectionRectangular(lDsrowSize.Width, lDsrowSize.Height, lRowFireDamper.GetSectionInfoRows(0).ParameterA, lRowFireDamper.GetSectionInfoRows(0).ParameterB, lRowFireDamper.GetSectionInfoRows(0).ParameterC, lRowFireDamper.GetSectionInfoRows(0).ParameterD, lRowFireDamper.GetSectionInfoRows(0).ParameterE, lRowFireDamper.GetSectionInfoRows(0).ParameterF)
                ' The flow for each size comes from the caller's ventilation speed and that size's
                ' bruto section, so larger sizes show larger flows at the same speed.
                lFlow = ClsPELMEVAN.CalculateFlow(AfVentilationSpeed, ClsPELMEVAN.CalculateBrutoSectionRectangular(lDsrowSize.Width, lDsrowSize.Height))

                Dim ldatarow As DataRow = lDataTable.NewRow()

                ldatarow.Item("Width") = lDsrowSize.Width
                ldatarow.Item("Height") = lDsrowSize.Height
                ldatarow.Item("Zeta") = lDsrowSize.Zeta
                ldatarow.Item("Dhydr") = Math.Round(ClsPELMEVAN.CalculateDHydrRectangular(lDsrowSize.Width, lDsrowSize.Height, lRowFireDamper.GetPressureInfoRows(0).ParameterA, lRowFireDamper.GetPressureInfoRows(0).ParameterB, lRowFireDamper.GetPressureInfoRows(0).ParameterC), 4)
                ' Only the size that matches exactly is marked valid. The Integer width and height
                ' are compared with the Single arguments, so 400 matches 400.0 but not 400.5. If
                ' the type has no such size, no row is valid.
                ldatarow.Item("Valid") = IIf(lDsrowSize.Height = AfSelectedHeight AndAlso lDsrowSize.Width = AfSelectedWidth, True, False)

                ldatarow.Item("Flow") = Convert.ToInt32(lFlow)
                ' Every row shows the caller's speed unchanged.
                ldatarow.Item("Speed") = AfVentilationSpeed

                ldatarow.Item("Section") = lNettoSection
                ldatarow.Item("PressParA") = lRowFireDamper.GetPressureInfoRows(0).ParameterA
                ldatarow.Item("PressParB") = lRowFireDamper.GetPressureInfoRows(0).ParameterB
                ldatarow.Item("PressParC") = lRowFireDamper.GetPressureInfoRows(0).ParameterC
                ldatarow.Item("PressParD") = lRowFireDamper.GetPressureInfoRows(0).ParameterD
                ldatarow.Item("PressParE") = lRowFireDamper.GetPressureInfoRows(0).ParameterE

                ldatarow.Item("AcParA") = lRowFireDamper.GetAcousticInfoRows(0).ParameterA
                ldatarow.Item("AcParB") = lRowFireDamper.GetAcousticInfoRows(0).ParameterB
                ldatarow.Item("AcParC") = lRowFireDamper.GetAcousticInfoRows(0).ParameterC

                lDataTable.Rows.Add(ldatarow)
            Next
        Next

        Return lDataTable
    End Function

    ''' <summary>
    ''' ClsDataHandling.GetSelectedFireDamperByAirVentilationCircular retrieves a circular fireDamper based on own input: type, diameter and preselected ventilation speed.
    ''' </summary>
    ''' <param name="AsTypeName">Type of the fireDamper.</param>
    ''' <param name="AfSelectedDiameter">Diameter of the fireDamper.</param>
    ''' <param name="AfVentilationSpeed">Speed of the air.</param>
    ''' <returns>DataTable with columns Diameter, Zeta and Valid.</returns>
    Public Function GetSelectedFireDamperByAirVentilationCircular(ByVal AsTypeName As String, ByVal AfSelectedDiameter As Single, ByVal AfVentilationSpeed As Single) As DataTable
        Dim lNettoSection As Single
        Dim lFlow As Single

        Dim lDataTable As New DataTable

        lDataTable = New DataTable("CircularFireDamper")
        lDataTable.Columns.Add("Diameter", GetType(Integer))
        lDataTable.Columns.Add("Valid", GetType(Boolean))
        lDataTable.Columns.Add("Flow", GetType(Integer))
        lDataTable.Columns.Add("Zeta", GetType(Single))
        lDataTable.Columns.Add("Dhydr", GetType(Single))
        lDataTable.Columns.Add("Speed", GetType(Single))
        lDataTable.Columns.Add("Section", GetType(Single))
        lDataTable.Columns.Add("BrutoSection", GetType(Single))
        lDataTable.Columns.Add("PressParA", GetType(Single))
        lDataTable.Columns.Add("PressParB", GetType(Single))
        lDataTable.Columns.Add("PressParC", GetType(Single))
        lDataTable.Columns.Add("PressParD", GetType(Single))

        lDataTable.Columns.Add("AcParA", GetType(Single))
        lDataTable.Columns.Add("AcParB", GetType(Single))
        lDataTable.Columns.Add("AcParC", GetType(Single))

        For Each lDsRow As DataRow In FdsFireDamperCircular.FireDamper.Select(FdsFireDamperCircular.FireDamper.TypeNameColumn.ColumnName & "='" & AsTypeName & "'")
            Dim lRowFireDamper As dsFireDamperCircular.FireDamperRow = lDsRow
            For Each lDsrowSize As dsFireDamperCircular.SizeRow In lRowFireDamper.GetSizeRows
                lNettoSection = ClsPELMEVAN.CalculateNettoSectionCircular(lDsrowSize.Diameter, lRowFireDamper.GetSectionInfoRows(0).ParameterA, lRowFireDamper.GetSectionInfoRows(0).ParameterB, lRowFireDamper.GetSectionInfoRows(0).ParameterC, lRowFireDamper.GetSectionInfoRows(0).ParameterD, lRowFireDamper.GetSectionInfoRows(0).ParameterE)
                ' As in the rectangular version, the flow uses the bruto section of each diameter
                ' at the caller's ventilation speed.
                lFlow = ClsPELMEVAN.CalculateFlow(AfVentilationSpeed, ClsPELMEVAN.CalculateBrutoSectionCircular(lDsrowSize.Diameter))

                Dim ldatarow As DataRow = lDataTable.NewRow()

                ldatarow.Item("Diameter") = lDsrowSize.Diameter
                ' Only the diameter equal to the selected one is marked valid. A diameter that
                ' appears more than once in the type is marked valid each time it appears.
                ldatarow.Item("Valid") = IIf(lDsrowSize.Diameter = AfSelectedDiameter, True, False)

                ldatarow.Item("Flow") = Convert.ToInt32(lFlow)
                ldatarow.Item("Speed") = AfVentilationSpeed

                ldatarow.Item("Section") = lNettoSection
                ldatarow.Item("Zeta") = lDsrowSize.Zeta
                ldatarow.Item("Dhydr") = lDsrowSize.Dhydr

                ldatarow.Item("PressParA") = lRowFireDamper.GetPressureInfoRows(0).ParameterA
                ldatarow.Item("PressParB") = lRowFireDamper.GetPressureInfoRows(0).ParameterB
                ldatarow.Item("PressParC") = lRowFireDamper.GetPressureInfoRows(0).ParameterC
                ldatarow.Item("PressParD") = lRowFireDamper.GetPressureInfoRows(0).ParameterD

                ldatarow.Item("AcParA") = lRowFireDamper.GetAcousticInfoRows(0).ParameterA
                ldatarow.Item("AcParB") = lRowFireDamper.GetAcousticInfoRows(0).ParameterB
                ldatarow.Item("AcParC") = lRowFireDamper.GetAcousticInfoRows(0).ParameterC

                lDataTable.Rows.Add(ldatarow)
            Next
        Next

        Return lDataTable
    End Function

    ''' <summary>
    ''' This overload and the next are told apart by their arguments: an Integer diameter selects
    ''' the circular grill table, and a height and width select the rectangular one.
    ''' </summary>
    Public Function GetSelectedFireGrillBySize(ByVal AsTypeName As String, ByVal AfSelectedDiameter As Integer) As DataTable

        Dim lDataTable As New DataTable("CircularFireGrill")
        lDataTable.Columns.Add("Diameter", GetType(Integer))
        lDataTable.Columns.Add("Q2Pa", GetType(Single))
        lDataTable.Columns.Add("Q10Pa", GetType(Single))


        ' Every size of each grill row with this type name is returned, with its Q2Pa and Q10Pa
        ' values. The diameter argument does not narrow the result.
        For Each lDsRow As DataRow In FdsFireGrillCircular.FireGrill.Select(FdsFireGrillCircular.FireGrill.TypeNameColumn.ColumnName & "='" & AsTypeName & "'")
            Dim lRowFireGrill As dsFireGrillCircular.FireGrillRow = lDsRow
            For Each lDsrowSize As dsFireGrillCircular.SizeRow In lRowFireGrill.GetSizeRows
                Dim ldatarow As DataRow = lDataTable.NewRow()

                ldatarow.Item("Diameter") = lDsrowSize.Diameter
                ldatarow.Item("Q2Pa") = lDsrowSize.Q2Pa
                ldatarow.Item("Q10Pa") = lDsrowSize.Q10Pa
                lDataTable.Rows.Add(ldatarow)
            Next
        Next

        Return lDataTable

    End Function
    ''' <summary>
    ''' Returns every size of the matching rectangular grill rows with their Q2Pa and Q10Pa values.
    ''' The height and width arguments do not narrow the result.
    ''' </summary>
    Public Function GetSelectedFireGrillBySize(ByVal AsTypeName As String, ByVal AfSelectedHeight As Single, ByVal AfSelectedWidth As Single) As DataTable

        Dim lDataTable As New DataTable("RectangularFireGrill")

        lDataTable.Columns.Add("Width", GetType(Integer))
        lDataTable.Columns.Add("Height", GetType(Integer))
        lDataTable.Columns.Add("Q2Pa", GetType(Single))
        lDataTable.Columns.Add("Q10Pa", GetType(Single))

        For Each lDsRow As DataRow In FdsFireGrillRectangular.FireGrill.Select(FdsFireGrillRectangular.FireGrill.TypeNameColumn.ColumnName & "='" & AsTypeName & "'")
            Dim lRowFireGrill As dsFireGrillRectangular.FireGrillRow = lDsRow
            For Each lDsrowSize As dsFireGrillRectangular.SizeRow In lRowFireGrill.GetSizeRows
                Dim ldatarow As DataRow = lDataTable.NewRow()

                ldatarow.Item("Height") = lDsrowSize.Height
                ldatarow.Item("Width") = lDsrowSize.Width

                ldatarow.Item("Q2Pa") = lDsrowSize.Q2Pa
                ldatarow.Item("Q10Pa") = lDsrowSize.Q10Pa

                lDataTable.Rows.Add(ldatarow)
            Next
        Next

        Return lDataTable

    End Function

    ''' <summary>
    ''' Image-only sizes carry two image paths, ImagePathIn and ImagePathOut.
    ''' </summary>
    Public Function GetSelectedDamperOnlyImageBySize(ByVal AsTypeName As String, ByVal AfSelectedDiameter As Integer) As DataTable

        Dim lDataTable As New DataTable("CircularFireDamperOnlyImage")
        lDataTable.Columns.Add("Diameter", GetType(Integer))
        lDataTable.Columns.Add("ImagePathIn", GetType(String))
        lDataTable.Columns.Add("ImagePathOut", GetType(String))

        ' Every size of the matching circular image-only rows is returned with both image paths.
        ' The diameter argument does not narrow the result.
        For Each lDsRow As DataRow In FdsFireDamperImageCircular.FireDamperImage.Select(FdsFireDamperImageCircular.FireDamperImage.TypeNameColumn.ColumnName & "='" & AsTypeName & "'")
            Dim lRowFireDamperImage As dsFireDamperImageCircular.FireDamperImageRow = lDsRow
            For Each lDsrowSize As dsFireDamperImageCircular.SizeRow In lRowFireDamperImage.GetSizeRows
                Dim ldatarow As DataRow = lDataTable.NewRow()

                ldatarow.Item("Diameter") = lDsrowSize.Diameter
                ldatarow.Item("ImagePathIn") = lDsrowSize.ImagePathIn
                ldatarow.Item("ImagePathOut") = lDsrowSize.ImagePathOut
                lDataTable.Rows.Add(ldatarow)
            Next
        Next

        Return lDataTable

    End Function
    ''' <summary>
    ''' Rectangular overload, chosen by the height and width arguments. It returns every size of the
    ''' type with both image paths, whatever height and width are passed.
    ''' </summary>
    Public Function GetSelectedDamperOnlyImageBySize(ByVal AsTypeName As String, ByVal AfSelectedHeight As Single, ByVal AfSelectedWidth As Single) As DataTable

        Dim lDataTable As New DataTable("RectangularFireDamperOnlyImage")

        lDataTable.Columns.Add("Height", GetType(Integer))
        lDataTable.Columns.Add("Width", GetType(Integer))
        lDataTable.Columns.Add("ImagePathIn", GetType(String))
        lDataTable.Columns.Add("ImagePathOut", GetType(String))

        For Each lDsRow As DataRow In FdsFireDamperImageRectangular.FireDamperImage.Select(FdsFireDamperImageRectangular.FireDamperImage.TypeNameColumn.ColumnName & "='" & AsTypeName & "'")
            Dim lRowFireDamperImage As dsFireDamperImageRectangular.FireDamperImageRow = lDsRow
            For Each lDsrowSize As dsFireDamperImageRectangular.SizeRow In lRowFireDamperImage.GetSizeRows
                Dim ldatarow As DataRow = lDataTable.NewRow()

                ldatarow.Item("Height") = lDsrowSize.Height
                ldatarow.Item("Width") = lDsrowSize.Width
                ldatarow.Item("ImagePathIn") = lDsrowSize.ImagePathIn
                ldatarow.Item("ImagePathOut") = lDsrowSize.ImagePathOut

                lDataTable.Rows.Add(ldatarow)
            Next
        Next

        Return lDataTable

    End Function

    ''' <summary>
    ''' ClsDataHandling.GetSelectedMinMaxFlowRectangular retrieves, for a given fireDamper type, the minimum flow, maximum flow, minimum and maximum throughflow speed (damper speed) of a rectangular firedamper.
    ''' </summary>
    ''' <param name="AsTypeName">Type of the fireDamper.</param>
    ''' <returns>MinMaxValues: a public structure containing the minimum and maximum value for flow and damper speed</returns>
    Public Function GetSelectedMinMaxFlowRectangular(ByVal AsTypeName As String) As ClsPELMEVAN.MinMaxValues
        Dim lNettoSection As Single
        Dim lBrutoSection As Single
        Dim lMinBrutoSection As Single
        Dim lMaxBrutoSection As Single
        Dim lMinNettoSection As Single
        Dim lMaxNettoSection As Single

        Dim lMinMaxValues As New ClsPELMEVAN.MinMaxValues

        ' The minimum starts at the largest Single, so the first section found always replaces it.
        lMinNettoSection = Single.MaxValue
        ' Single.MinValue is the most negative Single, not the smallest positive one, so the first
        ' section found, even a zero one, replaces it.
        lMaxNettoSection = Single.MinValue

        lMinBrutoSection = Single.MaxValue
        lMaxBrutoSection = Single.MinValue

        ' Requires at least one row with this type name. The speeds are read from lRowFireDamper
        ' after the loop, and it stays Nothing when nothing matches.
        Dim lRowFireDamper As dsFireDamperRectangular.FireDamperRow = Nothing
        For Each lDsRow As DataRow In FdsFireDamperRectangular.FireDamper.Select(FdsFireDamperRectangular.FireDamper.TypeNameColumn.ColumnName & "='" & AsTypeName & "'")
            lRowFireDamper = lDsRow
            For Each lDsrowSize As dsFireDamperRectangular.SizeRow In lRowFireDamper.GetSizeRows
                lBrutoSection = ClsPELMEVAN.CalculateBrutoSectionRectangular(lDsrowSize.Width, lDsrowSize.Height)
                lNettoSection = ClsPELMEVAN.CalculateNettoSectionRectangular(lDsrowSize.Width, lDsrowSize.Height, lRowFireDamper.GetSectionInfoRows(0).ParameterA, lRowFireDamper.GetSectionInfoRows(0).ParameterB, lRowFireDamper.GetSectionInfoRows(0).ParameterC, lRowFireDamper.GetSectionInfoRows(0).ParameterD, lRowFireDamper.GetSectionInfoRows(0).ParameterE, lRowFireDamper.GetSectionInfoRows(0).ParameterF)

                ' The bruto and netto extremes are tracked separately, so the smallest netto
                ' section may belong to a different size than the smallest bruto section.
                If lBrutoSection <= lMinBrutoSection Then
                    lMinBrutoSection = lBrutoSection
                End If

                If lBrutoSection >= lMaxBrutoSection Then
                    lMaxBrutoSection = lBrutoSection
                End If

                If lNettoSection <= lMinNettoSection Then
                    lMinNettoSection = lNettoSection
                End If

                If lNettoSection >= lMaxNettoSection Then
                    lMaxNettoSection = lNettoSection
                End If
            Next
        Next

        ' The speeds come from the last matching row only, not from whichever row holds the
        ' extreme size. For example, bruto sections of 0.04, 0.09 and 0.16 give MinFlow from
        ' MinSpeed at 0.04 and MaxFlow from MaxSpeed at 0.16.
        lMinMaxValues.MinFlow = ClsPELMEVAN.CalculateFlow(lRowFireDamper.MinSpeed, lMinBrutoSection)
        lMinMaxValues.MaxFlow = ClsPELMEVAN.CalculateFlow(lRowFireDamper.MaxSpeed, lMaxBrutoSection)
        ' The damper speeds are derived from the flows just calculated, divided over the extreme
        ' netto sections, so MinFlow and MaxFlow must be set before these two lines.
        lMinMaxValues.MinDamperSpeed = ClsPELMEVAN.CalculateSpeed(lMinMaxValues.MinFlow, lMinNettoSection)

        lMinMaxValues.MaxDamperSpeed = ClsPELMEVAN.CalculateSpeed(lMinMaxValues.MaxFlow, lMaxNettoSection)

        Return lMinMaxValues
    End Function

    ''' <summary>
    ''' ClsDataHandling.GetSelectedMinMaxFlowCircular retrieves, for a given fireDamper type, the minimum flow, maximum flow, minimum and maximum throughflow speed (damper speed) of a circular firedamper.
    ''' </summary>
    ''' <param name="AsTypeName">Type of the fireDamper.</param>
    ''' <returns>MinMaxValues: a public structure containing the minimum and maximum value for flow and damper speed</returns>
    Public Function GetSelectedMinMaxFlowCircular(ByVal AsTypeName As String) As ClsPELMEVAN.MinMaxValues
        ' Circular counterpart of GetSelectedMinMaxFlowRectangular, with the sections worked out
        ' from each diameter. It has the same need for at least one matching row.
        Dim lNettoSection As Single
        Dim lBrutoSection As Single
        Dim lMinBrutoSection As Single
        Dim lMaxBrutoSection As Single
        Dim lMinNettoSection As Single
        Dim lMaxNettoSection As Single

        Dim lMinMaxValues As New ClsPELMEVAN.MinMaxValues

        lMinNettoSection = Single.MaxValue
        lMaxNettoSection = Single.MinValue

        lMinBrutoSection = Single.MaxValue
        lMaxBrutoSection = Single.MinValue

        ' If no row matches, this stays Nothing and the speed reads after the loop fail.
        Dim lRowFireDamper As dsFireDamperCircular.FireDamperRow = Nothing
        For Each lDsRow As DataRow In FdsFireDamperCircular.FireDamper.Select(FdsFireDamperCircular.FireDamper.TypeNameColumn.ColumnName & "='" & AsTypeName & "'")
            lRowFireDamper = lDsRow
            For Each lDsrowSize As dsFireDamperCircular.SizeRow In lRowFireDamper.GetSizeRows
                lBrutoSection = ClsPELMEVAN.CalculateBrutoSectionCircular(lDsrowSize.Diameter)
                lNettoSection = ClsPELMEVAN.CalculateNettoSectionCircular(lDsrowSize.Diameter, lRowFireDamper.GetSectionInfoRows(0).ParameterA, lRowFireDamper.GetSectionInfoRows(0).ParameterB, lRowFireDamper.GetSectionInfoRows(0).ParameterC, lRowFireDamper.GetSectionInfoRows(0).ParameterD, lRowFireDamper.GetSectionInfoRows(0).ParameterE)

                If lBrutoSection <= lMinBrutoSection Then
                    lMinBrutoSection = lBrutoSection
                End If

                If lBrutoSection >= lMaxBrutoSection Then
                    lMaxBrutoSection = lBrutoSection
                End If

                If lNettoSection <= lMinNettoSection Then
                    lMinNettoSection = lNettoSection
                End If

                If lNettoSection >= lMaxNettoSection Then
                    lMaxNettoSection = lNettoSection
                End If
            Next
        Next

        ' As in the rectangular version, the flow limits use the last matching row's speeds
        ' together with the smallest and largest bruto sections over all sizes.
        lMinMaxValues.MinFlow = ClsPELMEVAN.CalculateFlow(lRowFireDamper.MinSpeed, lMinBrutoSection)
        lMinMaxValues.MaxFlow = ClsPELMEVAN.CalculateFlow(lRowFireDamper.MaxSpeed, lMaxBrutoSection)
        lMinMaxValues.MinDamperSpeed = ClsPELMEVAN.CalculateSpeed(lMinMaxValues.MinFlow, lMinNettoSection)

        lMinMaxValues.MaxDamperSpeed = ClsPELMEVAN.CalculateSpeed(lMinMaxValues.MaxFlow, lMaxNettoSection)

        Return lMinMaxValues
    End Function

#End Region

#Region "language handling"

    ''' <summary>
    ''' Returns the dataset's own Language table, not a copy, so changes made by the caller show up
    ''' in later lookups.
    ''' </summary>
    Public Function GetTranslations() As DataTable
        Return FdsTranslations.Language
    End Function

    ''' <summary>
    ''' Returns the first language row whose Name equals the argument, or Nothing when no row
    ''' matches or the filter can't be built. Callers must check for Nothing.
    ''' </summary>
    Public Function GetSelectedLanguage(ByVal SelectedLanguage As String) As dsTranslations.LanguageRow

        Try
            ' Index 0 on an empty match array throws. The Catch below turns that into the Nothing
            ' result.
            Dim lrowLanguage As dsTranslations.LanguageRow = FdsTranslations.Language.Select(FdsTranslations.Language.NameColumn.ColumnName & "='" & SelectedLanguage & "'")(0)
            Return lrowLanguage
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

#End Region

    Private Function ColumnEqual(ByVal A As Object, ByVal B As Object) As Boolean
        ' Compares two values to see if they are equal. Also compares DBNULL.Value.
        ' Note: If your DataTable contains object fields, then you must extend this
        ' function to handle them in a meaningful way if you intend to group on them.

        If A Is DBNull.Value And B Is DBNull.Value Then
            Return True  ' Both are DBNull.Value.
        End If
        If A Is DBNull.Value Or B Is DBNull.Value Then Return False ' Only one is DBNull.Value.
        ' Equals on boxed values also compares their types, so a boxed Integer 5 and a boxed Long
        ' 5 count as different, while two boxed Integer 300 values count as equal.
        Return (A.Equals(B))  ' Value type standard comparison
    End Function

    ''' <summary>
    ''' Sorting by the field puts equal values next to each other, so comparing each row with the
    ''' last value kept is enough to drop the duplicates. The first row is always kept, because the
    ''' last value starts as Nothing.
    ''' </summary>
    Public Function SelectDistinct(ByVal SourceTable As DataTable, _
        ByVal FieldName As String) As ArrayList

        Dim lDataRow As DataRow
        Dim lLastValue As Object = Nothing
        Dim lArrayDistincts As New ArrayList
        For Each lDataRow In SourceTable.Select("", FieldName)
            ' Example: the values 300, 200 and 300 are sorted to 200, 300, 300. The 200 is kept,
            ' the first 300 differs and is kept, and the second 300 equals the last value and is
            ' skipped, so the result is 200 and 300.
            If lLastValue Is Nothing OrElse Not (ColumnEqual(lLastValue, lDataRow(FieldName))) Then

                lLastValue = lDataRow(FieldName)
                lArrayDistincts.Add(lLastValue)
            End If
        Next
        Return lArrayDistincts

    End Function

    ''' <summary>
    ''' Same method as the ArrayList overload, but the distinct values go into a one-column table
    ''' with the given name. LoadTypes and GetPossibleWidths use this overload.
    ''' </summary>
    Public Function SelectDistinct(ByVal TableName As String, _
            ByVal SourceTable As DataTable, _
            ByVal FieldName As String) As DataTable

        Dim lDataRow As DataRow

        Dim lDataTable As New DataTable(TableName)
        ' The new column takes the source column's data type, so the distinct values keep their
        ' type, for example Integer widths.
        lDataTable.Columns.Add(FieldName, SourceTable.Columns(FieldName).DataType)


        Dim lLastValue As Object = Nothing

        For Each lDataRow In SourceTable.Select("", FieldName)
            If lLastValue Is Nothing OrElse Not (ColumnEqual(lLastValue, lDataRow(FieldName))) Then
                lLastValue = lDataRow(FieldName)
                lDataTable.Rows.Add(New Object() {lLastValue})
            End If
        Next
        Return lDataTable

    End Function

    ''' <summary>
    ''' Unlike the other overloads, this one doesn't sort. It walks the view in its current order,
    ''' so only neighbouring duplicates are merged. For example, a view ordered 300, 200, 300 gives
    ''' all three values, and a view sorted by the field gives distinct values.
    ''' </summary>
    Public Function SelectDistinct(ByVal TableName As String, _
              ByVal SourceTable As Data.DataView, _
                      ByVal FieldName As String) As Data.DataView

        Dim lDataRow As Data.DataRowView
        Dim lLastValue As Object = Nothing

        Dim lDataTable As New DataTable(TableName)
        lDataTable.Columns.Add(FieldName, SourceTable.Table.Columns(FieldName).DataType)


        For Each lDataRow In SourceTable
            If lLastValue Is Nothing OrElse Not (ColumnEqual(lLastValue, lDataRow(FieldName))) Then
                lLastValue = lDataRow(FieldName)
                lDataTable.Rows.Add(New Object() {lLastValue})
            End If
        Next
        ' The result is the default view of a new table, detached from the source view.
        Return lDataTable.DefaultView

    End Function


#End Region

#Region "get/set private members"


    ''' <summary>
    ''' Gives callers the type list that LoadTypes fills. The same object is returned until
    ''' Initialize replaces it.
    ''' </summary>
    Public ReadOnly Property FireDamperTypes() As dsFireDamperTypes
        Get
            Return FdsFireDamperTypes
        End Get
    End Property


#End Region


End Class
