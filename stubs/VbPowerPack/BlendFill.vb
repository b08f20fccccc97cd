' Remplacement, écrit pour ce programme, des contrôles du VB Power Pack :
' le dégradé qui peint le fond d'un BlendPanel ou le titre d'un TaskFrame.
Imports System.Drawing.Drawing2D

Public Enum BlendStyle
    None
    Horizontal
    LinearUp
End Enum

Public Class BlendFill

    Private ReadOnly _style As BlendStyle
    Private ReadOnly _debut As Color
    Private ReadOnly _fin As Color

    Public Sub New(ByVal style As BlendStyle, ByVal startColor As Color, ByVal endColor As Color)
        _style = style
        _debut = startColor
        _fin = endColor
    End Sub

    'None remplit de la première couleur, Horizontal va de gauche à droite, LinearUp de bas en haut
    Friend Sub Remplir(ByVal g As Graphics, ByVal zone As Rectangle)
        If zone.Width <= 0 OrElse zone.Height <= 0 Then Return
        Dim pinceau As Brush
        Select Case _style
            Case BlendStyle.Horizontal
                pinceau = New LinearGradientBrush(zone, _debut, _fin, LinearGradientMode.Horizontal)
            Case BlendStyle.LinearUp
                pinceau = New LinearGradientBrush(zone, _fin, _debut, LinearGradientMode.Vertical)
            Case Else
                pinceau = New SolidBrush(_debut)
        End Select
        g.FillRectangle(pinceau, zone)
        pinceau.Dispose()
    End Sub

End Class
