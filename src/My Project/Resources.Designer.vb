Namespace My.Resources

    '''<summary>
    '''  The program's images: the DDS waveform pictures and the menu icons.
    '''</summary>
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then
                    resourceMan = New Global.System.Resources.ResourceManager("SmartLab.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property sine() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("sine"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property triangle() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("triangle"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property sawtooth() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("sawtooth"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property meander() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("meander"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property tab() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("tab"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property mix_audio() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("mix_audio"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _exit() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("exit"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property editcopy() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("editcopy"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property editpaste() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("editpaste"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property funct() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("funct"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property oscilloscope() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("oscilloscope"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property help() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("help"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property info() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("info"), Global.System.Drawing.Bitmap)
            End Get
        End Property

    End Module

End Namespace
