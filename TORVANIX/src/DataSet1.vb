Partial Class DataSet1
    Partial Class DataTable1DataTable

        ''' <summary>
        ''' Runs on each DataTable1RowChanging event, raised before a row change in this table is
        ''' committed.
        ''' </summary>
        Private Sub DataTable1DataTable_DataTable1RowChanging(ByVal sender As System.Object, ByVal e As DataTable1RowChangeEvent) Handles Me.DataTable1RowChanging

        End Sub

    End Class
End Class
