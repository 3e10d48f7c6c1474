Namespace My.Resources

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then
                    resourceMan = New Global.System.Resources.ResourceManager("StatManager.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property field_icon() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("field_icon"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property logo_small() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("logo_small"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property field_icon1000x1000Color() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("field_icon1000x1000Color"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property infield_only() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("infield_only"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property report() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("report"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property star_48() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("star_48"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property folder_48() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("folder_48"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property add_48() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("add_48"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property globe_48() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("globe_48"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property arrow_left_48() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("arrow_left_48"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property field() As System.Drawing.Icon
            Get
                Return CType(ResourceManager.GetObject("field"), System.Drawing.Icon)
            End Get
        End Property

        Friend ReadOnly Property update_db_1_1() As String
            Get
                Return ResourceManager.GetString("update_db_1_1")
            End Get
        End Property

        Friend ReadOnly Property update_db_1_2() As String
            Get
                Return ResourceManager.GetString("update_db_1_2")
            End Get
        End Property

        Friend ReadOnly Property update_db_1_3() As String
            Get
                Return ResourceManager.GetString("update_db_1_3")
            End Get
        End Property

        Friend ReadOnly Property update_db_2_0() As String
            Get
                Return ResourceManager.GetString("update_db_2_0")
            End Get
        End Property

        Friend ReadOnly Property update_db_2_1() As String
            Get
                Return ResourceManager.GetString("update_db_2_1")
            End Get
        End Property

        Friend ReadOnly Property update_db_3_0() As String
            Get
                Return ResourceManager.GetString("update_db_3_0")
            End Get
        End Property

        Friend ReadOnly Property update_db_4_0() As String
            Get
                Return ResourceManager.GetString("update_db_4_0")
            End Get
        End Property
    End Module
End Namespace
