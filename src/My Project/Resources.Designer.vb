Namespace My.Resources
    Friend Module Resources
        Private resourceMan As Global.System.Resources.ResourceManager
        Private resourceCulture As Global.System.Globalization.CultureInfo

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then
                    resourceMan = New Global.System.Resources.ResourceManager("CLIENTE.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set(ByVal value As Global.System.Globalization.CultureInfo)
                resourceCulture = value
            End Set
        End Property

        ' Stored as bytes (ResXFileRef to Byte()): dotnet build embeds only strings and byte arrays without System.Resources.Extensions.
        Friend ReadOnly Property melvarix_logo() As Global.System.Drawing.Bitmap
            Get
                Return New Global.System.Drawing.Bitmap(New Global.System.IO.MemoryStream(CType(ResourceManager.GetObject("melvarix_logo", resourceCulture), Byte())))
            End Get
        End Property
    End Module
End Namespace
