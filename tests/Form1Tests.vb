' Every test drives Form1 as the program joins it, with the usbcunet.dll stand-in built from
' stubs/usbcunet.c. USBCUNET_MEM, which names the stand-in's memory, is process-wide, so tests run
' one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' xUnit builds a new instance of this class for each test and calls Dispose after it, so every
''' test gets its own Form1 and its own memory file, and nothing carries over from an earlier test.
''' </summary>
Public Class Form1Tests
    Implements IDisposable

    Private Const Hidden As Reflection.BindingFlags = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance
    ''' <summary>
    ''' GetTempFileName creates the file as well as naming it, so the path exists before the
    ''' environment variable points at it.
    ''' </summary>
    Private ReadOnly MemFile As String = IO.Path.GetTempFileName()
    ''' <summary>
    ''' Field initializers run before the constructor body, so Form1 is built before USBCUNET_MEM is
    ''' set; the tests open the adapter only later, through the Start button.
    ''' </summary>
    Private ReadOnly Form As New Form1()

    Public Sub New()
        ' Set before Show, so load-time code and every later Start click in this test see this
        ' test's file.
        Environment.SetEnvironmentVariable("USBCUNET_MEM", MemFile)
        Form.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Form.Dispose()
        IO.File.Delete(MemFile)
    End Sub

    ' One tick of the polling timer, through the Tick event that Form1 handles.
    Private Sub Tick()
        ' Timer.OnTick is protected, so it is reached by reflection; it raises Tick at once
        ' whether or not the timer is enabled, which lets the stop and close tests fire a tick
        ' after polling has ended.
        GetType(Timer).GetMethod("OnTick", Hidden).Invoke(Form.Timer1, {EventArgs.Empty})
    End Sub

    ' Sets the switch box's 32 input points 2072 to 2103, point 2072 in bit 0.
    Private Sub SetInputs(ByVal bits As Integer)
        ' Four bytes from point 2072 carry all 32 points; for example, &H800 sets bit 11, point
        ' 2083, and clears every other point.
        usbcunet.cunet_out(bits, 2072, 4)
    End Sub

    <Fact>
    Public Sub TheProgramsStartMakesForm1ItsMainWindow()
        Dim app As New Cunet_CUIO_SwBox.My.MyApplication()
        ' OnCreateMainForm and MainForm are protected members of the application base class, so
        ' the startup form is checked without running a message loop.
        GetType(Cunet_CUIO_SwBox.My.MyApplication).GetMethod("OnCreateMainForm", Hidden).Invoke(app, Nothing)
        Dim mainForm = GetType(Cunet_CUIO_SwBox.My.MyApplication).GetProperty("MainForm", Hidden).GetValue(app)
        Assert.IsType(Of Form1)(mainForm)
        ' This second Form1 is not the test's Form field, so Dispose does not reach it and it is
        ' released here.
        mainForm.Dispose()
    End Sub

    <Fact>
    Public Sub StartWithTheAdapterPollsAtTheChosenInterval()
        Form.ComboBox_TimerInt.Text = "100"
        Form.Button_Start.PerformClick()

        ' The pattern requires both version numbers to be plain digits.
        Assert.Matches("^FW Ver:\d+ DLL Ver:\d+$", Form.ToolStripStatusLabel1.Text)
        Assert.Equal("Stop", Form.Button_Start.Text)
        Assert.True(Form.Panel1.Enabled)
        Assert.True(Form.Timer1.Enabled)
        Assert.Equal(100, Form.Timer1.Interval)
    End Sub

    <Fact>
    Public Sub AnIntervalThatIsNotAWholeNumberAboveZeroKeepsTheLastOne()
        Form.ComboBox_TimerInt.Text = "100"
        Form.Button_Start.PerformClick()
        ' Cleared while running, as when a new value is typed in.
        Form.ComboBox_TimerInt.Text = ""
        ' The tick runs with a blank interval, and the timer must keep its earlier 100 ms.
        Tick()
        Assert.True(Form.Timer1.Enabled)
        Assert.Equal(100, Form.Timer1.Interval)

        ' Stop, set 0, then start again, so the start path also has to reject a value that is not
        ' above zero.
        Form.Button_Start.PerformClick()
        Form.ComboBox_TimerInt.Text = "0"
        Form.Button_Start.PerformClick()
        Assert.True(Form.Timer1.Enabled)
        Assert.Equal(100, Form.Timer1.Interval)
    End Sub

    <Fact>
    Public Sub StartWithTheAdapterUnpluggedSaysSoAndStaysStopped()
        ' With USBCUNET_MEM unset, the open is expected to fail.
        Environment.SetEnvironmentVariable("USBCUNET_MEM", Nothing)
        Dim shown As New List(Of String)
        ' PerformClick blocks inside the modal message box, and this timer fires in that box's
        ' loop; it records the title and text, then closes the box so the click returns.
        Dim closer As New Timer With {.Interval = 50}
        AddHandler closer.Tick, Sub()
                                    For Each box As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                        If box IsNot Form Then
                                            ' Mono's message box keeps its text in this field.
                                            Dim text = box.GetType().GetField("msgbox_text", Hidden).GetValue(box)
                                            shown.Add(box.Text & ": " & CStr(text))
                                            box.Close()
                                        End If
                                    Next
                                End Sub
        closer.Start()
        Form.Button_Start.PerformClick()
        closer.Dispose()

        ' Exactly one box must have appeared.
        Assert.Equal({"CUIO SwBox: failed to open USB-CUnet"}, shown)
        Assert.Equal("Start", Form.Button_Start.Text)
        Assert.False(Form.Panel1.Enabled)
        Assert.False(Form.Timer1.Enabled)
    End Sub

    <Fact>
    Public Sub StopEndsPolling()
        Form.Button_Start.PerformClick()
        Form.Button_Start.PerformClick()

        Assert.Equal("Start", Form.Button_Start.Text)
        Assert.False(Form.Panel1.Enabled)
        Assert.False(Form.Timer1.Enabled)
        SetInputs(&H1)
        ' The handler itself has to ignore ticks after Stop, because Tick() fires even when the
        ' timer is disabled.
        Tick()
        Assert.Equal(0, usbcunet.cunet_sw(2048))
        Assert.Equal("0", Form.Label_GreenCount.Text)
    End Sub

    <Theory>
    <InlineData(0, 2048, "Label_GreenSw", "Lime", "Label_GreenCount")>
    <InlineData(1, 2049, "Label_YellowSw", "Orange", "Label_YellowCount")>
    <InlineData(2, 2050, "Label_RedSw", "Red", "Label_RedCount")>
    Public Sub ASwitchPressLightsItsLampAndCountsOnce(ByVal bit As Integer, ByVal output As Integer, ByVal lampName As String, ByVal colour As String, ByVal countName As String)
        ' Find searches nested controls, and (0) throws if the name is missing.
        Dim lamp = Form.Panel1.Controls.Find(lampName, True)(0)
        Dim count = Form.Panel1.Controls.Find(countName, True)(0)
        Form.Button_Start.PerformClick()

        SetInputs(1 << bit)
        Tick()
        Assert.Equal(1, usbcunet.cunet_sw(output))
        Assert.Equal(Color.FromName(colour), lamp.ForeColor)
        Assert.Equal("1", count.Text)

        ' The input is still held, so the count stays at 1: only a new press counts.
        Tick()
        Assert.Equal("1", count.Text)

        SetInputs(0)
        Tick()
        Assert.Equal(0, usbcunet.cunet_sw(output))
        Assert.Equal(Color.Black, lamp.ForeColor)

        ' The paired point, 8 above, is the same switch.
        SetInputs(1 << (bit + 8))
        Tick()
        Assert.Equal(1, usbcunet.cunet_sw(output))
        Assert.Equal("2", count.Text)
    End Sub

    <Theory>
    <InlineData(1, "0", "1", "1")>
    <InlineData(2, "1", "0", "1")>
    <InlineData(3, "1", "1", "0")>
    <InlineData(5, "0", "0", "0")>
    Public Sub TheSelectSwitchClearsTheCountersTheDipSwitchNames(ByVal dip As Integer, ByVal green As String, ByVal yellow As String, ByVal red As String)
        Form.Button_Start.PerformClick()
        ' Green, yellow and red are pressed once each and then released, so each count reads 1.
        SetInputs(&H7)
        Tick()
        SetInputs(0)
        Tick()
        Assert.Equal("OFF", Form.Label_SelectSw.Text)
        Assert.Equal("0", Form.Label_Dsw.Text)

        ' Select on through point 2075, or through its pair 2083 for the value that clears all three.
        SetInputs(dip << 4 Or If(dip = 5, &H800, &H8))
        Tick()
        Assert.Equal(CStr(dip), Form.Label_Dsw.Text)
        Assert.Equal("ON", Form.Label_SelectSw.Text)
        Assert.Equal({green, yellow, red}, {Form.Label_GreenCount.Text, Form.Label_YellowCount.Text, Form.Label_RedCount.Text})
    End Sub

    <Fact>
    Public Sub Output2055BlinksFourTicksOnFourOff()
        Form.Button_Start.PerformClick()
        Dim seen As String = ""
        ' Twelve ticks show output 2055 off for the first three, on for ticks 4 to 7, off for 8 to
        ' 11, and on again at tick 12.
        For i As Integer = 1 To 12
            Tick()
            seen &= CStr(usbcunet.cunet_sw(2055))
        Next
        Assert.Equal("000111100001", seen)
    End Sub

    <Theory>
    <InlineData("Button_Led1_On", "Button_Led1_Off", 2052)>
    <InlineData("Button_Led2_On", "Button_Led2_Off", 2053)>
    <InlineData("Button_Led3_On", "Button_Led3_Off", 2054)>
    <InlineData("Button_Buzzer_On", "Button_Buzzer_Off", 2051)>
    Public Sub TheLedAndBuzzerButtonsSetAndClearTheirOutput(ByVal onButton As String, ByVal offButton As String, ByVal output As Integer)
        Form.Button_Start.PerformClick()

        ' The button writes the output at once, with no tick needed.
        DirectCast(Form.Panel1.Controls.Find(onButton, True)(0), Button).PerformClick()
        Assert.Equal(1, usbcunet.cunet_sw(output))
        DirectCast(Form.Panel1.Controls.Find(offButton, True)(0), Button).PerformClick()
        Assert.Equal(0, usbcunet.cunet_sw(output))
    End Sub

    <Fact>
    Public Sub ClosingTheWindowStopsPolling()
        Form.Button_Start.PerformClick()
        Form.Close()

        SetInputs(&H1)
        ' After the window closes, a held switch must not reach output 2048.
        Tick()
        Assert.Equal(0, usbcunet.cunet_sw(2048))
    End Sub
End Class
