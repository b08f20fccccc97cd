' Remplacement, écrit pour ce programme, des contrôles du VB Power Pack :
' un cadre de contrôles d'un TaskPane, qui le place sous son titre et le peint.
Imports System.Drawing.Imaging

Public Class TaskFrame
    Inherits Panel

    Private _image As Image
    Private _transparente As Color = Color.Empty
    Private _blendTitre As BlendFill
    Private _survol As Color = SystemColors.HotTrack
    Private _ouvert As Boolean = True

    Public Property Image() As Image
        Get
            Return _image
        End Get
        Set(ByVal value As Image)
            _image = value
        End Set
    End Property

    Public Property ImageTransparentColor() As Color
        Get
            Return _transparente
        End Get
        Set(ByVal value As Color)
            _transparente = value
        End Set
    End Property

    Public Property CaptionBlend() As BlendFill
        Get
            Return _blendTitre
        End Get
        Set(ByVal value As BlendFill)
            _blendTitre = value
        End Set
    End Property

    Public Property CaptionHighlightColor() As Color
        Get
            Return _survol
        End Get
        Set(ByVal value As Color)
            _survol = value
        End Set
    End Property

    'Fermé, le cadre cache son contenu et le TaskPane remonte les cadres suivants
    Public Property IsExpanded() As Boolean
        Get
            Return _ouvert
        End Get
        Set(ByVal value As Boolean)
            _ouvert = value
            Visible = value
            If Not (Parent Is Nothing) Then Parent.PerformLayout()
        End Set
    End Property

    'Peint le titre dans la zone que le TaskPane lui réserve au-dessus du cadre
    Friend Sub DessinerTitre(ByVal g As Graphics, ByVal zone As Rectangle, ByVal survole As Boolean)
        If Not (_blendTitre Is Nothing) Then _blendTitre.Remplir(g, zone)
        Dim x As Integer = zone.Left + 4
        If Not (_image Is Nothing) Then
            Dim cible As New Rectangle(x, zone.Top + (zone.Height - _image.Height) \ 2, _image.Width, _image.Height)
            Using attributs As New ImageAttributes
                If Not _transparente.IsEmpty Then attributs.SetColorKey(_transparente, _transparente)
                g.DrawImage(_image, cible, 0, 0, _image.Width, _image.Height, GraphicsUnit.Pixel, attributs)
            End Using
            x = cible.Right + 4
        End If
        Using police As New Font(Font, FontStyle.Bold)
            TextRenderer.DrawText(g, Text, police, New Rectangle(x, zone.Top, zone.Right - x, zone.Height), _
                                  If(survole, _survol, ForeColor), TextFormatFlags.VerticalCenter Or TextFormatFlags.EndEllipsis)
        End Using
    End Sub

End Class
