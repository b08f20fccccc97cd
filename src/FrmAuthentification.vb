' Login form that fades in on load. OK checks the user name and password through
' IUSecurite.IUAuthentifier; on success it hides itself, opens the MDI form through IUAffichage
' and closes, and on failure it shows a message. The cancel button sets the flag read through
' Annuler to False before closing.
Partial Public Class FrmAuthentification

    Public Sub New()
        MyBase.New()

        'Cet appel est requis par le Concepteur Windows Form.
        InitializeComponent()

    End Sub

    Private Sub FrmAuthentification_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Transition()
    End Sub

    Sub Transition()
        Dim pas As Double = 0.02
        Try
            ' A value of 5 gives a step of 0.05, so about 20 steps of 5 ms. A non-numeric value
            ' throws and keeps 0.02. A missing value converts to 0, so the fade is skipped.
            pas = CType(Configuration.ConfigurationSettings.AppSettings("Transition"), Integer) / 100.0
        Catch
        Finally
            Dim i As Double
            If pas > 0 Then
                For i = 0 To 1 Step pas
                    Me.Opacity = i
                    ' Lets the form repaint each opacity step during the blocking loop.
                    Application.DoEvents()
                    Threading.Thread.Sleep(5)
                Next
            End If
            Me.Opacity = 1
        End Try

    End Sub

    Private _Annuler As Boolean = True
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        If IUSecurite.IUAuthentifier(txtUtilisateur.Text, txtMotDePasse.Text) = True Then
            Me.Visible = False
            IUAffichage.AfficheFormulaireMDI()
            Me.Close()
        Else
            lblAuthentification.Text = "Utilisateur inconnu"
        End If
    End Sub

    Public ReadOnly Property Annuler() As Boolean
        Get
            Return (_Annuler)
        End Get
    End Property
    Private Sub btnAnnuler_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnnuler.Click
        _Annuler = False
        Me.Close()
    End Sub

End Class
