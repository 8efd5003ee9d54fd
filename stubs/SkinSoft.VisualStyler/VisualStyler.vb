' Stand-in for the closed third-party skinning component SkinSoft.VisualStyler, which no registry
' serves. It holds only what the form's designer sets and calls; it paints no skin, and it makes and
' checks no licence key. The real assembly can take its place.
Namespace SkinSoft.VisualStyler
Public Enum TargetControls
    None = 0
End Enum

Public Class VisualStyler
    Inherits Component
    Implements ISupportInitialize

    Public Property HostForm As Form
    Public Property License As Licensing.VisualStylerLicense
    Public Property TargetControls As TargetControls

    Public Sub New(container As IContainer)
        container.Add(Me)
    End Sub

    ''' <summary>
    ''' Takes the name of a .vssf style; the stand-in has no skins, so the form keeps its own look.
    ''' </summary>
    Public Sub LoadVisualStyle(source As Object, styleName As String)
    End Sub

    Public Sub BeginInit() Implements ISupportInitialize.BeginInit
    End Sub

    Public Sub EndInit() Implements ISupportInitialize.EndInit
    End Sub
End Class
End Namespace

Namespace SkinSoft.VisualStyler.Licensing
Public Class VisualStylerLicense
End Class
End Namespace
