Imports System.Reflection

<TestFixture, Apartment(ApartmentState.STA)>
Public Class FileAttenteTests

    ''' <summary>
    ''' A fresh temporary folder for each test, removed with its contents in Nettoyer.
    ''' </summary>
    Private dossier As String

    <SetUp>
    Public Sub Preparer()
        dossier = Path.Combine(Path.GetTempPath(), "cryptouille-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(dossier)
        ' The main window is shared between tests, so leftover queue rows are dropped.
        FenetrePrincipale().listView1.Items.Clear()
    End Sub

    <TearDown>
    Public Sub Nettoyer()
        ' Copied with ToList because closing a form changes OpenForms; this closes wizards that a
        ' failed test left open.
        For Each f In Application.OpenForms.OfType(Of FrmAddFiles)().ToList()
            f.Close()
        Next
        Directory.Delete(dossier, True)
    End Sub

    Private Function Fichier(nom As String) As String
        Dim chemin = Path.Combine(dossier, nom)
        File.WriteAllText(chemin, nom)
        Return chemin
    End Function

    <Test>
    Public Sub LAssistantMetLesFichiersDeposesEnFileDAttente()
        ' b ends in .cry, so it is queued for decryption, unlike a and c.
        Dim a = Fichier("a.txt"), b = Fichier("b_txt.cry"), c = Fichier("c.txt")
        Dim f = Assistant()
        ' Repeated paths, within one drop or across drops, are listed once, in first-seen order:
        ' a, b, c.
        Deposer(f, {a, b, a})
        Deposer(f, {c, b})
        Assert.AreEqual({a, b, c}, f.listView1.Items.Cast(Of ListViewItem)().Select(Function(i) i.Text).ToArray())
        f.listView1.Items(2).Selected = True
        ' The first context menu item removes the selected row, c, leaving two.
        f.listView1.ContextMenuStrip.Items(0).PerformClick()
        Assert.AreEqual(2, f.listView1.Items.Count)
        Assert.IsTrue(Attendre(Function() f.ButtonSuiv.Enabled))

        f.ButtonSuiv.PerformClick()
        ' The next page proposes the dropped files' folder as the destination.
        Assert.AreEqual(dossier, f.TextBox1.Text)
        Assert.IsTrue(Attendre(Function() Not f.ButtonSuiv.Enabled), "« Ajouter » reste désactivé sans mot de passe")
        f.TextBox2.Text = "secret"
        f.chkb_suppr.Checked = False
        Assert.IsTrue(Attendre(Function() f.ButtonSuiv.Enabled))
        f.ButtonSuiv.PerformClick()
        Assert.IsTrue(Attendre(Function() f.ButtonAnul.Text = "Fermer"))

        Dim lignes = FenetrePrincipale().listView1.Items.Cast(Of ListViewItem)().Select(Function(i) String.Join("|", i.SubItems.Cast(Of ListViewItem.ListViewSubItem)().Select(Function(s) s.Text))).ToArray()
        ' Rows come out as b then a, the reverse of the wizard's list. b_txt.cry decrypts to
        ' b.txt, a.txt encrypts to a_txt.cry, the password shows in clear, and Non marks sources
        ' that are kept.
        Assert.AreEqual({"En attente ...|" & b & "|" & dossier & "\b.txt|secret|Non",
                         "En attente ...|" & a & "|" & dossier & "\a_txt.cry|secret|Non"}, lignes)
    End Sub

    <Test>
    Public Sub PrecedentRevientEnArriereEtFermerPendantLAjoutLArrete()
        Dim fichiers = {Fichier("a.txt"), Fichier("b.txt"), Fichier("c.txt")}
        Dim f = Assistant()
        Deposer(f, fichiers)
        Attendre(Function() f.ButtonSuiv.Enabled)
        f.ButtonSuiv.PerformClick()
        ' ButtonPrec is reached by name through Controls.Find; going back shows the file page
        ' again and restores the Suivant > caption.
        Controle(Of Button)(f, "ButtonPrec").PerformClick()
        Assert.IsTrue(f.PanelAjoutFichiers.Visible)
        Assert.AreEqual("Suivant >", f.ButtonSuiv.Text)

        f.ButtonSuiv.PerformClick()
        f.TextBox2.Text = "secret"
        Attendre(Function() f.ButtonSuiv.Enabled)
        f.ButtonSuiv.PerformClick()
        f.Close()
        Assert.IsTrue(Attendre(Function() f.IsDisposed))
        ' Fewer than three rows shows that closing straight after starting the add stopped it
        ' early; the exact number depends on timing.
        Assert.Less(FenetrePrincipale().listView1.Items.Count, 3)
    End Sub

    <Test>
    Public Sub LArbreCreeSupprimeLesDossiersEtSActualise()
        ' Gives the folder a subfolder, so its node has a child to list.
        Directory.CreateDirectory(Path.Combine(dossier, "Documents"))
        Dim f = Assistant()
        Deposer(f, {Fichier("a.txt")})
        Attendre(Function() f.ButtonSuiv.Enabled)
        f.ButtonSuiv.PerformClick()
        Dim arbre = Controle(Of TreeView)(f, "treeView1")
        Dim noeud = arbre.Nodes(0)
        ' Walks the path from the root node one folder at a time, and splitting on / assumes a
        ' Unix-style path. The tree is disabled while a node loads, so each step waits for it to
        ' be enabled again.
        For Each nom In dossier.Split({"/"c}, StringSplitOptions.RemoveEmptyEntries)
            noeud.Expand()
            Assert.IsTrue(Attendre(Function() arbre.Enabled))
            noeud = noeud.Nodes.Cast(Of TreeNode)().Single(Function(n) n.Text = nom)
        Next
        ' Un dossier que le chargement n'a pas pu lire porte l'icône 2 (root les lit tous) :
        ' « Ajouter » y reste désactivé malgré le mot de passe.
        f.TextBox2.Text = "secret"
        noeud.Parent.ImageIndex = 2
        arbre.SelectedNode = noeud.Parent
        ' Pumps messages for 300 ms so that a late enabling of Ajouter would show before the
        ' check.
        Dim fin = DateTime.Now.AddMilliseconds(300)
        Attendre(Function() DateTime.Now > fin)
        Assert.IsFalse(f.ButtonSuiv.Enabled)
        arbre.SelectedNode = noeud
        Assert.AreEqual(dossier.Replace("/", "\"), f.TextBox1.Text)
        Assert.IsTrue(Attendre(Function() f.ButtonSuiv.Enabled))

        ' Dans un dossier pas encore chargé, puis dans un dossier vide.
        Dim photos = Creer(f, noeud, "Photos")
        Creer(f, photos, "Vacances")
        Assert.IsTrue(Directory.Exists(Path.Combine(dossier, "Photos", "Vacances")))
        Assert.AreEqual(1, photos.Nodes.Count)

        arbre.SelectedNode = photos
        ' No leaves the folder in place; Yes then deletes it from disk and from the tree.
        Repondre("Supprimer un dossier", DialogResult.No)
        f.SupprimerLeDossierToolStripMenuItem.PerformClick()
        Assert.IsTrue(Directory.Exists(Path.Combine(dossier, "Photos")))
        Dim vus = Repondre("Supprimer un dossier", DialogResult.Yes)
        f.SupprimerLeDossierToolStripMenuItem.PerformClick()
        ' Only one dialog was answered by this second Repondre, since the first stopped its timer
        ' after answering.
        Assert.AreEqual(1, vus.Count)
        Assert.IsFalse(Directory.Exists(Path.Combine(dossier, "Photos")))
        Assert.AreEqual({"Documents"}, noeud.Nodes.Cast(Of TreeNode)().Select(Function(n) n.Text).ToArray())

        f.ActualiserToolStripMenuItem.PerformClick()
        ' Refreshing rebuilds the tree: one root whose first child is the ... placeholder, not yet
        ' loaded.
        Assert.IsTrue(Attendre(Function() arbre.Nodes.Count = 1 AndAlso arbre.Nodes(0).Nodes(0).Text = "..."))
    End Sub

    ''' <summary>« Créer un nouveau dossier » sous ce noeud, nommé comme l'utilisateur le tape.</summary>
    Private Function Creer(f As FrmAddFiles, parent As TreeNode, nom As String) As TreeNode
        parent.TreeView.SelectedNode = parent
        f.AddToolStripMenuItem.PerformClick()
        ' The new node, named Nouveau dossier…, appears once the tree is enabled again.
        Assert.IsTrue(Attendre(Function() parent.TreeView.Enabled AndAlso parent.Nodes.Cast(Of TreeNode)().Any(Function(n) n.Text.StartsWith("Nouveau dossier"))))
        Dim nouveau = parent.Nodes.Cast(Of TreeNode)().Single(Function(n) n.Text.StartsWith("Nouveau dossier"))
        ' The label edit box is the TreeView's only TextBox, and EndEdit(False) commits the typed
        ' name rather than cancelling it.
        parent.TreeView.Controls.OfType(Of TextBox)().Single().Text = nom
        nouveau.EndEdit(False)
        Return nouveau
    End Function

    <Test>
    Public Sub LesLignesCocheesSontRetireesDeLaFile()
        Dim principale = FenetrePrincipale()
        For Each nom In {"a", "b", "c"}
            ' Rows are added directly, with columns for status, source, destination, password and
            ' delete flag.
            principale.listView1.Items.Add(New ListViewItem({"En attente ...", nom, nom & ".cry", "x", "Non"}))
        Next
        ' Supprimer switches the list to check boxes; Annuler keeps every row and turns them off.
        Bouton("Supprimer un/des fichiers").PerformClick()
        Assert.IsTrue(principale.listView1.CheckBoxes)
        principale.listView1.Items(0).Checked = True
        Bouton("Annuler").PerformClick()
        Assert.AreEqual(3, principale.listView1.Items.Count)
        Assert.IsFalse(principale.listView1.CheckBoxes)

        Bouton("Supprimer un/des fichiers").PerformClick()
        principale.listView1.Items(0).Checked = True
        principale.listView1.Items(2).Checked = True
        ' Valider removes every checked row, here a and c, and hides itself.
        Bouton("Valider").PerformClick()
        Assert.AreEqual({"b"}, principale.listView1.Items.Cast(Of ListViewItem)().Select(Function(i) i.SubItems(1).Text).ToArray())
        Assert.IsFalse(Bouton("Valider").Visible)
    End Sub

End Class
