Option Strict On
Option Explicit On


Namespace My.Resources

    'Strongly typed access to My/Resources.resx: the two help pictures shown in Form2.
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(), _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("Wspolczynnik_Theila.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property theil_przeciaganie() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("theil_przeciaganie"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property theil_przeciaganie1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("theil_przeciaganie1"), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
