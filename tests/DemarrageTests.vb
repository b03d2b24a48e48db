Imports System.Reflection

<TestFixture, Apartment(ApartmentState.STA)>
Public Class DemarrageTests

    <Test>
    Public Sub LeDemarrageOuvreLaFenetrePrincipaleAvecSaBarreEtSaFile()
        Dim app = Cryptouille.My.MyProject.Application
        Dim type = GetType(Cryptouille.My.MyApplication)
        ' Calls the non-public OnCreateMainForm by reflection, then reads the protected MainForm,
        ' to check that startup picks the default FrmMain instance.
        type.GetMethod("OnCreateMainForm", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(app, Nothing)
        Dim principale = type.GetProperty("MainForm", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(app)
        Assert.AreSame(Cryptouille.My.MyProject.Forms.FrmMain, principale)

        Dim f = FenetrePrincipale()
        Assert.AreEqual("Cryptouille", f.Text)
        ' Single fails unless the window holds exactly one ToolStrip.
        Dim barre = f.Controls.OfType(Of ToolStrip)().Single()
        Dim textes = barre.Items.Cast(Of ToolStripItem)().Select(Function(b) b.Text).ToList()
        ' IsSubsetOf allows further toolbar items, such as the Annuler and Valider buttons that
        ' other tests click.
        CollectionAssert.IsSubsetOf({"Ajouter un/des fichiers", "Supprimer un/des fichiers", "Crypter/Décrypter", "Gestionnaire de mot de passe", "Paramètres"}, textes)
        Assert.IsFalse(Bouton("Paramètres").Enabled)
        Dim colonnes = f.listView1.Columns.Cast(Of ColumnHeader)().Select(Function(c) c.Text).ToArray()
        ' The column headers must match exactly, in this order: status, source, destination,
        ' password, delete-source.
        Assert.AreEqual({"Statut :", "Fichier cible :", "Fichier de destination :", "Mot de passe :", "Suppr. fichier :"}, colonnes)
    End Sub

End Class
