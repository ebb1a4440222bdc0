''' <summary>
''' The status display: one row per bus address 1 to 15, the serial link to the RS485 bus and the
''' way into the service console. poll_timer reads the bus and watches the running command of the
''' console; one poll never starts inside another.
''' </summary>
Public Class Start
    ' The dialogs store 0 while open, 1 for OK and -1 for cancel.
    Public end_graphic_text As Integer
    Public end_graphic_change_mode As Integer
    Public end_service_warning As Integer
    ''' <summary>
    ''' Set to True to end the no-master check in service_sub_menu_Click early; entry then goes on
    ''' even if a master was heard in the meantime.
    ''' </summary>
    Public go_by_user As Boolean
    ''' <summary>
    ''' Set by every telegram that begins with "MS", in service mode as well; it is cleared at the
    ''' start of the no-master check, which ends as soon as it turns True.
    ''' </summary>
    Public master_present As Boolean
    Public program_all As Boolean
    Public show_label As Boolean = True
    Public show_unlabel As Boolean = True
    ''' <summary>
    ''' While True, handle_telegram still notes a master but drops every telegram before it reaches
    ''' the console or the status rows.
    ''' </summary>
    Public exit_service_mode As Boolean
    Public expert_mode As Boolean
    Public no_check_while_changing_mode As Boolean
    ''' <summary>
    ''' Chooses where handle_telegram sends telegrams: to the service console when True, to the
    ''' status rows otherwise; while True, poll_timer also skips the no-master message.
    ''' </summary>
    Public service_mode As Boolean
    ''' <summary>
    ''' Together with SPD_busaddress_requested, marks an outstanding SPD count request; the answer
    ''' must start with this address text followed by " SPD = ", so the text has to match the
    ''' module's own form, for example "02".
    ''' </summary>
    Public SPD_count_requested As Boolean
    Public SPD_busaddress_requested As String = ""
    ' Budget in seconds of the running command, 0 when none runs.
    Public command_supervision_time As Integer
    ' Timer stamps: seconds since midnight.
    Public command_supervision_start As Double
    ''' <summary>
    ''' Reset when the port opens and on every telegram; poll_timer compares its age with
    ''' no_telegram_time.
    ''' </summary>
    Public last_received As Double
    ' One entry per bus address 1 to 15 at index address - 1, and 10 SPDs per module.
    Public SPD_count(14) As Integer
    Public SPD_type(14, 9) As String
    Public SPD_identno(14, 9) As String
    Public SPD_terminal(14, 9) As String
    Public SPD_comment(14, 9) As String
    ''' <summary>
    ''' The address, 1 to 15, taken from the Tag of the last clicked address button.
    ''' </summary>
    Public current_ELRETRA_MCM_no As Integer
    Public graphic_change_mode As New graphic_hint_change_mode
    Public graphic_text As New graphic_hint
    Public service_warning As New graphic_warning
    ''' <summary>
    ''' Seconds without any telegram before the status display reports that no master is heard.
    ''' </summary>
    Const no_telegram_time As Integer = 30
    ''' <summary>
    ''' Longest wait, in seconds, of the no-master check on the way into service mode.
    ''' </summary>
    Const check_no_master_time As Integer = 90
    ''' <summary>
    ''' Keeps the characters read after the last CR or LF until their telegram is complete, across
    ''' reads.
    ''' </summary>
    Private received As String = ""
    Private ReadOnly telegram_ends() As Char = {ControlChars.Cr, ControlChars.Lf}
    ''' <summary>
    ''' Set while poll_timer_Tick runs, so a Tick dispatched during a running one, for example
    ''' through an Application.DoEvents loop, returns at once.
    ''' </summary>
    Private polling As Boolean
    Private id_T() As System.Windows.Forms.TextBox
    ''' <summary>
    ''' address_B and state_L are built in Start_Load, one per row, at index address - 1 like id_T.
    ''' </summary>
    Private address_B(14) As System.Windows.Forms.Button
    Friend state_L(14) As System.Windows.Forms.Label
    ' Row of the module that the master is polling, -1 when none.
    Private display_row As Integer = -1
    ''' <summary>
    ''' Set when any telegram of the current round contains "ERR"; once "Status" arrives it decides
    ''' between red and lime.
    ''' </summary>
    Private display_error As Boolean
    ' The prompt that title_T shows until a system description is typed.
    Private title_prompt As String = ""

    Private Sub Start_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' id_T lists the designer text boxes in row order, so index i is bus address i + 1 and
        ' each row control is placed from id_T(i).
        id_T = New System.Windows.Forms.TextBox() {id1_T, id2_T, id3_T, id4_T, id5_T, id6_T, id7_T, id8_T, id9_T, id10_T, id11_T, id12_T, id13_T, id14_T, id15_T}
        For i As Integer = 0 To 14
            ' Each button shows the address as two digits and keeps the number in Tag for
            ' address_B_Click; it sits left of the row's text box, one pixel higher so the two
            ' line up.
            address_B(i) = New System.Windows.Forms.Button With {.Text = Format(i + 1, "00"), .Tag = i + 1, .Location = New Point(20, id_T(i).Top - 1), .Size = New Size(40, 22)}
            ' The state label goes 10 pixels right of the text box and shows the row's poll state.
            state_L(i) = New System.Windows.Forms.Label With {.Location = New Point(id_T(i).Right + 10, id_T(i).Top), .Size = New Size(80, 20), .TextAlign = ContentAlignment.MiddleCenter, .BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle}
            AddHandler address_B(i).Click, AddressOf address_B_Click
            Controls.Add(address_B(i))
            Controls.Add(state_L(i))
        Next
        ' The port list is filled once at load, from the port names known at that moment.
        comport_CB.Items.AddRange(System.IO.Ports.SerialPort.GetPortNames())
        ' reset_display and load_languages both loop over state_L and id_T, so they must run after
        ' those arrays are built.
        reset_display()
        load_languages()
    End Sub

    ''' <summary>
    ''' Sets every text of this window from the tables, indexed first by selected_language; the
    ''' second index is 0 except where a port state or a language picks the entry.
    ''' </summary>
    Public Sub load_languages()
        Me.Text = title(selected_language, 0)
        service_menu.Text = languages.service_menu(selected_language, 0)
        service_sub_menu.Text = languages.service_sub_menu(selected_language, 0)
        help_menu.Text = languages.help_menu(selected_language, 0)
        help_sub_menu.Text = languages.help_sub_menu(selected_language, 0)
        ' The menu heading names the selected language, taken from that same language's row of the
        ' table.
        languages_menu.Text = languages_sub_menu(selected_language, selected_language)
        german_menu.Text = languages_sub_menu(selected_language, german)
        english_menu.Text = languages_sub_menu(selected_language, english)
        french_menu.Text = languages_sub_menu(selected_language, french)
        comport_L.Text = languages.comport_L(selected_language, 0)
        ' The button has two texts, and index 1 is used while the port is open.
        online_B.Text = languages.online_B(selected_language, If(SerialPort.IsOpen, 1, 0))
        busaddress_L.Text = languages.busaddress_L(selected_language, 0)
        status_L.Text = languages.status_L(selected_language, 0)
        ' The prompt is replaced only while the box still shows the old prompt, so a typed system
        ' description survives a language change; this check must run before title_prompt is
        ' overwritten.
        If title_T.Text = title_prompt Then title_T.Text = languages.title_T(selected_language, 0)
        title_prompt = languages.title_T(selected_language, 0)
        ToolTip1.SetToolTip(online_B, online_tooltip(selected_language, 0))
        ToolTip1.SetToolTip(comport_CB, man_com_tooltip(selected_language, 0))
        ToolTip1.SetToolTip(title_T, title_tooltip(selected_language, 0))
        For i As Integer = 0 To 14
            ToolTip1.SetToolTip(id_T(i), id_tooltip(selected_language, 0))
            ' The three state hints are joined into one tooltip, one per line.
            ToolTip1.SetToolTip(state_L(i), led_tooltip(selected_language, 0) & ControlChars.CrLf & exchange_tooltip(selected_language, 0) & ControlChars.CrLf & running_tooltip(selected_language, 0))
        Next
    End Sub

    Private Sub language_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles german_menu.Click, english_menu.Click, french_menu.Click
        ' Array.IndexOf gives 0, 1 or 2 from the order german, english, french in this array, and
        ' that position becomes the language index for every text table.
        selected_language = Array.IndexOf(New Object() {german_menu, english_menu, french_menu}, sender)
        load_languages()
        ' Open secondary windows are relabelled at once, and the console's set_commands runs again
        ' in the new language.
        If Services.Visible Then
            Services.load_languages()
            Services.set_commands()
        End If
        If SPDdevices.Visible Then SPDdevices.load_languages()
    End Sub

    Private Sub help_sub_menu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles help_sub_menu.Click
        AboutBox.Show()
        AboutBox.BringToFront()
    End Sub

    Private Sub address_B_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Tag holds the address 1 to 15, so the matching description is id_T(address - 1);
        ' SPDdevices is filled before it is shown.
        current_ELRETRA_MCM_no = sender.Tag
        SPDdevices.busaddress_T.Text = sender.Text
        SPDdevices.comment_T.Text = id_T(current_ELRETRA_MCM_no - 1).Text
        SPDdevices.update_SPDs()
        SPDdevices.Show()
        SPDdevices.BringToFront()
    End Sub

    ''' <summary>
    ''' Opens the chosen port at 9600 baud 8N1, the SerialPort defaults.
    ''' </summary>
    Private Sub online_B_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles online_B.Click
        ' With no port chosen, nothing is opened and a hint is shown.
        If comport_CB.Text = "" Then
            message_L.Text = comport2_L(selected_language, 0)
            Exit Sub
        End If
        ' A second click on an open port does nothing.
        If SerialPort.IsOpen Then Exit Sub
        ' A busy or missing port throws on Open; its message is shown and the window stays
        ' offline.
        Try
            SerialPort.PortName = comport_CB.Text
            SerialPort.Open()
        Catch ex As Exception
            message_L.Text = ex.Message
            Exit Sub
        End Try
        ' Leftover characters are dropped, and the 30-second no-telegram count starts from the
        ' moment of opening.
        received = ""
        last_received = Timer
        message_L.Text = ""
        online_B.Text = languages.online_B(selected_language, 1)
    End Sub

    Public Sub send_Char(ByVal ch As Char)
        ' SerialPort.Write throws if the port is not open.
        SerialPort.Write(ch)
    End Sub

    ''' <summary>
    ''' Waits the given seconds while the windows, and poll_timer, go on running.
    ''' </summary>
    Public Sub zeitschleife(ByVal seconds As Integer)
        ' Busy-waits against the clock; each turn handles pending window messages, so click
        ' handlers and timer ticks can run inside the wait, then sleeps 1 ms.
        Dim wait_end As Date = Now.AddSeconds(seconds)
        While Now < wait_end
            Application.DoEvents()
            Threading.Thread.Sleep(1)
        End While
    End Sub

    Public Sub play_error()
        System.Media.SystemSounds.Hand.Play()
    End Sub

    Public Sub reset_display()
        ' Blanks all 15 rows on gray and forgets the polled row, so a "Status" that arrives later
        ' paints nothing.
        For i As Integer = 0 To 14
            show_state(i, "", Color.Gray)
        Next
        display_row = -1
    End Sub

    Private Sub show_state(ByVal row As Integer, ByVal text As String, ByVal colour As Color)
        state_L(row).Text = text
        state_L(row).BackColor = colour
    End Sub

    Private Function seconds_since(ByVal stamp As Double) As Double
        ' Timer restarts at midnight, so a negative difference gets one day of 86400 seconds
        ' added: a stamp of 86390 and a Timer of 5 give -86385 + 86400 = 15 seconds.
        seconds_since = Timer - stamp
        If seconds_since < 0 Then seconds_since += 86400
    End Function

    ''' <summary>
    ''' Reads what has arrived and handles each telegram ended by CR or LF.
    ''' </summary>
    Public Sub check_for_Chr()
        ' ReadExisting waits for a byte when none has arrived.
        If Not SerialPort.IsOpen OrElse SerialPort.BytesToRead = 0 Then Exit Sub
        ' One read can hold several telegrams, and each pass cuts off the text before the first CR
        ' or LF. "MS03T000000" followed by CR LF yields that telegram, then an empty one from the
        ' LF, which is skipped; text with no end yet stays in received for the next read.
        received &= SerialPort.ReadExisting()
        Dim telegram_end As Integer = received.IndexOfAny(telegram_ends)
        While telegram_end >= 0
            Dim telegram As String = received.Substring(0, telegram_end)
            received = received.Substring(telegram_end + 1)
            If telegram <> "" Then handle_telegram(telegram)
            telegram_end = received.IndexOfAny(telegram_ends)
        End While
    End Sub

    Private Sub handle_telegram(ByVal telegram As String)
        ' Every telegram counts as a sign of life for the no-telegram check, whatever it contains.
        last_received = Timer
        ' A master polls the bus with "MSaaT000000".
        If telegram.StartsWith("MS") Then master_present = True
        ' While leaving service mode, only the master detection above takes effect.
        If exit_service_mode Then Exit Sub
        If service_mode Then
            ' A count request is answered with the requested address, " SPD = " and the number;
            ' any other telegram goes to the console's own analysis.
            If SPD_count_requested And telegram.StartsWith(SPD_busaddress_requested & " SPD = ") Then
                ' For "02 SPD = 3" the 7 characters of " SPD = " follow the 2-character address,
                ' so Substring(9) gives "3", which is stored at index Val("02") - 1 = 1.
                Dim count As Integer = Val(telegram.Substring(SPD_busaddress_requested.Length + 7))
                SPD_count(Val(SPD_busaddress_requested) - 1) = count
                Services.ReceiveDisplay_T.AppendText(count & " " & no_SPDs_text(selected_language, 0) & ControlChars.CrLf)
                SPD_count_requested = False
                ' Clearing the budget ends supervision of the request before poll_timer can report
                ' that no response came.
                command_supervision_time = 0
                Services.unlock_buttons()
            Else
                Services.analyse_answer(telegram)
            End If
        ElseIf telegram.StartsWith("MS") And Mid(telegram, 5, 1) = "T" Then
            display_row = Val(Mid(telegram, 3, 2)) - 1
            display_error = False
            If display_row < 0 Or display_row > 14 Then display_row = -1 Else show_state(display_row, ">", Color.Orange)
        ElseIf display_row >= 0 Then
            If telegram.Contains("ERR") Then display_error = True
            If telegram.Contains("Status") Then
                ' The round ends at "Status": red "!!" if any of its lines held "ERR", otherwise
                ' lime "OK".
                If display_error Then show_state(display_row, "!!", Color.Red) Else show_state(display_row, "OK", Color.Lime)
                display_row = -1
            End If
        End If
    End Sub

    Private Sub poll_timer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles poll_timer.Tick
        If polling Then Exit Sub
        polling = True
        Try
            ' Reading comes first, so a reply that arrived since the last tick can end supervision
            ' before the time-out below is judged.
            check_for_Chr()
            If command_supervision_time <> 0 Then
                ' Elapsed time is measured against the budget: 15 of 30 seconds give a bar at 50,
                ' and once the budget is passed the console gets the no-response text and its
                ' command is broken off.
                Dim gone As Double = seconds_since(command_supervision_start)
                If gone > command_supervision_time Then
                    Services.ReceiveDisplay_T.AppendText(no_response_text(selected_language, 0) & ControlChars.CrLf)
                    play_error()
                    SPD_count_requested = False
                    Services.break_command()
                Else
                    Services.progress_bar.Value = Math.Min(100, CInt(100 * gone / command_supervision_time))
                End If
            End If
            ' The no-message check runs only on the status display with the port open; the message
            ' clears on the first tick after a telegram has reset last_received.
            If SerialPort.IsOpen And Not service_mode Then
                If seconds_since(last_received) > no_telegram_time Then
                    message_L.Text = no_master_text1(selected_language, 0) & ControlChars.CrLf & no_master_text2(selected_language, 0)
                Else
                    message_L.Text = ""
                End If
            End If
        Finally
            ' The guard is released even when a handler throws, so polling does not stay blocked.
            polling = False
        End Try
    End Sub

    ''' <summary>
    ''' The way in: two confirmed steps, then, unless expert_mode or no_check_while_changing_mode
    ''' is set, a check that no master is left on the bus. Cancel, or a master still there, leaves
    ''' the status display as it was.
    ''' </summary>
    Private Sub service_sub_menu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles service_sub_menu.Click
        ' Without an open port nothing can be checked, so entry is refused with a hint.
        If Not SerialPort.IsOpen Then
            message_L.Text = start_listening_text(selected_language, 0)
            Exit Sub
        End If
        ' Each step must end with OK (1); a cancel (-1) in either step leaves before service_mode
        ' is touched.
        If change_mode_step(wait_for_servicemode_manual_text1(selected_language, 0), wait_for_servicemode_manual_text3(selected_language, 0), My.Resources.sync, My.Resources.master_slave) <> 1 Then Exit Sub
        If change_mode_step(wait_for_servicemode_manual_text2(selected_language, 0), wait_for_servicemode_manual_text4(selected_language, 0), My.Resources.service, My.Resources.servicemode_slow) <> 1 Then Exit Sub
        If Not (expert_mode Or no_check_while_changing_mode) Then
            hint2.Text = hint_text(selected_language, 0)
            hint2.hint_text.Text = check_no_master_text(selected_language, 0) & ControlChars.CrLf & please_wait_text(selected_language, 0)
            hint2.user_request_L.Text = go_by_user_text(selected_language, 0)
            hint2.Show()
            hint2.BringToFront()
            ' Both flags are cleared before the wait, so only telegrams and clicks during this
            ' check count.
            master_present = False
            go_by_user = False
            Dim check_end As Date = Now.AddSeconds(check_no_master_time)
            ' Telegrams are read inside the loop itself; it stops after 90 seconds, at the first
            ' master telegram, or when go_by_user is set.
            While Now < check_end And Not master_present And Not go_by_user
                Application.DoEvents()
                check_for_Chr()
                Threading.Thread.Sleep(1)
            End While
            hint2.Hide()
            ' A master heard without the user's go keeps the status display: the warning stays
            ' until its OK sets end_service_warning, and the input buffer is emptied on each turn
            ' meanwhile.
            If master_present And Not go_by_user Then
                end_service_warning = 0
                service_warning.Text = hint_text(selected_language, 0)
                service_warning.warning_hint.Text = master_active1_text(selected_language, 0) & ControlChars.CrLf & master_active2_text(selected_language, 0) & ControlChars.CrLf & ControlChars.CrLf & back_to_StatusDisplay_text(selected_language, 0)
                service_warning.picture1.Image = My.Resources.sync
                service_warning.picture2.Image = My.Resources.master_slave
                service_warning.Show()
                service_warning.BringToFront()
                While end_service_warning = 0
                    Application.DoEvents()
                    SerialPort.DiscardInBuffer()
                    Threading.Thread.Sleep(1)
                End While
                service_warning.Hide()
                Exit Sub
            End If
        End If
        ' Service mode is entered here; the system description typed in title_T goes to the
        ' console before this window is hidden.
        service_mode = True
        Services.initialize()
        Services.location_T.Text = title_T.Text
        Services.Show()
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Shows one step of the way into service mode and returns end_graphic_change_mode.
    ''' </summary>
    Private Function change_mode_step(ByVal text1 As String, ByVal text2 As String, ByVal image1 As Image, ByVal image2 As Image) As Integer
        ' The flag is reset before the dialog opens, so the wait below lasts until the dialog
        ' stores 1 or -1.
        end_graphic_change_mode = 0
        graphic_change_mode.cancel_B.Text = languages.cancel_B(selected_language, 0)
        graphic_change_mode.Text = hint_text(selected_language, 0)
        graphic_change_mode.topheader_L.Text = wait_for_servicemode_text(selected_language, 0)
        graphic_change_mode.text1_L.Text = text1
        graphic_change_mode.text2_T.Text = text2
        graphic_change_mode.picture1.Image = image1
        graphic_change_mode.picture2.Image = image2
        graphic_change_mode.Show()
        graphic_change_mode.BringToFront()
        ' One pass of the message loop lets the dialog appear before its bottom text is set.
        Application.DoEvents()
        graphic_change_mode.bottomheader_T.Text = servicemode_manual_text(selected_language, 0)
        While end_graphic_change_mode = 0
            Application.DoEvents()
            ' The input buffer is emptied on each turn while the step is on screen.
            SerialPort.DiscardInBuffer()
            Threading.Thread.Sleep(1)
        End While
        graphic_change_mode.Hide()
        Return end_graphic_change_mode
    End Function

End Class
