Namespace My.Resources

    ''' <summary>
    ''' The program's images, read from My Project\Resources.resx. Every one is a blank placeholder
    ''' for missing art.
    ''' </summary>
    <Global.Microsoft.VisualBasic.HideModuleName()>
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then resourceMan = New Global.System.Resources.ResourceManager("EuroSinging5.Resources", GetType(Resources).Assembly)
                Return resourceMan
            End Get
        End Property

        Friend Property Culture() As Global.System.Globalization.CultureInfo

        Friend ReadOnly Property add16() As Bitmap
            Get
                Return CType(ResourceManager.GetObject("add16", Culture), Bitmap)
            End Get
        End Property

        Friend ReadOnly Property add32() As Bitmap
            Get
                Return CType(ResourceManager.GetObject("add32", Culture), Bitmap)
            End Get
        End Property

        Friend ReadOnly Property addfromdisc32() As Bitmap
            Get
                Return CType(ResourceManager.GetObject("addfromdisc32", Culture), Bitmap)
            End Get
        End Property

        Friend ReadOnly Property addfromweb32() As Bitmap
            Get
                Return CType(ResourceManager.GetObject("addfromweb32", Culture), Bitmap)
            End Get
        End Property

        Friend ReadOnly Property arrowleft32() As Bitmap
            Get
                Return CType(ResourceManager.GetObject("arrowleft32", Culture), Bitmap)
            End Get
        End Property

        Friend ReadOnly Property arrowright32() As Bitmap
            Get
                Return CType(ResourceManager.GetObject("arrowright32", Culture), Bitmap)
            End Get
        End Property

        Friend ReadOnly Property browse16() As Bitmap
            Get
                Return CType(ResourceManager.GetObject("browse16", Culture), Bitmap)
            End Get
        End Property

        Friend ReadOnly Property cancel32() As Bitmap
            Get
                Return CType(ResourceManager.GetObject("cancel32", Culture), Bitmap)
            End Get
        End Property

        Friend ReadOnly Property clear16() As Bitmap
            Get
                Return CType(ResourceManager.GetObject("clear16", Culture), Bitmap)
            End Get
        End Property

        Friend ReadOnly Property contest16() As Bitmap
            Get
                Return CType(ResourceManager.GetObject("contest16", Culture), Bitmap)
            End Get
        End Property

        Friend ReadOnly Property copy16() As Bitmap
            Get
                Return CType(ResourceManager.GetObject("copy16", Culture), Bitmap)
            End Get
        End Property

        Friend ReadOnly Property countries16() As Bitmap
            Get
                Return CType(ResourceManager.GetObject("countries16", Culture), Bitmap)
            End Get
        End Property

        Friend ReadOnly Property delete16() As Bitmap
            Get
                Return CType(ResourceManager.GetObject("delete16", Culture), Bitmap)
            End Get
        End Property

        Friend ReadOnly Property delete32() As Bitmap
            Get
                Return CType(ResourceManager.GetObject("delete32", Culture), Bitmap)
            End Get
        End Property

        Friend ReadOnly Property edit16() As Bitmap
            Get
                Return CType(ResourceManager.GetObject("edit16", Culture), Bitmap)
            End Get
        End Property

        Friend ReadOnly Property edit32() As Bitmap
            Get
                Return CType(ResourceManager.GetObject("edit32", Culture), Bitmap)
            End Get
        End Property

        Friend ReadOnly Property editinfo32() As Bitmap
            Get
                Return CType(ResourceManager.GetObject("editinfo32", Culture), Bitmap)
            End Get
        End Property

        Friend ReadOnly Property facebook48() As Bitmap
            Get
                Return CType(ResourceManager.GetObject("facebook48", Culture), Bitmap)
            End Get
        End Property

        Friend ReadOnly Property facebook48inactive() As Bitmap
            Get
                Return CType(ResourceManager.GetObject("facebook48inactive", Culture), Bitmap)
            End Get
        End Property

        Friend ReadOnly Property filter16() As Bitmap
            Get
                Return CType(ResourceManager.GetObject("filter16", Culture), Bitmap)
            End Get
        End Property

        Friend ReadOnly Property instagram32() As Bitmap
            Get
                Return CType(ResourceManager.GetObject("instagram32", Culture), Bitmap)
            End Get
        End Property

        Friend ReadOnly Property instagram32inactive() As Bitmap
            Get
                Return CType(ResourceManager.GetObject("instagram32inactive", Culture), Bitmap)
            End Get
        End Property

        Friend ReadOnly Property local16() As Bitmap
            Get
                Return CType(ResourceManager.GetObject("local16", Culture), Bitmap)
            End Get
        End Property

        Friend ReadOnly Property movedown16() As Bitmap
            Get
                Return CType(ResourceManager.GetObject("movedown16", Culture), Bitmap)
            End Get
        End Property

        Friend ReadOnly Property moveup16() As Bitmap
            Get
                Return CType(ResourceManager.GetObject("moveup16", Culture), Bitmap)
            End Get
        End Property

        Friend ReadOnly Property music32() As Bitmap
            Get
                Return CType(ResourceManager.GetObject("music32", Culture), Bitmap)
            End Get
        End Property

        Friend ReadOnly Property noartistphoto256() As Bitmap
            Get
                Return CType(ResourceManager.GetObject("noartistphoto256", Culture), Bitmap)
            End Get
        End Property

        Friend ReadOnly Property noartistphoto32() As Bitmap
            Get
                Return CType(ResourceManager.GetObject("noartistphoto32", Culture), Bitmap)
            End Get
        End Property

        Friend ReadOnly Property noimage1() As Bitmap
            Get
                Return CType(ResourceManager.GetObject("noimage1", Culture), Bitmap)
            End Get
        End Property

        Friend ReadOnly Property noimage2() As Bitmap
            Get
                Return CType(ResourceManager.GetObject("noimage2", Culture), Bitmap)
            End Get
        End Property

        Friend ReadOnly Property official48() As Bitmap
            Get
                Return CType(ResourceManager.GetObject("official48", Culture), Bitmap)
            End Get
        End Property

        Friend ReadOnly Property official48inactive() As Bitmap
            Get
                Return CType(ResourceManager.GetObject("official48inactive", Culture), Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ok16() As Bitmap
            Get
                Return CType(ResourceManager.GetObject("ok16", Culture), Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ok32() As Bitmap
            Get
                Return CType(ResourceManager.GetObject("ok32", Culture), Bitmap)
            End Get
        End Property

        Friend ReadOnly Property playlistvideo16() As Bitmap
            Get
                Return CType(ResourceManager.GetObject("playlistvideo16", Culture), Bitmap)
            End Get
        End Property

        Friend ReadOnly Property preview32() As Bitmap
            Get
                Return CType(ResourceManager.GetObject("preview32", Culture), Bitmap)
            End Get
        End Property

        Friend ReadOnly Property print32() As Bitmap
            Get
                Return CType(ResourceManager.GetObject("print32", Culture), Bitmap)
            End Get
        End Property

        Friend ReadOnly Property printpreview32() As Bitmap
            Get
                Return CType(ResourceManager.GetObject("printpreview32", Culture), Bitmap)
            End Get
        End Property

        Friend ReadOnly Property refresh32() As Bitmap
            Get
                Return CType(ResourceManager.GetObject("refresh32", Culture), Bitmap)
            End Get
        End Property

        Friend ReadOnly Property save32() As Bitmap
            Get
                Return CType(ResourceManager.GetObject("save32", Culture), Bitmap)
            End Get
        End Property

        Friend ReadOnly Property search32() As Bitmap
            Get
                Return CType(ResourceManager.GetObject("search32", Culture), Bitmap)
            End Get
        End Property

        Friend ReadOnly Property selectall16() As Bitmap
            Get
                Return CType(ResourceManager.GetObject("selectall16", Culture), Bitmap)
            End Get
        End Property

        Friend ReadOnly Property selectnone16() As Bitmap
            Get
                Return CType(ResourceManager.GetObject("selectnone16", Culture), Bitmap)
            End Get
        End Property

        Friend ReadOnly Property slideshow16() As Bitmap
            Get
                Return CType(ResourceManager.GetObject("slideshow16", Culture), Bitmap)
            End Get
        End Property

        Friend ReadOnly Property slideshow32() As Bitmap
            Get
                Return CType(ResourceManager.GetObject("slideshow32", Culture), Bitmap)
            End Get
        End Property

        Friend ReadOnly Property slideshowvideo321() As Bitmap
            Get
                Return CType(ResourceManager.GetObject("slideshowvideo321", Culture), Bitmap)
            End Get
        End Property

        Friend ReadOnly Property twitter48() As Bitmap
            Get
                Return CType(ResourceManager.GetObject("twitter48", Culture), Bitmap)
            End Get
        End Property

        Friend ReadOnly Property twitter48inactive() As Bitmap
            Get
                Return CType(ResourceManager.GetObject("twitter48inactive", Culture), Bitmap)
            End Get
        End Property

        Friend ReadOnly Property web16() As Bitmap
            Get
                Return CType(ResourceManager.GetObject("web16", Culture), Bitmap)
            End Get
        End Property

        Friend ReadOnly Property winamp16() As Bitmap
            Get
                Return CType(ResourceManager.GetObject("winamp16", Culture), Bitmap)
            End Get
        End Property

        Friend ReadOnly Property youtube1_16() As Bitmap
            Get
                Return CType(ResourceManager.GetObject("youtube1_16", Culture), Bitmap)
            End Get
        End Property

        Friend ReadOnly Property youtube2_16() As Bitmap
            Get
                Return CType(ResourceManager.GetObject("youtube2_16", Culture), Bitmap)
            End Get
        End Property

    End Module
End Namespace
