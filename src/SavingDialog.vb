' Gathers the tooltip text of every checked checkbox in four item panels when the button is
' clicked, and closes the dialog only if at least one box is checked.
Imports DevComponents.DotNetBar
Public Class SavingDialog


    ''' <summary>
    ''' Holds the checked items' tooltips in panel order, one through four. It is cleared at the
    ''' start of each click so a retry does not duplicate entries.
    ''' </summary>
    Public savebouncecollection As New Chilkat.StringArray
    ''' <summary>
    ''' The click handler sets this only after a non-empty selection, just before closing.
    ''' </summary>
    Public proceedpressed As Boolean = False

    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click

        Me.savebouncecollection.Clear()
        For Each item As Object In Me.ItemPanel1.Items
            ' Items that are not CheckBoxItem are skipped.
            If TypeOf item Is CheckBoxItem AndAlso item.Checked = True Then
                Me.savebouncecollection.Append(item.Tooltip)
            End If
        Next

        For Each item As Object In ItemPanel2.Items
            If TypeOf item Is CheckBoxItem AndAlso item.Checked = True Then
                Me.savebouncecollection.Append(item.Tooltip)
            End If
        Next

        For Each item As Object In ItemPanel3.Items
            If TypeOf item Is CheckBoxItem AndAlso item.Checked = True Then
                Me.savebouncecollection.Append(item.Tooltip)
            End If
        Next

        For Each item As Object In ItemPanel4.Items
            If TypeOf item Is CheckBoxItem AndAlso item.Checked = True Then
                Me.savebouncecollection.Append(item.Tooltip)
            End If
        Next


        ' With nothing checked, the dialog stays open and proceedpressed is left unchanged.
        If Me.savebouncecollection.Count = 0 Then
            MsgBox("At least one bounce type must be selected. Please select at least one bounce type and try again.")
            Exit Sub
        End If

        proceedpressed = True
        Me.Close()

    End Sub


End Class
