''' <summary>
''' Runs every test body on one thread, the program's forms being per thread, and gives each test
''' a fresh set of forms, in German, with no port open.
''' </summary>
Module UI
    Private ReadOnly work As New System.Collections.Concurrent.BlockingCollection(Of Action)
    Private worker As Threading.Thread
    Private ReadOnly watches As New List(Of Timer)

    Public Sub Run(ByVal body As Action)
        SyncLock work
            If worker Is Nothing Then
                worker = New Threading.Thread(Sub()
                                                  For Each item As Action In work.GetConsumingEnumerable()
                                                      item()
                                                  Next
                                              End Sub) With {.IsBackground = True}
                worker.SetApartmentState(Threading.ApartmentState.STA)
                worker.Start()
            End If
        End SyncLock
        Dim failure As Exception = Nothing
        Dim done As New Threading.ManualResetEventSlim()
        work.Add(Sub()
                     Try
                         body()
                     Catch ex As Exception
                         failure = ex
                     Finally
                         watches.ForEach(Sub(watch) watch.Dispose())
                         watches.Clear()
                         Forms.Start = Nothing
                         Forms.Services = Nothing
                         Forms.SPDdevices = Nothing
                         Forms.AboutBox = Nothing
                         Forms.hint2 = Nothing
                         Forms.Hint = Nothing
                         languages.selected_language = languages.german
                         done.Set()
                     End Try
                 End Sub)
        done.Wait()
        If failure IsNot Nothing Then Throw New Exception(failure.Message, failure)
    End Sub

    ''' <summary>
    ''' Once the condition holds, acts once: answers a dialog that the program waits on.
    ''' </summary>
    Public Sub [When](ByVal condition As Func(Of Boolean), ByVal act As Action)
        Dim watch As New Timer With {.Interval = 50}
        watches.Add(watch)
        AddHandler watch.Tick, Sub()
                                   If condition() Then
                                       watch.Stop()
                                       act()
                                   End If
                               End Sub
        watch.Start()
    End Sub

    ''' <summary>
    ''' Keeps the windows running until the condition holds or the seconds are over.
    ''' </summary>
    Public Function WaitFor(ByVal condition As Func(Of Boolean), Optional ByVal seconds As Integer = 30) As Boolean
        Dim wait_end As Date = Now.AddSeconds(seconds)
        While Not condition() And Now < wait_end
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        End While
        Return condition()
    End Function

    ''' <summary>
    ''' Shows the status display and opens its port on the console's end of the bus.
    ''' </summary>
    Public Function Online(ByVal bus As Bus) As Start
        Dim main As Start = Forms.Start
        main.Show()
        main.comport_CB.Text = bus.console_end
        main.online_B.PerformClick()
        Assert.True(main.SerialPort.IsOpen)
        Return main
    End Function

    ''' <summary>
    ''' Goes into the service console the short way: both steps confirmed, no master check.
    ''' </summary>
    Public Function OpenConsole(ByVal bus As Bus) As Services
        Dim main As Start = Online(bus)
        main.no_check_while_changing_mode = True
        [When](Function() main.graphic_change_mode.Visible, Sub() main.graphic_change_mode.ok_B.PerformClick())
        [When](Function() main.graphic_change_mode.Visible And main.graphic_change_mode.text1_L.Text.StartsWith("2"), Sub() main.graphic_change_mode.ok_B.PerformClick())
        main.service_sub_menu.PerformClick()
        main.no_check_while_changing_mode = False
        Assert.True(Forms.Services.Visible)
        Return Forms.Services
    End Function

    ''' <summary>
    ''' Chooses a bus address in the console, confirming the warning that comes first.
    ''' </summary>
    Public Sub ChooseAddress(ByVal console As Services, ByVal index As Integer)
        [When](Function() Forms.Start.service_warning.Visible, Sub() Forms.Start.service_warning.ok_B.PerformClick())
        console.busAddress_CB.SelectedIndex = index
    End Sub

    ''' <summary>
    ''' Sends a command and waits until the console takes commands again.
    ''' </summary>
    Public Sub Send(ByVal console As Services, ByVal command As Integer, Optional ByVal spd As Integer = 0)
        console.command_CB.SelectedIndex = command
        If spd <> 0 Then console.parameter_CB.SelectedIndex = spd
        console.send_B.PerformClick()
        Assert.True(WaitFor(Function() Forms.Start.command_supervision_time = 0 And console.exit_B.Enabled, 60))
    End Sub
End Module

''' <summary>
''' A socat pty pair with the bus-module stand-in on one end; the program opens console_end.
''' </summary>
Public Class Bus
    Implements IDisposable
    Public ReadOnly console_end As String
    Private ReadOnly socat As Process
    Private ReadOnly modules As Process

    Public Sub New(ByVal ParamArray settings() As String)
        Dim folder As String = IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())
        IO.Directory.CreateDirectory(folder)
        console_end = IO.Path.Combine(folder, "console")
        Dim modules_end As String = IO.Path.Combine(folder, "modules")
        socat = Process.Start("socat", "pty,raw,echo=0,link=" & console_end & " pty,raw,echo=0,link=" & modules_end)
        Assert.True(UI.WaitFor(Function() IO.File.Exists(console_end) And IO.File.Exists(modules_end), 10))
        Dim stand_in As New ProcessStartInfo("mono", IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "BusModules.exe") & " " & modules_end & " " & String.Join(" ", settings)) With {
            .UseShellExecute = False, .RedirectStandardInput = True, .RedirectStandardOutput = True}
        modules = Process.Start(stand_in)
        ' The stand-in says which modules it holds once its port is open.
        Dim ready As New Threading.ManualResetEventSlim()
        AddHandler modules.OutputDataReceived, Sub(sender, e) ready.Set()
        modules.BeginOutputReadLine()
        Assert.True(ready.Wait(30000))
    End Sub

    ''' <summary>
    ''' Switches the stand-in's master mode on or off.
    ''' </summary>
    Public Sub Master()
        modules.StandardInput.WriteLine("m")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        modules.Kill()
        socat.Kill()
    End Sub
End Class
