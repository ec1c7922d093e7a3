' The test harness: one running instance of the program for the whole run, the phone stand-in's
' state, and child runs of part.exe for the paths that end the process.
'
'   <Collection("App")> on every test class; the collection fixture starts the program once.
'   App.Start()          runs My.MyApplication.Main on an STA thread, in out/, against a fresh phone
'                        state (ADB_STANDIN_STATE), with settings saved as App.Saved lists; it waits
'                        for the ten-second free-software notice. Start-up is recorded in
'                        App.Started (tab, colours, opacity, rate, brand, seconds to the notice).
'   App.Main             the program's main form (its controls are Friend, so tests reach them).
'   App.UI(action, answers...)   runs action on the program's UI thread and waits for it; each
'                        MaterialDialog that opens meanwhile, on any thread, takes the next answer:
'                        "OK" (first button) or "Cancel" (second). A Sub() in the answers runs when
'                        the next dialog opens, before it is answered. Returns "title: text" of the
'                        dialogs answered. An unexpected dialog, or an answer left over after 30 s,
'                        fails the test. First-run notices are answered and kept in App.Notices.
'   App.Click(control, answers...)   PerformClick through App.UI; the control must be on the tab shown.
'   App.Tab(n, answers...)   shows tab n (via tab 9 when n is shown already, so the visit is fresh).
'   App.Mouse(control, "MouseUp"|"MouseMove"|"MouseWheel", button, answers...)   raises the event.
'   App.Raise(control, name, e, answers...)   raises any event through its On method; App.Type(box, text).
'   App.WaitFor(condition, what) or App.WaitFor(expected text, Function() actual text) waits up to
'                        20 s, answering notices. App.Snacks: texts of the snackbars seen since the
'                        last ResetPhone. App.Errors: exceptions of the program's UI thread.
'   App.Pick(files...)   fills OpenFileDialog1 as if the files were chosen.
'   App.ResetPhone()     a fresh phone; called by each test class constructor. App.Mark() and
'                        App.Sent(mark) give the adb and fastboot command lines received since.
'   App.Key / SetKey(file, key[, value], phone)   a key=value line of a state file; App.Package /
'                        SetPackage one line of packages.txt; App.PhoneFile(path) a phone path as a
'                        local file; App.AddPhone(serial, model) a second phone; App.Lock(App.State)
'                        holds the stand-in still while a test changes its files directly.
'   New Child(missing files...)   part.exe in a temporary folder with its own HOME and phone state
'                        (Child.Phone, changeable before Child.Start); Child.Click(text) clicks a new
'                        window of that text; Child.Ended(seconds); Child.Lines its standard output.
Public NotInheritable Class App
    Public Const Serial = "7e2b4c19"
    Public Const Timeout = 30
    ' The settings saved before the start, as a user who set them earlier would have them.
    Public Shared ReadOnly Saved As New Dictionary(Of String, Object) From {{"StartPageIndex", 2}, {"DThemeNum", 3}, {"windowOpc", 0.9}, {"freshCpuSpeed", 1500}}
    Public Shared ReadOnly NoticeMarks As String() = {"谨防倒卖", "小米手机注意事项", "Android 10", "初次使用请观看视频教程"}
    Public Shared Main As Main
    Public Shared State As String
    Public Shared ReadOnly Started As New Dictionary(Of String, Object)
    Public Shared ReadOnly Notices As New List(Of String)
    Public Shared ReadOnly Snacks As New List(Of String)
    Public Shared ReadOnly Errors As New List(Of String)
    Shared ReadOnly Handled As New HashSet(Of Form)
    ' The program's folders beside it, copied before the start and put back by App.Stop.
    Shared ReadOnly WorkFolders As String() = {"Log", "ApkExt", "Screenshots", "Script"}
    Shared Kept As String

    Public Shared Sub Start()
        If Main IsNot Nothing Then Return
        Kept = Temp("kept")
        For Each folder In WorkFolders
            FileIO.FileSystem.CopyDirectory(Path.Combine(Application.StartupPath, folder), Path.Combine(Kept, folder))
        Next
        State = Temp("phone")
        Environment.SetEnvironmentVariable("ADB_STANDIN_STATE", State)
        Environment.CurrentDirectory = Application.StartupPath
        Adb(State, "devices")
        My.MySettings.Default.Reset()
        For Each setting In Saved
            My.MySettings.Default(setting.Key) = setting.Value
        Next
        ' Exceptions in the program's UI-thread handlers are kept in Errors and fail the next App.UI.
        Dim program As New Threading.Thread(Sub()
                                                AddHandler Application.ThreadException, Sub(sender, e) Add(Errors, e.Exception.ToString)
                                                My.MyApplication.Main(New String() {})
                                            End Sub)
        program.SetApartmentState(Threading.ApartmentState.STA)
        program.IsBackground = True
        program.Start()
        WaitFor(Function() Forms.OfType(Of Main).Any(Function(form) form.TimerDiag.Enabled), "the main window")
        Main = Forms.OfType(Of Main).First
        Dim shown = Now
        UI(Sub()
               Started("tab") = Main.MaterialTabControl1.SelectedIndex
               Started("primary") = Main.SkinManager.ColorScheme.PrimaryColor
               Started("cpu colour") = Main.cpu0Data.ForeColor
               Started("opacity") = Main.Opacity
               Started("refresh rate") = Main.FreshSpeedText.Text
           End Sub)
        WaitFor(Function() Notices.Any(Function(notice) notice.Contains("谨防倒卖")), "the free-software notice", 40)
        Started("free notice after") = (Now - shown).TotalSeconds
        Started("brand") = Main.brandlabel.Text
    End Sub

    ' Leaves the program on a tab whose handler starts no polling thread, so the run can end, and
    ' its folders as the run found them.
    Public Shared Sub [Stop]()
        If Main Is Nothing Then Return
        Tab(9)
        For Each folder In WorkFolders
            Directory.Delete(Path.Combine(Application.StartupPath, folder), True)
            FileIO.FileSystem.MoveDirectory(Path.Combine(Kept, folder), Path.Combine(Application.StartupPath, folder))
        Next
    End Sub

    Public Shared Function UI(action As Action, ParamArray answers() As Object) As List(Of String)
        Dim done As New Threading.ManualResetEventSlim, failure As Exception = Nothing
        Main.BeginInvoke(Sub()
                             Try
                                 action()
                             Catch ex As Exception
                                 failure = ex
                             End Try
                             done.Set()
                         End Sub)
        Dim queue As New Queue(Of Object)(answers), seen As New List(Of String), stray As New List(Of String)
        Dim limit = Now.AddSeconds(Timeout), errorsBefore = Errors.Count
        Do
            Pump(queue, seen, stray)
            If done.IsSet AndAlso Not queue.OfType(Of String).Any Then Exit Do
            If Now > limit Then Assert.Fail("waited " & Timeout & " s; dialogs answered: " & String.Join(" / ", seen) & If(done.IsSet, "; still expected: " & String.Join(", ", queue.OfType(Of String)), "; the action has not returned"))
            Threading.Thread.Sleep(50)
        Loop
        Pump(queue, seen, stray)
        If failure IsNot Nothing Then Throw New Exception("the program threw: " & failure.Message, failure)
        If stray.Count > 0 Then Assert.Fail("unexpected dialog: " & String.Join(" / ", stray))
        If Errors.Count > errorsBefore Then Assert.Fail("the program threw: " & Errors.Last)
        Return seen
    End Function

    Public Shared Function Click(control As Control, ParamArray answers() As Object) As List(Of String)
        Assert.True(control.Visible, control.Name & " is not shown; show its tab first")
        Return UI(Sub() CType(control, IButtonControl).PerformClick(), answers)
    End Function

    Public Shared Function Tab(n As Integer, ParamArray answers() As Object) As List(Of String)
        Return UI(Sub()
                      If Main.MaterialTabControl1.SelectedIndex = n Then Main.MaterialTabControl1.SelectedIndex = 9
                      Main.MaterialTabControl1.SelectedIndex = n
                  End Sub, answers)
    End Function

    ' Raises a mouse event of the control as the mouse would, e.g. Mouse(Main.LSBtn, "MouseUp", MouseButtons.Right).
    Public Shared Function Mouse(control As Control, name As String, button As MouseButtons, ParamArray answers() As Object) As List(Of String)
        Return Raise(control, name, New MouseEventArgs(button, 1, control.Width \ 2, control.Height \ 2, If(name = "MouseWheel", 120, 0)), answers)
    End Function

    ' Raises any event of the control through its On method, e.g. a label's Click or a KeyDown.
    Public Shared Function Raise(control As Control, name As String, e As EventArgs, ParamArray answers() As Object) As List(Of String)
        Dim handler = GetType(Control).GetMethod("On" & name, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
        Return UI(Sub() handler.Invoke(control, {e}), answers)
    End Function

    ' Types text into a box, as the user would.
    Public Shared Sub Type(box As Control, text As String)
        UI(Sub() box.Text = text)
    End Sub

    Public Shared Sub WaitFor(condition As Func(Of Boolean), what As String, Optional seconds As Integer = 20)
        Dim limit = Now.AddSeconds(seconds), stray As New List(Of String)
        Do Until condition()
            Pump(New Queue(Of Object), New List(Of String), stray)
            If stray.Count > 0 Then Assert.Fail("unexpected dialog: " & String.Join(" / ", stray) & " while waiting for " & what)
            If Now > limit Then Assert.Fail("waited " & seconds & " s for " & what)
            Threading.Thread.Sleep(50)
        Loop
    End Sub

    ' Waits until actual() gives expected, e.g. WaitFor("品牌：Google", Function() App.Main.brandlabel.Text.Trim).
    Public Shared Sub WaitFor(expected As String, actual As Func(Of String), Optional seconds As Integer = 20)
        Try
            WaitFor(Function() actual() = expected, """" & expected & """", seconds)
        Catch ex As Exception
            Assert.Equal(expected, actual())
            Throw
        End Try
    End Sub

    ' The program's open forms, read from any thread.
    Public Shared Function Forms() As Form()
        Do
            Try
                Return Application.OpenForms.Cast(Of Form).ToArray
            Catch ex As InvalidOperationException
            End Try
        Loop
    End Function

    ' Answers the dialogs that have opened: notices with their only button, others from the queue.
    Shared Sub Pump(queue As Queue(Of Object), seen As List(Of String), stray As List(Of String))
        For Each form In Forms()
            If Handled.Contains(form) OrElse Not form.IsHandleCreated OrElse Not form.Visible Then Continue For
            If TypeOf form Is MaterialSkin.Controls.MaterialSnackBar Then
                Handled.Add(form)
                Add(Snacks, form.Text)
            ElseIf TypeOf form Is MaterialSkin.Controls.MaterialDialog Then
                Handled.Add(form)
                Dim text = form.Text & ": " & form.Controls.OfType(Of Label).Last.Text
                Dim answer = "OK"
                If NoticeMarks.Any(Function(mark) text.Contains(mark)) Then
                    Notices.Add(text)
                ElseIf queue.OfType(Of String).Any Then
                    Do While TypeOf queue.Peek Is Action
                        CType(queue.Dequeue, Action)()
                    Loop
                    answer = CStr(queue.Dequeue)
                    seen.Add(text)
                Else
                    stray.Add(text)
                End If
                Dim button = If(form.Controls(If(answer = "OK", "OkButton", "CancelButton2")), form.Controls("OkButton"))
                If answer <> "OK" AndAlso button.Name = "OkButton" Then stray.Add("no second button on " & text)
                form.BeginInvoke(Sub() CType(button, Button).PerformClick())
            End If
        Next
    End Sub

    ' Fills the file dialog's choice, as the user's selection in InsPkg or SedFile would.
    Public Shared Sub Pick(ParamArray files() As String)
        GetType(FileDialog).GetField("fileNames", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).SetValue(Main.OpenFileDialog1, files)
    End Sub

    ' ---- the phone stand-in's state (see stubs/Phone/Phone.vb) ----

    Public Shared Sub ResetPhone()
        Using Lock(State)
            For Each phoneFolder In Directory.GetDirectories(State)
                Directory.Delete(phoneFolder, True)
            Next
            File.Delete(Path.Combine(State, "commands.log"))
        End Using
        Adb(State, "devices")
        SyncLock Snacks : Snacks.Clear() : End SyncLock
        If Main.ConnDevice.Items.Count <> 1 OrElse Main.ConnDevice.Text.Trim <> Serial Then
            Tab(0)
            Click(Main.RefreshDevices)
        End If
    End Sub

    Public Shared Function Mark() As Integer
        Return Sent(0).Count
    End Function

    Public Shared Function Sent(mark As Integer) As List(Of String)
        Dim log = Path.Combine(State, "commands.log")
        Return If(File.Exists(log), File.ReadAllLines(log).Skip(mark).ToList, New List(Of String))
    End Function

    Public Shared Function Phone(Optional serial As String = App.Serial) As String
        Return Path.Combine(State, serial)
    End Function

    Public Shared Function PhoneFile(phonePath As String, Optional serial As String = App.Serial) As String
        Return Phone(serial) & "/fs" & phonePath
    End Function

    ' Reads the value of key in a key=value file of the phone folder (App.Phone() unless given).
    Public Shared Function Key(file As String, name As String, Optional folder As String = Nothing) As String
        Dim full = Path.Combine(If(folder, Phone()), file)
        Return If(IO.File.Exists(full), IO.File.ReadAllLines(full).Where(Function(line) line.StartsWith(name & "=")).Select(Function(line) line.Substring(name.Length + 1)).FirstOrDefault, Nothing)
    End Function

    Public Shared Sub SetKey(file As String, name As String, value As String, Optional folder As String = Nothing)
        folder = If(folder, Phone())
        Dim full = Path.Combine(folder, file)
        Using Lock(Path.GetDirectoryName(folder))
            Dim lines = If(IO.File.Exists(full), IO.File.ReadAllLines(full).Where(Function(line) Not line.StartsWith(name & "=")).ToList, New List(Of String))
            lines.Add(name & "=" & value)
            IO.File.WriteAllLines(full, lines)
        End Using
    End Sub

    ' One line of packages.txt as key=value pairs, or Nothing when the phone has never had it.
    Public Shared Function Package(name As String) As Dictionary(Of String, String)
        Dim line = File.ReadAllLines(Path.Combine(Phone(), "packages.txt")).FirstOrDefault(Function(entry) entry.StartsWith(name & " "))
        Return If(line Is Nothing, Nothing, line.Split(" "c).Skip(1).ToDictionary(Function(pair) pair.Split("="c)(0), Function(pair) pair.Substring(pair.IndexOf("="c) + 1)))
    End Function

    Public Shared Sub SetPackage(name As String, field As String, value As String)
        Dim list = Path.Combine(Phone(), "packages.txt")
        Using Lock(State)
            File.WriteAllLines(list, File.ReadAllLines(list).Select(Function(line) If(line.StartsWith(name & " "), Text.RegularExpressions.Regex.Replace(line, " " & field & "=\S*", " " & field & "=" & value), line)))
        End Using
    End Sub

    ' A second phone plugged in: a copy of the first with its own serial and model.
    Public Shared Sub AddPhone(serial As String, model As String)
        Using Lock(State)
            FileIO.FileSystem.CopyDirectory(Phone(), Phone(serial))
        End Using
        SetKey("props.txt", "ro.product.model", model, Phone(serial))
        SetKey("props.txt", "ro.serialno", serial, Phone(serial))
    End Sub

    ' The stand-in runs one call at a time under this lock; holding it keeps its files still.
    Public Shared Function Lock(folder As String) As FileStream
        Do
            Dim stream As New FileStream(Path.Combine(folder, ".lock"), FileMode.OpenOrCreate, FileAccess.ReadWrite, FileShare.ReadWrite)
            Try
                stream.Lock(0, 1)
                Return stream
            Catch ex As IOException
                stream.Dispose()
                Threading.Thread.Sleep(10)
            End Try
        Loop
    End Function

    ' Runs the stand-in directly with a given state folder; a first call makes the fresh phone.
    Public Shared Function Adb(folder As String, args As String) As String
        Dim start As New ProcessStartInfo("mono", """" & Path.Combine(Application.StartupPath, "adb.exe") & """ " & args) With {.UseShellExecute = False, .RedirectStandardOutput = True}
        start.EnvironmentVariables("ADB_STANDIN_STATE") = folder
        Using run = Process.Start(start)
            Dim output = run.StandardOutput.ReadToEnd
            run.WaitForExit()
            Return output
        End Using
    End Function

    ' Lists written by other threads are changed under their own lock.
    Public Shared Sub Add(list As List(Of String), line As String)
        SyncLock list
            list.Add(line)
        End SyncLock
    End Sub

    Public Shared Function Temp(name As String) As String
        Dim folder = Path.Combine(Path.GetTempPath, "tests-" & name & "-" & Guid.NewGuid.ToString("N").Substring(0, 8))
        Directory.CreateDirectory(folder)
        Return folder
    End Function
End Class

' part.exe run by Mono in a temporary working folder holding the adb kit files (less those named
' missing), with its own HOME (settings at their defaults) and phone state; driven through X.
Public Class Child
    Implements IDisposable
    Public ReadOnly Folder As String = App.Temp("run")
    Public ReadOnly State As String = App.Temp("phone")
    Public ReadOnly Phone As String = Path.Combine(State, App.Serial)
    Public ReadOnly Lines As New List(Of String)
    Dim run As Process
    ReadOnly clicked As New HashSet(Of String)

    ' Prepares the folder and the phone; Start runs the program, after the test has changed them.
    Public Sub New(ParamArray missing() As String)
        For Each f In {"AdbWinApi.dll", "adb.exe", "AdbWinUsbApi.dll", "Connector.cmd"}.Except(missing)
            File.Copy(Path.Combine(Application.StartupPath, f), Path.Combine(Folder, f))
        Next
        App.Adb(State, "devices")
    End Sub

    Public Sub Start()
        Dim start As New ProcessStartInfo("mono", """" & Path.Combine(Application.StartupPath, "part.exe") & """") With {.UseShellExecute = False, .RedirectStandardOutput = True, .WorkingDirectory = Folder}
        start.EnvironmentVariables("ADB_STANDIN_STATE") = State
        start.EnvironmentVariables("HOME") = Folder
        run = Process.Start(start)
        AddHandler run.OutputDataReceived, Sub(sender, e) App.Add(Lines, e.Data)
        run.BeginOutputReadLine()
    End Sub

    ' The ids of the windows on the display named exactly name. Mono writes a name's UTF-8 bytes
    ' into WM_NAME typed as Latin-1, so xdotool is given the name in that same mis-reading.
    Public Shared Function Windows(name As String) As List(Of String)
        Dim read = Text.Encoding.GetEncoding("iso-8859-1").GetString(Text.Encoding.UTF8.GetBytes(name))
        Dim pattern = String.Concat(read.Select(Function(character) If(".^$*+?()[]{}|\".Contains(character), "\" & character, character)))
        Dim start As New ProcessStartInfo("xdotool", "search --name ""^" & pattern & "$""") With {.UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True}
        start.EnvironmentVariables("LC_ALL") = "C.UTF-8"
        Using search = Process.Start(start)
            Dim ids = search.StandardOutput.ReadToEnd.Split({vbLf}, StringSplitOptions.RemoveEmptyEntries).ToList
            search.StandardError.ReadToEnd()
            search.WaitForExit()
            Return ids
        End Using
    End Function

    ' Waits for a window of that text not clicked before (a dialog's button, say), runs before (if
    ' given) and clicks inside it.
    Public Sub Click(text As String, Optional before As Action = Nothing)
        Dim limit = Now.AddSeconds(App.Timeout), ids As New List(Of String)
        Do While ids.Count = 0
            If Now > limit Then Assert.Fail("no window """ & text & """ after " & App.Timeout & " s")
            If run.HasExited Then Assert.Fail("the program ended before showing """ & text & """")
            Threading.Thread.Sleep(200)
            ' Mono may replace a window just after showing it: its ids are read again after a pause.
            If Windows(text).Except(clicked).Any Then
                before?.Invoke()
                before = Nothing
                Threading.Thread.Sleep(300)
                ids = Windows(text).Except(clicked).ToList
            End If
        Loop
        Dim id = ids.OrderBy(Function(window) CLng(window)).Last
        clicked.Add(id)
        Process.Start("xdotool", "mousemove --window " & id & " 10 10 click 1").WaitForExit()
    End Sub

    Public Function Ended(seconds As Integer) As Boolean
        Return run.WaitForExit(seconds * 1000)
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        If run IsNot Nothing AndAlso Not run.HasExited Then run.Kill()
        run?.Dispose()
        Try
            Directory.Delete(Folder, True)
            Directory.Delete(State, True)
        Catch ex As IOException
        End Try
    End Sub
End Class

' Starts the program once for all test classes marked <Collection("App")>, and lets the run end.
<CollectionDefinition("App")>
Public Class AppCollection
    Implements ICollectionFixture(Of AppFixture)
End Class

Public Class AppFixture
    Implements IDisposable
    Public Sub New()
        App.Start()
    End Sub
    Public Sub Dispose() Implements IDisposable.Dispose
        App.Stop()
    End Sub
End Class
