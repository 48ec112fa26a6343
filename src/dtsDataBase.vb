' Handles the ColumnChanging event of two typed tables in the dataset, which fires for each column
' write on a row before the proposed value is stored.
Partial Class dtsDataBase
    Partial Public Class tabBankAccountsDataTable

        Private Sub tabBankAccountsDataTable_ColumnChanging(sender As System.Object, e As System.Data.DataColumnChangeEventArgs) Handles Me.ColumnChanging
            ' Matches the changing column by name against the table's own column.
            If (e.Column.ColumnName = Me.IsToConvertColumn.ColumnName) Then
            End If

        End Sub

    End Class

    Partial Public Class tabGeneralSettingsDataTable

        Private Sub tabGeneralSettingsDataTable_ColumnChanging(sender As System.Object, e As System.Data.DataColumnChangeEventArgs) Handles Me.ColumnChanging
            ' Matches by column name, so it applies to any row of this table.
            If (e.Column.ColumnName = Me.LastImportPathColumn.ColumnName) Then
            End If

        End Sub

    End Class

End Class
