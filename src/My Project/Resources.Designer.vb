Namespace My.Resources

    ''' <summary>
    ''' The project's images, read by Form1.Designer. The art is missing: each is a blank placeholder.
    ''' </summary>
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Private resourceCulture As Global.System.Globalization.CultureInfo

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then
                    resourceMan = New Global.System.Resources.ResourceManager("MyDashboard.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property _next() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_next", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property back() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("back", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property refresh() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("refresh", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property settings1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("settings1", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property company30_transp() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("company30_transp", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property phone1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("phone1", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property task_32x32() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("task_32x32", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property select_recients_32x32() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("select_recients_32x32", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property doc_cvs_32x32() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("doc_cvs_32x32", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property vacancy32() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("vacancy32", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property meeting_32x32() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("meeting_32x32", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property users1_32x32() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("users1_32x32", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Candidate30_transp1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Candidate30_transp1", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property client30_transp() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("client30_transp", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
