' Remplacement, écrit pour ce programme, des contrôles du VB Power Pack :
' un panneau défilant qui empile ses TaskFrame, chacun sous son titre.

Public Enum TaskFrameCornerStyle
    Sharp
End Enum

Public Class TaskPane
    Inherits Panel

    Private Const Marge As Integer = 12
    Private Const HauteurTitre As Integer = 32

    Private _coins As TaskFrameCornerStyle
    Private _survole As TaskFrame

    Public Sub New()
        SetStyle(ControlStyles.ResizeRedraw, True)
    End Sub

    'Sharp, le seul style utilisé, donne des coins carrés
    Public Property CornerStyle() As TaskFrameCornerStyle
        Get
            Return _coins
        End Get
        Set(ByVal value As TaskFrameCornerStyle)
            _coins = value
        End Set
    End Property

    'Empile les cadres à Marge l'un de l'autre, le corps de chacun sous son titre ; un cadre fermé ne garde que son titre
    Protected Overrides Sub OnLayout(ByVal e As LayoutEventArgs)
        Dim y As Integer = AutoScrollPosition.Y + Marge
        For Each cadre As TaskFrame In Controls.OfType(Of TaskFrame)()
            cadre.SetBounds(Marge, y + HauteurTitre, ClientSize.Width - 2 * Marge, cadre.Height)
            y += HauteurTitre + If(cadre.IsExpanded, cadre.Height, 0) + Marge
        Next
        MyBase.OnLayout(e)
        Invalidate()
    End Sub

    Private Function Titre(ByVal cadre As TaskFrame) As Rectangle
        Return New Rectangle(cadre.Left, cadre.Top - HauteurTitre, cadre.Width, HauteurTitre)
    End Function

    Private Function CadreSous(ByVal p As Point) As TaskFrame
        Return Controls.OfType(Of TaskFrame)().FirstOrDefault(Function(cadre) Titre(cadre).Contains(p))
    End Function

    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        MyBase.OnPaint(e)
        For Each cadre As TaskFrame In Controls.OfType(Of TaskFrame)()
            cadre.DessinerTitre(e.Graphics, Titre(cadre), cadre Is _survole)
        Next
    End Sub

    Protected Overrides Sub OnMouseMove(ByVal e As MouseEventArgs)
        MyBase.OnMouseMove(e)
        Survoler(CadreSous(e.Location))
    End Sub

    Protected Overrides Sub OnMouseLeave(ByVal e As EventArgs)
        MyBase.OnMouseLeave(e)
        Survoler(Nothing)
    End Sub

    Private Sub Survoler(ByVal cadre As TaskFrame)
        If cadre Is _survole Then Return
        _survole = cadre
        Cursor = If(cadre Is Nothing, Cursors.Default, Cursors.Hand)
        Invalidate()
    End Sub

    'Un clic sur le titre d'un cadre l'ouvre ou le ferme
    Protected Overrides Sub OnMouseClick(ByVal e As MouseEventArgs)
        MyBase.OnMouseClick(e)
        Dim cadre As TaskFrame = CadreSous(e.Location)
        If Not (cadre Is Nothing) Then cadre.IsExpanded = Not cadre.IsExpanded
    End Sub

End Class
