Namespace My.Resources
    ''' <summary>
    ''' Looks up the resources of Resources.resx: the default save, and the portraits h01 to h26
    ''' that are fetched by name.
    ''' </summary>
    Friend Module Resources
        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then
                    resourceMan = New Global.System.Resources.ResourceManager("战国无双2PC版全功能修改器.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property save() As Byte()
            Get
                Return CType(ResourceManager.GetObject("save"), Byte())
            End Get
        End Property
    End Module
End Namespace
