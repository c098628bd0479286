Option Strict On
Option Explicit On

Namespace My.Resources

    ''' <summary>
    '''  A strongly-typed resource class, for looking up the images in Resources.resx.
    ''' </summary>
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Private resourceCulture As Global.System.Globalization.CultureInfo

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("SmartINCardFileIntegration.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property Close() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Close", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property data_refresh() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("data_refresh", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property InCard() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("InCard", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property server_to_client() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("server_to_client", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property disk_blue_32() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("disk_blue_32", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property data_connection_32() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("data_connection_32", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property data_find_32() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("data_find_32", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property checks_32() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("checks_32", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property iCclientsocket_64() As System.Drawing.Icon
            Get
                Return CType(ResourceManager.GetObject("iCclientsocket_64", resourceCulture), System.Drawing.Icon)
            End Get
        End Property
    End Module
End Namespace
