Imports System
Imports System.IO
Imports System.Collections.Specialized
Imports System.Xml


''' <summary>
''' Application settings, read once from the configuration file into a shared collection.
''' </summary>
Public Class AppConfiguration

	Public Shared Settings As NameValueCollection

	''' <summary>
	''' Runs once, before Settings is first used; an exception here surfaces as
	''' TypeInitializationException and the class stays unusable afterwards.
	''' </summary>
	Shared Sub New()

		Call InitAppConfig()
        Call DecryptFile(AppConfigFile, AppConfigFileOut)

        If Not File.Exists(AppConfigFile) Then
			Throw New System.IO.FileNotFoundException(String.Format("Application configuration file '{0}' not found.", AppConfigFile))
		End If

		Dim appSettingsNodes As XmlNodeList
        Dim configFile = New XmlDocument()

        Try
            configFile.Load(AppConfigFile)

            appSettingsNodes = configFile.GetElementsByTagName("appSettings")
            Settings = New NameValueCollection()

            For Each appSettingNode As XmlNode In appSettingsNodes
                For Each element As XmlNode In appSettingNode.ChildNodes
                    ' Each element of appSettings (comments are skipped) needs key and value attributes;
                    ' a repeated key keeps both values, which are read back joined by a comma.
                    If element.NodeType = XmlNodeType.Element Then
                        Settings.Add(element.Attributes("key").Value, element.Attributes("value").Value)
                    End If
                Next
            Next

        Finally
        Call EncryptFile(AppConfigFile, AppConfigFileOut)
        End Try

    End Sub

End Class
