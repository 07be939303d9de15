' The main window that moves the user between a new-drawing panel, a company panel, a license
' panel and a support panel, and opens saved .xls drawing files. Each panel button refuses to act
' while the form's cursor is not the default cursor. The license panel and the new-drawing panel
' are laid out according to flags read from AppConstants.SerialLines. At load, the product version
' is written to the current user's registry and the combo boxes are filled. Every handler catches
' its own exceptions, appends ex.ToString to the error log under Application.StartupPath, and
' shows ex.Message, so a failure never leaves a handler by throwing.
Imports System.IO
Imports Microsoft.Win32

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

#Region "---定数宣言 (Form1)---"
#End Region

#Region "---Windowsフォーム デザイナで生成されたコード (Form1)---"

#Region "---変数宣言 (Form1)---"
    ''' <summary>
    ''' Declared WithEvents so that Handles clauses can bind event handlers to these controls.
    ''' </summary>
    Friend WithEvents HeaderLabel As System.Windows.Forms.Label
    Friend WithEvents ContentPanel As System.Windows.Forms.Panel
    Friend WithEvents CaptionLabel As System.Windows.Forms.Label
    Friend WithEvents FooterLabel As System.Windows.Forms.Label
    Friend WithEvents HintLabel As System.Windows.Forms.Label
    Friend WithEvents ValueLabel As System.Windows.Forms.Label
    Friend WithEvents TotalLabel As System.Windows.Forms.Label
    Friend WithEvents DetailLabel As System.Windows.Forms.Label
    Friend WithEvents TimeLabel As System.Windows.Forms.Label
    Friend WithEvents FileOpenDialog As System.Windows.Forms.OpenFileDialog
    Friend WithEvents PathLabel As System.Windows.Forms.Label
    Friend WithEvents NameLabel As System.Windows.Forms.Label
    Friend WithEvents CodeLabel As System.Windows.Forms.Label
    Friend WithEvents DateLabel As System.Windows.Forms.Label
    Friend WithEvents RevisionLabel As System.Windows.Forms.Label
    Friend WithEvents AuthorLabel As System.Windows.Forms.Label
    Friend WithEvents StatusLabel As System.Windows.Forms.Label
    Friend WithEvents CountLabel As System.Windows.Forms.Label
    Friend WithEvents ErrorLabel As System.Windows.Forms.Label
    Friend WithEvents WarningLabel As System.Windows.Forms.Label
    Friend WithEvents TipLabel As System.Windows.Forms.Label
    Friend WithEvents LegendLabel As System.Windows.Forms.Label
    Friend WithEvents UnitLabel As System.Windows.Forms.Label
#End Region

#Region "---生成処理 (Form1)---"
    ''' <summary>
    ''' Builds the form and then fixes its size, position and version caption in code, after the
    ''' designer setup has run.
    ''' </summary>
    Public Sub New()

        ' InitializeComponent must run before the With block, because the controls it touches do
        ' not exist until then.
        MyBase.New()
        InitializeComponent()

        Try

            With Me
                ' An 800 by 600 window centred on the screen, whatever size the designer gave it.
                .Size = New Size(800, 600)
                .StartPosition = FormStartPosition.CenterScreen
                Label23.Text = Application.ProductVersion
                ' Moves ContentPanel to the top-left corner of the client area.
                ContentPanel.Location = New Point(0, 0)
            End With

        Catch ex As Exception
            ' The form is still constructed after a failure here; only the steps after the failing
            ' line are skipped.
            ErrorLogger.WriteLog(Application.StartupPath, ex.ToString, AppConstants.ErrorLogFileName)
            MsgBox(ex.Message, MsgBoxStyle.Critical, AppConstants.AppName)
        End Try
    End Sub
#End Region

#Region "---イベント処理 (Form1)---"

    ''' <summary>
    ''' Clicking the logo opens the product website through Process.Start with the URL from
    ''' AppConstants.
    ''' </summary>
    Private Sub OpenWebsiteFromLogo(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox1.Click

        Try

            System.Diagnostics.Process.Start(AppConstants.ProductWebsiteUrl)
        Catch ex As Exception
            ErrorLogger.WriteLog(Application.StartupPath, ex.ToString, AppConstants.ErrorLogFileName)
            MsgBox(ex.Message, MsgBoxStyle.Critical, AppConstants.AppName)
        End Try
    End Sub

    Private Sub HandleKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try

            If e.KeyCode = Keys.Enter Then
                If e.Control = False Then
                    ' Enter moves focus forward and Shift+Enter moves it backward, over tab stops
                    ' only, into nested containers, wrapping at either end; Ctrl+Enter is left
                    ' alone.
                    Me.SelectNextControl(Me.ActiveControl, (Not e.Shift), True, True, True)
                End If
            ElseIf e.KeyCode = Keys.W And e.Control = True Then
                If Panel1.Visible = True AndAlso Button1.Visible = False Then
                    ' Ctrl+W, while Panel1 is shown and Button1 is hidden, brings back the serial
                    ' entry layout with the register caption and the delete code hidden.
                    Call SetPrimaryInput(True, AppConstants.RegisterButtonText)
                    Call SetSerialLabels(True)
                    Call SetInputFieldsVisible(True)
                    Call SetDeleteCodeFields(False)
                    Call LayoutNoticeLabels(False, False)
                End If
            End If
        Catch ex As Exception
            ErrorLogger.WriteLog(Application.StartupPath, ex.ToString, AppConstants.ErrorLogFileName)
            MsgBox(ex.Message, MsgBoxStyle.Critical, AppConstants.AppName)
        End Try
    End Sub

    'フォームがロードされる時に発生する
    Private Sub HandleFormLoad(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

            ' The five notice labels are shown when SerialLines(2) is False and hidden when it is
            ' True.
            If AppConstants.SerialLines(2) = False Then
                NameLabel.Visible = True
                PathLabel.Visible = True
                TipLabel.Visible = True
                LegendLabel.Visible = True
                UnitLabel.Visible = True
            Else
                NameLabel.Visible = False
                PathLabel.Visible = False
                TipLabel.Visible = False
                LegendLabel.Visible = False
                UnitLabel.Visible = False
            End If


            'レジストリキーの設定
            Dim rk As RegistryKey = Registry.CurrentUser.CreateSubKey(AppConstants.CompanyRegistryPath)
            ' CreateSubKey opens the key under HKEY_CURRENT_USER, creating it if needed, and the
            ' current product version is stored under VersionKey on every start.
            rk.SetValue(AppConstants.VersionKey, Application.ProductVersion)

            rk.Close()

            ' Runs only after the registry write succeeds; an exception there skips the combo box
            ' population.
            Call PopulateComboBoxes()

        Catch ex As Exception
            ErrorLogger.WriteLog(Application.StartupPath, ex.ToString, AppConstants.ErrorLogFileName)
            MsgBox(ex.Message, MsgBoxStyle.Critical, AppConstants.AppName)
        End Try
    End Sub

    '「新規作成」ボタンが押されたとき
    Private Sub ShowNewPanel(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        Try
            'カーソルがビジー状態（Default以外：WaitCursor等)なら中止 
            If Me.Cursor <> Cursors.Default Then
                ' The click is refused while the form shows a busy or other non-default cursor.
                MsgBox(AppConstants.ExcelSecurityWarningMessage, MsgBoxStyle.Exclamation)
                Exit Sub
            End If

            ' Both layouts keep Button3's right edge at x = 712 (538 + 174 and 584 + 128), so only
            ' the width and image change.
            If AppConstants.SerialLines(2) = False Then
                RadioButton11.Enabled = False
                Button3.Image = Resources.ImageResources.NewEntrySample
                Button3.Location = New Point(538, 480)
                Button3.Size = New Size(174, 41)
            Else
                RadioButton11.Enabled = True
                Button3.Image = Resources.ImageResources.NewEntryImage
                Button3.Location = New Point(584, 480)
                Button3.Size = New Size(128, 41)
            End If

            ' The selections are reset only when switching to Panel3; clicking again while Panel3
            ' is already shown keeps the user's choices.
            If Panel3.Visible = False Then
                PictureBox2.Image = Nothing
                RadioButton14.Checked = False
                RadioButton13.Checked = False
                RadioButton12.Checked = False
                RadioButton11.Checked = False
                GroupBox2.Visible = False
                GroupBox1.Visible = False

                Call ShowOnlyPanel(Panel3)
            End If

            ' Focus goes to GroupBox3 whether or not the panel was just switched.
            GroupBox3.Focus()

        Catch ex As Exception
            ErrorLogger.WriteLog(Application.StartupPath, ex.ToString, AppConstants.ErrorLogFileName)
            MsgBox(ex.Message, MsgBoxStyle.Critical, AppConstants.AppName)
        End Try
    End Sub

    '「ファイルを開く」ボタンが押されたとき
    Private Sub BrowseDrawingFile(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click

        Try
            'カーソルがビジー状態（Default以外）なら中止 
            If Me.Cursor <> Cursors.Default Then
                MsgBox(AppConstants.ExcelSecurityWarningMessage, MsgBoxStyle.Exclamation)
                Exit Sub
            End If

            ' The documents subfolder named after the application is created if missing, so the
            ' dialog always has an existing start folder.
            If Not System.IO.Directory.Exists(Environment.GetFolderPath(System.Environment.SpecialFolder.MyDocuments) & AppConstants.PathSeparator & AppConstants.AppName) Then
                Call System.IO.Directory.CreateDirectory(Environment.GetFolderPath(System.Environment.SpecialFolder.MyDocuments) & AppConstants.PathSeparator & AppConstants.AppName)
            End If

            With FileOpenDialog
                .InitialDirectory = Environment.GetFolderPath(System.Environment.SpecialFolder.MyDocuments) & AppConstants.PathSeparator & AppConstants.AppName
                ' Only .xls files are offered.
                .Filter = "Excelファイル (*.xls)|*.xls"
                .FileName = String.Empty
                '存在しないファイルを指定されると警告が出る
                .CheckFileExists = True
                '存在しないパス名が指定されたとき、警告を出す
                .CheckPathExists = True
                .Title = AppConstants.AppName & "で作成した図面ファイルを開く"
                '複数選択しない
                .Multiselect = False
            End With

            ' Nothing happens if the user cancels the dialog.
            If FileOpenDialog.ShowDialog() = DialogResult.OK Then

                ' The chosen file path itself is given as the process file name, so the file is
                ' opened by the program associated with it.
                Dim psi As New ProcessStartInfo()

                With psi
                    'コンソール・ウィンドウを開かない
                    .CreateNoWindow = True

                    'ウィンドウを普通に表示する
                    .WindowStyle = ProcessWindowStyle.Normal
                    'アプリケーションが起動するパスを指定
                    .FileName = FileOpenDialog.FileName
                End With

                '起動
                Call System.Diagnostics.Process.Start(psi)

            End If

        Catch ex As Exception
            ErrorLogger.WriteLog(Application.StartupPath, ex.ToString, AppConstants.ErrorLogFileName)
            MsgBox(ex.Message, MsgBoxStyle.Critical, AppConstants.AppName)
        End Try
    End Sub

    Private Sub ShowCompanyPanel(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click

        Try

            'カーソルがビジー状態（Default以外：WaitCursor等)なら中止 
            If Me.Cursor <> Cursors.Default Then
                MsgBox(AppConstants.ExcelSecurityWarningMessage, MsgBoxStyle.Exclamation)
                Exit Sub
            End If

            ' As with the other panel buttons, the panel is switched only when it is not already
            ' shown, and focus is then set to ComboBox2.
            If Panel4.Visible = False Then
                Call ShowOnlyPanel(Panel4)
            End If
            ComboBox2.Focus()

        Catch ex As Exception
            ErrorLogger.WriteLog(Application.StartupPath, ex.ToString, AppConstants.ErrorLogFileName)
            MsgBox(ex.Message, MsgBoxStyle.Critical, AppConstants.AppName)
        End Try
    End Sub

    '「ライセンス」ボタンが押されたとき
    Private Sub ShowLicensePanel(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        Try
            'カーソルがビジー状態（Default以外：WaitCursor等)なら中止 
            If Me.Cursor <> Cursors.Default Then
                MsgBox(AppConstants.ExcelSecurityWarningMessage, MsgBoxStyle.Exclamation)
                Exit Sub
            End If

            ' The license fields are rebuilt only when switching to Panel1, so anything typed
            ' while the panel is open survives another click.
            If Panel1.Visible = False Then
                ' Mid takes up to the first 10 characters of SerialLines(0); a shorter value is
                ' copied whole.
                TextBox1.Text = Mid(AppConstants.SerialLines(0), 1, 10)

                ' When SerialLines(2) is True the other flag is not checked; this branch shows the
                ' stored serial read-only with the delete-license caption.
                If AppConstants.SerialLines(2) = True Then
                    SetInputFieldsVisible(True)
                    ' The stored value is split into two five-character halves: characters 1 to 5
                    ' go to TextBox3 and 6 to 10 to TextBox2.
                    TextBox3.Text = Mid(AppConstants.SerialLines(1), 1, 5)
                    TextBox2.Text = Mid(AppConstants.SerialLines(1), 6, 5)
                    TextBox3.Enabled = False
                    TextBox2.Enabled = False
                    Call SetPrimaryInput(True, AppConstants.DeleteLicenseButtonText)
                    Call LayoutNoticeLabels(True, False)
                ElseIf AppConstants.SerialLines(2) = False And AppConstants.SerialLines(3) = False Then
                    Call SetInputFieldsVisible(True)

                    Call LayoutNoticeLabels(False, False)
                ElseIf AppConstants.SerialLines(2) = False And AppConstants.SerialLines(3) = True Then
                    Call SetDeleteCodeFields(True)
                    Call SetPrimaryInput(False, AppConstants.RegisterButtonText)
                    Call SetSerialLabels(False)
                    Call SetInputFieldsVisible(False)
                    Call LayoutNoticeLabels(False, True)
                End If

                Call ShowOnlyPanel(Panel1)
            End If

            ' Focus goes to the first visible box in the order TextBox3, TextBox1, TextBox4;
            ' TextBox4's text is also selected so that typing replaces it.
            If TextBox3.Visible = True Then
                TextBox3.Focus()
            ElseIf TextBox1.Visible = True Then
                TextBox1.Focus()
            ElseIf TextBox4.Visible = True Then
                TextBox4.Focus()
                TextBox4.SelectAll()
            End If
        Catch ex As Exception
            ErrorLogger.WriteLog(Application.StartupPath, ex.ToString, AppConstants.ErrorLogFileName)
            MsgBox(ex.Message, MsgBoxStyle.Critical, AppConstants.AppName)
        End Try
    End Sub

    '「サポート」ボタンが押されたとき
    Private Sub ShowSupportPanel(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        Try
            'カーソルがビジー状態（Default以外：WaitCursor等)なら中止 
            If Me.Cursor <> Cursors.Default Then
                MsgBox(AppConstants.ExcelSecurityWarningMessage, MsgBoxStyle.Exclamation)
                Exit Sub
            End If

            If Panel2.Visible = False Then
                Call ShowOnlyPanel(Panel2)
            End If

            ' Focus is placed on _onlineLabel each time, whether or not the panel was just
            ' switched.
            _onlineLabel.Focus()
        Catch ex As Exception
            ErrorLogger.WriteLog(Application.StartupPath, ex.ToString, AppConstants.ErrorLogFileName)
            MsgBox(ex.Message, MsgBoxStyle.Critical, AppConstants.AppName)
        End Try
    End Sub

    Private Sub DeleteTempFileAndExit(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Try

            ' CommonApplicationData and SettingsFilePath are joined without a separator, so the
            ' constant must supply its own leading separator.
            Dim pi As New System.IO.FileInfo(Environment.GetFolderPath(System.Environment.SpecialFolder.CommonApplicationData) & AppConstants.SettingsFilePath)
            ' FileInfo.Delete does not throw when the file is absent, but other failures do, and
            ' then the catch runs and Application.Exit is skipped.
            pi.Delete()

            ' The application exits only after the deletion has succeeded.
            Application.Exit()

        Catch ex As Exception
            ErrorLogger.WriteLog(Application.StartupPath, ex.ToString, AppConstants.ErrorLogFileName)
            MsgBox(ex.Message, MsgBoxStyle.Critical, AppConstants.AppName)
        End Try
    End Sub

    Private Sub ClickNewButton(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _newLabel.Click
        Try
            ' PerformClick raises Button8's Click, so the same busy-cursor check and panel logic
            ' apply; it does nothing if the button cannot be selected, for example when disabled
            ' or hidden.
            Button8.PerformClick()

        Catch ex As Exception
            ErrorLogger.WriteLog(Application.StartupPath, ex.ToString, AppConstants.ErrorLogFileName)
            MsgBox(ex.Message, MsgBoxStyle.Critical, AppConstants.AppName)
        End Try
    End Sub

    Private Sub ClickOpenButton(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _openDialogLabel.Click
        Try
            ' Routes the label click through Button4's Click handler, with the same busy check and
            ' file dialog.
            Button4.PerformClick()

        Catch ex As Exception
            ErrorLogger.WriteLog(Application.StartupPath, ex.ToString, AppConstants.ErrorLogFileName)
            MsgBox(ex.Message, MsgBoxStyle.Critical, AppConstants.AppName)
        End Try
    End Sub
#End Region

#End Region

End Class
