''' <summary>
''' Checks the way between the status display and the service console: entry through the two
''' confirmed steps and the no-master check, staying put on cancel or while a master polls, leaving
''' depending on whether a master is found, a master that appears ending service mode, the status
''' rows driven by a master's rounds, and the no-telegram message. service_sub_menu_Click waits in
''' Application.DoEvents loops until each dialog is answered, so every answer is queued with UI.When
''' before the click that blocks.
''' </summary>
Public Class ServiceModeTests
    ''' <summary>
    ''' Answers the step of graphic_change_mode whose text1_L starts with the step's number.
    ''' </summary>
    Private Sub AnswerStep(ByVal main As Start, ByVal number As String, ByVal answer As Action)
        ' Both steps use the same dialog, so the step number at the start of text1_L tells which
        ' answer applies.
        UI.When(Function() main.graphic_change_mode.Visible And main.graphic_change_mode.text1_L.Text.StartsWith(number), answer)
    End Sub

    Private Sub ConfirmWarning(ByVal main As Start, ByVal expected As String)
        ' The warning's text is checked before OK closes it; OK stores 1 in end_service_warning
        ' and ends the wait.
        UI.When(Function() main.service_warning.Visible, Sub()
                                                           Assert.Contains(expected, main.service_warning.warning_hint.Text)
                                                           main.service_warning.ok_B.PerformClick()
                                                       End Sub)
    End Sub

    <Fact>
    Public Sub EntersThroughBothStepsAndTheUsersOK()
        UI.Run(Sub()
                   Using bus As New Bus("1:P")
                       Dim main As Start = UI.Online(bus)
                       ' The typed description must reach the console's location box.
                       main.title_T.Text = "Anlage Nord"
                       AnswerStep(main, "1", Sub()
                                                 Assert.Equal(languages.wait_for_servicemode_text(0, 0), main.graphic_change_mode.topheader_L.Text)
                                                 Assert.Equal(languages.wait_for_servicemode_manual_text3(0, 0), main.graphic_change_mode.text2_T.Text)
                                                 main.graphic_change_mode.ok_B.PerformClick()
                                             End Sub)
                       AnswerStep(main, "2", Sub() main.graphic_change_mode.ok_B.PerformClick())
                       ' The go button ends the 90-second no-master check at once.
                       UI.When(Function() Forms.hint2.Visible, Sub()
                                                                   Assert.StartsWith(languages.check_no_master_text(0, 0), Forms.hint2.hint_text.Text)
                                                                   Forms.hint2.go_B.PerformClick()
                                                               End Sub)
                       main.service_sub_menu.PerformClick()
                       Assert.True(main.service_mode)
                       Assert.True(Forms.Services.Visible)
                       Assert.False(main.Visible)
                       Assert.False(Forms.hint2.Visible)
                       Assert.Equal("Anlage Nord", Forms.Services.location_T.Text)
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub StaysOnTheStatusDisplayAtCancelOrWhileAMasterPolls()
        UI.Run(Sub()
                   Using bus As New Bus("1:P")
                       Dim main As Start = UI.Online(bus)
                       ' A cancel at step 1, then OK at step 1 and a cancel at step 2: both
                       ' attempts leave the status display as it was.
                       AnswerStep(main, "1", Sub() main.graphic_change_mode.cancel_B.PerformClick())
                       main.service_sub_menu.PerformClick()
                       AnswerStep(main, "1", Sub() main.graphic_change_mode.ok_B.PerformClick())
                       AnswerStep(main, "2", Sub() main.graphic_change_mode.cancel_B.PerformClick())
                       main.service_sub_menu.PerformClick()
                       Assert.False(main.service_mode)
                       Assert.True(main.Visible)
                       Assert.False(Forms.hint2.Visible)

                       ' Once the bus carries master polls, the no-master check sees an "MS"
                       ' telegram and the warning keeps the status display.
                       bus.Master()
                       AnswerStep(main, "1", Sub() main.graphic_change_mode.ok_B.PerformClick())
                       AnswerStep(main, "2", Sub() main.graphic_change_mode.ok_B.PerformClick())
                       ConfirmWarning(main, languages.master_active1_text(0, 0))
                       main.service_sub_menu.PerformClick()
                       Assert.True(main.master_present)
                       Assert.False(main.service_mode)
                       Assert.False(Forms.Services.Visible)
                       Assert.True(main.Visible)
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub LeavesWhenTheMasterIsFound()
        UI.Run(Sub()
                   ' The second SPD of module 2 is not healthy, so the master's round after
                   ' leaving marks row 1 "!!" and row 0 "OK".
                   Using bus As New Bus("1:P", "2:Pp")
                       Dim console As Services = UI.OpenConsole(bus)
                       Dim main As Start = Forms.Start
                       AnswerStep(main, "1", Sub() main.graphic_change_mode.ok_B.PerformClick())
                       AnswerStep(main, "2", Sub()
                                                 ' On the way out, step 2 carries the exit text, and
                                                 ' the master is switched on before that step is
                                                 ' confirmed.
                                                 Assert.Equal(languages.exit_servicemode_manual_text2(0, 0), main.graphic_change_mode.text1_L.Text)
                                                 bus.Master()
                                                 main.graphic_change_mode.ok_B.PerformClick()
                                             End Sub)
                       console.exit_B.PerformClick()
                       Assert.False(main.service_mode)
                       Assert.False(console.Visible)
                       Assert.True(main.Visible)
                       Assert.True(UI.WaitFor(Function() main.state_L(1).Text = "!!" And main.state_L(0).Text = "OK"))
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub GoesBackToTheConsoleWhenNoMasterIsFound()
        UI.Run(Sub()
                   Using bus As New Bus("1:P")
                       Dim console As Services = UI.OpenConsole(bus)
                       Dim main As Start = Forms.Start
                       AnswerStep(main, "1", Sub() main.graphic_change_mode.ok_B.PerformClick())
                       AnswerStep(main, "2", Sub() main.graphic_change_mode.ok_B.PerformClick())
                       ' Without a master, the warning asks for a module to be made master, and
                       ' service mode stays on.
                       ConfirmWarning(main, languages.slave_to_master1_text(0, 0))
                       console.exit_B.PerformClick()
                       Assert.True(main.service_mode)
                       Assert.False(main.exit_service_mode)
                       Assert.True(console.Visible)
                       Assert.False(main.Visible)
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub AMasterAppearingEndsServiceMode()
        UI.Run(Sub()
                   Using bus As New Bus("1:P")
                       Dim console As Services = UI.OpenConsole(bus)
                       Dim main As Start = Forms.Start
                       ' The warning is answered in advance; a master appearing while the console
                       ' is open brings back the status display.
                       ConfirmWarning(main, languages.master_active1_text(0, 0))
                       bus.Master()
                       Assert.True(UI.WaitFor(Function() main.Visible))
                       Assert.False(main.service_mode)
                       Assert.False(console.Visible)
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub TheStatusRowsFollowTheMastersRoundUntilReset()
        UI.Run(Sub()
                   ' Modules at addresses 3 and 7; the second SPD of module 7 is not healthy.
                   Using bus As New Bus("3:PP", "7:PpP")
                       Dim main As Start = UI.Online(bus)
                       bus.Master()
                       ' Polled rows show ">" on orange until their round ends.
                       Assert.True(UI.WaitFor(Function() main.state_L(6).Text = "!!" And main.state_L(2).Text = "OK"))
                       Assert.Equal(Color.Red, main.state_L(6).BackColor)
                       Assert.Equal(Color.Lime, main.state_L(2).BackColor)
                       ' Address 1 has no module, so its row keeps no text.
                       Assert.Equal("", main.state_L(0).Text)
                       main.reset_display()
                       Assert.True(main.state_L.All(Function(state) state.Text = "" And state.BackColor = Color.Gray))
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub SaysWhenNoTelegramComes()
        UI.Run(Sub()
                   Using bus As New Bus("1:P")
                       Dim main As Start = UI.Online(bus)
                       Dim no_master As String = languages.no_master_text1(0, 0) & vbCrLf & languages.no_master_text2(0, 0)
                       ' Just after going online last_received is fresh, so the message is empty.
                       Assert.True(UI.WaitFor(Function() main.message_L.Text = "", 2))
                       ' Moving the stamp back 31 seconds passes the 30-second limit, so the next
                       ' poll shows the message; master telegrams then clear it.
                       main.last_received = DateAndTime.Timer - 31
                       Assert.True(UI.WaitFor(Function() main.message_L.Text = no_master, 2))
                       bus.Master()
                       Assert.True(UI.WaitFor(Function() main.message_L.Text = ""))
                   End Using
               End Sub)
    End Sub
End Class
