''' <summary>
''' Drives the service console against bus modules described by ADDRESS:SPDS settings, checking what
''' each command prints, how the counted SPDs cap the SPD choice, how program-all steps through
''' continue and cancel, which commands are refused, and how an unanswered request times out. Each
''' test opens the console, picks a bus address and waits until send_B is enabled, which marks the
''' return of the SPD count, before it sends commands and reads the receive box.
''' </summary>
Public Class ServiceConsoleTests
    Private Function Shown(ByVal console As Services) As String
        ' The receive box holds every answer so far, so the tests check its end or search it.
        Return console.ReceiveDisplay_T.Text
    End Function

    ''' <summary>
    ''' Confirms the label dialog that a programmed or reset SPD brings up.
    ''' </summary>
    Private Sub ConfirmLabel()
        ' The handler is queued before the command that raises the dialog is sent.
        UI.When(Function() Forms.Start.graphic_text.Visible, Sub() Forms.Start.graphic_text.ok_B.PerformClick())
    End Sub

    <Fact>
    Public Sub ChoosingABusAddressGetsTheSPDCountThatCapsTheSPDChoice()
        UI.Run(Sub()
                   ' Address 2 with three SPDs, the third not programmed.
                   Using bus As New Bus("2:PPU")
                       Dim console As Services = UI.OpenConsole(bus)
                       UI.ChooseAddress(console, 2)
                       Assert.True(UI.WaitFor(Function() console.send_B.Enabled))
                       Assert.Contains("3 " & languages.no_SPDs_text(0, 0), Shown(console))
                       ' The count is stored at index address - 1.
                       Assert.Equal(3, Forms.Start.SPD_count(1))
                       Assert.False(Forms.Start.SPD_count_requested)
                       console.command_CB.SelectedIndex = 2
                       ' Index 4 is past the three counted SPDs, so the choice falls back to 0 and
                       ' the help names the maximum; index 3 is kept.
                       console.parameter_CB.SelectedIndex = 4
                       Assert.Equal(0, console.parameter_CB.SelectedIndex)
                       Assert.Equal("Max. SPD =  3", console.help_T.Text)
                       console.parameter_CB.SelectedIndex = 3
                       Assert.Equal(3, console.parameter_CB.SelectedIndex)
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub EachCommandShowsItsResult()
        UI.Run(Sub()
                   ' SPD 1 is programmed and healthy, SPD 2 is programmed but not healthy, and SPD
                   ' 3 is not programmed.
                   Using bus As New Bus("1:PpU")
                       Dim console As Services = UI.OpenConsole(bus)
                       UI.ChooseAddress(console, 1)
                       Assert.True(UI.WaitFor(Function() console.send_B.Enabled))
                       ' Testing all reports SPD 1 as OK and SPD 2 as one to exchange.
                       UI.Send(console, 1)
                       Assert.Contains("01 SPD = OK", Shown(console))
                       Assert.Contains("02 " & languages.exchange_text(0, 0), Shown(console))
                       Assert.Contains(languages.end_test_text(0, 0), Shown(console))
                       UI.Send(console, 2, 1)
                       Assert.EndsWith("SPD = OK" & vbCrLf, Shown(console))
                       UI.Send(console, 2, 2)
                       Assert.EndsWith(languages.exchange_text(0, 0) & vbCrLf, Shown(console))
                       ' The search stops at the first unprogrammed SPD, number 3.
                       UI.Send(console, 3)
                       Assert.Contains(languages.count_text(0, 0) & "= 3", Shown(console))
                       Assert.EndsWith("SPD 03 - " & languages.found_text(0, 0) & vbCrLf, Shown(console))
                       ' Programming SPD 3 brings up the label dialog, which is answered ahead of
                       ' the send.
                       ConfirmLabel()
                       UI.Send(console, 5, 3)
                       Assert.EndsWith(languages.program_success_text(0, 0) & vbCrLf, Shown(console))
                       Assert.Equal(languages.plug_in_text(0, 0), console.help_T.Text)
                       ' With all three programmed, the search finds nothing.
                       UI.Send(console, 3)
                       Assert.EndsWith(languages.not_found_text(0, 0) & vbCrLf, Shown(console))
                       ConfirmLabel()
                       UI.Send(console, 6, 3)
                       Assert.EndsWith(languages.reset_success_text(0, 0) & vbCrLf, Shown(console))
                       Assert.Equal(languages.plug_out_text(0, 0), console.help_T.Text)
                       UI.Send(console, 7)
                       Assert.EndsWith("Version 1.0 (stand-in)" & vbCrLf, Shown(console))
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub ProgramAllRunsToItsEndThroughContinueAndStopsAtCancel()
        UI.Run(Sub()
                   ' Two unprogrammed SPDs, so program-all takes two rounds of continue and send.
                   Using bus As New Bus("4:UU")
                       Dim console As Services = UI.OpenConsole(bus)
                       UI.ChooseAddress(console, 4)
                       Assert.True(UI.WaitFor(Function() console.send_B.Enabled))
                       console.command_CB.SelectedIndex = 4
                       Assert.True(Forms.Start.program_all)
                       Assert.False(console.send_B.Enabled)
                       For spd As Integer = 1 To 2
                           ' Each continue selects the next SPD number and unlocks send; after a
                           ' successful send only continue is open.
                           console.continue_B.PerformClick()
                           Assert.Equal(spd, console.parameter_CB.SelectedIndex)
                           Assert.True(console.send_B.Enabled)
                           ConfirmLabel()
                           console.send_B.PerformClick()
                           Assert.True(UI.WaitFor(Function() console.continue_B.Enabled))
                           Assert.EndsWith(languages.program_success_text(0, 0) & vbCrLf, Shown(console))
                           Assert.Equal(languages.next_text(0, 0), console.help_T.Text)
                           Assert.False(console.send_B.Enabled)
                       Next
                       ' A third continue, with no SPD left, ends program-all.
                       console.continue_B.PerformClick()
                       Assert.Equal(languages.end_program_all_text(0, 0), console.help_T.Text)
                       Assert.False(Forms.Start.program_all)
                       Assert.False(console.continue_B.Enabled)

                       console.command_CB.SelectedIndex = 4
                       ' A cancel after the first continue ends program-all and returns to the
                       ' first command.
                       console.continue_B.PerformClick()
                       console.cancel_B.PerformClick()
                       Assert.Equal(languages.cancel_programing_text(0, 0), console.help_T.Text)
                       Assert.False(Forms.Start.program_all)
                       Assert.Equal(0, console.command_CB.SelectedIndex)
                       Assert.True(console.send_B.Enabled)
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub ShowsTryAgainAndAFailedReset()
        UI.Run(Sub()
                   ' SPD 1 is not healthy, so programming it fails; SPD 2 is not programmed, so
                   ' its reset is refused.
                   Using bus As New Bus("5:pU")
                       Dim console As Services = UI.OpenConsole(bus)
                       UI.ChooseAddress(console, 5)
                       Assert.True(UI.WaitFor(Function() console.send_B.Enabled))
                       UI.Send(console, 5, 1)
                       Assert.EndsWith(languages.program_error_text(0, 0) & vbCrLf, Shown(console))
                       UI.Send(console, 6, 2)
                       Assert.EndsWith(languages.reset_error_text(0, 0) & vbCrLf, Shown(console))
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub RefusesCommandsWithoutAddressOrSPDOrWhileOneRuns()
        UI.Run(Sub()
                   Using bus As New Bus("6:PP")
                       Dim console As Services = UI.OpenConsole(bus)
                       ' Before any bus address is chosen, send only shows a hint.
                       console.send_B.PerformClick()
                       Assert.Equal(languages.set_busaddress_text(0, 0), console.help_T.Text)
                       UI.ChooseAddress(console, 6)
                       Assert.True(UI.WaitFor(Function() console.send_B.Enabled))
                       console.command_CB.SelectedIndex = 2
                       console.send_B.PerformClick()
                       Assert.Equal(languages.no_parameter_text(0, 0), console.help_T.Text)
                       Assert.True(console.send_B.Enabled)
                       ' A running command is simulated by giving supervision a 60-second budget
                       ' that starts now; a further send is refused and leaves the budget
                       ' unchanged.
                       Forms.Start.command_supervision_start = DateAndTime.Timer
                       Forms.Start.command_supervision_time = 60
                       console.command_CB.SelectedIndex = 7
                       console.send_B.PerformClick()
                       Assert.Equal(languages.no_further_command_text(0, 0), console.help_T.Text)
                       Assert.Equal(60, Forms.Start.command_supervision_time)
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub ACommandWithNoReplyRunsOutAndUnlocksTheConsole()
        UI.Run(Sub()
                   ' No module sits at address 9, so the count request gets no answer.
                   Using bus As New Bus("1:P")
                       Dim console As Services = UI.OpenConsole(bus)
                       UI.ChooseAddress(console, 9)
                       ' The address choice stays locked while the request runs; the progress bar
                       ' must move within 10 s and supervision must end within 40 s.
                       Assert.False(console.busAddress_CB.Enabled)
                       Assert.True(UI.WaitFor(Function() console.progress_bar.Value > 1, 10))
                       Assert.True(UI.WaitFor(Function() console.busAddress_CB.Enabled, 40))
                       Assert.EndsWith(languages.no_response_text(0, 0) & vbCrLf, Shown(console))
                       ' The time-out clears the request and the budget and reopens send.
                       Assert.False(Forms.Start.SPD_count_requested)
                       Assert.Equal(0, Forms.Start.command_supervision_time)
                       Assert.True(console.send_B.Enabled)
                   End Using
               End Sub)
    End Sub
End Class
