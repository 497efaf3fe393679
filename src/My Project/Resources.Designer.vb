Namespace My.Resources

    ''' <summary>
    ''' The program's images from Resources.resx (the backup light's three states).
    ''' </summary>
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("Gold__MyMemory_5.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property _24_antivirus_green() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_24_antivirus_green"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _24_antivirus_yellow() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_24_antivirus_yellow"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _24_antivirus_red() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_24_antivirus_red"), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
