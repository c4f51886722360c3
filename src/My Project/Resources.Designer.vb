Namespace My.Resources

    ''' <summary>
    ''' The toolbar and page images, read from Resources.resx.
    ''' </summary>
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then
                    resourceMan = New Global.System.Resources.ResourceManager("MELTEDOR.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property About() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("About"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property AboutMELTEDOR() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("AboutMELTEDOR"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Add() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Add"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property AudioChannels() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("AudioChannels"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property AudioVolume() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("AudioVolume"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Clear() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Clear"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Convert() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Convert"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Lock() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Lock"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Options() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Options"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Play() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Play"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Profiles() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Profiles"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Remove() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Remove"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Settings() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Settings"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Threading() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Threading"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property TimePartial() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("TimePartial"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Unlock() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Unlock"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property VideoSize() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("VideoSize"), Global.System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
