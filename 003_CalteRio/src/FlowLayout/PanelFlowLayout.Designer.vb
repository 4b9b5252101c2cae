Namespace FlowLayout

Partial Public Class PanelFlowLayout
    Inherits System.Windows.Forms.Panel

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Override this just for safety. Normally, we don't need to dispose of 
        ' Members. But in case we add something in the future that needs disposing,
        ' don't forget to do it in Dispose(), which can be called by the user.
        If disposing Then
            If components IsNot Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    Private Sub InitializeComponent()
        components = New System.ComponentModel.Container
    End Sub

End Class

End Namespace
