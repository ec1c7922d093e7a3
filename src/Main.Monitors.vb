' Monitors and controls an Android device over adb from the main form, always targeting the serial
' shown in ConnDevice. CpuFresher polls per-core CPU clocks in an endless loop paced by
' freshSpeed, which the refresh button updates and saves. The battery button toggles TimerBat
' through a click counter and writes the first sample row itself. Device selection and refresh
' each start a new GetDeviceData thread held in t. Other handlers step window opacity, reboot into
' special modes after confirmation, pick the default page and load scripts into the editor.
Option Compare Text
Imports System.IO

Partial Public Class Main
    Inherits MaterialSkin.Controls.MaterialForm

    ''' <summary>
    ''' Loops with no exit condition of its own, so it is meant to run on its own thread. Each pass
    ''' reads every core's current frequency in kHz, one per line, and fills up to twelve labels.
    ''' </summary>
    Sub CpuFresher()
NextPass:
        ' Sleeps 90% of the chosen interval, so freshSpeed 1000 waits 900 ms before the adb read.
        Threading.Thread.Sleep(freshSpeed * 0.9)
        Dim cpu = Split(runCmd.SC("adb -s " & ConnDevice.Text & " shell cat /sys/devices/system/cpu/cpu*/cpufreq/scaling_cur_freq"), vbCrLf)
        Dim i As Integer
        For i = 0 To 11
            Try
                ' Converts kHz to MHz and subtracts one: "1804800" gives 1804.8, CInt rounds it to
                ' 1805, shown as 1804. A core index past the end of the output throws here.
                SetOnUI(MaterialCard3.Controls("cpu" & i & "Data"), "Text", "CPU " & i & ": " & CInt(cpu(i) / 1000) - 1)
                SetOnUI(MaterialCard3.Controls("cpu" & i & "Data"), "Visible", True)
            Catch
                ' Cores the device does not report, or lines that fail to parse, hide their label
                ' and widen buildLabel to fill the freed space.
                SetOnUI(MaterialCard3.Controls("cpu" & i & "Data"), "Visible", False)
                SetOnUI(buildLabel, "Width", 725)
            End Try
        Next
        GoTo NextPass
    End Sub

    Private Sub FreshSpeedBtn_Click(sender As Object, e As EventArgs) Handles FreshSpeedBtn.Click

        ' The text is compared as a number below, so non-numeric input is rejected first.
        If Not runCmd.IsNumber(Me, FreshSpeedText.Text) Then Exit Sub
        ' Intervals under 1000 ms, such as "500", need the user to accept a warning; cancelling
        ' clears the box and keeps the old interval.
        If FreshSpeedText.Text < 1000 Then
            If runCmd.Msgbox2(Me, "警告", "刷新率太高会增加额外CPU负载，影响结果准确性", "继续设置", True, "放弃") = "Cancel" Then

                FreshSpeedText.Text = ""
                Exit Sub
            End If
        End If
        My.Settings.freshCpuSpeed = FreshSpeedText.Text
        My.Settings.Save()

        ' CpuFresher reads freshSpeed on its next pass, so the new interval applies without
        ' restarting it.
        freshSpeed = FreshSpeedText.Text
        runCmd.SnackBar(Me, "已设置刷新时间" & FreshSpeedText.Text & "ms", 3000)
    End Sub

    Private Sub Label58_Click_1(sender As Object, e As EventArgs) Handles Label58.Click

        runCmd.JumpWeb("https://video.example/u/100001")
    End Sub

    Private Sub ExtApk_MouseWheel(sender As Object, e As MouseEventArgs) Handles ExtApk.MouseWheel

    End Sub

    Private Sub WinAnmiSlider_Click(sender As Object, e As EventArgs) Handles WinAnmiSlider.Click

    End Sub

    Private Sub WinAnmiSlider_MouseMove(sender As Object, e As MouseEventArgs) Handles WinAnmiSlider.MouseMove

    End Sub

    Private Sub WinAnmiSlider_MouseUp(sender As Object, e As MouseEventArgs) Handles WinAnmiSlider.MouseUp

    End Sub

    Private Sub ChangeOpaPlus_Click(sender As Object, e As EventArgs) Handles ChangeOpaPlus.Click
        ' Opacity moves in 0.1 steps between 0.3 and 1. Reaching a limit leaves the button enabled
        ' until the next click clamps and disables it: from 0.9 one click gives 1.0 and a second
        ' disables the plus button.
        If opa >= 1 Then
            opa = 1
            ChangeOpaPlus.Enabled = False
        Else
            ' Rounding to one decimal stops floating-point drift, so 0.7 + 0.1 is stored as 0.8
            ' and the limit checks stay exact.
            opa = Math.Round(opa + 0.1, 1)
            Me.Opacity = opa
            ChangeOpaMinus.Enabled = True

        End If
        ' The value is saved on every click, including ones that only clamp.
        My.Settings.windowOpc = opa
        My.Settings.Save()

    End Sub

    Private Sub ChangeOpaMinus_Click(sender As Object, e As EventArgs) Handles ChangeOpaMinus.Click
        ' Mirrors the plus button with a lower limit of 0.3, so the window never becomes fully
        ' transparent.
        If opa <= 0.3 Then
            opa = 0.3
            ChangeOpaMinus.Enabled = False
        Else
            opa = Math.Round(opa - 0.1, 1)
            Me.Opacity = opa
            ChangeOpaPlus.Enabled = True

        End If
        My.Settings.windowOpc = opa
        My.Settings.Save()

    End Sub

    Private Sub FBDBtn_Click(sender As Object, e As EventArgs) Handles FBDBtn.Click

        If runCmd.Msgbox2(Me, "二次确认", "进入Fastbootd模式? 该功能仅对动态分区机型生效！", "确定", True, "取消") = "OK" Then

            ' The adb output is ignored, so the message appears whether or not the reboot
            ' happened.
            runCmd.SC("adb -s " & ConnDevice.Text & " reboot fastboot")
            runCmd.SnackBar(Me, "已重启并进入Fastbootd模式", 3000)
        End If
    End Sub
    Private Sub Label57_Click(sender As Object, e As EventArgs) Handles Label57.Click

        runCmd.JumpWeb("https://www.author.example/")
    End Sub

    Private Sub Label58_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub Label59_Click(sender As Object, e As EventArgs) Handles Label59.Click

        runCmd.JumpWeb("https://code.example/author")
    End Sub

    Private Sub Label60_Click(sender As Object, e As EventArgs) Handles Label60.Click

        runCmd.JumpWeb("https://social.example/u/100002")
    End Sub

    Private Sub BatStaStart_Click(sender As Object, e As EventArgs) Handles BatStaStart.Click
        ' The button's own click count toggles sampling. Odd counts start and even counts stop:
        ' batStaClicks=1 gives 0.5 Mod 1 = 0.5 and starts, while batStaClicks=2 gives 1 Mod 1 = 0
        ' and stops.
        batStaClicks += 1
        '采样时间设置区域
        ' The interval is set on every click, even one that stops. An unlisted item keeps the
        ' previous interval.
        Select Case SampleBat.SelectedItem.ToString
            Case "1s"
                TimerBat.Interval = 1000
            Case "3s"
                TimerBat.Interval = 3000
            Case "5s"
                TimerBat.Interval = 5000
            Case "10s"
                TimerBat.Interval = 10000
            Case "30s"
                TimerBat.Interval = 30000
            Case "60s"
                TimerBat.Interval = 60000
        End Select
        ' Resets the elapsed counter each time sampling starts or stops.
        time = 0
        ' An even click count takes the empty branch and drops through to the stop code below.
        If (batStaClicks / 2) Mod 1 = 0 Then
        Else
            batSta.Text = ""

            TimerBat.Enabled = True
            BatStaStart.Icon = My.Resources.stop_circle_outline
            BatStaStart.Text = "停止"
            Dim batInfo As String
            ' The findstr pattern holds two space-separated words, so lines containing either one
            ' are kept, giving the level line and the temperature line.
            batInfo = runCmd.SC("adb -s " & ConnDevice.Text & " shell dumpsys battery | findstr ""temperature: level:""")
            Try
                ' The text before "temperature:" holds the level line. Temperature comes in tenths
                ' of a degree, so level 85 and temperature 312 give the row "85" and "31.2".
                Arr = Split(batInfo, "temperature:")
                Dim batLevel As String = Replace(Arr(0), "level:", "")
                Dim batTemp As Double = Arr(1) / 10
                batTemp = Math.Round(batTemp, 2)
                batSta.SelectedText = "00:00:00        " & CInt(batLevel) & "            " & batTemp & vbCrLf
            Catch
                ' Any parse failure, such as empty output from a disconnected device, writes a
                ' marker row instead of values.
                batSta.SelectedText = "00:00:00      设备已断开  " & vbCrLf
            End Try

            ' Leaves before the stop code so the timer stays running.
            Exit Sub


        End If
        TimerBat.Enabled = False
        BatStaStart.Icon = My.Resources.play
        BatStaStart.Text = "开始"

    End Sub
    Private Sub ConnDevice_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ConnDevice.SelectedIndexChanged
        ' This is a shared setting. It lets GetDeviceData read controls from its worker thread
        ' without the cross-thread exception.
        Control.CheckForIllegalCrossThreadCalls = False '失效线程
        ' Each new selection starts another GetDeviceData thread and overwrites t with it.
        t = New Threading.Thread(AddressOf GetDeviceData)
        t.Start()


        '聊胜于无的局域网调试设置
        If ConnDevice.Text.Contains(":") Or ConnDevice.Text.Contains("tcp") Then
            LANDebug.Text = "断开"
        Else
            LANDebug.Text = "网络调试"
        End If
        ConnText.Text = "设备信息：" & runCmd.SC("adb -s " & ConnDevice.Text & " shell getprop ro.product.model")

    End Sub

    Private Sub RefreshDevices_Click(sender As Object, e As EventArgs) Handles RefreshDevices.Click
        runCmd.CheckConnection(Me)
        ' Only in adb mode is the list rebuilt. Removing the header, the state word "device" and
        ' the line breaks leaves the serials separated by tabs.
        If runCmd.CurrentMode = "adb" Then
            Dim DevicesList As String
            DevicesList = runCmd.SC("adb devices")
            DevicesList = Replace(DevicesList, "List of devices attached", "")
            DevicesList = Replace(DevicesList, "device", "")
            DevicesList = Replace(DevicesList, vbCrLf, "")
            Dim X As Integer = UBound(Split(DevicesList, vbTab))
            Dim serials = Split(DevicesList, vbTab, X)
            ConnDevice.DataSource = serials
        End If
        Control.CheckForIllegalCrossThreadCalls = False '失效线程
        ' The device data thread starts even when the list was not rebuilt, using whatever
        ' ConnDevice shows.
        t = New Threading.Thread(AddressOf GetDeviceData)
        t.Start()
        ConnText.Text = "设备信息：" & runCmd.SC("adb -s " & ConnDevice.Text & " shell getprop ro.product.model")

    End Sub

    Private Sub EDLBtn_Click(sender As Object, e As EventArgs) Handles EDLBtn.Click


        If runCmd.Msgbox2(Me, "二次确认", "进入9008串口模式(非所有机型支持，请勿反馈)", "确定", True, "取消") = "OK" Then
            runCmd.SC("adb -s " & ConnDevice.Text & " reboot edl")
            runCmd.SnackBar(Me, "已重启并进入EDL模式", 3000)


        End If
    End Sub

    Private Sub DownBtn_Click(sender As Object, e As EventArgs)


        If runCmd.Msgbox2(Me, "二次确认", "进入Download模式?", "确定", True, "取消") = "OK" Then

            runCmd.SC("adb -s " & ConnDevice.Text & " reboot download")
            runCmd.SnackBar(Me, "已重启并进入Download模式", 3000)

        End If
    End Sub

    Private Sub DSPI_SelectedIndexChanged(sender As Object, e As EventArgs) Handles DSPI.SelectedIndexChanged
        ' Maps the page caption to its tab index. An unlisted caption leaves defPage unchanged.
        Select Case DSPI.SelectedItem.ToString
            Case "主页"
                defPage = 0
            Case "软件管理"
                defPage = 1
            Case "显示设置"
                defPage = 2
            Case "系统界面"
                defPage = 3
            Case "电池管理"
                defPage = 4
            Case "无级调节"
                defPage = 5
            Case "控机脚本"
                defPage = 6
            Case "ADB终端"
                defPage = 7
        End Select
    End Sub

    Private Sub TabPage6_Click(sender As Object, e As EventArgs) Handles TabPage6.Click

    End Sub


    Private Sub FileBat_SelectedIndexChanged(sender As Object, e As EventArgs) Handles FileBat.SelectedIndexChanged

        Dim batPath As String
        ' Scripts are read from the Script folder beside the executable.
        batPath = Application.StartupPath & "\Script\" & FileBat.FileName
        ' If the read fails, the editor and the simulate buttons are left as they were, but the
        ' previous script can no longer be saved under the new name.
        Try
            BatScript.Text = File.ReadAllText(batPath)
            BatScript.Enabled = True


            AutoDelay.Enabled = True
            ScriptSimu.Enabled = True
            SysSimu.Enabled = True
            SoftSimu.Enabled = True
            BtnSimu.Enabled = True
            TouchSimu.Enabled = True
            SAR.Enabled = True


            ' Puts the caret at the end of the loaded script and scrolls it into view so editing
            ' continues at the bottom.
            BatScript.SelectionStart = BatScript.Text.Length
            BatScript.ScrollToCaret()
            BatScript.Focus()

        Catch
            SAR.Enabled = False
        End Try

    End Sub


    Private Sub NewScript_Click(sender As Object, e As EventArgs) Handles NewScript.Click
        newScriptFile2Gen.Show()
    End Sub

    Private Sub ReFS_Click(sender As Object, e As EventArgs) Handles ReFS.Click
        FileBat.Refresh()
    End Sub

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Designer components are released only on an explicit dispose, and the base form is
            ' disposed in Finally even if that throws.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
