''' <summary>
''' Shared constants and one mutable array for activation, file layout, registry access and
''' user-facing text. The folder and file paths begin with a backslash and are appended to
''' special-folder paths at the point of use. Those paths trace the serial file's life: it is
''' written as plain text, encrypted to a ".dat" copy, renamed, and later decrypted to an
''' extensionless name. Registry paths sit under the hive used by VB settings functions. OS names
''' are returned by the version lookup, and SerialLines holds the five serial values that startup
''' loads or generates.
''' </summary>
Public Class AppConstants
    ''' <summary>
    ''' Win32 ShowWindow, declared with an Integer window handle; SW_MINIMIZE (6) is the standard
    ''' nCmdShow value that minimizes the window.
    ''' </summary>
    Public Declare Function ShowWindow Lib "user32.dll" (ByVal hWnd As Integer, ByVal nCmdShow As Integer) As Integer
    Public Const SW_MINIMIZE As Integer = 6

#Region "起動時チェック"

    '無効なMACアドレス
    Public Shared ReadOnly NullMacAddress As String = "00000000000000E0"
    ''' <summary>
    ''' GenerateSerialNumbers uses M when a MAC address is found and Z otherwise. The prefix must
    ''' stay one character, because the generator reads the random digits from position 2 and the
    ''' tail from position 6.
    ''' </summary>
    Public Shared ReadOnly SerialPrefixM As String = "M"
    Public Shared ReadOnly SerialPrefixZ As String = "Z"
    ''' <summary>
    ''' As a Format pattern, it pads a number with leading zeros to ten digits.
    ''' </summary>
    Public Shared ReadOnly TenDigitFormat As String = "0000000000"
    '暗号化用キー
    Public Shared ReadOnly EncryptionSeed As Object = "ENCRYPTION_KEY_PLACEHOLDER"
    ''' <summary>
    ''' Stays Nothing until startup fills it, either from the decrypted file's lines or from the
    ''' generator's returned array. Indexes 0 to 4 are license, password, MD5 flag, key-type flag
    ''' and stored password.
    ''' </summary>
    Public Shared SerialLines() As String = Nothing

#End Region

#Region "各種ファイル・フォルダパス"

    ''' <summary>
    ''' Used as a dialog caption, as a folder name under the common data folder, and as a folder
    ''' name under the user's documents folder.
    ''' </summary>
    Public Shared ReadOnly AppName As String = "販売図面デラックス"
    '保存用ファイル
    Public Shared ReadOnly ErrorLogFileName As String = "ERR.dat"

    '初回時ファイルコピー先
    Public Shared ReadOnly DefaultDataFolder As String = "\data\default"
    ''' <summary>
    ''' Relative paths with a leading backslash, meant to be appended to a base folder.
    ''' </summary>
    Public Shared ReadOnly MultiDataFolder As String = "\data\multi"
    Public Shared ReadOnly SampleDataFolder As String = "\data\sample"
    ''' <summary>
    ''' Separates the serial file's lines when written; the startup reader's ReadLine splits on it.
    ''' </summary>
    Public Shared ReadOnly NewLine As String = vbCrLf

    ''' <summary>
    ''' Starts with a backslash so it can be appended directly to a special-folder path without
    ''' adding a separator.
    ''' </summary>
    Public Shared ReadOnly CompanyDataFolder As String = "\SOLMEVIA\" & AppName
    ''' <summary>
    ''' Plain serial file, deleted right after it has been encrypted.
    ''' </summary>
    Public Shared ReadOnly TextFilePath As String = CompanyDataFolder & "\mspcc.txt" '起動チェック用
    ''' <summary>
    ''' Must equal TextFilePath plus ".dat", because EncryptFile names its output that way and the
    ''' generator renames exactly this path.
    ''' </summary>
    Public Shared ReadOnly TextDataFilePath As String = CompanyDataFolder & "\mspcc.txt.dat" '暗号化ファイル
    ''' <summary>
    ''' The renamed encrypted file; startup treats its presence as a sign that activation data
    ''' already exists.
    ''' </summary>
    Public Shared ReadOnly DllFilePath As String = CompanyDataFolder & "\mspcc.dll" '暗号化解除用ファイル
    ''' <summary>
    ''' Must equal DllFilePath without its extension, because DecryptFile derives the output path
    ''' with Path.ChangeExtension and startup reads and deletes this path.
    ''' </summary>
    Public Shared ReadOnly SettingsFilePath As String = CompanyDataFolder & "\mspcc" '暗号化解除用ファイル

    'パターンリスト
    '戸建・土地
    Public Shared ReadOnly LandSalesTemplate01 As String = "\01売土地.xls"
    ''' <summary>
    ''' File names with a leading backslash; the two-digit prefix groups templates by the category
    ''' comment above each block.
    ''' </summary>
    Public Shared ReadOnly HouseSalesTemplate02 As String = "\02売戸建.xls"
    Public Shared ReadOnly CondoSalesTemplate03 As String = "\03売マンション.xls"
    Public Shared ReadOnly PartialBusinessSalesTemplate04 As String = "\04売事業用(一部).xls"
    Public Shared ReadOnly BulkBusinessSalesTemplate05 As String = "\05売事業用(一括).xls"
    Public Shared ReadOnly RentalResidentialTemplate06 As String = "\06賃貸(居住用).xls"
    Public Shared ReadOnly RentalBusinessTemplate07 As String = "\07賃貸(事業用).xls"
    'マンション
    Public Shared ReadOnly LandSalesTemplate11 As String = "\11売土地.xls"
    Public Shared ReadOnly HouseSalesTemplate12 As String = "\12売戸建.xls"
    Public Shared ReadOnly CondoSalesTemplate13 As String = "\13売マンション.xls"
    Public Shared ReadOnly PartialBusinessSalesTemplate14 As String = "\14売事業用(一部).xls"
    Public Shared ReadOnly BulkBusinessSalesTemplate15 As String = "\15売事業用(一括).xls"
    Public Shared ReadOnly RentalResidentialTemplate16 As String = "\16賃貸(居住用).xls"
    Public Shared ReadOnly RentalBusinessTemplate17 As String = "\17賃貸(事業用).xls"
    '賃貸
    Public Shared ReadOnly RentalBusiness2PropertyTemplate21 As String = "\21賃貸事業用(2物件).xls"
    Public Shared ReadOnly RentalBusiness3PropertyTemplate22 As String = "\22賃貸事業用(3物件).xls"
    Public Shared ReadOnly RentalBusiness4PropertyTemplate23 As String = "\23賃貸事業用(4物件).xls"
    Public Shared ReadOnly RentalResidential2PropertyTemplate31 As String = "\31賃貸居住用(2物件).xls"
    Public Shared ReadOnly RentalResidential3PropertyTemplate32 As String = "\32賃貸居住用(3物件).xls"
    Public Shared ReadOnly RentalResidential4PropertyTemplate33 As String = "\33賃貸居住用(4物件).xls"

#End Region

#Region "各種レジストリキー名定数"

    'レジストリのroot/multibd設定
    Public Shared ReadOnly LicenseLabel As String = "LICENSE"
    ''' <summary>
    ''' Value names stored under the root settings, alongside the license.
    ''' </summary>
    Public Shared ReadOnly UpdateLabel As String = "UPDATE"

    '会社情報設定
    Public Shared ReadOnly NumberLabel As String = "NO"
    ''' <summary>
    ''' Value names for company details saved under CompanyRegistryPath.
    ''' </summary>
    Public Shared ReadOnly NameLabel As String = "NAME"
    Public Shared ReadOnly PostLabel As String = "POST"
    Public Shared ReadOnly AddressLabel As String = "ADDRESS"
    Public Shared ReadOnly TelLabel As String = "TEL"
    Public Shared ReadOnly FaxLabel As String = "FAX"
    Public Shared ReadOnly Other1Label As String = "OTHER1"
    Public Shared ReadOnly Other2Label As String = "OTHER2"

    '各種レジストリキー名
    Public Shared ReadOnly SettingRegistryPath As String = "Software\VB and VBA Program Settings\SOLMEVIA\setting" '初回起動時
    ''' <summary>
    ''' Three setup keys with nearly identical names; each is a separate registry path, so code
    ''' reading one does not see values written to the others.
    ''' </summary>
    Public Shared ReadOnly PswckrSetupRegistryPath As String = "Software\VB and VBA Program Settings\PSWCKR\Setup"
    Public Shared ReadOnly Pswckr2SetupRegistryPath As String = "Software\VB and VBA Program Settings\PSWCKR2\Setup"
    Public Shared ReadOnly PswckrTwoSetupRegistryPath As String = "Software\VB and VBA Program Settings\PSWCKRTWO\Setup"

    Public Shared ReadOnly CompanyRegistryPath As String = "Software\VB and VBA Program Settings\SOLMEVIA\company" '会社情報

    Public Shared ReadOnly EncryptionPassphrase As String = "PASSPHRASE_PLACEHOLDER"
    ''' <summary>
    ''' Value names and values used in settings checks; startup writes NumberLabel, not OkValue,
    ''' under RegistryDataValueName.
    ''' </summary>
    Public Shared ReadOnly CheckValue As String = "check" 'ファイル存在チェック
    Public Shared ReadOnly RegistryDataValueName As String = "data_Excel" 'IE連動用データ作成日時
    Public Shared ReadOnly OkValue As String = "OK"
    Public Shared ReadOnly EnabledValue As String = "1"

#End Region

#Region "URL"

    ''' <summary>
    ''' Joins the documents-folder path to AppName when startup builds the per-user data folder.
    ''' </summary>
    Public Shared ReadOnly PathSeparator As String = "\"
    Public Shared ReadOnly VersionKey As String = "VER"
    ''' <summary>
    ''' Parent keys of the setup paths above, used for password checks.
    ''' </summary>
    Public Shared ReadOnly PswckrRegistryPath As String = "Software\VB and VBA Program Settings\PSWCKR" 'パスワードチェック
    Public Shared ReadOnly Pswckr2RegistryPath As String = "Software\VB and VBA Program Settings\PSWCKR2" 'パスワードチェック
    Public Shared ReadOnly PswckrTwoRegistryPath As String = "Software\VB and VBA Program Settings\PSWCKRTWO" 'パスワードチェック
    '公式HP→トップページ(TOP)2011/10/28
    Public Shared ReadOnly ProductWebsiteUrl As String = "http://www.floorplan-soft.example/"
    '公式HP→サポートページ(QA)2011/10/28
    Public Shared ReadOnly SupportQuestionUrl As String = "http://www.floorplan-soft.example/suport/question/index.html"
    'ユーザーマニュアル(PDF)PATH
    Public Shared ReadOnly UserManualFileName As String = "\『販売図面デラックス』ユーザーマニュアル.pdf"
    ''' <summary>
    ''' Text to show when the OS cannot be named.
    ''' </summary>
    Public Shared ReadOnly UnknownLabel As String = "不明"
    ''' <summary>
    ''' GetOperatingSystemName returns these names, keyed by platform and version.
    ''' </summary>
    Public Shared ReadOnly Windows95Name As String = "Windows 95"
    Public Shared ReadOnly Windows98Name As String = "Windows 98"
    Public Shared ReadOnly WindowsMeName As String = "Windows Me"
    Public Shared ReadOnly WindowsNt40Name As String = "Windows NT 4.0"
    Public Shared ReadOnly Windows2000Name As String = "Windows 2000"
    Public Shared ReadOnly WindowsXpName As String = "Windows XP"
    Public Shared ReadOnly WindowsServer2003Name As String = "Windows Server 2003"
    Public Shared ReadOnly WindowsVistaName As String = "Windows VISTA"
    Public Shared ReadOnly Windows7Name As String = "Windows 7"
    ''' <summary>
    ''' Also returned for Windows 8.1 and any other 6.x version above 6.1.
    ''' </summary>
    Public Shared ReadOnly Windows8Name As String = "Windows 8"
    Public Shared ReadOnly Windows10Name As String = "Windows 10"

#End Region

#Region "ヘルプメッセージ"

    ''' <summary>
    ''' Fixed button and help texts; the full-width space inside the register text is part of the
    ''' label.
    ''' </summary>
    Public Shared ReadOnly RegisterButtonText As String = "登　録"
    Public Shared ReadOnly DeleteLicenseButtonText As String = "ライセンス削除"
    Public Shared ReadOnly OperationInquiryHeader As String = "操作についてのお問い合わせ"
    Public Shared ReadOnly FreeCallNumberText As String = "通話無料 0120-000-000"
    Public Shared ReadOnly SupportHoursText As String = "（受付時間）10:00 ～ 18:00　※日・祝日を除く"
    Public Shared ReadOnly SupportDialText As String = "サポート専用ダイヤル 06-0000-0000"
    Public Shared ReadOnly PasswordTransferNotice As String = "製品を利用しているパソコンの変更やリカバリ（初期化）を行う場合は、パスワード移行手続きが必要です。"
    Public Shared ReadOnly PasswordTransferInquiryText As String = "パスワード移行に関するお問い合わせは"
    Public Shared ReadOnly PasswordTransferPhoneText As String = "06-0000-0000（サポート専用ダイヤル）"
    Public Shared ReadOnly SupportHoursNoteText As String = "（受付時間） 10:00 ～ 18:00　※日・祝日を除く"
    Public Shared ReadOnly LicenseDeletionWarning As String = "注意！ライセンスの削除を行うと、体験版に戻ります。"
    Public Shared ReadOnly PasswordRequiredNotice As String = "すべての機能を利用するには、パスワードの取得が必要です。"
    Public Shared ReadOnly ProductInquiryHeader As String = "製品に関するお問い合わせは"
    Public Shared ReadOnly ProductPhoneText As String = "0120-000-000（通話無料）"

#End Region

#Region "ダイアログメッセージ"

    ''' <summary>
    ''' Appended directly to AppName with no separator when a second launch is reported.
    ''' </summary>
    Public Shared ReadOnly AlreadyRunningMessage As String = "はすでに起動しています。"
    Public Shared ReadOnly CompanyInfoSavedMessage As String = "会社情報を登録しました。"
    Public Shared ReadOnly PurchaseThanksMessage As String = "ご購入ありがとうございます。"
    Public Shared ReadOnly SelectPatternMessage As String = "パターン、種別を選択して下さい。"
    'ダイアログ
    Public Shared ReadOnly ExcelSecurityWarningMessage As String = "Microsoft Excelの「セキュリティの警告」ダイアログの" & NewLine & "処理を完了させてください。"
    Public Shared ReadOnly Windows2000RequiredMessage As String = "本製品はWindows2000以上で使用してください。"
    Public Shared ReadOnly PasswordIncorrectMessage As String = "パスワードが違います。"
    Public Shared ReadOnly ExcelNotInstalledMessage As String = "Microsoft Excelがインストールされていない、" & NewLine & "もしくは指定したファイルが見つかりません。"
    Public Shared ReadOnly AdobeReaderNotInstalledMessage As String = "Adobe Readerがインストールされていない、" & NewLine & "もしくは指定したファイルが見つかりません。"
    ''' <summary>
    ''' Two NewLines leave a blank line between the warning and the question.
    ''' </summary>
    Public Shared ReadOnly DeletePasswordConfirmMessage As String = "登録されているパスワードを削除します。削除後は作成した販売図面を開けません。" & NewLine & NewLine & "パスワードを削除しますか？"

#End Region

End Class
