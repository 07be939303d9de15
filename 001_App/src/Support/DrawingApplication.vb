Imports Microsoft.Win32 'レジストリ処理で使用

Namespace My
Partial Friend Class MyApplication
    Inherits Global.Microsoft.VisualBasic.ApplicationServices.WindowsFormsApplicationBase

    'プログラムより前に起動する処理
    Private Sub DrawingApplication_Startup(ByVal sender As Object, ByVal e As Microsoft.VisualBasic.ApplicationServices.StartupEventArgs) Handles Me.Startup

        ' Any failure here is only shown in a message box; startup then continues to the main form
        ' without retrying the remaining steps.
        Try
            Dim fb As New ActivationHelper

            Dim strText As String = String.Empty

            'AppData\Commonに会社フォルダがあるか
            If Not System.IO.Directory.Exists(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & AppConstants.CompanyDataFolder) Then
                'NOの場合
                System.IO.Directory.CreateDirectory((Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & AppConstants.CompanyDataFolder))
            End If

            '暗号化ファイルがあるか
            If System.IO.File.Exists(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & AppConstants.DllFilePath) Then
                '暗号化解除
                fb.DecryptFile(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & AppConstants.DllFilePath, AppConstants.EncryptionSeed)
                '読み込み用ファイルを開く
                Dim objRead As New System.IO.StreamReader(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & AppConstants.SettingsFilePath, System.Text.Encoding.Default)
                ' Reads the file that DecryptFile just wrote to the extensionless path. ReDim
                ' Preserve grows the array by one per line, so SerialLines ends with exactly one
                ' entry per line.
                Dim imax As Integer = 0
                Do Until objRead.Peek = -1
                    ReDim Preserve AppConstants.SerialLines(imax)
                    AppConstants.SerialLines(imax) = objRead.ReadLine
                    imax = imax + 1
                Loop
                objRead.Close()
                ' Removes the decrypted copy, leaving only the encrypted file on disk.
                Dim file_info0 As New System.IO.FileInfo(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & AppConstants.SettingsFilePath)
                file_info0.Delete()
            Else
                ReDim AppConstants.SerialLines(4)
                ' On first run there is no encrypted file, so the generator creates the activation
                ' data, writes the encrypted file and returns the same five values.
                AppConstants.SerialLines = fb.GenerateSerialNumbers()
            End If

            'レジストリキーOPEN
            Dim key As RegistryKey
            ' CreateSubKey opens the key under the current user if it exists and creates it
            ' otherwise.
            key = Registry.CurrentUser.CreateSubKey(AppConstants.SettingRegistryPath)

            ' Writes the NumberLabel text as the value data on every launch.
            key.SetValue(AppConstants.RegistryDataValueName, AppConstants.NumberLabel)
            key.Close()

            'AppData\Personalにデータフォルダがあるか
            If Not System.IO.Directory.Exists(Environment.GetFolderPath(Environment.SpecialFolder.Personal) & AppConstants.PathSeparator & AppConstants.AppName) Then
                'NOの場合
                System.IO.Directory.CreateDirectory(Environment.GetFolderPath(Environment.SpecialFolder.Personal) & AppConstants.PathSeparator & AppConstants.AppName)
            End If
        Catch ex As Exception

            MsgBox(ex.Message, MsgBoxStyle.Critical, AppConstants.AppName)

        End Try

    End Sub

    '同じプログラムが二重起動したときの処理（本体側）
    Private Sub DrawingApplication_StartupNextInstance(ByVal sender As Object, ByVal e As Microsoft.VisualBasic.ApplicationServices.StartupNextInstanceEventArgs) Handles Me.StartupNextInstance

        Try
            ' Because IsSingleInstance is set, this runs in the first instance when the
            ' application is launched again; the second launch does not open its own main form.
            MsgBox(AppConstants.AppName & AppConstants.AlreadyRunningMessage, MsgBoxStyle.Information, AppConstants.AppName)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, AppConstants.AppName)
        End Try
    End Sub

    <System.Diagnostics.DebuggerStepThrough()> _
    Public Sub New()
        MyBase.New(Global.Microsoft.VisualBasic.ApplicationServices.AuthenticationMode.Windows)
        ' Makes later launches raise StartupNextInstance in the running instance instead of
        ' starting a second one.
        Me.IsSingleInstance = True
        Me.EnableVisualStyles = True
        Me.SaveMySettingsOnExit = True
        ' The application exits only once every open form has closed, not just the main form.
        Me.ShutDownStyle = Global.Microsoft.VisualBasic.ApplicationServices.ShutdownMode.AfterAllFormsClose
    End Sub

    <System.Diagnostics.DebuggerStepThrough()> _
    Protected Overrides Sub OnCreateMainForm()
        Me.MainForm = My.Forms.MainForm
    End Sub

    <System.Diagnostics.DebuggerStepThrough()> _
    Protected Overrides Sub OnCreateSplashScreen()
        ' The splash screen is shown while Startup runs.
        Me.SplashScreen = My.Forms.AboutBox
    End Sub

End Class

End Namespace
