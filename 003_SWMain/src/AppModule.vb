Imports System.Configuration
Imports SWMain.MenuFrm
Imports System.Net.Sockets
Imports System.Reflection
Imports System.Windows.Forms.ComponentModel
Imports SWMain.DatabaseDalvodex
Imports System.Runtime.CompilerServices

Imports System.Security.Cryptography
Imports System.Text
Imports System.Net
Imports System.IO

''' <summary>
''' Starts the desktop client and keeps its database connection settings on disk. Main calls
''' UpdateNode, which downloads and reads the node list and the metadata-entity map and reads node
''' settings through AppConfiguration. UpdateNode then builds one connection string and writes an
''' entity-client version of it into the executable's connectionStrings section under each context
''' name. After that Main replaces the configuration system and opens the main form. Local files are
''' encrypted and decrypted in place with Rijndael: the key and IV come from a SHA-512 hash of a
''' module constant, and output goes through a temporary file that is copied back over the input.
''' Module fields carry state between these steps, so dtNodes must be loaded before InitAppConfig,
''' and dtMetadataEntity before any AddUpdateConnectionStrings call.
''' </summary>
Public Module AppModule

    ''' <summary>
    ''' Built in Main with the same SecurityContext instance that _MenuFrm receives.
    ''' </summary>
    Public _LoginForm As LoginFrm
    Public _MenuFrm As MenuFrm
    ''' <summary>
    ''' Filled once in Main, after the connection strings have been rewritten on disk and the
    ''' configuration system replaced, so the query runs against the node just configured.
    ''' </summary>
    Public _HashTables As Hashtable
    Public CurrentRepositoyUrl As String

    ''' <summary>
    ''' Read by both HTTP downloads: when True each request uses WebProxy, and when False the
    ''' request's Proxy is set to Nothing so it connects directly instead of through the system
    ''' default proxy.
    ''' </summary>
    Public UseProxy As Boolean
    Public ProxyUrl As String
    Public ProxyPort As String
    Public ProxyAuthenticate As Boolean
    Public ProxyUser As String
    Public ProxyPass As String
    Public WebProxy As System.Net.IWebProxy

    ''' <summary>
    ''' Set by UpdateNode from AppConfiguration; the downloads read their URLs from
    ''' ConfigurationManager.AppSettings under the same key names, not from these fields.
    ''' </summary>
    Public NodesFile As String = String.Empty
    Public NodeMetadataEntityFile As String = String.Empty

    ''' <summary>
    ''' Filled by UpdateNode from AppConfiguration and combined into NodeConnectionString; NodeCode
    ''' keeps its previous value when its key is absent.
    ''' </summary>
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
    ''' File names relative to the current directory, used both as download targets and as ReadXml
    ''' sources.
    ''' </summary>
    Public MetadataEntityInfo As String = "MetadataEntity.xml"
    Public NodesInfo As String = "NodesDesktop.xml"
    ''' <summary>
    ''' Maps NodeName to NodeValue and stays Nothing until UpdateNode loads it;
    ''' AddUpdateConnectionStrings looks each context name up here.
    ''' </summary>
    Public dtMetadataEntity As DataTable = Nothing

    Public AppDataDirectory As String = String.Empty
    Public AppConfigFile As String = String.Empty
    Public AppConfigFileOut As String = String.Empty
    ''' <summary>
    ''' Marker text: InitAppConfig keeps an existing per-user config only if one of its lines
    ''' contains this text, and writes it as a value into each new file.
    ''' </summary>
    Public AppSettingsKeyValidated As String = "NodeHostModified"

    ''' <summary>
    ''' Filled by Initialize; InitAppConfig reads only its first row.
    ''' </summary>
    Private dtNodes As DataTable = Nothing

    ''' <summary>
    ''' Start: node and metadata settings, connection strings, the login lists, the session, then the
    ''' main window (which opens the login dialog while nobody is authenticated).
    ''' </summary>
    <STAThread>
    Public Sub Main()
        ' Visual style settings must be applied before the first form is created.
        Application.EnableVisualStyles()
        Application.SetCompatibleTextRenderingDefault(False)
        TorreVo.CCLUtilidades.PlaceColumnsAsWindowsDoes()
        ' With False this goes to UpdateNode, so the connection strings are written to the config
        ' file before anything below reads them.
        LoadConnection(False)
        ' Mono reads the .config once per process and its RefreshSection does not read it again: a
        ' fresh configuration system sees the connection strings just written.
        Dim cs = GetType(ConfigurationManager).GetField("configSystem", BindingFlags.Static Or BindingFlags.NonPublic)
        ' The static field gets a new instance of its current runtime type, built through the
        ' nonpublic constructor (the True argument); when the field is not found the step is
        ' skipped.
        If cs IsNot Nothing Then cs.SetValue(Nothing, Activator.CreateInstance(cs.GetValue(Nothing).GetType(), True))
        _HashTables = New ServiceMain().QueryHashTables()
        ' One context object is passed to both forms, so each form sees the same login state.
        Dim ctx As New FensaLia.SecurityContext()
        _MenuFrm = New MenuFrm(ctx)
        _LoginForm = New LoginFrm(ctx)
        ' Blocks until the main form closes.
        Application.Run(_MenuFrm)
    End Sub

#Region "Modifying AppConfig"
    ''' <summary>
    ''' Opens the executable's configuration, adds the key or overwrites its value, and saves only
    ''' the changes. It then refreshes appSettings so later reads return the new value.
    ''' Configuration errors are only written to the console, and other exceptions propagate.
    ''' </summary>
    Public Sub AddUpdateAppSettings(ByVal key As String, ByVal value As String)
        Try

            Dim configFile = ConfigurationManager.OpenExeConfiguration(ConfigurationUserLevel.None)
            Dim settings As KeyValueConfigurationCollection = configFile.AppSettings.Settings

            If IsNothing(settings(key)) Then
                settings.Add(key, value)
            Else
                settings(key).Value = value
            End If

            configFile.Save(ConfigurationSaveMode.Modified)
            ConfigurationManager.RefreshSection(configFile.AppSettings.SectionInformation.Name)
        Catch e As ConfigurationErrorsException
            Console.WriteLine("Error writing app settings")
        End Try
    End Sub

    Public Sub AddUpdateConnectionStrings(ByVal key As String, ByVal value As String)
        Try
            ' Looks up the row whose NodeName equals key and builds "V;provider=…;provider
            ' connection string='C'", where V is that row's NodeValue and C is the given string.
            ' If no row matches, Select returns an empty array and (0) throws
            ' IndexOutOfRangeException, which the handler below does not catch.
            value = dtMetadataEntity.Select("NodeName = '" & key & "'", "")(0).Item("NodeValue").ToString() & ";provider=Oracle.DataAccess.Client;provider connection string='" & value & "'"
            Dim configFile = ConfigurationManager.OpenExeConfiguration(ConfigurationUserLevel.None)
            'Generate new connection string section
            Dim settings As New System.Configuration.ConnectionStringSettings(key, value)
            'Get connection string section
            Dim connStringsSection As ConnectionStringsSection = configFile.ConnectionStrings
            'Add connection string section
            If IsNothing(connStringsSection.ConnectionStrings(key)) Then
                connStringsSection.ConnectionStrings.Add(settings)
            Else
                ' An existing entry is updated in place rather than replaced; the name assignment
                ' leaves it under the same key.
                connStringsSection.ConnectionStrings(key).Name = key
                connStringsSection.ConnectionStrings(key).ConnectionString = value
            End If
            ' Set in both branches, so every rewritten entry uses the entity-client provider.
            connStringsSection.ConnectionStrings(key).ProviderName = "System.Data.EntityClient"

            ' False means only modified sections are saved. The refresh makes the next
            ' ConfigurationManager read go back to the file. Unlike AddUpdateAppSettings, the
            ' error is rethrown after logging.
            configFile.Save(ConfigurationSaveMode.Modified, False)
            ConfigurationManager.RefreshSection(configFile.ConnectionStrings.SectionInformation.Name)
        Catch e As ConfigurationErrorsException
            Console.WriteLine("Error writing app settings")
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' With True, only the logout splash on _MenuFrm is shown, so that form must already exist.
    ''' With False, the node and connection settings are rebuilt, which is how Main calls it before
    ''' any form exists.
    ''' </summary>
    Public Sub LoadConnection(ByVal boolLogout As Boolean)
        Try
            If boolLogout Then
                _MenuFrm.LogoutSplashScreen()
            Else
                UpdateNode()
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Defines ten string columns and then refreshes the node file from HTTP. It decrypts the file
    ''' in place, reads it, and encrypts it again, so the file is plaintext on disk only for the
    ''' ReadXml step. The "_Mod" path is the temporary output used by the crypto helpers. If the
    ''' download throws UnauthorizedAccessException, the file already on disk is read instead.
    ''' </summary>
    Public Sub Initialize()
        Try
            dtNodes = New DataTable("NodesDesktop")
            dtNodes.Columns.Add("NodeCode", GetType(String))
            dtNodes.Columns.Add("NodeName", GetType(String))
            dtNodes.Columns.Add("NodeProtocol", GetType(String))
            dtNodes.Columns.Add("NodeHost", GetType(String))
            dtNodes.Columns.Add("NodePort", GetType(String))
            dtNodes.Columns.Add("NodeServer", GetType(String))
            dtNodes.Columns.Add("NodeServiceName", GetType(String))
            dtNodes.Columns.Add("NodeSid", GetType(String))
            dtNodes.Columns.Add("NodeUserName", GetType(String))
            dtNodes.Columns.Add("NodePassword", GetType(String))

            GetInfoNodesHttp()
            DecryptFile(Directory.GetCurrentDirectory() & "\" & NodesInfo, Directory.GetCurrentDirectory() & "\" & NodesInfo & "_Mod")
            Dim strDir As String = Directory.GetCurrentDirectory() & "\" & NodesInfo
            ' The columns already exist, so each element loads as a string into a column of the
            ' same name.
            dtNodes.ReadXml(strDir)
            EncryptFile(Directory.GetCurrentDirectory() & "\" & NodesInfo, Directory.GetCurrentDirectory() & "\" & NodesInfo & "_Mod")
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Public Sub UpdateNode()
        Try

            ' Runs first so the node file is refreshed before its settings are read.
            Initialize()

            ' Every key except NodeCode is trimmed without a Nothing check, so a missing key
            ' throws NullReferenceException and stops the update before any connection string is
            ' written.
            NodesFile = AppConfiguration.Settings("NodesFile").Trim()
            NodeMetadataEntityFile = AppConfiguration.Settings("MetadataEntityFile").Trim()

            If Not (AppConfiguration.Settings("NodeCode") Is Nothing) Then
                NodeCode = AppConfiguration.Settings("NodeCode").Trim()
            End If
            NodeName = AppConfiguration.Settings("NodeName").Trim()
            NodeHost = AppConfiguration.Settings("NodeHost").Trim()
            NodeProtocol = AppConfiguration.Settings("NodeProtocol").Trim()
            NodePort = AppConfiguration.Settings("NodePort").Trim()
            NodeServer = AppConfiguration.Settings("NodeServer").Trim()
            NodeServiceName = AppConfiguration.Settings("NodeServiceName").Trim()
            NodeSid = AppConfiguration.Settings("NodeSid").Trim()
            NodeUserName = AppConfiguration.Settings("NodeUserName").Trim()
            NodePassword = AppConfiguration.Settings("NodePassword").Trim()

            ' The service name wins whenever it is non-empty. For example, with protocol P, host
            ' H, port N and service S, the descriptor ends in "(SERVICE_NAME=S)". An empty service
            ' name gives "(SID=…)" from NodeSid instead.
            If Not (String.IsNullOrEmpty(NodeServiceName)) Then
                NodeConnectionString = "Data Source=(DESCRIPTION=(ADDRESS_LIST=(ADDRESS=(PROTOCOL=" & NodeProtocol & ")(HOST=" & NodeHost & ")(PORT=" & NodePort & ")))(CONNECT_DATA=(SERVER=DEDICATED)(SERVICE_NAME=" & NodeServiceName & ")));User Id=" & NodeUserName & ";Password=" & NodePassword & ""
            Else
                NodeConnectionString = "Data Source=(DESCRIPTION=(ADDRESS_LIST=(ADDRESS=(PROTOCOL=" & NodeProtocol & ")(HOST=" & NodeHost & ")(PORT=" & NodePort & ")))(CONNECT_DATA=(SERVER=DEDICATED)(SID=" & NodeSid & ")));User Id=" & NodeUserName & ";Password=" & NodePassword & ""
            End If

            ' Rebuilt on every call. GetInfoMetadataEntityHttp swallows all exceptions, so after a
            ' failed download ReadXml reads whatever file is already on disk, and throws if there
            ' is none.
            dtMetadataEntity = New DataTable("MetadataEntity")
            dtMetadataEntity.Columns.Add("NodeName", GetType(String))
            dtMetadataEntity.Columns.Add("NodeValue", GetType(String))
            GetInfoMetadataEntityHttp()
            dtMetadataEntity.ReadXml(Directory.GetCurrentDirectory() & "\" & MetadataEntityInfo)

            'ReEscribiendo cadena de conexion para contextos que la necesiten
            AddUpdateConnectionStrings("ContextMain", NodeConnectionString)
            AddUpdateConnectionStrings("ContextSecure", NodeConnectionString)
            AddUpdateConnectionStrings("ContextInventory", NodeConnectionString)
            AddUpdateConnectionStrings("ContextInbound", NodeConnectionString)
            AddUpdateConnectionStrings("ContextOutbound", NodeConnectionString)
            AddUpdateConnectionStrings("ContextMaintenance", NodeConnectionString)
            AddUpdateConnectionStrings("ContextReports", NodeConnectionString)

            ' Each context name needs a matching NodeName row in dtMetadataEntity; the first name
            ' without one throws, and the names after it are not rewritten.
            AddUpdateConnectionStrings("InventoryContext", NodeConnectionString)
            AddUpdateConnectionStrings("MaintenanceContext", NodeConnectionString)
            AddUpdateConnectionStrings("MtceObjectsContext", NodeConnectionString)
            AddUpdateConnectionStrings("ReportsContext", NodeConnectionString)
            AddUpdateConnectionStrings("Entities", NodeConnectionString)

            AddUpdateConnectionStrings("ContextCompOne", NodeConnectionString)
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Opens the configuration of an executable in the current directory by path and protects or
    ''' unprotects connectionStrings and then appSettings with the DPAPI provider. Each section is
    ''' touched only when neither it nor its element is locked, and it is converted only when its
    ''' protection differs from the requested state. ForceSave with ConfigurationSaveMode.Full
    ''' writes the section even when nothing changed, and the file is saved once per section.
    ''' </summary>
    Public Sub EncryptAppConfiguration(ByVal encrypt As Boolean)

        Dim configFile As System.Configuration.Configuration = Nothing
        Dim appSettingSection As AppSettingsSection
        Dim connstrings As System.Configuration.ConnectionStringsSection
        Try
            configFile = ConfigurationManager.OpenExeConfiguration(Directory.GetCurrentDirectory() & "\Dalvodex.exe")
            connstrings = CType(configFile.GetSection("connectionStrings"), ConnectionStringsSection)
            If Not (connstrings.ElementInformation.IsLocked) And Not (connstrings.SectionInformation.IsLocked) Then
                If encrypt And Not (connstrings.SectionInformation.IsProtected) Then connstrings.SectionInformation.ProtectSection("DataProtectionConfigurationProvider")
                If Not encrypt And connstrings.SectionInformation.IsProtected Then connstrings.SectionInformation.UnprotectSection()
                connstrings.SectionInformation.ForceSave = True
                configFile.Save(ConfigurationSaveMode.Full)
            End If
            appSettingSection = CType(configFile.GetSection("appSettings"), AppSettingsSection)
            If Not (appSettingSection.ElementInformation.IsLocked) And Not (appSettingSection.SectionInformation.IsLocked) Then
                If encrypt And Not (appSettingSection.SectionInformation.IsProtected) Then appSettingSection.SectionInformation.ProtectSection("DataProtectionConfigurationProvider")
                If Not encrypt And appSettingSection.SectionInformation.IsProtected Then appSettingSection.SectionInformation.UnprotectSection()
                appSettingSection.SectionInformation.ForceSave = True
                configFile.Save(ConfigurationSaveMode.Full)
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Downloads the metadata-entity file from the URL under "MetadataEntityFile" in the
    ''' executable's appSettings. The old local copy is deleted only after a response arrives, so a
    ''' failed request leaves it in place. Every exception is only written to debug output and the
    ''' caller continues.
    ''' </summary>
    Public Sub GetInfoMetadataEntityHttp()
        Try
            Dim req As System.Net.WebRequest
            req = System.Net.HttpWebRequest.Create(ConfigurationManager.AppSettings("MetadataEntityFile").Trim())
            If UseProxy Then
                req.Proxy = WebProxy
            Else
                req.Proxy = Nothing
            End If
            Using resp As WebResponse = req.GetResponse
                Using stream As IO.Stream = resp.GetResponseStream
                    ' New Byte(1024) gives 1025 elements; the loop writes each chunk of length rb
                    ' and stops when Read returns 0.
                    Dim b As Byte() = New Byte(1024) {}
                    Dim rb As Integer = stream.Read(b, 0, b.Length)
                    If File.Exists(Directory.GetCurrentDirectory() & "\" & MetadataEntityInfo) Then
                        File.Delete(Directory.GetCurrentDirectory() & "\" & MetadataEntityInfo)
                    End If
                    ' CreateNew fails if the file exists, which is why the old copy is deleted
                    ' first.
                    Using fs = New FileStream(Directory.GetCurrentDirectory() & "\" & MetadataEntityInfo, FileMode.CreateNew, FileAccess.ReadWrite, FileShare.ReadWrite)
                        Do While (rb > 0)
                            fs.Write(b, 0, rb)
                            rb = stream.Read(b, 0, b.Length)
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
    ''' Builds the per-user configuration file under the user's application data folder. An existing
    ''' file is decrypted in place and scanned for the marker. Without the marker it is deleted so
    ''' it gets rebuilt, and with it the file is encrypted again. A missing file is then written as
    ''' plain XML and encrypted. Node values come from dtNodes, so Initialize must have run;
    ''' otherwise dtNodes is Nothing and the write fails.
    ''' </summary>
    Public Sub InitAppConfig()
        Dim iKey As Integer
        Dim bFound As Boolean
        Dim sContent As String
        Dim srReadFile As StreamReader
        Dim iLine As Integer
        Dim swWrite As StreamWriter

        Try

            AppDataDirectory = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) + "\" & Application.ProductName

            If Not Directory.Exists(AppDataDirectory) Then
                Directory.CreateDirectory(AppDataDirectory)
            End If

            AppConfigFile = Path.Combine(AppDataDirectory, "appDalvodex.config")
            ' Temporary output path used by EncryptFile and DecryptFile while they rewrite
            ' AppConfigFile in place.
            AppConfigFileOut = AppDataDirectory & "\appTempDalvodex.config"


            If File.Exists(AppConfigFile) Then
                DecryptFile(AppConfigFile, AppConfigFileOut)
                srReadFile = New StreamReader(AppConfigFile)
                iLine = 0
                bFound = False
                ' Leer contenido de archivo.
                Do
                    iLine = iLine + 1
                    sContent = srReadFile.ReadLine()
                    If Not sContent Is Nothing Then
                        ' A match anywhere in any line counts; in a file written below, the line
                        ' whose value is the marker satisfies this.
                        If Not sContent.IndexOf(AppSettingsKeyValidated) = -1 Then
                            bFound = True
                            Exit Do
                        End If
                    End If

                Loop Until sContent Is Nothing
                ' Fin de Lectura.	

                srReadFile.Close()

                ' Registro no encontrado.
                If Not bFound Then
                    ' Eliminar Archivo.
                    File.Delete(AppConfigFile)
                Else
                    ' A kept file is encrypted again, so it stays encrypted on disk between runs.
                    EncryptFile(AppConfigFile, AppConfigFileOut)
                End If
            End If

            ' Character code 34 is the double quote, used to wrap the XML attribute values below.
            iKey = 34

            If Not File.Exists(AppConfigFile) Then
                swWrite = New StreamWriter(AppConfigFile)
                Using swWrite
                    With swWrite
                        .WriteLine("<?xml version=" & ChrW(iKey) & "1.0" & ChrW(iKey) & " encoding=" & ChrW(iKey) & "utf-8" & ChrW(iKey) & " ?>")
                        swWrite.WriteLine("<configuration>")
                        swWrite.WriteLine("<appSettings>")
                        .WriteLine("<add key=" & ChrW(iKey) & "AppSettingsKeyValidated" & ChrW(iKey) & " value=" & ChrW(iKey) & AppSettingsKeyValidated & ChrW(iKey) & "/>")
                        ' Escape turns characters such as &, < and quotes into entities, so a
                        ' value cannot break the attribute or the XML.
                        .WriteLine("<add key=" & ChrW(iKey) & "NodesFile" & ChrW(iKey) & " value=" & ChrW(iKey) & System.Security.SecurityElement.Escape(ConfigurationManager.AppSettings("NodesFile").Trim()) & ChrW(iKey) & "/>")
                        .WriteLine("<add key=" & ChrW(iKey) & "MetadataEntityFile" & ChrW(iKey) & " value=" & ChrW(iKey) & System.Security.SecurityElement.Escape(ConfigurationManager.AppSettings("MetadataEntityFile").Trim()) & ChrW(iKey) & "/>")

                        ' NodeCode is written only when the executable's configuration has it,
                        ' matching the optional read in UpdateNode.
                        If Not (ConfigurationManager.AppSettings("NodeCode") Is Nothing) Then
                            .WriteLine("<add key=" & ChrW(iKey) & "NodeCode" & ChrW(iKey) & " value=" & ChrW(iKey) & System.Security.SecurityElement.Escape(ConfigurationManager.AppSettings("NodeCode").Trim()) & ChrW(iKey) & "/>")
                        End If
                        ' Only the first node row is used; an empty table throws here, after the
                        ' file has been created.
                        .WriteLine("<add key=" & ChrW(iKey) & "NodeName" & ChrW(iKey) & " value=" & ChrW(iKey) & System.Security.SecurityElement.Escape(dtNodes.Rows(0)("NodeName").Trim()) & ChrW(iKey) & "/>")
                        .WriteLine("<add key=" & ChrW(iKey) & "NodeProtocol" & ChrW(iKey) & " value=" & ChrW(iKey) & System.Security.SecurityElement.Escape(dtNodes.Rows(0)("NodeProtocol").Trim()) & ChrW(iKey) & "/>")
                        .WriteLine("<add key=" & ChrW(iKey) & "NodeHost" & ChrW(iKey) & " value=" & ChrW(iKey) & System.Security.SecurityElement.Escape(dtNodes.Rows(0)("NodeHost").Trim()) & ChrW(iKey) & "/>")
                        .WriteLine("<add key=" & ChrW(iKey) & "NodePort" & ChrW(iKey) & " value=" & ChrW(iKey) & System.Security.SecurityElement.Escape(dtNodes.Rows(0)("NodePort").Trim()) & ChrW(iKey) & "/>")
                        .WriteLine("<add key=" & ChrW(iKey) & "NodeServer" & ChrW(iKey) & " value=" & ChrW(iKey) & System.Security.SecurityElement.Escape(dtNodes.Rows(0)("NodeServer").Trim()) & ChrW(iKey) & "/>")
                        .WriteLine("<add key=" & ChrW(iKey) & "NodeServiceName" & ChrW(iKey) & " value=" & ChrW(iKey) & System.Security.SecurityElement.Escape(dtNodes.Rows(0)("NodeServiceName").Trim()) & ChrW(iKey) & "/>")
                        .WriteLine("<add key=" & ChrW(iKey) & "NodeSid" & ChrW(iKey) & " value=" & ChrW(iKey) & System.Security.SecurityElement.Escape(dtNodes.Rows(0)("NodeSid").Trim()) & ChrW(iKey) & "/>")
                        .WriteLine("<add key=" & ChrW(iKey) & "NodeUserName" & ChrW(iKey) & " value=" & ChrW(iKey) & System.Security.SecurityElement.Escape(dtNodes.Rows(0)("NodeUserName").Trim()) & ChrW(iKey) & "/>")
                        .WriteLine("<add key=" & ChrW(iKey) & "NodePassword" & ChrW(iKey) & " value=" & ChrW(iKey) & System.Security.SecurityElement.Escape(dtNodes.Rows(0)("NodePassword").Trim()) & ChrW(iKey) & "/>")
                        swWrite.WriteLine("</appSettings>")
                        swWrite.WriteLine("</configuration>")
                    End With
                End Using

                ' Encrypted straight after writing, so the plaintext copy exists only until this
                ' call.
                EncryptFile(AppConfigFile, AppConfigFileOut)

            End If


        Catch ex As Exception
            Throw ex
        End Try

    End Sub

    ''' <summary>
    ''' Same download as GetInfoMetadataEntityHttp, for the node file. Here only
    ''' UnauthorizedAccessException is caught, so network and HTTP errors propagate through
    ''' Initialize to the caller.
    ''' </summary>
    Public Sub GetInfoNodesHttp()
        Try
            Dim req As System.Net.WebRequest
            req = System.Net.HttpWebRequest.Create(ConfigurationManager.AppSettings("NodesFile").Trim())
            If UseProxy Then
                req.Proxy = WebProxy
            Else
                req.Proxy = Nothing
            End If
            Using resp As WebResponse = req.GetResponse
                Using stream As IO.Stream = resp.GetResponseStream
                    Dim b As Byte() = New Byte(1024) {}
                    Dim rb As Integer = stream.Read(b, 0, b.Length)
                    If File.Exists(Directory.GetCurrentDirectory() & "\" & NodesInfo) Then
                        File.Delete(Directory.GetCurrentDirectory() & "\" & NodesInfo)
                    End If
                    Using fs = New FileStream(Directory.GetCurrentDirectory() & "\" & NodesInfo, FileMode.CreateNew, FileAccess.ReadWrite, FileShare.ReadWrite)
                        Do While (rb > 0)
                            fs.Write(b, 0, rb)
                            rb = stream.Read(b, 0, b.Length)
                        Loop
                        fs.Close()
                    End Using
                End Using
            End Using
        Catch ex As UnauthorizedAccessException
            Debug.WriteLine(ex.Message)
        End Try
    End Sub

#End Region

#Region "Encrypt-Decrypt"

    ''' <summary>
    ''' Both streams are module fields, so the catch blocks below can close them, and two calls must
    ''' not overlap. The input file is deleted after either direction succeeds, which is why the
    ''' callers copy the output back to the input path.
    ''' </summary>
    Private Sub EncryptOrDecryptFile(ByVal strInputFile As String, ByVal strOutputFile As String, ByVal bytKey() As Byte, ByVal bytIV() As Byte, ByVal Direction As CryptoAction)
        ' Function to encrypt or decrypt a file
        '******************************************************************************
        '* Purpose: Encrypt or Decrypts the passed file using the AES Algorithm
        '* Inputs:
        ' strInputFile = the file to be encrypted/decrypted
        ' (input file, it must exist)
        ' strOutputFile = the encrypted/decrypted file to be output
        ' (doesn't have to exist, if it does it will be overwritten without warning)
        ' bytKey, bytIV = the key and IV of the algorithm
        ' Direction = The flag to choose between encrypting or decrypting the file
        '******************************************************************************

        Try
            ' Setup file streams to handle input and output
            fsInput = New System.IO.FileStream(strInputFile, System.IO.FileMode.Open,
            System.IO.FileAccess.Read)
            fsOutput = New System.IO.FileStream(strOutputFile, System.IO.FileMode.OpenOrCreate,
            System.IO.FileAccess.Write)
            ' OpenOrCreate keeps any existing content, so the output is truncated first to avoid
            ' leftover bytes after the new data.
            fsOutput.SetLength(0)

            ' Holds the bytes read during the encryption/decryption
            Dim bytBuffer() As Byte
            ' ReDim with upper bound 4096 gives 4097 bytes, but each read asks for at most 4096.
            ReDim bytBuffer(4096)
            ' Total bytes processed
            Dim lngBytesProcessed As Long = 0

            ' Size of the input file - needed for the loop below
            Dim lngFileSize As Long = fsInput.Length
            ' Create variables to help with read and write.
            Dim intBytesInCurrentBlock As Integer ' Current bytes read 
            ' (during looping, equals the same as
            ' BytesToRead, except at the end of
            ' the file)

            ' Setup the AES Encryption Provider
            Dim aesEncryption As New System.Security.Cryptography.RijndaelManaged

            ' Setup the cryptographic stream and pass all the data. 
            ' Specify the direction to either encrypt or decrypt.
            Dim csCryptoStream As CryptoStream
            ' RijndaelManaged defaults to a 128-bit block, CBC mode and PKCS7 padding; the 32-byte
            ' key makes it 256-bit Rijndael.
            Select Case Direction
                Case CryptoAction.ActionEncrypt
                    csCryptoStream = New CryptoStream(fsOutput, aesEncryption.CreateEncryptor(bytKey,
                    bytIV), CryptoStreamMode.Write)
                Case CryptoAction.ActionDecrypt
                    csCryptoStream = New CryptoStream(fsOutput, aesEncryption.CreateDecryptor(bytKey,
                    bytIV), CryptoStreamMode.Write)
            End Select

            ' Use While to loop until all of the file is processed.
            While lngBytesProcessed < lngFileSize
                ' The loop is driven by the input length taken before it started, adding up the
                ' bytes actually returned by each read.
                intBytesInCurrentBlock = fsInput.Read(bytBuffer, 0, 4096)
                csCryptoStream.Write(bytBuffer, 0, intBytesInCurrentBlock)
                lngBytesProcessed = lngBytesProcessed + intBytesInCurrentBlock
            End While

            ' Closing the crypto stream writes the final block
            csCryptoStream.Close()
            ' The crypto stream is closed before the file streams so its final padded block
            ' reaches the output.
            fsInput.Close()
            fsOutput.Close()

            ' After encrypting, delete the input file.
            If Direction = CryptoAction.ActionEncrypt Then
                Dim fiFileToRemove As New System.IO.FileInfo(strInputFile)
                fiFileToRemove.Delete()
            End If

            ' After decrypting, delete the input file.
            If Direction = CryptoAction.ActionDecrypt Then
                Dim fiFileToRemove As New System.IO.FileInfo(strInputFile)
                fiFileToRemove.Delete()
            End If

        Catch exFile As Exception When Err.Number = 53
            ' This error is shown and not rethrown, so EncryptFile and DecryptFile carry on with
            ' their copy-back steps.
            MsgBox("Please check to make sure the path and filename" & "are correct and if the file exists.", MsgBoxStyle.Exclamation, "Invalid Path or Filename")
        Catch ex As Exception
            fsInput.Close()
            fsOutput.Close()
            ' In both directions the partial output is deleted and the error rethrown, with the
            ' input left in place; encryption also shows a message first.
            If Direction = CryptoAction.ActionDecrypt Then
                ' On a decryption failure, delete the output file and pass the error on.
                Dim fiFileToRemove As New System.IO.FileInfo(strOutputFile)
                fiFileToRemove.Delete()
                Throw ex
            Else
                ' On an encryption failure, delete the output file.
                Dim fiFileToRemove As New System.IO.FileInfo(strOutputFile)
                fiFileToRemove.Delete()
                MsgBox("This file cannot be encrypted.", _
                MsgBoxStyle.Exclamation, "Invalid File")
                Throw ex
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Encrypts a file in place. The ciphertext goes to strOutputFile and the input is deleted,
    ''' then the ciphertext is copied back under the input's name and the temporary file removed.
    ''' For example, "NodesDesktop.xml" plus "NodesDesktop.xml_Mod" leaves only an encrypted
    ''' "NodesDesktop.xml".
    ''' </summary>
    Sub EncryptFile(ByVal strInputFile As String, ByVal strOutputFile As String)
        Try

            ' Create key and IV from password
            Dim bytKey() As Byte = CreateKey(sSecretKey)
            Dim bytIV() As Byte = CreateIV(sSecretKey)

            EncryptOrDecryptFile(strInputFile, strOutputFile, bytKey, bytIV, CryptoAction.ActionEncrypt)

            File.Delete(strInputFile)
            File.Copy(strOutputFile, strInputFile)
            File.Delete(strOutputFile)

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Decrypts a file in place, using the same temporary-file swap as EncryptFile.
    ''' </summary>
    Sub DecryptFile(ByVal strInputFile As String, ByVal strOutputFile As String)
        Try
            Dim HashProblem As Boolean = False

            ' Create key and IV from password
            Dim bytKey() As Byte = CreateKey(sSecretKey)
            Dim bytIV() As Byte = CreateIV(sSecretKey)

            Try
                EncryptOrDecryptFile(strInputFile, strOutputFile, bytKey, bytIV, CryptoAction.ActionDecrypt)
            Catch exer As Exception When Err.Number = 5
                HashProblem = True
                Call EncryptFile(strInputFile, strOutputFile)
                Call DecryptFile(strInputFile, strOutputFile)
            End Try

            If Not HashProblem Then
                File.Delete(strInputFile)
                File.Copy(strOutputFile, strInputFile)
                File.Delete(strOutputFile)
            End If

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Turns each character into its ANSI code with Asc, hashes the bytes with SHA-512 (64 bytes)
    ''' and keeps bytes 0–31 as the 256-bit key. The same input always gives the same key.
    ''' </summary>
    Private Function CreateKey(ByVal strPassword As String) As Byte()

        Dim bytPassword() As Byte
        Dim bytTemp() As Byte
        Dim bytKey(31) As Byte

        Dim chPassword() As Char = CType(strPassword, Char())
        Dim ubPasswordSize As Integer = chPassword.GetUpperBound(0)

        ReDim bytPassword(ubPasswordSize)

        For intCount As Integer = 0 To ubPasswordSize
            bytPassword(intCount) = CType(Asc(chPassword(intCount)), Byte)
        Next

        Dim mySHA512 As New System.Security.Cryptography.SHA512Managed

        ' hash the password
        bytTemp = mySHA512.ComputeHash(bytPassword)

        ' (Use the first 32 bytes of the hash for the key.)
        For intCount As Integer = 0 To 31
            bytKey(intCount) = bytTemp(intCount)
        Next

        Return bytKey

    End Function

    ''' <summary>
    ''' Uses the same hash as CreateKey but keeps bytes 32–47, so the 16-byte IV never overlaps the
    ''' key. Key and IV are fixed for every run and every file.
    ''' </summary>
    Private Function CreateIV(ByVal strPassword As String) As Byte()

        Dim bytPassword() As Byte
        Dim bytTemp() As Byte
        Dim bytIV(15) As Byte

        Dim chPassword() As Char = CType(strPassword, Char())
        Dim ubPasswordSize As Integer = chPassword.GetUpperBound(0)

        ReDim bytPassword(ubPasswordSize)

        For intCount As Integer = 0 To ubPasswordSize
            bytPassword(intCount) = CType(Asc(chPassword(intCount)), Byte)
        Next

        Dim mySHA512 As New System.Security.Cryptography.SHA512Managed

        ' hash the password
        bytTemp = mySHA512.ComputeHash(bytPassword)

        ' (Read the next 16 bytes for the IV.)
        For intCount As Integer = 32 To 47
            bytIV(intCount - 32) = bytTemp(intCount)
        Next

        Return bytIV

    End Function

    ''' <summary>
    ''' Encodes the text as UTF-7 bytes, encrypts them with RSA using PKCS#1 v1.5 padding (False
    ''' disables OAEP) and returns Base64. Input longer than the key size allows throws
    ''' CryptographicException.
    ''' </summary>
    Private Function Encriptar(ByVal Texto As String) As String
        Try
            ' Convert the string into an array of Bytes
            Dim bytes() As Byte = ue.GetBytes(Texto)
            Dim bytesEncriptados() As Byte
            ' Encrypt the bytes
            bytesEncriptados = Crypto.Encrypt(bytes, False)
            ' Convert bytes back to string
            Dim Resultado As String = Convert.ToBase64String(bytesEncriptados)
            Return Resultado
        Catch ex As Exception
            Throw ex
        End Try

    End Function

    ''' <summary>
    ''' Reverses Encriptar: Base64 decode, RSA decrypt without OAEP, then UTF-7 decode; only text
    ''' encrypted with the same key pair decrypts.
    ''' </summary>
    Private Function Desencriptar(ByVal Texto As String) As String
        Try
            Dim bytesDesencriptados() As Byte
            ' Decrypt the bytes into a new byte array
            bytesDesencriptados = Crypto.Decrypt(Convert.FromBase64String(Texto), False)
            ' Get the string value from the decrypted bytes
            Dim Resultado As String = ue.GetString(bytesDesencriptados)
            Return Resultado

        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' A parameterless RSACryptoServiceProvider gets a new random key pair, so Encriptar output can
    ''' only be reversed by this instance in this process.
    ''' </summary>
    Private Crypto As New System.Security.Cryptography.RSACryptoServiceProvider()
    Private ue As New System.Text.UTF7Encoding()
    Private Const sSecretKey As String = "Password"
    Private fsInput As System.IO.FileStream
    Private fsOutput As System.IO.FileStream
    ''' <summary>
    ''' Selects which transform EncryptOrDecryptFile builds and whether it shows a message on
    ''' failure.
    ''' </summary>
    Private Enum CryptoAction
        ActionEncrypt = 1
        ActionDecrypt = 2
    End Enum
#End Region

End Module
