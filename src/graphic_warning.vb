''' <summary>
''' OK stores 1 in Start.end_service_warning.
''' </summary>
Public Class graphic_warning
    Private Sub ok_B_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ok_B.Click
        Start.end_service_warning = 1
    End Sub
End Class
