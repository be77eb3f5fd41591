'------------------------------------------------------------------------------
' Strongly typed access to My Project\Resources.resx (the installer's images).
'------------------------------------------------------------------------------


Namespace My.Resources

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(), _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("DranoBex.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property atualizar() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("atualizar"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property desinstalar() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("desinstalar"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Mitadex1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Mitadex1"), System.Drawing.Bitmap)
            End Get
        End Property

    End Module

End Namespace
