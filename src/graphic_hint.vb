''' <summary>
''' Clicking OK sets Start.end_graphic_text to 1.
''' </summary>
Public Class graphic_hint
    Private Sub ok_B_Click(sender As System.Object, e As System.EventArgs) Handles ok_B.Click
        Start.end_graphic_text = 1
    End Sub
End Class
