Imports DevComponents.DotNetBar
Public Class SavingDialog


    Public savebouncecollection As New Chilkat.StringArray
    Public proceedpressed As Boolean = False

    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click

        ' Cleared first so pressing again after the empty-selection warning does not add earlier
        ' picks twice.
        Me.savebouncecollection.Clear()
        Dim b As Object
        For Each b In Me.ItemPanel1.Items
            ' The Tooltip text, not the label, is what gets returned, so editing a tooltip changes
            ' the value handed back.
            If TypeOf (b) Is CheckBoxItem AndAlso b.Checked = True Then
                Me.savebouncecollection.Append(b.tooltip)
            End If
        Next

        Dim b1 As Object
        For Each b1 In ItemPanel2.Items
            If TypeOf b1 Is CheckBoxItem AndAlso b1.Checked = True Then
                Me.savebouncecollection.Append(b1.tooltip)
            End If
        Next

        Dim b2 As Object
        For Each b2 In ItemPanel3.Items
            If TypeOf b2 Is CheckBoxItem AndAlso b2.Checked = True Then
                Me.savebouncecollection.Append(b2.tooltip)
            End If
        Next

        Dim b3 As Object
        For Each b3 In ItemPanel4.Items
            If TypeOf b3 Is CheckBoxItem AndAlso b3.Checked = True Then
                Me.savebouncecollection.Append(b3.tooltip)
            End If
        Next


        ' With nothing ticked the dialog stays open and proceedpressed stays False.
        If Me.savebouncecollection.Count = 0 Then
            MsgBox("At least one bounce type must be selected. Please select at least one bounce type and try again.")
            Exit Sub
        End If

        proceedpressed = True
        Me.Close()

    End Sub


End Class
