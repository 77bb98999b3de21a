''' <summary>
''' The Add Account dialog, filled and read back by SelectAccount. Buttonpressed tells which button
''' closed it: "Save" or "Close".
''' </summary>
Public Class EditAccount
    Inherits AddAccount1

    Public Buttonpressed As String = "Close"

    Public Sub New()
        Me.Text = "Edit Account"
    End Sub

    Protected Overrides Sub OnVisibleChanged(ByVal e As System.EventArgs)
        If Me.Visible Then Buttonpressed = "Close"
        MyBase.OnVisibleChanged(e)
    End Sub

    Protected Overrides Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Buttonpressed = "Save"
        Me.Close()
    End Sub
End Class
