' Stand-in for the maker's library ixnoviaUniversal (not to be had): the house data grid.
Namespace ixnoviaUniversal

    Public Class DataGridview
        Inherits System.Windows.Forms.DataGridView

        ''' <summary>A click on a combo box cell opens its list at once.</summary>
        Public Property OpenCombosOnCellMouseClick As Boolean

        Protected Overrides Sub OnCellMouseClick(ByVal e As DataGridViewCellMouseEventArgs)
            MyBase.OnCellMouseClick(e)
            If OpenCombosOnCellMouseClick AndAlso e.RowIndex >= 0 AndAlso e.ColumnIndex >= 0 AndAlso
               TypeOf Me.Rows(e.RowIndex).Cells(e.ColumnIndex) Is DataGridViewComboBoxCell Then
                Me.BeginEdit(True)
                Dim combo = TryCast(Me.EditingControl, ComboBox)
                If combo IsNot Nothing Then combo.DroppedDown = True
            End If
        End Sub

        ''' <summary>
        ''' The Delete key raises UserDeletingRow for each selected row before it deletes it, as the
        ''' .NET grid does; Mono's grid would delete without asking.
        ''' </summary>
        Protected Overrides Function ProcessDataGridViewKey(ByVal e As KeyEventArgs) As Boolean
            If e.KeyCode <> Keys.Delete OrElse Not Me.AllowUserToDeleteRows OrElse Me.IsCurrentCellInEditMode Then
                Return MyBase.ProcessDataGridViewKey(e)
            End If
            For Each row In Me.SelectedRows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).ToList
                Dim deleting As New DataGridViewRowCancelEventArgs(row)
                Me.OnUserDeletingRow(deleting)
                If Not deleting.Cancel Then
                    Dim boundRow = TryCast(row.DataBoundItem, DataRowView)
                    If boundRow IsNot Nothing Then boundRow.Delete() Else Me.Rows.Remove(row)
                    Me.OnUserDeletedRow(New DataGridViewRowEventArgs(row))
                End If
            Next
            Return True
        End Function

        ''' <summary>Ends the current edit and commits it to the bound row.</summary>
        Public Sub AcceptChanges()
            Me.EndEdit()
            If Me.CurrentRow IsNot Nothing Then
                Dim rowView = TryCast(Me.CurrentRow.DataBoundItem, DataRowView)
                If rowView IsNot Nothing Then rowView.EndEdit()
            End If
        End Sub

    End Class

End Namespace
