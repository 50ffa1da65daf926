Option Strict On
Option Explicit On

Namespace My.Resources

    ''' <summary>
    ''' The part's own resources: the path of the language file the forms read their texts from,
    ''' and the search button's image.
    ''' </summary>
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("SWInventory.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property langFile() As String
            Get
                Return ResourceManager.GetString("langFile")
            End Get
        End Property

        Friend ReadOnly Property BtnSearch_Image() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("BtnSearch_Image"), Global.System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
