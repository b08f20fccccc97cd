' Remplacement, écrit pour ce programme, des contrôles du VB Power Pack :
' un Panel dont le fond est peint par un dégradé.

Public Class BlendPanel
    Inherits Panel

    Private _blend As BlendFill

    Public Sub New()
        SetStyle(ControlStyles.ResizeRedraw, True)
    End Sub

    Public Property Blend() As BlendFill
        Get
            Return _blend
        End Get
        Set(ByVal value As BlendFill)
            _blend = value
            Invalidate()
        End Set
    End Property

    Protected Overrides Sub OnPaintBackground(ByVal e As PaintEventArgs)
        If _blend Is Nothing Then
            MyBase.OnPaintBackground(e)
        Else
            _blend.Remplir(e.Graphics, ClientRectangle)
        End If
    End Sub

End Class
