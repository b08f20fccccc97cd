''' <summary>
''' Shows the main MDI form modally, with the current principal's name appended to its user label.
''' </summary>
Public Class IUAffichage

    Friend Shared Sub AfficheFormulaireMDI()
        Dim formulaire As New frmMainMDI
        formulaire.lblUtilisateur.Text &= Threading.Thread.CurrentPrincipal.Identity.Name
        formulaire.ShowDialog()
    End Sub

End Class
