Imports System.Security.Principal
Imports Npgsql

Namespace Global.VBTour.Securite

    Public Interface IAuthentification
        ''' <summary>
        ''' Returns True when the name and password together match at least one employee row.
        ''' </summary>
        Function Authentifier(ByVal NomUtilisateur As String, ByVal MotDePasse As String) As Boolean
    End Interface

    Public Interface IRole
        ''' <summary>
        ''' Returns one role per matching employee row; an unknown name yields an empty array, never
        ''' Nothing.
        ''' </summary>
        Function ChargerRoles(ByVal NomUtilisateur As String) As String()
    End Interface

    Public Interface IPolitique
        ''' <summary>
        ''' Makes the given name and roles the identity of the calling thread.
        ''' </summary>
        Sub AffecterPolices(ByVal NomUtilisateur As String, ByVal roles As String())
    End Interface

    'Les utilisateurs sont les employés de Northwind (LastName), leurs rôles sont leurs titres (Title)
    Friend Module BaseNorthwind
        ''' <summary>
        ''' Opens a connection from the Northwind application setting; the caller owns it, and each
        ''' caller here closes it through Using.
        ''' </summary>
        Function Connexion() As NpgsqlConnection
            Dim cnx As New NpgsqlConnection(Configuration.ConfigurationSettings.AppSettings("Northwind"))
            cnx.Open()
            Return cnx
        End Function
    End Module

    Public Class Authentification
        Implements IAuthentification

        Public Function Authentifier(ByVal NomUtilisateur As String, ByVal MotDePasse As String) As Boolean Implements IAuthentification.Authentifier
            Using cnx As NpgsqlConnection = Connexion(), _
                  cmd As New NpgsqlCommand("SELECT COUNT(*) FROM Employees WHERE LastName = @nom AND MotDePasse = @motdepasse", cnx)
                ' Values travel as parameters, so quotes in a name are matched literally rather
                ' than altering the query.
                cmd.Parameters.AddWithValue("nom", NomUtilisateur)
                cmd.Parameters.AddWithValue("motdepasse", MotDePasse)
                ' COUNT(*) comes back as a 64-bit value, hence CLng; two employees sharing name
                ' and password give 2, still True.
                Return CLng(cmd.ExecuteScalar()) > 0
            End Using
        End Function

    End Class

    Public Class Role
        Implements IRole

        Public Function ChargerRoles(ByVal NomUtilisateur As String) As String() Implements IRole.ChargerRoles
            Dim roles As New List(Of String)
            Using cnx As NpgsqlConnection = Connexion(), _
                  cmd As New NpgsqlCommand("SELECT Title FROM Employees WHERE LastName = @nom", cnx)
                cmd.Parameters.AddWithValue("nom", NomUtilisateur)
                Using lecteur As NpgsqlDataReader = cmd.ExecuteReader()
                    While lecteur.Read()
                        roles.Add(lecteur.GetString(0))
                    End While
                End Using
            End Using
            ' Employees sharing a last name contribute all their titles, duplicates included.
            Return roles.ToArray()
        End Function

    End Class

    'L'utilisateur devient le principal du thread, que lisent IUAffichage et IUSecurite
    Public Class Politique
        Implements IPolitique

        Public Sub AffecterPolices(ByVal NomUtilisateur As String, ByVal roles As String()) Implements IPolitique.AffecterPolices
            ' Replaces any earlier principal on this thread; the roles array becomes what IsInRole
            ' checks against.
            Threading.Thread.CurrentPrincipal = New GenericPrincipal(New GenericIdentity(NomUtilisateur), roles)
        End Sub

    End Class

End Namespace
