Imports App

''' <summary>
''' The rules the jobs rest on: the licence file's helpers and the form's layout rules.
''' </summary>
Public Class RuleTests

    <Fact> Public Sub ExtractDigitsAppendsOnlyTheDigits()
        Dim digits As String = "9"
        ' ExtractDigits appends to the string passed ByRef rather than replacing it, so the
        ' leading "9" stays in front, and letters, dashes, colons and spaces are all dropped.
        Call New ActivationHelper().ExtractDigits("00-1A:b2 C3", digits)
        Assert.Equal("900123", digits)
    End Sub

    <Fact> Public Sub FoldKeyPadsAShortKeyAndFoldsALongOne()
        Dim helper As New ActivationHelper
        ' A key shorter than the wanted length is padded with zeros; a longer one wraps round, so
        ' its fifth and sixth bytes are XORed into the first and second while the third and fourth
        ' stay.
        Assert.Equal(New Byte() {1, 2, 3, 0}, helper.FoldKey(New Byte() {1, 2, 3}, 4))
        Assert.Equal(New Byte() {1 Xor 5, 2 Xor 6, 3, 4}, helper.FoldKey(New Byte() {1, 2, 3, 4, 5, 6}, 4))
    End Sub

    <Fact> Public Sub DecryptFileRestoresWhatEncryptFileWrote()
        ' A random folder under the temp path keeps this test's files apart from those of any
        ' other run.
        Dim folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(folder)
        Dim plain As String = Path.Combine(folder, "mspcc")
        File.WriteAllText(plain, "M123456789" & vbCrLf & "パスワード")
        Dim helper As New ActivationHelper
        ' EncryptFile writes beside the input with ".dat" appended; renaming that to ".dll" and
        ' deleting the plain file means DecryptFile must recreate the plain path itself.
        helper.EncryptFile(plain, CStr(AppConstants.EncryptionSeed))
        File.Move(plain & ".dat", plain & ".dll")
        File.Delete(plain)
        Assert.DoesNotContain("M123456789", File.ReadAllText(plain & ".dll"))

        helper.DecryptFile(plain & ".dll", CStr(AppConstants.EncryptionSeed))
        ' The round trip must return the text exactly, including the CRLF break and the non-ASCII
        ' second line.
        Assert.Equal("M123456789" & vbCrLf & "パスワード", File.ReadAllText(plain))
    End Sub

    <Fact> Public Sub GenerateSerialNumbersGivesALicenceAndAPasswordOfTheirShape()
        ' The folder must exist and any earlier file be gone, so GenerateSerialNumbers starts
        ' fresh and the last assertion proves it wrote the file.
        Directory.CreateDirectory(CommonData & AppConstants.CompanyDataFolder)
        File.Delete(CommonData & AppConstants.DllFilePath)
        Dim lines() As String = New ActivationHelper().GenerateSerialNumbers()
        Assert.Matches("^(M\d{9}|Z1472583690)$", lines(0))
        Assert.Matches("^\d{1,10}$", lines(1))
        Assert.Equal({CStr(False), CStr(False)}, {lines(2), lines(3)})
        Assert.Equal(Mid(lines(0), 6, 5), Mid(lines(4), 1, 5))
        Assert.Equal(10, Mid(lines(4), 6).Sum(Function(c) CInt(Val(c))))
        Assert.True(File.Exists(CommonData & AppConstants.DllFilePath))
    End Sub

    <Fact> Public Sub LayoutNoticeLabelsHasThreeLayouts()
        Using form As MainForm = ShowMainForm()
            Click(form.Button7)
            ' LayoutNoticeLabels is private, so it is reached by reflection on a form already
            ' shown and switched by Button7.
            Invoke(form, "LayoutNoticeLabels", True, False)
            Assert.Equal(AppConstants.PasswordTransferNotice, form.Label6.Text)
            Assert.True(form.StatusLabel.Visible)

            Invoke(form, "LayoutNoticeLabels", False, False)
            Assert.Equal(AppConstants.PasswordRequiredNotice, form.Label6.Text)
            Assert.Equal(New Point(216, 142), form.Label6.Location)
            Assert.False(form.AuthorLabel.Visible)

            Invoke(form, "LayoutNoticeLabels", False, True)
            Assert.Equal(AppConstants.PasswordTransferNotice, form.Label6.Text)
            Assert.True(form.AuthorLabel.Visible)
            Assert.False(form.StatusLabel.Visible)
        End Using
    End Sub

    <Fact> Public Sub MultiChoicesDependOnWhichPatternWasPicked()
        Using form As MainForm = ShowMainForm()
            Click(form.Button8)
            ' Setting Checked raises the form's change handlers, so enabling and sample labels
            ' update without any click.
            form.RadioButton13.Checked = True
            Assert.False(form.RadioButton2.Enabled)
            Assert.True(form.RadioButton1.Enabled)
            Assert.True(form._sampleLabel5.Visible)

            form.RadioButton12.Checked = True
            Assert.True(form.RadioButton2.Enabled)
            Assert.False(form.RadioButton1.Enabled)
            Assert.True(form._sampleLabel4.Visible)
            Assert.False(form._sampleLabel5.Visible)
        End Using
    End Sub

    <Fact> Public Sub ContactLabelsDefaultToTelAndFaxOnlyWithoutStoredValues()
        ' The False argument lets this pass when the key is absent, so the form starts with no
        ' stored labels.
        Registry.CurrentUser.DeleteSubKeyTree(AppConstants.CompanyRegistryPath, False)
        Using form As MainForm = ShowMainForm()
            Assert.Equal("TEL：", form.ComboBox3.Text)
            Assert.Equal("FAX：", form._faxComboBox.Text)
        End Using

        Using key As RegistryKey = Registry.CurrentUser.CreateSubKey(AppConstants.CompanyRegistryPath)
            key.SetValue(AppConstants.Other1Label, "URL：")
            ' A stored empty value is kept as empty, not replaced by the default "FAX：".
            key.SetValue(AppConstants.Other2Label, String.Empty)
        End Using
        Using form As MainForm = ShowMainForm()
            Assert.Equal("URL：", form.ComboBox3.Text)
            Assert.Equal(String.Empty, form._faxComboBox.Text)
        End Using
    End Sub

End Class
