Namespace My.Resources

    ''' <summary>
    ''' The project's resources (My Project/Resources.resx, embedded as SWMain.Resources).
    ''' </summary>
    <Global.Microsoft.VisualBasic.HideModuleName()>
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then
                    resourceMan = New Global.System.Resources.ResourceManager("SWMain.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        ''' <summary>Path of the language .resx file that the forms read their texts from.</summary>
        Friend ReadOnly Property langFile() As String
            Get
                Return ResourceManager.GetString("langFile")
            End Get
        End Property

        Friend ReadOnly Property BuilderDialog_movedown1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("BuilderDialog_movedown1"), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
