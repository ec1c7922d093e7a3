' Tests of jobs 16 to 30 of JOBS.md (display, system UI, battery, fine tuning, scripts, the adb
' terminal, settings and the about page), then the rules they rest on: wm and battery parsing, the
' DPI/DP conversion and the refusals.
<Collection("App")>
Public Class DisplayToSettings
    ''' <summary>
    ''' Package name typed into the immersive-mode box in Job21 and the app-stop generator in Job27.
    ''' The tests expect it back unchanged in policy_control and in the force-stop line.
    ''' </summary>
    Const Bili = "tv.danmaku.bili"
    ''' <summary>
    ''' Scripts folder next to the program. The tests write and delete their own .bat files here,
    ''' and the script tab lists this folder, as the job26.bat check shows.
    ''' </summary>
    ReadOnly Scripts As String = Path.Combine(Application.StartupPath, "Script")

    ''' <summary>
    ''' xUnit builds a new instance for each test, so the phone is reset before every test. Every
    ''' test relies on the reset values, such as 1080x2400 at 440 DPI and a battery level of 85.
    ''' </summary>
    Public Sub New()
        App.ResetPhone()
    End Sub

    ''' <summary>
    ''' Presses Enter in the terminal's command box. The answers reply to any dialogs raised on the
    ''' way, and the tests compare the returned list with the dialog texts, for example the
    ''' uninstall warning.
    ''' </summary>
    Shared Function Enter(ParamArray answers() As Object) As List(Of String)
        Return App.Raise(App.Main.commandText, "KeyDown", New KeyEventArgs(Keys.Enter), answers)
    End Function

    ' A form the program opens with Show(), found among the open forms.
    Shared Function Opened(Of T As Form)(button As Control) As T
        ' Single throws when no form of T, or more than one, is open. Each test therefore closes
        ' its forms with CloseAll in Finally, so a leftover from an earlier test cannot break this
        ' lookup.
        App.Click(button)
        Return App.Forms.OfType(Of T).Single
    End Function

    ''' <summary>
    ''' Closes every open form of type T, so a failed test leaves nothing open to trip Opened later.
    ''' </summary>
    Shared Sub CloseAll(Of T As Form)()
        For Each f In App.Forms.OfType(Of T)
            ' Each Close runs on the UI thread, which owns the forms.
            App.UI(Sub() f.Close())
        Next
    End Sub

    ' A private field of Main, for putting the window back as the test found it.
    Shared Sub SetField(name As String, value As Object)
        ' Instance and NonPublic flags reach private fields. GetField returns Nothing for a wrong
        ' name, so a misspelt name fails at SetValue.
        GetType(Main).GetField(name, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).SetValue(App.Main, value)
    End Sub

    ''' <summary>
    ''' Lines the phone recorded for the battery set commands. A missing file reads as an empty
    ''' array, so Assert.Empty holds both when the file was removed and when it was emptied.
    ''' </summary>
    Shared Function BatterySet() As String()
        Dim f = Path.Combine(App.Phone(), "battery-set.txt")
        Return If(File.Exists(f), File.ReadAllLines(f), {})
    End Function

    Shared Sub WaitForDevices()
        ' adb lists a ready phone as its serial, a tab, then "device". That text in the output box
        ' means the list has arrived.
        App.WaitFor(Function() App.Main.resultArea.Text.Contains(App.Serial & vbTab & "device"), "the device list in the terminal")
    End Sub

    ' ShellExecuteA's stand-in prints with the C library, so the process's file descriptor 1 is
    ' pointed at a file while action runs.
    Declare Function dup Lib "libc" (fd As Integer) As Integer
    ''' <summary>
    ''' dup2 makes its second descriptor refer to the same open file as the first.
    ''' </summary>
    Declare Function dup2 Lib "libc" (fd As Integer, fd2 As Integer) As Integer
    Declare Function close Lib "libc" (fd As Integer) As Integer
    ''' <summary>
    ''' Ansi marshals the path as a byte string for the C call. The mode is octal 644: owner read
    ''' and write, everyone else read.
    ''' </summary>
    Declare Ansi Function creat Lib "libc" (path As String, mode As Integer) As Integer

    ''' <summary>
    ''' Runs action with descriptor 1 sent to a file and returns what was printed, one element per
    ''' line. Job30 uses it for the link clicks.
    ''' </summary>
    Shared Function Printed(action As Action) As String()
        Dim file = Path.Combine(App.Temp("stdout"), "stdout.txt")
        ' Earlier buffered Console output is flushed first, so it cannot land in the capture file.
        Console.Out.Flush()
        ' saved keeps a copy of the real standard output. creat truncates an existing file, so
        ' each call starts from an empty capture.
        Dim saved = dup(1), target = creat(file, &O644)
        dup2(target, 1)
        Try
            action()
        Finally
            ' Restored in Finally even when action throws. Otherwise all later output of the test
            ' process would keep going into the file.
            dup2(saved, 1)
            ' Both extra descriptors are closed so repeated captures do not leak them.
            close(saved)
            close(target)
        End Try
        ' The file is read only after output is restored. IO.File is spelt out because the local
        ' named file hides the File class here.
        Return IO.File.ReadAllLines(file)
    End Function

    ''' <summary>
    ''' Sets the density as DPI, then as dp, then the resolution. It restores both and checks the
    ''' overrides in device.txt against the two labels on the display tab.
    ''' </summary>
    <Fact>
    Public Sub Job16_ResolutionAndDensityChangedAsDpiOrDpAndRestored()
        Dim m = App.Main
        Dim shown = Function() m.ResoNow.Text.Trim & "|" & m.DensNow.Text.Trim
        ' Blanking the labels before a reload makes the waits below see freshly read text, not
        ' what was already shown.
        Dim blank = Sub() App.UI(Sub()
                                     m.ResoNow.Text = ""
                                     m.DensNow.Text = ""
                                 End Sub)
        blank()
        App.Tab(2)
        App.WaitFor("分辨率：1080x2400|显示密度(DPI)：440   最小宽度(dp)：393", shown)
        Try
            ' Index 0 of DensType is the DPI mode, as the hint checked next shows. Index 1 is dp.
            App.UI(Sub() m.DensType.SelectedIndex = 0)
            Assert.Equal("DPI", m.DensNum.Hint)
            App.Type(m.DensNum, "480")
            blank()
            App.Click(m.ChangeDens)
            Assert.Equal("480", App.Key("device.txt", "density_override"))
            ' The smallest width follows from the new density: 1080 × 160 / 480 = 360.
            App.WaitFor(Function() m.DensNow.Text.Trim = "显示密度(DPI)：480   最小宽度(dp)：360", "the new density")

            App.UI(Sub() m.DensType.SelectedIndex = 1)
            Assert.Equal("DP", m.DensNum.Hint)
            App.Type(m.DensNum, "411")
            App.Click(m.ChangeDens)
            ' In dp mode the typed value is turned into DPI before it is sent: 1080 × 160 / 411 =
            ' 420.4, rounded to 420. Shown back, 1080 × 160 / 420 = 411.4 gives 411.
            Assert.Equal("420", App.Key("device.txt", "density_override"))
            App.WaitFor(Function() m.DensNow.Text.Trim = "显示密度(DPI)：420   最小宽度(dp)：411", "the density set as dp")

            App.Type(m.ResoX, "720")
            App.Type(m.ResoY, "1600")
            App.Click(m.ChangeReso)
            Assert.Equal("720x1600", App.Key("device.txt", "size_override"))
            blank()
            App.Tab(2)
            ' The new width changes the dp figure with the density left at 420: 720 × 160 / 420 =
            ' 274.3, shown as 274.
            App.WaitFor("分辨率：720x1600|显示密度(DPI)：420   最小宽度(dp)：274", shown)

            App.Click(m.RestoreDens)
            App.Click(m.RestoreReso)
            ' After a restore the keys read as empty strings, while the default choices in Job20
            ' remove their keys entirely.
            Assert.Equal("", App.Key("device.txt", "density_override"))
            Assert.Equal("", App.Key("device.txt", "size_override"))
            blank()
            App.Tab(2)
            App.WaitFor("分辨率：1080x2400|显示密度(DPI)：440   最小宽度(dp)：393", shown)
            ' The three changes each give the same done message, and the two restores give theirs.
            Assert.Equal({"修改完成！", "修改完成！", "修改完成！", "已恢复默认", "已恢复默认"}, App.Snacks)
        Finally
            ' DensType goes back to DPI and the three boxes are emptied, so later tests start from
            ' the same form state.
            App.UI(Sub() m.DensType.SelectedIndex = 0)
            For Each box In {m.DensNum, m.ResoX, m.ResoY}
                App.Type(box, "")
            Next
        End Try
    End Sub

    ''' <summary>
    ''' Each button sends one key to the phone, and keys.log gets one line per key, in press order.
    ''' </summary>
    <Fact>
    Public Sub Job17_PhoneKeysReachThePhone()
        Dim m = App.Main, log = Path.Combine(App.Phone(), "keys.log")
        ' Before the first key there is no log, which counts as zero lines.
        Dim keys = Function() If(File.Exists(log), File.ReadAllLines(log), {})
        ' The keys go through VB's Shell, which does not wait: each is awaited before the next.
        Dim press = Sub(button As Control, mouse As MouseButtons)
                        Dim count = keys().Length
                        ' MouseButtons.None means a plain click. Otherwise MouseUp is raised with
                        ' that button, which is how the lock/screen button's left and right
                        ' actions are told apart.
                        If mouse = MouseButtons.None Then App.Click(button) Else App.Mouse(button, "MouseUp", mouse)
                        App.WaitFor(Function() keys().Length > count, "the key of " & button.Name)
                    End Sub
        App.Tab(2)
        press(m.HomeBtn, MouseButtons.None)
        press(m.BackBtn, MouseButtons.None)
        press(m.MulBtn, MouseButtons.None)
        press(m.LSBtn, MouseButtons.Left)
        press(m.LSBtn, MouseButtons.Right)
        press(m.MuteBtn, MouseButtons.None)
        press(m.VolPBtn, MouseButtons.None)
        press(m.VolMBtn, MouseButtons.None)
        ' The right-click on LSBtn logs the long-press form instead of a bare code. The snacks
        ' below name each action in the same order.
        Assert.Equal({"3", "4", "187", "26", "--longpress KEYCODE_POWER", "164", "24", "25"}, keys())
        Assert.Equal({"主页键", "返回键", "多任务键", "电源键", "关机菜单", "静音", "音量+", "音量-"}, App.Snacks)
    End Sub

    ''' <summary>
    ''' Runs a screenshot under three settings: kept on the phone only, also pulled to the PC, and
    ''' pulled then deleted from the phone.
    ''' </summary>
    <Fact>
    Public Sub Job18_ScreenshotKeptOnThePhonePulledToThePcAndDeletedAfter()
        ' Both settings are saved here and put back in Finally, because the loop overwrites them.
        Dim s = My.MySettings.Default, before = {s.PushToPc, s.PushToPcDel}
        Dim shots = Path.Combine(Application.StartupPath, "Screenshots")
        App.Tab(2)
        Try
            ' Each pair is (pull to PC, delete from phone).
            For Each setting In New Boolean()() {New Boolean() {False, False}, New Boolean() {True, False}, New Boolean() {True, True}}
                s.PushToPc = setting(0)
                s.PushToPcDel = setting(1)
                ' Snacks is cleared under a lock on the list itself, so the first snack read below
                ' belongs to this round.
                SyncLock App.Snacks : App.Snacks.Clear() : End SyncLock
                App.Mouse(App.Main.SCBtn, "MouseUp", MouseButtons.Left)
                ' The file name comes out of the first snack by stripping the text around it.
                Dim name = App.Snacks(0).Replace("已保存 ", "").Replace(" 在手机存储", "")
                Assert.Matches("^\d{4}-\d\d-\d\d_\d\d-\d\d-\d\d\.png$", name)
                ' A copy on the PC exists only when pulling is on.
                Assert.Equal(setting(0), File.Exists(Path.Combine(shots, name)))
                ' The phone copy stays unless deletion is on.
                Assert.Equal(Not setting(1), File.Exists(App.PhoneFile("/sdcard/" & name)))
                If setting(0) Then
                    Assert.Equal({"已保存 " & name & " 在手机存储", "已推送 " & name & " 到Screenshots目录"}, App.Snacks)
                    ' 0x89 is the first byte of the PNG signature, so the pulled file is a PNG
                    ' image.
                    Assert.Equal(&H89, File.ReadAllBytes(Path.Combine(shots, name))(0))
                End If
                ' Both copies are removed so the next round cannot see them. File.Delete does not
                ' throw for a missing file.
                File.Delete(Path.Combine(shots, name))
                File.Delete(App.PhoneFile("/sdcard/" & name))
            Next
        Finally
            s.PushToPc = before(0)
            s.PushToPcDel = before(1)
        End Try
    End Sub

    ''' <summary>
    ''' Applies the ticked status-bar boxes and checks icon_blacklist, clock_seconds and
    ''' show_rotation_suggestions in secure.txt.
    ''' </summary>
    <Fact>
    Public Sub Job19_StatusBarIconsHiddenByTheTickedBoxesWithSecondsAndRotation()
        Dim m = App.Main
        Dim boxes As CheckBox() = {m.CheckButtonZEN, m.CheckButtonBAT, m.CheckButtontime, m.CheckButtonMOBILE, m.CheckButtonWLAN, m.CheckButtonALARM, m.nfc,
                                   m.CheckButtonear, m.CheckButtonAIR, m.CheckButtonBT, m.CheckButtonLOC, m.CheckButtoncast, m.CheckBox1, m.CheckButtonROT}
        ' The boxes' states are saved before the test and written back in Finally.
        Dim before = boxes.Select(Function(b) b.Checked).ToArray
        ' Sets exactly the given boxes and clears all the others.
        Dim tick = Sub(which As CheckBox())
                       App.UI(Sub()
                                  For Each b In boxes
                                      b.Checked = which.Contains(b)
                                  Next
                              End Sub)
                   End Sub
        App.Tab(3)
        Try
            tick(boxes)
            App.Click(m.HideStaIco)
            ' The blacklist always starts with "rotate,ime," (even with nothing ticked, as checked
            ' below), then one name per ticked icon box, each followed by a comma.
            Assert.Equal("rotate,ime,volume,battery,clock,mobile,wifi,alarm_clock,nfc,headset,airplane,bluetooth,location,cast,", App.Key("secure.txt", "icon_blacklist"))
            ' CheckBox1 ticked turns clock seconds on. CheckButtonROT ticked turns rotation
            ' suggestions off, and the second run shows both flip back when unticked.
            Assert.Equal("1", App.Key("secure.txt", "clock_seconds"))
            Assert.Equal("0", App.Key("secure.txt", "show_rotation_suggestions"))
            tick({m.CheckButtonBAT, m.CheckButtonWLAN})
            App.Click(m.HideStaIco)
            Assert.Equal("rotate,ime,battery,wifi,", App.Key("secure.txt", "icon_blacklist"))
            Assert.Equal("0", App.Key("secure.txt", "clock_seconds"))
            Assert.Equal("1", App.Key("secure.txt", "show_rotation_suggestions"))
            tick({})
            App.Click(m.HideStaIco)
            Assert.Equal("rotate,ime,", App.Key("secure.txt", "icon_blacklist"))
            ' Each apply gives one done snack.
            Assert.Equal({"完成", "完成", "完成"}, App.Snacks)
        Finally
            App.UI(Sub()
                       For i = 0 To boxes.Length - 1
                           boxes(i).Checked = before(i)
                       Next
                   End Sub)
        End Try
    End Sub

    ''' <summary>
    ''' The two drop-downs write their setting as soon as an item is chosen; no button is needed.
    ''' </summary>
    <Fact>
    Public Sub Job20_IconMarginQuickSettingsCountAndCaptivePortalFix()
        Dim m = App.Main
        App.Tab(3)
        Try
            App.UI(Sub() m.IconMargin.SelectedItem = "10dp")
            Assert.Equal("10", App.Key("secure.txt", "sysui_rounded_content_padding"))
            App.UI(Sub() m.StaIconNum2.SelectedItem = "5")
            Assert.Equal("5", App.Key("secure.txt", "sysui_qqs_count"))
            App.UI(Sub()
                       m.IconMargin.SelectedItem = "默认"
                       m.StaIconNum2.SelectedItem = "默认"
                   End Sub)
            ' Choosing the default item deletes the key, so App.Key returns Nothing rather than an
            ' empty string.
            Assert.Null(App.Key("secure.txt", "sysui_rounded_content_padding"))
            Assert.Null(App.Key("secure.txt", "sysui_qqs_count"))
            ' Choosing index 0 again, right after the default item was chosen by text, must send
            ' no settings command.
            Dim mark = App.Mark()
            App.UI(Sub()
                       m.IconMargin.SelectedIndex = 0
                       m.StaIconNum2.SelectedIndex = 0
                   End Sub)
            Assert.DoesNotContain(App.Sent(mark), Function(line) line.Contains(" settings "))
            ' Four done snacks: two for the values and two for the defaults. The repeated choice
            ' adds none.
            Assert.Equal({"完成", "完成", "完成", "完成"}, App.Snacks)

            ' After OK, the button writes the captive-portal check URLs, the time zone and the NTP
            ' server into global.txt.
            Assert.Equal({"操作完成！: 可在WiFi连接时手动开关飞行模式查看是否生效"}, App.Click(m.Killx, "OK"))
            Assert.Equal("http://connect.rom.miui.com/generate_204", App.Key("global.txt", "captive_portal_http_url"))
            Assert.Equal("https://connect.rom.miui.com/generate_204", App.Key("global.txt", "captive_portal_https_url"))
            Assert.Equal("Asia/Shanghai", App.Key("global.txt", "time_zone"))
            Assert.Equal("ntp1.aliyun.com", App.Key("global.txt", "ntp_server"))
        Finally
            App.UI(Sub()
                       m.IconMargin.SelectedIndex = 0
                       m.StaIconNum2.SelectedIndex = 0
                   End Sub)
        End Try
    End Sub

    ''' <summary>
    ''' Runs each immersive mode first for the typed package, then with the box empty. An empty box
    ''' targets all apps as "*".
    ''' </summary>
    <Fact>
    Public Sub Job21_ImmersiveModesForTheTypedPackageOrEveryAppAndRestore()
        Dim m = App.Main
        App.Tab(3)
        Try
            For Each target In {Bili, ""}
                App.Type(m.ExPkg, target)
                For Each mode In {(m.HideNav, "navigation"), (m.HideSta, "status"), (m.HideBoth, "full")}
                    App.Click(mode.Item1)
                    ' The value is "immersive.", the mode, "=" and the target.
                    Assert.Equal("immersive." & mode.Item2 & "=" & If(target = "", "*", target), App.Key("global.txt", "policy_control"))
                Next
            Next
            ' Restore writes the full mode with null as the target.
            App.Click(m.ReBoth)
            Assert.Equal("immersive.full=null", App.Key("global.txt", "policy_control"))
            Assert.Equal({"沉浸导航栏", "沉浸状态栏", "全部沉浸", "沉浸导航栏", "沉浸状态栏", "全部沉浸", "已恢复"}, App.Snacks)
        Finally
            App.Type(m.ExPkg, "")
        End Try
    End Sub

    ''' <summary>
    ''' Clears both battery fields so the waits below see a fresh read of the battery tab.
    ''' </summary>
    <Fact>
    Public Sub Job22_BatteryDumpRefreshedAndTheLevelVoltageTemperatureLine()
        Dim m = App.Main
        App.UI(Sub()
                   m.BatReadInfo.Text = ""
                   m.BatSpec.Text = ""
               End Sub)
        App.Tab(4)
        ' The reset phone reports level 85, voltage 4123 mV shown as 4.123V, and temperature 312
        ' tenths of a degree shown as 31.2℃.
        App.WaitFor("电量：85%  电压：4.123V  温度：31.2℃", Function() m.BatSpec.Text)
        App.WaitFor(Function() m.BatReadInfo.Text.Contains("  level: 85" & vbCrLf), "the battery dump")
        Assert.StartsWith("Current Battery Service state:", m.BatReadInfo.Text)
        ' Changing the level on the phone alone must show up in the dump, which proves the tab
        ' reads it again without any click.
        App.SetKey("battery.txt", "level", "61")
        App.WaitFor(Function() m.BatReadInfo.Text.Contains("  level: 61" & vbCrLf), "the dump read again, every two seconds", 6)
    End Sub

    ''' <summary>
    ''' Fakes each charging state, restores the battery, then sets the level and the temperature
    ''' through their confirm dialogs.
    ''' </summary>
    <Fact>
    Public Sub Job23_FakeChargingRestoreLevelAndTemperature()
        Dim m = App.Main, switches = {m.SetACCharge, m.SetUSBCharge, m.SetWirelessCharge, m.SetNoCharge}
        App.Tab(4)
        Try
            ' Each switch writes one line to battery-set.txt, replacing the previous one.
            For Each charge In {(m.SetACCharge, "ac=1"), (m.SetUSBCharge, "usb=1"), (m.SetWirelessCharge, "wireless=1"), (m.SetNoCharge, "status=1")}
                App.UI(Sub() charge.Item1.Checked = True)
                Assert.Equal({charge.Item2}, BatterySet())
                ' Ticking one switch unticks the others, so exactly one is on.
                Assert.Equal({charge.Item1}, switches.Where(Function(s) s.Checked))
            Next
            ' Unticking the no-charging switch clears what was set. RestoreBat below does the same
            ' with a switch on.
            App.UI(Sub() m.SetNoCharge.Checked = False)
            Assert.Empty(BatterySet())
            App.UI(Sub() m.SetUSBCharge.Checked = True)
            App.Click(m.RestoreBat)
            Assert.Empty(BatterySet())

            App.Type(m.BatPer, "20")
            ' Cancel in the confirm dialog sends nothing.
            Assert.Equal({"二次确认: 修改电量为 20% ?"}, App.Click(m.ChangeBatPer, "Cancel"))
            Assert.Empty(BatterySet())
            App.Type(m.BatPer, "50")
            App.Click(m.ChangeBatPer, "OK")
            ' BatVol holds the temperature in degrees. 36.5 is sent as 365 tenths, as the next
            ' check shows.
            App.Type(m.BatVol, "36.5")
            Assert.Equal({"二次确认: 修改电池温度为 36.5℃ ?"}, App.Click(m.ChangeBatVol, "OK"))
            ' The level and temperature lines pile up in send order.
            Assert.Equal({"level=50", "temp=365"}, BatterySet())
            ' The refreshed dump carries both set values, while the scale and voltage keep their
            ' reset values.
            App.WaitFor(Function() m.BatReadInfo.Text.Contains("  level: 50" & vbCrLf & "  scale: 100" & vbCrLf & "  voltage: 4123" & vbCrLf & "  temperature: 365"), "the dump with the set values")
        Finally
            ' All switches are unticked and both boxes emptied, whatever step failed.
            App.UI(Sub()
                       For Each s In switches
                           s.Checked = False
                       Next
                   End Sub)
            App.Type(m.BatPer, "")
            App.Type(m.BatVol, "")
        End Try
    End Sub

    ''' <summary>
    ''' Starts and stops battery sampling at two intervals and with the phone gone. It then checks
    ''' that clicking Label36 shrinks the window to its compact layout.
    ''' </summary>
    <Fact>
    Public Sub Job24_BatterySamplingStartsAndStopsAndCompactModeNarrowsTheWindow()
        Dim m = App.Main
        ' One row per sample: elapsed time, level, temperature.
        Dim rows = Function() m.batSta.Text.Split({vbCrLf}, StringSplitOptions.RemoveEmptyEntries)
        ' The interval and two positions are saved so Finally can put the layout back.
        Dim interval = m.SampleBat.SelectedIndex, lefts = {m.Label36.Left, m.MaterialCard9.Left}
        Dim hidden As Control() = {m.Label14, m.MaterialCard4, m.MaterialCard13, m.Label15}
        App.Tab(4)
        Try
            App.UI(Sub() m.SampleBat.SelectedItem = "1s")
            App.Click(m.BatStaStart)
            Assert.Equal("停止", m.BatStaStart.Text)
            ' A first row at 00:00:00 is written as soon as sampling starts, before any tick of
            ' the timer.
            Assert.Equal({"00:00:00        85            31.2"}, rows())
            ' Four rows are the first row plus three samples.
            App.WaitFor(Function() rows().Length >= 4, "three samples a second apart")
            App.Click(m.BatStaStart)
            Assert.Equal("开始", m.BatStaStart.Text)
            Assert.False(m.TimerBat.Enabled)
            ' The time column is the elapsed time since start, in the first eight characters.
            Assert.Equal({"00:00:01", "00:00:02", "00:00:03"}, rows().Skip(1).Take(3).Select(Function(row) row.Substring(0, 8)))

            App.SetKey("battery.txt", "level", "84")
            App.SetKey("battery.txt", "temp", "335")
            App.UI(Sub() m.SampleBat.SelectedItem = "3s")
            App.Click(m.BatStaStart)
            Assert.Equal("停止", m.BatStaStart.Text)
            ' A new start clears the table, and the first row uses the values set just above: 335
            ' tenths is 33.5.
            Assert.Equal({"00:00:00        84            33.5"}, rows())
            App.WaitFor(Function() rows().Length >= 2, "a sample after three seconds", 8)
            Assert.Equal("00:00:03        84            33.5", rows()(1))
            App.Click(m.BatStaStart)
            Assert.Equal("开始", m.BatStaStart.Text)
            Assert.False(m.TimerBat.Enabled)

            ' Started while the phone does not answer, the first row says so.
            App.SetKey("device.txt", "usb", "0")
            App.Click(m.BatStaStart)
            ' The phone is back right after the click, so only the first row can show the
            ' disconnect.
            App.SetKey("device.txt", "usb", "1")
            Assert.Equal("00:00:00      设备已断开  ", rows()(0))
            App.Click(m.BatStaStart)
            Assert.False(m.TimerBat.Enabled)

            ' After the click, the window is 450 wide, MaterialCard9 has moved to 40 and four
            ' controls are hidden.
            App.Raise(m.Label36, "Click", EventArgs.Empty)
            ' DoEvents on the UI thread lets queued layout and size messages run before the
            ' checks.
            App.UI(Sub() Application.DoEvents())
            Assert.Equal(450, m.Width)
            Assert.Equal(40, m.MaterialCard9.Left)
            Assert.All(hidden, Sub(c) Assert.False(c.Visible))
            Assert.True(m.MaterialCard9.Visible)
        Finally
            ' The private width field is put back along with Width, so the window's own width
            ' logic matches what is shown.
            SetField("windowWidth", 960)
            App.UI(Sub()
                       m.WindowState = FormWindowState.Normal
                       m.Width = 960
                       m.Label36.Left = lefts(0)
                       m.MaterialCard9.Left = lefts(1)
                       For Each c In hidden
                           c.Visible = True
                       Next
                       m.SampleBat.SelectedIndex = interval
                       ' If an assertion stopped the test while sampling was on, the button is
                       ' clicked once more to stop the timer.
                       If m.TimerBat.Enabled Then m.BatStaStart.PerformClick()
                   End Sub)
        End Try
    End Sub

    ''' <summary>
    ''' Reads the starting values on the fine-tuning tab, then moves each slider and checks that its
    ''' setting is sent only on release. It also sets the screen timeout.
    ''' </summary>
    <Fact>
    Public Sub Job25_FontAndAnimationSlidersShownWhileMovedSentOnReleaseAndScreenTimeout()
        Dim m = App.Main
        ' Blanked so the wait below sees the tab's fresh read.
        App.UI(Sub()
                   m.FontInfo.Text = ""
                   m.AniSpeedP.Text = ""
                   m.LockDuraNow.Text = ""
               End Sub)
        App.Tab(5)
        App.WaitFor("当前倍数：1x|当前锁屏时间：30 s|窗口：1x|过渡：1x|程序：1x", Function() String.Join("|", {m.FontInfo, m.LockDuraNow, m.AniSpeedW, m.AniSpeedD, m.AniSpeedP}.Select(Function(l) l.Text)))
        ' A slider at 25 stands for 1x. The loop shows the scale is the value over 25: 30 gives
        ' 1.2, 50 gives 2, 75 gives 3 and 0 gives 0.
        Assert.Equal({25, 25, 25, 25}, {m.SysFontSlider, m.WinAnmiSlider, m.DuraAnmiSlider, m.ProgAnmiSlider}.Select(Function(s) s.Value))

        For Each slider In {(m.SysFontSlider, 30, m.FontSetInfo, "设定倍数：1.2x", "system.txt", "font_scale", "1.2"),
                            (m.WinAnmiSlider, 50, m.AniSpeedW, "窗口：2x", "global.txt", "window_animation_scale", "2"),
                            (m.DuraAnmiSlider, 75, m.AniSpeedD, "过渡：3x", "global.txt", "transition_animation_scale", "3"),
                            (m.ProgAnmiSlider, 0, m.AniSpeedP, "程序：0x", "global.txt", "animator_duration_scale", "0")}
            App.UI(Sub() slider.Item1.Value = slider.Item2)
            ' Moving the slider only updates its label; the setting on the phone still reads 1.0.
            App.Mouse(slider.Item1, "MouseMove", MouseButtons.None)
            Assert.Equal(slider.Item4, slider.Item3.Text)
            Assert.Equal("1.0", App.Key(slider.Item5, slider.Item6))
            ' Releasing the left button sends the value.
            App.Mouse(slider.Item1, "MouseUp", MouseButtons.Left)
            Assert.Equal(slider.Item7, App.Key(slider.Item5, slider.Item6))
        Next
        ' The font's current-value label follows once the setting is sent.
        Assert.Equal("当前倍数：1.2x", m.FontInfo.Text)

        App.Type(m.LockScrDura, "60")
        Assert.Equal({"二次确认: 修改自动锁屏时间为 60s ?"}, App.Click(m.AutoLockScreen, "OK"))
        ' The timeout is typed in seconds and stored in milliseconds: 60 × 1000 = 60000.
        Assert.Equal("60000", App.Key("system.txt", "screen_off_timeout"))
        Assert.Equal("当前锁屏时间：60 s", m.LockDuraNow.Text)
        App.Type(m.LockScrDura, "15")
        ' Cancel keeps the earlier timeout.
        App.Click(m.AutoLockScreen, "Cancel")
        Assert.Equal("60000", App.Key("system.txt", "screen_off_timeout"))
        ' One snack per slider release, then one for the timeout.
        Assert.Equal({"设定倍数：1.2x", "窗口动画倍数：2x", "过渡动画倍数：3x", "程序动画倍数：0x", "已修改自动锁屏时间为 60s"}, App.Snacks)
        App.Type(m.LockScrDura, "")
    End Sub

    ''' <summary>
    ''' Lists, loads, edits and runs a script, creates one through the new-script form, then
    ''' refreshes the list.
    ''' </summary>
    <Fact>
    Public Sub Job26_ScriptsListedLoadedCreatedSavedAndRefreshed()
        Dim m = App.Main, mine = Path.Combine(Scripts, "job26.bat"), made = Path.Combine(Scripts, "新脚本.bat"), later = Path.Combine(Scripts, "job26-later.bat")
        Dim listed = Function() m.FileBat.Items.Cast(Of String).ToList
        File.WriteAllText(mine, "adb shell input keyevent 3" & vbCrLf)
        Try
            App.Tab(6)
            Assert.Contains("job26.bat", listed())
            ' Until a script is chosen, the editor shows a placeholder and is disabled.
            Assert.Equal("未选择脚本", m.BatScript.Text)
            Assert.False(m.BatScript.Enabled)
            App.UI(Sub() m.FileBat.SelectedItem = "job26.bat")
            Assert.Equal("adb shell input keyevent 3" & vbCrLf, m.BatScript.Text)
            ' Choosing a script enables the editor and every generator button.
            Assert.All(New Control() {m.BatScript, m.AutoDelay, m.ScriptSimu, m.SysSimu, m.SoftSimu, m.BtnSimu, m.TouchSimu, m.SAR}, Sub(c) Assert.True(c.Enabled, c.Name))

            App.UI(Sub() m.BatScript.AppendText("pause" & vbCrLf))
            ' Running the saved script is Process.Start on a .bat, which Mono cannot do (a known limit).
            Dim run = Record.Exception(Sub() App.Click(m.SAR))
            ' The editor's text is written to the file before the run is tried, so the save holds
            ' even though running throws.
            Assert.Equal("adb shell input keyevent 3" & vbCrLf & "pause" & vbCrLf, File.ReadAllText(mine))
            ' Record.Exception gives Nothing when no exception is thrown, and IsType then fails on
            ' Nothing.
            Assert.IsType(Of ComponentModel.Win32Exception)(run?.InnerException)

            Dim form = Opened(Of newScriptFile2Gen)(m.NewScript)
            App.UI(Sub()
                       form.TextBox1.Text = "新脚本"
                       form.TextBox2.Text = "小明"
                   End Sub)
            ' TextBox3 is filled by the form itself, and its text becomes the date line of the
            ' header.
            Dim created = form.TextBox3.Text
            Assert.Equal({"完成: 已在Script目录下保存了脚本！"}, App.Click(form.CreateNew, "OK"))
            ' The header switches the console to code page 65001 (UTF-8), turns echo off, echoes
            ' the name, author and date, and ends with the line that marks where editing starts.
            Assert.Equal("chcp 65001" & vbCrLf & "@echo off " & vbCrLf & "echo 脚本名称[新脚本]" & vbCrLf & "echo 作者[小明]" & vbCrLf & "echo 创建日期[" & created & "]" & vbCrLf &
                         vbCrLf & "rem ======= 请从以下位置开始编辑脚本 =======" & vbCrLf & vbCrLf, File.ReadAllText(made))
            ' OK on the success dialog disposes the form and adds the file to the list.
            Assert.True(form.IsDisposed)
            Assert.Contains("新脚本.bat", listed())

            File.WriteAllText(later, "")
            ' A file written behind the program's back appears only after ReFS.
            Assert.DoesNotContain("job26-later.bat", listed())
            App.Click(m.ReFS)
            Assert.Contains("job26-later.bat", listed())
        Finally
            CloseAll(Of newScriptFile2Gen)()
            For Each f In {mine, made, later}
                File.Delete(f)
            Next
        End Try
    End Sub

    ''' <summary>
    ''' Each generator inserts its line at the caret. With AutoDelay on, a one-second wait follows
    ''' each insert.
    ''' </summary>
    <Fact>
    Public Sub Job27_GeneratorsInsertAtTheCaretWithAnOptionalPause()
        Dim m = App.Main, mine = Path.Combine(Scripts, "job27.bat")
        File.WriteAllText(mine, "@echo off" & vbCrLf & "pause" & vbCrLf)
        Try
            App.Tab(6)
            App.UI(Sub()
                       m.FileBat.SelectedItem = "job27.bat"
                       ' The caret goes after the first line, so every insert lands between "@echo
                       ' off" and the existing pause.
                       m.BatScript.SelectionStart = ("@echo off" & vbCrLf).Length
                   End Sub)
            ' The key form stays open and is used again after AutoDelay is ticked.
            Dim keys = Opened(Of keySimu2Gen)(m.BtnSimu)
            App.Click(keys.HomeBtn)
            App.Click(keys.VolMBtn)
            Dim touch = Opened(Of TouchSimuCtl)(m.TouchSimu)
            App.UI(Sub()
                       touch.TapX.Text = "540"
                       touch.TapY.Text = "1200"
                       touch.SwipeX1.Text = "540"
                       touch.SwipeY1.Text = "1800"
                       touch.SwipeX2.Text = "540"
                       touch.SwipeY2.Text = "600"
                       touch.SwipeMs.Text = "300"
                   End Sub)
            App.Click(touch.TapBtn)
            App.Click(touch.SwipeBtn)
            App.Click(Opened(Of sysCtl2Gen)(m.SysSimu).RecBtn)
            Dim soft = Opened(Of softSimu2Gen)(m.SoftSimu)
            App.Type(soft.Pkg, Bili)
            App.Click(soft.StopBtn)
            Dim control = Opened(Of runCtl2Gen)(m.ScriptSimu)
            App.Type(control.Secs, "5")
            App.Click(control.DelayBtn)
            App.UI(Sub() m.AutoDelay.Checked = True)
            ' From here, each insert is followed by "timeout /t 1 /nobreak".
            App.Click(keys.BackBtn)
            App.Click(control.PauseBtn)
            ' Each insert ends with a line break and leaves the caret after it, so lines appear in
            ' click order. The last element is empty because the text ends with a line break.
            Assert.Equal(String.Join(vbCrLf, "@echo off", "adb shell input keyevent 3", "adb shell input keyevent 25", "adb shell input tap 540 1200",
                                     "adb shell input swipe 540 1800 540 600 300", "adb reboot recovery", "adb shell am force-stop " & Bili, "timeout /t 5 /nobreak",
                                     "adb shell input keyevent 4", "timeout /t 1 /nobreak", "pause", "timeout /t 1 /nobreak", "pause", ""), m.BatScript.Text)
        Finally
            App.UI(Sub() m.AutoDelay.Checked = False)
            CloseAll(Of keySimu2Gen)()
            CloseAll(Of TouchSimuCtl)()
            CloseAll(Of sysCtl2Gen)()
            CloseAll(Of softSimu2Gen)()
            CloseAll(Of runCtl2Gen)()
            File.Delete(mine)
        End Try
    End Sub

    ''' <summary>
    ''' Shows the mode and device list on the terminal tab, runs a command, and checks the warning
    ''' for uninstalling with --user 0. It then checks the fastboot and no-device cases.
    ''' </summary>
    <Fact>
    Public Sub Job28_TerminalShowsModeAndDevicesRunsACommandAndWarnsOnUserZero()
        Dim m = App.Main
        App.Tab(7)
        WaitForDevices()
        Assert.Equal("当前模式：ADB" & vbCrLf & "List of devices attached" & vbCrLf & App.Serial & vbTab & "device" & vbCrLf & vbCrLf, m.resultArea.Text)
        Try
            App.Type(m.commandText, "adb shell getprop ro.product.model")
            Enter()
            ' Each run appends the sent command after [SED] and the reply after [RTN]. The command
            ' stays in its box while clearing input is off.
            Assert.EndsWith("[SED]:" & vbCrLf & "adb shell getprop ro.product.model" & vbCrLf & "[RTN]:" & vbCrLf & "Pixel 7" & vbCrLf & vbCrLf, m.resultArea.Text)
            Assert.Equal("adb shell getprop ro.product.model", m.commandText.Text)

            App.Type(m.commandText, "adb shell pm uninstall -k --user 0 com.android.chrome")
            Dim mark = App.Mark()
            ' Answering OK to the warning sends no uninstall command.
            Assert.Equal({"警告: 强制卸载系统软件可导致无法开机！"}, Enter("OK"))
            Assert.DoesNotContain(App.Sent(mark), Function(line) line.Contains("uninstall"))
            ' Answering Cancel runs the uninstall, after which the package reads as not installed
            ' and the output ends with its reply.
            Assert.Equal({"警告: 强制卸载系统软件可导致无法开机！"}, Enter("Cancel"))
            Assert.Equal("0", App.Package("com.android.chrome")("installed"))
            Assert.EndsWith("[RTN]:" & vbCrLf & "Success" & vbCrLf & vbCrLf, m.resultArea.Text)

            ' In the bootloader only fastboot lists the phone; with no device at all the reconnect
            ' dialog still shows.
            App.SetKey("device.txt", "mode", "bootloader")
            App.Tab(7)
            App.WaitFor("当前模式：FASTBOOT" & vbCrLf & App.Serial & vbTab & "fastboot" & vbCrLf, Function() m.resultArea.Text)
            App.SetKey("device.txt", "mode", "off")
            ' The action handed to App.Tab puts the phone back in device mode, and the device list
            ' then returns.
            Assert.StartsWith("未检测到设备", App.Tab(7, New Action(Sub() App.SetKey("device.txt", "mode", "device")), "OK").Single)
            WaitForDevices()
        Finally
            App.Type(m.commandText, "")
        End Try
    End Sub

    ''' <summary>
    ''' Saves the settings on the settings tab and checks their effect on the terminal. It then
    ''' switches the PC-copy options, refresh time, theme, log and window opacity, and puts
    ''' everything back in Finally.
    ''' </summary>
    <Fact>
    Public Sub Job29_SettingsSavedAndApplied()
        Dim m = App.Main, s = My.MySettings.Default
        ' The colour scheme is kept so Finally can restore it.
        Dim scheme = m.SkinManager.ColorScheme
        App.Tab(8)
        Try
            App.UI(Sub()
                       m.AllowDg.Checked = True
                       m.ClearInput.Checked = True
                       m.ClearOutput.Checked = True
                   End Sub)
            App.Type(m.RePathOnPhone, "/sdcard/Music/")
            App.Click(m.SavaPath)
            App.UI(Sub() m.DSPI.SelectedItem = "电池管理")
            App.Click(m.SaveDefPage)
            s.Reload()
            Assert.True(s.allowDowngrade And s.clearI And s.clearO)
            Assert.Equal("/sdcard/Music/", s.pushFilePath)
            ' 4 is the index of the battery page, the same index App.Tab uses for it elsewhere.
            Assert.Equal(4, s.StartPageIndex)
            ' Only the start page gives a snack.
            Assert.Equal({"已设置默认启动页面"}, App.Snacks)

            App.Tab(7)
            WaitForDevices()
            App.Type(m.commandText, "adb shell getprop ro.product.brand")
            Enter()
            ' With clearing on, the output box holds only this command's result, and the command
            ' box is emptied.
            Assert.Equal("[SED]:" & vbCrLf & "adb shell getprop ro.product.brand" & vbCrLf & "[RTN]:" & vbCrLf & "Google" & vbCrLf & vbCrLf, m.resultArea.Text)
            Assert.Equal("", m.commandText.Text)
            App.Tab(8)
            Assert.True(m.AllowDg.Checked And m.ClearInput.Checked And m.ClearOutput.Checked)
            Assert.Equal("/sdcard/Music/", m.RePathOnPhone.Text)

            App.UI(Sub() m.PushToPc.Checked = True)
            ' The delete option can be used only while copying to the PC is on.
            Assert.True(m.PushToPcDel.Enabled)
            App.UI(Sub() m.PushToPcDel.Checked = True)
            Assert.True(s.PushToPc And s.PushToPcDel)
            App.UI(Sub() m.PushToPc.Checked = False)
            ' Unticking the copy option also unticks, disables and saves off the delete option.
            Assert.False(m.PushToPcDel.Checked Or m.PushToPcDel.Enabled Or s.PushToPc Or s.PushToPcDel)

            App.Type(m.FreshSpeedText, "2000")
            ' 2000 ms is accepted without a question.
            App.Click(m.FreshSpeedBtn)
            Assert.Contains("已设置刷新时间2000ms", App.Snacks)
            App.Type(m.FreshSpeedText, "500")
            Assert.Equal({"警告: 刷新率太高会增加额外CPU负载，影响结果准确性"}, App.Click(m.FreshSpeedBtn, "Cancel"))
            ' 500 raises a warning. Cancel empties the box and keeps the saved 2000.
            Assert.Equal("", m.FreshSpeedText.Text)
            s.Reload()
            Assert.Equal(2000, s.freshCpuSpeed)
            App.Type(m.FreshSpeedText, "500")
            App.Click(m.FreshSpeedBtn, "OK")
            s.Reload()
            Assert.Equal(500, s.freshCpuSpeed)

            Dim primaries As New List(Of Color)
            ' Each click moves to the next theme number and gives the CPU label its matching
            ' colour.
            For Each theme In {(1, Color.FromArgb(39, 50, 55)), (2, Color.FromArgb(0, 121, 107)), (3, Color.FromArgb(62, 81, 180)), (4, Color.FromArgb(231, 79, 64)), (5, Color.FromArgb(1, 152, 165))}
                App.Click(m.SwitchTheme)
                s.Reload()
                Assert.Equal(theme.Item1, s.DThemeNum)
                Assert.Equal(theme.Item2, m.cpu11Data.ForeColor)
                primaries.Add(m.SkinManager.ColorScheme.PrimaryColor)
            Next
            ' All five themes have different primary colours, and theme 3 has the one the program
            ' started with.
            Assert.Equal(5, primaries.Distinct.Count)
            Assert.Equal(App.Started("primary"), primaries(2))

            App.Tab(1)
            ' With no actions logged, the log button shows only a notice.
            Assert.Equal({"提示: 没有任何操作记录！"}, App.Click(m.LogInfo, "OK"))
            App.Tab(8)

            ' Opacity as shown and as saved, click by click, down until the button gives up, then up.
            Dim seen As New List(Of Double)
            For Each button In {m.ChangeOpaMinus, m.ChangeOpaPlus}
                For click = 1 To 15
                    ' Stops clicking once the button has disabled itself at its bound.
                    If Not button.Enabled Then Exit For
                    App.Click(button)
                    seen.Add(m.Opacity)
                    seen.Add(s.windowOpc)
                Next
                ' Each button must reach its bound within 15 clicks.
                Assert.False(button.Enabled, button.Name & " never reached its bound")
            Next
            Assert.Equal(1, m.Opacity, 2)
            s.Reload()
            Assert.Equal(1, s.windowOpc, 2)
            ' Every shown and saved opacity stays within 0.3 to 1, with a small margin for
            ' floating-point error.
            Assert.All(seen, Sub(opacity) Assert.InRange(opacity, 0.3 - 0.000001, 1.000001))
            ' At the top bound the minus button is enabled, and one step down enables the plus
            ' button again.
            Assert.True(m.ChangeOpaMinus.Enabled)
            App.Click(m.ChangeOpaMinus)
            Assert.True(m.ChangeOpaPlus.Enabled)
        Finally
            App.UI(Sub()
                       m.AllowDg.Checked = False
                       m.ClearInput.Checked = False
                       m.ClearOutput.Checked = False
                       m.PushToPc.Checked = False
                       m.DSPI.SelectedItem = "显示设置"
                       m.SaveDefPage.PerformClick()
                       m.FreshSpeedText.Text = "1500"
                       m.FreshSpeedBtn.PerformClick()
                       m.SkinManager.ColorScheme = scheme
                       ' The CPU label gets the colour of theme 3, the theme saved below.
                       m.ChangeCpuInfoColor(62, 81, 180)
                       m.Opacity = 0.9
                       m.ChangeOpaMinus.Enabled = True
                       m.ChangeOpaPlus.Enabled = True
                   End Sub)
            ' The private theme counter and opacity are reset too, so the next click starts from
            ' the same place as in a fresh window.
            SetField("colorNum", 0)
            SetField("opa", 0.9)
            s.pushFilePath = "/sdcard/"
            s.DThemeNum = 3
            s.windowOpc = 0.9
            ' Saved so the restored values survive a Reload in later tests.
            s.Save()
        End Try
    End Sub

    ''' <summary>
    ''' Clicking each link label on the about page opens its address through the shell, which prints
    ''' one line per call.
    ''' </summary>
    <Fact>
    Public Sub Job30_AboutPageLinksOpenThroughTheSystemShell()
        Dim m = App.Main
        Dim links = {(m.Label48, "https://space.bilibili.com/000000000"), (m.Label53, "http://www.coolapk.com/u/000000"), (m.Label55, "https://www.douyin.com/user/EXAMPLE_USER"),
                     (m.Label57, "https://www.author.example/"), (m.Label58, "https://video.example/u/100001"), (m.Label59, "https://code.example/author"), (m.Label60, "https://social.example/u/100002")}
        App.Tab(9)
        Dim lines = Printed(Sub()
                                For Each link In links
                                    ' Click is raised directly on each label.
                                    App.Raise(link.Item1, "Click", EventArgs.Empty)
                                Next
                            End Sub)
        ' Each line gives the verb, the address, two empty quoted arguments and show mode 1, in
        ' click order.
        Assert.Equal(links.Select(Function(l) "ShellExecuteA: open " & l.Item2 & " """" """" 1"), lines)
    End Sub

    ''' <summary>
    ''' GetReso and GetDens return the width and density, with overrides taking precedence over the
    ''' physical values. They also refresh the two labels.
    ''' </summary>
    <Fact>
    Public Sub Rules_WmSizeAndDensityWithAndWithoutOverrideAndTheDpConversion()
        Dim m = App.Main, width = 0, density = 0
        Dim read = Sub()
                       App.UI(Sub()
                                  ' Both run on the UI thread because they write the labels.
                                  width = m.GetReso()
                                  density = m.GetDens()
                              End Sub)
                   End Sub
        read()
        Assert.Equal((1080, 440), (width, density))
        Assert.Equal("分辨率：1080x2400|显示密度(DPI)：440   最小宽度(dp)：393", m.ResoNow.Text.Trim & "|" & m.DensNow.Text.Trim)
        App.SetKey("device.txt", "size_override", "720x1600")
        App.SetKey("device.txt", "density_override", "320")
        read()
        Assert.Equal((720, 320), (width, density))
        ' With both overrides, 720 × 160 / 320 = 360 dp.
        Assert.Equal("分辨率：720x1600|显示密度(DPI)：320   最小宽度(dp)：360", m.ResoNow.Text.Trim & "|" & m.DensNow.Text.Trim)
        App.SetKey("device.txt", "density_override", "")
        App.SetKey("device.txt", "density", "")
        read()
        ' With neither an override nor a physical density, the density is 0 and the label reads
        ' N/A.
        Assert.Equal((720, 0), (width, density))
        Assert.Equal("显示密度：N/A", m.DensNow.Text)

        ' dp = px * 160 / dpi and back, rounded to the nearest whole number.
        Assert.Equal(393, m.GetDensDP("440", 1080))
        ' 1080 × 160 / 440 = 392.7 rounds to 393, and 1080 × 160 / 420 = 411.4 rounds to 411.
        Assert.Equal(411, m.GetDensDP("420", 1080))
        ' 1080 × 160 / 411 = 420.4 rounds to 420, and 1080 × 160 / 360 = 480 exactly.
        Assert.Equal(420, m.GetDensDPI("411", 1080))
        Assert.Equal(480, m.GetDensDPI("360", 1080))
    End Sub

    ''' <summary>
    ''' Parses the battery dump with and without the max-charging-voltage line. It checks a negative
    ''' temperature, the error for a non-numeric level, and the home tab's shorter line.
    ''' </summary>
    <Fact>
    Public Sub Rules_BatteryLineWithAndWithoutAMaxChargingVoltageLine()
        Dim m = App.Main
        App.UI(Sub() m.GetBatSpecInfo())
        Assert.Equal("电量：85%  电压：4.123V  温度：31.2℃", m.BatSpec.Text)
        App.SetKey("battery.txt", "max_voltage", "")
        App.SetKey("battery.txt", "level", "7")
        App.SetKey("battery.txt", "voltage", "3402")
        App.SetKey("battery.txt", "temp", "-45")
        ' The dump really lacks the line, so the next parse runs without it.
        Assert.DoesNotContain("Max charging voltage", App.Adb(App.State, "shell dumpsys battery"))
        App.UI(Sub() m.GetBatSpecInfo())
        ' 3402 mV is 3.402V, and -45 tenths is -4.5℃.
        Assert.Equal("电量：7%  电压：3.402V  温度：-4.5℃", m.BatSpec.Text)
        App.SetKey("battery.txt", "level", "unknown")
        ' A level that is not a number gives an error dialog instead of a line.
        Assert.Equal({"ERROR: 无法获取电池信息！"}, App.UI(Sub() m.GetBatSpecInfo(), "OK"))
        App.SetKey("battery.txt", "level", "7")
        App.UI(Sub() m.batLabel.Text = "")
        App.Tab(0)
        ' The home tab shows the same three values without their labels.
        App.WaitFor("电池信息：7%  3.402V  -4.5℃", Function() m.batLabel.Text)
    End Sub

    ''' <summary>
    ''' Each input that is refused must send nothing and leave the earlier state in place.
    ''' </summary>
    <Fact>
    Public Sub Rules_RefusalsOfTheTerminalNonNumbersTheTemperatureAndAnExistingScriptName()
        Dim m = App.Main, mine = Path.Combine(Scripts, "rules.bat")
        App.Tab(7)
        WaitForDevices()
        Dim shown = m.resultArea.Text, mark = App.Mark()
        Try
            App.Type(m.commandText, "adb shell")
            ' "adb shell" with nothing after it is refused, and the output box keeps its text.
            Assert.Equal({"ERROR: shell后的命令为空！"}, Enter("OK"))
            Assert.Equal(shown, m.resultArea.Text)
            App.Type(m.commandText, "echo 你好")
            ' A command not starting with adb is refused; its box is emptied and it is not echoed.
            Assert.Equal({"ERROR: 非ADB命令！"}, Enter("OK"))
            Assert.Equal("", m.commandText.Text)
            Assert.DoesNotContain("你好", m.resultArea.Text)

            App.Tab(4)
            mark = App.Mark()
            App.Type(m.BatVol, "-273.16")
            ' -273.16 is below absolute zero (-273.15 ℃), so a second dialog follows the confirm
            ' and no battery set command is sent.
            Assert.Equal({"二次确认: 修改电池温度为 -273.16℃ ?", "?????: 开尔文的棺材板压不住了！"}, App.Click(m.ChangeBatVol, "OK", "OK"))
            Assert.DoesNotContain(App.Sent(mark), Function(l) l.Contains("battery set"))
            Assert.Empty(BatterySet())
            App.Type(m.BatVol, "")
            ' An empty temperature box is refused as not a number.
            Assert.Equal({"ERROR: 请输入数字！"}, App.Click(m.ChangeBatVol, "OK"))
            App.Tab(2)
            App.UI(Sub() m.DensType.SelectedIndex = 1)
            ' In dp mode an empty box is refused the same way.
            Assert.Equal({"ERROR: 请输入数字！"}, App.Click(m.ChangeDens, "OK"))
            App.UI(Sub() m.DensType.SelectedIndex = 0)
            App.Tab(5)
            App.Type(m.LockScrDura, "1分钟")
            Assert.Equal({"ERROR: 请输入数字！"}, App.Click(m.AutoLockScreen, "OK"))
            App.Tab(8)
            App.Type(m.FreshSpeedText, "500")
            App.Click(m.FreshSpeedBtn, "Cancel")
            ' 500 warns first. Cancel empties the box, as in Job29, and the empty box is then
            ' refused as not a number.
            Assert.Equal({"ERROR: 请输入数字！"}, App.Click(m.FreshSpeedBtn, "OK"))

            File.WriteAllText(mine, "rem mine")
            App.Tab(6)
            Dim form = Opened(Of newScriptFile2Gen)(m.NewScript)
            App.Type(form.TextBox1, "rules")
            App.Click(form.CreateNew)
            ' An existing script name gives a snack, leaves the file unchanged and keeps the form
            ' open.
            Assert.Equal({"文件已存在！"}, App.Snacks)
            Assert.Equal("rem mine", File.ReadAllText(mine))
            Assert.True(form.Visible)
        Finally
            CloseAll(Of newScriptFile2Gen)()
            File.Delete(mine)
            App.Type(m.commandText, "")
            App.Type(m.BatVol, "")
            App.Type(m.LockScrDura, "")
            ' The refresh box goes back to 1500 text only; nothing is sent.
            App.Type(m.FreshSpeedText, "1500")
        End Try
    End Sub
End Class
