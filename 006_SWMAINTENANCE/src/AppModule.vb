Imports System.Configuration
Imports System.Configuration.ConfigurationManager
Imports System.Environment
Imports System.Net.WebRequestMethods
Imports System.Security.Cryptography
Imports PrivaTo

''' <summary>
''' Process-wide state and helpers shared by the rest of the program. Public fields hold proxy
''' settings, node connection values and the paths of the per-user configuration file. The routines
''' build, protect, encrypt and download configuration data.
''' </summary>
Module AppModule

#Region "POST - VARIABLES "
    Public _LoginForm As Form
    ''' <summary>
    ''' Typed Object, so LoadConnection calls LogoutSplashScreen late-bound at run time; it must be
    ''' assigned before LoadConnection(True) is called.
    ''' </summary>
    Public _MenuFrm As Object
    Public _HashTables As Hashtable

    ''' <summary>
    ''' UseProxy and WebProxy are read by both download routines; when UseProxy is False the
    ''' requests get no proxy at all.
    ''' </summary>
    Public UseProxy As Boolean
    Public ProxyUrl As String
    Public ProxyPort As String
    Public ProxyAuthenticate As Boolean
    Public ProxyUser As String
    Public ProxyPass As String
    Public WebProxy As Net.IWebProxy

    Public ResXResourceSet1 As Resources.ResXResourceSet
    Public ResXResourceSet2 As Resources.ResXResourceSet

    ''' <summary>
    ''' Shared by every EncryptOrDecryptFile call, so only one encrypt or decrypt can run at a time;
    ''' the Catch block closes these same fields.
    ''' </summary>
    Private fsInput As IO.FileStream
    Private fsOutput As IO.FileStream

    ''' <summary>
    ''' CreateKey and CreateIV both hash this constant, so every file handled by EncryptFile and
    ''' DecryptFile uses the same key and IV on every run and machine.
    ''' </summary>
    Private Const sSecretKey As String = "Password"

    ''' <summary>
    ''' UpdateNode fills these Node fields from AppConfiguration.Settings, and NodeConnectionString
    ''' is built from them.
    ''' </summary>
    Public NodesFile As String = String.Empty
    Public NodeMetadataEntityFile As String = String.Empty
    Public NodeCode As String = String.Empty
    Public NodeName As String = String.Empty
    Public NodeProtocol As String = String.Empty
    Public NodeHost As String = String.Empty
    Public NodePort As String = String.Empty
    Public NodeServer As String = String.Empty
    Public NodeServiceName As String = String.Empty
    Public NodeSid As String = String.Empty
    Public NodeUserName As String = String.Empty
    Public NodePassword As String = String.Empty
    Public NodeConnectionString As String = String.Empty

    ''' <summary>
    ''' Bare file names that the download routines write into the current working directory.
    ''' </summary>
    Public MetadataEntityInfo As String = "MetadataEntity.xml"
    Public NodesInfo As String = "NodesDesktop.xml"

    ''' <summary>
    ''' Must be loaded with NodeName and NodeValue columns before AddUpdateConnectionStrings runs,
    ''' because that method looks up a row here.
    ''' </summary>
    Public dtMetadataEntity As DataTable = Nothing

    ''' <summary>
    ''' InitAppConfig sets these three paths; AppConfigFileOut is only a scratch target for
    ''' encryption and decryption and is deleted after each pass.
    ''' </summary>
    Public AppDataDirectory As String = String.Empty
    Public AppConfigFile As String = String.Empty
    Public AppConfigFileOut As String = String.Empty

    ''' <summary>
    ''' Marker text searched for line by line in the per-user config file; a file without it is
    ''' discarded and rebuilt.
    ''' </summary>
    Public AppSettingsKeyValidated As String = "NodeHostModified"

#End Region
#Region "PROCEDURES & FUNCTIONS"
    ''' <summary>
    ''' Adds the key to the executable's appSettings section, or overwrites its value if the key
    ''' already exists.
    ''' </summary>
    Public Sub AddUpdateAppSettings(key As String, value As String)
        Try
            Dim configFile = OpenExeConfiguration(ConfigurationUserLevel.None)
            Dim settings = configFile.AppSettings.Settings
            ' An indexer miss returns Nothing, which selects Add instead of an update.
            If IsNothing(settings(key)) Then
                settings.Add(key, value)
            Else
                settings(key).Value = value
            End If
            ' Modified mode writes only changed entries back to the exe's .config file.
            configFile.Save(ConfigurationSaveMode.Modified)
            ' Without the refresh, ConfigurationManager.AppSettings would keep serving the cached
            ' value until restart.
            RefreshSection(configFile.AppSettings.SectionInformation.Name)
        Catch e As ConfigurationErrorsException
            ' Unlike AddUpdateConnectionStrings, a configuration error here is rethrown to the
            ' caller.
            Console.WriteLine("Error writing app settings")
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Writes an EntityClient-style connection string whose inner provider connection string is the
    ''' passed value.
    ''' </summary>
    Public Sub AddUpdateConnectionStrings(key As String, value As String)

        Try
            ' Prefixes the NodeValue of the first dtMetadataEntity row whose NodeName equals key.
            ' Example: NodeValue "M" and value "C" give
            ' "M;provider=Oracle.DataAccess.Client;provider connection string='C'". With no
            ' matching row the (0) index throws, and that exception is not caught below.
            value = dtMetadataEntity.Select("NodeName = '" & key & "'", "")(0)("NodeValue").ToString() & ";provider=Oracle.DataAccess.Client;provider connection string='" & value & "'"
            Dim exeConfig = OpenExeConfiguration(ConfigurationUserLevel.None)
            Dim config As New ConnectionStringSettings(key, value)
            Dim connStrings = exeConfig.ConnectionStrings
            ' New keys get the whole ConnectionStringSettings; existing ones keep their element
            ' and only have name and string replaced.
            If IsNothing(connStrings.ConnectionStrings.Item(key)) = True Then
                connStrings.ConnectionStrings.Add(config)
            Else
                connStrings.ConnectionStrings.Item(key).Name = key
                connStrings.ConnectionStrings.Item(key).ConnectionString = value
            End If
            ' The provider name is set after either branch, so new and updated entries both end up
            ' with it.
            connStrings.ConnectionStrings.Item(key).ProviderName = "System.Data.EntityClient"
            ' False means only modified sections are saved, not every section regardless of
            ' changes.
            exeConfig.Save(ConfigurationSaveMode.Modified, False)
            RefreshSection(exeConfig.ConnectionStrings.SectionInformation.Name)
        Catch e As ConfigurationErrorsException
            ' A configuration error is logged to the console and swallowed, so callers cannot tell
            ' the write failed.
            Console.WriteLine("Error writing app settings")
        End Try
    End Sub

    ''' <summary>
    ''' True shows the logout splash through the menu form; False reloads node settings into the
    ''' module fields.
    ''' </summary>
    Sub LoadConnection(ByVal boolLogout As Boolean)
        Try
            If boolLogout = True Then
                _MenuFrm.LogoutSplashScreen()
            Else
                UpdateNode()
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Copies settings into the Node fields and composes NodeConnectionString from them.
    ''' </summary>
    Sub UpdateNode()
        Try
            NodesFile = AppConfiguration.Settings("NodesFile").Trim
            NodeMetadataEntityFile = AppConfiguration.Settings("MetadataEntityFile").Trim
            ' Only NodeCode is checked for Nothing; the other keys are trimmed unguarded, so a
            ' missing key throws and is rethrown.
            If AppConfiguration.Settings("NodeCode") IsNot Nothing Then

                NodeCode = AppConfiguration.Settings("NodeCode").Trim
            End If
            NodeName = AppConfiguration.Settings("NodeName").Trim
            NodeHost = AppConfiguration.Settings("NodeHost").Trim
            NodeProtocol = AppConfiguration.Settings("NodeProtocol").Trim
            NodePort = AppConfiguration.Settings("NodePort").Trim
            NodeServer = AppConfiguration.Settings("NodeServer").Trim
            NodeServiceName = AppConfiguration.Settings("NodeServiceName").Trim
            NodeSid = AppConfiguration.Settings("NodeSid").Trim
            NodeUserName = AppConfiguration.Settings("NodeUserName").Trim
            NodePassword = AppConfiguration.Settings("NodePassword").Trim
            ' A non-empty service name wins. Example: NodeServiceName "" with NodeSid "X" takes
            ' the Else branch and emits SID=X; any service name emits SERVICE_NAME instead and
            ' ignores the SID.
            If Not String.IsNullOrEmpty(NodeServiceName) Then
                NodeConnectionString = "Data Source=(DESCRIPTION=(ADDRESS_LIST=(ADDRESS=(PROTOCOL=" & NodeProtocol & ")(HOST=" & NodeHost & ")(PORT=" & NodePort & ")))(CONNECT_DATA=(SERVER=DEDICATED)(SERVICE_NAME=" & NodeServiceName & ")));User Id=" & NodeUserName & ";Password=" & NodePassword & ""
            Else
                NodeConnectionString = "Data Source=(DESCRIPTION=(ADDRESS_LIST=(ADDRESS=(PROTOCOL=" & NodeProtocol & ")(HOST=" & NodeHost & ")(PORT=" & NodePort & ")))(CONNECT_DATA=(SERVER=DEDICATED)(SID=" & NodeSid & ")));User Id=" & NodeUserName & ";Password=" & NodePassword & ""
            End If
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Protects (True) or unprotects (False) both the connectionStrings and appSettings sections of
    ''' the executable's configuration.
    ''' </summary>
    Sub EncryptAppConfiguration(encrypt As Boolean)
        Try

            Dim configuration As Configuration = Nothing

            ' Resolves the exe by current directory plus product name, so this works only when the
            ' working directory is the application folder.
            configuration = OpenExeConfiguration(IO.Directory.GetCurrentDirectory() & "\" & Application.ProductName & ".exe")

            'Get the connectionStrings section.
            Dim connectionStringsSection As ConnectionStringsSection = DirectCast(configuration.GetSection("connectionStrings"), ConnectionStringsSection)

            '// If the section is not locked, protect or unprotect it
            If Not connectionStringsSection.ElementInformation.IsLocked And Not connectionStringsSection.SectionInformation.IsLocked Then

                ' The IsProtected checks skip sections already in the requested state;
                ' ProtectSection uses the DPAPI-based configuration provider, tied to the machine
                ' or user that encrypted it.
                If encrypt And Not connectionStringsSection.SectionInformation.IsProtected Then
                    connectionStringsSection.SectionInformation.ProtectSection("DataProtectionConfigurationProvider")
                End If

                If Not encrypt And connectionStringsSection.SectionInformation.IsProtected Then
                    connectionStringsSection.SectionInformation.UnprotectSection()
                End If

                ' ForceSave makes Save write the section even when the runtime sees no change to
                ' it.
                connectionStringsSection.SectionInformation.ForceSave = True
                configuration.Save()
            End If

            ' Same sequence for appSettings, saved separately from the connectionStrings section.
            Dim appSettingsSection As AppSettingsSection = DirectCast(configuration.GetSection("appSettings"), AppSettingsSection)
            If Not appSettingsSection.ElementInformation.IsLocked And Not appSettingsSection.SectionInformation.IsLocked Then

                If encrypt And Not appSettingsSection.SectionInformation.IsProtected Then
                    appSettingsSection.SectionInformation.ProtectSection("DataProtectionConfigurationProvider")
                End If

                If Not encrypt And appSettingsSection.SectionInformation.IsProtected Then
                    appSettingsSection.SectionInformation.UnprotectSection()
                End If

                appSettingsSection.SectionInformation.ForceSave = True
                configuration.Save()
            End If

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Downloads the URL in the exe's MetadataEntityFile setting into MetadataEntityInfo in the
    ''' current directory.
    ''' </summary>
    Sub GetInfoMetadataEntityHttp()
        Try
            Dim objRequest As Net.WebRequest = Net.WebRequest.Create(ConfigurationManager.AppSettings("MetadataEntityFile").Trim)
            If UseProxy Then
                objRequest.Proxy = WebProxy
            Else
                ' Nothing here means a direct connection, not the system default proxy.
                objRequest.Proxy = Nothing
            End If

            Using objResponse As Net.WebResponse = objRequest.GetResponse
                Using sr As IO.Stream = objResponse.GetResponseStream()

                    ' VB arrays take an upper bound, so this buffer holds 1025 bytes.
                    Dim buffer As Byte() = New Byte(1024) {}
                    ' The first chunk is read before the old file is deleted, so a failed request
                    ' or read leaves any existing copy in place.
                    Dim bytesRead As Integer = sr.Read(buffer, 0, buffer.Length)

                    ' The delete is required because FileMode.CreateNew below throws if the file
                    ' already exists.
                    If IO.File.Exists(IO.Directory.GetCurrentDirectory() & "\" & MetadataEntityInfo) Then
                        IO.File.Delete(IO.Directory.GetCurrentDirectory() & "\" & MetadataEntityInfo)
                    End If

                    Using fs As New IO.FileStream(IO.Directory.GetCurrentDirectory() & "\" & MetadataEntityInfo, IO.FileMode.CreateNew, IO.FileAccess.ReadWrite, IO.FileShare.ReadWrite)

                        ' Read returns 0 only at end of stream; any positive count is written,
                        ' even a partial chunk.
                        Do While (bytesRead > 0)
                            '// Write File 
                            fs.Write(buffer, 0, bytesRead)
                            bytesRead = sr.Read(buffer, 0, buffer.Length)

                        Loop
                        fs.Close()
                    End Using

                End Using
            End Using

        Catch ex As Exception
            ' Every failure is only written to debug output; callers get no exception and the old
            ' file stays if the failure came before the delete.
            Debug.WriteLine(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Startup sequence: build or validate the per-user file, unprotect the exe config, then leave
    ''' the per-user file decrypted.
    ''' </summary>
    Sub InitializeAppConfiguration()
        Try

            InitAppConfig()

            ' Runs after InitAppConfig, which reads the exe's appSettings when it has to build the
            ' per-user file.
            EncryptAppConfiguration(False)

            ' InitAppConfig may leave the file encrypted or plain; DecryptFile handles both, so
            ' the file ends up as plain text either way.
            DecryptFile(AppConfigFile, AppConfigFileOut)

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Ensures the per-user config file exists under the roaming ApplicationData folder, keeping a
    ''' validated file and rebuilding any other.
    ''' </summary>
    Sub InitAppConfig()
        Try
            AppDataDirectory = System.Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\" & Application.ProductName

            If Not IO.Directory.Exists(AppDataDirectory) Then
                IO.Directory.CreateDirectory(AppDataDirectory)
            End If

            AppConfigFile = IO.Path.Combine(AppDataDirectory, "appDalvodex.config")
            AppConfigFileOut = AppDataDirectory & "\appTempDalvodex.config"

            ' An existing file is decrypted in place first so its lines can be read as text.
            If IO.File.Exists(AppConfigFile) Then

                DecryptFile(AppConfigFile, AppConfigFileOut)

                Dim sr As New IO.StreamReader(AppConfigFile)
                Dim ReadFileContent As String
                Dim lineNumber As Integer = 0
                Dim blnValidated As Boolean = False
                Do
                    lineNumber += 1
                    ReadFileContent = sr.ReadLine()
                    If ReadFileContent IsNot Nothing Then
                        ' IndexOf finds the marker anywhere in the line, for example inside an add
                        ' key attribute.
                        If Not ReadFileContent.IndexOf(AppSettingsKeyValidated) = -1 Then
                            blnValidated = True
                            Exit Do
                        End If
                    End If
                Loop While ReadFileContent IsNot Nothing

                sr.Close()

                ' Without the marker the file is deleted so the block below rebuilds it from the
                ' exe's appSettings; with it, the file is encrypted again.
                If blnValidated = False Then
                    IO.File.Delete(AppConfigFile)
                Else
                    EncryptFile(AppConfigFile, AppConfigFileOut)
                End If

            End If

            ' Character code 34 is the double quote used around every XML attribute value.
            Dim charSign As Integer = 34

            ' A file written here lacks the marker key, so a later InitAppConfig deletes and
            ' rewrites it unless the marker has been added meanwhile.
            If Not IO.File.Exists(AppConfigFile) Then
                Using file As System.IO.StreamWriter = New System.IO.StreamWriter(AppConfigFile)
                    file.WriteLine("<?xml version=" & ChrW(charSign) & "1.0" & ChrW(charSign) & " encoding=" & ChrW(charSign) & "utf-8" & ChrW(charSign) & " ?>")
                    file.WriteLine("<configuration>")
                    file.WriteLine("<appSettings>")
                    ' SecurityElement.Escape turns XML-special characters in each value into
                    ' entities so the generated file stays valid XML.
                    file.WriteLine("<add key=" & ChrW(charSign) & "NodesFile" & ChrW(charSign) & " value=" & ChrW(charSign) & System.Security.SecurityElement.Escape(ConfigurationManager.AppSettings("NodesFile").Trim) & ChrW(charSign) & "/>")
                    file.WriteLine("<add key=" & ChrW(charSign) & "MetadataEntityFile" & ChrW(charSign) & " value=" & ChrW(charSign) & System.Security.SecurityElement.Escape(ConfigurationManager.AppSettings("MetadataEntityFile").Trim) & ChrW(charSign) & "/>")
                    file.WriteLine("<add key=" & ChrW(charSign) & "NodeName" & ChrW(charSign) & " value=" & ChrW(charSign) & System.Security.SecurityElement.Escape(ConfigurationManager.AppSettings("NodeName").Trim) & ChrW(charSign) & "/>")
                    file.WriteLine("<add key=" & ChrW(charSign) & "NodeProtocol" & ChrW(charSign) & " value=" & ChrW(charSign) & System.Security.SecurityElement.Escape(ConfigurationManager.AppSettings("NodeProtocol").Trim) & ChrW(charSign) & "/>")
                    file.WriteLine("<add key=" & ChrW(charSign) & "NodeHost" & ChrW(charSign) & " value=" & ChrW(charSign) & System.Security.SecurityElement.Escape(ConfigurationManager.AppSettings("NodeHost").Trim) & ChrW(charSign) & "/>")
                    file.WriteLine("<add key=" & ChrW(charSign) & "NodePort" & ChrW(charSign) & " value=" & ChrW(charSign) & System.Security.SecurityElement.Escape(ConfigurationManager.AppSettings("NodePort").Trim) & ChrW(charSign) & "/>")
                    file.WriteLine("<add key=" & ChrW(charSign) & "NodeServer" & ChrW(charSign) & " value=" & ChrW(charSign) & System.Security.SecurityElement.Escape(ConfigurationManager.AppSettings("NodeServer").Trim) & ChrW(charSign) & "/>")
                    file.WriteLine("<add key=" & ChrW(charSign) & "NodeServiceName" & ChrW(charSign) & " value=" & ChrW(charSign) & System.Security.SecurityElement.Escape(ConfigurationManager.AppSettings("NodeServiceName").Trim) & ChrW(charSign) & "/>")
                    file.WriteLine("<add key=" & ChrW(charSign) & "NodeSid" & ChrW(charSign) & " value=" & ChrW(charSign) & System.Security.SecurityElement.Escape(ConfigurationManager.AppSettings("NodeSid").Trim) & ChrW(charSign) & "/>")
                    file.WriteLine("<add key=" & ChrW(charSign) & "NodeUserName" & ChrW(charSign) & " value=" & ChrW(charSign) & System.Security.SecurityElement.Escape(ConfigurationManager.AppSettings("NodeUserName").Trim) & ChrW(charSign) & "/>")
                    file.WriteLine("<add key=" & ChrW(charSign) & "NodePassword" & ChrW(charSign) & " value=" & ChrW(charSign) & System.Security.SecurityElement.Escape(ConfigurationManager.AppSettings("NodePassword").Trim) & ChrW(charSign) & "/>")
                    file.WriteLine("</appSettings>")
                    file.WriteLine("</configuration>")
                End Using
            End If
        Catch ex As Exception
            Throw ex
        End Try

    End Sub

    ''' <summary>
    ''' Same download flow as GetInfoMetadataEntityHttp, using the NodesFile URL and the NodesInfo
    ''' file name.
    ''' </summary>
    Sub GetInfoNodesHttp()
        Try
            Dim objRequest As Net.WebRequest = Net.WebRequest.Create(ConfigurationManager.AppSettings("NodesFile").Trim)
            If UseProxy Then
                objRequest.Proxy = WebProxy
            Else
                objRequest.Proxy = Nothing
            End If

            Using objResponse As Net.WebResponse = objRequest.GetResponse
                Using sr As IO.Stream = objResponse.GetResponseStream()

                    Dim buffer As Byte() = New Byte(1024) {}
                    Dim bytesRead As Integer = sr.Read(buffer, 0, buffer.Length)

                    If IO.File.Exists(IO.Directory.GetCurrentDirectory() & "\" & NodesInfo) Then
                        IO.File.Delete(IO.Directory.GetCurrentDirectory() & "\" & NodesInfo)
                    End If

                    Using fs As New IO.FileStream(IO.Directory.GetCurrentDirectory() & "\" & NodesInfo, IO.FileMode.CreateNew, IO.FileAccess.ReadWrite, IO.FileShare.ReadWrite)

                        Do While (bytesRead > 0)
                            '// Write File 
                            fs.Write(buffer, 0, bytesRead)
                            bytesRead = sr.Read(buffer, 0, buffer.Length)

                        Loop
                        fs.Close()
                    End Using

                End Using
            End Using

        Catch ex As Exception
            Debug.WriteLine(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Encrypts the input into the output, then moves the result back, so the input path ends up
    ''' holding ciphertext.
    ''' </summary>
    Sub EncryptFile(strInputFile As String, strOutputFile As String)

        Try

            '// Перед тем как начать криптование файла, нужно создать ключ и
            '// инициализирующий вектор (IV).
            '// Тот же самый ключ/IV вы будете использовать для
            '// декриптования
            Dim bytKey() As Byte
            Dim bytIV() As Byte
            ' Key and IV come from the fixed constant, so DecryptFile can rebuild them with no
            ' stored state.
            bytKey = CreateKey(sSecretKey)
            bytIV = CreateIV(sSecretKey)

            '// Криптовать файл в выходной файл
            EncryptOrDecryptFile(strInputFile, strOutputFile, _
               bytKey, bytIV, CryptoAction.ActionEncrypt)

            ' EncryptOrDecryptFile has already deleted the input on success; File.Delete does not
            ' throw for a missing file, so this step is harmless.
            IO.File.Delete(strInputFile)
            IO.File.Copy(strOutputFile, strInputFile)
            IO.File.Delete(strOutputFile)

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Decrypts the file in place; if decryption throws, the file is treated as plain text and is
    ''' encrypted and then decrypted.
    ''' </summary>
    Sub DecryptFile(strInputFile As String, strOutputFile As String)

        Try
            Dim encrypted As Boolean = False
            Dim bytIV() As Byte
            Dim bytKey() As Byte

            bytKey = CreateKey(sSecretKey)
            bytIV = CreateIV(sSecretKey)

            Try
                ' On failure the helper deletes the partial output and rethrows, leaving the input
                ' untouched for the fallback below.
                EncryptOrDecryptFile(strInputFile, strOutputFile, bytKey, bytIV, CryptoAction.ActionDecrypt)

            Catch When Err.Number = 5
                '// Если криптованный входной файл не может быть декриптован
                '// система автоматически знает, что входной файл не крипто
                '// EncryptOrDecryptFile() приводит к ошибке 5
                encrypted = True
                ' Encrypting plain text first makes the recursive call below succeed, so the input
                ' path still ends up holding plain text.
                EncryptFile(strInputFile, strOutputFile)
                ' The recursive call already moved its output over the input, which is why the
                ' encrypted flag skips the move below.
                DecryptFile(strInputFile, strOutputFile)
            End Try

            If Not encrypted Then
                ' Moves the decrypted output back to the input path and removes the scratch file.
                IO.File.Delete(strInputFile)
                IO.File.Copy(strOutputFile, strInputFile)
                IO.File.Delete(strOutputFile)
            End If

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    '// Создать ключ из АСКИ значений в строке пароля
    Private Function CreateKey(strPassword As String) As Byte()
        '// Возвращает массив байтов
        '// Преобразовать strPassword в его АСКИ эквивалент, сохранить их
        '// в bytDataToHash, используем для подсчета ключа
        Dim chars() As Char = strPassword.ToCharArray
        ' Each character is narrowed to one byte through Asc, so the password must use characters
        ' whose codes fit 0 to 255.
        Dim intUpperBound As Integer = chars.GetUpperBound(0)
        Dim bytDataToHash(intUpperBound) As Byte
        For i = 0 To chars.GetUpperBound(0)
            bytDataToHash(i) = CType(Asc(chars(i)), Byte)
        Next

        ' The 64-byte SHA-512 digest is split: bytes 0 to 31 become the key here and bytes 32 to
        ' 47 the IV in CreateIV, so the two never overlap.
        Dim SHA512 As New SHA512Managed
        Dim bytResult As Byte() = SHA512.ComputeHash(bytDataToHash)

        ' 32 bytes gives a 256-bit key, a size RijndaelManaged accepts.
        Dim bytKey(31) As Byte
        For i = 0 To 31
            bytKey(i) = bytResult(i)
        Next

        Return bytKey
    End Function

    ''' <summary>
    ''' Repeats the hashing of CreateKey and takes 16 bytes, which matches RijndaelManaged's default
    ''' 128-bit block size.
    ''' </summary>
    Private Function CreateIV(strPassword As String) As Byte()
        '// Подсчет инициализирующего вектора, используя SHA512
        '// Преобразовать strPassword в его АСКИ эквивалент, сохранить их
        '// в bytDataToHash, используем для подсчета IV
        Dim chars() As Char = strPassword.ToCharArray
        Dim intUpperBound As Integer = chars.GetUpperBound(0)
        Dim bytDataToHash(intUpperBound) As Byte
        For i = 0 To chars.GetUpperBound(0)
            bytDataToHash(i) = CType(Asc(chars(i)), Byte)
        Next

        Dim SHA512 As New SHA512Managed
        Dim bytResult As Byte() = SHA512.ComputeHash(bytDataToHash)

        Dim bytIV(15) As Byte
        For i = 32 To 47
            bytIV(i - 32) = bytResult(i)
        Next

        Return bytIV
    End Function

    ''' <summary>
    ''' Streams the whole input through a Rijndael encryptor or decryptor into the output and
    ''' deletes the input on success in either direction.
    ''' </summary>
    Private Sub EncryptOrDecryptFile(strInputFile As String, _
        strOutputFile As String, bytKey() As Byte, bytIV() As Byte, _
        Direction As CryptoAction)

        Try

            fsInput = New IO.FileStream(strInputFile, IO.FileMode.Open, IO.FileAccess.Read)
            fsOutput = New IO.FileStream(strOutputFile, IO.FileMode.OpenOrCreate, IO.FileAccess.Write)
            ' OpenOrCreate keeps old bytes, so truncating to zero stops a shorter result from
            ' leaving stale data at the end.
            fsOutput.SetLength(0)

            ' The array has 4097 slots, but each read asks for at most 4096 bytes.
            Dim bytBuffer(4096) As Byte '// holds a block of data for processing
            Dim lngBytesProcessed As Long = 0 '// running count of bytes processed
            Dim lngFileLength As Long = fsInput.Length '// the input file's length
            Dim intBytesInCurrentBlock As Integer '// current bytes being processed
            Dim csCryptoStream As CryptoStream = Nothing

            ' Default RijndaelManaged settings (CBC mode, PKCS7 padding) apply, with the same key
            ' and IV for both directions.
            Dim cspRijndael As New RijndaelManaged

            '// Использование переключателя, чтобы установить, является ли это
            '// операция шифрования или расшифровка файла
            Select Case Direction
                Case CryptoAction.ActionEncrypt
                    csCryptoStream = New CryptoStream(fsOutput, cspRijndael.CreateEncryptor(bytKey, bytIV), CryptoStreamMode.Write)
                Case CryptoAction.ActionDecrypt
                    ' Decryption also writes through the CryptoStream, so padding is checked when
                    ' the stream is closed after the loop.
                    csCryptoStream = New CryptoStream(fsOutput, cspRijndael.CreateDecryptor(bytKey, bytIV), CryptoStreamMode.Write)
            End Select

            '// Использование потока для читаем входной файл, который нужно
            '// криптовать/оставить в незакриптованном
            Do Until lngBytesProcessed >= lngFileLength
                '// Прочитать следующий блок от входного файла так, чтобы он
                '// может быть записан на выходной файл
                intBytesInCurrentBlock = fsInput.Read(bytBuffer, 0, 4096)
                csCryptoStream.Write(bytBuffer, 0, intBytesInCurrentBlock)
                ' The loop ends when the byte count reaches the length read at open time.
                lngBytesProcessed = lngBytesProcessed + CType(intBytesInCurrentBlock, Long)
            Loop
            '// Закрыть входные и выходные файлы
            csCryptoStream.Close()
            fsInput.Close()
            fsOutput.Close()

            '// Если файл зашифровали, удаляем старый не зашифрованный файл
            If Direction = CryptoAction.ActionEncrypt Then
                ' In both directions the source file is removed once the output is complete.
                Dim fsInfo As New IO.FileInfo(strInputFile)
                fsInfo.Delete()
            End If

            '// Если файл расшифровали, удаляем старый зашифрованный файл
            If Direction = CryptoAction.ActionDecrypt Then
                Dim fsInfo As New IO.FileInfo(strInputFile)
                fsInfo.Delete()
            End If
        Catch When Err.Number = 53
            ' Error 53 means the file was not found; the user is told and no exception reaches the
            ' caller.
            MsgBox("Please check to make sure the path and filename" & _
               "are correct and if the file exists." _
               , MsgBoxStyle.Exclamation, "Invalid Path or Filename")
        Catch ex As Exception
            ' Both streams are closed before the output file is deleted so the delete is not
            ' blocked by an open handle.
            fsInput.Close()
            fsOutput.Close()

            ' For decryption the partial output is removed and the error rethrown without a
            ' message; DecryptFile's error-5 filter catches it.
            If Direction = CryptoAction.ActionDecrypt Then
                Dim fsInfo As New IO.FileInfo(strOutputFile)
                fsInfo.Delete()
                '// Это строка файла НЕ был криптован получил ошибку 5 от
                '// Функционально EncryptFile()
                '// Сгенерировать ошибку
                Throw ex
            Else
                '// Это - строка, чтобы удалить незакриптованный выходной файл.
                '// Если ваша оболочка острая к ошибкам при чтении от
                '// поврежденный криптованный файл, вам не хочет, чтобы эта
                '// строка но это избежит запутаться.
                Dim fsInfo As New IO.FileInfo(strOutputFile)
                fsInfo.Delete()
            End If
            ' Reached only for encryption failures, after the output file has been removed.
            MsgBox("This file cannot be encrypted.", _
            MsgBoxStyle.Exclamation, "Invalid File")
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' Selects the encryptor or the decryptor in EncryptOrDecryptFile and which cleanup runs on
    ''' failure.
    ''' </summary>
    Private Enum CryptoAction
        ActionEncrypt = 1
        ActionDecrypt = 2
    End Enum

#End Region

End Module
