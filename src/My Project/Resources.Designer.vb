Namespace My.Resources
    ' The program's images (blank placeholders where the art is missing) and its hidden cursor.
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module Resources
        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("ValvaTro.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property hiddenCursor() As Byte()
            Get
                Return CType(ResourceManager.GetObject("hiddenCursor"), Byte())
            End Get
        End Property

        Friend ReadOnly Property _exit() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_exit"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _stop() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_stop"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property aspectratio() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("aspectratio"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bookmarksmall() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("bookmarksmall"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property cast() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("cast"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property channel_manager() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("channel_manager"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property donate() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("donate"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property download() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("download"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property epg() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("epg"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fast_forward() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("fast_forward"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property full_screen() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("full_screen"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property help() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("help"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property hiddensmall() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("hiddensmall"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property lockedsmall() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("lockedsmall"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property logo() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("logo"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property movies() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("movies"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property mute() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("mute"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property pause() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("pause"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property play() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("play"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property pop_out() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("pop_out"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property recording() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("recording"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property recording1() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("recording1"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property refresh() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("refresh"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property rewind() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("rewind"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property search() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("search"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property settings() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("settings"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property sound() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("sound"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property sub_warning() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("sub_warning"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property thumbs_down() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("thumbs_down"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property thumbs_up() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("thumbs_up"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property tv_live() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("tv_live"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property tv_series() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("tv_series"), Global.System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
