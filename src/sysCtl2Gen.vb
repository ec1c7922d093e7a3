Public Class sysCtl2Gen

    ' The same lines Main sends, less "-s serial": a script runs against the connected phone.
    Private Sub Sys_Click(sender As Object, e As EventArgs) Handles RebootBtn.Click, PowerBtn.Click, RecBtn.Click, FBBtn.Click, SCBtn.Click
        Dim cmd As New Dictionary(Of Object, String) From {{RebootBtn, "shell reboot"}, {PowerBtn, "reboot -p"}, {RecBtn, "reboot recovery"}, {FBBtn, "reboot bootloader"},
            {SCBtn, "shell /system/bin/screencap -p /sdcard/" & Now.ToString("yyyy-MM-dd_HH-mm-ss") & ".png"}}
        InsertLine("adb " & cmd(sender))
    End Sub
End Class
