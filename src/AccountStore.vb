Public Class AccountStore

    Private Sub AccountStore_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' ClearBeforeFill is set, so each load replaces the grid rows instead of appending
        ' duplicates.
        Me.Table1TableAdapter.Fill(Me.AccountStoreDataSet.Table1)
    End Sub

    Private Sub DataGridViewX1_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridViewX1.CellContentClick
        Try
            ' Column 0 is the link column whose empty cells show "Add This"; clicks in any other
            ' column do nothing.
            If e.ColumnIndex = 0 Then
                Dim rowIndex As Integer = e.RowIndex
                Dim accountName, accountPassword, popServer, popPort, sslStr, typeStr As String

                accountName = Me.DataGridViewX1.Rows(rowIndex).Cells(1).Value
                accountPassword = Me.DataGridViewX1.Rows(rowIndex).Cells(2).Value
                popServer = Me.DataGridViewX1.Rows(rowIndex).Cells(3).Value
                popPort = Me.DataGridViewX1.Rows(rowIndex).Cells(4).Value
                sslStr = Me.DataGridViewX1.Rows(rowIndex).Cells(5).Value
                typeStr = Me.DataGridViewX1.Rows(rowIndex).Cells(6).Value
                ' Queued in the list's column order, as SelectAccount's own Add To List does.
                SelectAccount.ListViewEx2.Items.Add(New ListViewItem(New String() {accountName, popServer, popPort, accountPassword, sslStr, "N/A", "N/A", typeStr}))

                MsgBox("Successfully added for extraction.")

            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
End Class
