''' <summary>
''' Main form whose Load handler sets its role buttons from the current principal's roles.
''' </summary>
Public Class frmMainMDI

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub frmMainMDI_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        IUSecurite.ActiveLaSecuritePourLesControlesDuFormulaireMDI(Me)
    End Sub

End Class
