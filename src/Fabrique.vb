Imports VBTour.Securite

Namespace Global.VBTour.Fabrique

    'Donne les classes de sécurité qu'utilise IUSecurite
    Public Class FabriqueDeBase

        ''' <summary>
        ''' Each call builds a fresh object, which callers receive typed only as its Securite
        ''' interface, so another implementation can be swapped in here alone.
        ''' </summary>
        Public Shared Function FabriqueLaClasseAuthentification() As IAuthentification
            Return New Authentification
        End Function

        Public Shared Function FabriqueLaClasseRole() As IRole
            Return New Role
        End Function

        Public Shared Function FabriqueLaClassePolitique() As IPolitique
            Return New Politique
        End Function

    End Class

End Namespace
