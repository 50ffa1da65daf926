Imports System

Namespace My.Resources

    ''' <summary>
    ''' The part's resources: the path of the language file and the toolbar images.
    ''' </summary>
    <Global.Microsoft.VisualBasic.HideModuleName()>
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("SWInbound.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property langFile() As String
            Get
                Return ResourceManager.GetString("langFile")
            End Get
        End Property

        Friend ReadOnly Property TlsPrint_Image() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("TlsPrint_Image"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property exporttofile() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("exporttofile"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property exporttodatabase() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("exporttodatabase"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property BtnSearch_Image() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("BtnSearch_Image"), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
