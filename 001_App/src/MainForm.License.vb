' Drives the license screen of MainForm. One button click either registers a key or removes the
' registration, and small helper Subs switch groups of controls between the two layouts.
' Registration checks the typed key against AppConstants.SerialLines(1), rewrites and encrypts the
' serial file through ActivationHelper, swaps backup files and writes flag values under
' HKEY_CURRENT_USER. Removal deletes those files and keys and regenerates SerialLines. SerialLines
' is the shared state: slot 0 feeds TextBox1, slot 1 is the expected key and slot 4 fills
' TextBox4. The helpers pass errors up to the click handlers, which log through ErrorLogger and
' show a message box.
Imports System.Text
Imports System.IO
Partial Public Class MainForm
  Inherits System.Windows.Forms.Form

  ''' <summary>
  ''' The button caption selects the mode. RegisterButtonText means register, and any other caption
  ''' means removal. A successful registration sets the caption to DeleteLicenseButtonText and
  ''' removal sets it back, so each click alternates between the two branches.
  ''' </summary>
  Private Sub OnRegisterClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

    ' Every file, registry or helper failure lands in the single Catch below. Steps that finished
    ' before the failure stay in effect.
    Try

      '共通関数の作成
      Dim objCF As New ActivationHelper

      'ログイン時
      If Me.Button1.Text = AppConstants.RegisterButtonText Then

        '標準ログイン時
        '**************

        If AppConstants.SerialLines(1) = Me.TextBox3.Text + Me.TextBox2.Text Then

          'キーが等しい場合
          AppConstants.SerialLines(2) = CStr(True)
          ' Execution gets here only when slot 1 equals TextBox3 text followed by TextBox2 text;
          ' for example "AB12" and "CD34" match only "AB12CD34". Slots 2 and 3 then become the
          ' strings "True" and "False".
          AppConstants.SerialLines(3) = CStr(False)
          ' The path is plain string concatenation, so TextFilePath must begin with its own
          ' separator. The False argument overwrites the file rather than appending, and code page
          ' 932 is Shift_JIS.
          Dim strParamValue As New StreamWriter(System.Environment.GetFolderPath(System.Environment.SpecialFolder.CommonApplicationData) + AppConstants.TextFilePath, False, System.Text.Encoding.GetEncoding(932))
          ' Slots 0 to 4 are joined with NewLine and no trailing separator. SerialLines must hold
          ' at least five entries, or indexing throws into the Catch.
          strParamValue.Write(AppConstants.SerialLines(0) & AppConstants.NewLine & AppConstants.SerialLines(1) & AppConstants.NewLine & AppConstants.SerialLines(2) & AppConstants.NewLine & AppConstants.SerialLines(3) & AppConstants.NewLine & AppConstants.SerialLines(4))
          ' Closing flushes the text and releases the file handle, which must happen before
          ' EncryptFile reads the file and before it is deleted.
          strParamValue.Close()

          '暗号化する
          objCF.EncryptFile(System.Environment.GetFolderPath(System.Environment.SpecialFolder.CommonApplicationData) + AppConstants.TextFilePath, CStr(AppConstants.EncryptionSeed))
          '元ファイル削除
          Dim finfo As New FileInfo(System.Environment.GetFolderPath(System.Environment.SpecialFolder.CommonApplicationData) + AppConstants.TextFilePath)
          ' The plain file is removed after EncryptFile returns; FileInfo.Delete does not throw
          ' when the file is already absent.
          finfo.Delete()

          '復号化してないファイルがバックアップで存在する場合は、削除・リネーム
          If File.Exists(System.Environment.GetFolderPath(System.Environment.SpecialFolder.CommonApplicationData) + AppConstants.DllFilePath) Then
            ' The existing DllFilePath file is deleted first because MoveTo throws when the
            ' destination exists. The TextDataFilePath file then takes its place; if that source
            ' is missing, MoveTo throws after the delete has already happened.
            Dim finfodel As New FileInfo(System.Environment.GetFolderPath(System.Environment.SpecialFolder.CommonApplicationData) + AppConstants.DllFilePath)
            finfodel.Delete()
            Dim finfoMove As New FileInfo(System.Environment.GetFolderPath(System.Environment.SpecialFolder.CommonApplicationData) + AppConstants.TextDataFilePath)
            finfoMove.MoveTo(System.Environment.GetFolderPath(System.Environment.SpecialFolder.CommonApplicationData) + AppConstants.DllFilePath)
          End If

          '暗号化のレジストリ情報作成
          Dim key1 As Microsoft.Win32.RegistryKey
          ' CreateSubKey opens the key when it exists and creates it otherwise. Because it sits
          ' under CurrentUser, the registration flags belong to the current Windows user only.
          key1 = Microsoft.Win32.Registry.CurrentUser.CreateSubKey(AppConstants.SettingRegistryPath)
          key1.SetValue(AppConstants.CheckValue, AppConstants.EncryptionPassphrase)
          key1.SetValue(AppConstants.RegistryDataValueName, AppConstants.OkValue)
          key1.Close()

          ' The same OkValue/EnabledValue pair is written under three setup keys, each opened,
          ' written and closed in turn.
          Dim key2 As Microsoft.Win32.RegistryKey
          key2 = Microsoft.Win32.Registry.CurrentUser.CreateSubKey(AppConstants.PswckrSetupRegistryPath)
          key2.SetValue(AppConstants.OkValue, AppConstants.EnabledValue)
          key2.Close()

          Dim key3 As Microsoft.Win32.RegistryKey
          key3 = Microsoft.Win32.Registry.CurrentUser.CreateSubKey(AppConstants.Pswckr2SetupRegistryPath)
          key3.SetValue(AppConstants.OkValue, AppConstants.EnabledValue)
          key3.Close()

          Dim key4 As Microsoft.Win32.RegistryKey
          key4 = Microsoft.Win32.Registry.CurrentUser.CreateSubKey(AppConstants.PswckrTwoSetupRegistryPath)
          key4.SetValue(AppConstants.OkValue, AppConstants.EnabledValue)
          key4.Close()

          ' The thanks message appears only after every file and registry step above has
          ' succeeded.
          MsgBox(AppConstants.PurchaseThanksMessage, MsgBoxStyle.Information, AppConstants.AppName)

          ' The button switches to removal mode and both key boxes are locked, so the accepted key
          ' cannot be edited. The notices then change to the registered layout, which includes the
          ' deletion warning.
          Call SetPrimaryInput(True, AppConstants.DeleteLicenseButtonText)
          Me.TextBox3.Enabled = False
          Me.TextBox2.Enabled = False
          Call LayoutNoticeLabels(True, False)

        Else
          ' On a wrong key nothing is written; the first box is focused and selected for retyping.
          MsgBox(AppConstants.PasswordIncorrectMessage, MsgBoxStyle.Information, AppConstants.AppName)
          Me.TextBox3.Focus()
          Me.TextBox3.SelectAll()
        End If

      Else

        'ログイン解除時
        '**************

        Dim result As MsgBoxResult = MsgBox(AppConstants.DeletePasswordConfirmMessage, MsgBoxStyle.OkCancel + MsgBoxStyle.Critical + MsgBoxStyle.Question, AppConstants.AppName)
        ' Only OK continues with removal; the Cancel branch leaves files, registry and layout
        ' unchanged.
        Select Case result
          Case MsgBoxResult.Ok

            '復号化してないファイルがバックアップで存在する場合は、全てのレジストリ・バックアップファイルをクリア
            '復号化してないファイルが消えることで正規のステーションの場合、復号から始まる
            Dim finfodel As New FileInfo(System.Environment.GetFolderPath(System.Environment.SpecialFolder.CommonApplicationData) + AppConstants.DllFilePath)
            ' The backup file is removed without an existence check; Delete is a no-op when the
            ' file is missing.
            finfodel.Delete()

            ' This key is not checked before deletion, unlike the three below. If it is missing,
            ' DeleteSubKeyTree throws and the Catch ends the removal at this point.
            Microsoft.Win32.Registry.CurrentUser.DeleteSubKeyTree(AppConstants.SettingRegistryPath)

            ' Each of these three trees is deleted only when OpenSubKey finds its key.
            If Not (Microsoft.Win32.Registry.CurrentUser.OpenSubKey(AppConstants.PswckrRegistryPath) Is Nothing) Then
              Microsoft.Win32.Registry.CurrentUser.DeleteSubKeyTree(AppConstants.PswckrRegistryPath)
            End If
            If Not (Microsoft.Win32.Registry.CurrentUser.OpenSubKey(AppConstants.Pswckr2RegistryPath) Is Nothing) Then
              Microsoft.Win32.Registry.CurrentUser.DeleteSubKeyTree(AppConstants.Pswckr2RegistryPath)
            End If
            If Not (Microsoft.Win32.Registry.CurrentUser.OpenSubKey(AppConstants.PswckrTwoRegistryPath) Is Nothing) Then
              Microsoft.Win32.Registry.CurrentUser.DeleteSubKeyTree(AppConstants.PswckrTwoRegistryPath)
            End If

            '復号化によるキャンセルの場合
            Dim key1 As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.CreateSubKey(AppConstants.SettingRegistryPath)
            ' The setting key is recreated holding only the data value, now set to NumberLabel
            ' instead of the OkValue written at registration.
            key1.SetValue(AppConstants.RegistryDataValueName, AppConstants.NumberLabel)
            key1.Close()

            ' ReDim gives five empty slots, which the next statement replaces with the array
            ' returned by GenerateSerialNumbers(True).
            ReDim AppConstants.SerialLines(4)
            ' SetDeleteCodeFields and SetSerialLabels read slots 4 and 0 from this array, so it
            ' must be assigned before they are called.
            AppConstants.SerialLines = objCF.GenerateSerialNumbers(True)

            '元の物件へ戻す
            Call SetDeleteCodeFields(True)
            ' The button keeps its register caption but is hidden, the serial and key fields are
            ' hidden, and the key boxes are emptied. The notices switch to the cancelled layout,
            ' without the deletion warning. This leaves the delete code box as the only input
            ' shown.
            Call SetPrimaryInput(False, AppConstants.RegisterButtonText)
            Call SetSerialLabels(False)
            Call SetInputFieldsVisible(False)
            Call LayoutNoticeLabels(False, True)
            ' Focus goes to the delete code box that SetDeleteCodeFields has just shown.
            Me.TextBox4.Focus()
            Me.TextBox4.SelectAll()

          Case MsgBoxResult.Cancel
        End Select
      End If
    Catch ex As Exception
      ' AppendAllText creates the log file in the startup folder when it does not exist yet.
      ErrorLogger.WriteLog(Application.StartupPath, ex.ToString, AppConstants.ErrorLogFileName)
      MsgBox(ex.Message, MsgBoxStyle.Critical, AppConstants.AppName)
    End Try
  End Sub

  ''' <summary>
  ''' Passing a URL to Process.Start opens it with the shell's default handler; failures are logged
  ''' and shown.
  ''' </summary>
  Private Sub OpenProductSite(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _onlineLabel.Click
    Try
      Call System.Diagnostics.Process.Start(AppConstants.ProductWebsiteUrl)
    Catch ex As Exception
      ErrorLogger.WriteLog(Application.StartupPath, ex.ToString, AppConstants.ErrorLogFileName)
      MsgBox(ex.Message, MsgBoxStyle.Critical, AppConstants.AppName)
    End Try
  End Sub

  Private Sub OpenSupportSite(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _mailLabel.Click
    Try
      Call System.Diagnostics.Process.Start(AppConstants.SupportQuestionUrl)
    Catch ex As Exception
      ErrorLogger.WriteLog(Application.StartupPath, ex.ToString, AppConstants.ErrorLogFileName)
      MsgBox(ex.Message, MsgBoxStyle.Critical, AppConstants.AppName)
    End Try
  End Sub

  ''' <summary>
  ''' Opens the manual through the shell association of its file type.
  ''' </summary>
  Private Sub OpenManual(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _pdfLabel.Click
    Try
      Dim psi As New System.Diagnostics.ProcessStartInfo

      With psi
        .CreateNoWindow = True
        .WindowStyle = ProcessWindowStyle.Normal
        ' StartupPath has no trailing separator, so UserManualFileName must start with one.
        .FileName = Application.StartupPath + AppConstants.UserManualFileName
      End With

      System.Diagnostics.Process.Start(psi)

    Catch ex As System.ComponentModel.Win32Exception
      ' Any Win32Exception, which Process.Start raises when the file cannot be opened, shows the
      ' reader message and is not logged.
      MsgBox(AppConstants.AdobeReaderNotInstalledMessage, MsgBoxStyle.Critical, AppConstants.AppName)
    Catch ex As Exception
      ErrorLogger.WriteLog(Application.StartupPath, ex.ToString, AppConstants.ErrorLogFileName)
      MsgBox(ex.Message, MsgBoxStyle.Critical, AppConstants.AppName)
    End Try
  End Sub

  ''' <summary>
  ''' RadioButton4 to 10 are always unchecked. A True flag hides the three status labels and enables
  ''' RadioButton4 to 7, while False shows the labels and disables them. RadioButton8 to 10 keep
  ''' their Enabled state.
  ''' </summary>
  Private Sub ResetKindOptions(ByVal flag As Boolean)
    Try
      Me.RadioButton10.Checked = False
      Me.RadioButton9.Checked = False
      Me.RadioButton8.Checked = False
      Me.RadioButton7.Checked = False
      Me.RadioButton6.Checked = False
      Me.RadioButton5.Checked = False
      Me.RadioButton4.Checked = False
      If flag Then
        Me.CountLabel.Visible = False
        Me.WarningLabel.Visible = False
        Me.ErrorLabel.Visible = False
      Else
        Me.CountLabel.Visible = True
        Me.WarningLabel.Visible = True
        Me.ErrorLabel.Visible = True
      End If
      Me.RadioButton7.Enabled = flag
      Me.RadioButton6.Enabled = flag
      Me.RadioButton5.Enabled = flag
      Me.RadioButton4.Enabled = flag
    Catch ex As Exception
      Throw ex
    End Try
  End Sub

  ''' <summary>
  ''' sender is matched by its ToString text, not by reference. Any other sender only clears and
  ''' enables RadioButton1 to 3. _sampleLabel4 is hidden in both Kyoju cases.
  ''' </summary>
  Private Sub ApplyMultiMode(ByVal sender As Object, ByVal flag As Boolean)
    Try
      Me.RadioButton3.Checked = False
      Me.RadioButton2.Checked = False
      Me.RadioButton1.Checked = False
      Me.RadioButton3.Enabled = True
      Me.RadioButton2.Enabled = True
      Me.RadioButton1.Enabled = True
      ' For Kyoju, RadioButton1 stays enabled while 2 and 3 follow flag; for Jigyo, RadioButton2
      ' stays enabled while 1 and 3 follow flag. A True flag hides both sample labels, and a False
      ' flag shows _sampleLabel5 for Kyoju and _sampleLabel4 for Jigyo.
      If sender.ToString = "rdoMulti_Kyoju" Then
        Me.RadioButton3.Enabled = flag
        Me.RadioButton2.Enabled = flag
        If flag Then
          Me._sampleLabel4.Visible = False
          Me._sampleLabel5.Visible = False
        Else
          Me._sampleLabel4.Visible = False
          Me._sampleLabel5.Visible = True
        End If
      ElseIf sender.ToString = "rdoMulti_Jigyo" Then
        Me.RadioButton3.Enabled = flag
        Me.RadioButton1.Enabled = flag
        If flag Then
          Me._sampleLabel4.Visible = False
          Me._sampleLabel5.Visible = False
        Else
          Me._sampleLabel4.Visible = True
          Me._sampleLabel5.Visible = False
        End If
      End If
    Catch ex As Exception
      Throw ex
    End Try
  End Sub

  ''' <summary>
  ''' The caption set here is what OnRegisterClick compares on the next click.
  ''' </summary>
  Private Sub SetPrimaryInput(ByVal visible As Boolean, ByVal text As String)
    Try
      Me.Button1.Visible = visible
      Me.Button1.Text = text
    Catch ex As Exception
      Throw ex
    End Try
  End Sub

  Private Sub SetSerialLabels(ByVal visible As Boolean)
    Try
      Me.Label1.Visible = visible
      Me.TextBox1.Visible = visible
      ' Mid takes at most the first 10 characters of slot 0; for example "0123456789AB" shows
      ' "0123456789", and shorter text is shown whole.
      Me.TextBox1.Text = Mid(AppConstants.SerialLines(0), 1, 10)
    Catch ex As Exception
      Throw ex
    End Try
  End Sub

  ''' <summary>
  ''' Both boxes are cleared either way. They are enabled only when shown, so hiding keeps whatever
  ''' Enabled state they had, such as False after a registration.
  ''' </summary>
  Private Sub SetInputFieldsVisible(ByVal visible As Boolean)
    Try
      Me.Label2.Visible = visible
      Me.Label3.Visible = visible
      Me.TextBox3.Visible = visible
      Me.TextBox2.Visible = visible
      Me.TextBox3.Text = String.Empty
      Me.TextBox2.Text = String.Empty
      If visible Then
        Me.TextBox3.Enabled = visible
        Me.TextBox2.Enabled = visible
      End If
    Catch ex As Exception
      Throw ex
    End Try
  End Sub

  Private Sub SetDeleteCodeFields(ByVal visible As Boolean)
    Try
      Me.Label4.Visible = visible
      Me.TextBox4.Visible = visible
      ' The box shows slot 4 of SerialLines, so that array must already hold at least five
      ' entries.
      Me.TextBox4.Text = AppConstants.SerialLines(4)
    Catch ex As Exception
      Throw ex
    End Try
  End Sub

  ''' <summary>
  ''' A True registered flag wins regardless of cancelled. The cancelled layout matches the
  ''' registered one except that StatusLabel is hidden. With both flags False, the product notices
  ''' appear at other positions and AuthorLabel and StatusLabel are hidden.
  ''' </summary>
  Private Sub LayoutNoticeLabels(ByVal registered As Boolean, ByVal cancelled As Boolean)
    Try
      If registered Then
        Me.Label6.Text = AppConstants.PasswordTransferNotice
        Me.Label6.Location = New Point(88, 142)
        Me.Label6.Visible = True
        Me.Label5.Text = AppConstants.PasswordTransferInquiryText
        Me.Label5.Location = New Point(110, 186)
        Me.Label5.Visible = True
        Me.Label7.Text = AppConstants.PasswordTransferPhoneText
        Me.Label7.Location = New Point(369, 186)
        Me.Label7.Visible = True
        Me.AuthorLabel.Text = AppConstants.SupportHoursNoteText
        Me.AuthorLabel.Visible = True
        Me.StatusLabel.Text = AppConstants.LicenseDeletionWarning
        Me.StatusLabel.Visible = True
      ElseIf Not registered And Not cancelled Then
        Me.Label6.Text = AppConstants.PasswordRequiredNotice
        Me.Label6.Location = New Point(216, 142)
        Me.Label6.Visible = True
        Me.Label5.Text = AppConstants.ProductInquiryHeader
        Me.Label5.Location = New Point(200, 186)
        Me.Label5.Visible = True
        Me.Label7.Text = AppConstants.ProductPhoneText
        Me.Label7.Location = New Point(413, 186)
        Me.Label7.Visible = True
        Me.AuthorLabel.Visible = False
        Me.StatusLabel.Visible = False
      ElseIf Not registered And cancelled Then
        Me.Label6.Text = AppConstants.PasswordTransferNotice
        Me.Label6.Location = New Point(88, 142)
        Me.Label6.Visible = True
        Me.Label5.Text = AppConstants.PasswordTransferInquiryText
        Me.Label5.Location = New Point(110, 186)
        Me.Label5.Visible = True
        Me.Label7.Text = AppConstants.PasswordTransferPhoneText
        Me.Label7.Location = New Point(369, 186)
        Me.Label7.Visible = True
        Me.AuthorLabel.Text = AppConstants.SupportHoursNoteText
        Me.AuthorLabel.Visible = True
        Me.StatusLabel.Visible = False
      End If
    Catch ex As Exception
      Throw ex
    End Try
  End Sub

  ''' <summary>
  ''' The chosen panel is moved to the form's origin and shown. Only panels placed directly on the
  ''' form are hidden, matched by Name, so nested panels and any panel sharing the target's name
  ''' keep their visibility.
  ''' </summary>
  Private Sub ShowOnlyPanel(ByVal targetPanel As Panel)
    Try
      targetPanel.Location = New Point(0, 0)
      targetPanel.Visible = True
      For Each ctrl As Control In Me.Controls
        If TypeOf ctrl Is Panel AndAlso targetPanel.Name <> ctrl.Name Then
          ctrl.Visible = False
        End If
      Next
    Catch ex As Exception
      Throw ex
    End Try
  End Sub

  ''' <summary>
  ''' Items are appended without clearing, so each further call adds the entries again. ComboBox2
  ''' gets a blank row followed by fixed entries split by dashed rows, and ComboBox1 gets a blank
  ''' row followed by numbers 1 to 15. ComboBox3 and _faxComboBox get the same seven entries.
  ''' </summary>
  Private Sub PopulateComboBoxes()
    Dim regKey As Microsoft.Win32.RegistryKey
    Try
      With Me.ComboBox2
        .Items.Add(String.Empty)
        .Items.Add("国土交通大臣免許")
        .Items.Add("------------")
        .Items.Add("北海道知事免許 石狩")
        .Items.Add("北海道知事免許 後志")
        .Items.Add("北海道知事免許 胆振")
        .Items.Add("北海道知事免許 釧路")
        .Items.Add("北海道知事免許 上川")
        .Items.Add("北海道知事免許 空地")
        .Items.Add("北海道知事免許 渡島")
        .Items.Add("北海道知事免許 十勝")
        .Items.Add("北海道知事免許 網走")
        .Items.Add("------------")
        .Items.Add("青森県知事免許")
        .Items.Add("岩手県知事免許")
        .Items.Add("宮城県知事免許")
        .Items.Add("秋田県知事免許")
        .Items.Add("山形県知事免許")
        .Items.Add("福島県知事免許")
        .Items.Add("------------")
        .Items.Add("国土交通大臣免許")
        .Items.Add("東京都知事免許")
        .Items.Add("神奈川県知事免許")
        .Items.Add("埼玉県知事免許")
        .Items.Add("千葉県知事免許")
        .Items.Add("茨城県知事免許")
        .Items.Add("栃木県知事免許")
        .Items.Add("群馬県知事免許")
        .Items.Add("山梨県知事免許")
        .Items.Add("------------")
        .Items.Add("新潟県知事免許")
        .Items.Add("長野県知事免許")
        .Items.Add("富山県知事免許")
        .Items.Add("石川県知事免許")
        .Items.Add("福井県知事免許")
        .Items.Add("------------")
        .Items.Add("愛知県知事免許")
        .Items.Add("岐阜県知事免許")
        .Items.Add("静岡県知事免許")
        .Items.Add("三重県知事免許")
        .Items.Add("------------")
        .Items.Add("大阪府知事免許")
        .Items.Add("兵庫県知事免許")
        .Items.Add("京都府知事免許")
        .Items.Add("滋賀県知事免許")
        .Items.Add("奈良県知事免許")
        .Items.Add("和歌山県知事免許")
        .Items.Add("------------")
        .Items.Add("鳥取県知事免許")
        .Items.Add("島根県知事免許")
        .Items.Add("岡山県知事免許")
        .Items.Add("広島県知事免許")
        .Items.Add("山口県知事免許")
        .Items.Add("------------")
        .Items.Add("徳島県知事免許")
        .Items.Add("香川県知事免許")
        .Items.Add("愛媛県知事免許")
        .Items.Add("高知県知事免許")
        .Items.Add("------------")
        .Items.Add("福岡県知事免許")
        .Items.Add("佐賀県知事免許")
        .Items.Add("長崎県知事免許")
        .Items.Add("熊本県知事免許")
        .Items.Add("大分県知事免許")
        .Items.Add("宮崎県知事免許")
        .Items.Add("鹿児島県知事免許")
        .Items.Add("沖縄県知事免許")
      End With
      With Me.ComboBox1
        .Items.Add(String.Empty)
        .Items.Add("(１)")
        .Items.Add("(２)")
        .Items.Add("(３)")
        .Items.Add("(４)")
        .Items.Add("(５)")
        .Items.Add("(６)")
        .Items.Add("(７)")
        .Items.Add("(８)")
        .Items.Add("(９)")
        .Items.Add("(10)")
        .Items.Add("(11)")
        .Items.Add("(12)")
        .Items.Add("(13)")
        .Items.Add("(14)")
        .Items.Add("(15)")
      End With
      With Me.ComboBox3
        .Items.Add(String.Empty)
        .Items.Add("TEL：")
        .Items.Add("FAX：")
        .Items.Add("Eメール：")
        .Items.Add("URL：")
        .Items.Add("定休日：")
        .Items.Add("営業時間：")
      End With
      With Me._faxComboBox
        .Items.Add(String.Empty)
        .Items.Add("TEL：")
        .Items.Add("FAX：")
        .Items.Add("Eメール：")
        .Items.Add("URL：")
        .Items.Add("定休日：")
        .Items.Add("営業時間：")
      End With
      ' The boxes are emptied first so that they stay blank when no saved company key exists.
      Me.TextBox10.Text = String.Empty
      Me.TextBox9.Text = String.Empty
      Me.TextBox8.Text = String.Empty
      Me.TextBox7.Text = String.Empty
      Me.TextBox6.Text = String.Empty
      Me.TextBox5.Text = String.Empty
      ' The key is opened read-only. When it is missing OpenSubKey returns Nothing, and every
      ' field keeps the blank state set above.
      regKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(AppConstants.CompanyRegistryPath, False)
      If regKey IsNot Nothing Then
        ' Each value defaults to an empty string when it is not stored.
        Me.ComboBox2.Text = CStr(regKey.GetValue(AppConstants.LicenseLabel, String.Empty))
        Me.ComboBox1.Text = CStr(regKey.GetValue(AppConstants.UpdateLabel, String.Empty))
        Me.TextBox10.Text = CStr(regKey.GetValue(AppConstants.NumberLabel, String.Empty))
        Me.TextBox9.Text = CStr(regKey.GetValue(AppConstants.NameLabel, String.Empty))
        Me.TextBox8.Text = CStr(regKey.GetValue(AppConstants.PostLabel, String.Empty))
        Me.TextBox7.Text = CStr(regKey.GetValue(AppConstants.AddressLabel, String.Empty))
        Me.ComboBox3.Text = CStr(regKey.GetValue(AppConstants.Other1Label, String.Empty))
        Me.TextBox6.Text = CStr(regKey.GetValue(AppConstants.TelLabel, String.Empty))
        Me._faxComboBox.Text = CStr(regKey.GetValue(AppConstants.Other2Label, String.Empty))
        Me.TextBox5.Text = CStr(regKey.GetValue(AppConstants.FaxLabel, String.Empty))
        ' A key holding at most one value gets preset labels that override the texts just read.
        ' ComboBox3 moves to index 1 ("TEL：") and _faxComboBox to index 2 ("FAX：").
        If regKey.ValueCount <= 1 Then
          Me.ComboBox3.SelectedIndex = 1
          Me._faxComboBox.SelectedIndex = 2
        End If
        ' The key is closed only on the path where it was opened.
        regKey.Close()
      End If
    Catch ex As Exception
      Throw ex
    End Try
  End Sub

End Class
