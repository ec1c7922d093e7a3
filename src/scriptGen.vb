' The one insert routine that every script generator form calls.
Module scriptGen

    ''' <summary>
    ''' Puts cmd on a line of its own at the script's caret, followed by a one-second pause when
    ''' AutoDelay is on. The caret ends after the insert, so the next command follows it.
    ''' </summary>
    Public Sub InsertLine(cmd As String)
        Dim at = Main.BatScript.SelectionStart
        If at > 0 AndAlso Main.BatScript.Text(at - 1) <> vbLf Then cmd = vbCrLf & cmd
        If Main.AutoDelay.Checked Then cmd &= vbCrLf & "timeout /t 1 /nobreak"
        Main.BatScript.SelectedText = cmd & vbCrLf
    End Sub
End Module
