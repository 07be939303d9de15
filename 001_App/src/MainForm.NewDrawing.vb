' Drives the main form's start screen: menu-style labels that forward clicks to buttons and change
' colour on hover, radio-button pickers for single- or multiple-property document kinds with a
' preview image, launching the chosen template file through the shell's "new" verb, and saving
' company details to the current user's registry. The Checked states of the radio buttons are the
' shared state: the preview handlers and OpenSelectedDocument read the same pairs in the same
' order, so the picture and the opened file agree. AppConstants.SerialLines(2) switches both
' between full resources and Sample ones, and between the data folders and SampleDataFolder. Each
' handler catches every exception, writes its full text with ErrorLogger under the startup folder
' and shows its message. OpenSelectedDocument first catches Win32Exception and shows a fixed
' message instead.
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    '-------------------------------------------------------------------------------
    '	処 理 名 : 「会社情報」ラベルのクリック
    '-------------------------------------------------------------------------------
    Private Sub ClickCompanyButton(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _companyLabel.Click
        Try
            ' The label is a second entry point for Button9. PerformClick raises that button's
            ' Click handlers, so the label and the button share one code path.
            Button9.PerformClick()
        Catch ex As Exception
            ' ex.ToString includes the stack trace for the log file, while the user only sees
            ' ex.Message. Every handler in this form uses the same pair.
            ErrorLogger.WriteLog(Application.StartupPath, ex.ToString, AppConstants.ErrorLogFileName)
            MsgBox(ex.Message, MsgBoxStyle.Critical, AppConstants.AppName)
        End Try
    End Sub

    '-------------------------------------------------------------------------------
    '	処 理 名 : 「ライセンス」ラベルのクリック
    '-------------------------------------------------------------------------------
    Private Sub ClickLicenseButton(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _licenceTitleLabel.Click
        Try
            ' Forwards to Button7's Click handlers, so the label behaves the same as that button.
            Button7.PerformClick()
        Catch ex As Exception
            ErrorLogger.WriteLog(Application.StartupPath, ex.ToString, AppConstants.ErrorLogFileName)
            MsgBox(ex.Message, MsgBoxStyle.Critical, AppConstants.AppName)
        End Try
    End Sub

    '-------------------------------------------------------------------------------
    '	処 理 名 : 「サポート」ラベルのクリック
    '-------------------------------------------------------------------------------
    Private Sub ClickSupportButton(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _supportLabel.Click
        Try
            ' Forwards to Button6's Click handlers, so the label behaves the same as that button.
            Button6.PerformClick()
        Catch ex As Exception
            ErrorLogger.WriteLog(Application.StartupPath, ex.ToString, AppConstants.ErrorLogFileName)
            MsgBox(ex.Message, MsgBoxStyle.Critical, AppConstants.AppName)
        End Try
    End Sub

    '-------------------------------------------------------------------------------
    '	処 理 名 : 「終了」ラベルのクリック
    '-------------------------------------------------------------------------------
    Private Sub ClickExitButton(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _exitLabel.Click
        Try
            ' Forwards to Button5's Click handlers. Whatever exit behaviour that button has is
            ' reached through this call.
            Button5.PerformClick()
        Catch ex As Exception
            ErrorLogger.WriteLog(Application.StartupPath, ex.ToString, AppConstants.ErrorLogFileName)
            MsgBox(ex.Message, MsgBoxStyle.Critical, AppConstants.AppName)
        End Try
    End Sub

    '-------------------------------------------------------------------------------
    '	処 理 名 : カーソルが乗ったラベルの色の切り替え
    '-------------------------------------------------------------------------------
    Private Sub HighlightLabelRed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _mailLabel.MouseHover, _onlineLabel.MouseHover, _pdfLabel.MouseHover, _companyLabel.MouseHover, _licenceTitleLabel.MouseHover, _supportLabel.MouseHover, _exitLabel.MouseHover, _newLabel.MouseHover, _openDialogLabel.MouseHover
        Try
            ' sender is typed Object, so .name is resolved late by name at run time. The match is
            ' on the control's Name string, not on the field, so renaming a label in the designer
            ' without changing this string leaves it uncoloured. A sender matching none of the
            ' strings falls through with no change.
            If sender.name = "lblNew" Then
                _newLabel.ForeColor = Color.Red
            ElseIf sender.name = "lblOpenDialog" Then
                _openDialogLabel.ForeColor = Color.Red
            ElseIf sender.name = "lblCompany" Then
                _companyLabel.ForeColor = Color.Red
            ElseIf sender.name = "lblLisence" Then
                _licenceTitleLabel.ForeColor = Color.Red
            ElseIf sender.name = "lblSupport" Then
                _supportLabel.ForeColor = Color.Red
            ElseIf sender.name = "lblExit" Then
                _exitLabel.ForeColor = Color.Red
            ElseIf sender.name = "lblOnline" Then
                _onlineLabel.ForeColor = Color.Red
            ElseIf sender.name = "lblMail" Then
                _mailLabel.ForeColor = Color.Red
            ElseIf sender.name = "lblPDF" Then
                _pdfLabel.ForeColor = Color.Red
            End If
        Catch ex As Exception
            ErrorLogger.WriteLog(Application.StartupPath, ex.ToString, AppConstants.ErrorLogFileName)
            MsgBox(ex.Message, MsgBoxStyle.Critical, AppConstants.AppName)
        End Try
    End Sub
    ''' <summary>
    ''' The MouseLeave partner of HighlightLabelRed. It uses the same Name strings and restores the
    ''' colour to blue. The two lists of handled events must stay identical, or a label could stay
    ''' red after the pointer leaves.
    ''' </summary>
    Private Sub HighlightLabelBlue(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _mailLabel.MouseLeave, _onlineLabel.MouseLeave, _pdfLabel.MouseLeave, _companyLabel.MouseLeave, _licenceTitleLabel.MouseLeave, _supportLabel.MouseLeave, _exitLabel.MouseLeave, _newLabel.MouseLeave, _openDialogLabel.MouseLeave
        Try
            If sender.name = "lblNew" Then
                _newLabel.ForeColor = Color.Blue
            ElseIf sender.name = "lblOpenDialog" Then
                _openDialogLabel.ForeColor = Color.Blue
            ElseIf sender.name = "lblCompany" Then
                _companyLabel.ForeColor = Color.Blue
            ElseIf sender.name = "lblLisence" Then
                _licenceTitleLabel.ForeColor = Color.Blue
            ElseIf sender.name = "lblSupport" Then
                _supportLabel.ForeColor = Color.Blue
            ElseIf sender.name = "lblExit" Then
                _exitLabel.ForeColor = Color.Blue
            ElseIf sender.name = "lblOnline" Then
                _onlineLabel.ForeColor = Color.Blue
            ElseIf sender.name = "lblMail" Then
                _mailLabel.ForeColor = Color.Blue
            ElseIf sender.name = "lblPDF" Then
                _pdfLabel.ForeColor = Color.Blue
            End If
        Catch ex As Exception
            ErrorLogger.WriteLog(Application.StartupPath, ex.ToString, AppConstants.ErrorLogFileName)
            MsgBox(ex.Message, MsgBoxStyle.Critical, AppConstants.AppName)
        End Try
    End Sub

    '-------------------------------------------------------------------------------
    '	処 理 名 : １物件の選択ボタン
    '-------------------------------------------------------------------------------
    Private Sub ShowKindGroup1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton11.CheckedChanged, RadioButton14.CheckedChanged
        Try
            ' Both groups are placed at the same point and only one is made visible, so the
            ' single-property and multiple-property kind lists swap in place.
            GroupBox2.Location = New System.Drawing.Point(53, 292)
            GroupBox2.Visible = True
            GroupBox1.Visible = False
            ' The If passes exactly the value of SerialLines(2), False or True, to
            ' ResetKindOptions.
            If AppConstants.SerialLines(2) = False Then
                ' CheckedChanged fires both when a button becomes checked and when it becomes
                ' unchecked, and the handler does not look at the new state. The last of
                ' ShowKindGroup1 or ShowKindGroup2 to run decides which group stays visible.
                ResetKindOptions(False)
            Else
                ResetKindOptions(True)
            End If
            ' The preview handler ignores its arguments, so passing Nothing is enough to refresh
            ' the picture for the newly shown group.
            UpdateKind1Image(Nothing, Nothing)
        Catch ex As Exception
            ErrorLogger.WriteLog(Application.StartupPath, ex.ToString, AppConstants.ErrorLogFileName)
            MsgBox(ex.Message, MsgBoxStyle.Critical, AppConstants.AppName)
        End Try
    End Sub
    '-------------------------------------------------------------------------------
    '	処 理 名 : 複数物件の選択ボタン
    '-------------------------------------------------------------------------------
    Private Sub ShowKindGroup2(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton12.CheckedChanged, RadioButton13.CheckedChanged
        Try
            ' Mirror of ShowKindGroup1: GroupBox1 takes the shared position and GroupBox2 is
            ' hidden.
            GroupBox1.Location = New System.Drawing.Point(53, 292)
            GroupBox1.Visible = True
            GroupBox2.Visible = False
            If AppConstants.SerialLines(2) = False Then
                ' Unlike the single-property group, this passes the sender's name. The result
                ' depends on which of RadioButton12 or RadioButton13 raised the event.
                ApplyMultiMode(sender.name, False)
            Else
                ApplyMultiMode(sender.name, True)
            End If
            ' Refreshes the multiple-property preview at once instead of waiting for a kind button
            ' to change.
            UpdateKind2Image(Nothing, Nothing)
        Catch ex As Exception
            ErrorLogger.WriteLog(Application.StartupPath, ex.ToString, AppConstants.ErrorLogFileName)
            MsgBox(ex.Message, MsgBoxStyle.Critical, AppConstants.AppName)
        End Try
    End Sub

    '-------------------------------------------------------------------------------
    '	処 理 名 : １物件の選択肢決定
    '-------------------------------------------------------------------------------
    Private Sub UpdateKind1Image(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton4.CheckedChanged, RadioButton6.CheckedChanged, RadioButton7.CheckedChanged, RadioButton8.CheckedChanged, RadioButton9.CheckedChanged, RadioButton10.CheckedChanged, RadioButton5.CheckedChanged
        Try
            ' Only RadioButton14 and RadioButton11 select a single-property image set. If neither
            ' is checked, the picture is left as it was.
            If RadioButton14.Checked Then
                ' The image is cleared first, so a state where none of the kind buttons is checked
                ' shows an empty preview instead of a stale one.
                PictureBox2.Image = Nothing
                If RadioButton10.Checked Then
                    ' First checked button wins, tested in the order 10, 9, 8, 7, 6, 5, 4. For
                    ' example, with 14 and 9 checked and SerialLines(2) False, the preview is
                    ' SampleUriKodate. With the flag True it is UriKodate.
                    If AppConstants.SerialLines(2) = False Then
                        PictureBox2.Image = Resources.ImageResources.SampleUritochi
                    Else
                        PictureBox2.Image = Resources.ImageResources.Uritochi
                    End If
                ElseIf RadioButton9.Checked Then
                    If AppConstants.SerialLines(2) = False Then
                        PictureBox2.Image = Resources.ImageResources.SampleUriKodate
                    Else
                        PictureBox2.Image = Resources.ImageResources.UriKodate
                    End If
                ElseIf RadioButton8.Checked Then
                    If AppConstants.SerialLines(2) = False Then
                        PictureBox2.Image = Resources.ImageResources.SampleUriMansion
                    Else
                        PictureBox2.Image = Resources.ImageResources.UriMansion
                    End If
                ElseIf RadioButton7.Checked Then
                    ' Buttons 7, 6, 5 and 4 have no Sample variant, so under RadioButton14 they
                    ' show the same image whatever the flag is.
                    PictureBox2.Image = Resources.ImageResources.UrijigyoPart
                ElseIf RadioButton6.Checked Then
                    PictureBox2.Image = Resources.ImageResources.UrijigyoAll
                ElseIf RadioButton5.Checked Then
                    PictureBox2.Image = Resources.ImageResources.Chintaikyoju
                ElseIf RadioButton4.Checked Then
                    PictureBox2.Image = Resources.ImageResources.Chintaijigyo
                End If
            ElseIf RadioButton11.Checked Then
                PictureBox2.Image = Nothing
                ' Under RadioButton11 all seven kinds map to the Free images, and SerialLines(2)
                ' plays no part here.
                If RadioButton10.Checked Then
                    PictureBox2.Image = Resources.ImageResources.UritochiFree
                ElseIf RadioButton9.Checked Then
                    PictureBox2.Image = Resources.ImageResources.UriKodateFree
                ElseIf RadioButton8.Checked Then
                    PictureBox2.Image = Resources.ImageResources.UriMansionFree
                ElseIf RadioButton7.Checked Then
                    PictureBox2.Image = Resources.ImageResources.UrijigyoPartFree
                ElseIf RadioButton6.Checked Then
                    PictureBox2.Image = Resources.ImageResources.UrijigyoAllFree
                ElseIf RadioButton5.Checked Then
                    PictureBox2.Image = Resources.ImageResources.ChintaikyojuFree
                ElseIf RadioButton4.Checked Then
                    PictureBox2.Image = Resources.ImageResources.ChintaijigyoFree
                End If
            End If
        Catch ex As Exception
            ErrorLogger.WriteLog(Application.StartupPath, ex.ToString, AppConstants.ErrorLogFileName)
            MsgBox(ex.Message, MsgBoxStyle.Critical, AppConstants.AppName)
        End Try
    End Sub
    '-------------------------------------------------------------------------------
    '	処 理 名 : 複数物件の選択肢決定
    '-------------------------------------------------------------------------------
    Private Sub UpdateKind2Image(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton1.CheckedChanged, RadioButton2.CheckedChanged, RadioButton3.CheckedChanged
        Try
            ' RadioButton13 selects the Chintaikyoju set and RadioButton12 the Chintaijigyo set.
            ' Buttons 3, 2 and 1 select the Two, Three and Four variants in both sets.
            If RadioButton13.Checked Then
                PictureBox2.Image = Nothing
                If RadioButton3.Checked Then
                    PictureBox2.Image = Resources.ImageResources.ChintaikyojuTwo
                ElseIf RadioButton2.Checked Then
                    PictureBox2.Image = Resources.ImageResources.ChintaikyojuThree
                ElseIf RadioButton1.Checked Then
                    ' Only the Four variant of this set has a Sample image. OpenSelectedDocument's
                    ' sample branch under RadioButton13 likewise opens a file only for
                    ' RadioButton1.
                    If AppConstants.SerialLines(2) = False Then
                        PictureBox2.Image = Resources.ImageResources.SampleChintaikyojuFour
                    Else
                        PictureBox2.Image = Resources.ImageResources.ChintaikyojuFour
                    End If
                End If
            ElseIf RadioButton12.Checked Then
                PictureBox2.Image = Nothing
                If RadioButton3.Checked Then
                    PictureBox2.Image = Resources.ImageResources.ChintaijigyoTwo
                ElseIf RadioButton2.Checked Then
                    ' Here only the Three variant has a Sample image. That matches the sample
                    ' branch in OpenSelectedDocument, which under RadioButton12 opens a file only
                    ' for RadioButton2.
                    If AppConstants.SerialLines(2) = False Then
                        PictureBox2.Image = Resources.ImageResources.SampleChintaijigyoThree
                    Else
                        PictureBox2.Image = Resources.ImageResources.ChintaijigyoThree
                    End If
                ElseIf RadioButton1.Checked Then
                    PictureBox2.Image = Resources.ImageResources.ChintaijigyoFour
                End If
            End If
        Catch ex As Exception
            ErrorLogger.WriteLog(Application.StartupPath, ex.ToString, AppConstants.ErrorLogFileName)
            MsgBox(ex.Message, MsgBoxStyle.Critical, AppConstants.AppName)
        End Try
    End Sub

    '-------------------------------------------------------------------------------
    '	処 理 名 : 作成の処理をする
    '-------------------------------------------------------------------------------
    Private Sub OpenSelectedDocument(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Try
            ' FileName is set only by a matching branch below. Any unmatched choice leaves it
            ' unset, and that is detected after the With block.
            Dim ProcessStartInfo As New ProcessStartInfo
            ' Any cursor other than Default makes the click do nothing. The wait cursor set
            ' further down therefore blocks a second click while a launch is in progress.
            If Not Cursor() = Cursors.Default Then
                Exit Sub
            End If
            With ProcessStartInfo
                .CreateNoWindow = False
                .WindowStyle = ProcessWindowStyle.Normal
                ' The "new" verb asks the shell to run the file type's New action for the chosen
                ' file, rather than a plain open.
                .Verb = "new"
                ' The branch order and radio pairs here must match UpdateKind1Image and
                ' UpdateKind2Image, so the preview shows the template that is about to open.
                If AppConstants.SerialLines(2) Then
                    If RadioButton14.Checked Then
                        If RadioButton10.Checked Then
                            ' Paths are built by plain concatenation with no separator added, so
                            ' DefaultDataFolder, MultiDataFolder and SampleDataFolder must carry
                            ' their own separators. For example, with SerialLines(2) True and 13
                            ' plus 2 checked, the path is StartupPath & MultiDataFolder &
                            ' RentalResidential3PropertyTemplate32.
                            .FileName = Application.StartupPath & AppConstants.DefaultDataFolder & AppConstants.LandSalesTemplate01
                        ElseIf RadioButton9.Checked Then
                            .FileName = Application.StartupPath & AppConstants.DefaultDataFolder & AppConstants.HouseSalesTemplate02
                        ElseIf RadioButton8.Checked Then
                            .FileName = Application.StartupPath & AppConstants.DefaultDataFolder & AppConstants.CondoSalesTemplate03
                        ElseIf RadioButton7.Checked Then
                            .FileName = Application.StartupPath & AppConstants.DefaultDataFolder & AppConstants.PartialBusinessSalesTemplate04
                        ElseIf RadioButton6.Checked Then
                            .FileName = Application.StartupPath & AppConstants.DefaultDataFolder & AppConstants.BulkBusinessSalesTemplate05
                        ElseIf RadioButton5.Checked Then
                            .FileName = Application.StartupPath & AppConstants.DefaultDataFolder & AppConstants.RentalResidentialTemplate06
                        ElseIf RadioButton4.Checked Then
                            .FileName = Application.StartupPath & AppConstants.DefaultDataFolder & AppConstants.RentalBusinessTemplate07
                        End If
                    ElseIf RadioButton11.Checked Then
                        If RadioButton10.Checked Then
                            .FileName = Application.StartupPath & AppConstants.DefaultDataFolder & AppConstants.LandSalesTemplate11
                        ElseIf RadioButton9.Checked Then
                            .FileName = Application.StartupPath & AppConstants.DefaultDataFolder & AppConstants.HouseSalesTemplate12
                        ElseIf RadioButton8.Checked Then
                            .FileName = Application.StartupPath & AppConstants.DefaultDataFolder & AppConstants.CondoSalesTemplate13
                        ElseIf RadioButton7.Checked Then
                            .FileName = Application.StartupPath & AppConstants.DefaultDataFolder & AppConstants.PartialBusinessSalesTemplate14
                        ElseIf RadioButton6.Checked Then
                            .FileName = Application.StartupPath & AppConstants.DefaultDataFolder & AppConstants.BulkBusinessSalesTemplate15
                        ElseIf RadioButton5.Checked Then
                            .FileName = Application.StartupPath & AppConstants.DefaultDataFolder & AppConstants.RentalResidentialTemplate16
                        ElseIf RadioButton4.Checked Then
                            .FileName = Application.StartupPath & AppConstants.DefaultDataFolder & AppConstants.RentalBusinessTemplate17
                        End If
                    ElseIf RadioButton13.Checked Then
                        If RadioButton3.Checked Then
                            .FileName = Application.StartupPath & AppConstants.MultiDataFolder & AppConstants.RentalResidential2PropertyTemplate31
                        ElseIf RadioButton2.Checked Then
                            .FileName = Application.StartupPath & AppConstants.MultiDataFolder & AppConstants.RentalResidential3PropertyTemplate32
                        ElseIf RadioButton1.Checked Then
                            .FileName = Application.StartupPath & AppConstants.MultiDataFolder & AppConstants.RentalResidential4PropertyTemplate33
                        End If
                    ElseIf RadioButton12.Checked Then
                        If RadioButton3.Checked Then
                            .FileName = Application.StartupPath & AppConstants.MultiDataFolder & AppConstants.RentalBusiness2PropertyTemplate21
                        ElseIf RadioButton2.Checked Then
                            .FileName = Application.StartupPath & AppConstants.MultiDataFolder & AppConstants.RentalBusiness3PropertyTemplate22
                        ElseIf RadioButton1.Checked Then
                            .FileName = Application.StartupPath & AppConstants.MultiDataFolder & AppConstants.RentalBusiness4PropertyTemplate23
                        End If
                    End If
                Else
                    ' With SerialLines(2) False, files come from SampleDataFolder and only five
                    ' choices are wired: 14 with 10, 9 or 8; 13 with 1; and 12 with 2. Under
                    ' RadioButton11 nothing is set, so those choices reach the select-a-pattern
                    ' message.
                    If RadioButton14.Checked Then
                        If RadioButton10.Checked Then
                            .FileName = Application.StartupPath & AppConstants.SampleDataFolder & AppConstants.LandSalesTemplate01
                        ElseIf RadioButton9.Checked Then
                            .FileName = Application.StartupPath & AppConstants.SampleDataFolder & AppConstants.HouseSalesTemplate02
                        ElseIf RadioButton8.Checked Then
                            .FileName = Application.StartupPath & AppConstants.SampleDataFolder & AppConstants.CondoSalesTemplate03
                        End If
                    ElseIf RadioButton13.Checked Then
                        If RadioButton1.Checked Then
                            .FileName = Application.StartupPath & AppConstants.SampleDataFolder & AppConstants.RentalResidential4PropertyTemplate33
                        End If
                    ElseIf RadioButton12.Checked Then
                        If RadioButton2.Checked Then
                            .FileName = Application.StartupPath & AppConstants.SampleDataFolder & AppConstants.RentalBusiness3PropertyTemplate22
                        End If
                    End If
                End If
            End With
            ' Covers both an incomplete selection and a combination the sample branch does not
            ' offer. The user is told to choose a pattern, and the cursor has not yet changed, so
            ' nothing needs restoring.
            If ProcessStartInfo.FileName = "" Then
                MsgBox(AppConstants.SelectPatternMessage, vbOKOnly + vbInformation, AppConstants.AppName)
                Exit Sub
            End If
            ' Set after validation, so the early exits above never leave the wait cursor showing.
            ' Every later path, normal or exceptional, sets it back to Default.
            Me.Cursor = Cursors.WaitCursor
            ' Scans running processes for one named EXCEL. ProcessName has no ".exe" extension, so
            ' the comparison is exact and case-sensitive.
            Dim TmpGetProcess As Process() = Process.GetProcesses()
            Dim Xx As Process
            For Each Xx In TmpGetProcess
                ' Reading a process's properties can throw, for example if it exits during the
                ' scan. The empty Catch skips that process and keeps scanning.
                Try
                    If Xx.ProcessName = "EXCEL" Then
                        ' Only the first matching process is minimized, because Exit For stops the
                        ' loop. Any further instances keep their window state.
                        AppConstants.ShowWindow(Xx.MainWindowHandle, AppConstants.SW_MINIMIZE)
                        Exit For
                    End If
                Catch
                End Try
            Next
            ' A failure to start the shell action raises Win32Exception, which goes to the first
            ' Catch below rather than the general one.
            Process.Start(ProcessStartInfo)
            Me.Cursor = Cursors.Default
        Catch ex As System.ComponentModel.Win32Exception
            ' Any Win32Exception in the Try is reported with the fixed not-installed message and
            ' is not written to the error log.
            MsgBox(AppConstants.ExcelNotInstalledMessage, MsgBoxStyle.OkOnly + vbCritical, AppConstants.AppName)
            If Not Cursor() = Cursors.Default Then Cursor = Cursors.Default
        Catch ex As Exception
            ErrorLogger.WriteLog(Application.StartupPath, ex.ToString, AppConstants.ErrorLogFileName)
            MsgBox(ex.Message, MsgBoxStyle.Critical, AppConstants.AppName)
            ' Restores the cursor so the guard at the top of the method does not block later
            ' clicks after a failure.
            If Not Cursor() = Cursors.Default Then Cursor = Cursors.Default
        End Try
    End Sub

    '-------------------------------------------------------------------------------
    '	処 理 名 : レジストリの書き込み処理
    '-------------------------------------------------------------------------------
    Private Sub SaveSettings(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Try
            ' Focus moves to Button9 before any control text is read.
            Button9.Focus()
            Dim registry As Microsoft.Win32.RegistryKey
            ' CreateSubKey opens the key under HKEY_CURRENT_USER, creating it if absent, and
            ' returns it writable. Repeated saves overwrite the same named values.
            registry = Microsoft.Win32.Registry.CurrentUser.CreateSubKey(AppConstants.CompanyRegistryPath)
            ' Each SetValue with a String writes a string value. Empty text boxes store empty
            ' strings rather than removing the value.
            registry.SetValue(AppConstants.LicenseLabel, ComboBox2.Text)
            registry.SetValue(AppConstants.UpdateLabel, ComboBox1.Text)
            registry.SetValue(AppConstants.NumberLabel, TextBox10.Text)
            registry.SetValue(AppConstants.NameLabel, TextBox9.Text)
            registry.SetValue(AppConstants.PostLabel, TextBox8.Text)
            registry.SetValue(AppConstants.AddressLabel, TextBox7.Text)
            registry.SetValue(AppConstants.Other1Label, ComboBox3.Text)
            registry.SetValue(AppConstants.TelLabel, TextBox6.Text)
            ' The pairing of value names to controls is fixed here; Other2Label receives
            ' _faxComboBox and FaxLabel receives TextBox5. Any code reading these settings back
            ' must use the same names for the same fields.
            registry.SetValue(AppConstants.Other2Label, _faxComboBox.Text)
            registry.SetValue(AppConstants.FaxLabel, TextBox5.Text)
            ' Close releases the key handle before the confirmation message is shown. The message
            ' appears only if every SetValue succeeded.
            registry.Close()
            MsgBox(AppConstants.CompanyInfoSavedMessage, vbOKOnly + vbInformation, AppConstants.AppName)
        Catch ex As Exception
            ErrorLogger.WriteLog(Application.StartupPath, ex.ToString, AppConstants.ErrorLogFileName)
            MsgBox(ex.Message, MsgBoxStyle.Critical, AppConstants.AppName)
        End Try
    End Sub


End Class
