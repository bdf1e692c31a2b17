Namespace My.Resources

    ''' <summary>
    ''' The resources of every board window, read from My Project\Resources.resx.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "4.0.0.0"),
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Private resourceCulture As Global.System.Globalization.CultureInfo

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("PentoMIMO.Resources", GetType(Resources).Assembly)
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

        Friend ReadOnly Property pentoMIMO_title_for_all() As String
            Get
                Return ResourceManager.GetString("pentoMIMO_title_for_all", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property pentoMIMO11_title() As String
            Get
                Return ResourceManager.GetString("pentoMIMO11_title", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property pentoMIMO11_col() As String
            Get
                Return ResourceManager.GetString("pentoMIMO11_col", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property pentoMIMO11_row() As String
            Get
                Return ResourceManager.GetString("pentoMIMO11_row", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property pentoMIMO11_map() As String
            Get
                Return ResourceManager.GetString("pentoMIMO11_map", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property pentoMIMO11_notused() As String
            Get
                Return ResourceManager.GetString("pentoMIMO11_notused", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property pentoMIMO12_title() As String
            Get
                Return ResourceManager.GetString("pentoMIMO12_title", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property pentoMIMO12_col() As String
            Get
                Return ResourceManager.GetString("pentoMIMO12_col", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property pentoMIMO12_row() As String
            Get
                Return ResourceManager.GetString("pentoMIMO12_row", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property pentoMIMO12_map() As String
            Get
                Return ResourceManager.GetString("pentoMIMO12_map", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property pentoMIMO12_notused() As String
            Get
                Return ResourceManager.GetString("pentoMIMO12_notused", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property pentoMIMO51_title() As String
            Get
                Return ResourceManager.GetString("pentoMIMO51_title", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property pentoMIMO51_col() As String
            Get
                Return ResourceManager.GetString("pentoMIMO51_col", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property pentoMIMO51_row() As String
            Get
                Return ResourceManager.GetString("pentoMIMO51_row", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property pentoMIMO51_map() As String
            Get
                Return ResourceManager.GetString("pentoMIMO51_map", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property pentoMIMO51_notused() As String
            Get
                Return ResourceManager.GetString("pentoMIMO51_notused", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property pentoMIMO52_title() As String
            Get
                Return ResourceManager.GetString("pentoMIMO52_title", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property pentoMIMO52_col() As String
            Get
                Return ResourceManager.GetString("pentoMIMO52_col", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property pentoMIMO52_row() As String
            Get
                Return ResourceManager.GetString("pentoMIMO52_row", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property pentoMIMO52_map() As String
            Get
                Return ResourceManager.GetString("pentoMIMO52_map", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property pentoMIMO52_notused() As String
            Get
                Return ResourceManager.GetString("pentoMIMO52_notused", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property pentoMIMO53_title() As String
            Get
                Return ResourceManager.GetString("pentoMIMO53_title", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property pentoMIMO53_col() As String
            Get
                Return ResourceManager.GetString("pentoMIMO53_col", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property pentoMIMO53_row() As String
            Get
                Return ResourceManager.GetString("pentoMIMO53_row", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property pentoMIMO53_map() As String
            Get
                Return ResourceManager.GetString("pentoMIMO53_map", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property pentoMIMO53_notused() As String
            Get
                Return ResourceManager.GetString("pentoMIMO53_notused", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property pentoMIMO54_title() As String
            Get
                Return ResourceManager.GetString("pentoMIMO54_title", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property pentoMIMO54_col() As String
            Get
                Return ResourceManager.GetString("pentoMIMO54_col", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property pentoMIMO54_row() As String
            Get
                Return ResourceManager.GetString("pentoMIMO54_row", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property pentoMIMO54_map() As String
            Get
                Return ResourceManager.GetString("pentoMIMO54_map", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property pentoMIMO54_notused() As String
            Get
                Return ResourceManager.GetString("pentoMIMO54_notused", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property pentoMIMO_library() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("pentoMIMO_library", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property pentoMIMO11A_symbol() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("pentoMIMO11A_symbol", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property pentoMIMO12A_symbol() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("pentoMIMO12A_symbol", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property pentoMIMO51A_symbol() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("pentoMIMO51A_symbol", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property pentoMIMO52A_symbol() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("pentoMIMO52A_symbol", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property pentoMIMO53_symbol() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("pentoMIMO53_symbol", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property pentoMIMO54_symbol() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("pentoMIMO54_symbol", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property PentoMIMO11_backimage() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("PentoMIMO11_backimage", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property PentoMIMO12_backimage() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("PentoMIMO12_backimage", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property pentoMIMO51_backimage() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("pentoMIMO51_backimage", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property pentoMIMO52_backimage() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("pentoMIMO52_backimage", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property PentoMIMO53_backimage() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("PentoMIMO53_backimage", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property PentoMIMO54_backimage() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("PentoMIMO54_backimage", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property pentoMIMO11_icon() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("pentoMIMO11_icon", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property pentoMIMO_12A() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("pentoMIMO_12A", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
