Imports System.Threading

Module ModMain

    'Cette methode est le point d'entrée de l'application'
    <STAThread()> _
    Public Sub Main()

        'Gère les exceptions non traitées'
        AddHandler Application.ThreadException, AddressOf GestionnaireDesErreurs

        'Active les styles visuels de windows'
        Application.EnableVisualStyles()

        Dim frm As New FrmAuthentification
        Application.Run(frm)

    End Sub

    Public Sub GestionnaireDesErreurs(ByVal Sender As Object, ByVal e As ThreadExceptionEventArgs)

        ' Starts as Cancel so that only an explicit Abort closes the application.
        Dim reponse As DialogResult = DialogResult.Cancel
        Dim exc As Exception = e.Exception
        'Affiche l'exception non traité dans une boite de dialogue

        Try
            ' Index 1 appears twice, so two line breaks separate the message from the stack trace.
            Dim message As String = String.Format("{0} {1} {1} {2}", exc.Message, vbCrLf, exc.StackTrace)
            reponse = MessageBox.Show(message, "Exception non gérée", MessageBoxButtons.AbortRetryIgnore, _
                                        MessageBoxIcon.Error)
        Catch
            ' Whatever the user picks in this fallback dialog, the Finally exits.
            Try
                MessageBox.Show("Exception non gérée", "Te restes tes yeux pour pleurer", MessageBoxButtons.AbortRetryIgnore, _
                                MessageBoxIcon.Error)
            Finally
                Application.Exit()
            End Try
        End Try


        'Si l'utilisateur choisit Abort, on referme l'application'
        If reponse = DialogResult.Abort Then
            ' Retry and Ignore both let the application carry on.
            Application.Exit()
        End If

    End Sub

End Module
