Option Strict On
Option Explicit On

Namespace My.Resources

    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "16.0.0.0"),
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Private resourceCulture As Global.System.Globalization.CultureInfo

        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("EVRILIN.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>
        Friend Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set(ByVal value As Global.System.Globalization.CultureInfo)
                resourceCulture = value
            End Set
        End Property

        ''' <summary>开关_合: Bitmap</summary>
        Friend ReadOnly Property 开关_合() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("开关_合", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>开关_断: Bitmap</summary>
        Friend ReadOnly Property 开关_断() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("开关_断", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>Red_Light: Bitmap</summary>
        Friend ReadOnly Property Red_Light() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Red_Light", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>Red_Ulight: Bitmap</summary>
        Friend ReadOnly Property Red_Ulight() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Red_Ulight", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>Green_Light: Bitmap</summary>
        Friend ReadOnly Property Green_Light() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Green_Light", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>Green_Ulight: Bitmap</summary>
        Friend ReadOnly Property Green_Ulight() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Green_Ulight", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>Yellow_Light: Bitmap</summary>
        Friend ReadOnly Property Yellow_Light() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Yellow_Light", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>Yellow_Ulight: Bitmap</summary>
        Friend ReadOnly Property Yellow_Ulight() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Yellow_Ulight", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>LED_Light_G: Bitmap</summary>
        Friend ReadOnly Property LED_Light_G() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("LED_Light_G", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>LED_Ulight_G: Bitmap</summary>
        Friend ReadOnly Property LED_Ulight_G() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("LED_Ulight_G", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>急停_合: Bitmap</summary>
        Friend ReadOnly Property 急停_合() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("急停_合", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>急停_断: Bitmap</summary>
        Friend ReadOnly Property 急停_断() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("急停_断", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>睁眼: Bitmap</summary>
        Friend ReadOnly Property 睁眼() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("睁眼", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>闭眼: Bitmap</summary>
        Friend ReadOnly Property 闭眼() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("闭眼", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>通讯连接: Bitmap</summary>
        Friend ReadOnly Property 通讯连接() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("通讯连接", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>通讯故障: Bitmap</summary>
        Friend ReadOnly Property 通讯故障() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("通讯故障", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>通讯正常: Bitmap</summary>
        Friend ReadOnly Property 通讯正常() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("通讯正常", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>C_tools: Bitmap</summary>
        Friend ReadOnly Property C_tools() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("C_tools", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>E_tools: Bitmap</summary>
        Friend ReadOnly Property E_tools() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("E_tools", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>曲线: Bitmap</summary>
        Friend ReadOnly Property 曲线() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("曲线", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
