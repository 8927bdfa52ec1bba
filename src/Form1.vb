' A form polls a USB-attached CUnet unit on a timer and turns switch changes into outputs,
' counters and label colours. Start opens the device, initialises it, enables Panel1 and the
' timer, and sets RunAble, which each tick checks before working. Each tick compares the new input
' word with the previous tick's to find press and release edges. Holding the select switch clears
' counters chosen by the 4-bit digit switch. Stop, or closing the form, clears RunAble and turns
' the timer off.
Imports System.Threading

Public Class Form1
    '' ##### Global Valuable
    Dim RunAble As Boolean = False
    Dim GreenCount As Integer = 0
    Dim YellowCount As Integer = 0
    Dim RedCount As Integer = 0
    Dim OldTime As Date
    Dim NowTime As Date
    ''' <summary>
    ''' Slot 0 holds this tick's reading and slot 1 the previous tick's; both start at 0, so a
    ''' switch already held on the first tick counts as a fresh press.
    ''' </summary>
    Dim CuInStat(1) As Integer


    ''' <summary>
    ''' Until Start succeeds, Panel1 stays disabled and the timer stays off, so no polling happens.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '' ##### Init GUI Param
        Panel1.Enabled = False
        ToolStripStatusLabel1.Text = ""
        ToolStripStatusLabel2.Text = ""
        ToolStripStatusLabel3.Text = ""
        Label_GreenSw.ForeColor = Color.Black
        Label_YellowSw.ForeColor = Color.Black
        Label_RedSw.ForeColor = Color.Black
        Label_SelectSw.Text = ""
        Label_Dsw.Text = ""
        DispCount()
        Timer1.Enabled = False
    End Sub

    Private Sub Button_Start_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Start.Click
        Dim Ret As Integer
        Dim TimerInt_Val As Integer

        ' The device is opened on every click, Stop included, but the result is only checked on
        ' the Start path.
        Ret = cunet_usb_open()
        If Button_Start.Text = "Start" Then            'Start Button
            If Ret = 1 Then
                cunet_init(255, 0, 0)                  'CUNET I/O Chip Initil
                ' The two init calls run in this order with a 500 ms pause between them.
                Thread.Sleep(500)
                cunet_init(0, 1, 9)                    ' & DCC I/O Chip Initil
                ToolStripStatusLabel1.Text = "FW Ver:" + CStr(cunet_fw_ver()) + " DLL Ver:" + CStr(cunet_dll_ver())
                Button_Start.Text = "Stop"
                Button_Exit.Focus()
                Panel1.Enabled = True
                '' ##### Thread 1 Execute
                RunAble = True
                ' The combo box is editable; text that is not a whole number above 0 keeps the last interval.
                If Integer.TryParse(ComboBox_TimerInt.Text, TimerInt_Val) AndAlso TimerInt_Val > 0 Then Timer1.Interval = TimerInt_Val
                Timer1.Enabled = True
                OldTime = Date.Now

            Else
                MessageBox.Show("failed to open USB-CUnet", "CUIO SwBox")
            End If
        Else                                           'Stop Button
            '' ##### Thread 1 Close
            RunAble = False
            Timer1.Enabled = False
            Button_Start.Text = "Start"
            Panel1.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' With RunAble cleared, any tick still queued exits at once and leaves the timer off.
    ''' </summary>
    Private Sub Form1_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        '' ##### Thread 1 Close
        RunAble = False
    End Sub


    ''' <summary>
    ''' The End statement stops the program at once, so FormClosing does not run on this path.
    ''' </summary>
    Private Sub Button_Exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Exit.Click
        End
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Static BlinkTickCount As Integer = 0
        Dim DswVal As Integer
        Dim Processing_Time As New Stopwatch()
        Dim TimerInt_Time As TimeSpan
        Dim TimerInt_Val As Integer

        ' The timer is paused while the tick works and re-enabled only at its end, so a slow tick
        ' cannot overlap the next one.
        Timer1.Enabled = False


        '' ##### Thread 1 Operation
        If RunAble = False Then
            ' Leaving here skips the re-enable at the end, so the timer stays off after a Stop.
            Exit Sub
        End If

        '' ##### Processing Time
        Processing_Time.Start()

        '' ##### Cu-net Input & Display
        CuInStat(0) = cunet_in(2072, 4)

        '' ##### Sw Change Detect
        If (CuInStat(0) And &H101) <> (CuInStat(1) And &H101) Then
            If (CuInStat(0) And &H101) <> &H0 Then
                cunet_on(2048)
                Label_GreenSw.ForeColor = Color.Lime
                ' The count rises only on a press edge; holding the switch down adds nothing more.
                GreenCount += 1
                DispCount()
            Else
                cunet_off(2048)
                Label_GreenSw.ForeColor = Color.Black
            End If
        End If

        '' ##### Sw Change Detect
        If (CuInStat(0) And &H202) <> (CuInStat(1) And &H202) Then
            If (CuInStat(0) And &H202) <> &H0 Then
                cunet_on(2049)
                Label_YellowSw.ForeColor = Color.Orange
                YellowCount += 1
                DispCount()
            Else
                cunet_off(2049)
                Label_YellowSw.ForeColor = Color.Black
            End If
        End If

        '' ##### Sw Change Detect
        If (CuInStat(0) And &H404) <> (CuInStat(1) And &H404) Then
            If (CuInStat(0) And &H404) <> &H0 Then
                cunet_on(2050)
                Label_RedSw.ForeColor = Color.Red
                RedCount += 1
                DispCount()
            Else
                cunet_off(2050)
                Label_RedSw.ForeColor = Color.Black
            End If
        End If

        '' ##### Sw Change Detect
        DswVal = (CuInStat(0) >> 4) And &HF
        Label_Dsw.Text = DswVal

        ' The clear is not edge-triggered: it repeats every tick while the select switch is held.
        If (CuInStat(0) And &H808) <> 0 Then
            Label_SelectSw.Text = "ON"
            Select Case DswVal
                Case 1
                    GreenCount = 0
                Case 2
                    YellowCount = 0
                Case 3
                    RedCount = 0
                ' Digit values 0 and 4 to 15 clear all three counters.
                Case Else
                    GreenCount = 0
                    YellowCount = 0
                    RedCount = 0
            End Select
            DispCount()
        Else
            Label_SelectSw.Text = "OFF"
        End If


        '' ##### Cu-net Output
        BlinkTickCount += 1
        ' Bit 2 of the tick counter flips every four ticks, so output 2055 is on for counts 4 to 7
        ' and off for 8 to 11. This gives an eight-tick blink period.
        If (BlinkTickCount And &H4) <> &H0 Then
            cunet_on(2055)
        Else
            cunet_off(2055)
        End If
        ' The reading is saved only after every comparison, so the next tick detects edges against
        ' this one.
        CuInStat(1) = CuInStat(0)

        '' ##### Processing Time
        Processing_Time.Stop()
        ToolStripStatusLabel2.Text = Processing_Time.ElapsedMilliseconds.ToString("D4") + "msec"

        '' ##### Execute Interval Time
        NowTime = Date.Now
        ' This is the real time between ticks, timer interval plus processing and message delays;
        ' at a 100 ms interval it might read 0103msec.
        TimerInt_Time = NowTime - OldTime
        ToolStripStatusLabel3.Text = CLng(TimerInt_Time.TotalMilliseconds).ToString("D4") + "msec"
        OldTime = NowTime


        ' The interval is re-read every tick, so a new combo box value takes effect on the next
        ' tick; text that is not a whole number above 0 keeps the last interval.
        If Integer.TryParse(ComboBox_TimerInt.Text, TimerInt_Val) AndAlso TimerInt_Val > 0 Then Timer1.Interval = TimerInt_Val
        Timer1.Enabled = True
    End Sub

    ''' <summary>
    ''' Shows the three counts; called at load, replacing the designer's placeholder text, and
    ''' after each count changes.
    ''' </summary>
    Private Sub DispCount()
        '' ##### Display Counter
        Label_GreenCount.Text = GreenCount
        Label_YellowCount.Text = YellowCount
        Label_RedCount.Text = RedCount



    End Sub

    ''' <summary>
    ''' Each LED and buzzer button sets or clears one fixed output directly, independent of the
    ''' timer loop.
    ''' </summary>
    Private Sub Button_Led1_On_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Led1_On.Click
        cunet_on(2052)
    End Sub

    Private Sub Button_Led1_Off_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Led1_Off.Click
        cunet_off(2052)
    End Sub

    Private Sub Button_Led2_Off_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Led2_Off.Click
        cunet_off(2053)
    End Sub

    Private Sub Button_Led2_On_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Led2_On.Click
        cunet_on(2053)
    End Sub

    Private Sub Button_Led3_Off_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Led3_Off.Click
        cunet_off(2054)
    End Sub

    Private Sub Button_Led3_On_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Led3_On.Click
        cunet_on(2054)
    End Sub

    Private Sub Button_Buzzer_On_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Buzzer_On.Click
        cunet_on(2051)
    End Sub

    Private Sub Button_Buzzer_Off_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Buzzer_Off.Click
        cunet_off(2051)
    End Sub

End Class
