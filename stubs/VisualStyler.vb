' Stand-in for SkinSoft's VisualStyler, a commercial skinning component that can't be had here.
' It skins nothing: the form keeps its plain look.
Namespace SkinSoft.VisualStyler
    Public Class VisualStyler
        Inherits System.ComponentModel.Component
        Implements System.ComponentModel.ISupportInitialize

        Public HostForm As Form
        Public License As Licensing.VisualStylerLicense

        Public Sub New(ByVal container As System.ComponentModel.IContainer)
            container.Add(Me)
        End Sub

        Public Sub LoadVisualStyle(ByVal Source As Object, ByVal StyleFileName As String)
        End Sub

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace

Namespace SkinSoft.VisualStyler.Licensing
    Public Class VisualStylerLicense
    End Class
End Namespace
