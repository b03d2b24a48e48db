Imports System.Reflection

''' <summary>
''' Aides des tests : la fenêtre principale telle que le programme la crée, l'attente en traitant
''' les messages, et les réponses aux boîtes de dialogue modales.
''' </summary>
Module Outils

    ''' <summary>La fenêtre principale, instance par défaut de FrmMain, affichée.</summary>
    Function FenetrePrincipale() As FrmMain
        Dim f = Cryptouille.My.MyProject.Forms.FrmMain
        f.Show()
        Return f
    End Function

    ''' <summary>Le bouton de la barre d'outils de la fenêtre principale qui porte ce texte.</summary>
    Function Bouton(texte As String) As ToolStripItem
        Dim barre = FenetrePrincipale().Controls.OfType(Of ToolStrip)().First()
        Return barre.Items.Cast(Of ToolStripItem)().First(Function(b) b.Text = texte)
    End Function

    ''' <summary>Traite les messages jusqu'à ce que la condition soit vraie (10 s au plus).</summary>
    Function Attendre(condition As Func(Of Boolean)) As Boolean
        Dim fin = DateTime.Now.AddSeconds(10)
        Do Until condition()
            If DateTime.Now > fin Then Return False
            Application.DoEvents()
            Thread.Sleep(10)
        Loop
        Return True
    End Function

    ''' <summary>
    ''' Ferme la prochaine fenêtre modale dont le titre est donné, avec cette réponse ; la liste
    ''' rendue reçoit le titre une fois la fenêtre fermée.
    ''' </summary>
    Function Repondre(titre As String, reponse As DialogResult) As List(Of String)
        Dim vus As New List(Of String)
        Dim minuterie As New Windows.Forms.Timer With {.Interval = 50}
        AddHandler minuterie.Tick, Sub()
                                       For Each f As Form In Application.OpenForms
                                           If f.Modal AndAlso f.Text = titre AndAlso f.Visible Then
                                               minuterie.Stop()
                                               f.DialogResult = reponse
                                               vus.Add(titre)
                                               Exit For
                                           End If
                                       Next
                                   End Sub
        minuterie.Start()
        Return vus
    End Function

    ''' <summary>Le contrôle de ce nom dans la fenêtre.</summary>
    Function Controle(Of T As Control)(f As Form, nom As String) As T
        Return CType(f.Controls.Find(nom, True)(0), T)
    End Function

    ''' <summary>Un assistant d'ajout de fichiers ouvert, une fois les lecteurs chargés dans l'arbre.</summary>
    Function Assistant() As FrmAddFiles
        Dim f As New FrmAddFiles
        f.Show()
        Dim arbre = Controle(Of TreeView)(f, "treeView1")
        Attendre(Function() arbre.Nodes.Count > 0 AndAlso arbre.Enabled)
        Return f
    End Function

    ''' <summary>Dépose ces fichiers sur la zone de dépôt de l'assistant.</summary>
    Sub Deposer(f As FrmAddFiles, fichiers As String())
        Dim donnees As New DataObject(DataFormats.FileDrop, fichiers)
        Dim depot = GetType(FrmAddFiles).GetMethod("panel2_DragDrop", BindingFlags.Instance Or BindingFlags.NonPublic)
        depot.Invoke(f, {f, New DragEventArgs(donnees, 0, 0, 0, DragDropEffects.All, DragDropEffects.All)})
    End Sub

End Module
