' Extends the typed dataset's nested SizeDataTable with a handler for its ColumnChanging event.
Partial Class dsFireDamperRectangular

    Partial Class SizeDataTable

        ''' <summary>
        ''' Raised before a row's column value is committed; e holds the column and proposed value.
        ''' </summary>
        Private Sub SizeDataTable_ColumnChanging(ByVal sender As System.Object, ByVal e As System.Data.DataColumnChangeEventArgs) Handles Me.ColumnChanging
            If (e.Column.ColumnName = Me.HeightColumn.ColumnName) Then
            End If
        End Sub

    End Class

End Class
