Imports Xunit

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Tests drive real forms on the test thread and read shared state such as Application.OpenForms,
''' so parallel runs are turned off.
''' </summary>
Public Class TestsVBTour

    'Lance l'action une fois, depuis la boucle de messages en cours
    Private Shared Sub Apres(ByVal ms As Integer, ByVal action As Action)
        ' A Windows Forms timer ticks only while a message loop runs, so the action fires inside
        ' whatever modal loop the code under test enters.
        Dim minuteur As New Timer With {.Interval = ms}
        AddHandler minuteur.Tick, Sub()
                                      ' Disposing before the action stops further ticks, so the
                                      ' action runs once even when it opens or waits in a loop of
                                      ' its own.
                                      minuteur.Dispose()
                                      action()
                                  End Sub
        minuteur.Start()
    End Sub

    Private Shared Function Boutons(ByVal f As frmMainMDI) As Boolean()
        ' Order matches the expected arrays: vice-president, sales manager, sales representative.
        Return {f.btnVicePresident.Enabled, f.btnSalesManager.Enabled, f.btnSalesRepresentative.Enabled}
    End Function

    <Fact>
    Public Sub Demarrage_LaFenetreDeConnexionApparaitEnFonduPuisAnnulerTermine()
        Dim opacites As New List(Of Double), fenetre As FrmAuthentification = Nothing
        Dim chrono As Stopwatch = Stopwatch.StartNew()
        ' Samples the login window's opacity on every tick while Main runs its own loop.
        Dim minuteur As New Timer With {.Interval = 1}
        AddHandler minuteur.Tick, Sub()
                                      fenetre = Application.OpenForms.OfType(Of FrmAuthentification)().SingleOrDefault()
                                      If fenetre Is Nothing Then Return
                                      opacites.Add(fenetre.Opacity)
                                      If chrono.ElapsedMilliseconds > 1000 AndAlso fenetre.Visible Then
                                          minuteur.Dispose()
                                          fenetre.btnAnnuler.PerformClick()
                                      End If
                                  End Sub
        minuteur.Start()
        ModMain.Main()
        ' Transition = 5 : l'opacité monte par pas de 0,05 jusqu'à 1
        Assert.Contains(opacites, Function(o) o > 0 AndAlso o < 1)
        ' Each sample must be a whole multiple of 0.05: 0.35 times 20 gives 7.
        Assert.All(opacites, Sub(o) Assert.Equal(Math.Round(o * 20), o * 20, 6))
        Assert.Equal(1.0, opacites.Last())
        Assert.False(fenetre.Annuler)
        Assert.True(fenetre.IsDisposed)
    End Sub

    <Fact>
    Public Sub Connexion_OuvreLaFenetrePrincipaleEtFermeLaConnexionApresElle()
        Dim libelle As String = Nothing, etats As Boolean() = Nothing, connexionCachee As Boolean
        Dim fenetre As New FrmAuthentification
        fenetre.Show()
        fenetre.txtUtilisateur.Text = "Fuller"
        fenetre.txtMotDePasse.Text = "andrew"
        ' Scheduled before the click because PerformClick returns only once the main window
        ' closes; the timer reads its state and closes it from that loop.
        Apres(100, Sub()
                       Dim principale As frmMainMDI = Application.OpenForms.OfType(Of frmMainMDI)().Single()
                       libelle = principale.lblUtilisateur.Text
                       etats = Boutons(principale)
                       connexionCachee = Not fenetre.Visible
                       principale.Close()
                   End Sub)
        fenetre.btnOK.PerformClick()
        Assert.Equal("Utilisateur connecté :Fuller", libelle)
        ' Only the first button, vice-president, is enabled for this user.
        Assert.Equal({True, False, False}, etats)
        Assert.True(connexionCachee)
        ' Once the main window has closed, the login window is disposed too.
        Assert.True(fenetre.IsDisposed)
    End Sub

    <Fact>
    Public Sub ConnexionRefusee_AfficheUtilisateurInconnuEtLaisseLaFenetreOuverte()
        ' Vérifié d'abord : une connexion acceptée ouvrirait la fenêtre principale, modale
        Assert.False(IUSecurite.IUAuthentifier("Fuller", "nancy"))
        ' Using disposes the window, since a refused login leaves it open.
        Using fenetre As New FrmAuthentification
            fenetre.Show()
            fenetre.txtUtilisateur.Text = "Fuller"
            fenetre.txtMotDePasse.Text = "nancy"
            fenetre.btnOK.PerformClick()
            Assert.Equal("Utilisateur inconnu", fenetre.lblAuthentification.Text)
            Assert.True(fenetre.Visible)
        End Using
    End Sub

    'Chaque bouton suit son rôle ; un titre qui n'est aucun des trois les désactive tous
    <Fact>
    Public Sub BoutonsDuCatalogue_SuiventLesRolesDeLUtilisateur()
        For Each cas As Object() In {New Object() {"Buchanan", "steven", New Boolean() {False, True, False}},
                                     New Object() {"Davolio", "nancy", New Boolean() {False, False, True}},
                                     New Object() {"Callahan", "laura", New Boolean() {False, False, False}}}
            ' A failed login stops the case before any window opens.
            Assert.True(IUSecurite.IUAuthentifier(CStr(cas(0)), CStr(cas(1))))
            Using principale As New frmMainMDI
                principale.Show()
                Assert.Equal(cas(2), Boutons(principale))
            End Using
        Next
    End Sub

    'Une exception dans un gestionnaire d'événement : ici le Paint d'un contrôle
    Private Shared Sub Panne(ByVal f As Control)
        ' Declared first so the lambda can name itself when removing the handler.
        Dim gestionnaire As PaintEventHandler = Nothing
        gestionnaire = Sub()
                           ' Unhooking before throwing makes the fault happen once; later repaints
                           ' succeed.
                           RemoveHandler f.Paint, gestionnaire
                           Throw New InvalidOperationException("panne")
                       End Sub
        AddHandler f.Paint, gestionnaire
        ' Invalidate defers the throw to the next paint message, so it surfaces from the
        ' application's message loop rather than from this call.
        f.Invalidate()
    End Sub

    <Fact>
    Public Sub ErreurNonGeree_RecommencerContinueEtAbandonnerTermine()
        ' etape steps through: 0 inject a fault, 1 answer Retry, 2 inject a second fault, 3 answer
        ' Abort.
        Dim titres As New List(Of String), etape As Integer
        Dim minuteur As New Timer With {.Interval = 500}
        AddHandler minuteur.Tick, Sub()
                                      Dim boite As Form = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.Modal)
                                      ' Faults are injected only on even steps with no box open,
                                      ' so each waits until the previous box is answered.
                                      If boite Is Nothing AndAlso etape Mod 2 = 0 Then
                                          Dim fenetre As FrmAuthentification = Application.OpenForms.OfType(Of FrmAuthentification)().Single()
                                          ' Sous Mono, un contrôle dont le Paint a levé n'est plus repeint : la seconde panne en prend un autre
                                          Panne(If(etape = 0, CType(fenetre.btnOK, Control), fenetre.btnAnnuler))
                                          etape += 1
                                      ElseIf Not (boite Is Nothing) Then
                                          titres.Add(boite.Text)
                                          ' Setting DialogResult closes the modal box; step 1 gets
                                          ' Retry and step 3 Abort.
                                          boite.DialogResult = If(etape = 1, DialogResult.Retry, DialogResult.Abort)
                                          etape += 1
                                      End If
                                  End Sub
        minuteur.Start()
        ModMain.Main()
        ' Main returns only after Abort; disposing the timer keeps it from ticking during later
        ' tests.
        minuteur.Dispose()
        ' Recommencer laisse la fenêtre de connexion ouverte, Abandonner termine Main
        Assert.Equal({"Exception non gérée", "Exception non gérée"}, titres)
    End Sub

End Class
