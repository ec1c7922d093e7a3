''' <summary>
''' Builds a batch header that sets code page 65001 and echoes the name, author and creation time
''' (filled with the current time on load). It saves the header as Script\&lt;name&gt;.bat under the
''' startup folder, refreshes the main form's file list and closes. An existing file is never
''' overwritten.
''' </summary>
Public Class newScriptFile2Gen

    Private Sub NewScript_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        TextBox3.Text = Now()
    End Sub

    Private Sub CreateNew_Click(sender As Object, e As EventArgs) Handles CreateNew.Click
        TextBox4.Text = "chcp 65001" & vbCrLf & "@echo off " & vbCrLf & "echo 脚本名称[" & TextBox1.Text & "]" & vbCrLf & "echo 作者[" & TextBox2.Text & "]" & vbCrLf & "echo 创建日期[" & TextBox3.Text & "]" & vbCrLf & vbCrLf & "rem ======= 请从以下位置开始编辑脚本 =======" & vbCrLf & vbCrLf
        Dim scriptPath As String = Application.StartupPath & "\Script\" & TextBox1.Text & ".bat"
        If IO.File.Exists(scriptPath) Then
            SnackBar(Me, "文件已存在！")
        Else
            IO.File.WriteAllText(scriptPath, TextBox4.Text)
            Msgbox2(Me, "完成", "已在Script目录下保存了脚本！")
            Main.FileBat.Refresh()
            Me.Close()
        End If
    End Sub

    Public Sub New()

        ' 设计器所必需的。
        InitializeComponent()

        ' 在 InitializeComponent() 调用之后添加任何初始化。

    End Sub
End Class
