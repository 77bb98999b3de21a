''' <summary>
''' Dialog with three buttons: one closes it, and the other two open purchase pages in the default
''' browser. Both page buttons go through OpenPage.
''' </summary>
Public Class FreeVersionNotification

    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        Me.Close()
    End Sub

    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX2.Click
        ' Going through OpenPage means a Win32Exception from Process.Start falls back to xdg-open
        ' instead of ending the click handler.
        OpenPage("http://www.vendorshop.example/BuyNow.aspx")
    End Sub

    Private Sub ButtonX3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX3.Click
        OpenPage("http://www.trialpay.com/productpage/?c=YOUR_CAMPAIGN_ID&tid=YOUR_TRACKING_ID")
    End Sub

    ''' <summary>Opens the address in the default browser; where Process.Start can't (Mono on Linux), xdg-open does.</summary>
    Private Sub OpenPage(ByVal address As String)
        Try
            Process.Start(address)
        Catch ex As System.ComponentModel.Win32Exception
            Process.Start("xdg-open", address)
        End Try
    End Sub
End Class
