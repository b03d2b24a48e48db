''' <summary>
''' Runs the main window's encryption and decryption on real files and checks the results. Each test
''' queues files through the add-files wizard with MettreEnFile. Crypter then starts the run and
''' waits until the EncryDecry worker is idle before reading the row statuses. The main window is a
''' shared instance, so its queue is emptied in Preparer and before each queuing. Files live in a
''' per-test temporary folder that Nettoyer deletes.
''' </summary>
<TestFixture, Apartment(ApartmentState.STA)>
Public Class CryptageTests

    Private dossier As String
    Private principale As FrmMain

    <SetUp>
    Public Sub Preparer()
        dossier = Path.Combine(Path.GetTempPath(), "cryptouille-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(dossier)
        principale = FenetrePrincipale()
        principale.listView1.Items.Clear()
    End Sub

    <TearDown>
    Public Sub Nettoyer()
        Directory.Delete(dossier, True)
    End Sub

    ''' <summary>Met ces fichiers en file par l'assistant, vers leur propre dossier.</summary>
    Private Sub MettreEnFile(fichiers As String(), motDePasse As String, supprimer As Boolean)
        principale.listView1.Items.Clear()
        Dim f = Assistant()
        Deposer(f, fichiers)
        ' PerformClick does nothing on a disabled button, so each click first waits for Suivant to
        ' be enabled.
        Attendre(Function() f.ButtonSuiv.Enabled)
        f.ButtonSuiv.PerformClick()
        f.TextBox2.Text = motDePasse
        f.chkb_suppr.Checked = supprimer
        Attendre(Function() f.ButtonSuiv.Enabled)
        f.ButtonSuiv.PerformClick()
        ' The cancel button reads Fermer once the rows are in the main window.
        Attendre(Function() f.ButtonAnul.Text = "Fermer")
        f.Close()
    End Sub

    ''' <summary>Lance « Crypter/Décrypter » et rend le statut de chaque ligne une fois fini.</summary>
    Private Function Crypter() As String()
        Bouton("Crypter/Décrypter").PerformClick()
        Bouton("Crypter/Décrypter").PerformClick() ' un second clic pendant le traitement ne relance rien
        ' Attendre gives False after 10 s, so a run that never ends fails here rather than hangs.
        Assert.IsTrue(Attendre(Function() Not principale.EncryDecry.IsBusy))
        Return principale.listView1.Items.Cast(Of ListViewItem)().Select(Function(i) i.Text).ToArray()
    End Function

    <Test>
    Public Sub LaFileEstCrypteePuisDecrypteeALIdentique()
        Dim a = Path.Combine(dossier, "a.bin"), b = Path.Combine(dossier, "b.txt")
        ' An upper bound of 50000 gives 50001 bytes, and seed 7 makes each run write the same
        ' content.
        Dim contenuA(50000) As Byte
        Call New Random(7).NextBytes(contenuA)
        File.WriteAllBytes(a, contenuA)
        File.WriteAllText(b, "Bonjour le monde")

        MettreEnFile({a, b}, "secret", False)
        ' Each output keeps the source name, with its dot made an underscore, plus .cry: a.bin
        ' gives a_bin.cry.
        Assert.AreEqual({"Encryptage - Terminé", "Encryptage - Terminé"}, Crypter())
        ' A finished run leaves both bars as wide as their panels.
        Assert.AreEqual(principale.Panel4.Width, principale.PB3.Width)
        Assert.AreEqual(principale.Panel6.Width, principale.PB2.Width)
        Assert.AreEqual("100 %", principale.LabelPourcent2.Text)
        Assert.AreEqual("100 %", principale.LabelPourcent3.Text)
        Assert.IsTrue(File.Exists(a) AndAlso File.Exists(b), "« Non » garde les sources")
        Assert.AreNotEqual(contenuA, File.ReadAllBytes(Path.Combine(dossier, "a_bin.cry")))

        File.Delete(a)
        File.Delete(b)
        ' Decrypting restores a.bin and b.txt, and this time deletes the .cry sources.
        MettreEnFile({Path.Combine(dossier, "a_bin.cry"), Path.Combine(dossier, "b_txt.cry")}, "secret", True)
        Assert.AreEqual({"Décryptage - Terminé", "Décryptage - Terminé"}, Crypter())
        Assert.AreEqual(contenuA, File.ReadAllBytes(a))
        Assert.AreEqual("Bonjour le monde", File.ReadAllText(b))
        Assert.IsFalse(File.Exists(Path.Combine(dossier, "a_bin.cry")), "« Oui » supprime la source")
    End Sub

    <Test>
    Public Sub UnMauvaisMotDePasseNeLaissePasDeFichierEtGardeLaSource()
        Dim a = Path.Combine(dossier, "a.txt")
        File.WriteAllText(a, "Un texte à garder secret")
        MettreEnFile({a}, "secret", True)
        Crypter()
        Dim cry = Path.Combine(dossier, "a_txt.cry")

        ' A wrong password keeps the .cry although deletion was asked.
        MettreEnFile({cry}, "faux", True)
        StringAssert.StartsWith("Le mot de passe est incorrect.", Crypter()(0))
        Assert.IsFalse(File.Exists(a))
        Assert.IsTrue(File.Exists(cry))

        ' Un fichier déjà présent à la destination n'est pas perdu.
        File.WriteAllText(a, "Un texte à garder secret")
        MettreEnFile({cry}, "faux", True)
        Crypter()
        Assert.AreEqual("Un texte à garder secret", File.ReadAllText(a))
    End Sub

    <Test>
    Public Sub UneSourceDisparueEstSignalee()
        Dim a = Path.Combine(dossier, "a.txt")
        File.WriteAllText(a, "texte")
        MettreEnFile({a}, "secret", False)
        ' Deleted between queuing and the run.
        File.Delete(a)
        StringAssert.StartsWith("Le fichier est introuvable.", Crypter()(0))
        Assert.IsFalse(File.Exists(Path.Combine(dossier, "a_txt.cry")))
    End Sub

End Class
