''' <summary>
''' Exercises the password manager window: saving its list to a file and reloading it, deleting a
''' selected row, and the confirmation asked when closing. Each test gets a new, shown
''' PasswordManager that is disposed afterwards, and fills its list directly through Remplir. Modal
''' boxes the manager opens are answered by Repondre, which has to be armed before the call that
''' opens them.
''' </summary>
<TestFixture, Apartment(ApartmentState.STA)>
Public Class GestionnaireTests

    Private gestionnaire As PasswordManager

    <SetUp>
    Public Sub Ouvrir()
        gestionnaire = New PasswordManager()
        gestionnaire.Show()
    End Sub

    <TearDown>
    Public Sub Fermer()
        gestionnaire.Dispose()
    End Sub

    Private Sub Remplir(ParamArray lignes As String())
        For Each ligne In lignes
            ' Each "path|password" string becomes one row, with the first part as text and the
            ' second as a subitem.
            gestionnaire.ListView1.Items.Add(New ListViewItem(ligne.Split("|"c)))
        Next
    End Sub

    Private Function Lignes() As String()
        Return gestionnaire.ListView1.Items.Cast(Of ListViewItem)().Select(Function(i) i.Text & "|" & i.SubItems(1).Text).ToArray()
    End Function

    <Test>
    Public Sub LeBoutonDeLaFenetrePrincipaleOuvreLeGestionnairePourRoot()
        Dim vus = Repondre("Gestionnaire de mot de passe", DialogResult.Cancel)
        Bouton("Gestionnaire de mot de passe").PerformClick()
        Assert.AreEqual(1, vus.Count)
    End Sub

    <Test>
    Public Sub LesInformationsEnregistreesSeRechargent()
        Dim fichier = Path.GetTempFileName()
        Remplir("C:\a.txt|secret", "C:\b.txt|azerty")
        Dim sauvegarde = Repondre("Info", DialogResult.OK)
        gestionnaire.SauvegarderLesDonnées(gestionnaire.ListView1, fichier)
        ' Each entry is written as path, (*2*), password, (*1*), with nothing else between entries
        ' or after them.
        Assert.AreEqual("C:\a.txt(*2*)secret(*1*)C:\b.txt(*2*)azerty(*1*)", File.ReadAllText(fichier))

        gestionnaire.ListView1.Items.Clear()
        ' A leftover row proves that reloading replaces the list rather than appending to it.
        Remplir("reste|x")
        Dim ouverture = Repondre("Info", DialogResult.OK)
        gestionnaire.RechargerLesDonnées(gestionnaire.ListView1, fichier)
        Assert.AreEqual({"C:\a.txt|secret", "C:\b.txt|azerty"}, Lignes())
        Assert.AreEqual({1, 1}, {sauvegarde.Count, ouverture.Count})
        File.Delete(fichier)
    End Sub

    <Test>
    Public Sub LElementSelectionneEstSupprime()
        Remplir("a|1", "b|2", "c|3")
        gestionnaire.ListView1.Items(1).Selected = True
        gestionnaire.SupprimerLélémentSelectionnerToolStripMenuItem.PerformClick()
        Assert.AreEqual({"a|1", "c|3"}, Lignes())
    End Sub

    <Test>
    Public Sub FermerSansEnregistrerDemandeConfirmation()
        Repondre("Éléments non enregistrés", DialogResult.No)
        gestionnaire.Button2.PerformClick()
        ' No keeps the window shown; the Yes answer below hides it.
        Assert.IsTrue(gestionnaire.Visible)
        Dim vus = Repondre("Éléments non enregistrés", DialogResult.Yes)
        gestionnaire.Button2.PerformClick()
        Assert.AreEqual(1, vus.Count)
        Assert.IsFalse(gestionnaire.Visible)
    End Sub

End Class
