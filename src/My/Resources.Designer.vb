Namespace My.Resources

    '''<summary>
    '''  A strongly-typed resource class, for looking up the images of Resources.resx.
    '''</summary>
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("BriveVia.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property all_states_slave() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("all_states_slave"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property label() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("label"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property master_slave() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("master_slave"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property service() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("service"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property servicemode_slow() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("servicemode_slow"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property slave_master() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("slave_master"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property sync() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("sync"), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
