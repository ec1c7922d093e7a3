' Stand-in for Google's adb and fastboot and the phones they reach: each phone is a folder of plain
' text files in the state folder (ADB_STANDIN_STATE, else out/phone-state), made fresh when the
' folder has no commands.log yet. Every call is appended to commands.log there.
'   <serial>/device.txt    key=value: mode (device, recovery, bootloader, fastbootd, off, edl,
'                          download), usb (1 = plugged in), wlan, tcpip (port or 0), tcp (network
'                          serial once connected), size, size_override, density, density_override,
'                          launcher, focus (pkg/activity in front), machine, kernel
'   <serial>/props.txt     getprop key=value          <serial>/battery.txt  battery key=value
'   <serial>/system.txt, secure.txt, global.txt       settings key=value
'   <serial>/battery-set.txt  values of "dumpsys battery set", removed by reset and by a reboot
'   <serial>/packages.txt  one package a line: NAME versionCode= versionName= minSdk= targetSdk=
'                          primaryCpuAbi= system=0|1 enabled=0|1 installed=0|1 blocked=0|1 path=
'   <serial>/keys.log      one line per "input keyevent" call
'   <serial>/fs/           the phone's files: sdcard, proc, sys, data/app, system/app
' An .apk here is a text file of key=value lines: package=, versionCode=, versionName=, and
' optionally minSdk=, targetSdk=. Output lines end in CR LF as Windows adb prints them.
Module Phone
    Dim St As String
    Dim Ph As String
    Dim Dev As Table
    Dim Pk As New Dictionary(Of String, Table)

    Function Main(a() As String) As Integer
        St = Environment.GetEnvironmentVariable("ADB_STANDIN_STATE")
        If St = "" Then St = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "phone-state")
        Directory.CreateDirectory(St)
        Dim args = a.ToList, name = "adb"
        If args.Count > 0 AndAlso args(0) = "--fastboot" Then name = "fastboot" : args.RemoveAt(0)
        Using lk = Lock()
            Dim log = Path.Combine(St, "commands.log")
            If Not File.Exists(log) Then Fresh()
            File.AppendAllText(log, String.Join(" ", {name}.Concat(args)).Replace(vbCr, " ").Replace(vbLf, " ") & vbLf)
            Try
                Return If(name = "adb", Adb(args), Fastboot(args))
            Catch ex As Exception
                Return Fail(name & ": error: " & ex.Message)
            End Try
        End Using
    End Function

    ' Calls run one at a time: the program starts several at once from its threads.
    Function Lock() As FileStream
        Do
            Dim f As New FileStream(Path.Combine(St, ".lock"), FileMode.OpenOrCreate, FileAccess.ReadWrite, FileShare.ReadWrite)
            Try
                f.Lock(0, 1)
                Return f
            Catch ex As IOException
                f.Dispose()
                Threading.Thread.Sleep(10)
            End Try
        Loop
    End Function

    Sub Wr(s As String)
        Console.Out.Write(s.Replace(vbCrLf, vbLf).Replace(vbLf, vbCrLf))
    End Sub
    Sub Say(s As String)
        Wr(If(s.EndsWith(vbLf), s, s & vbLf))
    End Sub
    Function Fail(s As String, Optional code As Integer = 1) As Integer
        Console.Error.Write(s.Replace(vbLf, vbCrLf) & vbCrLf)
        Return code
    End Function
    Function Arg(a As IList(Of String), i As Integer) As String
        Return If(i < a.Count, a(i), "")
    End Function
    Function H(s As String) As String
        Dim n As Long = 7
        For Each c In s
            n = (n * 31 + AscW(c)) And &HFFFFFFF
        Next
        Return Hex(n).ToLower.PadLeft(7, "0"c)
    End Function

    ' Files of the phone in use: F names one of its tables, Loc maps a path on the phone into fs/.
    Function F(n As String) As String
        Return Path.Combine(Ph, n)
    End Function
    Function Loc(p As String) As String
        Return Ph & "/fs" & If(p.StartsWith("/"), "", "/") & p
    End Function
    Function Tb(file As String) As Table
        Return New Table(If(IO.File.Exists(file), IO.File.ReadAllLines(file), {}))
    End Function
    Sub Keep(file As String, t As Table)
        IO.File.WriteAllLines(file, t.Lines)
    End Sub
    Sub Put(rel As String, text As String) ' writes a file of the phone, "|" separating its lines
        Directory.CreateDirectory(Path.GetDirectoryName(F(rel)))
        File.WriteAllText(F(rel), text.Replace("|", vbLf) & vbLf)
    End Sub
    Sub Use(folder As String)
        Ph = folder
        Dev = Tb(F("device.txt"))
        Pk.Clear()
        If File.Exists(F("packages.txt")) Then
            For Each ln In File.ReadAllLines(F("packages.txt")).Where(Function(x) x.Trim <> "")
                Dim w = ln.Split(" "c)
                Pk(w(0)) = New Table(w.Skip(1))
            Next
        End If
    End Sub
    Sub SavePk()
        File.WriteAllLines(F("packages.txt"), Pk.Select(Function(p) p.Key & " " & String.Join(" ", p.Value.Lines)))
    End Sub
    Function Prop(k As String) As String
        Return Tb(F("props.txt"))(k)
    End Function

    Sub Fresh()
        Ph = Path.Combine(St, "7e2b4c19")
        Dim home = "com.android.launcher3/com.android.launcher3.uioverrides.QuickstepLauncher"
        Put("device.txt", "mode=device|usb=1|wlan=127.0.0.1|tcpip=0|tcp=|size=1080x2400|size_override=|density=440|density_override=|launcher=" & home & "|focus=" & home & "|machine=aarch64|kernel=5.10.157-android13-4-00001-g2b5c1a7d3e4f")
        Put("props.txt", "ro.product.brand=Google|ro.product.manufacturer=Google|ro.product.model=Pixel 7|ro.product.name=panther|ro.product.odm.name=panther|ro.build.version.release=13|ro.build.version.sdk=33|ro.build.fingerprint=google/panther/panther:13/TQ3A.230805.001/10316531:user/release-keys|ro.product.cpu.abi=arm64-v8a|ro.serialno=7e2b4c19")
        Put("system.txt", "font_scale=1.0|screen_off_timeout=30000|screen_brightness=102")
        Put("secure.txt", "android_id=5f3c9a7e21b04d68|location_mode=3")
        Put("global.txt", "window_animation_scale=1.0|transition_animation_scale=1.0|animator_duration_scale=1.0|adb_enabled=1|auto_time=1")
        Put("battery.txt", "ac=0|usb=1|wireless=0|max_current=500000|max_voltage=5000000|counter=3812000|status=2|health=2|present=1|level=85|scale=100|voltage=4123|temp=312|technology=Li-ion")
        Put("fs/proc/cpuinfo", String.Join("", Enumerable.Range(0, 8).Select(Function(i) "processor" & vbTab & ": " & i & "|BogoMIPS" & vbTab & ": 49.15||")) & "Hardware" & vbTab & ": GS201")
        Put("fs/proc/uptime", "86523.47 301245.12")
        Put("fs/sys/devices/soc0/serial_number", "2471835620")
        For i = 0 To 7
            Put("fs/sys/devices/system/cpu/cpu" & i & "/cpufreq/scaling_cur_freq", {1803000, 2350000, 2850000}(If(i < 4, 0, If(i < 6, 1, 2))))
        Next
        Put("fs/sdcard/Download/notes.txt", "milk, eggs")
        Directory.CreateDirectory(F("fs/sdcard/DCIM"))
        For Each n In ("android com.android.settings com.android.systemui com.android.launcher3 com.android.chrome com.android.vending com.google.android.gms com.google.android.gsf " &
                "com.google.android.backuptransport com.google.android.googlequicksearchbox com.google.android.inputmethod.latin com.google.android.apps.podcasts " &
                "com.google.android.apps.subscriptions.red com.google.android.apps.walletnfcrel com.google.android.apps.youtube.music com.google.android.apps.tachyon " &
                "com.google.android.videos com.google.android.apps.maps com.google.android.apps.photos com.google.android.apps.docs com.google.android.gm com.google.android.music").Split(" "c)
            Pk(n) = NewPkg(n, "33", "13", "33", "33", True)
        Next
        For Each x In {"com.tencent.mm 2380 8.0.40 23 31", "tv.danmaku.bili 7390300 7.39.0 21 31", "org.mozilla.firefox 2015971523 117.1.0 21 33"}
            Dim w = x.Split(" "c)
            Pk(w(0)) = NewPkg(w(0), w(1), w(2), w(3), w(4), False)
        Next
        SavePk()
    End Sub

    ' A package's table, with its .apk written where pm path points.
    Function NewPkg(n As String, code As String, ver As String, min As String, target As String, sys As Boolean) As Table
        Dim k As New Table({"versionCode=" & code, "versionName=" & ver, "minSdk=" & min, "targetSdk=" & target, "primaryCpuAbi=arm64-v8a", "system=" & If(sys, "1", "0"),
                            "enabled=1", "installed=1", "blocked=0", "path=" & If(sys, "/system/app/" & n & "/" & n & ".apk", "/data/app/" & n & "-1/base.apk")})
        Put("fs" & k("path"), "package=" & n & "|versionCode=" & code & "|versionName=" & ver & "|minSdk=" & min & "|targetSdk=" & target)
        Return k
    End Function

    ' (serial, folder, state) of each phone adb or fastboot can reach now.
    Function Listed(fastboot As Boolean) As List(Of String())
        Dim r As New List(Of String())
        For Each p In Directory.GetDirectories(St).OrderBy(Function(x) x, StringComparer.Ordinal)
            If Not File.Exists(Path.Combine(p, "device.txt")) Then Continue For
            Dim d = Tb(Path.Combine(p, "device.txt")), m = d("mode")
            m = If(fastboot, If(m = "bootloader" OrElse m = "fastbootd", "fastboot", ""), If(m = "device" OrElse m = "recovery", m, ""))
            If m <> "" AndAlso d("usb") = "1" Then r.Add({Path.GetFileName(p), p, m})
            If m = "device" AndAlso d("tcp") <> "" Then r.Add({d("tcp"), p, m})
        Next
        Return r
    End Function

    Function Pick(s As String, fastboot As Boolean) As String
        Dim m = Listed(fastboot).Where(Function(x) s = "" OrElse x(0) = s).ToList
        If m.Count = 1 Then Use(m(0)(1)) : Return ""
        If m.Count > 1 Then Return If(fastboot, "fastboot: error: more than one device", "adb: more than one device/emulator")
        Return If(fastboot, "fastboot: error: no devices found", If(s = "", "adb: no devices/emulators found", "adb: device '" & s & "' not found"))
    End Function

    Function Adb(a As List(Of String)) As Integer
        Dim s = ""
        Do While a.Count > 1 AndAlso a(0) = "-s"
            s = a(1).Trim
            a.RemoveRange(0, 2)
        Loop
        Dim c = Arg(a, 0), r = a.Skip(1).ToArray, hp = Arg(r, 0), n = 0
        If hp <> "" AndAlso Not hp.Contains(":") Then hp &= ":5555"
        Select Case c
            Case "devices"
                Wr("List of devices attached" & vbLf & String.Join("", Listed(False).Select(Function(x) x(0) & vbTab & x(2) & vbLf)) & vbLf)
                Return 0
            Case "connect", "disconnect"
                ' No socket is opened: a connect reaches the phone whose wlan address and tcpip port match.
                For Each p In Directory.GetDirectories(St).Where(Function(x) File.Exists(Path.Combine(x, "device.txt")))
                    Dim d = Tb(Path.Combine(p, "device.txt"))
                    If c = "connect" AndAlso d("mode") = "device" AndAlso d("wlan") & ":" & d("tcpip") = hp Then
                        Say(If(d("tcp") = hp, "already connected to ", "connected to ") & hp)
                        d("tcp") = hp : Keep(Path.Combine(p, "device.txt"), d)
                        Return 0
                    ElseIf c = "disconnect" AndAlso d("tcp") <> "" AndAlso (hp = "" OrElse d("tcp") = hp) Then
                        d("tcp") = "" : Keep(Path.Combine(p, "device.txt"), d)
                        n += 1
                    End If
                Next
                If c = "connect" Then Say("failed to connect to '" & hp & "': Connection refused") : Return 1
                If n = 0 AndAlso hp <> "" Then Return Fail("error: no such device '" & hp & "'")
                Say("disconnected " & If(hp = "", "everything", hp))
                Return 0
            ' Only these commands, along with devices, connect and disconnect, are known here;
            ' other commands that real adb has, such as logcat, root or sideload, fail as unknown.
            Case "shell", "install", "uninstall", "push", "pull", "reboot", "tcpip"
            Case Else
                Return Fail("adb: unknown command " & c)
        End Select
        Dim e = Pick(s, False)
        If e <> "" Then Return Fail(e)
        Dim sw = Stopwatch.StartNew
        Select Case c
            Case "shell"
                ' The line is not handed to a shell: quotes are dropped and it is split on blanks,
                ' so pipes, redirection, ; and && reach the command as plain words, whereas real
                ' adb has the phone's sh run them.
                Return Shell(String.Join(" ", r).Replace("""", "").Replace("'", "").Split({" "c, ControlChars.Tab}, StringSplitOptions.RemoveEmptyEntries))
            Case "install"
                Return Install(r)
            Case "uninstall"
                Return Pm({"uninstall"}.Concat(r).ToArray)
            Case "push"
                ' Only one local file is pushed; real adb push also takes several sources and
                ' whole folders.
                Dim dst = r(1)
                If Not File.Exists(r(0)) Then Return Fail("adb: error: cannot stat '" & r(0) & "': No such file or directory")
                If dst.EndsWith("/") OrElse Directory.Exists(Loc(dst)) Then dst = dst.TrimEnd("/"c) & "/" & Path.GetFileName(r(0))
                Directory.CreateDirectory(Path.GetDirectoryName(Loc(dst)))
                File.Copy(r(0), Loc(dst), True)
                Say(r(0) & ": 1 file pushed, 0 skipped." & Rate(Loc(dst), sw))
            Case "pull"
                Dim dst = If(r.Length > 1, r(1), ".")
                ' Only a single file can be pulled; real adb pull also copies folders.
                If Not File.Exists(Loc(r(0))) Then Return Fail("adb: error: failed to stat remote object '" & r(0) & "': No such file or directory")
                If Directory.Exists(dst) Then dst = Path.Combine(dst, Path.GetFileName(r(0)))
                File.Copy(Loc(r(0)), dst, True)
                Say(r(0) & ": 1 file pulled, 0 skipped." & Rate(dst, sw))
            Case "reboot"
                Reboot(Arg(r, 0))
            Case "tcpip"
                Dev("tcpip") = CInt(r(0)).ToString : Keep(F("device.txt"), Dev)
                Say("restarting in TCP mode port: " & r(0))
        End Select
        Return 0
    End Function

    Function Rate(file As String, sw As Stopwatch) As String
        Dim n = New FileInfo(file).Length, t = Math.Max(sw.Elapsed.TotalSeconds, 0.001)
        Return String.Format(Globalization.CultureInfo.InvariantCulture, " {0:0.0} MB/s ({1} bytes in {2:0.000}s)", n / t / 1048576, n, t)
    End Function

    Function Fastboot(a As List(Of String)) As Integer
        Dim s = ""
        If a.Count > 1 AndAlso a(0) = "-s" Then s = a(1).Trim : a.RemoveRange(0, 2)
        ' Only devices, reboot and reboot-bootloader are known; flash, getvar, erase and the other
        ' real fastboot commands fail as unknown.
        Select Case Arg(a, 0)
            Case "devices"
                Wr(String.Join("", Listed(True).Select(Function(x) x(0) & vbTab & x(2) & vbLf)))
            Case "reboot", "reboot-bootloader"
                Dim e = Pick(s, True)
                If e <> "" Then Return Fail(e)
                Dim t = If(a(0) = "reboot", Arg(a, 1), "bootloader")
                Reboot(t)
                Fail("Rebooting" & If(t = "", "", " into " & t) & "    OKAY [  0.050s]" & vbLf & "Finished. Total time: 0.051s")
            Case Else
                Return Fail("fastboot: usage: unknown command " & Arg(a, 0))
        End Select
        Return 0
    End Function

    ' Any reboot drops the network connection, the battery overrides and the uptime.
    Sub Reboot(t As String)
        Dim m = "device"
        Select Case t
            Case "bootloader", "recovery", "edl", "download" : m = t
            Case "fastboot" : m = "fastbootd"
            Case "-p", "shutdown" : m = "off"
        End Select
        ' The new mode applies at once, with none of the time a real phone spends offline while it
        ' restarts, so the very next call already sees it.
        Dev("mode") = m : Dev("tcp") = "" : Dev("tcpip") = "0" : Dev("focus") = Dev("launcher")
        Keep(F("device.txt"), Dev)
        File.Delete(F("battery-set.txt"))
        Put("fs/proc/uptime", "0.00 0.00")
    End Sub

    Function Install(r As String()) As Integer
        Dim f = r.Last(Function(x) Not x.StartsWith("-")), why = ""
        If Not File.Exists(f) Then Return Fail("adb: failed to stat " & f & ": No such file or directory")
        Say("Performing Streamed Install")
        Dim ap = Tb(f), p = ap("package"), sdk = Val(Prop("ro.build.version.sdk"))
        Dim old = If(Pk.ContainsKey(p), Pk(p), Nothing)
        ' Only these four failures are checked and there is no signature check, so an update never
        ' fails with INSTALL_FAILED_UPDATE_INCOMPATIBLE as it does on a phone when signatures
        ' differ.
        If p = "" OrElse Not IsNumeric(ap("versionCode")) Then
            why = "INSTALL_PARSE_FAILED_NOT_APK: Failed to parse " & f
        ElseIf Val(ap("minSdk")) > sdk Then
            why = "INSTALL_FAILED_OLDER_SDK: Requires newer sdk version #" & ap("minSdk") & " (current version is #" & sdk & ")"
        ElseIf sdk >= 34 AndAlso ap("targetSdk") <> "" AndAlso Val(ap("targetSdk")) < 23 AndAlso Not r.Contains("--bypass-low-target-sdk-block") Then
            why = "INSTALL_FAILED_DEPRECATED_SDK_VERSION: App package must target at least SDK version 23, but found " & ap("targetSdk")
        ElseIf old IsNot Nothing AndAlso Val(old("versionCode")) > Val(ap("versionCode")) AndAlso Not r.Contains("-d") Then
            why = "INSTALL_FAILED_VERSION_DOWNGRADE: Downgrade detected: Update version code " & ap("versionCode") & " is older than current " & old("versionCode")
        End If
        If why <> "" Then Return Fail("adb: failed to install " & f & ": Failure [" & why & "]")
        Dim k = NewPkg(p, ap("versionCode"), ap("versionName"), If(ap("minSdk") <> "", ap("minSdk"), "21"), If(ap("targetSdk") <> "", ap("targetSdk"), "33"), False)
        If old IsNot Nothing Then k("system") = old("system") : k("enabled") = old("enabled") : k("blocked") = old("blocked")
        File.Copy(f, Loc(k("path")), True)
        Pk(p) = k : SavePk()
        Say("Success")
        Return 0
    End Function

    ' The phone's shell: t is the command line split into words.
    Function Shell(t As String()) As Integer
        Dim c = Path.GetFileName(Arg(t, 0)), a1 = Arg(t, 1), a2 = Arg(t, 2), a3 = Arg(t, 3), rc = 0
        Select Case c
            Case ""
            Case "getprop"
                Dim p = Tb(F("props.txt"))
                Say(If(a1 = "", String.Join(vbLf, p.D.Select(Function(x) "[" & x.Key & "]: [" & x.Value & "]")), p(a1)))
            Case "settings"
                If Not {"system", "secure", "global"}.Contains(a2) Then Return Fail("Invalid namespace: " & a2)
                Dim tab = Tb(F(a2 & ".txt"))
                Select Case a1
                    Case "get" : Say(If(tab.D.ContainsKey(a3), tab(a3), "null"))
                    Case "put" : tab(a3) = Arg(t, 4) : Keep(F(a2 & ".txt"), tab)
                    Case "delete" : Say("Deleted " & If(tab.D.Remove(a3), 1, 0) & " rows") : Keep(F(a2 & ".txt"), tab)
                    Case "list" : Say(String.Join(vbLf, tab.Lines))
                    Case Else : Return Fail("Invalid command: " & a1)
                End Select
            Case "wm"
                If a1 <> "size" AndAlso a1 <> "density" Then Return Fail("Error: unknown command '" & a1 & "'")
                If a2 = "reset" Then
                    Dev(a1 & "_override") = ""
                ElseIf a2 <> "" Then
                    If Not If(a1 = "size", a2 Like "#*x#*", a2 Like "#*" AndAlso IsNumeric(a2)) Then Return Fail("Error: bad " & If(a1 = "size", "size ", "number ") & a2, 255)
                    Dev(a1 & "_override") = a2
                Else
                    Say("Physical " & a1 & ": " & Dev(a1) & If(Dev(a1 & "_override") = "", "", vbLf & "Override " & a1 & ": " & Dev(a1 & "_override")))
                    Return 0
                End If
                Keep(F("device.txt"), Dev)
            Case "dumpsys"
                Select Case a1
                    Case "battery" : Return Battery(t)
                    Case "window"
                        Dim w = Dev("focus")
                        ' Only the two focus lines of the real window dump are printed.
                        Say("WINDOW MANAGER WINDOWS (dumpsys window windows)" & vbLf & "  mCurrentFocus=" & If(w = "", "null", "Window{" & H(w) & " u0 " & w & "}") & vbLf &
                            "  mFocusedApp=" & If(w = "", "null", "ActivityRecord{" & H(w & "a") & " u0 " & w & " t" & w.Length & "}"))
                    Case "package"
                        If Pk.ContainsKey(a2) Then
                            Dim k = Pk(a2)
                            Say($"Packages:
  Package [{a2}] ({H(a2)}):
    pkg=Package{{{H(a2 & "p")} {a2}}}
    codePath={Path.GetDirectoryName(k("path"))}
    primaryCpuAbi={k("primaryCpuAbi")}
    secondaryCpuAbi=null
    versionCode={k("versionCode")} minSdk={k("minSdk")} targetSdk={k("targetSdk")}
    versionName={k("versionName")}
    signatures=PackageSignatures{{{H(a2 & "s")} version:2, signatures:[{H(a2 & "k")}], past signatures:[]}}
    pkgFlags=[ {If(k("system") = "1", "SYSTEM ", "")}HAS_CODE ALLOW_CLEAR_USER_DATA ]
    User 0: installed={k("installed") = "1"} hidden=false stopped=false enabled={If(k("enabled") = "1", 0, 3)}".Replace("=True", "=true").Replace("=False", "=false"))
                        End If
                    ' An empty service name fails here too, whereas real dumpsys with no argument
                    ' dumps every service.
                    Case Else : Return Fail("Can't find service: " & a1)
                End Select
            Case "pm"
                Return Pm(t.Skip(1).ToArray)
            Case "cmd"
                If a1 <> "package" Then Return Fail("cmd: Can't find service: " & a1)
                Return Pm(t.Skip(2).ToArray)
            Case "service"
                If a1 <> "call" OrElse a2 <> "package" Then Return Fail("service: Service " & a2 & " does not exist")
                ' Codes of setBlockUninstallForUser by API level; getBlockUninstallForUser is the next one.
                Dim sdk = CInt(Val(Prop("ro.build.version.sdk"))), d0 = If(sdk >= 25 AndAlso sdk <= 35, {145, 151, 151, 152, 151, 156, 136, 136, 133, 134, 138}(sdk - 25), -1)
                Dim s16 = "", i32 As New List(Of Integer), v = 0
                For i = 4 To t.Length - 2
                    If t(i) = "s16" Then s16 = t(i + 1)
                    If t(i) = "i32" Then i32.Add(CInt(t(i + 1))) : i += 1
                Next
                If Not Pk.ContainsKey(s16) OrElse (CInt(a3) <> d0 AndAlso CInt(a3) <> d0 + 1) Then
                    Say("Result: Parcel(00000000    '....')")
                Else
                    If CInt(a3) = d0 Then Pk(s16)("blocked") = If(i32(0) = 0, "0", "1") : SavePk()
                    v = If(CInt(a3) = d0 OrElse Pk(s16)("blocked") = "1", 1, 0)
                    Say("Result: Parcel(00000000 " & v.ToString("x8") & "   '........')")
                End If
            Case "monkey"
                ' The event count that real monkey takes is ignored, and the app comes to the
                ' front as p/p.MainActivity unless it is the launcher; a phone starts the app's
                ' own launcher activity, whatever its name.
                Dim p = Arg(t, Array.IndexOf(t, "-p") + 1)
                If Not Pk.ContainsKey(p) OrElse Pk(p)("installed") <> "1" OrElse Pk(p)("enabled") <> "1" Then Return Fail("** No activities found to run, monkey aborted.", 252)
                Dev("focus") = If(Dev("launcher").StartsWith(p & "/"), Dev("launcher"), p & "/" & p & ".MainActivity")
                Keep(F("device.txt"), Dev)
                Say(String.Join("", t.Skip(1).Select(Function(x) "  bash arg: " & x & vbLf)) & "Events injected: 1" & vbLf & "## Network stats: elapsed time=12ms (0ms mobile, 0ms wifi, 12ms not connected)")
            Case "am"
                ' Only force-stop is known; start, broadcast and the rest of real am fail.
                If a1 <> "force-stop" Then Return Fail("Error: unknown command '" & a1 & "'")
                Halt(a2)
            Case "input"
                ' Only keyevent is known: input tap, swipe and text, which real input runs, fail
                ' here with Unknown command.
                If a1 <> "keyevent" Then Return Fail("Error: Unknown command: " & a1)
                File.AppendAllText(F("keys.log"), String.Join(" ", t.Skip(2)) & vbLf)
                If t.Skip(2).Any(Function(k) k = "3" OrElse k = "KEYCODE_HOME") Then Dev("focus") = Dev("launcher") : Keep(F("device.txt"), Dev)
            Case "cat", "rm", "ls"
                ' Options other than r and f are ignored, so ls -l prints bare names, unlike the
                ' phone's own ls.
                Dim sb As New Text.StringBuilder, fl = If(a1.StartsWith("-"), a1, "")
                For Each x In t.Skip(1).Where(Function(y) Not y.StartsWith("-"))
                    For Each p In Glob(x)
                        If File.Exists(Loc(p)) Then
                            If c = "cat" Then sb.Append(File.ReadAllText(Loc(p)))
                            If c = "rm" Then File.Delete(Loc(p))
                            If c = "ls" Then sb.Append(p & vbLf)
                        ElseIf Directory.Exists(Loc(p)) AndAlso c <> "cat" AndAlso (c = "ls" OrElse fl.Contains("r")) Then
                            If c = "rm" Then Directory.Delete(Loc(p), True)
                            If c = "ls" Then sb.Append(String.Join("", Directory.GetFileSystemEntries(Loc(p)).Select(Function(y) Path.GetFileName(y) & vbLf).OrderBy(Function(y) y, StringComparer.Ordinal)))
                        ElseIf Not (c = "rm" AndAlso fl.Contains("f")) Then
                            rc = Fail(c & ": " & p & ": " & If(Directory.Exists(Loc(p)), "Is a directory", "No such file or directory"))
                        End If
                    Next
                Next
                Wr(sb.ToString)
            Case "uname"
                Say(If(a1 = "-m", Dev("machine"), If(a1 = "-r", Dev("kernel"), If(a1 = "-a", "Linux localhost " & Dev("kernel") & " #1 SMP PREEMPT " & Dev("machine") & " Toybox", "Linux"))))
            Case "ip"
                ' Every ip subcommand prints this one wlan0 block; real ip output depends on the
                ' subcommand and lists every interface.
                Dim w = Dev("wlan")
                If w <> "" Then Say($"30: wlan0: <BROADCAST,MULTICAST,UP,LOWER_UP> mtu 1500 qdisc mq state UP group default qlen 3000
    inet {w}/24 brd {w.Substring(0, w.LastIndexOf("."c))}.255 scope global wlan0
       valid_lft forever preferred_lft forever")
            Case "screencap"
                ' The image is always written to the file named by the last word and shows only
                ' the focus name on grey; real screencap with no file name writes the actual
                ' screen to standard output.
                Dim sz = If(Dev("size_override") <> "", Dev("size_override"), Dev("size")).Split("x"c)
                Using b As New Bitmap(CInt(sz(0)), CInt(sz(1))), g = Graphics.FromImage(b)
                    g.Clear(Color.DimGray)
                    g.DrawString(Dev("focus"), New Font(FontFamily.GenericSansSerif, 24), Brushes.White, 20, 200)
                    b.Save(Loc(t.Last), Imaging.ImageFormat.Png)
                End Using
            Case "reboot"
                Reboot(a1)
            Case Else
                Return Fail("/system/bin/sh: " & Arg(t, 0) & ": inaccessible or not found", 127)
        End Select
        Return rc
    End Function

    ' The paths on the phone that p names, each * matched within one folder as the phone's shell does.
    Function Glob(p As String) As List(Of String)
        Dim r As New List(Of String) From {""}
        For Each part In p.Split("/"c).Where(Function(x) x <> "")
            Dim n As New List(Of String)
            For Each b In r
                If Not part.Contains("*") Then
                    n.Add(b & "/" & part)
                ElseIf Directory.Exists(Loc(b)) Then
                    n.AddRange(Directory.GetFileSystemEntries(Loc(b & "/"), part).Select(Function(x) b & "/" & Path.GetFileName(x)).OrderBy(Function(x) x, StringComparer.Ordinal))
                End If
            Next
            r = n
        Next
        Return If(r.Count = 0, New List(Of String) From {p}, r)
    End Function

    Function Battery(t As String()) As Integer
        Dim b = Tb(F("battery.txt")), s = Tb(F("battery-set.txt"))
        Select Case Arg(t, 2)
            Case "set"
                If Not {"ac", "usb", "wireless", "status", "level", "temp", "present", "counter"}.Contains(Arg(t, 3)) Then Return Fail("Unknown set option: " & Arg(t, 3))
                s(t(3)) = CInt(t(4)).ToString : Keep(F("battery-set.txt"), s)
            Case "unplug"
                s("ac") = "0" : s("usb") = "0" : s("wireless") = "0" : Keep(F("battery-set.txt"), s)
            Case "reset"
                File.Delete(F("battery-set.txt"))
            Case ""
                For Each k In s.D.Keys
                    b(k) = s(k)
                Next
                Dim tf = Function(k As String) If(b(k) = "0" OrElse b(k) = "false", "false", "true")
                ' An empty max_voltage leaves its line out, as older phones print no such line.
                Say($"Current Battery Service state:{If(s.D.Count > 0, vbLf & "  (UPDATES STOPPED -- use 'reset' to restart)", "")}
  AC powered: {tf("ac")}
  USB powered: {tf("usb")}
  Wireless powered: {tf("wireless")}
  Max charging current: {b("max_current")}{If(b("max_voltage") = "", "", vbLf & "  Max charging voltage: " & b("max_voltage"))}
  Charge counter: {b("counter")}
  status: {b("status")}
  health: {b("health")}
  present: {tf("present")}
  level: {b("level")}
  scale: {b("scale")}
  voltage: {b("voltage")}
  temperature: {b("temp")}
  technology: {b("technology")}")
            Case Else
                Return Fail("Unknown option: " & t(2))
        End Select
        Return 0
    End Function

    ' pm and cmd package: a holds the verb and its words.
    Function Pm(a As String()) As Integer
        Dim v = Arg(a, 0), fl = a.Where(Function(x) x.StartsWith("-")).ToList, user = fl.Contains("--user")
        Dim p = If(a.Skip(1).Where(Function(x, i) Not x.StartsWith("-") AndAlso a(i) <> "--user" AndAlso x <> "packages" AndAlso x <> "package").LastOrDefault, "")
        Dim k = If(Pk.ContainsKey(p), Pk(p), Nothing), inst = k IsNot Nothing AndAlso k("installed") = "1"
        Select Case v
            Case "path"
                If inst Then Say("package:" & k("path"))
            Case "list"
                Wr(String.Join("", Pk.Where(Function(x) x.Value("installed") = "1" AndAlso x.Key.Contains(p) AndAlso Fits(x.Value, fl)).Select(Function(x) "package:" & x.Key & vbLf)))
            Case "enable", "disable", "disable-user"
                If Not inst Then Return Fail("Exception occurred while executing '" & v & "':" & vbLf & "java.lang.IllegalArgumentException: Unknown package: " & p, 255)
                k("enabled") = If(v = "enable", "1", "0") : SavePk()
                If v <> "enable" Then Halt(p)
                Say("Package " & p & " new state: " & If(v = "enable", "enabled", If(v = "disable", "disabled", "disabled-user")))
            Case "clear"
                ' Nothing is deleted, since there is no app data here: clear only stops the app.
                If inst Then Halt(p)
                Say(If(inst, "Success", "Failed"))
            Case "uninstall"
                Dim why = If(Not inst, If(user, "not installed for 0", "DELETE_FAILED_INTERNAL_ERROR"), If(k("blocked") = "1", "DELETE_FAILED_OWNER_BLOCKED", If(k("system") = "1" AndAlso Not user, "DELETE_FAILED_INTERNAL_ERROR", "")))
                If why <> "" Then Say("Failure [" & why & "]") : Return 1
                Halt(p)
                If user Then
                    k("installed") = "0"
                Else
                    Pk.Remove(p) : Directory.Delete(Path.GetDirectoryName(Loc(k("path"))), True)
                End If
                SavePk()
                Say("Success")
            Case "install-existing"
                If k Is Nothing Then Return Fail("Package " & p & " doesn't exist")
                k("installed") = "1" : SavePk()
                Say("Package " & p & " installed for user: 0")
            ' Verbs that real pm has beyond these, such as grant or dump, fail as unknown.
            Case Else
                Return Fail("Unknown command: " & v)
        End Select
        Return 0
    End Function

    Function Fits(k As Table, fl As List(Of String)) As Boolean
        Return Not (fl.Contains("-3") AndAlso k("system") = "1" OrElse fl.Contains("-s") AndAlso k("system") <> "1" OrElse
                    fl.Contains("-d") AndAlso k("enabled") = "1" OrElse fl.Contains("-e") AndAlso k("enabled") <> "1")
    End Function

    ' A stopped app leaves the front to the launcher.
    Sub Halt(p As String)
        If Dev("focus").StartsWith(p & "/") Then Dev("focus") = Dev("launcher") : Keep(F("device.txt"), Dev)
    End Sub
End Module

' key=value lines of one table, in file order; a missing key reads as "".
Class Table
    Public D As New Dictionary(Of String, String)
    Sub New(lines As IEnumerable(Of String))
        For Each l In lines
            Dim i = l.IndexOf("=")
            If i > 0 Then D(l.Substring(0, i)) = l.Substring(i + 1)
        Next
    End Sub
    Default Property Item(k As String) As String
        Get
            Return If(D.ContainsKey(k), D(k), "")
        End Get
        Set(v As String)
            D(k) = v
        End Set
    End Property
    Function Lines() As IEnumerable(Of String)
        Return D.Select(Function(p) p.Key & "=" & p.Value)
    End Function
End Class
