Imports App

''' <summary>
''' Jobs that end their own process: each program runs as a process on the tests' display, and its
''' windows are found and clicked with xdotool.
''' </summary>
Public Class ProcessTests

    Private Const Uninstall As String = "SOFTWARE\Microsoft\Windows\CurrentVersion\Uninstall\hzdx"

    Private Declare Function XOpenDisplay Lib "libX11.so.6" (ByVal name As IntPtr) As IntPtr
    Private Declare Function XDefaultRootWindow Lib "libX11.so.6" (ByVal display As IntPtr) As IntPtr
    Private Declare Function XInternAtom Lib "libX11.so.6" (ByVal display As IntPtr, ByVal name As String, ByVal onlyIfExists As Integer) As IntPtr
    Private Declare Function XChangeProperty Lib "libX11.so.6" (ByVal display As IntPtr, ByVal window As IntPtr, ByVal prop As IntPtr, ByVal type As IntPtr, ByVal format As Integer, ByVal mode As Integer, ByRef data As IntPtr, ByVal count As Integer) As Integer
    Private Declare Function XCloseDisplay Lib "libX11.so.6" (ByVal display As IntPtr) As Integer

    Private Shared Function Run(ByVal exe As String, Optional ByVal args As String = "") As Process
        Return Process.Start(New ProcessStartInfo("mono", """" & Path.Combine(AppDomain.CurrentDomain.BaseDirectory, exe) & """ " & args) With {.UseShellExecute = False})
    End Function

    Private Shared Function Xdotool(ByVal args As String) As String()
        Dim xdo As Process = Process.Start(New ProcessStartInfo("xdotool", args) With {.UseShellExecute = False, .RedirectStandardOutput = True, .StandardOutputEncoding = Text.Encoding.UTF8})
        Dim lines() As String = xdo.StandardOutput.ReadToEnd.Split({vbLf}, StringSplitOptions.RemoveEmptyEntries)
        xdo.WaitForExit()
        Return lines
    End Function

    ''' <summary>The id of the shown window whose title or text is the name, after waiting for it.</summary>
    Private Shared Function Window(ByVal name As String) As String
        Dim id As String = Nothing
        Assert.True(Wait(Function()
                             id = Xdotool("search --onlyvisible --name .").FirstOrDefault(Function(w) Xdotool("getwindowname " & w).FirstOrDefault = name)
                             Return id IsNot Nothing
                         End Function), name)
        Return id
    End Function

    Private Shared Sub ClickWindow(ByVal name As String)
        Xdotool("mousemove --window " & Window(name) & " 5 5 click 1")
    End Sub

    ''' <summary>Makes the window the active one, as a window manager does when the user picks it.</summary>
    Private Shared Sub Activate(ByVal name As String)
        Dim display As IntPtr = XOpenDisplay(IntPtr.Zero)
        XChangeProperty(display, XDefaultRootWindow(display), XInternAtom(display, "_NET_ACTIVE_WINDOW", 0), New IntPtr(33), 32, 0, New IntPtr(CLng(Window(name))), 1)
        XCloseDisplay(display)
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
