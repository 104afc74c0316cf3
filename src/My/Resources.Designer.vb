Namespace My.Resources

    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()>  _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        '''<summary>
        '''  Returns the cached ResourceManager instance used by this class.
        '''</summary>
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("SelteMex.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property _951_DeleteRed() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_951_DeleteRed"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property C__f() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("C__f"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property C_f() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("C_f"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fghfgh() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("fghfgh"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property VBf() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("VBf"), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
