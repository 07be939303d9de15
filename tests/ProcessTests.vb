Imports System.Runtime.InteropServices
Imports App

''' <summary>
''' Jobs that end their own process: each program runs as a process on the tests' display, and its
''' windows are found through Xlib and clicked with xdotool.
''' </summary>
Public Class ProcessTests

    Private Const Uninstall As String = "SOFTWARE\Microsoft\Windows\CurrentVersion\Uninstall\hzdx"

    Private Declare Function XOpenDisplay Lib "libX11.so.6" (ByVal name As IntPtr) As IntPtr
    Private Declare Function XDefaultRootWindow Lib "libX11.so.6" (ByVal display As IntPtr) As IntPtr
    Private Declare Function XInternAtom Lib "libX11.so.6" (ByVal display As IntPtr, ByVal name As String, ByVal onlyIfExists As Integer) As IntPtr
    Private Declare Function XChangeProperty Lib "libX11.so.6" (ByVal display As IntPtr, ByVal window As IntPtr, ByVal prop As IntPtr, ByVal type As IntPtr, ByVal format As Integer, ByVal mode As Integer, ByRef data As IntPtr, ByVal count As Integer) As Integer
    Private Declare Function XFlush Lib "libX11.so.6" (ByVal display As IntPtr) As Integer
    Private Declare Function XQueryTree Lib "libX11.so.6" (ByVal display As IntPtr, ByVal window As IntPtr, ByRef root As IntPtr, ByRef parent As IntPtr, ByRef children As IntPtr, ByRef count As Integer) As Integer
    Private Declare Function XGetWindowAttributes Lib "libX11.so.6" (ByVal display As IntPtr, ByVal window As IntPtr, ByVal attributes As IntPtr) As Integer
    Private Declare Function XFetchName Lib "libX11.so.6" (ByVal display As IntPtr, ByVal window As IntPtr, ByRef name As IntPtr) As Integer
    Private Declare Function XFree Lib "libX11.so.6" (ByVal data As IntPtr) As Integer
    Private Declare Function XSetErrorHandler Lib "libX11.so.6" (ByVal handler As XErrorHandler) As IntPtr
    Private Declare Function XSetErrorHandler Lib "libX11.so.6" (ByVal handler As IntPtr) As IntPtr

    Private Delegate Function XErrorHandler(ByVal display As IntPtr, ByVal errorEvent As IntPtr) As Integer

    ''' <summary>
    ''' The tests' own connection to the display, held open throughout: when its last client leaves, the X
    ''' server resets, and a program that starts just then cannot open the display.
    ''' </summary>
    Private Shared ReadOnly Display As IntPtr = XOpenDisplay(IntPtr.Zero)

    ''' <summary>A window that closes while it is looked at is skipped, not fatal.</summary>
    Private Shared ReadOnly IgnoreErrors As XErrorHandler = Function(display, errorEvent) 0

    ''' <summary>What the started programs wrote to standard error, for the failure messages.</summary>
    Private Shared ReadOnly Errors As New Text.StringBuilder

    Private Shared Function Run(ByVal exe As String, Optional ByVal args As String = "", Optional ByVal host As String = "mono") As Process
        Dim program As Process = Process.Start(New ProcessStartInfo(host, """" & Path.Combine(AppDomain.CurrentDomain.BaseDirectory, exe) & """ " & args) With {.UseShellExecute = False, .RedirectStandardError = True})
        AddHandler program.ErrorDataReceived, Sub(sender, e)
                                                  SyncLock Errors
                                                      Errors.AppendLine(e.Data)
                                                  End SyncLock
                                              End Sub
        program.BeginErrorReadLine()
        Return program
    End Function

    ''' <summary>
    ''' The shown window under the parent whose title or text is the name, or zero. The search runs in
    ''' this process: a short-lived helper process could end while the uninstaller reads the names of
    ''' the running processes, which Mono then refuses.
    ''' </summary>
    Private Shared Function Find(ByVal parent As IntPtr, ByVal name As String) As IntPtr
        Dim root, up, children As IntPtr
        Dim count As Integer
        If XQueryTree(Display, parent, root, up, children, count) = 0 Then Return IntPtr.Zero
        Try
            For i As Integer = 0 To count - 1
                Dim child As IntPtr = Marshal.ReadIntPtr(children, i * IntPtr.Size)
                If Shown(child) Then
                    Dim text As IntPtr
                    If XFetchName(Display, child, text) <> 0 Then
                        ' Mono stores the title as UTF-8, which is what PtrToStringAnsi reads on Linux.
                        Dim title As String = Marshal.PtrToStringAnsi(text)
                        XFree(text)
                        If title = name Then Return child
                    End If
                    Dim found As IntPtr = Find(child, name)
                    If found <> IntPtr.Zero Then Return found
                End If
            Next
        Finally
            If children <> IntPtr.Zero Then XFree(children)
        End Try
        Return IntPtr.Zero
    End Function

    ''' <summary>Whether the window and all that hold it are mapped (XWindowAttributes.map_state is IsViewable).</summary>
    Private Shared Function Shown(ByVal window As IntPtr) As Boolean
        Dim attributes As IntPtr = Marshal.AllocHGlobal(136)
        Try
            Return XGetWindowAttributes(Display, window, attributes) <> 0 AndAlso Marshal.ReadInt32(attributes, 92) = 2
        Finally
            Marshal.FreeHGlobal(attributes)
        End Try
    End Function

    Private Shared Function Wait(ByVal condition As Func(Of Boolean)) As Boolean
        Dim limit As Date = Now.AddSeconds(30)
        Do Until condition()
            If Now > limit Then Return False
            Threading.Thread.Sleep(200)
        Loop
        Return True
    End Function

    ''' <summary>The id of the shown window whose title or text is the name, after waiting for it.</summary>
    Private Shared Function Window(ByVal name As String) As IntPtr
        Dim id As IntPtr
        Assert.True(Wait(Function()
                             Dim previous As IntPtr = XSetErrorHandler(IgnoreErrors)
                             id = Find(XDefaultRootWindow(Display), name)
                             XSetErrorHandler(previous)
                             Return id <> IntPtr.Zero
                         End Function), name & vbLf & Errors.ToString)
        Return id
    End Function

    ''' <summary>
    ''' xdotool stays a while after the click: after Yes the uninstaller reads the names of the running
    ''' processes, which Mono refuses for one that ends meanwhile.
    ''' </summary>
    Private Shared Sub ClickWindow(ByVal name As String)
        Process.Start(New ProcessStartInfo("xdotool", "mousemove --window " & Window(name).ToString & " 5 5 click 1 sleep 2") With {.UseShellExecute = False}).WaitForExit()
    End Sub

    ''' <summary>Makes the window the active one, as a window manager does when the user picks it.</summary>
    Private Shared Sub Activate(ByVal name As String)
        XChangeProperty(Display, XDefaultRootWindow(Display), XInternAtom(Display, "_NET_ACTIVE_WINDOW", 0), New IntPtr(33), 32, 0, Window(name), 1)
        XFlush(Display)
    End Sub

    <Fact> Public Sub SecondStartIsToldTheProgramIsRunning()
        Dim first As Process = Run("deluxe_Bukken.exe")
        Try
            Window("ようこそ")
            Dim second As Process = Run("deluxe_Bukken.exe")
            ClickWindow("OK")
            Assert.True(second.WaitForExit(30000))
            Assert.False(first.HasExited)
        Finally
            first.Kill()
        End Try
    End Sub

    <Fact> Public Sub UninstallerRefusesWithoutItsArgument()
        Dim company As String = CommonData & AppConstants.CompanyDataFolder
        Directory.CreateDirectory(company)
        Dim uninstaller As Process = Run("App.exe")
        ClickWindow("OK")
        Assert.True(uninstaller.WaitForExit(30000))
        Assert.True(Directory.Exists(company))
    End Sub

    <Fact> Public Sub UninstallerAnsweredNoLeavesTheProgramRunning()
        ' Mono names a process after its executable file, so the program runs in a copy of mono under its own name.
        Dim host As String = Path.Combine(Path.GetTempPath(), "deluxe_Bukken")
        File.Copy("/usr/bin/mono-sgen", host, True)
        Dim program As Process = Run("deluxe_Bukken.exe", host:=host)
        Try
            Window("ようこそ")
            Dim uninstaller As Process = Run("App.exe", "1234567890")
            ClickWindow("No")
            Assert.True(uninstaller.WaitForExit(30000))
            Assert.False(program.HasExited)
        Finally
            If Not program.HasExited Then program.Kill()
        End Try
    End Sub

    <Fact> Public Sub UninstallerRemovesTheShortcutsFoldersAndKeys()
        Dim desktop As String = Environment.GetFolderPath(Environment.SpecialFolder.Desktop)
        Dim shortcut As String = desktop & "\販売図面DX.lnk"
        Dim install As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Dim company As String = CommonData & AppConstants.CompanyDataFolder
        Directory.CreateDirectory(desktop)
        File.WriteAllText(shortcut, String.Empty)
        Directory.CreateDirectory(Path.Combine(install, "data"))
        File.WriteAllText(Path.Combine(install, "data", "01.xls"), String.Empty)
        File.SetAttributes(Path.Combine(install, "data", "01.xls"), FileAttributes.ReadOnly)
        Directory.CreateDirectory(company)
        Using key As RegistryKey = Registry.ClassesRoot.CreateSubKey("SOFTWARE\SOLMEVIA")
            key.SetValue("InstallPath", install)
        End Using
        Registry.LocalMachine.CreateSubKey(Uninstall).Close()
        Registry.CurrentUser.CreateSubKey(AppConstants.SettingRegistryPath).Close()
        Registry.CurrentUser.CreateSubKey(AppConstants.PswckrSetupRegistryPath).Close()

        Dim uninstaller As Process = Run("App.exe", "1234567890")
        ClickWindow("Yes")
        Window("アンインストールを行っています...")
        Activate(AppConstants.AppName)
        ClickWindow("閉じる")
        Assert.True(uninstaller.WaitForExit(30000))

        Assert.False(File.Exists(shortcut))
        Assert.False(Directory.Exists(install))
        Assert.False(Directory.Exists(company))
        Assert.Null(Registry.ClassesRoot.OpenSubKey("SOFTWARE\SOLMEVIA"))
        Assert.Null(Registry.LocalMachine.OpenSubKey(Uninstall))
        Assert.Null(Registry.CurrentUser.OpenSubKey(AppConstants.SettingRegistryPath))
        Assert.Null(Registry.CurrentUser.OpenSubKey(AppConstants.PswckrRegistryPath))
    End Sub

End Class
