Namespace My.Resources

    ''' <summary>
    ''' The images of Resources.resx, read through one ResourceManager.
    ''' </summary>
    <Global.Microsoft.VisualBasic.HideModuleName()> Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then
                    resourceMan = New Global.System.Resources.ResourceManager("PrintOnDemandProp.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property printEmail() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("printEmail"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property printAttachments() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("printAttachments"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property PrintBoth() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("PrintBoth"), System.Drawing.Bitmap)
            End Get
        End Property

    End Module

End Namespace
