' Drives a three-step wizard that queues files for conversion: step 1 collects file paths by
' drag-and-drop or an open dialog, step 2 picks a destination folder in a lazily loaded drive tree
' plus a password and a delete option, and step 3 adds one row per file to FrmMain.listView1 from
' a background worker. Which panel is visible decides what ButtonSuiv and ButtonPrec do, and
' timer1 or timer2 keeps ButtonSuiv enabled only while the visible step is valid. The tree fills
' drives through ShowDisk and subfolders through ShowFolders, with nodeAdeploy handing the node to
' expand to that worker. WrongPath, set on selection, blocks step 2, and a sliding notification
' panel reports loading or a non-writable folder.
Imports System.ComponentModel
Imports System.IO
Public Class FrmAddFiles
    Dim cheminTableau As String
    Dim Ext As String
    ''' <summary>
    ''' Text given to a newly created folder node; AfterLabelEdit strips this many characters plus
    ''' one separator from the node's FullPath to get the parent folder.
    ''' </summary>
    Dim NewFolderName = ""
    ''' <summary>
    ''' True while the selected folder node carries image 2, the mark ShowFolders gives when listing
    ''' a folder's subfolders raised UnauthorizedAccessException.
    ''' </summary>
    Dim WrongPath = False
    ''' <summary>
    ''' Written by TreeView1_BeforeExpand and read through Invoke by ShowFolders_DoWork, which has
    ''' no other way to know which node to fill.
    ''' </summary>
    Dim nodeAdeploy As TreeNode
    Dim NotifShowed = False
    ''' <summary>
    ''' "Oui" or "Non", copied into the fifth column of each queued row as the delete-source option.
    ''' </summary>
    Dim SupprF = "Oui"
    ''' <summary>
    ''' Shared by the panel, its label, picture and button, so a drop anywhere on the step-1 area
    ''' adds the files; paths already listed are skipped.
    ''' </summary>
    Private Sub panel2_DragDrop(sender As Object, e As DragEventArgs) Handles panel2.DragDrop, label1.DragDrop, pictureBox2.DragDrop, button1.DragDrop
        Dim multipleFiles As String() = DirectCast(e.Data.GetData(DataFormats.FileDrop, False), String())
        For Each File As String In multipleFiles
            Dim item As String = File
            If listView1.Items.Count = 0 Then
                Dim listViewItem As New ListViewItem
                listViewItem.Text = item
                listViewItem.Font = New Font(New FontFamily("Segoe UI"), 9)
                listView1.Items.Add(listViewItem)
            Else
                ' Scans for the dropped path: with items "a" and "b", dropping "b" matches at i =
                ' 1 and ends the scan without adding, while dropping "c" reaches the last index
                ' unmatched and is appended there.
                For i = 0 To listView1.Items.Count - 1
                    If item = listView1.Items(i).Text Then
                        i = listView1.Items.Count
                    Else
                        If i = listView1.Items.Count - 1 Then
                            Dim listViewItem As New ListViewItem
                            listViewItem.Text = item
                            listViewItem.Font = New Font(New FontFamily("Segoe UI"), 9)
                            listView1.Items.Add(listViewItem)
                            i = listView1.Items.Count
                        End If
                    End If
                Next
            End If
        Next
    End Sub
    Private Sub supprimerLeFichierDeLaListeToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles supprimerLeFichierDeLaListeToolStripMenuItem.Click
        ' Walks backwards so each RemoveAt leaves the indices of the items still to visit
        ' unchanged.
        For i = listView1.Items.Count - 1 To 0 Step -1
            If listView1.Items(i).Selected = True Then
                listView1.Items.RemoveAt(i)
            End If
        Next
        listView1.Refresh()
    End Sub
    Private Sub button1_Click(sender As Object, e As EventArgs) Handles button1.Click
        ' Same duplicate-skipping rule as the drop handler, applied to every file chosen in the
        ' dialog.
        If openFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            Dim multipleFiles As String() = openFileDialog1.FileNames
            For Each File As String In multipleFiles
                Dim item As String = File
                If listView1.Items.Count = 0 Then
                    Dim listViewItem As New ListViewItem
                    listViewItem.Text = item
                    listViewItem.Font = New Font(New FontFamily("Segoe UI"), 9)
                    listView1.Items.Add(listViewItem)
                Else
                    For i = 0 To listView1.Items.Count - 1
                        If item = listView1.Items(i).Text Then
                            i = listView1.Items.Count
                        Else
                            If i = listView1.Items.Count - 1 Then
                                Dim listViewItem As New ListViewItem
                                listViewItem.Text = item
                                listViewItem.Font = New Font(New FontFamily("Segoe UI"), 9)
                                listView1.Items.Add(listViewItem)
                                i = listView1.Items.Count
                            End If
                        End If
                    Next
                End If
            Next
        End If
    End Sub
    Private Sub ButtonAnul_Click(sender As Object, e As EventArgs) Handles ButtonAnul.Click
        Me.Close()
    End Sub

    Private Sub ButtonSuiv_Click(sender As Object, e As EventArgs) Handles ButtonSuiv.Click
        ' The visible panel identifies the step: PanelAjoutFichiers is step 1, panel3 step 2,
        ' panel5 step 3.
        If PanelAjoutFichiers.Visible = True Then
            ' Starts the destination at the folder of the first file: "C:\Docs\a.txt" becomes
            ' "C:\Docs", with the file name and its separator removed. A non-writable folder chosen
            ' before a return to step 1 no longer applies.
            TextBox1.Text = listView1.Items(0).Text.Remove(listView1.Items(0).Text.Length - Path.GetFileName(listView1.Items(0).Text).Length - 1)
            WrongPath = False
            ' timer1 and timer2 both write ButtonSuiv.Enabled, so only the one matching the
            ' visible step may run.
            timer1.Stop()
            timer2.Start()
            Label12.Text = "Étapes : 2/3 > Choix des options"
            panel3.Visible = True
            PanelAjoutFichiers.Visible = False
            ButtonPrec.Enabled = True
            ButtonSuiv.Enabled = True
            ButtonSuiv.Text = "Ajouter"
        Else
            If panel3.Visible = True Then
                ' Only unchecking changes the value, so "Oui" is the default sent with each file.
                If chkb_suppr.Checked = False Then
                    SupprF = "Non"
                End If
                timer1.Stop()
                timer2.Stop()
                Label12.Text = "Étapes : 3/3 > Vérification et ajout"
                panel5.Visible = True
                panel3.Visible = False
                ButtonAnul.Text = "Annuler"
                ' Moving to step 3 starts the queueing worker; Prev and Next stay disabled from
                ' here and only ButtonAnul can stop it.
                backgroundWorker1.RunWorkerAsync()
                ButtonAnul.Enabled = True
                ButtonPrec.Enabled = False
                ButtonSuiv.Enabled = False
                Label9.Text = "Supprimer le/les fichier(s) source(s) : " + SupprF
            Else
            End If
        End If
    End Sub

    Private Sub FrmAddFiles_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Fills the tree with drives in the background while timer1 keeps Next disabled until at
        ' least one file is listed.
        ShowDisk.RunWorkerAsync()
        timer1.Start()
    End Sub

    Private Sub timer1_Tick(sender As Object, e As EventArgs) Handles timer1.Tick
        If listView1.Items.Count > 0 Then
            ButtonSuiv.Enabled = True
        Else
            ButtonSuiv.Enabled = False
        End If
    End Sub

    Private Sub ButtonPrec_Click(sender As Object, e As EventArgs) Handles ButtonPrec.Click
        ' Going back restarts the timer of the step being shown so the Next button follows that
        ' step's rule again.
        If panel3.Visible = True Then
            timer1.Start()
            timer2.Stop()
            Label12.Text = "Étapes : 1/3 > Ajout du/des fichier(s)"
            PanelAjoutFichiers.Visible = True
            panel3.Visible = False
            ButtonPrec.Enabled = False
            ButtonSuiv.Text = "Suivant >"
        Else
            If panel5.Visible = True Then
                timer1.Stop()
                timer2.Start()
                Label12.Text = "Étapes : 2/3 > Choix des options"
                panel5.Visible = False
                panel3.Visible = True
                ButtonSuiv.Text = "Ajouter"
            Else
            End If
        End If
    End Sub

    Private Sub timer2_Tick(sender As Object, e As EventArgs) Handles timer2.Tick
        ' A length of 2 is a bare drive such as "C:", since drive nodes have no trailing
        ' backslash. A drive root, an empty password or a non-writable folder keeps "Ajouter" disabled.
        If TextBox1.Text.Length = 2 Or TextBox2.Text.Length = 0 Or WrongPath Then
            ButtonSuiv.Enabled = False
        Else
            ButtonSuiv.Enabled = True
        End If
    End Sub

    Private Sub button2_Click(sender As Object, e As EventArgs)
        Me.Close()
    End Sub

    Private Sub BackgroundWorker1_DoWork(sender As Object, e As DoWorkEventArgs) Handles backgroundWorker1.DoWork
        ' Files are processed from the last list item to the first, so j also counts how many
        ' remain.
        Dim j = listView1.Items.Count - 1
        Do
            If backgroundWorker1.CancellationPending Then
                e.Cancel = True
                Exit Sub
            Else
                If j > -1 Then
                    Dim nombreFichiers = 0
                    ' Controls are read through Invoke because DoWork runs off the UI thread.
                    Invoke(Sub()
                               nombreFichiers = FrmMain.listView1.Items.Count
                           End Sub)
                    Invoke(Sub()
                               cheminTableau = listView1.Items(j).Text
                           End Sub)
                    Dim fichierDestination = ""
                    ' A ".cry" source gets its original name back: with destination "C:\Out" and
                    ' source "report_txt.cry", the full path is "C:\Out\report_txt.cry", the last
                    ' four characters are dropped and underscores become dots, giving
                    ' "C:\Out\report.txt".
                    If Path.GetExtension(cheminTableau) = ".cry" Then
                        Dim cheminComplet = TextBox1.Text + "\" + Path.GetFileName(cheminTableau)
                        Dim dernierSeparateur As Int32 = 0
                        Dim indexDepart = 0
                        ' Finds the last backslash: for "C:\Out\report_txt.cry" the scan stops
                        ' with dernierSeparateur = 6, separating folder "C:\Out\" from the file
                        ' name.
                        Do Until cheminComplet.IndexOf("\"c, indexDepart) = -1
                            dernierSeparateur = cheminComplet.IndexOf("\"c, indexDepart)
                            indexDepart = dernierSeparateur + 1
                        Loop
                        Dim extensionTrim = cheminComplet.Substring(0, cheminComplet.Length - 4)
                        Dim dossier = cheminComplet.Substring(0, dernierSeparateur + 1)
                        extensionTrim = extensionTrim.Substring(dernierSeparateur + 1)
                        fichierDestination = dossier + extensionTrim.Replace("_"c, "."c)
                    Else
                        ' Any other file is named for encryption: "photo.jpg" into "C:\Out"
                        ' becomes "C:\Out\photo_jpg.cry", every dot turned into an underscore
                        ' before ".cry" is appended.
                        Dim cheminComplet = TextBox1.Text + "\" + Path.GetFileName(cheminTableau)
                        Dim dernierSeparateur As Int32 = 0
                        Dim indexDepart = 0
                        Do Until cheminComplet.IndexOf("\"c, indexDepart) = -1
                            dernierSeparateur = cheminComplet.IndexOf("\"c, indexDepart)
                            indexDepart = dernierSeparateur + 1
                        Loop
                        Dim fichierTrim = cheminComplet.Substring(dernierSeparateur + 1)
                        Dim dossier = cheminComplet.Substring(0, dernierSeparateur + 1)
                        fichierTrim = fichierTrim.Replace("."c, "_"c)
                        fichierDestination = dossier + fichierTrim + ".cry"
                    End If
                    Invoke(Sub()
                               labelFR.Text = "Fichier restant : " + (j + 1).ToString
                           End Sub)
                    Invoke(Sub()
                               labelF.Text = "Fichier cible : " + cheminTableau
                           End Sub)
                    Invoke(Sub()
                               labelFC.Text = "Fichier de destination : " + fichierDestination
                           End Sub)
                    Invoke(Sub()
                               Label8.Text = "Mot de passe : " + TextBox2.Text
                           End Sub)
                    Invoke(Sub()
                               ' Progress counts done files: with 4 items, j = 3 gives 100 - 300 /
                               ' 4 = 25, and j = 0 gives 100.
                               ProgressBar1.Value = CInt(100 - (j * 100) / (listView1.Items.Count))
                           End Sub)
                    Invoke(Sub()
                               labelP.Text = ProgressBar1.Value.ToString + "% terminé"
                           End Sub)
                    ' Rows are "En attente ..." plus source, destination, password and delete
                    ' option, in that column order.
                    If nombreFichiers = 0 Then
                        Dim listViewItem1 As New ListViewItem()
                        listViewItem1.ImageIndex = 0
                        listViewItem1.Text = "En attente ..."
                        listViewItem1.SubItems.Add(cheminTableau)
                        listViewItem1.SubItems.Add(fichierDestination)
                        listViewItem1.SubItems.Add(TextBox2.Text)
                        listViewItem1.SubItems.Add(SupprF)
                        Invoke(Sub()
                                   FrmMain.listView1.Items.Add(listViewItem1)
                               End Sub)
                    Else
                        ' With rows already in the main list, the new row is added once, on the
                        ' final pass, after a cancellation check on each pass.
                        For i = 0 To nombreFichiers - 1
                            If backgroundWorker1.CancellationPending Then
                                e.Cancel = True
                                Exit Sub
                            Else
                                If i = nombreFichiers - 1 Then
                                    Dim listViewItem1 As New ListViewItem()
                                    listViewItem1.ImageIndex = 0
                                    listViewItem1.Text = "En attente ..."
                                    listViewItem1.SubItems.Add(cheminTableau)
                                    listViewItem1.SubItems.Add(fichierDestination)
                                    listViewItem1.SubItems.Add(TextBox2.Text)
                                    listViewItem1.SubItems.Add(SupprF)
                                    Invoke(Sub()
                                               FrmMain.listView1.Items.Add(listViewItem1)
                                           End Sub)
                                    i = nombreFichiers
                                End If
                            End If
                        Next
                    End If
                Else
                    Exit Do
                End If
            End If
            j = j - 1
        Loop
    End Sub

    Private Sub BackgroundWorker1_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles backgroundWorker1.RunWorkerCompleted
        ' Cancellation comes only from FrmAddFiles_FormClosing, which refused the first close;
        ' this second Close succeeds because the worker is no longer busy.
        If e.Cancelled Then
            Me.Close()
        End If
        labelFR.Text = "Fichier restant : 0"
        labelF.Text = "Fichier cible : -"
        labelFC.Text = "Fichier de destination : -"
        label6.Text = "Ajout des fichiers à la liste de convertion terminé."
        ButtonAnul.Text = "Fermer"
    End Sub

    Private Sub TimerShowNotif_Tick(sender As Object, e As EventArgs) Handles TimerShowNotif.Tick
        ' Slides the panel up 2 px per tick while it grows to 28 px, then 1 px more: from y = 213
        ' at height 0 that is 14 ticks to y = 185, then 184.
        If PanelChargForder.Height < 28 Then
            PanelChargForder.Height = PanelChargForder.Height + 2
            PanelChargForder.Location = New Point(PanelChargForder.Location.X, PanelChargForder.Location.Y - 2)
        Else
            PanelChargForder.Location = New Point(PanelChargForder.Location.X, PanelChargForder.Location.Y - 1)
            NotifShowed = True
            TimerShowNotif.Stop()
        End If
    End Sub

    ''' <summary>
    ''' This reverses TimerShowNotif_Tick: 14 ticks down to height 0, then 1 px, ending at 213.
    ''' </summary>
    Private Sub TimerHideNotif_Tick(sender As Object, e As EventArgs) Handles TimerHideNotif.Tick
        If PanelChargForder.Height > 0 Then
            PanelChargForder.Height = PanelChargForder.Height - 2
            PanelChargForder.Location = New Point(PanelChargForder.Location.X, PanelChargForder.Location.Y + 2)
        Else
            PanelChargForder.Location = New Point(PanelChargForder.Location.X, PanelChargForder.Location.Y + 1)
            NotifShowed = False
            TimerHideNotif.Stop()
        End If
    End Sub

    Private Sub ActualiserToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ActualiserToolStripMenuItem.Click
        ' RunWorkerAsync needs ShowDisk idle, and the handler clears and rebuilds the whole tree.
        ShowDisk.RunWorkerAsync()
    End Sub
    Private Sub TreeView1_AfterLabelEdit(sender As System.Object, e As System.Windows.Forms.NodeLabelEditEventArgs) Handles treeView1.AfterLabelEdit
        Try
            ' VB treats a Nothing label, as after a cancelled edit, as equal to "", so the folder
            ' is then created under the node's own path with the generated name.
            If e.Label = "" Then
                Directory.CreateDirectory(e.Node.FullPath)
            Else
                ' For "C:\Docs\Nouveau dossier 123" renamed "Projets", removing the generated name
                ' and its separator leaves "C:\Docs", and "C:\Docs\Projets" is created.
                Directory.CreateDirectory(e.Node.FullPath.Remove(e.Node.FullPath.Length - (NewFolderName.ToString.Length + 1)) + "\" + e.Label)
            End If
            ' Turning label editing off also tells ShowFolders_RunWorkerCompleted not to add
            ' another new-folder node on the next expansion.
            treeView1.LabelEdit = False
        Catch ex As Exception
            MessageBox.Show("Impossible de créer le dossier ! " + ex.Message, "Erreur", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ' Si vous faites un clic droit sur un noeud,
    ' je vous conseille de le sélectionner pour savoir
    ' quel noeud vous avez pointé. Mais ce n'est pas forcément un point obligatoire.

    Private Sub ContextMenuStrip2_Opening(sender As System.Object, e As System.ComponentModel.CancelEventArgs) Handles ContextMenuStrip2.Opening
        Try
            ' No selection makes SelectedNode Nothing, which throws and lands in the Catch that
            ' hides every item.
            If treeView1.SelectedNode.FullPath.Length = 0 Then

                SupprimerLeDossierToolStripMenuItem.Visible = False
                AddToolStripMenuItem.Visible = False
                ToolStripSeparator1.Visible = False
                Exit Sub
            End If
            ' Drive nodes have FullPath "C:" (length 2): a folder may be created on them but the
            ' drive itself is never offered for deletion.
            If treeView1.SelectedNode.FullPath.Length = 2 Then
                SupprimerLeDossierToolStripMenuItem.Visible = False
                AddToolStripMenuItem.Visible = True
                ToolStripSeparator1.Visible = True
                Exit Sub
            End If
        Catch ex As Exception
            SupprimerLeDossierToolStripMenuItem.Visible = False
            AddToolStripMenuItem.Visible = False
            ToolStripSeparator1.Visible = False
            Exit Sub
        End Try

        ' Any deeper folder may be both deleted and given a new subfolder.
        SupprimerLeDossierToolStripMenuItem.Visible = True
        AddToolStripMenuItem.Visible = True


        ToolStripSeparator1.Visible = True
    End Sub

    Private Sub ShowDisk_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles ShowDisk.DoWork
        Invoke(Sub()
                   treeView1.Nodes.Clear()
               End Sub)
        ' créer l'icône que vous voulez dans l'arbre
        For Each drive As String In Environment.GetLogicalDrives()
            Dim di As New DriveInfo(drive)
            ' The trailing backslash is cut from the node text ("C:\" shows as "C:"), while Tag
            ' keeps the full root for Directory.GetDirectories.
            Dim node As New TreeNode(drive.Remove(drive.Length - 1))
            Dim ListeIcone As Integer
            ' ImageIndex = type de disque
            Select Case di.DriveType
                ' Image indices 0 to 5 are shared with folder nodes: 1 is an ordinary folder and 2
                ' marks one whose subfolders could not be read.
                Case DriveType.CDRom : ListeIcone = 4
                Case DriveType.Network : ListeIcone = 3
                Case DriveType.NoRootDirectory : ListeIcone = 5
                Case DriveType.Unknown : ListeIcone = 5
                Case Else : ListeIcone = 0
            End Select
            node.ImageIndex = ListeIcone
            node.SelectedImageIndex = ListeIcone
            node.Tag = drive
            ' Only a ready drive gets the "..." placeholder child, so only ready drives show an
            ' expand sign.
            If di.IsReady Then
                node.Nodes.Add("...")
            End If
            Invoke(Sub()
                       treeView1.Nodes.Add(node)
                   End Sub)
        Next drive
    End Sub

    Private Sub ShowDisk_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles ShowDisk.RunWorkerCompleted
        treeView1.Enabled = True
        ' Height 0 hides the notification panel.
        PanelChargForder.Height = 0
    End Sub

    Private Sub ShowFolders_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles ShowFolders.DoWork
        Dim nodeCurrent As TreeNode
        Invoke(Sub()
                   nodeCurrent = nodeAdeploy
               End Sub)

        ' A node is filled only once: ShowFolders replaces the placeholder, and later expansions
        ' find real children instead and exit.
        If nodeCurrent.Nodes.Count > 0 Then
            ' A placeholder is recognised by text "..." with no Tag, which real folder nodes never
            ' have since Tag always receives their path.
            If nodeCurrent.Nodes(0).Text = "..." AndAlso nodeCurrent.Nodes(0).Tag Is Nothing Then
                ' effacer les noeuds tests
                Invoke(Sub()
                           nodeCurrent.Nodes.Clear()
                       End Sub)

                For Each folder As String In Directory.GetDirectories(nodeCurrent.Tag.ToString())
                    Dim di As New DirectoryInfo(folder)
                    Dim nodeSub = New TreeNode(di.Name)
                    nodeSub.ImageIndex = 1
                    nodeSub.SelectedImageIndex = 1
                    Try
                        nodeSub.Tag = folder
                        ' A folder with subfolders gets its own placeholder so it expands lazily
                        ' in turn; GetDirectories here is what raises UnauthorizedAccessException
                        ' for unreadable folders.
                        If di.GetDirectories.Count > 0 Then
                            nodeSub.Nodes.Add(Nothing, "...", 0, 0)
                        Else
                            ' Exit Try still runs Finally, so every folder is added whether or not
                            ' it has subfolders or its read failed.
                            Exit Try
                        End If
                    Catch ex As UnauthorizedAccessException
                        ' Image 2 is what TreeView1_AfterSelect treats as a non-writable
                        ' destination.
                        nodeSub.ImageIndex = 2
                        nodeSub.SelectedImageIndex = 2
                    Catch ex As System.Exception
                        MessageBox.Show(ex.Message, "DirectoryLister", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Finally
                        Invoke(Sub()
                                   nodeCurrent.Nodes.Add(nodeSub)
                               End Sub)
                    End Try
                Next folder
            Else
                Exit Sub
            End If
        End If
    End Sub
    Private Sub ShowFolders_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles ShowFolders.RunWorkerCompleted
        ' LabelEdit still set means the expansion came from AddToolStripMenuItem_Click, so the
        ' pending new-folder node is added now that real children are loaded.
        If treeView1.LabelEdit = True Then
            NewFolderName = "Nouveau dossier " + DateTime.Now.ToBinary.ToString
            Dim subNode = treeView1.SelectedNode.Nodes.Add("newDIR", NewFolderName, 1, 1)
            subNode.BeginEdit()
        End If
        ' BeforeExpand disabled Next; it is given back unless the selected folder is marked
        ' non-writable.
        If WrongPath = False Then
            ButtonSuiv.Enabled = True
        End If
        TimerShowNotif.Stop()
        TimerHideNotif.Stop()
        PanelChargForder.Height = 0
        treeView1.Enabled = True
    End Sub

    Private Sub TreeView1_AfterSelect(sender As Object, e As TreeViewEventArgs) Handles treeView1.AfterSelect
        ' FullPath joins node texts with the tree's separator, giving paths like "C:\Users"
        ' because drive nodes end without a backslash.
        TextBox1.Text = treeView1.SelectedNode.FullPath
        If e.Node.ImageIndex = 2 Then
            WrongPath = True
            ButtonSuiv.Enabled = False
            Label2.Text = "Le dossier séléctionner n'autorise pas l'écriture de fichier !"
            PictureBox10.Visible = True
            TimerShowNotif.Stop()
            TimerHideNotif.Stop()
            ' If the warning is already up, the panel is snapped to its shown position; otherwise
            ' it starts from the hidden spot and slides up.
            If NotifShowed = True Then
                PanelChargForder.Location = New Point(27, 184)
            Else
                ' 28 +1px (marge)
                PanelChargForder.Location = New Point(27, 213)
                TimerShowNotif.Start()
            End If
        Else
            WrongPath = False
            ButtonSuiv.Enabled = True
            TimerShowNotif.Stop()
            TimerHideNotif.Stop()
            ' Both timers are stopped first so a half-run show animation cannot keep moving the
            ' panel during the hide.
            TimerHideNotif.Start()
        End If
    End Sub

    Private Sub TreeView1_Click(sender As Object, e As EventArgs) Handles treeView1.Click

    End Sub

    Private Sub TreeView1_BeforeExpand(sender As Object, e As TreeViewCancelEventArgs) Handles treeView1.BeforeExpand
        ButtonSuiv.Enabled = False
        ' Loading shows the panel at once at its fully shown position and height instead of
        ' animating.
        PanelChargForder.Location = New Point(27, 184)
        Label2.Text = "Chargement du dossier : " + e.Node.FullPath + " ..."
        PictureBox10.Visible = False
        TimerShowNotif.Stop()
        TimerHideNotif.Stop()
        PanelChargForder.Height = 28
        ' The tree stays disabled until ShowFolders finishes, which prevents a second expansion
        ' starting the worker while it is busy.
        treeView1.Enabled = False
        nodeAdeploy = e.Node
        ShowFolders.RunWorkerAsync()
    End Sub

    Private Sub TreeView1_NodeMouseClick(sender As Object, e As TreeNodeMouseClickEventArgs) Handles treeView1.NodeMouseClick
        ' Vous pouvez d'ailleurs l'étendre en utilisant cette sélection...

        If e.Button = MouseButtons.Right Then
            ' Right-click selects the node so the context menu and its handlers act on the clicked
            ' node.
            treeView1.SelectedNode = e.Node
        End If
    End Sub

    Private Sub Panel2_DragEnter(sender As Object, e As DragEventArgs) Handles panel2.DragEnter, label1.DragEnter, pictureBox2.DragEnter, button1.DragEnter
        ' Accepting the drag here is what lets the DragDrop handler run on these controls.
        e.Effect = DragDropEffects.All
    End Sub
    Private Sub AddToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles AddToolStripMenuItem.Click
        treeView1.LabelEdit = True
        ' Un dossier vide n'a rien à charger : il est déplié tout de suite.
        If treeView1.SelectedNode.Nodes.Count = 0 Then treeView1.SelectedNode.Expand()
        ' An already expanded node can take the new-folder node straight away; otherwise Expand
        ' triggers loading and ShowFolders_RunWorkerCompleted adds it afterwards.
        If treeView1.SelectedNode.IsExpanded Then
            NewFolderName = "Nouveau dossier " + DateTime.Now.ToBinary.ToString
            Dim subNode = treeView1.SelectedNode.Nodes.Add("newDIR", NewFolderName, 1, 1)
            subNode.BeginEdit()
        Else
            treeView1.SelectedNode.Expand()
        End If
    End Sub

    Private Sub SupprimerLeDossierToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles SupprimerLeDossierToolStripMenuItem.Click
        If MessageBox.Show("Êtes-vous sûr de vouloir supprimmer le dossier : " + Environment.NewLine + treeView1.SelectedNode.FullPath + " ?", "Supprimer un dossier", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
            Try
                ' The second argument deletes the folder with all its contents, and the node is
                ' removed only if that succeeds.
                Directory.Delete(treeView1.SelectedNode.FullPath, True)
                treeView1.SelectedNode.Remove()
            Catch ex As Exception
                MessageBox.Show("Impossible de supprimer le dossier ! " + ex.Message, "Erreur", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End If
    End Sub

    Private Sub FrmAddFiles_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Closing while queueing requests cancellation and keeps the form open;
        ' BackgroundWorker1_RunWorkerCompleted closes it once the worker stops.
        If backgroundWorker1.IsBusy Then
            backgroundWorker1.CancelAsync()
            e.Cancel = True
            Exit Sub
        End If
    End Sub


End Class
