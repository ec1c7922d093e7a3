' Helper routines shared by the forms. SC runs a command through a hidden cmd.exe and returns its
' standard output, and the adb helpers parse that output to read the focused window and the
' connection state. Key events go through Shell, which starts adb without waiting for it to
' finish. Msgbox2 and SnackBar wrap MaterialSkin dialogs, and Msgbox2 moves its call onto the
' form's thread. CheckConnection loops on Msgbox2's result string until a device appears or the
' user quits. Option Compare Text makes the module's VB string comparisons case-insensitive.
Option Compare Text

Module runCmd
    Public Function SC(strCMD As String) As String
        Dim p As Process
        p = New Process()

        With p.StartInfo

            .FileName = "cmd.exe"

            .Arguments = "/c " & strCMD

            .UseShellExecute = False

            .RedirectStandardInput = True

            .RedirectStandardOutput = True

            .RedirectStandardError = True

            .CreateNoWindow = True

        End With

        p.Start()

        ' Only standard output is returned, and it is read to its end before the process is
        ' closed; the redirected error text is not read.
        SC = p.StandardOutput.ReadToEnd()
        p.Close()

    End Function

    Public Sub JumpWeb(url As String)
        ShellExecute(0&, "open", url, "", "", 1&)
    End Sub
    Private Declare Function ShellExecute Lib "shell32.dll" Alias "ShellExecuteA" (ByVal hwnd As Long, ByVal lpOperation As String, ByVal lpFile As String, ByVal lpParameters As String, ByVal lpDirectory As String, ByVal nShowCmd As Long) As Long

    Public Sub InputKeyevent(adbCommand As String, device As String)
        Shell("cmd /c adb -s " & device & " shell input keyevent " & adbCommand, AppWinStyle.Hide)
    End Sub
    Public Sub InputLongKeyevent(adbCommand As String, device As String)
        Shell("cmd /c adb -s " & device & " shell input keyevent --longpress " & adbCommand, AppWinStyle.Hide)
    End Sub

    Public Function GetPkg(pkg As Boolean, device As String)
        ' For a line like "mCurrentFocus=Window{1 u0 com.a.b/.Main}", splitting at "/" leaves the
        ' package at the end of focus(0) and ".Main}" in focus(1). So pkg=True gives "com.a.b" and
        ' False gives ".Main". An index failure in either branch returns the placeholder text.
        Dim focus = Split(SC("adb -s " & device & " shell dumpsys window | findstr mCurrentFocus"), "/")
        If pkg Then
            Try
                Dim pkgNum As Integer = UBound(Split(focus(0), "u0 "))
                GetPkg = Split(focus(0), "u0 ")(pkgNum)
            Catch
                GetPkg = "获取中..."
            End Try
        Else
            Try
                GetPkg = Replace(focus(1), "}", "")
            Catch
                GetPkg = "获取中..."
            End Try
        End If
    End Function
    Public Function CurrentMode()
        CurrentMode = "nodevices"
        ' The last 10 characters are a device state of "device" plus the output's trailing line
        ' breaks. Only a last listed device in that state switches to "adb"; unauthorized, offline
        ' or no devices keep "nodevices".
        If Right(SC("adb devices"), 10).StartsWith("device") Then
            CurrentMode = "adb"
        End If

    End Function

    Public Function GetTime(second As String) As String
        ' Gives whole days, hours and minutes and drops the seconds. For example, "90061" gives
        ' 1天1时1分.
        GetTime = CLng(second) \ 86400 & "天" & CLng(CDbl(second) Mod 86400) \ 3600 & "时" & CLng(CDbl(second) Mod 3600) \ 60 & "分"
    End Function

    Public Function Msgbox2(form As Form, title As String, content As String, Optional okBtn As String = "确定", Optional cancel As Boolean = False, Optional noBtn As String = "取消") As String
        ' A worker's dialog is shown on the window's own thread.
        If form.InvokeRequired Then Return form.Invoke(Function() Msgbox2(form, title, content, okBtn, cancel, noBtn))
        Dim msg = New MaterialSkin.Controls.MaterialDialog(form, title, content, okBtn, cancel, noBtn)
        Msgbox2 = msg.ShowDialog(form).ToString
    End Function

    ' Text that is not a number gets a message, and the caller stops.
    Public Function IsNumber(form As Form, text As String) As Boolean
        If IsNumeric(text) Then Return True
        Msgbox2(form, "ERROR", "请输入数字！", "确定", False, "取消")
        Return False
    End Function
    Public Sub SnackBar(form As Form, content As String, Optional duration As Integer = 3000)
        Dim sbar = New MaterialSkin.Controls.MaterialSnackBar(content, duration)
        sbar.Show(form)
    End Sub

    Public Function WriteLog(op As String, pkg As String)
        WriteLog = vbCrLf & Now().ToString("yyyy-MM-dd_HH:mm:ss") & "     " & op & "     " & pkg
    End Function

    Public Sub CheckConnection(Form As Form)
        If CurrentMode() = "nodevices" Then
            Dim reconnect As String = Msgbox2(Form, "未检测到设备", "连接教程可查看目录下【连接教程.bat】。点击【重新连接】重试", "重新连接", True, "退出软件")
            If reconnect = "OK" Then
' Each confirm checks the device again; any other button ends the program.
TryAgain:
                If Not CurrentMode() = "nodevices" Then
                    Exit Sub
                Else
                    Dim reconnect2nd As String = Msgbox2(Form, "未检测到设备", "连接教程可查看目录下【连接教程.bat】。点击【重新连接】重试", "重新连接", True, "退出软件")
                    If reconnect2nd = "OK" Then
                        GoTo TryAgain
                    Else
                        End
                    End If
                End If

            Else
                End
            End If
        End If
    End Sub

End Module
