<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Main
    Inherits MaterialSkin.Controls.MaterialForm
    ''' <summary>
    ''' Stays Nothing until assigned, so any call on it before then throws a NullReferenceException.
    ''' </summary>
    Dim t As System.Threading.Thread
    ''' <summary>
    ''' These arrays are Nothing rather than empty until assigned, so reading Length or indexing
    ''' them earlier fails.
    ''' </summary>
    Dim cpu() As String
    Dim Arr() As String
    Dim filePath() As String
    Dim battPer As String
    Dim over14 As String
    Dim apkPath As String
    Dim serio As String
    Dim resu As String
    ''' <summary>
    ''' Starts False, and each Integer field below starts at 0.
    ''' </summary>
    Dim inThisSelectedIndex As Boolean
    Dim batStaClicks As Integer
    Dim diagTicks As Integer
    Dim defPage As Integer
    Dim time As Integer
    Dim sec As Integer
    Dim min As Integer
    Dim hor As Integer
    Dim tempBat As Integer
    Dim windowWidth As Integer
    Dim ActionNum As Integer

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

End Class
