' Runs adb commands against the device whose serial is in ConnDevice: it reads battery, screen
' density and resolution, and acts on the package named in pkg (enable, disable, clear, uninstall,
' launch, stop, inspect, extract), or installs APKs and pushes files. Each command goes through
' runCmd.SC, and its returned text is judged by Contains or Split on fixed markers. Results go to
' labels through SetOnUI, or to Msgbox2 and SnackBar, and package actions are appended to
' Log\history.txt. Install, send and extract run on worker threads that read OpenFileDialog1,
' ConnDevice and pkg after the click handler starts them, and all three write Log\file.txt. Option
' Compare Text makes the string = comparisons here ignore case, such as the "OK"/"Cancel" checks.
Option Compare Text

Imports System.IO
Imports System.Threading

Partial Public Class Main
    Inherits MaterialSkin.Controls.MaterialForm

    Public Sub GetBatSpecInfo()
        Try
            '获取电量
            Dim batN As Integer
            ' The text after the first colon of the level line is converted to Integer, so "level:
            ' 85" gives 85; if the conversion fails, control moves to the Catch.
            batN = Split(runCmd.SC("adb -s " & ConnDevice.Text & " shell dumpsys battery | findstr level"), ":")(1)

            '获取电压
            Dim batV As String
            ' The findstr filter can also match a "Max charging voltage:" line, so the output may
            ' hold two voltage values.
            Dim voltageLine As String = runCmd.SC("adb -s " & ConnDevice.Text & " shell dumpsys battery | findstr voltage")
            ' With both lines present, "Max charging voltage: 5000000" and "voltage: 4123" split
            ' into three parts, and the battery value is part 2; with only one line it is part 1.
            Dim voltageParts() As String = Split(voltageLine, "voltage: ")
            If voltageLine.Contains("Max charging voltage:") = True Then
                ' Dividing the millivolt text by 1000 converts it to a number, so 4123 becomes
                ' 4.123 V.
                batV = Replace(voltageParts(2), "voltage:", "") / 1000
            Else
                batV = Replace(voltageParts(1), "voltage:", "") / 1000
            End If

            '获取温度
            Dim batT As String = Split(runCmd.SC("adb -s " & ConnDevice.Text & " shell dumpsys battery | findstr temp"), "temperature:")(1) / 10

            SetOnUI(BatSpec, "Text", "电量：" & batN & "%  电压：" & batV & "V  温度：" & batT & "℃")
        Catch
            ' Any failed command or parse ends here, and only this reading is lost.
            runCmd.Msgbox2(Me, "ERROR", "无法获取电池信息！", "确定", False, "取消")
        End Try
    End Sub

    ''' <summary>
    ''' Gives the active density (the override if one is set, otherwise the physical value) and
    ''' writes it to DensNow with the smallest width in dp. If anything throws, the Catch does not
    ''' return, so the result is 0.
    ''' </summary>
    Function GetDens() As Integer
        Try
            ' When an override is set, wm density prints both the Physical and the Override lines,
            ' so the override value is found by splitting on its label.
            If runCmd.SC("adb -s " & ConnDevice.Text & " shell wm density").Contains("Override density") = True Then
                '已修改DPI
                Dim _Density = Split(runCmd.SC("adb -s " & ConnDevice.Text & " shell wm density"), "Override density: ")

                ' GetReso also refreshes ResoNow, and here it supplies the pixel width for the dp
                ' calculation.
                SetOnUI(DensNow, "Text", "显示密度(DPI)：" & Replace(_Density(1), vbCrLf, "") & "   最小宽度(dp)：" & GetDensDP(_Density(1), GetReso()))
                ' The split part is converted to Integer on return.
                Return _Density(1)
            Else
                '还未修改DPI
                Dim _Density As String = Replace(runCmd.SC("adb -s " & ConnDevice.Text & " shell wm density"), "Physical density: ", "")

                SetOnUI(DensNow, "Text", "显示密度(DPI)：" & Replace(_Density, vbCrLf, "") & "   最小宽度(dp)：" & GetDensDP(_Density, GetReso()))
                Return _Density
            End If
        Catch
            SetOnUI(DensNow, "Text", "显示密度：N/A")
        End Try
    End Function

    ''' <summary>
    ''' Gives the pixel width of the active size, the override if present, and writes the full "WxH"
    ''' text to ResoNow. It returns 0 when the Catch runs.
    ''' </summary>
    Function GetReso() As Integer
        Try
            '已修改Reso
            If runCmd.SC("adb -s " & ConnDevice.Text & " shell wm size").Contains("Override size") = True Then
                Dim _Reso = Split(runCmd.SC("adb -s " & ConnDevice.Text & " shell wm size"), "Override size: ")
                ' For "Override size: 1080x2400" the part after the label is "1080x2400", and
                ' element 0 of the split on "x" is the width 1080.
                Dim _ResoSplit = Split(_Reso(1), "x")

                SetOnUI(ResoNow, "Text", "分辨率：" & _Reso(1))
                Return _ResoSplit(0)
            Else '未修改Reso
                Dim _Reso As String = Replace(runCmd.SC("adb -s " & ConnDevice.Text & " shell wm size"), "Physical size: ", "")
                Dim _ResoSplit = Split(_Reso, "x")

                SetOnUI(ResoNow, "Text", "分辨率：" & _Reso)
                Return _ResoSplit(0)
            End If
        Catch
            SetOnUI(ResoNow, "Text", "分辨率：N/A")
        End Try

    End Function

    ''' <summary>
    ''' Smallest width in dp = width × 160 / dpi. For example 1080 × 160 / 440 = 392.7, which rounds
    ''' to 393 on conversion to Integer.
    ''' </summary>
    Function GetDensDP(dpi As String, ResoX As Integer) As Integer
        Return ResoX * 160 / CInt(dpi)
    End Function
    ''' <summary>
    ''' Uses the same formula with a dp value in place of dpi, which gives the density for a target
    ''' width: 1080 × 160 / 360 = 480.
    ''' </summary>
    Function GetDensDPI(dp As String, ResoX As Integer) As Integer
        Return ResoX * 160 / CInt(dp)
    End Function
    ''' <summary>
    ''' pm path prints "package:&lt;apk path&gt;" for an installed package, so the package counts as
    ''' missing only when nothing is left after the prefix and line breaks are removed. There is no
    ''' As clause, so the Boolean comes back as Object.
    ''' </summary>
    Function GetApkExist() '查询软件包是否存在
        Dim sta As Boolean = True
        If Replace(Replace(runCmd.SC("adb -s " & ConnDevice.Text & " shell pm path " & pkg.Text), "package:", ""), vbCrLf, "") = "" Then
            sta = False
        End If
        Return sta
    End Function

    Private Sub EnablePkg_Click(sender As Object, e As EventArgs) Handles EnablePkg.Click
        If Not GetApkExist() Then
            runCmd.Msgbox2(Me, "ERROR", pkg.Text & "不存在，请检查包名！", "确定", True, "取消")
            Return
        End If
        ' The output of pm enable is not checked, so the snackbar and the log entry appear
        ' whatever the device answers.
        runCmd.SC("adb -s " & ConnDevice.Text & " shell pm enable " & pkg.Text)
        runCmd.SnackBar(Me, "已启用 " & pkg.Text, 3000)
        File.AppendAllText("Log\history.txt", runCmd.WriteLog("启用      ", pkg.Text))
    End Sub

    Private Sub InsPkg_Click(sender As Object, e As EventArgs) Handles InsPkg.Click
        OpenFileDialog1.Title = "选择APK"
        OpenFileDialog1.Filter = "Android安装包 | *.apk"
        OpenFileDialog1.RestoreDirectory = False
        ' The caption changes before the dialog opens and is put back in the Else branch if the
        ' dialog is cancelled.
        InsPkg.Text = "安装中..."
        ' Lets the worker thread read ConnDevice.Text. It has to be set before the thread starts.
        Control.CheckForIllegalCrossThreadCalls = False
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            ' InstallApk reads OpenFileDialog1.FileNames itself, so the selection must not change
            ' while the thread runs.
            Dim thrd1 As New System.Threading.Thread(AddressOf InstallApk)
            thrd1.Start()
        Else
            InsPkg.Text = "安装软件"
        End If
    End Sub

    Sub InstallApk()
        Dim Result As String
        ' Log\file.txt is emptied at the start of each run, so it only holds errors from this
        ' batch.
        Dim f = Application.StartupPath & "\Log\file.txt"
        Dim filePath = OpenFileDialog1.FileNames
        Dim Success As Integer = 0
        Dim Err As Integer = 0
        Dim total As Integer = filePath.Length
        File.WriteAllText(f, "")
        For Each apk As String In filePath
            ' With the allowDowngrade setting, -r replaces an installed app and -d permits a lower
            ' version code. In both branches stderr is appended to the log file through the 2>>
            ' redirect in the command.
            If My.Settings.allowDowngrade = True Then
                Result = runCmd.SC("adb -s " & ConnDevice.Text & " install " & over14 & " -r -d " & """" & apk & """" & " 2>>""" & f & """")
            Else
                Result = runCmd.SC("adb -s " & ConnDevice.Text & " install " & over14 & """" & apk & """" & " 2>>""" & f & """")
            End If

            ' A file counts as installed only when its output contains "Success". Any other output
            ' is a failure, and its error text is already in the log through the redirect.
            If Result.Contains("Success") Then
                Success += 1
            Else
                Err += 1
            End If
        Next
        SetOnUI(InsPkg, "Text", "安装软件")
        If Err = 0 Then
            runCmd.Msgbox2(Me, "本次安装 " & total & " 个软件", "成功 " & Success & " 个，失败 " & Err & " 个", "确定", False, "取消")
            SetOnUI(InsPkg, "Text", "安装软件")
        Else
            ' Here the second button reads "view log", and choosing it returns "Cancel", which
            ' opens the log file with its associated program.
            If runCmd.Msgbox2(Me, "本次安装 " & total & " 个软件", "成功 " & Success & " 个，失败 " & Err & " 个", "确定", True, "查看日志") = "Cancel" Then
                Process.Start(f)
            End If
        End If
    End Sub

    Private Sub SedFile_Click(sender As Object, e As EventArgs) Handles SedFile.Click
        OpenFileDialog1.Title = "选择文件"
        OpenFileDialog1.Filter = "所有文件| *.*" '设置要选择的文件的类型
        OpenFileDialog1.RestoreDirectory = False
        Control.CheckForIllegalCrossThreadCalls = False
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            SedFile.Text = "发送中..."
            Dim thrd1 As New System.Threading.Thread(AddressOf SendFile)
            thrd1.Start()
        Else
            SedFile.Text = "发送文件"
        End If
    End Sub

    ''' <summary>
    ''' Unlike InstallApk, this keeps the stdout of each failed push in the log, since success is
    ''' judged from the "pushed" text in that output.
    ''' </summary>
    Sub SendFile()
        Dim f = Application.StartupPath & "\Log\file.txt"
        File.WriteAllText(f, "")
        Dim filePath = OpenFileDialog1.FileNames
        Dim fileName As String()
        Dim Success As Integer = 0
        Dim Err As Integer = 0
        Dim total As Integer = filePath.Length
        For Each fpath As String In filePath
            ' The last path segment is the file name; for C:\a\b.txt it is b.txt.
            fileName = Split(fpath, IO.Path.DirectorySeparatorChar)
            ' The target is pushFilePath joined directly to the name, so a setting of
            ' "/sdcard/Download/" gives "/sdcard/Download/b.txt". Without a trailing slash the
            ' name is run onto the folder name.
            Dim Result = runCmd.SC("adb -s " & ConnDevice.Text & " push """ & fpath & """ """ & My.Settings.pushFilePath & fileName(UBound(fileName)) & """")
            If Result.Contains("pushed") Then
                Success = Success + 1
            Else
                Err = Err + 1
                File.AppendAllText(f, Result)
            End If
        Next
        If Err = 0 Then
            runCmd.Msgbox2(Me, "本次发送 " & total & " 个文件", "成功 " & Success & " 个，失败 " & Err & " 个", "确定", False, "取消")
        Else
            If runCmd.Msgbox2(Me, "本次发送 " & total & " 个文件", "成功 " & Success & " 个，失败 " & Err & " 个", "确定", True, "查看日志") = "Cancel" Then
                Process.Start(f)
            End If
        End If
        SetOnUI(SedFile, "Text", "发送文件")
    End Sub

    Private Sub BanPkg_Click(sender As Object, e As EventArgs) Handles BanPkg.Click
        If Not GetApkExist() Then
            runCmd.Msgbox2(Me, "ERROR", pkg.Text & "不存在，请检查包名！", "确定", True, "取消")
            Return
        End If
        ' Disabling needs a second confirmation, and only an "OK" result continues.
        If runCmd.Msgbox2(Me, "二次确认", "禁用 " & pkg.Text & " ?", "确定", True, "取消") = "OK" Then
            ' pm disable-user reports success with a line containing "disabled", and any other
            ' output is shown as a refusal.
            If runCmd.SC("adb -s " & ConnDevice.Text & " shell pm disable-user " & pkg.Text).Contains("disabled") Then
                runCmd.SnackBar(Me, "已禁用 " & pkg.Text, 3000)
                File.AppendAllText("Log\history.txt", runCmd.WriteLog("禁用      ", pkg.Text))
            Else
                runCmd.Msgbox2(Me, "禁用失败！", "系统不允许禁用本软件，这是无解的！", "确定", False, "取消")
            End If
        End If
    End Sub

    Private Sub WipeApk_Click(sender As Object, e As EventArgs) Handles WipeApk.Click
        If Not GetApkExist() Then
            runCmd.Msgbox2(Me, "ERROR", pkg.Text & "不存在，请检查包名！", "确定", True, "取消")
            Return
        End If
        If runCmd.Msgbox2(Me, "二次确认", "确定要清除" & pkg.Text & "的全部数据吗？", "确定", True, "取消") = "OK" Then
            ' pm clear removes all data of the app. Its output is not checked before the snackbar
            ' and the log entry.
            runCmd.SC("adb -s " & ConnDevice.Text & " shell pm clear " & pkg.Text)
            runCmd.SnackBar(Me, "已清除 " & pkg.Text & " 数据", 3000)
            File.AppendAllText("Log\history.txt", runCmd.WriteLog("清除数据", pkg.Text))
        End If
    End Sub

    Private Sub KeepDataApk_Click(sender As Object, e As EventArgs) Handles KeepDataApk.Click
        If Not GetApkExist() Then
            runCmd.Msgbox2(Me, "ERROR", pkg.Text & "不存在，请检查包名！", "确定", True, "取消")
            Return
        End If
        If runCmd.Msgbox2(Me, "二次确认", "保留数据卸载 " & pkg.Text & " ?", "确定", True, "取消") = "OK" Then
            ' The -k flag keeps the app's data and cache directories while removing the package.
            If runCmd.SC("adb -s " & ConnDevice.Text & " shell pm uninstall -k " & pkg.Text).Contains("Success") Then
                runCmd.SnackBar(Me, "已保留数据卸载 " & pkg.Text, 3000)
                File.AppendAllText("Log\history.txt", runCmd.WriteLog("卸载(保留数据)", pkg.Text))
            Else
                runCmd.Msgbox2(Me, "ERROR", "卸载 " & pkg.Text & "失败。不支持卸载系统软件！", "确定", True, "取消")
            End If
        End If
    End Sub

    Private Sub UniApk_Click(sender As Object, e As EventArgs) Handles UniApk.Click
        '第三方软件
        If Replace(runCmd.SC("adb -s " & ConnDevice.Text & " shell pm list package -3") & vbLf, vbCr, "").Contains("package:" & pkg.Text & vbLf) Then
            If runCmd.Msgbox2(Me, "二次确认", "卸载 " & pkg.Text & " ?", "确定", True, "取消") = "OK" Then
                If runCmd.SC("adb -s " & ConnDevice.Text & " uninstall " & pkg.Text).Contains("Success") Then
                    runCmd.SnackBar(Me, "已卸载 " & pkg.Text, 3000)
                    File.AppendAllText("Log\history.txt", runCmd.WriteLog("卸载      ", pkg.Text))
                End If
            End If
            ' A third-party package always leaves here, whether the uninstall succeeds or not, so
            ' it never reaches the system-app branch.
            Return
        End If

        '系统软件
        If runCmd.Msgbox2(Me, "二次确认", "卸载 " & pkg.Text & " ?", "确定", True, "取消") = "OK" Then '第一次确认
            ' This is a substring test on the system package list, so a name that is only part of
            ' a listed package also passes.
            If runCmd.SC("adb -s " & ConnDevice.Text & " shell pm list package -s").Contains(pkg.Text) Then  '检查是否存在
                If runCmd.Msgbox2(Me, "检测到 " & pkg.Text & " 为系统软件！", "卸载系统软件可能导致无法开机！建议使用[禁用]功能，效果相同。", "坚持卸载", True, "取消") = "OK" Then '二次确认
                    If runCmd.Msgbox2(Me, "警告！", "若无法开机，您可能需要清除手机全部数据，且懂得如何刷机救砖！", "我是老手，已备份数据且有丰富的玩机救砖经验", True, "取消") = "OK" Then '三次确认
                        ' The button labels are swapped in this dialog. Going on needs "Cancel",
                        ' which is returned by the second button carrying the agreement text.
                        If runCmd.Msgbox2(Me, "最后一次警告！", "继续则代表您同意承担全部责任，一切后果与作者和软件无关！", "取消", True, "同意，一切后果由我个人承担") = "Cancel" Then '四次确认
                            ' The flags --user 0 and -k remove the app for user 0 only, and the
                            ' package stays on the system partition. ExtApk_MouseWheel can restore it
                            ' with install-existing.
                            If runCmd.SC("adb -s " & ConnDevice.Text & " shell pm uninstall -k --user 0 " & pkg.Text).Contains("Success") Then '卸载软件
                                runCmd.SnackBar(Me, "已卸载系统软件 " & pkg.Text, 3000)
                                File.AppendAllText("Log\history.txt", runCmd.WriteLog("卸载(系统软件)", pkg.Text))
                            Else
                                runCmd.Msgbox2(Me, "ERROR", "卸载 " & pkg.Text & " 失败。厂商不允许卸载该软件！", "确定", True, "取消")
                            End If
                        End If
                    End If
                End If
            Else
                runCmd.Msgbox2(Me, "ERROR", pkg.Text & " 不存在！", "确定", True, "取消")
            End If
        End If
    End Sub

    Private Sub OpenApk_Click(sender As Object, e As EventArgs) Handles OpenApk.Click
        If Not GetApkExist() Then
            runCmd.Msgbox2(Me, "ERROR", pkg.Text & "不存在，请检查包名！", "确定", True, "取消")
            Return
        End If
        ' monkey with the LAUNCHER category and an event count of 1 starts the package's launcher
        ' activity once. Its output is not checked.
        runCmd.SC("adb -s " & ConnDevice.Text & " shell monkey -p " & pkg.Text & " -c android.intent.category.LAUNCHER 1 ")
        runCmd.SnackBar(Me, "已启动 " & pkg.Text, 3000)
        File.AppendAllText("Log\history.txt", runCmd.WriteLog("运行      ", pkg.Text))
    End Sub

    Private Sub FCApk_Click(sender As Object, e As EventArgs) Handles FCApk.Click
        If Not GetApkExist() Then
            runCmd.Msgbox2(Me, "ERROR", pkg.Text & "不存在，请检查包名！", "确定", True, "取消")
            Return
        End If
        ' am force-stop ends every process of the package.
        runCmd.SC("adb -s " & ConnDevice.Text & " shell am force-stop " & pkg.Text)
        runCmd.SnackBar(Me, "已停止 " & pkg.Text, 3000)
        File.AppendAllText("Log\history.txt", runCmd.WriteLog("强制停止", pkg.Text))
    End Sub

    Private Sub ExtApk_Click(sender As Object, e As EventArgs) Handles ExtApk.Click
        If Not GetApkExist() Then
            runCmd.Msgbox2(Me, "ERROR", pkg.Text & "不存在，请检查包名！", "确定", True, "取消")
            Return
        End If
        ExtApk.Text = "提取中..."
        Control.CheckForIllegalCrossThreadCalls = False
        Dim t1 As New Thread(AddressOf ExtApkThread)
        t1.Start()
    End Sub
    Sub ExtApkThread()
        ' apkPath is a shared field, set here from the pm path output with the "package:" prefix
        ' and line breaks removed.
        apkPath = Replace(Replace(runCmd.SC("adb -s " & ConnDevice.Text & " shell pm path " & pkg.Text), "package:", ""), vbCrLf, "")
        Dim f = Application.StartupPath & "\Log\file.txt"
        ' The APK is saved under absPath as "<package>.apk", and any output containing "failed"
        ' counts as a failure.
        Dim Result = runCmd.SC("adb -s " & ConnDevice.Text & " pull """ & apkPath & """ """ & absPath & pkg.Text & ".apk""")
        If Not Result.Contains("failed") Then
            If runCmd.Msgbox2(Me, "完成", "已保存 " & pkg.Text & ".apk 到ApkExt目录下。", "确定", True, "打开目录") = "Cancel" Then
                Process.Start(absPath)
            End If
        Else
            ' The first button, "view log", returns "OK". The result is saved first, so the log
            ' can be written before it is opened.
            Dim dr = runCmd.Msgbox2(Me, "提取失败", "请查看日志", "查看日志", True, "关闭")
            File.WriteAllText(f, Result)
            If dr = "OK" Then
                Process.Start(f)
            End If
        End If
        SetOnUI(ExtApk, "Text", "提取安装包")
    End Sub

    Private Sub ExtApk_MouseWheel(sender As Object, e As EventArgs) Handles ExtApk.MouseWheel
        ' install-existing brings back, for the current user, a package that is still on the
        ' system image, such as one removed by UniApk's --user 0 path. Only output containing
        ' "installed for user" is reported.
        If runCmd.SC("adb -s " & ConnDevice.Text & " shell cmd package install-existing " & pkg.Text).Contains("installed for user") Then
            runCmd.Msgbox2(Me, "完成", "已重新安装系统软件 " & pkg.Text, "确定", False, "取消")
        End If
    End Sub

    Private Sub InfoApk_Click(sender As Object, e As EventArgs) Handles InfoApk.Click
        If Not GetApkExist() Then
            runCmd.Msgbox2(Me, "ERROR", pkg.Text & "不存在，请检查包名！", "确定", True, "取消")
            Return
        End If
        ' The box is shown and sized before its text is filled in.
        LongMsgBox.Show()
        LongMsgBox.Width = 270
        LongMsgBox.Height = 180
        Dim info As String()
        Dim infoV As String()
        Dim fin As String
        Dim cpuAbi As String
        ' findstr keeps the lines that mention version, and only the text before "signatures=" is
        ' used.
        Dim infoArray = Split(runCmd.SC("adb -s " & ConnDevice.Text & " shell dumpsys package " & pkg.Text & " | findstr ""version"""), "signatures=")
        ' Mid(..., 4) drops the first three characters. The same text is then split into
        ' space-separated fields (info) and into lines (infoV).
        info = Split(Mid(infoArray(0), 4), " ")
        infoV = Split(Mid(infoArray(0), 4), vbCrLf)
        cpuAbi = Replace(Replace(runCmd.SC("adb -s " & ConnDevice.Text & " shell dumpsys package " & pkg.Text & " | findstr ""primaryCpuAbi"""), " ", ""), vbCrLf, "")
        fin = Replace(infoV(1), " ", "") + vbCrLf + info(1) + vbCrLf + info(2) + vbCrLf + info(3) + cpuAbi
        LongMsgBox.LoadData.Text = fin
    End Sub

    ''' <summary>
    ''' Copies the ChooseAll state to the same 18 check boxes in both branches, only in a different
    ''' order.
    ''' </summary>
    Private Sub ChooseAll_CheckedChanged(sender As Object, e As EventArgs) Handles ChooseAll.CheckedChanged
        If ChooseAll.Checked = True Then
            gsf.Checked = True
            yy.Checked = True
            dri.Checked = True
            yx.Checked = True
            bt.Checked = True
            map.Checked = True
            duo.Checked = True
            sousuo.Checked = True
            gms.Checked = True
            xc.Checked = True
            dy.Checked = True
            ytb.Checked = True
            chm.Checked = True
            gb.Checked = True
            bk.Checked = True
            pay.Checked = True
            one.Checked = True
            store.Checked = True
        Else
            gsf.Checked = False
            yy.Checked = False
            dri.Checked = False
            yx.Checked = False
            bt.Checked = False
            map.Checked = False
            duo.Checked = False
            sousuo.Checked = False
            gms.Checked = False
            xc.Checked = False
            dy.Checked = False
            store.Checked = False
            ytb.Checked = False
            chm.Checked = False
            gb.Checked = False
            bk.Checked = False
            pay.Checked = False
            one.Checked = False
        End If
    End Sub

End Class
