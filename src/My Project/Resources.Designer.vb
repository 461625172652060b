Namespace My.Resources

    'The pictures and the icon lie in the Resources folder, embedded in the assembly under their
    'file names. They are blank placeholders for the missing art.
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private Function Resource(ByVal name As String) As Global.System.IO.Stream
            Return GetType(Resources).Assembly.GetManifestResourceStream(name)
        End Function

        Friend ReadOnly Property Youtube1() As Global.System.Drawing.Bitmap
            Get
                Return New Global.System.Drawing.Bitmap(Resource("Youtube1.png"))
            End Get
        End Property

        Friend ReadOnly Property Youtube_h() As Global.System.Drawing.Bitmap
            Get
                Return New Global.System.Drawing.Bitmap(Resource("Youtube_h.png"))
            End Get
        End Property

        Friend ReadOnly Property Youtube_c() As Global.System.Drawing.Bitmap
            Get
                Return New Global.System.Drawing.Bitmap(Resource("Youtube_c.png"))
            End Get
        End Property

        Friend ReadOnly Property Twitter() As Global.System.Drawing.Bitmap
            Get
                Return New Global.System.Drawing.Bitmap(Resource("Twitter.png"))
            End Get
        End Property

        Friend ReadOnly Property Twitter_h() As Global.System.Drawing.Bitmap
            Get
                Return New Global.System.Drawing.Bitmap(Resource("Twitter_h.png"))
            End Get
        End Property

        Friend ReadOnly Property Twitter_c() As Global.System.Drawing.Bitmap
            Get
                Return New Global.System.Drawing.Bitmap(Resource("Twitter_c.png"))
            End Get
        End Property

        Friend ReadOnly Property Tumblr() As Global.System.Drawing.Bitmap
            Get
                Return New Global.System.Drawing.Bitmap(Resource("Tumblr.png"))
            End Get
        End Property

        Friend ReadOnly Property Tumblr_h() As Global.System.Drawing.Bitmap
            Get
                Return New Global.System.Drawing.Bitmap(Resource("Tumblr_h.png"))
            End Get
        End Property

        Friend ReadOnly Property Tumblr_c() As Global.System.Drawing.Bitmap
            Get
                Return New Global.System.Drawing.Bitmap(Resource("Tumblr_c.png"))
            End Get
        End Property

        Friend ReadOnly Property blogger() As Global.System.Drawing.Bitmap
            Get
                Return New Global.System.Drawing.Bitmap(Resource("blogger.png"))
            End Get
        End Property

        Friend ReadOnly Property blogger_h() As Global.System.Drawing.Bitmap
            Get
                Return New Global.System.Drawing.Bitmap(Resource("blogger_h.png"))
            End Get
        End Property

        Friend ReadOnly Property blogger_c() As Global.System.Drawing.Bitmap
            Get
                Return New Global.System.Drawing.Bitmap(Resource("blogger_c.png"))
            End Get
        End Property

        Friend ReadOnly Property application_x_rar() As Byte()
            Get
                Dim data As New Global.System.IO.MemoryStream()
                Resource("application_x_rar.ico").CopyTo(data)
                Return data.ToArray()
            End Get
        End Property
    End Module
End Namespace
