Option Strict On
Option Explicit On

Imports System.Net

''' <summary>
''' These fields are process-wide and shared by every form. Nothing in this module assigns them, so
''' each starts as Nothing or False until set elsewhere. ProxyPort is held as text, and ProxyUser
''' and ProxyPass only matter when ProxyAuthenticate is True.
''' </summary>
Module AppModule

#Region "ProtoBuildEdit"

    ''' <summary>
    ''' valor de login
    ''' </summary>
    ''' <remarks></remarks>
    Public _LoginForm As LoginFrm

    ''' <summary>
    ''' formulario de menu
    ''' </summary>
    ''' <remarks></remarks>
    Public _MenuFrm As MainForm

    ''' <summary>
    ''' Diccionario de datos
    ''' </summary>
    ''' <remarks></remarks>
    Public _HashTables As Hashtable

#End Region

#Region "Proxy"

    ''' <summary>
    ''' Si la coneccion a internet se necesita usar un proxy server 
    ''' </summary>
    ''' <remarks></remarks>
    Public UseProxy As Boolean

    ''' <summary>
    ''' IP del proxy server
    ''' </summary>
    ''' <remarks></remarks>
    Public ProxyUrl As String

    ''' <summary>
    ''' puerto del proxy server
    ''' </summary>
    ''' <remarks></remarks>
    Public ProxyPort As String

    ''' <summary>
    ''' indica si el proxy server requiere autenticacion
    ''' </summary>
    ''' <remarks></remarks>
    Public ProxyAuthenticate As Boolean

    ''' <summary>
    ''' usuario para la autenticacion del proxy server
    ''' </summary>
    ''' <remarks></remarks>
    Public ProxyUser As String

    ''' <summary>
    ''' password para la autenticacion del proxy server
    ''' </summary>
    ''' <remarks></remarks>
    Public ProxyPass As String

    ''' <summary>
    ''' objeto web proxy
    ''' </summary>
    ''' <remarks></remarks>
    Public WebProxy As IWebProxy

#End Region

End Module
