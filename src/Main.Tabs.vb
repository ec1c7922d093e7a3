' Runs the main window of an adb-based device tool. On load it checks that the adb helper files
' are present, sizes and themes the window, fills the device list from `adb devices` and starts
' the background readers. Each tab change usually calls runCmd.CheckConnection and then starts
' worker threads. Those threads query the device through runCmd.SC and write the results into
' controls through SetOnUI. ConnDevice.Text is the shared state that most queries read to pick the
' target serial, so changing it redirects every later command. GetDeviceData runs under the
' fetching lock, while ReadAct and GetBatInfo keep polling until their tab is left.
Option Compare Text
Imports MaterialSkin
Imports System.Threading
Partial Public Class Main
    Inherits MaterialSkin.Controls.MaterialForm
    ''' <summary>
    ''' Ends with a backslash, so a file name can be appended directly.
    ''' </summary>
    Dim absPath As String = Application.StartupPath & "\ApkExt\"
    ''' <summary>
    ''' These three fields are read from My.Settings once, when the form is constructed, so later
    ''' changes to the settings do not reach them.
    ''' </summary>
    Dim opa As Double = My.Settings.windowOpc
    Dim autoFill As Boolean = My.Settings.autoFill
    Dim freshSpeed As Integer = My.Settings.freshCpuSpeed
    Dim colorNum As Integer = 0
    ''' <summary>
    ''' Kept so tab 0 can check IsAlive and avoid starting a second device-info fetch while one is
    ''' still running.
    ''' </summary>
    Dim t0 As Thread
    ''' <summary>
    ''' Used only as the lock for GetDeviceData and holds no data.
    ''' </summary>
    Dim fetching As New Object
    Public Sub New()
        ' 此调用是设计器所必需的。
        InitializeComponent()

        ' 在 InitializeComponent() 调用之后添加任何初始化。
    End Sub
    ''' <summary>
    ''' Workers set a control's property through this, so the write runs on the window's thread.
    ''' </summary>
    Sub SetOnUI(ctl As Object, prop As String, value As Object)
        ' Invoke blocks the worker until the UI thread has run the write, so a control read right
        ' after this call sees the new value. CallByName resolves the property by name at run
        ' time, so a misspelled name fails only when this line executes.
        Invoke(Sub() CallByName(ctl, prop, CallType.Let, value))
    End Sub
    Private Sub Main_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim x As Integer = Screen.PrimaryScreen.Bounds.Width
        Dim Y As Integer = Screen.PrimaryScreen.Bounds.Height
        ' On a 1920x1080 screen this places the window at (576, 270).
        Me.Location = New Point(CInt(x * 0.3), CInt(Y * 0.25))
        ' Dir with bare names looks in the current working directory. If any one of the four files
        ' is missing, the message is shown and End stops the process.
        If Dir("AdbWinApi.dll") = "" Or Dir("adb.exe") = "" Or Dir("AdbWinUsbApi.dll") = "" Or Dir("Connector.cmd") = "" Then
            runCmd.Msgbox2(Me, "无法启动", "运行组件缺失！请完整解压后再运行！", "退出软件", False, "取消")
            End
        End If
        Me.Opacity = opa
        TabPage1.BackColor = Color.WhiteSmoke
        TabPage2.BackColor = Color.WhiteSmoke
        TabPage3.BackColor = Color.WhiteSmoke
        TabPage4.BackColor = Color.WhiteSmoke
        TabPage5.BackColor = Color.WhiteSmoke
        TabPage6.BackColor = Color.WhiteSmoke
        TabPage7.BackColor = Color.WhiteSmoke
        TabPage8.BackColor = Color.WhiteSmoke
        TabPage9.BackColor = Color.WhiteSmoke
        TabPage10.BackColor = Color.WhiteSmoke

        ' Main_Activated restores this width on every activation, so the lasting width comes from
        ' windowWidth, not from Width.
        windowWidth = 960
        Me.Height = 580
        Me.Width = windowWidth

        runCmd.CheckConnection(Me)

        ' A serial containing ":" or "tcp" is treated as a network connection, so the button
        ' offers to disconnect instead.
        If ConnDevice.Text.Contains(":") Or ConnDevice.Text.Contains("tcp") Then
            LANDebug.Text = "断开"
        Else
            LANDebug.Text = "网络调试"
        End If

        ' For the output "List of devices attached\r\nA\tdevice\r\nB\tdevice\r\n", removing the
        ' header, each "device" and each CRLF leaves "A\tB\t".
        Dim devices As String = Replace(Replace(Replace(runCmd.SC("adb devices"), "List of devices attached", ""), "device", ""), vbCrLf, "")
        ' "A\tB\t" has two tabs, so UBound is 2. Splitting with limit 2 then gives "A" and "B"
        ' followed by its tab, with no separate empty entry.
        Dim uc As Integer = UBound(Split(devices, vbTab))
        ConnDevice.DataSource = Split(devices, vbTab, uc)

        defPage = My.Settings.StartPageIndex
        DSPI.StartIndex = defPage
        ' Selecting page 0 while it is already current raises no change event, so the device fetch
        ' that tab 0's handler would start is launched here instead.
        MaterialTabControl1.SelectedIndex = defPage

        If defPage = 0 Then
            ' GetDeviceData reads ConnDevice.Text directly from its thread, so the cross-thread
            ' check must be off before it starts.
            CheckForIllegalCrossThreadCalls = False
            t0 = New Thread(AddressOf GetDeviceData)
            t0.Start()
        End If

        ' Marked as background, so this thread does not keep the process alive after the window
        ' closes.
        Dim t9 As New Thread(AddressOf CpuFresher)
        t9.IsBackground = True
        t9.Start()
        Me.FreshSpeedText.Text = freshSpeed

        ' Theme numbers 1 to 5 each set a scheme and a matching RGB triple for ChangeCpuInfoColor.
        ' Any other value keeps the designer's scheme.
        Select Case My.Settings.DThemeNum
            Case 1
                Me.SkinManager.ColorScheme = New ColorScheme(Primary.BlueGrey800, Primary.BlueGrey900, Primary.BlueGrey200, Accent.LightBlue200, TextShade.WHITE)
                Me.Invalidate()
                ChangeCpuInfoColor(39, 50, 55)
            Case 2
                Me.SkinManager.ColorScheme = New ColorScheme(Primary.Teal700, Primary.Teal800, Primary.Teal200, Accent.DeepOrange200, TextShade.WHITE)
                Me.Invalidate()
                ChangeCpuInfoColor(0, 121, 107)
            Case 3
                Me.SkinManager.ColorScheme = New ColorScheme(Primary.Indigo500, Primary.Indigo700, Primary.Indigo200, Accent.Pink200, TextShade.WHITE)
                Me.Invalidate()
                ChangeCpuInfoColor(62, 81, 180)
            Case 4
                Me.SkinManager.ColorScheme = New ColorScheme(RGB(64, 78, 231), RGB(35, 27, 228), RGB(200, 203, 239), RGB(35, 155, 37), TextShade.WHITE)
                Me.Invalidate()
                ChangeCpuInfoColor(231, 79, 64)
            Case 5
                Me.SkinManager.ColorScheme = New ColorScheme(RGB(166, 152, 1), RGB(142, 129, 0), RGB(224, 185, 221), RGB(34, 87, 254), TextShade.WHITE)
                Me.Invalidate()
                ChangeCpuInfoColor(1, 152, 165)
        End Select

        TimerDiag.Enabled = True
    End Sub
    ''' <summary>
    ''' Reads each property with its own adb call and writes the matching label. Every value that
    ''' can fail to parse falls back to an N/A text, so one bad reply never stops the rest.
    ''' </summary>
    Public Sub GetDeviceData()
        ' One fetch at a time, so a fetch for a newly chosen device writes after an older one.
        SyncLock fetching
            If ConnDevice.Text.Contains(":") Or ConnDevice.Text.Contains("tcp") Then
                SetOnUI(LANDebug, "Text", "断开")
            Else
                SetOnUI(LANDebug, "Text", "网络调试")
            End If

            SetOnUI(brandlabel, "Text", "品牌：" & runCmd.SC("adb -s " & ConnDevice.Text & " shell getprop ro.product.brand"))
            SetOnUI(modelLabel, "Text", "型号：" & runCmd.SC("adb -s " & ConnDevice.Text & " shell getprop ro.product.model"))
            SetOnUI(odmLabel, "Text", "代号：" & runCmd.SC("adb -s " & ConnDevice.Text & " shell getprop ro.product.odm.name"))

            Try
                ' Reply "34" gives 34, which is above 33, so over14 gets the bypass flag. A
                ' non-numeric reply throws before over14 is assigned, so the earlier value stays.
                Dim apiNumber = Int(runCmd.SC("adb -s " & ConnDevice.Text & " shell getprop ro.build.version.sdk"))
                If apiNumber > 33 Then
                    over14 = " --bypass-low-target-sdk-block "
                Else
                    over14 = " "
                End If
                SetOnUI(androidLabel, "Text", "系统：Android " & Replace(runCmd.SC("adb -s " & ConnDevice.Text & " shell getprop ro.build.version.release"), vbCrLf, " ") & "(API" & apiNumber & ")")
            Catch
                SetOnUI(androidLabel, "Text", "系统：N/A")
            End Try

            Dim serial = runCmd.SC("adb -s " & ConnDevice.Text & " shell cat /sys/devices/soc0/serial_number")
            ' Only a completely empty reply counts as missing; anything else is shown as returned.
            If serial = "" Then
                SetOnUI(serialLabel, "Text", "主板id：N/A")
            Else
                SetOnUI(serialLabel, "Text", "主板id：" & serial)
            End If

            Try
                ' A line "Hardware : X" splits into two parts, with the name in cpu(1). If no
                ' Hardware line comes back there is only one part, cpu(1) throws, and the
                ' architecture from uname -m is shown instead.
                cpu = Split(runCmd.SC("adb -s " & ConnDevice.Text & " shell cat /proc/cpuinfo | findstr Hardware"), ":")
                SetOnUI(socLabel, "Text", "平台：" & cpu(1))
            Catch
                SetOnUI(socLabel, "Text", "系统架构：" & Replace(runCmd.SC("adb -s " & ConnDevice.Text & " shell uname -m"), vbCrLf, ""))
            End Try

            SetOnUI(buildLabel, "Text", "编译版本：" & Replace(runCmd.SC("adb -s " & ConnDevice.Text & " shell getprop ro.build.fingerprint"), vbCrLf, " "))

            Try
                SetOnUI(linuxLabel, "Text", "内核版本：" & Replace(runCmd.SC("adb -s " & ConnDevice.Text & " shell uname -r"), vbCrLf, ""))
            Catch
                SetOnUI(linuxLabel, "Text", "内核版本：N/A")
            End Try
            SetOnUI(archLabel, "Text", "CPU架构：" & Replace(runCmd.SC("adb -s " & ConnDevice.Text & " shell getprop ro.product.cpu.abi"), vbCrLf, ""))

            Try
                ' For "Physical size: 1080x2400\r\nOverride size: 720x1600", the split after
                ' "Override size: " gives "720x1600". Without an override, the physical value is
                ' shown with its prefix removed.
                If runCmd.SC("adb -s " & ConnDevice.Text & " shell wm size").Contains("Override size") Then
                    Dim reso = Split(runCmd.SC("adb -s " & ConnDevice.Text & " shell wm size"), "Override size: ")
                    SetOnUI(resoLabel, "Text", "分辨率：" & reso(1))
                Else
                    SetOnUI(resoLabel, "Text", "分辨率：" & Replace(runCmd.SC("adb -s " & ConnDevice.Text & " shell wm size"), "Physical size: ", ""))
                End If
            Catch
                SetOnUI(resoLabel, "Text", "分辨率：N/A")
            End Try
            Try
                If runCmd.SC("adb -s " & ConnDevice.Text & " shell wm density").Contains("Override density") Then
                    Dim dens = Split(runCmd.SC("adb -s " & ConnDevice.Text & " shell wm density"), "Override density: ")
                    SetOnUI(densLabel, "Text", "显示密度：" & dens(1))
                Else
                    SetOnUI(densLabel, "Text", "显示密度：" & Replace(runCmd.SC("adb -s " & ConnDevice.Text & " shell wm density"), "Physical density: ", ""))
                End If
            Catch
                SetOnUI(densLabel, "Text", "显示密度：N/A")
            End Try

            Try
                ' "12345.67 54321.00" gives temp(0) "12345.67", which CInt rounds to 12346 seconds
                ' before formatting.
                Dim temp = Split(runCmd.SC("adb -s " & ConnDevice.Text & " shell cat /proc/uptime"), " ")
                SetOnUI(startuplabel, "Text", "已开机：" & runCmd.GetTime(CInt(temp(0))))
            Catch
                SetOnUI(startuplabel, "Text", "已开机：N/A")
            End Try

            Try
                ' "level: 85" splits on ":" to give 85. The shared cpu field is reused here as a
                ' scratch array.
                cpu = Split(runCmd.SC("adb -s " & ConnDevice.Text & " shell dumpsys battery | findstr level"), ":")
                Dim batLevel As String = CInt(cpu(1))
                Dim voltageLine = runCmd.SC("adb -s " & ConnDevice.Text & " shell dumpsys battery | findstr voltage")
                Dim voltageParts = Split(voltageLine, "voltage: ")
                Dim voltage As String
                ' When the reply also has a "Max charging voltage: 5000000" line, splitting on
                ' "voltage: " puts the battery voltage in the third part. So "4012" becomes 4.012
                ' V, and a temperature of 305 becomes 30.5 ℃.
                If voltageLine.Contains("Max charging voltage:") Then
                    voltage = CDbl(Replace(voltageParts(2), "voltage:", "")) / 1000
                Else
                    voltage = CDbl(Replace(voltageParts(1), "voltage:", "")) / 1000
                End If
                cpu = Split(runCmd.SC("adb -s " & ConnDevice.Text & " shell dumpsys battery | findstr temp"), "temperature:")
                Dim temperature As String = CDbl(cpu(1)) / 10
                SetOnUI(batLabel, "Text", "电池信息：" & batLevel & "%  " & voltage & "V  " & temperature & "℃")
            Catch
                SetOnUI(batLabel, "Text", "电池信息：N/A")
            End Try
            ' The flag is set at the first device read whatever the brand, before the notice, so a
            ' later read does not show it again.
            If My.Settings.miSafeDebug = False Then
                My.Settings.miSafeDebug = True
                Dim brand = runCmd.SC("adb -s " & ConnDevice.Text & " shell getprop ro.product.brand")
                ' The notice appears only for three brand values, but the flag is still saved for
                ' any brand.
                If brand.Contains("Redmi") Or brand.Contains("Xiaomi") Or brand.Contains("BlackShark") Then
                    runCmd.Msgbox2(Me, "小米手机注意事项", "MIUI或HyperOS系统还需打开USB调试（安全设置），USB安装，才可使用本工具全部功能！", "知道了", False, "取消")
                End If
                My.Settings.Save()
            End If
        End SyncLock
    End Sub

    Private Sub Main_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        Me.Height = 580
        Me.Width = windowWidth
    End Sub

    Private Sub MaterialTabControl1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles MaterialTabControl1.SelectedIndexChanged
        Select Case MaterialTabControl1.SelectedIndex
            Case 0
                ' The worker threads started in these cases read control values directly. They are
                ' started after the connection check.
                runCmd.CheckConnection(Me)
                ' Worker threads started below read control values directly, which needs the
                ' cross-thread check turned off. A fetch still running is not started twice.
                CheckForIllegalCrossThreadCalls = False
                If t0 Is Nothing OrElse Not t0.IsAlive Then
                    t0 = New Thread(AddressOf GetDeviceData)
                    t0.Start()
                End If
            Case 1
                runCmd.CheckConnection(Me)
                Dim t1 As New Thread(AddressOf ReadAct)
                t1.Start()
                ' With auto-fill on, the pkg box is locked because ReadAct copies the foreground
                ' package into it every second.
                If My.Settings.autoFill Then
                    AutoFillPkg.Checked = True
                    pkg.Enabled = False
                Else
                    AutoFillPkg.Checked = False
                    pkg.Enabled = True
                End If
            Case 2
                runCmd.CheckConnection(Me)
                ' Density and resolution are read on two separate threads, so either one can
                ' finish first.
                Dim t3 As New Thread(Sub() GetDens())
                t3.Start()
                Dim t2 As New Thread(Sub() GetReso())
                t2.Start()
            Case 3
                runCmd.CheckConnection(Me)
                Try
                    ' API above 28 means Android 10 or later. The warning is then turned off for
                    ' good. A reply that cannot be parsed is silently ignored by the empty Catch.
                    If Int(runCmd.SC("adb -s " & ConnDevice.Text & " shell getprop ro.build.version.sdk")) > 28 AndAlso My.Settings.ShowAndroid10 = True Then
                        runCmd.Msgbox2(Me, "警告", "检测到你的系统大于Android 10，部分功能可能不受支持，无需反馈！", "不再提示", False, "取消")
                        My.Settings.ShowAndroid10 = False
                        My.Settings.Save()
                    End If
                Catch
                End Try
            Case 4
                runCmd.CheckConnection(Me)
                Dim t5 As New Thread(AddressOf GetBatInfo)
                t5.Start()
                Dim t4 As New Thread(AddressOf GetBatSpecInfo)
                t4.Start()
            Case 5
                runCmd.CheckConnection(Me)
                Dim t6 As New Thread(AddressOf GetFontInfo)
                t6.Start()
                Dim t7 As New Thread(AddressOf GetAniSpeed)
                t7.Start()
            Case 6
                runCmd.CheckConnection(Me)
                ActionNum = 0
                If My.Settings.assHelp = False Then
                    runCmd.Msgbox2(Me, "提示", "初次使用请观看视频教程", "去观看且不再提示", False, "取消")
                    runCmd.JumpWeb("https://www.bilibili.com/video/BV1RS4y1D7zg/")
                    My.Settings.assHelp = True
                    My.Settings.Save()
                End If
                ' On every visit the .bat list is reloaded from the Script folder, and the script
                ' controls are disabled and reset, so no earlier selection carries over.
                FileBat.Path = Application.StartupPath & "\Script"
                FileBat.Pattern = "*.bat"
                FileBat.Refresh()
                BatScript.Enabled = False
                AutoDelay.Enabled = False
                ScriptSimu.Enabled = False
                SysSimu.Enabled = False
                SoftSimu.Enabled = False
                BtnSimu.Enabled = False
                TouchSimu.Enabled = False
                SAR.Enabled = False
                BatScript.Text = "未选择脚本"
            Case 7
                ' If a device shows up in fastboot mode, the adb connection check is skipped.
                If Not runCmd.SC("fastboot devices").Contains("fastboot") Then runCmd.CheckConnection(Me)
                resultArea.Text = ""
                Dim t8 As New Thread(AddressOf SetADBPara)
                t8.Start()
            Case 8
                ' This tab only copies saved settings into its controls and makes no device calls.
                AllowDg.Checked = My.Settings.allowDowngrade
                RePathOnPhone.Text = My.Settings.pushFilePath
                ClearInput.Checked = My.Settings.clearI
                ClearOutput.Checked = My.Settings.clearO
                PushToPc.Checked = My.Settings.PushToPc
                PushToPcDel.Checked = My.Settings.PushToPcDel
            Case Else
        End Select
    End Sub
    Public Sub SetADBPara()
        If runCmd.CurrentMode = "adb" Then
            ' Setting SelectedText inserts at the caret and then moves the caret past the insert.
            ' Because resultArea was cleared first, the two writes appear in order.
            SetOnUI(resultArea, "SelectedText", "当前模式：ADB" & vbCrLf)
            SetOnUI(resultArea, "SelectedText", runCmd.SC("adb -s " & ConnDevice.Text & " devices"))
        Else
            SetOnUI(resultArea, "SelectedText", "当前模式：FASTBOOT" & vbCrLf)
            SetOnUI(resultArea, "SelectedText", runCmd.SC("fastboot devices"))
        End If
    End Sub
    Public Sub GetFontInfo()
        Dim FontSize As Double
        Try
            ' The reply "1.15" converts to a Double, and 1.15 / 0.04 = 28.75, which CInt turns
            ' into slider value 29. A reply that will not convert raises the error dialog.
            FontSize = runCmd.SC("adb -s " & ConnDevice.Text & " shell settings get system font_scale")
            SetOnUI(SysFontSlider, "Value", CInt(FontSize / 0.04))
            SetOnUI(FontInfo, "Text", "当前倍数：" & FontSize & "x")
            SetOnUI(FontSetInfo, "Text", "设定倍数：" & FontSize & "x")
            ' The timeout is in milliseconds, so 30000 is shown as 30 s.
            SetOnUI(LockDuraNow, "Text", "当前锁屏时间：" & CDbl(Replace(runCmd.SC("adb -s " & ConnDevice.Text & " shell settings get system screen_off_timeout"), vbCrLf, "")) / 1000 & " s")
        Catch
            runCmd.Msgbox2(Me, "ERROR", "无法获取字体大小！", "确定", False, "取消")
        End Try
    End Sub
    Public Sub GetAniSpeed()
        Try
            ' A scale of 0.5 gives 12.5, which CInt rounds to even, so the slider value is 12. If
            ' any setting fails to convert, all three labels show the not-set text and the sliders
            ' keep their previous values.
            Dim WinAnmi As Double = Replace(runCmd.SC("adb -s " & ConnDevice.Text & " -s " & ConnDevice.Text & " shell settings get global window_animation_scale"), vbCrLf, "")
            Dim DuraAnmi As Double = Replace(runCmd.SC("adb -s " & ConnDevice.Text & " -s " & ConnDevice.Text & " shell settings get global transition_animation_scale"), vbCrLf, "")
            Dim ProgAnmi As Double = Replace(runCmd.SC("adb -s " & ConnDevice.Text & " -s " & ConnDevice.Text & " shell settings get global animator_duration_scale"), vbCrLf, "")
            SetOnUI(AniSpeedW, "Text", "窗口：" & WinAnmi & "x")
            SetOnUI(AniSpeedD, "Text", "过渡：" & DuraAnmi & "x")
            SetOnUI(AniSpeedP, "Text", "程序：" & ProgAnmi & "x")
            SetOnUI(WinAnmiSlider, "Value", CInt(WinAnmi / 0.04))
            SetOnUI(DuraAnmiSlider, "Value", CInt(DuraAnmi / 0.04))
            SetOnUI(ProgAnmiSlider, "Value", CInt(ProgAnmi / 0.04))
        Catch
            SetOnUI(AniSpeedW, "Text", "窗口：未设置")
            SetOnUI(AniSpeedD, "Text", "过渡：未设置")
            SetOnUI(AniSpeedP, "Text", "程序：未设置")
        End Try
    End Sub
    ''' <summary>
    ''' Polls once per second while tab 1 stays selected. Each pass resets index to 0 and then
    ''' raises it to 1, so the Until test never ends the loop and only leaving the tab does.
    ''' </summary>
    Public Sub ReadAct()
        Dim index As Integer = 0
        Do
            Thread.Sleep(1000)
            SetOnUI(pkg2, "Text", runCmd.GetPkg(True, ConnDevice.Text))
            SetOnUI(act, "Text", runCmd.GetPkg(False, ConnDevice.Text))
            ' AutoFillPkg.Checked and pkg2.Text are read directly from this thread. pkg2 already
            ' holds the new package because SetOnUI returned only after writing it.
            If AutoFillPkg.Checked Then
                SetOnUI(pkg, "Text", pkg2.Text)
            End If
            index = 0
            If MaterialTabControl1.SelectedIndex <> 1 Then Exit Do
            index += 1
        Loop Until index > 1
    End Sub
    ''' <summary>
    ''' The battery dump is written first and the thread sleeps afterwards, so text appears at once
    ''' and then refreshes every 2 seconds until tab 4 is left.
    ''' </summary>
    Public Sub GetBatInfo()
        Dim index As Integer = 0
        Do
            SetOnUI(BatReadInfo, "Text", runCmd.SC("adb -s " & ConnDevice.Text & " shell dumpsys battery"))
            index = 0
            If MaterialTabControl1.SelectedIndex <> 4 Then Exit Do
            Thread.Sleep(2000)
            index += 1
        Loop Until index > 1
    End Sub
End Class
