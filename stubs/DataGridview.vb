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
