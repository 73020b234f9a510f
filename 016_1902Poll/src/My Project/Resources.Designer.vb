Namespace My.Resources

    ''' <summary>
    ''' The images of the project's Resources.resx: the DI lamps' Red (input high) and Gray (low).
    ''' </summary>
    <Global.Microsoft.VisualBasic.HideModuleName()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then
                    resourceMan = New Global.System.Resources.ResourceManager("_1902Poll.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property Red() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Red"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Gray() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Gray"), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
