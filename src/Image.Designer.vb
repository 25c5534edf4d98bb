Namespace My.Resources
    ''' <summary>
    ''' Strongly typed access to the circuit pictures and the logo in Image.resx.
    ''' </summary>
    Friend Module Image
        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then
                    resourceMan = New Global.System.Resources.ResourceManager("ResCapCalculator.Image", GetType(Image).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property _single() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_single"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _Series() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_Series"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _parallel() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_parallel"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _serialandparallel() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_serialandparallel"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bk() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("bk"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property RALNOVEX_Logo_266x60___BK() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("RALNOVEX_Logo_266x60___BK"), Global.System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
