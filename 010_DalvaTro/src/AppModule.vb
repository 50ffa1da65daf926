' Holds process-wide state as public module fields: the login and main form instances, a shared
' Hashtable, and proxy settings with an IWebProxy.
Imports System.Windows.Forms
Imports System.Net

Module AppModule
Public _LoginForm As LoginFrm
Public _MenuFrm As MainForm
Public _HashTables As Hashtable
    Public UseProxy As Boolean
    Public ProxyUrl As String
    Public ProxyPort As String
    Public ProxyAuthenticate As Boolean
    Public ProxyUser As String
    Public ProxyPass As String
    Public WebProxy As IWebProxy
End Module
