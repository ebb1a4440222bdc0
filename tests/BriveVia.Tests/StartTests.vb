''' <summary>
''' These tests drive the status display's forms through the UI module. Each body runs inside
''' UI.Run, which starts it on one STA thread with fresh default forms, German selected and no port
''' open. The tests click menus and buttons with PerformClick, then compare captions with fixed
''' German text or with entries of the languages tables. Dialogs that the program waits on are
''' answered in advance with UI.When, and UI.WaitFor lets queued window messages run until a form
''' has hidden. The last test builds a Bus with one setting to go online and reach the console.
''' </summary>
Public Class StartTests
    ''' <summary>
    ''' MyApplication's own steps, open to a test.
    ''' </summary>
    Private Class Launcher
        Inherits BriveVia.My.MyApplication
        ''' <summary>
        ''' Runs the two protected creation steps, splash screen first. It returns the forms in that
        ''' order, which the test's indexes 0 and 1 rely on.
        ''' </summary>
        Public Function CreateForms() As Form()
            OnCreateSplashScreen()
            OnCreateMainForm()
            Return New Form() {SplashScreen, MainForm}
        End Function
    End Class

    <Fact>
    Public Sub StartsWithTheStatusDisplayAsMainForm()
        UI.Run(Sub()
                   Dim created() As Form = New Launcher().CreateForms()
                   Assert.IsType(Of SplashScreen)(created(0))
                   Dim main As Start = Assert.IsType(Of Start)(created(1))
                   ' The created main form must be the default instance Forms.Start, because
                   ' UI.Run clears that instance after each test and the rest of the program
                   ' reaches the form through it.
                   Assert.Same(Forms.Start, main)
                   created(0).Show()
                   Assert.Equal(languages.title(0, 0), CType(created(0), SplashScreen).title_L.Text)
                   created(0).Close()
                   main.Show()
                   Assert.Equal("ELRETRA MCM XT Status Display", main.Text)
                   Assert.Equal("Servicefunktionen", main.service_menu.Text)
                   Assert.Equal("Service Console starten", main.service_sub_menu.Text)
                   Assert.Equal("Hilfe", main.help_menu.Text)
                   Assert.Equal("Info", main.help_sub_menu.Text)
                   Assert.Equal("COM-Port wählen", main.comport_L.Text)
                   Assert.Equal("Starten", main.online_B.Text)
                   Assert.Equal("Anlagenbezeichnung eingeben", main.title_T.Text)
                   ' Assert.Equal on sequences compares item by item, so the order of the language
                   ' entries is part of the check.
                   Assert.Equal(New String() {"Deutsch", "Englisch", "Französisch"}, main.languages_menu.DropDownItems.Cast(Of ToolStripItem).Select(Function(item) item.Text))
               End Sub)
    End Sub

    <Fact>
    Public Sub RefusesToGoOnlineOrIntoServiceWithoutAPort()
        UI.Run(Sub()
                   Dim main As Start = Forms.Start
                   main.Show()
                   ' With no port chosen, the service item only shows a message and the
                   ' mode-change display stays hidden. online_B likewise leaves the port closed
                   ' and its caption unchanged.
                   main.service_sub_menu.PerformClick()
                   Assert.Equal(languages.start_listening_text(0, 0), main.message_L.Text)
                   Assert.False(main.graphic_change_mode.Visible)
                   main.online_B.PerformClick()
                   Assert.Equal(languages.comport2_L(0, 0), main.message_L.Text)
                   Assert.False(main.SerialPort.IsOpen)
                   Assert.Equal("Starten", main.online_B.Text)
               End Sub)
    End Sub

    ''' <summary>
    ''' Answers the question that SPDdevices asks on Close.
    ''' </summary>
    Private Sub AnswerClose(ByVal answer As DialogResult)
        ' The watch must be armed before close_B is clicked, because the click stays inside the
        ' modal question. The box is found by its type name, and setting its DialogResult closes
        ' it with that answer.
        UI.When(Function() Application.OpenForms.Cast(Of Form).Any(Function(box) box.GetType().Name = "MessageBoxForm"),
                Sub() Application.OpenForms.Cast(Of Form).First(Function(box) box.GetType().Name = "MessageBoxForm").DialogResult = answer)
    End Sub

    Private Function OpenSPDs(ByVal main As Start, ByVal address As Integer) As SPDdevices
        ' Finds the main form's button whose caption is the address in two digits: 3 gives "03".
        main.Controls.OfType(Of Button).First(Function(b) b.Text = Format(address, "00")).PerformClick()
        Assert.True(Forms.SPDdevices.Visible)
        Return Forms.SPDdevices
    End Function

    <Fact>
    Public Sub SPDInformationIsKeptPerModule()
        UI.Run(Sub()
                   Dim main As Start = Forms.Start
                   main.Show()
                   main.id3_T.Text = "Verteiler 3"
                   Dim spds As SPDdevices = OpenSPDs(main, 3)
                   Assert.Equal("03", spds.busaddress_T.Text)
                   Assert.Equal("Verteiler 3", spds.comment_T.Text)
                   Assert.True(spds.data.ReadOnly)
                   ' change_B toggles edit mode. The first click makes the grid editable and the
                   ' second makes it read-only again.
                   spds.change_B.PerformClick()
                   Assert.False(spds.data.ReadOnly)
                   spds.data.Rows(0).Cells(1).Value = "Typ A"
                   spds.data.Rows(9).Cells(4).Value = "letztes"
                   spds.change_B.PerformClick()
                   Assert.True(spds.data.ReadOnly)
                   AnswerClose(DialogResult.No)
                   spds.close_B.PerformClick()
                   ' WaitFor pumps messages so the AnswerClose timer can fire and the form can
                   ' hide, failing after 10 seconds.
                   Assert.True(UI.WaitFor(Function() Not spds.Visible, 10))

                   spds = OpenSPDs(main, 3)
                   Assert.Equal("Typ A", spds.data.Rows(0).Cells(1).Value)
                   Assert.Equal("letztes", spds.data.Rows(9).Cells(4).Value)
                   spds.change_B.PerformClick()
                   spds.data.Rows(0).Cells(1).Value = "Typ B"
                   AnswerClose(DialogResult.No)
                   spds.close_B.PerformClick()
                   Assert.True(UI.WaitFor(Function() Not spds.Visible, 10))

                   spds = OpenSPDs(main, 3)
                   ' "Typ A" was ended by the second change_B click. "Typ B" was still in edit
                   ' mode when the form closed with No, so the reopened grid shows "Typ A".
                   Assert.Equal("Typ A", spds.data.Rows(0).Cells(1).Value)
                   AnswerClose(DialogResult.Yes)
                   spds.close_B.PerformClick()
                   Assert.True(UI.WaitFor(Function() Not spds.Visible, 10))

                   ' Address 4 opens with empty cells, so the rows filled for module 3 belong to
                   ' that module only.
                   spds = OpenSPDs(main, 4)
                   Assert.Equal("04", spds.busaddress_T.Text)
                   Assert.Null(spds.data.Rows(0).Cells(1).Value)
                   Assert.Null(spds.data.Rows(9).Cells(4).Value)
               End Sub)
    End Sub

    <Fact>
    Public Sub InfoShowsTheDescriptionOfTheChosenLanguage()
        UI.Run(Sub()
                   Dim main As Start = Forms.Start
                   main.Show()
                   ' French is chosen before Info opens, and the description is taken from row
                   ' languages.french, column 0.
                   main.french_menu.PerformClick()
                   main.help_sub_menu.PerformClick()
                   Assert.True(Forms.AboutBox.Visible)
                   Assert.Equal(languages.product_description(languages.french, 0), Forms.AboutBox.TextBoxDescription.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub EnglishReachesStatusDisplayConsoleAndSPDInformation()
        UI.Run(Sub()
                   Using bus As New Bus("1:PP")
                       Dim main As Start = UI.Online(bus)
                       ' The SPD form is opened before the language switch, so its header and
                       ' title show that open forms get the new texts too.
                       Dim spds As SPDdevices = OpenSPDs(main, 1)
                       main.english_menu.PerformClick()
                       Assert.Equal(languages.english, languages.selected_language)
                       Assert.Equal("Service functions", main.service_menu.Text)
                       Assert.Equal("Select COM port", main.comport_L.Text)
                       Assert.Equal("Online", main.online_B.Text)
                       Assert.Equal("English", main.languages_menu.Text)
                       Assert.Equal("Enter system description", main.title_T.Text)
                       Assert.Equal("SPD type", spds.data.Columns(1).HeaderText)
                       Assert.Equal("SPD information", spds.Text)
                       ' OpenConsole calls UI.Online again on the same main form and confirms both
                       ' mode-change steps through timers.
                       Dim console As Services = UI.OpenConsole(bus)
                       Assert.Equal("Check all SPDs of ELRETRA MCM XT", console.command_CB.Items(1))
                       Assert.Equal("Send command", console.send_B.Text)
                   End Using
               End Sub)
    End Sub
End Class
