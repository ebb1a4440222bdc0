''' <summary>
''' Its go button flags the user's go in Start, drops unread serial input and clears master_present.
''' </summary>
Public Class hint2
    Private Sub go_B_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles go_B.Click
        ' Hint2 returned
        Start.go_by_user = True
        ' Discarding buffered bytes means later reads see only data arriving after the click.
        Start.SerialPort.DiscardInBuffer()
        Start.master_present = False
    End Sub

End Class
