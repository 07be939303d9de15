Imports System
Imports System.Runtime.InteropServices
Imports System.Net.NetworkInformation
Imports System.Security.Cryptography
Imports System.IO

''' <summary>
''' Holds no fields, so each call depends only on its arguments, the network adapters and the files
''' it touches. The startup code creates a fresh instance and calls DecryptFile or
''' GenerateSerialNumbers on it.
''' </summary>
Public Class ActivationHelper

    ''' <summary>
    ''' システム情報の取得
    ''' </summary>
    ''' <param name="strOS">取得したOS</param>
    ''' <remarks></remarks>
    Public Sub GetOperatingSystemName(ByRef strOS As String)

        ' The result comes only from the version the runtime reports. When no case matches, strOS
        ' keeps whatever value the caller passed in; for example, major 11 assigns nothing.
        Dim os As OperatingSystem = Environment.OSVersion
        Dim ver As Version = os.Version

        Try

            ' Only the 9x and NT platform families are mapped; any other PlatformID leaves strOS
            ' untouched.
            Select Case os.Platform
                Case PlatformID.Win32Windows
                    ' The 9x family is told apart by minor version 0, 10 or 90 under major 4; any
                    ' other minor assigns nothing.
                    If ver.Major = 4 Then
                        Select Case ver.Minor
                            Case 0
                                '95
                                strOS = AppConstants.Windows95Name
                            Case 10
                                '98　or 98SE
                                strOS = AppConstants.Windows98Name
                            Case 90
                                'Me
                                strOS = AppConstants.WindowsMeName
                        End Select
                    End If
                Case PlatformID.Win32NT
                    If ver.Major = 4 Then
                        'NT
                        strOS = AppConstants.WindowsNt40Name
                    ElseIf ver.Major = 5 Then
                        Select Case ver.Minor
                            Case 0
                                '2000
                                strOS = AppConstants.Windows2000Name
                            Case 1
                                'XP
                                strOS = AppConstants.WindowsXpName
                            Case 2
                                '2003
                                strOS = AppConstants.WindowsServer2003Name
                        End Select
                    ElseIf ver.Major = 6 Then
                        Select Case ver.Minor
                            Case 0
                                'VISTA
                                strOS = AppConstants.WindowsVistaName
                            Case 1
                                '7
                                strOS = AppConstants.Windows7Name
                            ' Any minor above 1 under major 6, such as 6.2 or 6.3, yields the same
                            ' Windows 8 name.
                            Case Else
                                '8 or 8.1
                                strOS = AppConstants.Windows8Name
                        End Select
                    ElseIf ver.Major = 10 Then
                        '10
                        strOS = AppConstants.Windows10Name
                    End If
            End Select
        Catch ex As Exception
            Throw ex
        End Try

    End Sub

    ''' <summary>
    ''' 初回起動時のMACアドレス採取処理
    ''' </summary>
    ''' <param name="f_type">キー生成フラグ　true:ライセンスキー false:パスワード</param>
    ''' <remarks></remarks>
    Public Function GenerateSerialNumbers(Optional ByVal f_type As Boolean = False) As String()

        Dim properties As IPGlobalProperties = IPGlobalProperties.GetIPGlobalProperties()
        Dim all_interfaces As NetworkInterface() = NetworkInterface.GetAllNetworkInterfaces()
        Dim wMAC As String = String.Empty
        Dim strLicense As String = String.Empty
        Dim strPassWord As String = String.Empty
        Dim myRand As System.Random = New System.Random()
        Dim intWork As String = String.Empty
        Dim inti, intj As Integer
        ' Next(1, 4) returns 1 to 3, so 10 - inti - intj lies in 4 to 8. The three digits appended
        ' to strBuff(4) therefore always sum to 10; for example, 2 and 3 give "235".
        inti = myRand.Next(1, 4)
        intj = myRand.Next(1, 4)
        Dim strBuff() As String = Nothing

        Try
            ' Takes the first adapter whose address text is neither empty nor the invalid-address
            ' constant. On machines with several adapters, enumeration order decides which MAC is
            ' used.
            For Each adapter As NetworkInterface In all_interfaces
                Dim ip As IPInterfaceProperties = adapter.GetIPProperties()
                'MACアドレスが無効な値の場合
                If adapter.GetPhysicalAddress().ToString() <> AppConstants.NullMacAddress _
                And adapter.GetPhysicalAddress().ToString() <> String.Empty Then
                    wMAC = adapter.GetPhysicalAddress.ToString()
                    Exit For
                End If
            Next

            ' Without a usable MAC, the license is the Z prefix plus a fixed ten-digit number, so
            ' every such machine gets the same license and password.
            If wMAC = String.Empty Then
                '有効な値でない場合
                intWork = "0"
                strLicense = AppConstants.SerialPrefixZ & CStr(1472583690)
            Else
                '有効な値の場合(ライセンスキー)
                ExtractDigits(wMAC, intWork)
                '乱数の値をライセンスキーにも追加
                Dim intBuffer As Integer
                ' Next(1000, 9999) returns 1000 to 9998, always four digits. This keeps the layout
                ' fixed: prefix at position 1, random digits at 2 to 5, tail from 6.
                intBuffer = myRand.Next(1000, 9999)
                ' Only the decimal digits of the hex MAC are kept. For example, "00A0C9123456"
                ' gives "0009123456", which is 9123456; adding the constant gives 1481707146,
                ' whose last five digits "07146" follow the prefix and random digits, as in
                ' "M482107146".
                strLicense = AppConstants.SerialPrefixM & CStr(intBuffer) & Right(CStr(CLng(intWork) + 1472583690L), 5)
            End If

            ReDim strBuff(4)
            strBuff(0) = strLicense
            ' Must be cleared because ExtractDigits appends to its ByRef argument; otherwise the
            ' MAC digits would lead the license digits.
            intWork = String.Empty
            'LICENSE情報からMACアドレスの数値をシリアルナンバー生成用の値にする
            ExtractDigits(strLicense, intWork)
            ' Example: license "M482107146" gives digits 482107146; adding the constant gives
            ' 7278009595, formatted to ten digits. Adding Mid(...,2,4) = 4821 gives the password
            ' "7278014416". For the Z license, the result is 8268487611; both stay ten digits.
            strPassWord = Mid(CStr(CLng(Mid(strLicense, 2, 4)) + CDbl(Format(CLng(intWork) + 6795902449L, AppConstants.TenDigitFormat))), 1, 10)
            strBuff(1) = strPassWord

            ' The flags are stored as the strings "False"/"True", as CStr produces them.
            strBuff(2) = CStr(False) 'MD5切り替え
            strBuff(3) = CStr(f_type)
            ' The characters at positions 6 to 10 are the MAC-derived tail ("07146" in the example
            ' above), followed by the three random digits, for example "07146235".
            strBuff(4) = Mid(strBuff(0), 6, 5) + inti.ToString + intj.ToString + (10 - inti - intj).ToString 'INI保存用のパスワード生成（１行目取得）
            ' Writes the five values as CRLF-separated lines in code page 932, overwriting any
            ' earlier plain file.
            Dim streamwriter As New StreamWriter((Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & AppConstants.TextFilePath), False, System.Text.Encoding.GetEncoding(932))
            streamwriter.Write(strLicense & AppConstants.NewLine & strPassWord & AppConstants.NewLine & CStr(False) & AppConstants.NewLine & CStr(f_type) & AppConstants.NewLine & strBuff(4))
            streamwriter.Close()
            '暗号化
            EncryptFile((Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & AppConstants.TextFilePath), CStr(AppConstants.EncryptionSeed))
            Dim file_info0 As New System.IO.FileInfo((Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & AppConstants.TextDataFilePath))
            ' FileInfo.MoveTo throws IOException if the target already exists. Startup only calls
            ' this method when the target is absent.
            file_info0.MoveTo(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & AppConstants.DllFilePath)
            Dim file_info As New System.IO.FileInfo((Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & AppConstants.TextFilePath))
            ' Removes the plaintext so only the encrypted file stays on disk.
            file_info.Delete()
        Catch ex As Exception
            Throw ex
        End Try

        ' The array order (license, password, MD5 flag, key-type flag, stored password) matches
        ' the file's line order. This lets the startup reader fill SerialLines the same way from
        ' either source.
        Return strBuff

    End Function

    ''' <summary>
    ''' 配列から数値を抜き出す処理
    ''' </summary>
    ''' <param name="s_set">基準値</param>
    ''' <param name="i_set">取得した数値を格納する変数</param>
    ''' <remarks></remarks>
    Public Sub ExtractDigits(ByVal s_set As String, ByRef i_set As String)

        Dim cntw As Integer

        Try
            ' Appends each character from '0' to '9' (codes 48 to 57) in order, leaving i_set
            ' unchanged when s_set is empty or holds no digits.
            For cntw = 1 To Len(s_set)
                If Asc(Mid(s_set, cntw, 1)) >= 48 _
                And Asc(Mid(s_set, cntw, 1)) <= 57 Then
                    i_set = i_set & Mid(s_set, cntw, 1)
                End If
            Next
        Catch ex As Exception
            Throw ex
        End Try

    End Sub

    ''' <summary>
    ''' ファイルを暗号化する処理
    ''' </summary>
    ''' <param name="inExcelFile">暗号化ファイル</param>
    ''' <param name="key"></param>
    ''' <remarks></remarks>
    Public Sub EncryptFile(ByVal inExcelFile As String, ByVal key As String)

        Try
            Dim bufFile() As Byte
            '暗号化するファイルの読み込み
            Dim stopGetReadFile As New System.IO.FileStream( _
                inExcelFile, System.IO.FileMode.Open, System.IO.FileAccess.Read)
            ' Sizes the buffer to the whole file and reads it in a single call; an empty file
            ' gives an empty array.
            ReDim bufFile((stopGetReadFile.Length - 1))
            stopGetReadFile.Read(bufFile, 0, bufFile.Length)
            stopGetReadFile.Close()
            'シンメトリックアルゴリズムの作成
            Dim gkai As New System.Security.Cryptography.DESCryptoServiceProvider()

            '変換に使用するキーを生成
            Dim bufTxt As Byte() = System.Text.Encoding.UTF8.GetBytes(key)
            ' DES uses eight-byte keys and IVs, so both come out as the same fold of the key text.
            ' DecryptFile must derive them identically.
            gkai.Key = FoldKey(bufTxt, gkai.Key.Length)
            gkai.IV = FoldKey(bufTxt, gkai.IV.Length)
            '暗号化したファイルの作成
            Dim encEcxelFileName As String = inExcelFile & ".dat"
            Dim encExcelFile As New System.IO.FileStream( _
                encEcxelFileName, System.IO.FileMode.Create, System.IO.FileAccess.Write)
            Dim bufEncrypt As System.Security.Cryptography.ICryptoTransform = gkai.CreateEncryptor()
            Dim cEncExcelFile As New System.Security.Cryptography.CryptoStream( _
                encExcelFile, bufEncrypt, System.Security.Cryptography.CryptoStreamMode.Write)
            cEncExcelFile.Write(bufFile, 0, bufFile.Length)

            ' Closing the CryptoStream first writes the final padded block; closing the FileStream
            ' before it would cut off the ciphertext.
            cEncExcelFile.Close()
            encExcelFile.Close()
        Catch ex As Exception
            Throw ex
        End Try

    End Sub

    ''' <summary>
    ''' 暗号化ファイルを復号化する処理（拡張子を除いたパスに書き出す）
    ''' </summary>
    ''' <param name="inEncFile">暗号化ファイル</param>
    ''' <param name="key"></param>
    ''' <remarks></remarks>
    Public Sub DecryptFile(ByVal inEncFile As String, ByVal key As String)

        Try
            'シンメトリックアルゴリズムの作成（EncryptFileと同じキー）
            Dim gkai As New System.Security.Cryptography.DESCryptoServiceProvider()
            Dim bufTxt As Byte() = System.Text.Encoding.UTF8.GetBytes(key)
            ' Must use the same key text and derivation as EncryptFile, or the final block fails
            ' padding checks and CopyTo throws CryptographicException.
            gkai.Key = FoldKey(bufTxt, gkai.Key.Length)
            gkai.IV = FoldKey(bufTxt, gkai.IV.Length)
            '暗号化ファイルを読み込みながら復号化
            Dim encFile As New System.IO.FileStream( _
                inEncFile, System.IO.FileMode.Open, System.IO.FileAccess.Read)
            Dim cDecFile As New System.Security.Cryptography.CryptoStream( _
                encFile, gkai.CreateDecryptor(), System.Security.Cryptography.CryptoStreamMode.Read)
            '復号化したファイルの作成
            Dim decFile As New System.IO.FileStream( _
                System.IO.Path.ChangeExtension(inEncFile, Nothing), System.IO.FileMode.Create, System.IO.FileAccess.Write)
            cDecFile.CopyTo(decFile)

            decFile.Close()
            cDecFile.Close()
        Catch ex As Exception
            Throw ex
        End Try

    End Sub


    ''' <summary>
    ''' キーを生成する関数
    ''' </summary>
    ''' <param name="inKey">キー文字列を表すバイト型</param>
    ''' <param name="wordLength">求めたキーの長さ</param>
    ''' <returns>求めたキーを表すバイト型</returns>
    ''' <remarks></remarks>
    Public Function FoldKey(ByVal inKey As Byte(), ByVal wordLength As Integer) As Byte()

        ' The new array starts zero-filled, so key bytes that are shorter than wordLength are
        ' padded with zeros.
        Dim bufKey(wordLength - 1) As Byte
        Dim cnt, gkcnt, bcnt As Integer
        Try

            If inKey.Length <= wordLength Then
                For cnt = 0 To inKey.Length - 1
                    bufKey(cnt) = inKey(cnt)
                Next
            Else
                ' Longer keys are folded cyclically: byte i is XORed into slot i mod wordLength.
                ' For example, 10 bytes into 8 leaves slot 0 as b0 Xor b8 and slot 1 as b1 Xor b9.
                bcnt = 0
                For gkcnt = 0 To inKey.Length - 1
                    bufKey(bcnt) = bufKey(bcnt) Xor inKey(gkcnt)
                    bcnt = bcnt + 1
                    If bcnt >= bufKey.Length Then
                        bcnt = 0
                    End If
                Next
            End If
        Catch ex As Exception
            Throw ex
        End Try

        Return bufKey
    End Function

End Class
