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

    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton4 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton5 As System.Windows.Forms.RadioButton
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents RadioButton6 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton7 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton8 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton9 As System.Windows.Forms.RadioButton
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents RadioButton10 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton11 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton12 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton13 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton14 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents TextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents TextBox10 As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents ComboBox3 As System.Windows.Forms.ComboBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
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
