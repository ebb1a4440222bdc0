''' <summary>
''' Records the user's choice in the shared Start field end_graphic_change_mode: the ok button
''' stores 1 and cancel stores -1.
''' </summary>
Public Class graphic_hint_change_mode
    Private Sub ok_B_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ok_B.Click
        Start.end_graphic_change_mode = 1
    End Sub

    Private Sub cancel_B_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cancel_B.Click
        Start.end_graphic_change_mode = -1
    End Sub

End Class
