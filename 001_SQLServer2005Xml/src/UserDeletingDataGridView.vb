' Mono's DataGridView removes the selected rows on the Delete key without raising UserDeletingRow
' and UserDeletedRow, so Form1's confirmation and export never ran there. This grid raises them
' around each removal as .NET's DataGridView does; it is bound, so rows go through its binding.
Public Class UserDeletingDataGridView
    Inherits DataGridView

    Protected Overrides Function ProcessDataGridViewKey(ByVal e As KeyEventArgs) As Boolean
        If e.KeyCode <> Keys.Delete OrElse Not Me.AllowUserToDeleteRows OrElse Me.SelectedRows.Count = 0 Then
            Return MyBase.ProcessDataGridViewKey(e)
        End If
        For Each row As DataGridViewRow In Me.SelectedRows.Cast(Of DataGridViewRow)().ToList()
            Dim deleting As New DataGridViewRowCancelEventArgs(row)
            Me.OnUserDeletingRow(deleting)
            If Not deleting.Cancel Then
                Me.BindingContext(Me.DataSource, Me.DataMember).RemoveAt(row.Index)
                Me.OnUserDeletedRow(New DataGridViewRowEventArgs(row))
            End If
        Next
        Return True
    End Function
End Class
