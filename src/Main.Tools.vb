Option Compare Text
Imports System.IO
Partial Public Class Main
    Inherits MaterialSkin.Controls.MaterialForm

    ''' <summary>
    ''' Only the label changes while dragging. The device is written in ProgAnmiSlider_MouseUp. One
    ''' slider step is 0.04x, so value 25 shows 1x.
    ''' </summary>
    Private Sub ProgAnmiSlider_MouseMove(sender As Object, e As EventArgs) Handles ProgAnmiSlider.MouseMove
        AniSpeedP.Text = "程序：" & ProgAnmiSlider.Value * 0.04 & "x"
    End Sub

    ''' <summary>
    ''' On release the scale is sent to the device first, then the label and a two-second snackbar
    ''' repeat it. For example, slider value 50 sends 2 for window_animation_scale.
    ''' </summary>
    Private Sub WinAnmiSlider_MouseUp(sender As Object, e As EventArgs) Handles WinAnmiSlider.MouseUp
        runCmd.SC("adb -s " & ConnDevice.Text & " shell settings put global window_animation_scale " & WinAnmiSlider.Value * 0.04)
        AniSpeedW.Text = "窗口：" & WinAnmiSlider.Value * 0.04 & "x"
        runCmd.SnackBar(Me, "窗口动画倍数：" & WinAnmiSlider.Value * 0.04 & "x", 2000)
    End Sub

    ''' <summary>
    ''' Same release pattern as the window slider, writing transition_animation_scale. GetAniSpeed
    ''' reads this setting back to place the slider when tab 5 opens.
    ''' </summary>
    Private Sub DuraAnmiSlider_MouseUp(sender As Object, e As EventArgs) Handles DuraAnmiSlider.MouseUp
        runCmd.SC("adb -s " & ConnDevice.Text & " shell settings put global transition_animation_scale " & DuraAnmiSlider.Value * 0.04)
        AniSpeedD.Text = "过渡：" & DuraAnmiSlider.Value * 0.04 & "x"
        runCmd.SnackBar(Me, "过渡动画倍数：" & DuraAnmiSlider.Value * 0.04 & "x", 2000)
    End Sub

    ''' <summary>
    ''' Writes animator_duration_scale on release. Dragging only updated the label, so the value
    ''' reaches the device here.
    ''' </summary>
    Private Sub ProgAnmiSlider_MouseUp(sender As Object, e As EventArgs) Handles ProgAnmiSlider.MouseUp
        runCmd.SC("adb -s " & ConnDevice.Text & " shell settings put global animator_duration_scale " & ProgAnmiSlider.Value * 0.04)
        AniSpeedP.Text = "程序：" & ProgAnmiSlider.Value * 0.04 & "x"
        runCmd.SnackBar(Me, "程序动画倍数：" & ProgAnmiSlider.Value * 0.04 & "x", 2000)
    End Sub

    ''' <summary>
    ''' IsNumber rejects the text before any prompt is shown. Msgbox2 returns "OK" for the confirm
    ''' button, and any other answer leaves the timeout unchanged.
    ''' </summary>
    Private Sub AutoLockScreen_Click(sender As Object, e As EventArgs) Handles AutoLockScreen.Click
        If Not runCmd.IsNumber(Me, LockScrDura.Text) Then Exit Sub
        Select Case runCmd.Msgbox2(Me, "二次确认", "修改自动锁屏时间为 " & LockScrDura.Text & "s ?", "确定", True, "取消")
            Case "OK"
                ' The field holds seconds and the setting takes milliseconds. The text is
                ' converted implicitly when multiplied, so "30" sends 30000.
                runCmd.SC("adb -s " & ConnDevice.Text & " shell settings put system screen_off_timeout " & LockScrDura.Text * 1000)
                runCmd.SnackBar(Me, "已修改自动锁屏时间为 " & LockScrDura.Text & "s", 3000)
                ' The value is read back from the device rather than echoing the input, so the
                ' label shows what was stored. For example, 30000 shows as 30 s.
                LockDuraNow.Text = "当前锁屏时间：" & Replace(runCmd.SC("adb -s " & ConnDevice.Text & " shell settings get system screen_off_timeout"), vbCrLf, "") / 1000 & " s"
        End Select
    End Sub

    ''' <summary>
    ''' Each key button sends one Android key code through InputKeyevent and shows a half-second
    ''' snackbar. Here 3 is the Home key.
    ''' </summary>
    Private Sub HomeBtn_Click(sender As Object, e As EventArgs) Handles HomeBtn.Click
        runCmd.InputKeyevent("3", ConnDevice.Text)
        runCmd.SnackBar(Me, "主页键", 500)
    End Sub

    Private Sub MulBtn_Click(sender As Object, e As EventArgs) Handles MulBtn.Click
        ' Key code 187 is the recent-apps key.
        runCmd.InputKeyevent("187", ConnDevice.Text)
        runCmd.SnackBar(Me, "多任务键", 500)
    End Sub

    ''' <summary>
    ''' Key code 4 is Back.
    ''' </summary>
    Private Sub BackBtn_Click(sender As Object, e As EventArgs) Handles BackBtn.Click
        runCmd.InputKeyevent("4", ConnDevice.Text)
        runCmd.SnackBar(Me, "返回键", 500)
    End Sub

    ''' <summary>
    ''' MouseUp is used instead of Click so the mouse button can be told apart. Left sends a short
    ''' power press (26), and right sends a long KEYCODE_POWER press, which opens the power menu.
    ''' </summary>
    Private Sub LSBtn_MouseUp(sender As Object, e As MouseEventArgs) Handles LSBtn.MouseUp
        Select Case e.Button
            Case MouseButtons.Left
                runCmd.InputKeyevent("26", ConnDevice.Text)
                runCmd.SnackBar(Me, "电源键", 500)
            Case MouseButtons.Right
                runCmd.InputLongKeyevent("KEYCODE_POWER", ConnDevice.Text)
                runCmd.SnackBar(Me, "关机菜单", 500)
        End Select
    End Sub
    ''' <summary>
    ''' Nothing runs here. Both power actions are handled in LSBtn_MouseUp.
    ''' </summary>
    Private Sub LSBtn_Click(sender As Object, e As EventArgs) Handles LSBtn.Click
    End Sub

    ''' <summary>
    ''' Key code 164 toggles mute. The volume buttons below use 24 for up and 25 for down.
    ''' </summary>
    Private Sub MuteBtn_Click(sender As Object, e As EventArgs) Handles MuteBtn.Click
        runCmd.InputKeyevent("164", ConnDevice.Text)
        runCmd.SnackBar(Me, "静音", 500)
    End Sub

    Private Sub VolPBtn_Click(sender As Object, e As EventArgs) Handles VolPBtn.Click
        runCmd.InputKeyevent("24", ConnDevice.Text)
        runCmd.SnackBar(Me, "音量+", 500)
    End Sub

    Private Sub VolMBtn_Click(sender As Object, e As EventArgs) Handles VolMBtn.Click
        runCmd.InputKeyevent("25", ConnDevice.Text)
        runCmd.SnackBar(Me, "音量-", 500)
    End Sub

    ''' <summary>
    ''' A left click saves the capture on the phone's /sdcard under a name built from the current
    ''' time to the second. A right click opens the local Screenshots folder.
    ''' </summary>
    Private Sub SCBtn_MouseUp(sender As Object, e As MouseEventArgs) Handles SCBtn.MouseUp
        Select Case e.Button
            Case MouseButtons.Left
                Dim fileName = Now.ToString("yyyy-MM-dd_HH-mm-ss")
                runCmd.SC("adb -s " & ConnDevice.Text & " shell /system/bin/screencap -p /sdcard/" & fileName & ".png")
                runCmd.SnackBar(Me, "已保存 " & fileName & ".png 在手机存储", 3000)
                ' The pull copies the file into the Screenshots folder under the start-up path.
                ' This runs before the optional delete so the picture exists on the PC first.
                If My.Settings.PushToPc = True Then
                    runCmd.SC("adb -s " & ConnDevice.Text & " pull /sdcard/" & fileName & ".png """ & Application.StartupPath & "\Screenshots""")
                    runCmd.SnackBar(Me, "已推送 " & fileName & ".png 到Screenshots目录", 3000)
                End If
                ' PushToPc_CheckedChanged clears and disables this option whenever pulling is off.
                ' Because of that, the phone copy is normally removed only after a pull.
                If My.Settings.PushToPcDel = True Then
                    runCmd.SC("adb -s " & ConnDevice.Text & " shell rm /sdcard/" & fileName & ".png")
                End If
            Case MouseButtons.Right
                Process.Start("Screenshots")
        End Select
    End Sub

    ''' <summary>
    ''' Each power-state action asks for confirmation first. Only the "OK" answer sends the command.
    ''' </summary>
    Private Sub RebootBtn_Click(sender As Object, e As EventArgs) Handles RebootBtn.Click
        Select Case runCmd.Msgbox2(Me, "二次确认", "重启?", "确定", True, "取消")

            Case "OK"
                runCmd.SC("adb -s " & ConnDevice.Text & " shell reboot")
                runCmd.SnackBar(Me, "已重启", 3000)
        End Select


    End Sub
    ''' <summary>
    ''' The "reboot bootloader" command restarts the device into fastboot. After that, tab 7 reports
    ''' through "fastboot devices" rather than adb.
    ''' </summary>
    Private Sub FBBtn_Click(sender As Object, e As EventArgs) Handles FBBtn.Click
        Select Case runCmd.Msgbox2(Me, "二次确认", "进入Fastboot模式?", "确定", True, "取消")
            Case "OK"
                runCmd.SC("adb -s " & ConnDevice.Text & " reboot bootloader")
                runCmd.SnackBar(Me, "已重启并进入Fastboot模式", 3000)
        End Select


    End Sub
    ''' <summary>
    ''' The "reboot recovery" command restarts the device into recovery mode.
    ''' </summary>
    Private Sub RecBtn_Click(sender As Object, e As EventArgs) Handles RecBtn.Click
        Select Case runCmd.Msgbox2(Me, "二次确认", "进入Recovery模式?", "确定", True, "取消")

            Case "OK"
                runCmd.SC("adb -s " & ConnDevice.Text & " reboot recovery")
                runCmd.SnackBar(Me, "已重启并进入Recovery模式", 3000)
        End Select


    End Sub
    ''' <summary>
    ''' The editor text is written over the selected script before launching, so unsaved edits are
    ''' what runs. FileBat was pointed at the Script folder when tab 6 opened. Process.Start hands
    ''' the .bat to the shell to execute.
    ''' </summary>
    Private Sub SAR_Click(sender As Object, e As EventArgs) Handles SAR.Click
        Dim scriptPath As String = Application.StartupPath & "\Script\" & FileBat.FileName
        File.WriteAllText(scriptPath, BatScript.Text)
        Process.Start(scriptPath)
        runCmd.SnackBar(Me, "已启动", 3000)
    End Sub
    ''' <summary>
    ''' The "reboot -p" command powers the device off.
    ''' </summary>
    Private Sub PowerBtn_Click(sender As Object, e As EventArgs) Handles PowerBtn.Click
        Select Case runCmd.Msgbox2(Me, "二次确认", "关机?", "确定", True, "取消")

            Case "OK"
                runCmd.SC("adb -s " & ConnDevice.Text & " reboot -p")
                runCmd.SnackBar(Me, "已关机", 3000)
        End Select
    End Sub
    ''' <summary>
    ''' Each simulation button opens its own form. These buttons stay disabled on tab 6 until a
    ''' script is chosen.
    ''' </summary>
    Private Sub TouchSimu_Click(sender As Object, e As EventArgs) Handles TouchSimu.Click
        TouchSimuCtl.Show()
    End Sub

    Private Sub ScriptSimu_Click(sender As Object, e As EventArgs) Handles ScriptSimu.Click
        runCtl2Gen.Show()
    End Sub

    Private Sub BtnSimu_Click(sender As Object, e As EventArgs) Handles BtnSimu.Click
        keySimu2Gen.Show()
    End Sub

    Private Sub SysSimu_Click(sender As Object, e As EventArgs) Handles SysSimu.Click
        sysCtl2Gen.Show()
    End Sub

    Private Sub SoftSimu_Click(sender As Object, e As EventArgs) Handles SoftSimu.Click
        softSimu2Gen.Show()
    End Sub

    ''' <summary>
    ''' time accumulates the elapsed run in seconds. For example, an Interval of 5000 adds 5 per
    ''' tick.
    ''' </summary>
    Private Sub TimerBat_Tick(sender As Object, e As EventArgs) Handles TimerBat.Tick
        time += TimerBat.Interval / 1000                    '此处除以1000，是为了将time的精度都转换到秒。以后会用到这样的转换 
        ' The seconds become a TimeSpan for the stamp. For example, 3725 gives 01:02:05.
        Dim ts As TimeSpan = New TimeSpan(TimeSpan.TicksPerSecond * time)
        'ts将time以秒为单位，转换为“时，分，秒”的格式
        Dim batInfo As String = ""
        Dim batLevel As String = ""
        Dim batTemp As String = ""
        Dim stamp As String = ts.Hours.ToString("00") & ":" & ts.Minutes.ToString("00") & ":" & ts.Seconds.ToString("00")
        Try
            ' findstr with two space-separated words matches lines containing either word.
            ' Splitting at "temperature:" leaves the level line in Arr(0) and the temperature
            ' value in Arr(1).
            batInfo = runCmd.SC("adb -s " & ConnDevice.Text & " shell dumpsys battery | findstr ""temperature: level:""")
            Arr = Split(batInfo, "temperature:")
            batLevel = Replace(Arr(0), "level:", "")
            ' The temperature comes in tenths of a degree. For example, 312 becomes 31.2.
            batTemp = Math.Round(Arr(1) / 10, 2)
            batSta.SelectedText = stamp & "        " & CInt(batLevel) & "            " & batTemp & vbCrLf
            batSta.Focus()
            batSta.ScrollToCaret()
        Catch
            batSta.SelectedText = stamp & "      设备已断开  " & vbCrLf
        End Try

    End Sub

    ''' <summary>
    ''' The charge options are kept exclusive by unchecking the others. If AC was checked, clearing
    ''' it runs SetACCharge_CheckedChanged, which sends "battery reset" before "set usb 1" is sent
    ''' here.
    ''' </summary>
    Private Sub SetUSBCharge_CheckedChanged(sender As Object, e As EventArgs) Handles SetUSBCharge.CheckedChanged
        If SetUSBCharge.Checked = True Then
            SetACCharge.Checked = False
            SetWirelessCharge.Checked = False
            SetNoCharge.Checked = False
            runCmd.SC("adb -s " & ConnDevice.Text & " shell dumpsys battery set usb 1")
            runCmd.SnackBar(Me, "模拟USB充电", 3000)
        Else
            ' Unchecking drops every simulated battery value. The device returns to its real
            ' readings.
            runCmd.SC("adb -s " & ConnDevice.Text & " shell dumpsys battery reset")
            runCmd.SnackBar(Me, "已恢复真实电池信息", 3000)
        End If
    End Sub

    ''' <summary>
    ''' This mirrors the USB handler. Clearing a checked USB box first triggers that handler's
    ''' reset, and then "set ac 1" is sent.
    ''' </summary>
    Private Sub SetACCharge_CheckedChanged(sender As Object, e As EventArgs) Handles SetACCharge.CheckedChanged
        If SetACCharge.Checked = True Then
            SetWirelessCharge.Checked = False
            SetUSBCharge.Checked = False
            SetNoCharge.Checked = False
            runCmd.SC("adb -s " & ConnDevice.Text & " shell dumpsys battery set ac 1")
            runCmd.SnackBar(Me, "模拟直流充电", 3000)
        Else
            runCmd.SC("adb -s " & ConnDevice.Text & " shell dumpsys battery reset")
            runCmd.SnackBar(Me, "已恢复真实电池信息", 3000)
        End If

    End Sub

    ''' <summary>
    ''' The setting is saved on every change. Tab 8 loads the box from this setting when selected,
    ''' so the two stay in step.
    ''' </summary>
    Private Sub AllowDg_CheckedChanged(sender As Object, e As EventArgs) Handles AllowDg.CheckedChanged
        If AllowDg.Checked = True Then
            My.Settings.allowDowngrade = True
        Else
            My.Settings.allowDowngrade = False
        End If
        My.Settings.Save()
    End Sub

    ''' <summary>
    ''' The path is stored as typed, with no check.
    ''' </summary>
    Private Sub SavaPath_Click(sender As Object, e As EventArgs) Handles SavaPath.Click
        My.Settings.pushFilePath = RePathOnPhone.Text
        My.Settings.Save()
    End Sub

    ''' <summary>
    ''' The stored index is the one Main_Load reads into defPage and the tab control at the next
    ''' launch.
    ''' </summary>
    Private Sub SaveDefPage_Click(sender As Object, e As EventArgs) Handles SaveDefPage.Click
        My.Settings.StartPageIndex = defPage
        My.Settings.Save()
        runCmd.SnackBar(Me, "已设置默认启动页面", 3000)
    End Sub

    ''' <summary>
    ''' Clearing the output happens before any check, so a rejected command still empties the result
    ''' area.
    ''' </summary>
    Private Sub commandText_KeyDown(Sender As Object, e As KeyEventArgs) Handles commandText.KeyDown
        If e.KeyCode = Keys.Enter Then
            If My.Settings.clearO = True Then
                resultArea.Text = ""
            End If
            ' Option Compare Text makes this comparison ignore case, so "ADB SHELL" is also
            ' stopped.
            If commandText.Text = "adb shell" Then
                runCmd.Msgbox2(Me, "ERROR", "shell后的命令为空！", "确定", False, "取消")
                Exit Sub
            End If

            If commandText.Text.Contains("--user 0") Then
                ' In this prompt the "OK" button is the one that cancels, so confirming aborts.
                ' Only the second button lets the command run.
                Select Case runCmd.Msgbox2(Me, "警告", "强制卸载系统软件可导致无法开机！", "取消操作", True, "继续卸载")
                    Case "OK"
                        Exit Sub
                End Select
            End If

            ' Commands that do not start with "adb" are refused, and the input is cleared.
            If commandText.Text.StartsWith("adb") Then

            Else
                Select Case runCmd.Msgbox2(Me, "ERROR", "非ADB命令！", "确定", False, "取消")
                    Case "OK"
                        commandText.Text = ""
                End Select
                Exit Sub
            End If

            ' SelectedText inserts at the caret. resultArea_TextChanged moves the caret to the end
            ' after each change, so the sent command and its reply are appended in order.
            resultArea.SelectedText = "[SED]:" & vbCrLf & commandText.Text & vbCrLf
            resultArea.SelectedText = "[RTN]:" & vbCrLf & runCmd.SC(commandText.Text) & vbCrLf
            commandText.isFocused = True
            If My.Settings.clearI = True Then
                commandText.Text = ""
            End If
        End If
    End Sub

    ''' <summary>
    ''' This keeps the caret at the end so every SelectedText write appends. It also returns focus
    ''' to the command line for the next entry.
    ''' </summary>
    Private Sub resultArea_TextChanged(sender As Object, e As EventArgs) Handles resultArea.TextChanged
        resultArea.SelectionStart = resultArea.Text.Length
        resultArea.ScrollToCaret()
        commandText.Focus()
    End Sub

    ''' <summary>
    ''' The setting is persisted at once. commandText_KeyDown reads it after each command to decide
    ''' whether to clear the input.
    ''' </summary>
    Private Sub ClearInput_CheckedChanged(sender As Object, e As EventArgs) Handles ClearInput.CheckedChanged
        If ClearInput.Checked = True Then
            My.Settings.clearI = True
        Else
            My.Settings.clearI = False
        End If
        My.Settings.Save()
    End Sub

    ''' <summary>
    ''' commandText_KeyDown reads this setting before running a command to decide whether to clear
    ''' earlier output.
    ''' </summary>
    Private Sub ClearOutput_CheckedChanged(sender As Object, e As EventArgs) Handles ClearOutput.CheckedChanged
        If ClearOutput.Checked = True Then
            My.Settings.clearO = True
        Else
            My.Settings.clearO = False
        End If
        My.Settings.Save()
    End Sub

    Private Sub MaterialButton9_Click(sender As Object, e As EventArgs)
        runCmd.JumpWeb("https://www.toolbox-site.example/joingroup/")
    End Sub

    Private Sub TabPage2_Click(sender As Object, e As EventArgs) Handles TabPage2.Click

    End Sub

    ''' <summary>
    ''' While checked, pkg is disabled and ReadAct copies the foreground package into it every
    ''' second. Unchecking clears pkg so an auto-filled name is not reused by mistake.
    ''' </summary>
    Private Sub AutoFillPkg_CheckedChanged(sender As Object, e As EventArgs) Handles AutoFillPkg.CheckedChanged
        If AutoFillPkg.Checked = True Then
            My.Settings.autoFill = True
            pkg.Enabled = False
            pkg.Hint = "软件包名(关闭自动填充可手动输入)"

            My.Settings.Save()
        Else
            pkg.Enabled = True
            My.Settings.autoFill = False
            pkg.Hint = "软件包名"
            My.Settings.Save()
            pkg.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Turning pulls off also clears and disables deletion. This way the screenshot handler never
    ''' deletes a phone copy that was not pulled.
    ''' </summary>
    Private Sub PushToPc_CheckedChanged(sender As Object, e As EventArgs) Handles PushToPc.CheckedChanged
        If PushToPc.Checked = True Then
            My.Settings.PushToPc = True
            PushToPcDel.Enabled = True
        Else
            My.Settings.PushToPc = False
            PushToPcDel.Enabled = False
            PushToPcDel.Checked = False
            My.Settings.PushToPcDel = False
        End If
    End Sub

    Private Sub PushToPcDel_CheckedChanged(sender As Object, e As EventArgs) Handles PushToPcDel.CheckedChanged
        If PushToPcDel.Checked = True Then
            My.Settings.PushToPcDel = True
        Else
            My.Settings.PushToPcDel = False
        End If
    End Sub

    ''' <summary>
    ''' The log path is relative. When the file is missing, Process.Start throws and the catch
    ''' reports that there are no records.
    ''' </summary>
    Private Sub LogInfo_Click(sender As Object, e As EventArgs) Handles LogInfo.Click
        Try
            Process.Start("Log\history.txt")
        Catch
            runCmd.Msgbox2(Me, "提示", "没有任何操作记录！", "确定", False, "取消")
        End Try

    End Sub

    Private Sub TabPage10_Click(sender As Object, e As EventArgs) Handles TabPage10.Click

    End Sub

    ''' <summary>
    ''' The action continues only when GetApkExist returns True and the package name appears in the
    ''' "pm list package -3" output.
    ''' </summary>
    Private Sub PhbUniApk_Click(sender As Object, e As EventArgs) Handles PhbUniApk.Click
        If Not GetApkExist() Then
            runCmd.Msgbox2(Me, "ERROR", pkg.Text & "不存在，请检查包名！", "确定", False, "取消")
            Exit Sub
        End If
        Dim thirdPartyList As String = runCmd.SC("adb -s " & ConnDevice.Text & " shell pm list package -3")
        If thirdPartyList.Contains(pkg.Text) Then

        Else
            runCmd.Msgbox2(Me, "ERROR", "本功能仅适用于第三方软件！", "确定", False, "取消")
            Exit Sub
        End If

        Dim sdk As Object '系统版本
        Dim getBlockCommand As String '完整第一条命令
        Dim setBlockCode As Int32 = 0 '第一次调用值实体
        Dim getBlockCode As Int32 '第二次调用值实体
        Dim state As String '状态信息
        sdk = Int(runCmd.SC("adb -s " & ConnDevice.Text & " shell getprop ro.build.version.sdk"))
        ' Each supported API level maps to the transaction number used to set the block. Levels
        ' below 25 or above 35 stop with a message.
        Select Case sdk
            Case < 25
                runCmd.Msgbox2(Me, "ERROR", "本功能不支持安卓7.1.2以下的系统", "知道了", False, "取消")
                Exit Sub
            Case 25
                setBlockCode = 145
            Case 26
                setBlockCode = 151
            Case 27
                setBlockCode = 151
            Case 28
                setBlockCode = 152
            Case 29
                setBlockCode = 151
            Case 30
                setBlockCode = 156
            Case 31
                setBlockCode = 136
            Case 32
                setBlockCode = 136
            Case 33
                setBlockCode = 133
            Case 34
                setBlockCode = 134
            Case 35
                setBlockCode = 138
            Case > 35
                runCmd.Msgbox2(Me, "ERROR", "本功能不支持安卓15以上的系统", "知道了", False, "取消")
                Exit Sub
        End Select

        ' The query transaction is the set transaction plus one. For example, API 30 sets with 156
        ' and queries with 157.
        getBlockCode = setBlockCode + 1
        getBlockCommand = "adb -s " & ConnDevice.Text & " shell service call package " & getBlockCode & " s16 " & pkg.Text & " i32 0"
        ' Any "1" in the parcel reply text is taken to mean uninstall is currently blocked.
        If runCmd.SC(getBlockCommand).Contains("1") Then
            state = "已被禁止卸载，是否允许？"
            Select Case runCmd.Msgbox2(Me, "状态", pkg.Text & " " & state, "允许", True, "取消")
                Case "OK"
                    ' This call differs from the blocking call only in its first i32, which is 0
                    ' here and 1 there.
                    runCmd.SC("adb -s " & ConnDevice.Text & " shell service call package " & setBlockCode & "  s16  " & pkg.Text & " i32 0 i32 0")
                    runCmd.SnackBar(Me, "已允许卸载 " & pkg.Text, 3000)
            End Select
        Else
            state = "当前可卸载，是否禁止卸载？"
            Select Case runCmd.Msgbox2(Me, "状态", pkg.Text & " " & state, "禁止", True, "取消")
                Case "OK"
                    runCmd.SC("adb -s " & ConnDevice.Text & " shell service call package " & setBlockCode & "  s16  " & pkg.Text & " i32 1 i32 0")
                    ' The state is queried again after blocking. Success is reported only if the
                    ' query now shows the block, and otherwise the feature is reported as
                    ' unsupported.
                    If runCmd.SC("adb -s " & ConnDevice.Text & " shell service call package " & getBlockCode & " s16 " & pkg.Text & " i32 0").Contains("1") Then
                        runCmd.SnackBar(Me, "已禁止卸载 " & pkg.Text, 3000)
                    Else
                        runCmd.SnackBar(Me, "当前系统不允许此操作，本功能不可用！" & pkg.Text, 3000)
                    End If
            End Select
        End If

    End Sub

    ''' <summary>
    ''' This switches to the compact layout by hiding the side cards and moving the remaining card
    ''' left. windowWidth is changed, not only Width, because Main_Activated restores Width from
    ''' windowWidth on every activation.
    ''' </summary>
    Private Sub Label36_Click(sender As Object, e As EventArgs) Handles Label36.Click
        Label14.Visible = False
        MaterialCard4.Visible = False
        MaterialCard13.Visible = False
        Label15.Visible = False
        Label36.Left = 40
        MaterialCard9.Left = 40
        windowWidth = 450
        Me.Width = windowWidth
        Me.WindowState = FormWindowState.Minimized
        Me.WindowState = FormWindowState.Normal
    End Sub

    Private Sub TabPage4_Click(sender As Object, e As EventArgs) Handles TabPage4.Click

    End Sub

    ''' <summary>
    ''' Main_Load and GetDeviceData show "断开" for serials containing ":" or "tcp". A successful
    ''' disconnect ends the process through End. Any other reply falls through to connecting again.
    ''' </summary>
    Private Sub LANDebug_Click(sender As Object, e As EventArgs) Handles LANDebug.Click
        If LANDebug.Text = "断开" Then
            Dim disc As String = runCmd.SC("adb -s " & ConnDevice.Text & " disconnect " & ConnDevice.Text)
            If disc.Contains("disconnected") Then
                runCmd.Msgbox2(Me, "完成", "已断开 " & ConnDevice.Text & "。请重启软件！", "确定", False, "退出软件")
                End
            End If
        End If
        ' The caption is restored right after Start, without waiting for RunLANADB to finish.
        LANDebug.Text = "连接中..."
        Dim thread As New Threading.Thread(AddressOf RunLANADB)
        thread.Start()
        LANDebug.Text = "网络调试"
    End Sub
    ''' <summary>
    ''' Runs on a worker thread. The first inet line is cut at "/" and stripped of "inet " and
    ''' spaces, so "inet &lt;addr&gt;/24 brd ..." yields "&lt;addr&gt;".
    ''' </summary>
    Public Sub RunLANADB()
        Dim ip As String = Replace(Replace(Split(runCmd.SC("adb -s " & ConnDevice.Text & " shell ip addr show to 0.0.0.0/0 scope global | findstr inet"), "/")(0), "inet ", ""), " ", "")
        ' adbd restarts listening on TCP port 5555, and "adb connect" without a port uses 5555.
        ' Success is judged by the words "restarting" and "connected" in the replies.
        If runCmd.SC("adb -s " & ConnDevice.Text & " tcpip 5555").Contains("restarting") Then
            If runCmd.SC("adb connect " & ip).Contains("connected") Then
                runCmd.Msgbox2(Me, "连接成功！", "请在列表内选择网络设备，连接后即可断开数据线！", "确定", False, "确定")
                ' The refresh is marshalled to the window's thread because this method runs on a
                ' worker.
                Invoke(Sub() RefreshDevices.PerformClick())
            Else
                runCmd.Msgbox2(Me, "连接失败！", "手机与电脑必须处于同一局域网，请检查网络设置！", "确定", False, "确定")
            End If
        End If
    End Sub
    Private Sub ConnText_Click(sender As Object, e As EventArgs) Handles ConnText.Click

    End Sub

    Private Sub Label15_Click(sender As Object, e As EventArgs) Handles Label15.Click

    End Sub

    Private Sub Label48_Click(sender As Object, e As EventArgs) Handles Label48.Click
        runCmd.JumpWeb("https://space.bilibili.com/000000000")
    End Sub

    Private Sub Label53_Click(sender As Object, e As EventArgs) Handles Label53.Click
        runCmd.JumpWeb("http://www.coolapk.com/u/000000")
    End Sub

    Private Sub Label55_Click(sender As Object, e As EventArgs) Handles Label55.Click
        runCmd.JumpWeb("https://www.douyin.com/user/EXAMPLE_USER")
    End Sub

    Private Sub BackBtn_Click_1(sender As Object, e As EventArgs) Handles BackBtn.Click

    End Sub

    Private Sub MouseHint_Click(sender As Object, e As EventArgs) Handles MouseHint.Click

    End Sub

    ''' <summary>
    ''' diagTicks counts timer ticks. The exact test makes the notice appear only on the tenth tick,
    ''' and clearing the saved flag stops it at later launches.
    ''' </summary>
    Private Sub TimerDiag_Tick(sender As Object, e As EventArgs) Handles TimerDiag.Tick
        diagTicks += 1
        If diagTicks = 10 And My.Settings.showAlwaysFreeDiag = True Then
            runCmd.Msgbox2(Me, "本工具永久免费，谨防倒卖！", "点击【我了解这是免费软件】查看官网与作者主页，且下次不再提示", "我了解这是免费软件", False, "取消")
            runCmd.JumpWeb("https://www.toolbox-site.example")
            runCmd.JumpWeb("https://space.bilibili.com/000000000")
            My.Settings.showAlwaysFreeDiag = False
            My.Settings.Save()
        End If

    End Sub


End Class
