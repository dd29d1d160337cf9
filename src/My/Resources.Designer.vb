Option Strict On
Option Explicit On

Namespace My.Resources

    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "4.0.0.0"), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(), _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("renrifen.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Private Function GetImage(ByVal name As String) As Global.System.Drawing.Bitmap
            Return CType(ResourceManager.GetObject(name), Global.System.Drawing.Bitmap)
        End Function

        Friend ReadOnly Property BALANCE() As Global.System.Drawing.Bitmap
            Get
                Return GetImage("BALANCE")
            End Get
        End Property

        Friend ReadOnly Property Backup() As Global.System.Drawing.Bitmap
            Get
                Return GetImage("Backup")
            End Get
        End Property

        Friend ReadOnly Property Openingstock() As Global.System.Drawing.Bitmap
            Get
                Return GetImage("Openingstock")
            End Get
        End Property

        Friend ReadOnly Property android_img() As Global.System.Drawing.Bitmap
            Get
                Return GetImage("android_img")
            End Get
        End Property

        Friend ReadOnly Property connect() As Global.System.Drawing.Bitmap
            Get
                Return GetImage("connect")
            End Get
        End Property

        Friend ReadOnly Property mnu_back_3() As Global.System.Drawing.Bitmap
            Get
                Return GetImage("mnu_back_3")
            End Get
        End Property

        Friend ReadOnly Property reportopen() As Global.System.Drawing.Bitmap
            Get
                Return GetImage("reportopen")
            End Get
        End Property

        Friend ReadOnly Property success() As Global.System.Drawing.Bitmap
            Get
                Return GetImage("success")
            End Get
        End Property

        Friend ReadOnly Property xx() As Global.System.Drawing.Bitmap
            Get
                Return GetImage("xx")
            End Get
        End Property
    End Module
End Namespace
