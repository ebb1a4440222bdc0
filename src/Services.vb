''' <summary>
''' Drives a service console that sends text commands to devices on a bus over the serial link held
''' by Start, and reads the telegrams that come back. send_Click builds a command from the selected
''' address, command and parameter and sends it one character at a time. It then sets
''' Start.command_supervision_time, which blocks further sends until analyse_answer or break_command
''' sets it back to 0. Replies are matched according to command_no, the last command sent, so each
''' telegram is checked only against that command's expected texts. Programming all SPDs of one
''' address is a stepwise run shared by prepare_program_all, send_Click, analyse_answer and
''' continue_B_Click through program_all_step, program_all_start and Start.program_all. Dialogs are
''' waited on by looping on Application.DoEvents until a flag in Start becomes nonzero, with serial
''' input discarded meanwhile.
''' </summary>
Public Class Services
    ''' <summary>
    ''' Number of the command last sent, matching command_CB indices 1 to 7. analyse_answer and
    ''' unlock_buttons branch on it. It keeps its value after the command ends, until
    ''' Exit_ServiceMode sets it to 0.
    ''' </summary>
    Public command_no As Integer = 0
    ''' <summary>
    ''' Full text sent to the bus. For example, address index 3 with command 2 gives "UX03C000000"
    ''' followed by CR LF.
    ''' </summary>
    Private command As String = ""
    ''' <summary>
    ''' Two-digit text of the selected address, from "00" to "15", set by get_busAddress.
    ''' </summary>
    Private busaddress As String
    ''' <summary>
    ''' Copy of busAddress_CB.SelectedIndex, taken in its change handler.
    ''' parameter_SelectedIndexChanged subtracts one from it to index Start.SPD_count.
    ''' </summary>
    Private busaddress_index As Integer = 0
    Private choice As String
    ''' <summary>
    ''' SPD number of the current program-all step. It starts at 1 and continue_B_Click raises it.
    ''' </summary>
    Private program_all_step As Integer
    ''' <summary>
    ''' True between prepare_program_all and the first continue press, so that press keeps step 1
    ''' instead of advancing to 2.
    ''' </summary>
    Private program_all_start As Boolean
    ''' <summary>
    ''' Limits stored into Start.command_supervision_time per command. The test limit allows 96 per
    ''' SPD for ten SPDs, 960 in all.
    ''' </summary>
    Const supervision_time_wait_for_master As Integer = 180
    Const supervision_time_test_10_SPD As Integer = 10 * 96
    Const supervision_time_test_SPD As Integer = 90
    Const supervision_time_find_SPD As Integer = 120
    Const supervision_time_program_SPD As Integer = 80
    Const supervision_time_reset_SPD As Integer = 90
    Const supervision_time_get_version As Integer = 15
    Const supervision_time_get_SPD_count As Integer = 20

    ''' <summary>
    ''' Loading the form runs the same reset as initialize.
    ''' </summary>
    Private Sub Services_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        initialize()
    End Sub

    ''' <summary>
    ''' Setting the combo indices can fire their change handlers, which write hints. The displays
    ''' are cleared only after that, then captions and the command list are rebuilt in the selected
    ''' language and continue and cancel are disabled.
    ''' </summary>
    Public Sub initialize()
        busAddress_CB.SelectedIndex = 0
        command_CB.SelectedIndex = 0
        parameter_CB.SelectedIndex = 0
        ReceiveDisplay_T.Clear()
        help_T.Clear()
        load_languages()
        set_commands()
        lock_program_all()
    End Sub

    ''' <summary>
    ''' Exit goes through the confirmation dialogs in close_form rather than closing the form
    ''' directly.
    ''' </summary>
    Private Sub exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles exit_B.Click
        close_form()
    End Sub

    ''' <summary>
    ''' Maps combo index 0 to 15 onto a two-digit address text. Any other index leaves busaddress
    ''' unchanged.
    ''' </summary>
    Private Sub get_busAddress()
        Select Case busAddress_CB.SelectedIndex
            Case 0
                busaddress = "00"
            Case 1
                busaddress = "01"
            Case 2
                busaddress = "02"
            Case 3
                busaddress = "03"
            Case 4
                busaddress = "04"
            Case 5
                busaddress = "05"
            Case 6
                busaddress = "06"
            Case 7
                busaddress = "07"
            Case 8
                busaddress = "08"
            Case 9
                busaddress = "09"
            Case 10
                busaddress = "10"
            Case 11
                busaddress = "11"
            Case 12
                busaddress = "12"
            Case 13
                busaddress = "13"
            Case 14
                busaddress = "14"
            Case 15
                busaddress = "15"
        End Select
    End Sub

    ''' <summary>
    ''' When a master is reported present, nothing is sent and service mode is left through
    ''' break_service_mode.
    ''' </summary>
    Private Sub send_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles send_B.Click
        If Not Start.master_present Then
            help_T.Clear()
            ' A nonzero supervision time means the previous command has not finished. Only
            ' analyse_answer or break_command set it back to 0.
            If Start.command_supervision_time <> 0 Then
                help_T.AppendText(languages.no_further_command_text(languages.selected_language, 0))
                Exit Sub
            End If
            get_busAddress()
            ' The address text is compared as a number, so "00" from index 0 fails and only 01 to
            ' 15 are sent. Otherwise the set-address hint is shown.
            If (busaddress > 0 And busaddress <= 15) Then
                command_no = command_CB.SelectedIndex
                Select Case command_no
                    ' Index 0 leaves command empty, so the length check below skips sending
                    ' entirely.
                    Case 0
                        command = ""
                    Case 1
                        command = "MS" & busaddress & "T"
                    Case 2
                        command = "UX" & busaddress & "C"
                    Case 3
                        command = "UX" & busaddress & "K"
                    ' Commands 4 and 5 send the same P letter. They differ only in what the form
                    ' and analyse_answer do around the run, since 4 sets Start.program_all.
                    Case 4, 5
                        command = "UX" & busaddress & "P"
                    Case 6
                        command = "UX" & busaddress & "R"
                    Case 7
                        command = "UX" & busaddress & "V"
                End Select
                If command.Length >= 1 Then
                    ' Six zeros and CR LF follow the letter, e.g. "MS05T000000" plus CR LF for
                    ' command 1 at address 5.
                    command = command & "000000" & ControlChars.CrLf
                    Select Case command_no
                        ' Commands 2, 4, 5 and 6 need a parameter. With parameter index 0, the
                        ' hint is shown and the method exits before any control is locked or
                        ' anything is sent.
                        Case 2, 4, 5, 6
                            If parameter_CB.SelectedIndex = 0 Then
                                help_T.Clear()
                                help_T.AppendText(languages.no_parameter_text(languages.selected_language, 0))
                                Exit Sub
                            End If
                        ' Commands without a parameter clear any leftover parameter selection.
                        Case 1, 3, 7
                            parameter_CB.SelectedIndex = 0
                    End Select
                    ' Controls are locked before the first character goes out, so no second
                    ' command can be started while this one runs.
                    lock_buttons()
                    send_startcommand()
                    For Each ch As Char In command
                        Start.send_Char(ch)
                    Next
                    ' Progress starts at 1. unlock_buttons sets it to 100 and then to 0 when the
                    ' command ends.
                    progress_bar.Value = 1
                    Select Case command_no
                        Case 2, 4, 5, 6
                            ' Parameter digits follow a short pause after the command text and are
                            ' followed by a longer pause before the final CR.
                            Start.zeitschleife(1)
                            send_parameter()
                            Start.zeitschleife(3)
                    End Select
                    ' A lone CR closes every command, with or without a parameter.
                    Start.send_Char(Chr(13))
                    parameter_L.Focus()
                    ' Start time and allowed duration are stored in Start. The nonzero duration is
                    ' what blocks the next send.
                    Start.command_supervision_start = Timer
                    Select Case command_no
                        Case 1
                            ' A nonzero stored SPD count counts as True, so 3 SPDs give 96 * 3 =
                            ' 288. A count of 0 falls back to the ten-SPD limit of 960.
                            If Start.SPD_count(Val(busaddress) - 1) Then
                                Start.command_supervision_time = 96 * Start.SPD_count(Val(busaddress) - 1)
                            Else
                                Start.command_supervision_time = supervision_time_test_10_SPD

                            End If
                        Case 2
                            Start.command_supervision_time = supervision_time_test_SPD
                        Case 3
                            Start.command_supervision_time = supervision_time_find_SPD
                        Case 4, 5
                            Start.command_supervision_time = supervision_time_program_SPD
                        Case 6
                            Start.command_supervision_time = supervision_time_reset_SPD
                        Case 7
                            Start.command_supervision_time = supervision_time_get_version
                    End Select
                End If
            Else
                help_T.Clear()
                help_T.AppendText(languages.set_busaddress_text(languages.selected_language, 0))
            End If
        Else
            break_service_mode()
        End If
    End Sub

    ''' <summary>
    ''' Parameter indices 1 to 10 are sent as their decimal digits, so index 10 goes out as the two
    ''' characters 1 and 0.
    ''' </summary>
    Private Sub send_parameter()
        Select Case parameter_CB.SelectedIndex
            Case 0
                choice = ""
            Case 1
                choice = "1"
            Case 2
                choice = "2"
            Case 3
                choice = "3"
            Case 4
                choice = "4"
            Case 5
                choice = "5"
            Case 6
                choice = "6"
            Case 7
                choice = "7"
            Case 8
                choice = "8"
            Case 9
                choice = "9"
            Case 10
                choice = "10"
            Case Else
                choice = ""
        End Select
        ' An empty choice sends nothing, shows the no-parameter hint and pauses. send_Click
        ' already refuses index 0 before it calls this.
        If choice <> "" Then
            For Each ch As Char In choice
                Start.send_Char(ch)
            Next
        Else
            help_T.Clear()
            help_T.AppendText(languages.no_parameter_text(languages.selected_language, 0))
            Start.zeitschleife(3)
        End If
    End Sub

    ''' <summary>
    ''' Writes a log line naming the command. For commands 2, 4, 5 and 6 it adds the parameter item
    ''' after " : ", then closes the line with ")" and the second localized text.
    ''' </summary>
    Private Sub send_startcommand()
        ReceiveDisplay_T.AppendText(ControlChars.CrLf)
        ReceiveDisplay_T.AppendText(languages.send_command_text1(languages.selected_language, 0))
        Select Case command_no
            Case 1, 3, 7
                ReceiveDisplay_T.AppendText(command_CB.SelectedItem)
            Case 2, 4, 5, 6
                ReceiveDisplay_T.AppendText(command_CB.SelectedItem)
                ReceiveDisplay_T.AppendText(" : ")
                ReceiveDisplay_T.AppendText(parameter_CB.SelectedItem)
        End Select
        ReceiveDisplay_T.AppendText(")" & ControlChars.CrLf)
        ReceiveDisplay_T.AppendText(languages.send_command_text2(languages.selected_language, 0))
        ReceiveDisplay_T.AppendText(ControlChars.CrLf)
    End Sub

    ''' <summary>
    ''' Index 0 is a blank entry, so command_no n shows command_text(selected_language, n - 1).
    ''' Setting SelectedIndex to 0 fires command_CB_SelectedIndexChanged.
    ''' </summary>
    Public Sub set_commands()
        command_CB.Items.Clear()
        command_CB.Items.AddRange(New Object() {"", languages.command_text(languages.selected_language, 0), languages.command_text(languages.selected_language, 1), languages.command_text(languages.selected_language, 2), languages.command_text(languages.selected_language, 3), languages.command_text(languages.selected_language, 4), languages.command_text(languages.selected_language, 5), languages.command_text(languages.selected_language, 6)})
        command_CB.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' A command can only be picked after an address. Without one, the selection snaps back to 0
    ''' and the address hint is shown.
    ''' </summary>
    Private Sub command_CB_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles command_CB.SelectedIndexChanged
        If busAddress_CB.SelectedIndex = 0 Then
            command_CB.SelectedIndex = 0
            help_T.Clear()
            help_T.AppendText(languages.set_busaddress_text(languages.selected_language, 0))
        Else
            ' Any command change ends a program-all run, unless the new choice is 4, which sets
            ' the flag again below.
            Start.program_all = False
            ' The parameter is reset first; each command then decides whether the combo is
            ' enabled.
            parameter_CB.SelectedIndex = 0
            help_T.Clear()
            Select Case command_CB.SelectedIndex
                Case 1, 7
                    parameter_CB.SelectedIndex = 0
                    parameter_CB.Enabled = False
                Case 2
                    parameter_CB.Enabled = True
                    help_T.Clear()
                    help_T.AppendText(languages.parameter_text(languages.selected_language, 0))
                Case 3
                    parameter_CB.SelectedIndex = 0
                    parameter_CB.Enabled = False
                    help_T.Clear()
                    help_T.AppendText(languages.only_one_text(languages.selected_language, 0))
                ' In a program-all run the form drives the parameter itself. The combo stays
                ' disabled, and prepare_program_all selects SPD 1 and waits for continue.
                Case 4
                    Start.program_all = True
                    parameter_CB.Enabled = False
                    help_T.Clear()
                    help_T.AppendText(languages.follow_text(languages.selected_language, 0))
                    prepare_program_all()
                Case 5
                    parameter_CB.Enabled = True
                    help_T.Clear()
                    help_T.AppendText(languages.programSPD_text(languages.selected_language, 0))
                Case 6
                    parameter_CB.Enabled = True
                    help_T.Clear()
                    help_T.AppendText(languages.resetSPD_text(languages.selected_language, 0))
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Matches one received telegram against the texts expected for command_no. Each branch that
    ''' finishes a command sets the supervision time to 0 and calls unlock_buttons. Other telegrams
    ''' only add lines to the display or are ignored.
    ''' </summary>
    Public Sub analyse_answer(ByVal telegram As String)
        If Not Start.master_present Then
            Dim rest As String
            Select Case command_no
                ' Test command: "OK" and "ERR" lines are reported with the telegram's first two
                ' characters. "Status" is checked only when neither of those appears, and it ends
                ' the test.
                Case 1
                    If telegram.Contains("Checking") Then
                        ReceiveDisplay_T.AppendText(languages.start_test_text(languages.selected_language, 0) & ControlChars.CrLf)
                    End If
                    If (telegram.Contains("OK")) Then
                        ReceiveDisplay_T.AppendText(telegram.Chars(0) & telegram.Chars(1) & " SPD = OK" & ControlChars.CrLf)
                    Else
                        If (telegram.Contains("ERR")) Then
                            ReceiveDisplay_T.AppendText(telegram.Chars(0) & telegram.Chars(1) & " " & languages.exchange_text(languages.selected_language, 0) & ControlChars.CrLf)
                            Start.play_error()
                        Else
                            If telegram.Contains("Status") Then
                                Start.command_supervision_time = 0
                                ReceiveDisplay_T.AppendText(languages.end_test_text(languages.selected_language, 0) & ControlChars.CrLf)
                                unlock_buttons()
                            End If
                        End If
                    End If
                Case 2
                    If telegram.Contains("OK?") Then
                        ' Adding 3 skips "OK?" itself, so only the text after it is searched.
                        ' "OK?OK" passes, while "OK?ERR" reports an exchange and plays the error;
                        ' both end the command.
                        rest = telegram.Substring(telegram.IndexOf("OK?") + 3)
                        If (rest.Contains("OK")) Then
                            ReceiveDisplay_T.AppendText("SPD = OK" & ControlChars.CrLf)
                            Start.command_supervision_time = 0
                            unlock_buttons()
                        Else
                            ReceiveDisplay_T.AppendText(languages.exchange_text(languages.selected_language, 0) & ControlChars.CrLf)
                            Start.command_supervision_time = 0
                            Start.play_error()
                            unlock_buttons()
                        End If
                    End If
                Case 3
                    ' Lines with "?" or "Searching" are skipped. A "Count" line is shown from its
                    ' "=" onward. A line with "#" ends the search, and other lines containing "."
                    ' are echoed as they are.
                    If telegram.Contains("?") Then
                    Else
                        If telegram.Contains("Searching") Then
                        Else
                            If telegram.Contains("Count") Then
                                rest = telegram.Substring(telegram.IndexOf("="))
                                ReceiveDisplay_T.AppendText(languages.count_text(languages.selected_language, 0) & rest & ControlChars.CrLf)
                            Else
                                If telegram.Contains("#") Then
                                    Start.command_supervision_time = 0
                                    If telegram.Contains("SPD") Then
                                        ' A "#" line that also contains "SPD" counts as found and
                                        ' shows its first nine characters. Strings.Left returns
                                        ' the whole telegram when it is shorter than that.
                                        rest = Strings.Left(telegram, 9)
                                        ReceiveDisplay_T.AppendText(rest & languages.found_text(languages.selected_language, 0) & ControlChars.CrLf)
                                    Else
                                        ReceiveDisplay_T.AppendText(languages.not_found_text(languages.selected_language, 0) & ControlChars.CrLf)
                                        Start.play_error()
                                    End If
                                    unlock_buttons()
                                Else
                                    If telegram.Contains(".") Then
                                        ReceiveDisplay_T.AppendText(telegram & ControlChars.CrLf)
                                    End If
                                End If
                            End If
                        End If
                    End If
                Case 4, 5
                    ' "OK#" ends programming. The hint dialog is filled in and, when
                    ' Start.show_label is set, shown until Start.end_graphic_text becomes nonzero.
                    If telegram.Contains("OK#") Then
                        ReceiveDisplay_T.AppendText(languages.program_success_text(languages.selected_language, 0) & ControlChars.CrLf)
                        Start.command_supervision_time = 0
                        Start.end_graphic_text = 0
                        Start.graphic_text.Text = languages.hint_text(languages.selected_language, 0)
                        Start.graphic_text.text2_CB.Checked = False
                        Start.graphic_text.ok_B.Text = languages.ok_B(languages.selected_language, 0)
                        Start.graphic_text.text1_L.Text = languages.label_SPD_text(languages.selected_language, 0)
                        Start.graphic_text.text2_L.Text = languages.donot_show_text(languages.selected_language, 0)
                        If (command_no = 5) Then
                            help_T.Clear()
                            help_T.AppendText(languages.plug_in_text(languages.selected_language, 0))
                        End If
                        If Start.show_label Then
                            Start.graphic_text.Show()
                            Start.graphic_text.BringToFront()
                            Try
                                ' A failed image load is ignored, so the dialog still appears
                                ' without its picture.
                                Start.graphic_text.picture1.Image = New System.Drawing.Bitmap(My.Resources.label)
                            Catch ex As Exception
                            End Try
                            ' Waits in place, keeping the UI responsive with DoEvents and
                            ' discarding serial input, so bytes arriving during the dialog are
                            ' dropped.
                            While Start.end_graphic_text = 0
                                Application.DoEvents()
                                Start.SerialPort.DiscardInBuffer()
                                Threading.Thread.Sleep(1)
                            End While
                            ' Ticking the do-not-show box turns the label dialog off for later
                            ' successful runs.
                            If Start.graphic_text.text2_CB.Checked Then
                                Start.show_label = False
                            End If
                        End If
                        Start.graphic_text.Hide()
                        unlock_buttons()
                        ' After a program-all step, the combos stay locked. unlock_buttons has
                        ' already enabled continue and cancel, because Start.program_all is true.
                        If (command_no = 4) Then
                            command_CB.Enabled = False
                            parameter_CB.Enabled = False
                            busAddress_CB.Enabled = False
                        End If
                        ' During a program-all run, send stays disabled until continue selects the
                        ' next SPD.
                        If (Start.program_all) Then
                            send_B.Enabled = False
                            help_T.Clear()
                            help_T.AppendText(languages.next_text(languages.selected_language, 0))
                        End If
                    Else
                        ' "try again" ends the command with an error. In a program-all run the
                        ' try-again hint is shown and the combos stay locked, leaving continue and
                        ' cancel as the ways on.
                        If telegram.Contains("try again") Then
                            ReceiveDisplay_T.AppendText(languages.program_error_text(languages.selected_language, 0) & ControlChars.CrLf)
                            Start.command_supervision_time = 0
                            Start.play_error()
                            If Start.program_all Then
                                help_T.Clear()
                                help_T.AppendText(languages.try_again_text1(languages.selected_language, 0) & ControlChars.CrLf & languages.try_again_text2(languages.selected_language, 0))
                            End If
                            unlock_buttons()
                            If (command_no = 4) Then
                                command_CB.Enabled = False
                                parameter_CB.Enabled = False
                                busAddress_CB.Enabled = False
                            End If
                        End If
                    End If
                Case 6
                    ' Reset failure and success are told apart by "# really ? #" and "R!-OK#". On
                    ' success the unlabel dialog is shown when Start.show_unlabel is set, waiting
                    ' the same way as after programming.
                    If telegram.Contains("# really ? #") Then
                        ReceiveDisplay_T.AppendText(languages.reset_error_text(languages.selected_language, 0) & ControlChars.CrLf)
                        Start.command_supervision_time = 0
                        Start.play_error()
                        unlock_buttons()
                    Else
                        If telegram.Contains("R!-OK#") Then
                            ReceiveDisplay_T.AppendText(languages.reset_success_text(languages.selected_language, 0) & ControlChars.CrLf)
                            Start.command_supervision_time = 0
                            Start.end_graphic_text = 0
                            Start.graphic_text.text2_CB.Checked = False
                            Start.graphic_text.Text = languages.hint_text(languages.selected_language, 0)
                            Start.graphic_text.ok_B.Text = languages.ok_B(languages.selected_language, 0)
                            Start.graphic_text.text1_L.Text = languages.unlabel_SPD_text(languages.selected_language, 0)
                            Start.graphic_text.text2_L.Text = languages.donot_show_text(languages.selected_language, 0)
                            help_T.Clear()
                            help_T.AppendText(languages.plug_out_text(languages.selected_language, 0))
                            If (Start.show_unlabel) Then
                                Try
                                    Start.graphic_text.picture1.Image = New System.Drawing.Bitmap(My.Resources.label)
                                Catch ex As Exception
                                End Try
                                Start.graphic_text.Show()
                                Start.graphic_text.BringToFront()
                                While Start.end_graphic_text = 0
                                    Application.DoEvents()
                                    Start.SerialPort.DiscardInBuffer()
                                    Threading.Thread.Sleep(1)
                                End While
                                If Start.graphic_text.text2_CB.Checked Then
                                    Start.show_unlabel = False
                                End If
                            End If
                            Start.graphic_text.Hide()
                            unlock_buttons()
                        End If
                    End If
                    ' Checked apart from the branches above: a telegram ending in "# really ?" is
                    ' answered with a single '#' after a pause. "# really ? #" does not end that
                    ' way, so it gets no answer.
                    If telegram.EndsWith("# really ?") Then
                        Start.zeitschleife(3)
                        Start.send_Char("#"c)
                    End If
                Case 7
                    ' A "Version" telegram is shown as it is and ends the command.
                    If telegram.Contains("Version") Then
                        ReceiveDisplay_T.AppendText(telegram & ControlChars.CrLf)
                        Start.command_supervision_time = 0
                        unlock_buttons()
                    End If
            End Select
        Else
            ' As in send_Click, an active master ends service mode.
            break_service_mode()
        End If
    End Sub

    ''' <summary>
    ''' Each caption and tooltip is read from the languages tables at first index selected_language
    ''' and second index 0.
    ''' </summary>
    Public Sub load_languages()
        Me.Text = languages.titleServices(languages.selected_language, 0)
        parameter_L.Text = languages.parameter_L(languages.selected_language, 0)
        busAddress_L.Text = languages.busaddress2_L(languages.selected_language, 0)
        description_L.Text = languages.description_L(languages.selected_language, 0)
        command_L.Text = languages.command_L(languages.selected_language, 0)
        exit_B.Text = languages.exit_B(languages.selected_language, 0)
        send_B.Text = languages.command_B(languages.selected_language, 0)
        continue_B.Text = languages.continue_B(languages.selected_language, 0)
        cancel_B.Text = languages.cancel_B(languages.selected_language, 0)
        ToolTip2.SetToolTip(send_B, languages.send_tooltip(languages.selected_language, 0))
        ToolTip2.SetToolTip(exit_B, languages.exit_tooltip(languages.selected_language, 0))
        ToolTip2.SetToolTip(continue_B, languages.continue_tooltip(languages.selected_language, 0))
        ToolTip2.SetToolTip(cancel_B, languages.cancel_tooltip(languages.selected_language, 0))
        ToolTip2.SetToolTip(ReceiveDisplay_T, languages.ReceiveDisplay_tooltip(languages.selected_language, 0))
        ToolTip2.SetToolTip(busAddress_CB, languages.busAddress_tooltip(languages.selected_language, 0))
        ToolTip2.SetToolTip(command_CB, languages.command_tooltip(languages.selected_language, 0))
        ToolTip2.SetToolTip(parameter_CB, languages.choice1_tooltip(languages.selected_language, 0))
    End Sub

    ''' <summary>
    ''' Choosing an address asks the device for its SPD count. Index 0 does nothing here.
    ''' </summary>
    Private Sub busAddress_CB_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles busAddress_CB.SelectedIndexChanged
        busaddress_index = busAddress_CB.SelectedIndex
        If busaddress_index <> 0 Then
            ' Outside expert mode, each address choice made while in service mode first shows the
            ' service warning. This form is hidden until Start.end_service_warning becomes
            ' nonzero.
            If Not (Start.expert_mode) Then
                If (Start.service_mode) Then
                    Start.end_service_warning = 0
                    Start.service_warning.Text = languages.hint_text(languages.selected_language, 0)
                    Start.service_warning.warning_hint.Clear()
                    Start.service_warning.warning_hint.Text = ControlChars.CrLf & ControlChars.CrLf & languages.confirm_ServiceMode_text(languages.selected_language, 0)
                    Start.service_warning.picture1.Image = New System.Drawing.Bitmap(My.Resources.service)
                    Start.service_warning.picture2.Image = New System.Drawing.Bitmap(My.Resources.servicemode_slow)
                    Start.service_warning.Show()
                    Start.service_warning.BringToFront()
                    Me.Hide()
                    While Start.end_service_warning = 0
                        Application.DoEvents()
                        Start.SerialPort.DiscardInBuffer()
                        Threading.Thread.Sleep(1)
                    End While
                    Start.service_warning.Hide()
                    Me.Show()
                    Me.BringToFront()
                End If
            End If
            help_T.Clear()
            ' Shows the text of the matching id field on Start, id1_T to id15_T, as the comment
            ' for this address.
            Select Case busaddress_index
                Case 0
                    comment_T.Text = ""
                Case 1
                    comment_T.Text = Start.id1_T.Text
                Case 2
                    comment_T.Text = Start.id2_T.Text
                Case 3
                    comment_T.Text = Start.id3_T.Text
                Case 4
                    comment_T.Text = Start.id4_T.Text
                Case 5
                    comment_T.Text = Start.id5_T.Text
                Case 6
                    comment_T.Text = Start.id6_T.Text
                Case 7
                    comment_T.Text = Start.id7_T.Text
                Case 8
                    comment_T.Text = Start.id8_T.Text
                Case 9
                    comment_T.Text = Start.id9_T.Text
                Case 10
                    comment_T.Text = Start.id10_T.Text
                Case 11
                    comment_T.Text = Start.id11_T.Text
                Case 12
                    comment_T.Text = Start.id12_T.Text
                Case 13
                    comment_T.Text = Start.id13_T.Text
                Case 14
                    comment_T.Text = Start.id14_T.Text
                Case 15
                    comment_T.Text = Start.id15_T.Text
                Case Else
                    comment_T.Text = ""
            End Select
            If busaddress_index >= 1 Then
                ReceiveDisplay_T.AppendText((ControlChars.CrLf & languages.busaddress_L(languages.selected_language, 0) & " = ") + busAddress_CB.SelectedItem + ControlChars.CrLf)
                ' The stored count is cleared before the request, so a count from an earlier
                ' request is not reused by the parameter cap or by the test's supervision time.
                Start.SPD_count(busaddress_index - 1) = 0
                Start.SPD_busaddress_requested = busAddress_CB.SelectedItem
                Start.SPD_count_requested = True
                Start.command_supervision_start = Timer
                Start.command_supervision_time = supervision_time_get_SPD_count
                ' The combo item text is used directly as the address; an item reading 05 gives
                ' "MS05H000000" plus CR LF.
                command = "MS" + busAddress_CB.SelectedItem + "H" + "000000" + ControlChars.CrLf
                lock_buttons()
                progress_bar.Value = 1
                ' The count request is sent twice, with a pause before the first send and a longer
                ' one between the two.
                Start.zeitschleife(1)
                For Each ch As Char In command
                    Start.send_Char(ch)
                Next
                Start.zeitschleife(3)
                For Each ch As Char In command
                    Start.send_Char(ch)
                Next
            End If
        End If
    End Sub

    ''' <summary>
    ''' The first press after prepare_program_all only clears program_all_start, so SPD 1 is sent.
    ''' Later presses move on to the next SPD or end the run. The address combo is locked from the
    ''' first press onward.
    ''' </summary>
    Private Sub continue_B_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles continue_B.Click
        help_T.Clear()
        busAddress_CB.Enabled = False
        If (program_all_start) Then
            program_all_start = False
        Else
            ' The run ends at step 10 or at the stored count. With 3 SPDs, presses after SPD 1 and
            ' 2 select 2 and 3, and the press after 3 ends it. A count of 0 never matches, so such
            ' a run goes up to 10.
            If ((program_all_step = 10) Or (program_all_step = Start.SPD_count(busAddress_CB.SelectedIndex - 1))) Then
                command_CB.SelectedIndex = 0
                parameter_CB.SelectedIndex = 0
                help_T.Clear()
                help_T.AppendText(languages.end_program_all_text(languages.selected_language, 0))
                Start.program_all = False
                unlock_buttons()
                lock_program_all()
                Exit Sub
            Else
                program_all_step += 1
                ' Selecting the step fires parameter_SelectedIndexChanged, which does not cap it
                ' because Start.program_all is true.
                parameter_CB.SelectedIndex = program_all_step
            End If
        End If
        send_B.Enabled = True
        help_T.Clear()
        ' Str adds a leading space for positive numbers, giving " 2." before the text.
        help_T.AppendText(Str(program_all_step) & "." & languages.next_program_all_text(languages.selected_language, 0))
    End Sub

    ''' <summary>
    ''' Called for command 4 after Start.program_all is set. SPD 1 is preselected and everything but
    ''' continue, cancel and the address combo is locked, so the address can still change before the
    ''' first continue.
    ''' </summary>
    Private Sub prepare_program_all()
        parameter_CB.SelectedIndex = 1
        program_all_step = 1
        program_all_start = True
        lock_buttons()
        continue_B.Enabled = True
        cancel_B.Enabled = True
        busAddress_CB.Enabled = True
        help_T.Clear()
        help_T.AppendText(languages.busaddress_text(languages.selected_language, 0) & ControlChars.CrLf)
        help_T.AppendText(languages.continue_text(languages.selected_language, 0))
    End Sub

    ''' <summary>
    ''' Setting the command back to 0 fires command_CB_SelectedIndexChanged, which also clears
    ''' help_T. The cancel text is therefore written after it.
    ''' </summary>
    Private Sub cancel_B_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cancel_B.Click
        help_T.Clear()
        command_CB.SelectedIndex = 0
        parameter_CB.SelectedIndex = 0
        Start.program_all = False
        help_T.Clear()
        help_T.AppendText(languages.cancel_programing_text(languages.selected_language, 0))
        unlock_buttons()
        lock_program_all()
    End Sub

    Public Sub lock_program_all()
        continue_B.Enabled = False
        cancel_B.Enabled = False
    End Sub

    ''' <summary>
    ''' Disables every control. unlock_buttons and break_command re-enable them.
    ''' </summary>
    Private Sub lock_buttons()
        send_B.Enabled = False
        continue_B.Enabled = False
        cancel_B.Enabled = False
        exit_B.Enabled = False
        command_CB.Enabled = False
        parameter_CB.Enabled = False
        busAddress_CB.Enabled = False
    End Sub

    ''' <summary>
    ''' Ends a command on the form. Progress shows 100 for a short pause, longer after a test,
    ''' before the controls return. The parameter combo comes back only for commands 2, 5 and 6,
    ''' while continue and cancel follow Start.program_all.
    ''' </summary>
    Public Sub unlock_buttons()
        progress_bar.Value = 100
        Start.zeitschleife(1)
        If command_no = 1 Then
            Start.zeitschleife(5)
        End If
        send_B.Enabled = True
        exit_B.Enabled = True
        command_CB.Enabled = True
        Select Case command_no
            Case 2, 5, 6
                parameter_CB.Enabled = True
        End Select
        busAddress_CB.Enabled = True
        progress_bar.Value = 0
        If Start.program_all = False Then
            continue_B.Enabled = False
            cancel_B.Enabled = False
        Else
            continue_B.Enabled = True
            cancel_B.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Leaving needs two confirmations in graphic_change_mode. A result of 1 in
    ''' end_graphic_change_mode goes on; any other nonzero result returns to this form. After the
    ''' second one, a master is polled for unless expert mode or no_check_while_changing_mode skips
    ''' the check, and service mode is left only when a master is present.
    ''' </summary>
    Private Sub close_form()
        Start.program_all = False
        Start.reset_display()
        Start.end_graphic_change_mode = 0
        Start.graphic_change_mode.cancel_B.Text = languages.cancel_B(languages.selected_language, 0)
        Start.graphic_change_mode.Text = languages.hint_text(languages.selected_language, 0)
        Start.graphic_change_mode.topheader_L.Text = languages.exit_servicemode_text(languages.selected_language, 0)
        Start.graphic_change_mode.text1_L.Text = languages.exit_servicemode_manual_text1(languages.selected_language, 0)
        Start.graphic_change_mode.text2_T.Text = languages.exit_servicemode_manual_text3(languages.selected_language, 0)
        Try
            Start.graphic_change_mode.picture1.Image = New System.Drawing.Bitmap(My.Resources.service)
            Start.graphic_change_mode.picture2.Image = New System.Drawing.Bitmap(My.Resources.all_states_slave)
        Catch ex As Exception
        End Try
        Me.Hide()
        Start.graphic_change_mode.Show()
        Start.graphic_change_mode.BringToFront()
        ' DoEvents lets the dialog paint before its bottom text is set.
        Application.DoEvents()
        Start.graphic_change_mode.bottomheader_T.Text = languages.servicemode_manual_text(languages.selected_language, 0)
        While Start.end_graphic_change_mode = 0
            Application.DoEvents()
            Start.SerialPort.DiscardInBuffer()
            Threading.Thread.Sleep(1)
        End While
        Start.graphic_change_mode.Hide()
        If (Start.end_graphic_change_mode = 1) Then
            Start.exit_service_mode = True
            Start.SerialPort.DiscardInBuffer()
            ' Selections are reset before the second dialog. The command is cleared while the
            ' address is still set, so its handler clears Start.program_all.
            command_CB.SelectedIndex = 0
            parameter_CB.SelectedIndex = 0
            busAddress_CB.SelectedIndex = 0
            Start.end_graphic_change_mode = 0
            Start.graphic_change_mode.cancel_B.Text = languages.cancel_B(languages.selected_language, 0)
            Start.graphic_change_mode.Text = languages.hint_text(languages.selected_language, 0)
            Start.graphic_change_mode.topheader_L.Text = languages.exit_servicemode_text(languages.selected_language, 0)
            Start.graphic_change_mode.text1_L.Text = languages.exit_servicemode_manual_text2(languages.selected_language, 0)
            Start.graphic_change_mode.text2_T.Text = languages.exit_servicemode_manual_text4(languages.selected_language, 0)
            Try
                Start.graphic_change_mode.picture1.Image = New System.Drawing.Bitmap(My.Resources.sync)
                Start.graphic_change_mode.picture2.Image = New System.Drawing.Bitmap(My.Resources.slave_master)
            Catch ex As Exception
            End Try
            Start.graphic_change_mode.Show()
            Start.graphic_change_mode.BringToFront()
            Application.DoEvents()
            Start.graphic_change_mode.bottomheader_T.Text = languages.servicemode_manual_text(languages.selected_language, 0)
            While Start.end_graphic_change_mode = 0
                Application.DoEvents()
                Start.SerialPort.DiscardInBuffer()
                Threading.Thread.Sleep(1)
            End While
            Start.graphic_change_mode.Hide()
            If (Start.end_graphic_change_mode = 1) Then
                If Start.expert_mode Or Start.no_check_while_changing_mode Then
                    Start.master_present = True
                Else
                    Hint.Text = languages.hint_text(languages.selected_language, 0)
                    Hint.hint_text.Clear()
                    Hint.Show()
                    Hint.BringToFront()
                    Hint.hint_text.Text = languages.check_master_text(languages.selected_language, 0) & ControlChars.CrLf & languages.please_wait2_text(languages.selected_language, 0)
                    Hint.dummy_L.Focus()
                    Application.DoEvents()
                    Dim i As Integer
                    Start.master_present = False
                    Start.SerialPort.DiscardInBuffer()
                    ' Up to 36 polls, each a zeitschleife(5) pause followed by
                    ' Start.check_for_Chr, stopping as soon as Start.master_present becomes true.
                    For i = 1 To 36
                        Application.DoEvents()
                        Start.zeitschleife(5)
                        Start.check_for_Chr()
                        If (Start.master_present) Then
                            Exit For
                        End If
                    Next i
                    Hint.Hide()
                End If
                If (Start.master_present) Then
                    Exit_ServiceMode()
                Else
                    ' When no master is found, service mode stays on. The slave-to-master hint is
                    ' shown before this form returns.
                    Start.exit_service_mode = False
                    Start.SerialPort.DiscardInBuffer()
                    Start.end_service_warning = 0
                    Start.service_warning.Text = languages.hint_text(languages.selected_language, 0)
                    Start.service_warning.warning_hint.Clear()
                    Start.service_warning.warning_hint.Text = languages.slave_to_master1_text(languages.selected_language, 0) & ControlChars.CrLf & languages.slave_to_master2_text(languages.selected_language, 0) & ControlChars.CrLf & ControlChars.CrLf & languages.back_to_ServiceConsole_text(languages.selected_language, 0)
                    Start.service_warning.picture1.Image = New System.Drawing.Bitmap(My.Resources.sync)
                    Start.service_warning.picture2.Image = New System.Drawing.Bitmap(My.Resources.slave_master)
                    Start.service_warning.Show()
                    Start.service_warning.BringToFront()
                    While Start.end_service_warning = 0
                        Application.DoEvents()
                        Start.SerialPort.DiscardInBuffer()
                        Threading.Thread.Sleep(1)
                    End While
                    Start.service_warning.Hide()
                    Me.Show()
                    Me.BringToFront()
                End If
            Else
                Start.exit_service_mode = False
                Start.SerialPort.DiscardInBuffer()
                Me.Show()
                Me.BringToFront()
            End If
        Else
            Start.exit_service_mode = False
            Start.SerialPort.DiscardInBuffer()
            Me.Show()
            Me.BringToFront()
        End If
    End Sub

    ''' <summary>
    ''' The SPD number is capped by the count stored for the address. With 4 SPDs, choosing SPD 6
    ''' resets the choice and shows "Max. SPD =  4", with two spaces because of Str. A program-all
    ''' run is not capped here: continue_B_Click bounds its steps, up to 10 for an unknown count.
    ''' </summary>
    Private Sub parameter_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles parameter_CB.SelectedIndexChanged
        If parameter_CB.SelectedIndex <> 0 Then
            If busAddress_CB.SelectedIndex = 0 Then
                parameter_CB.SelectedIndex = 0
                help_T.Clear()
                help_T.AppendText(languages.set_busaddress_text(languages.selected_language, 0))
            Else
                help_T.Clear()
                If Not Start.program_all And parameter_CB.SelectedIndex > Start.SPD_count(busaddress_index - 1) Then
                    parameter_CB.SelectedIndex = 0
                    help_T.Clear()
                    help_T.AppendText("Max. SPD = " & Str(Start.SPD_count(busaddress_index - 1)))
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Runs when a master is present while this form is in use. It shows the master-active warning,
    ''' waits for it to be closed, then leaves service mode.
    ''' </summary>
    Private Sub break_service_mode()
        Me.Hide()
        Start.end_service_warning = 0
        Start.service_warning.Text = languages.hint_text(languages.selected_language, 0)
        Start.service_warning.warning_hint.Clear()
        Start.service_warning.warning_hint.Text = languages.master_active1_text(languages.selected_language, 0) & ControlChars.CrLf & languages.master_active2_text(languages.selected_language, 0) & ControlChars.CrLf & ControlChars.CrLf & languages.back_to_StatusDisplay_text(languages.selected_language, 0)
        Start.service_warning.picture1.Image = New System.Drawing.Bitmap(My.Resources.sync)
        Start.service_warning.picture2.Image = New System.Drawing.Bitmap(My.Resources.master_slave)
        Start.service_warning.Show()
        Start.service_warning.BringToFront()
        While Start.end_service_warning = 0
            Application.DoEvents()
            Start.SerialPort.DiscardInBuffer()
            Threading.Thread.Sleep(1)
        End While
        Start.service_warning.Hide()
        Exit_ServiceMode()
    End Sub

    ''' <summary>
    ''' command_no is set to 0 first, so later telegrams match no branch in analyse_answer.
    ''' break_command then releases any pending command before Start is shown again.
    ''' </summary>
    Public Sub Exit_ServiceMode()
        command_no = 0
        break_command()
        Me.Hide()
        ' Start.last_received is set to the current Timer value as the form hands back to Start.
        Start.last_received = Timer
        Start.service_mode = False
        Start.exit_service_mode = False
        Start.SerialPort.DiscardInBuffer()
        Start.reset_display()
        Start.Show()
        Start.BringToFront()
    End Sub

    ''' <summary>
    ''' Acts only while a command is pending. Unlike unlock_buttons, it re-enables every control at
    ''' once, including parameter_CB, without pauses.
    ''' </summary>
    Public Sub break_command()
        If Start.command_supervision_time <> 0 Then
            Start.command_supervision_time = 0
            command_CB.SelectedIndex = 0
            parameter_CB.SelectedIndex = 0
            send_B.Enabled = True
            exit_B.Enabled = True
            command_CB.Enabled = True
            parameter_CB.Enabled = True
            busAddress_CB.Enabled = True
            progress_bar.Value = 0
            continue_B.Enabled = False
            cancel_B.Enabled = False
        End If
    End Sub

End Class
