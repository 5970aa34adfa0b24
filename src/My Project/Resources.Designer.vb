Namespace My.Resources
    ''' <summary>
    ''' The project's own resources (Resources.resx), read through one ResourceManager.
    ''' </summary>
    <Global.Microsoft.VisualBasic.HideModuleName()> _
    Friend Module Resources
        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then
                    resourceMan = New Global.System.Resources.ResourceManager("JalleRa.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property Word_Small() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Word_Small"), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
