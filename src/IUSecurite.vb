' Checks a user's credentials through factory-supplied services, loads that user's roles and hands
' them to the policy object. It then enables the main form's three role buttons from the roles of
' Thread.CurrentPrincipal. Button states depend only on that principal at the moment the form
' loads.
Option Strict On
Option Explicit On

Imports Fabrique = VBTour.Fabrique.FabriqueDeBase
Imports Securite = VBTour.Securite

Public Class IUSecurite

    'Ces constantes sont liées à la base de données du demonstrateur Northwind
    'Le code contenu dans ce fichier n'est donné qu'a titre illustratif
    Private Const ROLE_VICEPRESIDENT As String = "Vice President, Sales"
    Private Const ROLE_SALESMANAGER As String = "Sales Manager"
    Private Const ROLE_SALESREPRESENTATIVE As String = "Sales Representative"

    ''' <summary>
    ''' Returns False when the factory yields no authentication object or the credentials are
    ''' rejected. Roles are loaded and policies applied only after a successful check.
    ''' </summary>
    Friend Shared Function IUAuthentifier(ByVal NomUtilisateur As String, ByVal MotDePasse As String) As Boolean
        Dim authentification As Securite.IAuthentification = Fabrique.FabriqueLaClasseAuthentification
        If Not (authentification Is Nothing) Then
            If authentification.Authentifier(NomUtilisateur, MotDePasse) Then
                Dim role As Securite.IRole = Fabrique.FabriqueLaClasseRole
                Dim lesRoles As String() = role.ChargerRoles(NomUtilisateur)
                Dim politique As Securite.IPolitique = Fabrique.FabriqueLaClassePolitique
                politique.AffecterPolices(NomUtilisateur, lesRoles)
                Return True
            End If
        End If
        Return False
    End Function

    Friend Shared Sub ActiveLaSecuritePourLesControlesDuFormulaireMDI(ByVal f As frmMainMDI)
        Dim principal As System.Security.Principal.IPrincipal
        principal = System.Threading.Thread.CurrentPrincipal
        ' Each button mirrors one role test. For example, a principal holding only "Sales Manager"
        ' enables btnSalesManager alone.
        f.btnVicePresident.Enabled = principal.IsInRole(ROLE_VICEPRESIDENT)
        f.btnSalesManager.Enabled = principal.IsInRole(ROLE_SALESMANAGER)
        f.btnSalesRepresentative.Enabled = principal.IsInRole(ROLE_SALESREPRESENTATIVE)
    End Sub

End Class
