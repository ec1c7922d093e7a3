' Turns the main form's tweak controls into adb command lines for the device whose serial is in
' ConnDevice.Text, passes each line to SC, and then reports back through SnackBar or Msgbox2. Most
' handlers write an Android settings key (secure, global or system) or call wm, dumpsys battery or
' pm, and the matching restore handlers reset or delete that same key. colorNum keeps its value
' between SwitchTheme clicks, and the charge-mode checkboxes uncheck one another, so their
' handlers set each other off. Option Compare Text makes the = and Select Case string matches
' below case-insensitive.
Option Compare Text
Imports System.Threading
Imports MaterialSkin
Partial Public Class Main
    Inherits MaterialSkin.Controls.MaterialForm

    Private Sub ChangeDens_Click(sender As Object, e As EventArgs) Handles ChangeDens.Click
        ' Because of Option Compare Text, an item reading "dpi" would also match here. In DPI mode
        ' DensNum.Text goes into the wm density command as typed, with no number check.
        If DensType.SelectedItem.ToString = "DPI" Then
            SC("adb -s " & ConnDevice.Text & " shell wm density " & DensNum.Text)
        Else
            If Not IsNumber(Me, DensNum.Text) Then Exit Sub
            ' Other modes run the number check first, then pass the entered value and the current
            ' resolution from GetReso to GetDensDPI and send its result as the density.
            SC("adb -s " & ConnDevice.Text & " shell wm density " & GetDensDPI(DensNum.Text, GetReso()))
        End If
        SnackBar(Me, "修改完成！", 3000)
        ' GetDens runs on a separate thread, so the click handler returns without waiting for the
        ' density to be read back.
        Dim th As New Thread(Sub() GetDens())
        th.Start()
    End Sub

    Private Sub ChangeReso_Click(sender As Object, e As EventArgs) Handles ChangeReso.Click
        ' The two boxes are joined as WIDTHxHEIGHT, so 1080 and 2400 give "wm size 1080x2400".
        SC("adb -s " & ConnDevice.Text & " shell wm size " & ResoX.Text & "x" & ResoY.Text)
        SnackBar(Me, "修改完成！", 3000)
    End Sub

    Private Sub RestoreDens_Click(sender As Object, e As EventArgs) Handles RestoreDens.Click
        SC("adb -s " & ConnDevice.Text & " shell wm density reset")
        SnackBar(Me, "已恢复默认", 3000)
    End Sub

    Private Sub RestoreReso_Click(sender As Object, e As EventArgs) Handles RestoreReso.Click
        SC("adb -s " & ConnDevice.Text & " shell wm size reset")
        SnackBar(Me, "已恢复默认", 3000)
    End Sub

    Private Sub DensType_SelectedIndexChanged(sender As Object, e As EventArgs) Handles DensType.SelectedIndexChanged
        ' Shows the chosen unit as the hint, so the entry box says whether the number is read as
        ' DPI or as the other mode.
        DensNum.Hint = DensType.SelectedItem.ToString
    End Sub

    Private Sub HideStaIco_Click(sender As Object, e As EventArgs) Handles HideStaIco.Click
        ' Each checked box adds its icon slot name with a trailing comma, and an unchecked box
        ' adds an empty string. The pieces are joined into one list further down.
        Dim zen As String
        If CheckButtonZEN.Checked = True Then
            zen = "volume,"
        Else
            zen = ""
        End If
        Dim bat As String
        If CheckButtonBAT.Checked = True Then
            bat = "battery,"
        Else
            bat = ""
        End If
        Dim nfclock As String
        If nfc.Checked = True Then
            nfclock = "nfc,"
        Else
            nfclock = ""
        End If
        Dim headset As String
        If CheckButtonear.Checked = True Then
            headset = "headset,"
        Else
            headset = ""
        End If
        Dim cast As String
        If CheckButtoncast.Checked = True Then
            cast = "cast,"
        Else
            cast = ""
        End If
        Dim mobile As String
        If CheckButtonMOBILE.Checked = True Then
            mobile = "mobile,"
        Else
            mobile = ""
        End If
        Dim wifi As String
        Dim clock As String
        If CheckButtontime.Checked = True Then
            clock = "clock,"
        Else
            clock = ""
        End If
        If CheckButtonWLAN.Checked = True Then
            wifi = "wifi,"
        Else
            wifi = ""
        End If
        Dim alarm As String
        Dim airplane As String
        Dim bluetooth As String
        Dim location As String
        If CheckButtonALARM.Checked = True Then
            alarm = "alarm_clock,"
        Else
            alarm = ""
        End If
        If CheckButtonAIR.Checked = True Then
            airplane = "airplane,"
        Else
            airplane = ""
        End If
        If CheckButtonBT.Checked = True Then
            bluetooth = "bluetooth,"
        Else
            bluetooth = ""
        End If
        If CheckButtonLOC.Checked = True Then
            location = "location,"
        Else
            location = ""
        End If
        ' The seconds flag is written on every click, either 1 or 0, so its checkbox always
        ' decides the outcome, whatever was set before.
        If CheckBox1.Checked = True Then
            SC("adb -s " & ConnDevice.Text & " shell settings put secure clock_seconds 1")
        Else
            SC("adb -s " & ConnDevice.Text & " shell settings put secure clock_seconds 0")
        End If
        ' The mapping is reversed here: a checked box writes 0 and turns rotation suggestions off.
        If CheckButtonROT.Checked = True Then
            SC("adb -s " & ConnDevice.Text & " shell settings put secure show_rotation_suggestions 0")
        Else
            SC("adb -s " & ConnDevice.Text & " shell settings put secure show_rotation_suggestions 1")
        End If
        ' settings put replaces the whole blacklist, so an icon whose box is now unchecked shows
        ' again. rotate and ime are always in the list. The order is fixed, not the order of the
        ' checks above: with only battery and wifi checked the value is
        ' "rotate,ime,battery,wifi,".
        SC("adb -s " & ConnDevice.Text & " shell settings put secure icon_blacklist rotate,ime," & zen & bat & clock & mobile & wifi & alarm & nfclock & headset & airplane & bluetooth & location & cast)
        SnackBar(Me, "完成", 3000)
    End Sub

    Private Sub IconMargin_SelectedIndexChanged(sender As Object, e As EventArgs) Handles IconMargin.SelectedIndexChanged
        ' The blank item does nothing, so moving the selection back to the placeholder sends no
        ' command. Each dp item writes its number, and the default item deletes the key.
        Select Case IconMargin.SelectedItem.ToString
            Case " "
            Case "0"
                SC("adb -s " & ConnDevice.Text & " shell settings put secure sysui_rounded_content_padding 0")
                SnackBar(Me, "完成", 3000)
            Case "5dp"
                SC("adb -s " & ConnDevice.Text & " shell settings put secure sysui_rounded_content_padding 5")
                SnackBar(Me, "完成", 3000)
            Case "10dp"
                SC("adb -s " & ConnDevice.Text & " shell settings put secure sysui_rounded_content_padding 10")
                SnackBar(Me, "完成", 3000)
            Case "15dp"
                SC("adb -s " & ConnDevice.Text & " shell settings put secure sysui_rounded_content_padding 15")
                SnackBar(Me, "完成", 3000)
            Case "20dp"
                SC("adb -s " & ConnDevice.Text & " shell settings put secure sysui_rounded_content_padding 20")
                SnackBar(Me, "完成", 3000)
            Case "30dp"
                SC("adb -s " & ConnDevice.Text & " shell settings put secure sysui_rounded_content_padding 30")
                SnackBar(Me, "完成", 3000)
            Case "默认"
                SC("adb -s " & ConnDevice.Text & " shell settings delete secure sysui_rounded_content_padding")
                SnackBar(Me, "完成", 3000)
        End Select
    End Sub

    Private Sub Killx_Click(sender As Object, e As EventArgs) Handles Killx.Click
        ' Sets the captive-portal check URLs, the time zone and the NTP server as four separate
        ' global settings. Each call is independent, so a failure in one does not stop the others.
        SC("adb -s " & ConnDevice.Text & " shell settings put global captive_portal_http_url ""http://connect.rom.miui.com/generate_204""")
        SC("adb -s " & ConnDevice.Text & " shell settings put global captive_portal_https_url ""https://connect.rom.miui.com/generate_204""")
        SC("adb -s " & ConnDevice.Text & " shell settings put global time_zone Asia/Shanghai")
        SC("adb -s " & ConnDevice.Text & " shell settings put global ntp_server ntp1.aliyun.com")
        ' The dialog tells the user to toggle airplane mode while on WiFi to see whether the new
        ' settings work.
        Msgbox2(Me, "操作完成！", "可在WiFi连接时手动开关飞行模式查看是否生效", "确定", False, "取消")
    End Sub

    Private Sub StaIconNum2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles StaIconNum2.SelectedIndexChanged
        ' Same pattern as the icon-margin list: the blank item is a no-op, 3 to 9 are written to
        ' sysui_qqs_count, and the default item deletes the key.
        Select Case StaIconNum2.SelectedItem.ToString
            Case " "
            Case "3"
                SC("adb -s " & ConnDevice.Text & " shell settings put secure sysui_qqs_count 3")
                SnackBar(Me, "完成", 3000)
            Case "4"
                SC("adb -s " & ConnDevice.Text & " shell settings put secure sysui_qqs_count 4")
                SnackBar(Me, "完成", 3000)
            Case "5"
                SC("adb -s " & ConnDevice.Text & " shell settings put secure sysui_qqs_count 5")
                SnackBar(Me, "完成", 3000)
            Case "6"
                SC("adb -s " & ConnDevice.Text & " shell settings put secure sysui_qqs_count 6")
                SnackBar(Me, "完成", 3000)
            Case "7"
                SC("adb -s " & ConnDevice.Text & " shell settings put secure sysui_qqs_count 7")
                SnackBar(Me, "完成", 3000)
            Case "8"
                SC("adb -s " & ConnDevice.Text & " shell settings put secure sysui_qqs_count 8")
                SnackBar(Me, "完成", 3000)
            Case "9"
                SC("adb -s " & ConnDevice.Text & " shell settings put secure sysui_qqs_count 9")
                SnackBar(Me, "完成", 3000)
            Case "默认"
                SC("adb -s " & ConnDevice.Text & " shell settings delete secure sysui_qqs_count")
                SnackBar(Me, "完成", 3000)
        End Select
    End Sub

    Private Sub HideNav_Click(sender As Object, e As EventArgs) Handles HideNav.Click
        ' With ExPkg empty the rule uses "*" for every app. Otherwise the box text goes after the
        ' "=" unchanged, so "com.a.b" gives immersive.navigation=com.a.b.
        If ExPkg.Text = "" Then
            ' policy_control holds one value, so this overwrites any status or full rule set by
            ' the two handlers below.
            SC("adb -s " & ConnDevice.Text & " shell settings put global policy_control immersive.navigation=*")
        Else
            SC("adb -s " & ConnDevice.Text & " shell settings put global policy_control immersive.navigation=" & ExPkg.Text)
        End If
        SnackBar(Me, "沉浸导航栏", 3000)
    End Sub

    Private Sub HideSta_Click(sender As Object, e As EventArgs) Handles HideSta.Click
        If ExPkg.Text = "" Then
            SC("adb -s " & ConnDevice.Text & " shell settings put global policy_control immersive.status=*")
        Else
            SC("adb -s " & ConnDevice.Text & " shell settings put global policy_control immersive.status=" & ExPkg.Text)
        End If
        SnackBar(Me, "沉浸状态栏", 3000)
    End Sub

    Private Sub HideBoth_Click(sender As Object, e As EventArgs) Handles HideBoth.Click
        If ExPkg.Text = "" Then
            SC("adb -s " & ConnDevice.Text & " shell settings put global policy_control immersive.full=*")
        Else
            SC("adb -s " & ConnDevice.Text & " shell settings put global policy_control immersive.full=" & ExPkg.Text)
        End If
        SnackBar(Me, "全部沉浸", 3000)
    End Sub

    Private Sub ReBoth_Click(sender As Object, e As EventArgs) Handles ReBoth.Click
        ' Writes immersive.full=null instead of deleting the key, and that replaces whichever
        ' navigation, status or full rule is stored.
        SC("adb -s " & ConnDevice.Text & " shell settings put global policy_control immersive.full=null")
        SnackBar(Me, "已恢复", 3000)
    End Sub

    Private Sub SwitchTheme_Click(sender As Object, e As EventArgs) Handles SwitchTheme.Click
        ' colorNum is advanced before the Select. A value of 5 is set back to 0 at the end, so the
        ' next click gives 1 and the cycle runs 1 to 5 and starts over.
        colorNum += 1
        Select Case colorNum
            Case 1
                SkinManager.ColorScheme = New ColorScheme(Primary.BlueGrey800, Primary.BlueGrey900, Primary.BlueGrey200, Accent.LightBlue200, TextShade.WHITE)
                ' Invalidate repaints the form with the new scheme. DThemeNum is saved right away
                ' so the chosen theme is stored in settings.
                Invalidate()
                My.Settings.DThemeNum = 1
                My.Settings.Save()
                ChangeCpuInfoColor(39, 50, 55)
            Case 2
                SkinManager.ColorScheme = New ColorScheme(Primary.Teal700, Primary.Teal800, Primary.Teal200, Accent.DeepOrange200, TextShade.WHITE)
                Invalidate()
                My.Settings.DThemeNum = 2
                My.Settings.Save()
                ChangeCpuInfoColor(0, 121, 107)
            Case 3
                SkinManager.ColorScheme = New ColorScheme(Primary.Indigo500, Primary.Indigo700, Primary.Indigo200, Accent.Pink200, TextShade.WHITE)
                Invalidate()
                My.Settings.DThemeNum = 3
                My.Settings.Save()
                ChangeCpuInfoColor(62, 81, 180)
            Case 4
                ' VB's RGB puts red in the lowest byte, so RGB(64, 78, 231) is &HE74E40. Read with
                ' red in the high byte, that is close to the (231, 79, 64) given to the CPU labels
                ' below.
                SkinManager.ColorScheme = New ColorScheme(RGB(64, 78, 231), RGB(35, 27, 228), RGB(200, 203, 239), RGB(35, 155, 37), TextShade.WHITE)
                Invalidate()
                My.Settings.DThemeNum = 4
                My.Settings.Save()
                ChangeCpuInfoColor(231, 79, 64)
            Case 5
                SkinManager.ColorScheme = New ColorScheme(RGB(166, 152, 1), RGB(142, 129, 0), RGB(224, 185, 221), RGB(34, 87, 254), TextShade.WHITE)
                Invalidate()
                My.Settings.DThemeNum = 5
                My.Settings.Save()
                ChangeCpuInfoColor(1, 152, 165)
        End Select
        ' The wrap runs after the Select, so theme 5 is applied before the counter goes back to 0.
        If colorNum = 5 Then colorNum = 0
    End Sub
    ''' <summary>
    ''' Looks up the labels cpu0Data to cpu11Data by name in MaterialCard3 and gives all twelve the
    ''' same colour. Each name must exist in that card's Controls, because a lookup that finds
    ''' nothing returns Nothing.
    ''' </summary>
    Sub ChangeCpuInfoColor(r As Integer, g As Integer, b As Integer)
        For i = 0 To 11
            MaterialCard3.Controls("cpu" & i & "Data").ForeColor = Color.FromArgb(r, g, b)
        Next
    End Sub

    Private Sub SetNoCharge_CheckedChanged(sender As Object, e As EventArgs) Handles SetNoCharge.CheckedChanged
        If SetNoCharge.Checked = True Then
            ' When one of these boxes was checked, unchecking it raises its own CheckedChanged,
            ' and for the wireless box that sends a battery reset. The status command comes after
            ' these lines, so such a reset cannot undo it.
            SetACCharge.Checked = False
            SetWirelessCharge.Checked = False
            SetUSBCharge.Checked = False
            SC("adb -s " & ConnDevice.Text & " shell dumpsys battery set status 1")
            SnackBar(Me, "模拟非充电", 3000)
        Else
            ' Unchecking this box resets all simulated battery values, including a level or
            ' temperature set with the buttons below.
            SC("adb -s " & ConnDevice.Text & " shell dumpsys battery reset")
            SnackBar(Me, "已恢复真实电池信息", 3000)
        End If
    End Sub

    Private Sub SetWirelessCharge_CheckedChanged(sender As Object, e As EventArgs) Handles SetWirelessCharge.CheckedChanged
        If SetWirelessCharge.Checked = True Then
            ' As in the no-charge handler, the boxes are unchecked before the set command, so any
            ' reset they set off runs first and the wireless flag survives.
            SetACCharge.Checked = False
            SetUSBCharge.Checked = False
            SetNoCharge.Checked = False
            SC("adb -s " & ConnDevice.Text & " shell dumpsys battery set wireless 1")
            SnackBar(Me, "模拟无线充电", 3000)
        Else
            SC("adb -s " & ConnDevice.Text & " shell dumpsys battery reset")
            SnackBar(Me, "已恢复真实电池信息", 3000)
        End If
    End Sub

    Private Sub RestoreBat_Click(sender As Object, e As EventArgs) Handles RestoreBat.Click
        SC("adb -s " & ConnDevice.Text & " shell dumpsys battery reset")
        SnackBar(Me, "已恢复真实电池信息", 3000)
    End Sub

    Private Sub ChangeBatPer_Click(sender As Object, e As EventArgs) Handles ChangeBatPer.Click
        ' The level is sent only when Msgbox2 returns "OK". BatPer.Text goes into the command as
        ' typed.
        If Msgbox2(Me, "二次确认", "修改电量为 " & BatPer.Text & "% ?", "确定", True, "取消") = "OK" Then
            SC("adb -s " & ConnDevice.Text & " shell dumpsys battery set level " & BatPer.Text)
            SnackBar(Me, "已修改电量为 " & BatPer.Text & "%", 3000)
        End If
    End Sub

    Private Sub ChangeBatVol_Click(sender As Object, e As EventArgs) Handles ChangeBatVol.Click
        Dim temp As Double
        ' Text that is not a number gets a message before the confirmation box appears.
        If Not IsNumber(Me, BatVol.Text) Then Exit Sub
        temp = CDbl(BatVol.Text)
        If Msgbox2(Me, "二次确认", "修改电池温度为 " & temp & "℃ ?", "确定", True, "取消") = "OK" Then
            ' A value below absolute zero only shows a joke dialog and sends nothing to the
            ' device.
            If temp < -273.15 Then
                Msgbox2(Me, "?????", "开尔文的棺材板压不住了！", "确定", False, "取消")
            Else
                ' The temperature is sent in tenths of a degree, so 25.5 becomes 255 and -40
                ' becomes -400. CInt rounds to the nearest whole number.
                SC("adb -s " & ConnDevice.Text & " shell dumpsys battery set temp " & CInt(temp * 10))
                SnackBar(Me, "已修改温度为 " & temp & "℃", 3000)
            End If
        End If
    End Sub

    Private Sub SysFontSlider_MouseMove(sender As Object, e As EventArgs) Handles SysFontSlider.MouseMove
        ' The slider value is scaled by 0.04, so 25 reads 1x and 50 reads 2x. Dragging only
        ' updates this label.
        FontSetInfo.Text = "设定倍数：" & SysFontSlider.Value * 0.04 & "x"
    End Sub

    Private Sub SysFontSlider_MouseUp(sender As Object, e As EventArgs) Handles SysFontSlider.MouseUp
        ' The font scale is sent only when the mouse button is released, using the same 0.04
        ' scale, so dragging does not send a command for each step.
        SC("adb -s " & ConnDevice.Text & " shell settings put system font_scale " & SysFontSlider.Value * 0.04)
        FontInfo.Text = "当前倍数：" & SysFontSlider.Value * 0.04 & "x"
        SnackBar(Me, "设定倍数：" & SysFontSlider.Value * 0.04 & "x", 2000)
    End Sub

    Private Sub WinAnmiSlider_MouseMove(sender As Object, e As EventArgs) Handles WinAnmiSlider.MouseMove
        ' Like the font slider, this only updates the label with the value times 0.04 while the
        ' mouse moves over it.
        AniSpeedW.Text = "窗口：" & WinAnmiSlider.Value * 0.04 & "x"
    End Sub

    Private Sub DuraAnmiSlider_MouseMove(sender As Object, e As EventArgs) Handles DuraAnmiSlider.MouseMove
        AniSpeedD.Text = "过渡：" & DuraAnmiSlider.Value * 0.04 & "x"
    End Sub

    Private Sub EnableAll_Click(sender As Object, e As EventArgs) Handles EnableAll.Click
        ' Each checkbox stands for one package, and each checked box gets its own pm enable call.
        ' DisableAll uses the same box-to-package pairs, so a new entry has to be added to both
        ' handlers.
        If bk.Checked = True Then
            SC("adb -s " & ConnDevice.Text & " shell pm enable com.google.android.apps.podcasts")
        End If
        If one.Checked = True Then
            SC("adb -s " & ConnDevice.Text & " shell pm enable com.google.android.apps.subscriptions.red")
        End If
        If gb.Checked = True Then
            SC("adb -s " & ConnDevice.Text & " shell pm enable com.google.android.inputmethod.latin")
        End If
        If pay.Checked = True Then
            SC("adb -s " & ConnDevice.Text & " shell pm enable com.google.android.apps.walletnfcrel")
        End If
        If gsf.Checked = True Then
            SC("adb -s " & ConnDevice.Text & " shell pm enable com.google.android.gsf")
        End If
        If ytb.Checked = True Then
            SC("adb -s " & ConnDevice.Text & " shell pm enable com.google.android.apps.youtube.music")
        End If
        If chm.Checked = True Then
            SC("adb -s " & ConnDevice.Text & " shell pm enable com.android.chrome")
        End If
        If store.Checked = True Then
            SC("adb -s " & ConnDevice.Text & " shell pm enable com.android.vending")
        End If
        If bt.Checked = True Then
            SC("adb -s " & ConnDevice.Text & " shell pm enable com.google.android.backuptransport")
        End If
        If gms.Checked = True Then
            SC("adb -s " & ConnDevice.Text & " shell pm enable com.google.android.gms")
        End If
        If sousuo.Checked = True Then
            SC("adb -s " & ConnDevice.Text & " shell pm enable com.google.android.googlequicksearchbox")
        End If
        If duo.Checked = True Then
            SC("adb -s " & ConnDevice.Text & " shell pm enable com.google.android.apps.tachyon")
        End If
        If dy.Checked = True Then
            SC("adb -s " & ConnDevice.Text & " shell pm enable com.google.android.videos")
        End If
        If map.Checked = True Then
            SC("adb -s " & ConnDevice.Text & " shell pm enable com.google.android.apps.maps")
        End If
        If xc.Checked = True Then
            SC("adb -s " & ConnDevice.Text & " shell pm enable com.google.android.apps.photos")
        End If
        If dri.Checked = True Then
            SC("adb -s " & ConnDevice.Text & " shell pm enable com.google.android.apps.docs")
        End If
        If yx.Checked = True Then
            SC("adb -s " & ConnDevice.Text & " shell pm enable com.google.android.gm")
        End If
        If yy.Checked = True Then
            SC("adb -s " & ConnDevice.Text & " shell pm enable com.google.android.music")
        End If
        SnackBar(Me, "已启用所选项", 3000)
    End Sub

    Private Sub DisableAll_Click(sender As Object, e As EventArgs) Handles DisableAll.Click
        ' pm disable-user disables each checked package for the user, and EnableAll's pm enable
        ' for the same box turns it back on.
        If bk.Checked = True Then
            SC("adb -s " & ConnDevice.Text & " shell pm disable-user com.google.android.apps.podcasts")
        End If
        If one.Checked = True Then
            SC("adb -s " & ConnDevice.Text & " shell pm disable-user com.google.android.apps.subscriptions.red")
        End If
        If gb.Checked = True Then
            SC("adb -s " & ConnDevice.Text & " shell pm disable-user com.google.android.inputmethod.latin")
        End If
        If pay.Checked = True Then
            SC("adb -s " & ConnDevice.Text & " shell pm disable-user com.google.android.apps.walletnfcrel")
        End If
        If gsf.Checked = True Then
            SC("adb -s " & ConnDevice.Text & " shell pm disable-user com.google.android.gsf")
        End If
        If ytb.Checked = True Then
            SC("adb -s " & ConnDevice.Text & " shell pm disable-user com.google.android.apps.youtube.music")
        End If
        If chm.Checked = True Then
            SC("adb -s " & ConnDevice.Text & " shell pm disable-user com.android.chrome")
        End If
        If store.Checked = True Then
            SC("adb -s " & ConnDevice.Text & " shell pm disable-user com.android.vending")
        End If
        If bt.Checked = True Then
            SC("adb -s " & ConnDevice.Text & " shell pm disable-user com.google.android.backuptransport")
        End If
        If gms.Checked = True Then
            SC("adb -s " & ConnDevice.Text & " shell pm disable-user com.google.android.gms")
        End If
        If sousuo.Checked = True Then
            SC("adb -s " & ConnDevice.Text & " shell pm disable-user com.google.android.googlequicksearchbox")
        End If
        If duo.Checked = True Then
            SC("adb -s " & ConnDevice.Text & " shell pm disable-user com.google.android.apps.tachyon")
        End If
        If dy.Checked = True Then
            SC("adb -s " & ConnDevice.Text & " shell pm disable-user com.google.android.videos")
        End If
        If map.Checked = True Then
            SC("adb -s " & ConnDevice.Text & " shell pm disable-user com.google.android.apps.maps")
        End If
        If xc.Checked = True Then
            SC("adb -s " & ConnDevice.Text & " shell pm disable-user com.google.android.apps.photos")
        End If
        If dri.Checked = True Then
            SC("adb -s " & ConnDevice.Text & " shell pm disable-user com.google.android.apps.docs")
        End If
        If yx.Checked = True Then
            SC("adb -s " & ConnDevice.Text & " shell pm disable-user com.google.android.gm")
        End If
        If yy.Checked = True Then
            SC("adb -s " & ConnDevice.Text & " shell pm disable-user com.google.android.music")
        End If
        ' The message shows even when no box is checked and no command was sent.
        SnackBar(Me, "已禁用所选项", 3000)
    End Sub

End Class
