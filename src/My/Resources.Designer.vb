Option Strict On
Option Explicit On

Namespace My.Resources

    '''<summary>
    '''  The program's images (My.Resources.X and My.Resources.Resources.X), read from Resources.resx.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "16.0.0.0"), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("mitaro.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property Help() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Help"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ok() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("ok"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property verwijder16() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("verwijder16"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property crystal() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("crystal"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property pen() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("pen"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property BINOCULR() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("BINOCULR"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Add16() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Add16"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property excel16() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("excel16"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property CalculatorHS() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("CalculatorHS"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property valviria() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("valviria"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property pdf16() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("pdf16"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property pen16() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("pen16"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property u4agresso_16x16() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("u4agresso_16x16"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property u4knop_32x32() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("u4knop_32x32"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property amplusnw() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("amplusnw"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Help16() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Help16"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ActualSizeHS() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("ActualSizeHS"), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
