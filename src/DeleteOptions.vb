''' <summary>
''' Shows the saved Processlog setting in a checkbox when the form loads; clicking ButtonX1 stores
''' the checkbox state, saves settings and closes.
''' </summary>
Public Class DeleteOptions

    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click

        My.Settings.Processlog = Me.CheckBoxX1.Checked
        My.Settings.Save()
        Me.Close()

    End Sub

    Private Sub DeleteOptions_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        Me.CheckBoxX1.Checked = My.Settings.Processlog

    End Sub
End Class
