' Removes an installed program's shortcuts, folders and registry keys while a progress bar
' animates. The constructor exits at once unless the marker argument was passed and the user
' confirms; it then kills the first running process named P_PROCESS1. On the first activation two
' timers start: ProgressTimer only cycles the bar, and FinishTimer's one tick runs Uninst. Uninst
' deletes files, directories (via DeleteDirectory and the recursive DeleteROFlag) and registry
' subtrees, then fixes the bar at 100 and shows the close button, whose click ends the process.
Imports System.IO
Imports System.Threading
Imports Microsoft.Win32

Namespace Uninstaller
Public Class UninstallForm

    ''' <summary>
    ''' The constructor compares every command-line element with this marker by exact,
    ''' case-sensitive equality; without a match it shows P_COMMENT1 and exits.
    ''' </summary>
    Private Const P_ARGUMENT As String = "1234567890"
    Private Const P_GDIPLUS As String = "\gdiplus.dll"
    Private Const P_MSCOMCT2 As String = "\MSCOMCT2.OCX"
    Private Const P_マニュアルIcon As String = "\『販売図面デラックス』ユーザーマニュアル.lnk"
    Private Const P_デスクトップIcon As String = "\販売図面DX.lnk"
    Private Const P_SOLMEVIARegistryKey1 As String = "SOFTWARE\SOLMEVIA"
    Private Const P_SOLMEVIARegistryKey2 As String = "Software\VB and VBA Program Settings\SOLMEVIA\setting"
    Private Const P_SOLMEVIARegistryKey3 As String = "SOFTWARE\Microsoft\Windows\CurrentVersion\Uninstall\hzdx"
    Private Const P_InstallPath As String = "InstallPath"
    Private Const P_StartMenuFolder As String = "\プログラム\販売図面デラックス"
    Private Const P_DataFolder As String = "\SOLMEVIA\販売図面デラックス"
    ''' <summary>
    ''' Unlike the other paths, which are appended to special-folder paths at run time, this
    ''' absolute path is tested exactly as written.
    ''' </summary>
    Private Const P_OldStartMenuFolder As String = "C:\WINDOWS\ｽﾀｰﾄ ﾒﾆｭｰ\ﾌﾟﾛｸﾞﾗﾑ\販売図面デラックス"
    Private Const P_PSWCKR As String = "Software\VB and VBA Program Settings\PSWCKR"
    Private Const P_PSWCKR2 As String = "Software\VB and VBA Program Settings\PSWCKR2"
    Private Const P_PSWCKRTWO As String = "Software\VB and VBA Program Settings\PSWCKRTWO"
    Private Const P_COMPLETE As String = "アンインストールが完了しました。"
    Private Const P_COMMENT1 As String = "アンインストールは、コントロールパネルの「アプリケーションの追加と削除」から行なってください。"
    Private Const P_TITLE As String = "販売図面デラックス"
    Private Const P_CONFIRM1 As String = "のアンインストールを実行しますか？"
    Private Const P_PROCESS1 As String = "deluxe_Bukken"

    Public Sub New()
        Dim isCalled As Boolean = False
        Dim proc As Process
        Dim cmdLineArgs() As String = Environment.GetCommandLineArgs

        Me.InitializeComponent()

        'Check argument
        For Each arg As String In cmdLineArgs
            If arg = P_ARGUMENT Then
                isCalled = True
            End If
        Next
        ' End stops the process at once, before the form is ever shown, so no timer starts and
        ' nothing is removed.
        If Not isCalled Then
            MsgBox(P_COMMENT1, MsgBoxStyle.Critical, P_TITLE)
            End
        End If

        ' Answering No ends the process before the running program is killed.
        If MsgBox(P_TITLE & vbCrLf & P_CONFIRM1, MsgBoxStyle.Critical Or _
            MsgBoxStyle.YesNo Or MsgBoxStyle.Question, P_TITLE) = _
            MsgBoxResult.No Then
            End
        End If

        '残っているプロセスを殺す
        Dim ps() As System.Diagnostics.Process = System.Diagnostics.Process.GetProcesses()
        ' Only the first process with that name is killed, because Exit For leaves the loop. Kill
        ' returns without waiting for the process to end, so the 1000 ms pause comes before the
        ' form appears.
        For Each proc In ps
            If proc.ProcessName = P_PROCESS1 Then
                proc.Kill()
                System.Threading.Thread.Sleep(1000)
                Exit For
            End If
        Next
    End Sub

    Private Sub UninstallForm_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated

        ' ProgressTimer only animates the bar. The first FinishTimer tick, 2000 ms later, starts
        ' the removal. Only the first activation starts them.
        RemoveHandler MyBase.Activated, AddressOf UninstallForm_Activated
        ProgressTimer.Enabled = True
        FinishTimer.Enabled = True
        Application.DoEvents()

    End Sub

    ''' <summary>
    ''' ProgressBarの進行管理
    ''' </summary>
    Private Sub ProgressTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ProgressTimer.Tick

        ' The bar climbs in steps of 5 and restarts at 1 once it reaches 100. For example, from 0
        ' it shows 5, 10, … 100 and then 1.
        If ProgressBar.Value < 100 Then
            ProgressBar.Value = ProgressBar.Value + 5

        Else
            ProgressBar.Value = 1

        End If

    End Sub


    Private Sub FinishTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FinishTimer.Tick
        ' The timer is disabled before Uninst runs, so the removal starts only once even though
        ' the timer keeps an interval.
        FinishTimer.Enabled = False

        Call Uninst()

    End Sub

    ''' <summary>
    ''' The order matters: InstallPath is read from the P_SOLMEVIARegistryKey1 key before that key
    ''' is deleted further down. Reversing these steps would leave the install directory in place.
    ''' </summary>
    Private Sub Uninst()

        Dim store As RegistryKey
        Dim dirStorage As String

        'デスクトップのショートカットを削除
        '通常のファイルのみ対象
        If File.Exists(Environment.GetFolderPath(Environment.SpecialFolder.Desktop) & P_マニュアルIcon) Then
            Dim fi As New FileInfo(Environment.GetFolderPath(Environment.SpecialFolder.Desktop) & P_マニュアルIcon)
            ' Setting Normal clears ReadOnly and any other attributes that could make Delete fail
            ' on the shortcut file.
            fi.Attributes = FileAttributes.Normal
            fi.Delete()
        End If
        If File.Exists(Environment.GetFolderPath(Environment.SpecialFolder.Desktop) & P_デスクトップIcon) Then
            Dim fi As New FileInfo(Environment.GetFolderPath(Environment.SpecialFolder.Desktop) & P_デスクトップIcon)
            fi.Attributes = FileAttributes.Normal
            fi.Delete()
        End If
        Thread.Sleep(200)

        'PCCレジストリ、システムフォルダ、マイコンピュータ、スタートメニューの削除
        store = Registry.ClassesRoot.OpenSubKey(P_SOLMEVIARegistryKey1, False)
        If Not store Is Nothing Then
            ' If the value is missing, CStr yields Nothing. Directory.Exists then returns False,
            ' so no directory is deleted.
            dirStorage = CStr(store.GetValue(P_InstallPath))
            store.Close()
            If System.IO.Directory.Exists(dirStorage) Then
                DeleteDirectory(dirStorage)
            End If
            Thread.Sleep(200)
        End If
        If System.IO.Directory.Exists(Environment.GetFolderPath(Environment.SpecialFolder.StartMenu) & P_StartMenuFolder) Then
            DeleteDirectory(Environment.GetFolderPath(Environment.SpecialFolder.StartMenu) & P_StartMenuFolder)
        End If
        Thread.Sleep(200)
        If System.IO.Directory.Exists(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & P_DataFolder) Then
            DeleteDirectory(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & P_DataFolder)
        End If
        Thread.Sleep(200)
        If System.IO.Directory.Exists(P_OldStartMenuFolder) Then
            DeleteDirectory(P_OldStartMenuFolder)
        End If
        Thread.Sleep(200)
        ' Each key is opened only to test that it exists and is closed again at once.
        ' DeleteSubKeyTree is called only for keys that were found, since that call throws on a
        ' missing key.
        store = Registry.CurrentUser.OpenSubKey(P_SOLMEVIARegistryKey2)
        If store IsNot Nothing Then
            store.Close()
            Registry.CurrentUser.DeleteSubKeyTree(P_SOLMEVIARegistryKey2)
        End If
        store = Registry.ClassesRoot.OpenSubKey(P_SOLMEVIARegistryKey1)
        If store IsNot Nothing Then
            store.Close()
            Registry.ClassesRoot.DeleteSubKeyTree(P_SOLMEVIARegistryKey1)
        End If
        store = Registry.LocalMachine.OpenSubKey(P_SOLMEVIARegistryKey3)
        If store IsNot Nothing Then
            store.Close()
            Registry.LocalMachine.DeleteSubKeyTree(P_SOLMEVIARegistryKey3)
        End If

        '画面パスワードのレジストリ
        store = Registry.CurrentUser.OpenSubKey(P_PSWCKR)
        If store IsNot Nothing Then
            store.Close()
            Registry.CurrentUser.DeleteSubKeyTree(P_PSWCKR)
        End If
        store = Registry.CurrentUser.OpenSubKey(P_PSWCKR2)
        If store IsNot Nothing Then
            store.Close()
            Registry.CurrentUser.DeleteSubKeyTree(P_PSWCKR2)
        End If
        store = Registry.CurrentUser.OpenSubKey(P_PSWCKRTWO)
        If store IsNot Nothing Then
            store.Close()
            Registry.CurrentUser.DeleteSubKeyTree(P_PSWCKRTWO)
        End If

        ' Only after every step has finished is the bar stopped at 100 and the close button shown
        ' and focused.
        Me.StatusLabel.Text = P_COMPLETE

        ProgressTimer.Enabled = False
        ProgressBar.Value = 100
        CloseButton.Visible = True
        CloseButton.Focus()

    End Sub

    ''' <summary>
    ''' Any exception is swallowed, so a directory may be left partly deleted and Uninst simply
    ''' moves on to its next step.
    ''' </summary>
    Private Sub DeleteDirectory(ByVal directoryName As String)
        Try
            '削除するディレクトリオブジェクトを生成
            Dim target As New System.IO.DirectoryInfo(directoryName)
            '読み取り専用属性を解除
            DeleteROFlag(target)
            'フォルダ以下を削除
            target.Delete(True)

        Catch ex As Exception
            '削除できない場合は、かまわず次に進む
        End Try
    End Sub

    ''' <summary>
    ''' Works depth-first: it clears the directory's own attributes, then each file's, then recurses
    ''' into each subdirectory. This lets Delete(True) remove read-only entries. The test is true
    ''' only when the ReadOnly bit is set, and the reset to Normal also clears any other attributes,
    ''' such as Hidden.
    ''' </summary>
    Private Sub DeleteROFlag(ByVal target As System.IO.DirectoryInfo)
        Dim f As System.IO.FileInfo
        Dim d As System.IO.DirectoryInfo
        Dim file As String

        '読み取り専用属性を解除
        If Not CBool(target.Attributes And System.IO.FileAttributes.ReadOnly) = 0 Then
            target.Attributes = FileAttributes.Normal
        End If

        'ファイルを処理
        For Each file In Directory.GetFiles(target.FullName)
            f = New System.IO.FileInfo(file)
            If Not CBool(f.Attributes And System.IO.FileAttributes.ReadOnly) = 0 Then
                f.Attributes = FileAttributes.Normal
            End If
        Next

        'ディレクトリを処理
        For Each file In Directory.GetDirectories(target.FullName)
            d = New DirectoryInfo(file)
            DeleteROFlag(d)
        Next

    End Sub

    ''' <summary>
    ''' End terminates the whole process rather than just closing the form.
    ''' </summary>
    Private Sub CloseButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseButton.Click
        End
    End Sub

End Class


End Namespace
