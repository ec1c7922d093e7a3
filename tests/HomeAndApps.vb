' Tests of jobs 1 to 15 of JOBS.md (start, first-run notices, the home tab, the apps tab), then
' the rules they rest on: parsing of adb output and refusals.
<Collection("App")>
Public Class HomeAndApps
    ''' <summary>
    ''' Package name used by most jobs; the fixture phone already has it installed at versionCode
    ''' 7390300, as Job13's downgrade check relies on.
    ''' </summary>
    Const Bili = "tv.danmaku.bili"
    ''' <summary>
    ''' The operation log. Job09 reads only the text appended after the test starts, so earlier
    ''' entries never affect its comparison.
    ''' </summary>
    ReadOnly History As String = Path.Combine(Application.StartupPath, "Log", "history.txt")

    ''' <summary>
    ''' xUnit builds a new instance for each test, so every test starts from a freshly reset phone.
    ''' </summary>
    Public Sub New()
        App.ResetPhone()
    End Sub

    ' The serials listed in ConnDevice, as the user reads them.
    Shared Function Serials() As String
        ' Items are trimmed and joined with "|" so a whole device list compares as one string,
        ' e.g. the serial followed by "|R5CT20ABCDE" once a second phone is listed.
        Return String.Join("|", App.Main.ConnDevice.Items.Cast(Of String).Select(Function(serial) serial.Trim))
    End Function

    ''' <summary>
    ''' Queues the APKs for the file picker, then starts InstallApk on a new thread through App.UI,
    ''' answering each dialog with OK. The returned strings are the dialogs the caller compares
    ''' against the install summary.
    ''' </summary>
    Shared Function Install(ParamArray apks() As String) As List(Of String)
        App.Pick(apks)
        Return App.UI(Sub() Call New Threading.Thread(AddressOf App.Main.InstallApk).Start(), "OK")
    End Function

    <Fact>
    Public Sub Job01_StartOpensWithSavedSettingsRefusesWithoutKitAndWaitsForADevice()
        Assert.Equal("ADB工具箱", App.Main.Text)
        Assert.Equal("品牌：Google", App.Started("brand").ToString.Trim)
        Assert.Equal(App.Saved("StartPageIndex"), App.Started("tab"))
        Assert.Equal(Color.FromArgb(&HFF3F51B5), App.Started("primary"))
        Assert.Equal(Color.FromArgb(62, 81, 180), App.Started("cpu colour"))
        Assert.Equal(0.9, CDbl(App.Started("opacity")), 2)
        Assert.Equal("1500", App.Started("refresh rate"))

        ' Child is built with the names of kit files to leave out, as the refusal test below
        ' shows. Here all four are missing.
        Using run As New Child("AdbWinApi.dll", "adb.exe", "AdbWinUsbApi.dll", "Connector.cmd")
            run.Start()
            ' The missing-kit window check is passed to Click, so it runs while the quit dialog is
            ' being answered rather than after the child may have closed.
            run.Click("退出软件", Sub() Assert.NotEmpty(Child.Windows("运行组件缺失！请完整解压后再运行！")))
            Assert.True(run.Ended(10))
        End Using

        Using run As New Child()
            ' With usb set to 0 on the child's own phone, no device is attached, so the first
            ' reconnect still finds nothing.
            App.SetKey("device.txt", "usb", "0", run.Phone)
            run.Start()
            run.Click("重新连接")
            ' The phone is plugged in from the second click's callback, so the device appears
            ' while that reconnect dialog is handled.
            run.Click("重新连接", Sub() App.SetKey("device.txt", "usb", "1", run.Phone))
            ' commands.log lists the adb commands the child sent. A brand getprop proves the
            ' device was actually read after reconnecting.
            App.WaitFor(Function() File.ReadAllText(Path.Combine(run.State, "commands.log")).Contains("getprop ro.product.brand"), "the device read after reconnecting")
            ' Having found a device, the child must still be running rather than having quit.
            Assert.False(run.Ended(0))
        End Using
    End Sub

    <Fact>
    Public Sub Job02_FirstRunNoticesShowOnceEach()
        ' Tabs 3 and 6 are each visited twice so that a notice which failed to remember it was
        ' shown would appear twice.
        App.Tab(3)
        App.Tab(3)
        App.Tab(6)
        App.Tab(6)
        ' Reload so the assertions see the stored settings rather than cached values.
        My.MySettings.Default.Reload()
        ' Counts the notices containing a marker; each first-run notice must have appeared exactly
        ' once.
        Dim shown = Function(mark As String) App.Notices.Where(Function(notice) notice.Contains(mark)).Count
        Assert.Equal(1, shown("谨防倒卖"))
        Assert.InRange(CDbl(App.Started("free notice after")), 9, 20)
        Assert.False(My.MySettings.Default.showAlwaysFreeDiag)
        Assert.Equal(1, shown("Android 10"))
        Assert.False(My.MySettings.Default.ShowAndroid10)
        Assert.Equal(1, shown("初次使用请观看视频教程"))
        Assert.True(My.MySettings.Default.assHelp)
        Assert.True(My.MySettings.Default.miSafeDebug)

        ' A first run (default settings, so the home page) with a Xiaomi phone.
        Using run As New Child()
            ' A Xiaomi brand triggers a separate notice on a first run with default settings.
            App.SetKey("props.txt", "ro.product.brand", "Xiaomi", run.Phone)
            run.Start()
            run.Click("知道了")
            ' The pause gives the child time to show the notice again before the test checks that
            ' it did not.
            Threading.Thread.Sleep(3000)
            Assert.True(Child.Windows("知道了").Count = 0, "the Xiaomi notice showed again")
        End Using
    End Sub

    <Fact>
    Public Sub Job03_HomeListsTheDeviceAndShowsItsDetails()
        For Each prop In {"ro.product.brand=OnePlus", "ro.product.model=CPH2449", "ro.product.odm.name=salami", "ro.build.version.release=14", "ro.build.version.sdk=34",
                       "ro.build.fingerprint=OnePlus/CPH2449/OP594DL1:14/UKQ1.230924.001/R.1:user/release-keys", "ro.product.cpu.abi=arm64-v8a"}
            ' Each entry is split at its only "=" into key and value. None of the values contains
            ' another "=".
            App.SetKey("props.txt", Split(prop, "=")(0), Split(prop, "=")(1))
        Next
        App.SetKey("device.txt", "size_override", "720x1600")
        App.SetKey("device.txt", "density", "480")
        App.SetKey("battery.txt", "level", "64")
        App.SetKey("battery.txt", "voltage", "3987")
        App.SetKey("battery.txt", "temp", "287")
        ' Uptime 90061 s is 86400 (one day) + 3600 (one hour) + 61 s, shown as "1天1时1分".
        ' Similarly, voltage 3987 is shown as 3.987V and temp 287 as 28.7℃.
        File.WriteAllText(App.PhoneFile("/proc/uptime"), "90061.40 180000.00" & vbLf)
        Dim form = App.Main, onWorker As New List(Of Boolean), mark = App.Mark()
        ' Records whether each brand label change came from a non-UI thread. The assert after the
        ' wait requires every change to happen on the UI thread.
        Dim written As EventHandler = Sub() onWorker.Add(form.InvokeRequired)
        AddHandler form.brandlabel.TextChanged, written
        App.Tab(0)
        ' The home tab is opened twice, but the brand must be queried only once after the mark.
        App.Tab(0)
        ' The serial, board, SoC and kernel values come from the fixture phone's defaults, not
        ' from the keys set above.
        App.WaitFor("品牌：OnePlus|型号：CPH2449|代号：salami|系统：Android 14 (API34)|主板id：2471835620|平台： GS201|" &
                    "编译版本：OnePlus/CPH2449/OP594DL1:14/UKQ1.230924.001/R.1:user/release-keys|内核版本：5.10.157-android13-4-00001-g2b5c1a7d3e4f|" &
                    "CPU架构：arm64-v8a|分辨率：720x1600|显示密度：480|已开机：1天1时1分|电池信息：64%  3.987V  28.7℃",
                    Function() String.Join("|", {form.brandlabel, form.modelLabel, form.odmLabel, form.androidLabel, form.serialLabel, form.socLabel, form.buildLabel, form.linuxLabel,
                                                 form.archLabel, form.resoLabel, form.densLabel, form.startuplabel, form.batLabel}.Select(Function(label) label.Text.Trim)))
        RemoveHandler form.brandlabel.TextChanged, written
        Assert.Equal({False}, onWorker.Distinct)
        Assert.Single(App.Sent(mark), Function(line) line.Contains("getprop ro.product.brand"))
        Assert.Equal(App.Serial, Serials())
    End Sub

    <Fact>
    Public Sub Job04_CpuLabelsShowEachCoreAndHideMissingOnes()
        ' The phone files are edited while holding the lock on App.State.
        Using App.Lock(App.State)
            File.WriteAllText(App.PhoneFile("/sys/devices/system/cpu/cpu0/cpufreq/scaling_cur_freq"), "1200000" & vbLf)
            For Each core In {6, 7}
                ' Removing the cpu6 and cpu7 folders makes those cores missing, so their labels
                ' must hide.
                Directory.Delete(App.PhoneFile("/sys/devices/system/cpu/cpu" & core), True)
            Next
        End Using
        App.Tab(0)
        ' The card holds twelve labels, cpu0Data to cpu11Data, looked up by name.
        Dim labels = Enumerable.Range(0, 12).Select(Function(core) App.Main.MaterialCard3.Controls("cpu" & core & "Data")).ToList
        App.WaitFor("CPU 0: 1199|CPU 1: 1802|CPU 2: 1802|CPU 3: 1802|CPU 4: 2349|CPU 5: 2349",
                    Function() String.Join("|", labels.Where(Function(label) label.Visible).Select(Function(label) label.Text)))
        ' Every label from core 6 upwards stays hidden.
        Assert.All(labels.Skip(6), Sub(label) Assert.False(label.Visible))
    End Sub

    <Fact>
    Public Sub Job05_RefreshListsASecondPhoneAndSwitchingReadsIt()
        App.AddPhone("R5CT20ABCDE", "SM-S9180")
        App.Tab(0)
        App.Click(App.Main.RefreshDevices)
        Assert.Equal(App.Serial & "|R5CT20ABCDE", Serials())
        ' ConnText is checked at once, but the model label comes from a device read, so the test
        ' waits for it.
        App.UI(Sub() App.Main.ConnDevice.SelectedIndex = 1)
        Assert.Equal("设备信息：SM-S9180", App.Main.ConnText.Text.Trim)
        App.WaitFor("型号：SM-S9180", Function() App.Main.modelLabel.Text.Trim)
    End Sub

    <Fact>
    Public Sub Job06_RebootModesAfterConfirmation()
        App.Tab(0)
        Dim form = App.Main
        ' Each button is paired with the mode it must leave in device.txt.
        For Each reboot In {(form.RebootBtn, "device"), (form.PowerBtn, "off"), (form.RecBtn, "recovery"), (form.FBBtn, "bootloader"), (form.FBDBtn, "fastbootd"), (form.EDLBtn, "edl")}
            App.SetKey("device.txt", "mode", "device")
            ' Mode and uptime are reset on each pass so every reboot is judged alone. An uptime
            ' starting with 0.00 afterwards shows the phone restarted.
            File.WriteAllText(App.PhoneFile("/proc/uptime"), "5000.00 9000.00" & vbLf)
            ' Exactly one dialog, the 二次确认 confirmation, precedes each reboot.
            Assert.Equal("二次确认", Split(App.Click(reboot.Item1, "OK").Single, ":")(0))
            Assert.Equal(reboot.Item2, App.Key("device.txt", "mode"))
            Assert.StartsWith("0.00", File.ReadAllText(App.PhoneFile("/proc/uptime")))
        Next
        App.SetKey("device.txt", "mode", "device")
        Dim mark = App.Mark()
        ' Cancelling the confirmation must send no reboot command at all.
        App.Click(form.RebootBtn, "Cancel")
        Assert.DoesNotContain(App.Sent(mark), Function(line) line.Contains("reboot"))
    End Sub

    <Fact>
    Public Sub Job07_NetworkDebuggingConnectsOverTcpip()
        App.Tab(0)
        Dim onWorker As New List(Of Boolean)
        ' Records whether the device list's data source was replaced off the UI thread.
        Dim listed As EventHandler = Sub() onWorker.Add(App.Main.InvokeRequired)
        AddHandler App.Main.ConnDevice.DataSourceChanged, listed
        Dim said = App.Click(App.Main.LANDebug, "OK")
        Assert.StartsWith("连接成功！", said.Single)
        ' The phone is switched to tcpip on port 5555, then reached at its address on that port.
        Assert.Equal("5555", App.Key("device.txt", "tcpip"))
        Assert.Equal("127.0.0.1:5555", App.Key("device.txt", "tcp"))
        App.WaitFor(App.Serial & "|127.0.0.1:5555", AddressOf Serials)
        RemoveHandler App.Main.ConnDevice.DataSourceChanged, listed
        Assert.Equal({False}, onWorker.Distinct)
        ' The button keeps its connect caption while the USB entry is selected. Selecting the TCP
        ' entry turns it into 断开.
        Assert.Equal("网络调试", App.Main.LANDebug.Text)
        App.UI(Sub() App.Main.ConnDevice.SelectedIndex = 1)
        App.WaitFor("断开", Function() App.Main.LANDebug.Text)

        ' With a second phone plugged in, the chosen one is switched to tcpip and reached.
        Dim second = App.Phone("R58N91ABCD")
        ' The second phone has a WLAN address but no TCP entry yet, so connecting must switch this
        ' chosen phone, not the first, to tcpip.
        App.AddPhone("R58N91ABCD", "SM-A536B")
        App.SetKey("device.txt", "wlan", "127.0.0.2", second)
        App.SetKey("device.txt", "tcp", "", second)
        App.Click(App.Main.RefreshDevices)
        ' The phone is selected by its serial, since its position depends on the refreshed list
        ' order.
        App.UI(Sub() App.Main.ConnDevice.SelectedIndex = App.Main.ConnDevice.Items.Cast(Of String).ToList.FindIndex(Function(serial) serial.Trim = "R58N91ABCD"))
        Assert.StartsWith("连接成功！", App.Click(App.Main.LANDebug, "OK").Single)
        Assert.Equal("127.0.0.2:5555", App.Key("device.txt", "tcp", second))
    End Sub

    <Fact>
    Public Sub Job08_ForegroundAppAndAutoFill()
        ' focus holds package/activity, which the apps tab splits into pkg2 and act.
        App.SetKey("device.txt", "focus", Bili & "/tv.danmaku.bili.MainActivityV2")
        App.Tab(1)
        App.WaitFor(Bili, Function() App.Main.pkg2.Text.Trim)
        App.WaitFor("tv.danmaku.bili.MainActivityV2", Function() App.Main.act.Text.Trim)
        Try
            ' Auto-fill locks the package box and keeps it following the foreground app, as the
            ' later focus change shows.
            App.UI(Sub() App.Main.AutoFillPkg.Checked = True)
            Assert.False(App.Main.pkg.Enabled)
            App.WaitFor(Bili, Function() App.Main.pkg.Text.Trim)
            App.SetKey("device.txt", "focus", "com.tencent.mm/com.tencent.mm.ui.LauncherUI")
            App.WaitFor("com.tencent.mm", Function() App.Main.pkg.Text.Trim)
            App.Tab(1)
            Assert.True(App.Main.AutoFillPkg.Checked)
            ' Reload proves the checked state was saved, not just kept on screen.
            My.MySettings.Default.Reload()
            Assert.True(My.MySettings.Default.autoFill)
        Finally
            ' Unchecked again so later tests type into an enabled package box.
            App.UI(Sub() App.Main.AutoFillPkg.Checked = False)
        End Try
    End Sub

    <Fact>
    Public Sub Job09_PackageOperationsReachThePhoneAndTheLog()
        ' The launcher is remembered because force-stopping must return focus to it.
        Dim form = App.Main, launcher = App.Key("device.txt", "launcher")
        ' The log's current length, or 0 if absent, marks where this test's entries begin.
        Dim logged = If(File.Exists(History), File.ReadAllText(History).Length, 0)
        App.Tab(1)
        App.Type(form.pkg, Bili)
        App.Click(form.BanPkg, "OK")
        Assert.Equal("0", App.Package(Bili)("enabled"))
        App.Click(form.EnablePkg)
        Assert.Equal("1", App.Package(Bili)("enabled"))
        App.Click(form.OpenApk)
        Assert.StartsWith(Bili & "/", App.Key("device.txt", "focus"))
        App.Click(form.FCApk)
        Assert.Equal(launcher, App.Key("device.txt", "focus"))
        Dim mark = App.Mark()
        App.Click(form.WipeApk, "OK")
        Assert.Contains("adb -s 7e2b4c19 shell pm clear " & Bili, App.Sent(mark))
        App.Type(form.pkg, "org.mozilla.firefox")
        App.Click(form.KeepDataApk, "OK")
        ' Keep-data uninstall removes the package from the fixture entirely.
        Assert.Null(App.Package("org.mozilla.firefox"))
        App.Type(form.pkg, "com.tencent.mm")
        ' A third-party app needs a single confirmation to uninstall.
        Assert.Single(App.Click(form.UniApk, "OK"))
        Assert.Null(App.Package("com.tencent.mm"))
        App.Type(form.pkg, "com.android.chrome")
        ' A system app asks four times, and the answers are given in order. Afterwards the package
        ' keeps an entry marked installed 0 instead of disappearing.
        Dim asked = App.Click(form.UniApk, "OK", "OK", "OK", "Cancel")
        Assert.Equal({"二次确认", "检测到 com.android.chrome 为系统软件！", "警告！", "最后一次警告！"}, asked.Select(Function(dialog) Split(dialog, ":")(0)))
        Assert.Equal("0", App.Package("com.android.chrome")("installed"))

        Assert.Equal({"已禁用 " & Bili, "已启用 " & Bili, "已启动 " & Bili, "已停止 " & Bili, "已清除 " & Bili & " 数据", "已保留数据卸载 org.mozilla.firefox",
                      "已卸载 com.tencent.mm", "已卸载系统软件 com.android.chrome"}, App.Snacks)
        ' Each appended log line is split on spaces and its first field dropped, leaving the
        ' action and package to compare.
        Dim lines = File.ReadAllText(History).Substring(logged).Split({vbCrLf}, StringSplitOptions.RemoveEmptyEntries)
        Assert.Equal({"禁用 " & Bili, "启用 " & Bili, "运行 " & Bili, "强制停止 " & Bili, "清除数据 " & Bili, "卸载(保留数据) org.mozilla.firefox",
                      "卸载 com.tencent.mm", "卸载(系统软件) com.android.chrome"},
                     lines.Select(Function(line) String.Join(" ", line.Split({" "c}, StringSplitOptions.RemoveEmptyEntries).Skip(1))))
    End Sub

    <Fact>
    Public Sub Job10_ExtractApkAndReinstallARemovedSystemApp()
        Dim apk = Path.Combine(Application.StartupPath, "ApkExt", Bili & ".apk")
        ' Deleted first so the extraction check cannot pass on an earlier file.
        File.Delete(apk)
        App.Tab(1)
        App.Type(App.Main.pkg, Bili)
        Assert.Equal({"完成: 已保存 tv.danmaku.bili.apk 到ApkExt目录下。"}, App.Click(App.Main.ExtApk, "OK"))
        ' Fixture APKs are text files carrying a package= line.
        Assert.Contains("package=" & Bili, File.ReadAllText(apk))
        ' The button caption must return to its idle text once extraction ends.
        App.WaitFor("提取安装包", Function() App.Main.ExtApk.Text)

        App.SetPackage("com.android.chrome", "installed", "0")
        App.Type(App.Main.pkg, "com.android.chrome")
        ' A mouse-wheel event on the extract button reinstalls a removed system app.
        Assert.Equal({"完成: 已重新安装系统软件 com.android.chrome"}, App.Mouse(App.Main.ExtApk, "MouseWheel", MouseButtons.None, "OK"))
        Assert.Equal("1", App.Package("com.android.chrome")("installed"))
    End Sub

    <Fact>
    Public Sub Job11_AppInfoShowsVersionsSdkLevelsAndAbi()
        App.Tab(1)
        App.Type(App.Main.pkg, Bili)
        App.Click(App.Main.InfoApk)
        ' The info box is the only LongMsgBox open. It is closed in Finally so it cannot linger
        ' into other tests.
        Dim box = App.Forms.OfType(Of LongMsgBox).Single
        Try
            Assert.Equal("versionName=7.39.0|versionCode=7390300|minSdk=21|targetSdk=31|primaryCpuAbi=arm64-v8a", box.LoadData.Text.Replace(vbCrLf, "|"))
        Finally
            App.UI(Sub() box.Close())
        End Try
    End Sub

    <Fact>
    Public Sub Job12_BlockAndAllowUninstallByApiLevelForThirdPartyApps()
        Dim form = App.Main
        App.Tab(1)
        App.Type(form.pkg, Bili)
        Dim mark = App.Mark()
        ' On API 34 the block call expected is transaction 133 with i32 1.
        Assert.Equal({"状态: tv.danmaku.bili 当前可卸载，是否禁止卸载？"}, App.Click(form.PhbUniApk, "OK"))
        Assert.Equal("1", App.Package(Bili)("blocked"))
        Assert.Contains("已禁止卸载 " & Bili, App.Snacks)
        Assert.Contains("adb -s 7e2b4c19 shell service call package 133 s16 tv.danmaku.bili i32 1 i32 0", App.Sent(mark))

        ' On API 30 the allow call expected uses transaction 156 instead, so the code must be
        ' chosen by API level.
        App.SetKey("props.txt", "ro.build.version.sdk", "30")
        mark = App.Mark()
        Assert.Equal({"状态: tv.danmaku.bili 已被禁止卸载，是否允许？"}, App.Click(form.PhbUniApk, "OK"))
        Assert.Equal("0", App.Package(Bili)("blocked"))
        Assert.Contains("adb -s 7e2b4c19 shell service call package 156 s16 tv.danmaku.bili i32 0 i32 0", App.Sent(mark))

        App.SetKey("props.txt", "ro.build.version.sdk", "24")
        ' Level 24 is refused before any package check.
        Assert.Equal({"ERROR: 本功能不支持安卓7.1.2以下的系统"}, App.Click(form.PhbUniApk, "OK"))
        App.Type(form.pkg, "com.android.chrome")
        Assert.Equal({"ERROR: 本功能仅适用于第三方软件！"}, App.Click(form.PhbUniApk, "OK"))
        ' The system-app refusal leaves the blocked flag unchanged.
        Assert.Equal("0", App.Package("com.android.chrome")("blocked"))
    End Sub

    <Fact>
    Public Sub Job13_InstallApksCountingSuccessesAndHonouringDowngrade()
        Dim folder = App.Temp("apks")
        Dim notes = Path.Combine(folder, "notes.apk"), older = Path.Combine(folder, "bili-old.apk"), broken = Path.Combine(folder, "broken.apk")
        File.WriteAllText(notes, "package=com.example.notes" & vbLf & "versionCode=3" & vbLf & "versionName=1.2" & vbLf)
        File.WriteAllText(older, "package=tv.danmaku.bili" & vbLf & "versionCode=7000000" & vbLf & "versionName=7.0.0" & vbLf)
        File.WriteAllText(broken, "not an android package")
        ' notes installs fresh. older is a lower versionCode than the installed Bili. broken is
        ' not a package. Result: three tried, one success, two failures.
        Assert.Equal({"本次安装 3 个软件: 成功 1 个，失败 2 个"}, Install(notes, older, broken))
        Assert.Equal("3", App.Package("com.example.notes")("versionCode"))
        Assert.Equal("7390300", App.Package(Bili)("versionCode"))
        ' The downgrade failure reason is written to Log/file.txt.
        Assert.Contains("INSTALL_FAILED_VERSION_DOWNGRADE", File.ReadAllText(Path.Combine(Application.StartupPath, "Log", "file.txt")))
        App.Tab(8)
        Try
            ' With AllowDg checked the same older APK installs, lowering versionCode to 7000000.
            ' It is unchecked in Finally.
            App.UI(Sub() App.Main.AllowDg.Checked = True)
            Assert.Equal({"本次安装 1 个软件: 成功 1 个，失败 0 个"}, Install(older))
            Assert.Equal("7000000", App.Package(Bili)("versionCode"))
        Finally
            App.UI(Sub() App.Main.AllowDg.Checked = False)
        End Try
    End Sub

    <Fact>
    Public Sub Job14_SendFilesIntoTheSavedPushPath()
        Dim folder = App.Temp("files")
        File.WriteAllText(Path.Combine(folder, "a.txt"), "alpha")
        File.WriteAllText(Path.Combine(folder, "b.txt"), "beta")
        Dim s = My.MySettings.Default
        ' Single asserts there is exactly one user.config. Its text is kept so Finally can restore
        ' it.
        Dim config = Directory.GetFiles(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData), "user.config", SearchOption.AllDirectories).Single
        Dim kept = File.ReadAllText(config)
        ' Same pattern as Install: SendFile runs on its own thread and every dialog is answered
        ' with OK.
        Dim send = Function() App.UI(Sub() Call New Threading.Thread(AddressOf App.Main.SendFile).Start(), "OK")
        Try
            ' As at a first start: nothing saved until the first device read saves the settings.
            File.Delete(config)
            s.Reload()
            App.Tab(0)
            App.WaitFor(Function() File.Exists(config), "the first save of the settings")
            s.Reload()
            App.Tab(8)
            ' With defaults, the push path is /sdcard/.
            Assert.Equal("/sdcard/", App.Main.RePathOnPhone.Text)
            App.Pick(Path.Combine(folder, "a.txt"))
            Assert.Equal({"本次发送 1 个文件: 成功 1 个，失败 0 个"}, send())
            Assert.Equal("alpha", File.ReadAllText(App.PhoneFile("/sdcard/a.txt")))

            App.Type(App.Main.RePathOnPhone, "/sdcard/Download/")
            ' Saving the path makes the next send go to /sdcard/Download/.
            App.Click(App.Main.SavaPath)
            ' gone.txt does not exist, so three files are tried, two succeed and one fails.
            App.Pick(Path.Combine(folder, "a.txt"), Path.Combine(folder, "b.txt"), Path.Combine(folder, "gone.txt"))
            Assert.Equal({"本次发送 3 个文件: 成功 2 个，失败 1 个"}, send())
            Assert.Equal("alpha", File.ReadAllText(App.PhoneFile("/sdcard/Download/a.txt")))
            Assert.Equal("beta", File.ReadAllText(App.PhoneFile("/sdcard/Download/b.txt")))
        Finally
            File.WriteAllText(config, kept)
            s.Reload()
        End Try
    End Sub

    <Fact>
    Public Sub Job15_GoogleAppsDisabledAndEnabledTogether()
        Dim form = App.Main
        Dim google = {"com.google.android.gsf", "com.google.android.music", "com.google.android.apps.docs", "com.google.android.gm", "com.google.android.backuptransport",
                      "com.google.android.apps.maps", "com.google.android.apps.tachyon", "com.google.android.googlequicksearchbox", "com.google.android.gms",
                      "com.google.android.apps.photos", "com.google.android.videos", "com.google.android.apps.youtube.music", "com.android.chrome",
                      "com.google.android.inputmethod.latin", "com.google.android.apps.podcasts", "com.google.android.apps.walletnfcrel",
                      "com.google.android.apps.subscriptions.red", "com.android.vending"}
        ' Both arrays hold 18 entries. The last step relies on the map box controlling
        ' com.google.android.apps.maps.
        Dim boxes = {form.gsf, form.yy, form.dri, form.yx, form.bt, form.map, form.duo, form.sousuo, form.gms, form.xc, form.dy, form.ytb, form.chm, form.gb, form.bk, form.pay, form.one, form.store}
        App.Tab(1)
        Try
            App.UI(Sub() form.ChooseAll.Checked = True)
            Assert.All(boxes, Sub(box) Assert.True(box.Checked))
            App.Click(form.DisableAll)
            Assert.All(google, Sub(name) Assert.Equal("0", App.Package(name)("enabled")))
            ' A non-Google package serves as a control that bulk disabling must leave enabled.
            Assert.Equal("1", App.Package("com.android.settings")("enabled"))
            App.Click(form.EnableAll)
            Assert.All(google, Sub(name) Assert.Equal("1", App.Package(name)("enabled")))
            App.UI(Sub() form.ChooseAll.Checked = False)
            Assert.All(boxes, Sub(box) Assert.False(box.Checked))
            App.UI(Sub() form.map.Checked = True)
            App.Click(form.DisableAll)
            ' EnableAll re-enabled everything, so only maps, the one checked box, may be disabled
            ' now.
            Assert.Equal({"com.google.android.apps.maps"}, google.Where(Function(name) App.Package(name)("enabled") = "0"))
        Finally
            App.UI(Sub() form.map.Checked = False)
        End Try
    End Sub

    <Fact>
    Public Sub Rules_ParsingOfDeviceListForegroundWindowAndUptime()
        App.AddPhone("emulator-5554", "sdk_gphone64")
        App.SetKey("device.txt", "tcpip", "5555")
        App.SetKey("device.txt", "tcp", "127.0.0.1:5555")
        App.Tab(0)
        App.Click(App.Main.RefreshDevices)
        ' The USB serial comes first, then the TCP address, then the emulator.
        Assert.Equal(App.Serial & "|127.0.0.1:5555|emulator-5554", Serials())

        App.SetKey("device.txt", "focus", "com.tencent.mm/com.tencent.mm.plugin.webview.ui.tools.WebViewUI")
        ' True returns the package half of the focus, False the activity half, which is trimmed
        ' before comparing.
        Assert.Equal("com.tencent.mm", runCmd.GetPkg(True, App.Serial))
        Assert.Equal("com.tencent.mm.plugin.webview.ui.tools.WebViewUI", runCmd.GetPkg(False, App.Serial).Trim)
        App.SetKey("device.txt", "focus", "")
        ' An empty focus yields the "获取中..." placeholder instead of failing.
        Assert.Equal("获取中...", runCmd.GetPkg(False, App.Serial))

        ' GetTime takes whole seconds as text: 90061 gives 1 day, 1 hour and 1 minute, as in
        ' Job03.
        Assert.Equal("1天1时1分", runCmd.GetTime("90061"))
    End Sub

    <Fact>
    Public Sub Rules_RefusalsOfAMissingPackage()
        Dim form = App.Main
        App.Tab(1)
        App.Type(form.pkg, "com.example.missing")
        Dim mark = App.Mark()
        ' Every listed button refuses the missing package with the same message.
        For Each button In {form.EnablePkg, form.BanPkg, form.WipeApk, form.KeepDataApk, form.OpenApk, form.FCApk, form.ExtApk, form.InfoApk, form.PhbUniApk}
            Assert.Equal({"ERROR: com.example.missing不存在，请检查包名！"}, App.Click(button, "OK"))
        Next
        ' Uninstall confirms first and only then reports the package missing.
        Assert.Equal({"二次确认: 卸载 com.example.missing ?", "ERROR: com.example.missing 不存在！"}, App.Click(form.UniApk, "OK", "OK"))
        ' The only commands naming the package are pm path lookups, so nothing else reached the
        ' phone.
        Assert.All(App.Sent(mark).Where(Function(line) line.Contains("missing")), Sub(line) Assert.Contains(" pm path ", line))
        ' No operation succeeded, so no snack appeared.
        Assert.Empty(App.Snacks)
    End Sub

    <Fact>
    Public Sub Rules_StartEndsWithoutAnyKitFileOrWhenTheUserQuits()
        ' Each kit file is left out alone, and quitting from the warning must end the child.
        For Each missing In {"AdbWinApi.dll", "adb.exe", "AdbWinUsbApi.dll", "Connector.cmd"}
            Using run As New Child(missing)
                run.Start()
                run.Click("退出软件")
                Assert.True(run.Ended(10), "still running without " & missing)
            End Using
        Next
        Using run As New Child()
            ' With no device attached, quitting from the reconnect prompt must also end the child.
            App.SetKey("device.txt", "usb", "0", run.Phone)
            run.Start()
            run.Click("重新连接")
            run.Click("退出软件")
            Assert.True(run.Ended(10))
        End Using
    End Sub
End Class
