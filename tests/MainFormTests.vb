Imports App

''' <summary>
''' One test a job of the main program, run through its own classes in trial mode.
''' </summary>
Public Class MainFormTests

    ''' <summary>
    ''' Company data folder under CommonData; the first test deletes it so that StartUp runs as it
    ''' would on a first start.
    ''' </summary>
    Private Shared ReadOnly DataFolder As String = CommonData & AppConstants.CompanyDataFolder

    <Fact> Public Sub StartupWritesTheLicenceFileAndReadsItBackOnTheNextStart()
        ' The folder and its contents are removed, so StartUp finds no licence file and must write
        ' one; the second StartUp call below must then read that file back.
        If Directory.Exists(DataFolder) Then Directory.Delete(DataFolder, True)

        ' On the first start the assertions expect a file at DllFilePath but none at TextFilePath,
        ' the registry value RegistryDataValueName set to NumberLabel, and a folder named AppName
        ' under the personal folder.
        StartUp()
        Dim first() As String = AppConstants.SerialLines
        Assert.True(File.Exists(CommonData & AppConstants.DllFilePath))
        Assert.False(File.Exists(CommonData & AppConstants.TextFilePath))
        Using key As RegistryKey = Registry.CurrentUser.OpenSubKey(AppConstants.SettingRegistryPath)
            Assert.Equal(AppConstants.NumberLabel, key.GetValue(AppConstants.RegistryDataValueName))
        End Using
        Assert.True(Directory.Exists(Environment.GetFolderPath(Environment.SpecialFolder.Personal) & AppConstants.PathSeparator & AppConstants.AppName))

        ' With SerialLines cleared, the second StartUp has to fill them again, so element-wise
        ' equality with the first array shows they were read from the file written before.
        AppConstants.SerialLines = Nothing
        StartUp()
        Assert.Equal(first, AppConstants.SerialLines)
        ' After the second start no settings file remains at SettingsFilePath.
        Assert.False(File.Exists(CommonData & AppConstants.SettingsFilePath))
    End Sub

    <Fact> Public Sub LoadShowsTrialModeStoresTheVersionAndReadsTheCompany()
        ' The company name is written before the form exists, so TextBox9 holding it later shows
        ' that Load reads the registry.
        Using key As RegistryKey = Registry.CurrentUser.CreateSubKey(AppConstants.CompanyRegistryPath)
            key.SetValue(AppConstants.NameLabel, "テスト不動産")
        End Using
        Using form As MainForm = ShowMainForm()
            Assert.True(form.NameLabel.Visible)
            ' The same version string "1.0.0" is expected on Label23 and stored under VersionKey
            ' in the company key.
            Assert.Equal("1.0.0", form.Label23.Text)
            Using key As RegistryKey = Registry.CurrentUser.OpenSubKey(AppConstants.CompanyRegistryPath)
                Assert.Equal("1.0.0", key.GetValue(AppConstants.VersionKey))
            End Using
            ' 67 and 16 are the item counts Load puts into the two combo boxes; a change to either
            ' list must change these numbers.
            Assert.Equal(67, form.ComboBox2.Items.Count)
            Assert.Equal(16, form.ComboBox1.Items.Count)
            Assert.Equal("テスト不動産", form.TextBox9.Text)
        End Using
    End Sub

    <Fact> Public Sub NewShowsTheChoicesWithSamplePreviewsInTrial()
        Using form As MainForm = ShowMainForm()
            ' Button8 shows Panel3, and in trial mode RadioButton11 stays disabled.
            Click(form.Button8)
            Assert.True(form.Panel3.Visible)
            Assert.False(form.RadioButton11.Enabled)

            ' RadioButton14 shows GroupBox2 with RadioButton7 disabled, and checking RadioButton10
            ' then loads a sample preview into PictureBox2.
            form.RadioButton14.Checked = True
            Assert.True(form.GroupBox2.Visible)
            Assert.False(form.RadioButton7.Enabled)
            form.RadioButton10.Checked = True
            Assert.NotNull(form.PictureBox2.Image)

            ' Switching to RadioButton13 swaps GroupBox2 for GroupBox1 and clears the preview, so
            ' no image carries over from the other choice.
            form.RadioButton13.Checked = True
            Assert.True(form.GroupBox1.Visible)
            Assert.False(form.GroupBox2.Visible)
            Assert.Null(form.PictureBox2.Image)
        End Using
    End Sub

    <Fact> Public Sub CreateAsksForAChoiceThenLaunchesTheSampleTemplate()
        Using form As MainForm = ShowMainForm()
            Click(form.Button8)
            ' With nothing chosen, Button3 yields exactly one message, SelectPatternMessage, and
            ' launches nothing.
            Assert.Equal({AppConstants.SelectPatternMessage}, Click(form.Button3))

            form.RadioButton14.Checked = True
            form.RadioButton10.Checked = True
            ' No spreadsheet program opens the template on this host, so the launch ends in the program's message.
            Assert.Equal({AppConstants.ExcelNotInstalledMessage}, Click(form.Button3))
            ' The cursor must be Default again after the failed launch.
            Assert.Equal(Cursors.Default, form.Cursor)
        End Using
    End Sub

    <Fact> Public Sub OpenCreatesTheDocumentsFolderForTheDialog()
        Dim folder As String = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & AppConstants.PathSeparator & AppConstants.AppName
        ' The folder is deleted first so that its presence afterwards proves Button4 created it.
        If Directory.Exists(folder) Then Directory.Delete(folder, True)
        Using form As MainForm = ShowMainForm()
            ' Button4 yields no message, then the folder exists and is set as the dialog's
            ' InitialDirectory.
            Assert.Empty(Click(form.Button4))
            Assert.True(Directory.Exists(folder))
            Assert.Equal(folder, form.FileOpenDialog.InitialDirectory)
        End Using
    End Sub

    <Fact> Public Sub LicencePanelShowsTheTrialLayoutAndRefusesAWrongPassword()
        Using form As MainForm = ShowMainForm()
            Click(form.Button7)
            Assert.True(form.Panel1.Visible)
            ' TextBox1 shows the first 10 characters of the first serial line; Mid counts from 1.
            Assert.Equal(Mid(AppConstants.SerialLines(0), 1, 10), form.TextBox1.Text)
            Assert.Equal(AppConstants.PasswordRequiredNotice, form.Label6.Text)
            Assert.Equal(AppConstants.RegisterButtonText, form.Button1.Text)

            ' Both entries hold "00000", which must be refused with PasswordIncorrectMessage,
            ' leaving the third serial line as "False".
            form.TextBox3.Text = "00000"
            form.TextBox2.Text = "00000"
            Assert.Equal({AppConstants.PasswordIncorrectMessage}, Click(form.Button1))
            Assert.Equal(CStr(False), AppConstants.SerialLines(2))
        End Using
    End Sub

    <Fact> Public Sub SupportPanelLinksTryToOpenTheSiteAndTheManual()
        ' The log lies beside the executable; deleting it first means the Win32Exception text
        ' found below comes from this click.
        Dim log As String = Path.Combine(Application.StartupPath, AppConstants.ErrorLogFileName)
        If File.Exists(log) Then File.Delete(log)
        Using form As MainForm = ShowMainForm()
            Click(form.Button6)
            Assert.True(form.Panel2.Visible)
            ' The host has no browser or PDF reader: the links end in the logged error and the manual's message.
            Assert.Single(Click(form._onlineLabel))
            Assert.Contains("Win32Exception", File.ReadAllText(log))
            Assert.Equal({AppConstants.AdobeReaderNotInstalledMessage}, Click(form._pdfLabel))
        End Using
    End Sub

    <Fact> Public Sub CompanySaveWritesTheRegistry()
        Using form As MainForm = ShowMainForm()
            Click(form.Button9)
            Assert.True(form.Panel4.Visible)
            form.TextBox9.Text = "株式会社テスト"
            form.TextBox6.Text = "06-1111-2222"
            form.ComboBox2.Text = "大阪府知事免許"
            ' Button2 yields only CompanyInfoSavedMessage; the key is read after the form is
            ' disposed, so the values must already be written.
            Assert.Equal({AppConstants.CompanyInfoSavedMessage}, Click(form.Button2))
        End Using
        Using key As RegistryKey = Registry.CurrentUser.OpenSubKey(AppConstants.CompanyRegistryPath)
            Assert.Equal("株式会社テスト", key.GetValue(AppConstants.NameLabel))
            Assert.Equal("06-1111-2222", key.GetValue(AppConstants.TelLabel))
            Assert.Equal("大阪府知事免許", key.GetValue(AppConstants.LicenseLabel))
        End Using
    End Sub

    <Fact> Public Sub ExitRemovesTheSettingsFile()
        Using form As MainForm = ShowMainForm()
            ' A settings file is created so that its removal by Button5 can be seen; the click
            ' itself disposes the form.
            File.WriteAllText(CommonData & AppConstants.SettingsFilePath, "x")
            Assert.Empty(Click(form.Button5))
            Assert.False(File.Exists(CommonData & AppConstants.SettingsFilePath))
            Assert.True(form.IsDisposed)
            ' Takes the quit message that Application.Exit posted, so that later tests' dialogs still open.
            Application.DoEvents()
        End Using
    End Sub

    <Fact> Public Sub MenuLabelsTurnRedOnHoverAndBlueOnLeave()
        Using form As MainForm = ShowMainForm()
            ' Hover and leave are raised by name through the protected handlers rather than by
            ' moving a pointer.
            Invoke(form._newLabel, "OnMouseHover", EventArgs.Empty)
            Assert.Equal(Color.Red, form._newLabel.ForeColor)
            Invoke(form._newLabel, "OnMouseLeave", EventArgs.Empty)
            Assert.Equal(Color.Blue, form._newLabel.ForeColor)
        End Using
    End Sub

    <Fact> Public Sub EnterMovesFocusAndCtrlWBringsBackThePasswordEntry()
        Using form As MainForm = ShowMainForm()
            Click(form.Button7)
            Assert.True(form.TextBox3.Focused)
            ' Enter moves focus from TextBox3 to TextBox2, and Shift+Enter moves it back.
            Invoke(form, "OnKeyDown", New KeyEventArgs(Keys.Enter))
            Assert.True(form.TextBox2.Focused)
            Invoke(form, "OnKeyDown", New KeyEventArgs(Keys.Enter Or Keys.Shift))
            Assert.True(form.TextBox3.Focused)

            ' After a licence deletion the panel shows the delete code and hides the register button.
            Click(form.Button8)
            ' The fourth serial line is set to "True" after switching away with Button8, so the
            ' next Button7 click lays out the panel again from the changed line.
            AppConstants.SerialLines(3) = CStr(True)
            Click(form.Button7)
            Assert.False(form.Button1.Visible)
            Assert.True(form.TextBox4.Visible)
            ' Ctrl+W restores the register layout: Button1 shown with RegisterButtonText, TextBox3
            ' shown, TextBox4 hidden.
            Invoke(form, "OnKeyDown", New KeyEventArgs(Keys.W Or Keys.Control))
            Assert.True(form.Button1.Visible)
            Assert.Equal(AppConstants.RegisterButtonText, form.Button1.Text)
            Assert.True(form.TextBox3.Visible)
            Assert.False(form.TextBox4.Visible)
        End Using
    End Sub

    <Fact> Public Sub ErrorLoggerAppendsToTheLogFile()
        ' A fresh random temp folder means the log is empty before the two writes, so the file
        ' holding exactly "first" then "second" shows WriteLog appends in call order.
        Dim folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(folder)
        ErrorLogger.WriteLog(folder, "first", AppConstants.ErrorLogFileName)
        ErrorLogger.WriteLog(folder, "second", AppConstants.ErrorLogFileName)
        Assert.Equal({"first", "second"}, File.ReadAllLines(Path.Combine(folder, AppConstants.ErrorLogFileName)))
    End Sub

End Class
