<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class MainForm

    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso _components IsNot Nothing Then
                _components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows Form Designer で必要です。
    Private _components As System.ComponentModel.IContainer

    Friend WithEvents _logoPicture As System.Windows.Forms.PictureBox
    Friend WithEvents _licensePanel As System.Windows.Forms.Panel
    Friend WithEvents _buyButton As System.Windows.Forms.Button
    Friend WithEvents _idTextBox As System.Windows.Forms.TextBox
    Friend WithEvents _idLabel As System.Windows.Forms.Label
    Friend WithEvents _licenceLabel1 As System.Windows.Forms.Label
    Friend WithEvents _licenceLabel2 As System.Windows.Forms.Label
    Friend WithEvents _licenceTextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents _licenceTextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents _deleteCodeLabel As System.Windows.Forms.Label
    Friend WithEvents _deleteCodeTextBox As System.Windows.Forms.TextBox
    Friend WithEvents _memoLabel2 As System.Windows.Forms.Label
    Friend WithEvents _memoLabel1 As System.Windows.Forms.Label
    Friend WithEvents _memoLabel3 As System.Windows.Forms.Label
    Friend WithEvents _supportPanel As System.Windows.Forms.Panel
    Friend WithEvents _caption5Label As System.Windows.Forms.Label
    Friend WithEvents _caption4Label As System.Windows.Forms.Label
    Friend WithEvents _caption3Label As System.Windows.Forms.Label
    Friend WithEvents _caption2Label As System.Windows.Forms.Label
    Friend WithEvents _caption1Label As System.Windows.Forms.Label
    Friend WithEvents _telLinkLabel As System.Windows.Forms.LinkLabel
    Friend WithEvents _newPanel As System.Windows.Forms.Panel
    Friend WithEvents _kindGroup2 As System.Windows.Forms.GroupBox
    Friend WithEvents _multiOption4 As System.Windows.Forms.RadioButton
    Friend WithEvents _multiOption3 As System.Windows.Forms.RadioButton
    Friend WithEvents _multiOption2 As System.Windows.Forms.RadioButton
    Friend WithEvents _imagePicture As System.Windows.Forms.PictureBox
    Friend WithEvents _kindGroup1 As System.Windows.Forms.GroupBox
    Friend WithEvents _rentalBusinessOption As System.Windows.Forms.RadioButton
    Friend WithEvents _rentalResidentialOption As System.Windows.Forms.RadioButton
    Friend WithEvents _rentalLabel As System.Windows.Forms.Label
    Friend WithEvents _businessAllOption As System.Windows.Forms.RadioButton
    Friend WithEvents _businessPartOption As System.Windows.Forms.RadioButton
    Friend WithEvents _mansionOption As System.Windows.Forms.RadioButton
    Friend WithEvents _houseOption As System.Windows.Forms.RadioButton
    Friend WithEvents _buyingLabel As System.Windows.Forms.Label
    Friend WithEvents _landOption As System.Windows.Forms.RadioButton
    Friend WithEvents _patternGroup As System.Windows.Forms.GroupBox
    Friend WithEvents _freeOption As System.Windows.Forms.RadioButton
    Friend WithEvents _multiBusinessOption As System.Windows.Forms.RadioButton
    Friend WithEvents _multiResidentialOption As System.Windows.Forms.RadioButton
    Friend WithEvents _defaultOption As System.Windows.Forms.RadioButton
    Friend WithEvents _companyPanel As System.Windows.Forms.Panel
    Friend WithEvents _entryButton As System.Windows.Forms.Button
    Friend WithEvents _faxTextBox As System.Windows.Forms.TextBox
    Friend WithEvents _telTextBox As System.Windows.Forms.TextBox
    Friend WithEvents _addressTextBox As System.Windows.Forms.TextBox
    Friend WithEvents _addressLabel As System.Windows.Forms.Label
    Friend WithEvents _postTextBox As System.Windows.Forms.TextBox
    Friend WithEvents _postLabel As System.Windows.Forms.Label
    Friend WithEvents _nameTextBox As System.Windows.Forms.TextBox
    Friend WithEvents _nameLabel As System.Windows.Forms.Label
    Friend WithEvents _licenseNoTextBox As System.Windows.Forms.TextBox
    Friend WithEvents _licenseNoLabel As System.Windows.Forms.Label
    Friend WithEvents _updateCountComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents _updateCountLabel As System.Windows.Forms.Label
    Friend WithEvents _licenseComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents _licenseLabel As System.Windows.Forms.Label
    Friend WithEvents _caption6Label As System.Windows.Forms.Label
    Friend WithEvents _excelButton As System.Windows.Forms.Button
    Friend WithEvents _versionLabel1 As System.Windows.Forms.Label
    Friend WithEvents _versionLabel2 As System.Windows.Forms.Label
    Friend WithEvents _openButton As System.Windows.Forms.Button
    Friend WithEvents _exitButton As System.Windows.Forms.Button
    Friend WithEvents _supportButton As System.Windows.Forms.Button
    Friend WithEvents _licenseButton As System.Windows.Forms.Button
    Friend WithEvents _newButton As System.Windows.Forms.Button
    Friend WithEvents _companyButton As System.Windows.Forms.Button
    Friend WithEvents _caption10Label As System.Windows.Forms.Label
    Friend WithEvents _caption11Label As System.Windows.Forms.Label
    Friend WithEvents _telComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents _caption12Label As System.Windows.Forms.Label
    Friend WithEvents _faxComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents _caption13Label As System.Windows.Forms.Label
    Friend WithEvents _topPanel As System.Windows.Forms.Panel
    Friend WithEvents _newLabel As System.Windows.Forms.Label
    Friend WithEvents _caption14Label As System.Windows.Forms.Label
    Friend WithEvents _caption15Label As System.Windows.Forms.Label
    Friend WithEvents _caption20Label As System.Windows.Forms.Label
    Friend WithEvents _exitLabel As System.Windows.Forms.Label
    Friend WithEvents _caption22Label As System.Windows.Forms.Label
    Friend WithEvents _supportLabel As System.Windows.Forms.Label
    Friend WithEvents _caption24Label As System.Windows.Forms.Label
    Friend WithEvents _licenceTitleLabel As System.Windows.Forms.Label
    Friend WithEvents _caption18Label As System.Windows.Forms.Label
    Friend WithEvents _companyLabel As System.Windows.Forms.Label
    Friend WithEvents _caption16Label As System.Windows.Forms.Label
    Friend WithEvents _openDialogLabel As System.Windows.Forms.Label
    Friend WithEvents _openFileDialog As System.Windows.Forms.OpenFileDialog
    Friend WithEvents _trialLabel2 As System.Windows.Forms.Label
    Friend WithEvents _trialLabel1 As System.Windows.Forms.Label
    Friend WithEvents _caption17Label As System.Windows.Forms.Label
    Friend WithEvents _caption21Label As System.Windows.Forms.Label
    Friend WithEvents _caption19Label As System.Windows.Forms.Label
    Friend WithEvents _memoLabel4 As System.Windows.Forms.Label
    Friend WithEvents _memoLabel5 As System.Windows.Forms.Label
    Friend WithEvents _sampleLabel1 As System.Windows.Forms.Label
    Friend WithEvents _sampleLabel5 As System.Windows.Forms.Label
    Friend WithEvents _sampleLabel4 As System.Windows.Forms.Label
    Friend WithEvents _sampleLabel3 As System.Windows.Forms.Label
    Friend WithEvents _sampleLabel2 As System.Windows.Forms.Label
    Friend WithEvents _onlineLabel As System.Windows.Forms.Label
    Friend WithEvents _mailLabel As System.Windows.Forms.Label
    Friend WithEvents _pdfLabel As System.Windows.Forms.Label
    Friend WithEvents _trialLabel3 As System.Windows.Forms.Label
    Friend WithEvents _trialLabel4 As System.Windows.Forms.Label
    Friend WithEvents _trialLabel5 As System.Windows.Forms.Label

End Class
