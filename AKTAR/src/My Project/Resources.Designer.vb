Option Strict On
Option Explicit On

Namespace My.Resources

    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "4.0.0.0"), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(), _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("AKTAR.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property EXCEL3() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("EXCEL3"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property mail3() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("mail3"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property mail41() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("mail41"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property usb() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("usb"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property yaz1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("yaz1"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Zoom() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Zoom"), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
