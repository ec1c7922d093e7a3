<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Main
    Inherits MaterialSkin.Controls.MaterialForm
    ''' <summary>
    ''' Windows Forms controls may only be touched from the thread that created them. Any work run
    ''' on this thread that updates a control has to marshal through Invoke or BeginInvoke.
    ''' </summary>
    Dim t As System.Threading.Thread
    ''' <summary>
    ''' Array fields start as Nothing. UBound, Length or indexing before the first assignment
    ''' throws.
    ''' </summary>
    Dim cpu() As String
    ''' <summary>
    ''' Arr starts as Nothing, like cpu.
    ''' </summary>
    Dim Arr() As String
    ''' <summary>
    ''' filePath starts as Nothing, like cpu.
    ''' </summary>
    Dim filePath() As String
    ''' <summary>
    ''' String fields start as Nothing. VB's = "" comparison treats Nothing as equal to an empty
    ''' string, but calling a member such as Length or Split on it throws.
    ''' </summary>
    Dim battPer As String
    Dim over14 As String
    Dim apkPath As String
    Dim serio As String
    Dim resu As String
    ''' <summary>
    ''' This starts as False until code sets it.
    ''' </summary>
    Dim inThisSelectedIndex As Boolean
    ''' <summary>
    ''' Integer fields start at zero. A division by n or any other counter here before assignment
    ''' divides by zero.
    ''' </summary>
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
