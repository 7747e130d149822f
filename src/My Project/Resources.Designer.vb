Namespace My.Resources

    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then
                    resourceMan = New Global.System.Resources.ResourceManager("Koala_Edit.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property NewDocument() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("NewDocument"), System.Drawing.Bitmap)
            End Get
        End Property

    End Module

End Namespace
