<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmAddFiles
    Inherits System.Windows.Forms.Form

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmAddFiles))
        Me.panel5 = New System.Windows.Forms.Panel()
        Me.panel4 = New System.Windows.Forms.Panel()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.labelF = New System.Windows.Forms.Label()
        Me.label6 = New System.Windows.Forms.Label()
        Me.labelFC = New System.Windows.Forms.Label()
        Me.labelFR = New System.Windows.Forms.Label()
        Me.labelP = New System.Windows.Forms.Label()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.label5 = New System.Windows.Forms.Label()
        Me.panel3 = New System.Windows.Forms.Panel()
        Me.chkb_suppr = New System.Windows.Forms.CheckBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.PanelChargForder = New System.Windows.Forms.Panel()
        Me.PictureBox10 = New System.Windows.Forms.PictureBox()
        Me.PictureBox9 = New System.Windows.Forms.PictureBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.label4 = New System.Windows.Forms.Label()
        Me.treeView1 = New System.Windows.Forms.TreeView()
        Me.ContextMenuStrip2 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.AddToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SupprimerLeDossierToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ActualiserToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.imageList2 = New System.Windows.Forms.ImageList(Me.components)
        Me.PictureBox8 = New System.Windows.Forms.PictureBox()
        Me.contextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.supprimerLeFichierDeLaListeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.ButtonAnul = New System.Windows.Forms.Button()
        Me.ButtonPrec = New System.Windows.Forms.Button()
        Me.ButtonSuiv = New System.Windows.Forms.Button()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.PanelAjoutFichiers = New System.Windows.Forms.Panel()
        Me.panel2 = New System.Windows.Forms.Panel()
        Me.pictureBox6 = New System.Windows.Forms.PictureBox()
        Me.pictureBox5 = New System.Windows.Forms.PictureBox()
        Me.pictureBox4 = New System.Windows.Forms.PictureBox()
        Me.pictureBox3 = New System.Windows.Forms.PictureBox()
        Me.pictureBox2 = New System.Windows.Forms.PictureBox()
        Me.label1 = New System.Windows.Forms.Label()
        Me.button1 = New System.Windows.Forms.Button()
        Me.listView1 = New System.Windows.Forms.ListView()
        Me.columnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Label3 = New System.Windows.Forms.Label()
        Me.openFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.backgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.ShowDisk = New System.ComponentModel.BackgroundWorker()
        Me.ShowFolders = New System.ComponentModel.BackgroundWorker()
        Me.TimerShowNotif = New System.Windows.Forms.Timer(Me.components)
        Me.TimerHideNotif = New System.Windows.Forms.Timer(Me.components)
        Me.OpenFileDialog2 = New System.Windows.Forms.OpenFileDialog()
        Me.panel5.SuspendLayout()
        Me.panel4.SuspendLayout()
        Me.panel3.SuspendLayout()
        Me.PanelChargForder.SuspendLayout()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip2.SuspendLayout()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.contextMenuStrip1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.PanelAjoutFichiers.SuspendLayout()
        Me.panel2.SuspendLayout()
        CType(Me.pictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'panel5
        '
        Me.panel5.Controls.Add(Me.panel4)
        Me.panel5.Controls.Add(Me.label5)
        Me.panel5.Location = New System.Drawing.Point(12, 74)
        Me.panel5.Name = "panel5"
        Me.panel5.Size = New System.Drawing.Size(552, 291)
        Me.panel5.TabIndex = 67
        Me.panel5.Visible = False
        '
        'panel4
        '
        Me.panel4.BackColor = System.Drawing.Color.White
        Me.panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panel4.Controls.Add(Me.Label9)
        Me.panel4.Controls.Add(Me.Label8)
        Me.panel4.Controls.Add(Me.labelF)
        Me.panel4.Controls.Add(Me.label6)
        Me.panel4.Controls.Add(Me.labelFC)
        Me.panel4.Controls.Add(Me.labelFR)
        Me.panel4.Controls.Add(Me.labelP)
        Me.panel4.Controls.Add(Me.ProgressBar1)
        Me.panel4.Location = New System.Drawing.Point(29, 72)
        Me.panel4.Name = "panel4"
        Me.panel4.Size = New System.Drawing.Size(494, 166)
        Me.panel4.TabIndex = 18
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(17, 139)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(183, 13)
        Me.Label9.TabIndex = 25
        Me.Label9.Text = "Supprimer le/les fichier(s) source(s) : -"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(17, 126)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(83, 13)
        Me.Label8.TabIndex = 24
        Me.Label8.Text = "Mot de passe : -"
        '
        'labelF
        '
        Me.labelF.AutoEllipsis = True
        Me.labelF.Location = New System.Drawing.Point(17, 99)
        Me.labelF.Name = "labelF"
        Me.labelF.Size = New System.Drawing.Size(453, 13)
        Me.labelF.TabIndex = 23
        Me.labelF.Text = "Fichier cible : -"
        '
        'label6
        '
        Me.label6.AutoSize = True
        Me.label6.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label6.Location = New System.Drawing.Point(17, 9)
        Me.label6.Name = "label6"
        Me.label6.Size = New System.Drawing.Size(241, 17)
        Me.label6.TabIndex = 22
        Me.label6.Text = "Ajout des fichiers à la liste de crypatage ..."
        '
        'labelFC
        '
        Me.labelFC.AutoEllipsis = True
        Me.labelFC.Location = New System.Drawing.Point(17, 113)
        Me.labelFC.Name = "labelFC"
        Me.labelFC.Size = New System.Drawing.Size(454, 13)
        Me.labelFC.TabIndex = 21
        Me.labelFC.Text = "Fichier de destination : -"
        '
        'labelFR
        '
        Me.labelFR.AutoSize = True
        Me.labelFR.Location = New System.Drawing.Point(17, 85)
        Me.labelFR.Name = "labelFR"
        Me.labelFR.Size = New System.Drawing.Size(88, 13)
        Me.labelFR.TabIndex = 20
        Me.labelFR.Text = "Fichier restant : 0"
        '
        'labelP
        '
        Me.labelP.AutoSize = True
        Me.labelP.Font = New System.Drawing.Font("Segoe UI Semibold", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labelP.Location = New System.Drawing.Point(15, 27)
        Me.labelP.Name = "labelP"
        Me.labelP.Size = New System.Drawing.Size(111, 25)
        Me.labelP.TabIndex = 19
        Me.labelP.Text = "0% terminé"
        '
        'ProgressBar1
        '
        Me.ProgressBar1.BackColor = System.Drawing.Color.White
        Me.ProgressBar1.Location = New System.Drawing.Point(20, 55)
        Me.ProgressBar1.MarqueeAnimationSpeed = 10
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(450, 15)
        Me.ProgressBar1.TabIndex = 18
        '
        'label5
        '
        Me.label5.AutoSize = True
        Me.label5.Location = New System.Drawing.Point(26, 19)
        Me.label5.Name = "label5"
        Me.label5.Size = New System.Drawing.Size(418, 26)
        Me.label5.TabIndex = 0
        Me.label5.Text = "Veuillez patientez pendant que l'assistant ajoute le ou les fichiers à la liste d'" &
    "encryptage." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Une fois l'opération terminé, cliquez sur ""Terminer"" pour quitter l'assistant."
        '
        'panel3
        '
        Me.panel3.Controls.Add(Me.chkb_suppr)
        Me.panel3.Controls.Add(Me.Label7)
        Me.panel3.Controls.Add(Me.TextBox2)
        Me.panel3.Controls.Add(Me.TextBox1)
        Me.panel3.Controls.Add(Me.PanelChargForder)
        Me.panel3.Controls.Add(Me.label4)
        Me.panel3.Controls.Add(Me.treeView1)
        Me.panel3.Controls.Add(Me.PictureBox8)
        Me.panel3.Location = New System.Drawing.Point(12, 74)
        Me.panel3.Name = "panel3"
        Me.panel3.Size = New System.Drawing.Size(552, 291)
        Me.panel3.TabIndex = 66
        Me.panel3.Visible = False
        '
        'chkb_suppr
        '
        Me.chkb_suppr.AutoSize = True
        Me.chkb_suppr.Checked = True
        Me.chkb_suppr.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkb_suppr.Location = New System.Drawing.Point(27, 214)
        Me.chkb_suppr.Name = "chkb_suppr"
        Me.chkb_suppr.Size = New System.Drawing.Size(282, 17)
        Me.chkb_suppr.TabIndex = 54
        Me.chkb_suppr.Text = "Supprimer le fichier source une fois le cryptage terminé"
        Me.chkb_suppr.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(24, 245)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(77, 13)
        Me.Label7.TabIndex = 53
        Me.Label7.Text = "Mot de passe :"
        '
        'TextBox2
        '
        Me.TextBox2.BackColor = System.Drawing.Color.White
        Me.TextBox2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextBox2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(10, Byte), Integer), CType(CType(10, Byte), Integer), CType(CType(10, Byte), Integer))
        Me.TextBox2.Location = New System.Drawing.Point(104, 243)
        Me.TextBox2.Margin = New System.Windows.Forms.Padding(0)
        Me.TextBox2.MaxLength = 100
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(9679)
        Me.TextBox2.Size = New System.Drawing.Size(422, 20)
        Me.TextBox2.TabIndex = 52
        Me.TextBox2.UseSystemPasswordChar = True
        Me.TextBox2.WordWrap = False
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.Color.White
        Me.TextBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(10, Byte), Integer), CType(CType(10, Byte), Integer), CType(CType(10, Byte), Integer))
        Me.TextBox1.Location = New System.Drawing.Point(27, 75)
        Me.TextBox1.Margin = New System.Windows.Forms.Padding(0)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.Size = New System.Drawing.Size(499, 18)
        Me.TextBox1.TabIndex = 3
        Me.TextBox1.Text = "C:\"
        Me.TextBox1.WordWrap = False
        '
        'PanelChargForder
        '
        Me.PanelChargForder.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelChargForder.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelChargForder.Controls.Add(Me.PictureBox10)
        Me.PanelChargForder.Controls.Add(Me.PictureBox9)
        Me.PanelChargForder.Controls.Add(Me.Label2)
        Me.PanelChargForder.Location = New System.Drawing.Point(27, 184)
        Me.PanelChargForder.Name = "PanelChargForder"
        Me.PanelChargForder.Size = New System.Drawing.Size(499, 28)
        Me.PanelChargForder.TabIndex = 51
        '
        'PictureBox10
        '
        Me.PictureBox10.Image = CType(resources.GetObject("PictureBox10.Image"), System.Drawing.Image)
        Me.PictureBox10.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PictureBox10.Location = New System.Drawing.Point(1, 1)
        Me.PictureBox10.Name = "PictureBox10"
        Me.PictureBox10.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox10.TabIndex = 50
        Me.PictureBox10.TabStop = False
        '
        'PictureBox9
        '
        Me.PictureBox9.Image = CType(resources.GetObject("PictureBox9.Image"), System.Drawing.Image)
        Me.PictureBox9.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PictureBox9.Location = New System.Drawing.Point(1, 1)
        Me.PictureBox9.Name = "PictureBox9"
        Me.PictureBox9.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox9.TabIndex = 49
        Me.PictureBox9.TabStop = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(10, Byte), Integer), CType(CType(10, Byte), Integer), CType(CType(10, Byte), Integer))
        Me.Label2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label2.Location = New System.Drawing.Point(23, 5)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(85, 15)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Chargement ..."
        '
        'label4
        '
        Me.label4.AutoSize = True
        Me.label4.Location = New System.Drawing.Point(24, 19)
        Me.label4.Name = "label4"
        Me.label4.Size = New System.Drawing.Size(477, 39)
        Me.label4.TabIndex = 0
        Me.label4.Text = resources.GetString("label4.Text")
        '
        'treeView1
        '
        Me.treeView1.BackColor = System.Drawing.Color.White
        Me.treeView1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.treeView1.ContextMenuStrip = Me.ContextMenuStrip2
        Me.treeView1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(10, Byte), Integer), CType(CType(10, Byte), Integer), CType(CType(10, Byte), Integer))
        Me.treeView1.FullRowSelect = True
        Me.treeView1.HideSelection = False
        Me.treeView1.ImageIndex = 0
        Me.treeView1.ImageList = Me.imageList2
        Me.treeView1.Indent = 18
        Me.treeView1.ItemHeight = 20
        Me.treeView1.LineColor = System.Drawing.Color.Silver
        Me.treeView1.Location = New System.Drawing.Point(27, 92)
        Me.treeView1.Name = "treeView1"
        Me.treeView1.SelectedImageIndex = 0
        Me.treeView1.Size = New System.Drawing.Size(499, 120)
        Me.treeView1.TabIndex = 50
        '
        'ContextMenuStrip2
        '
        Me.ContextMenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AddToolStripMenuItem, Me.SupprimerLeDossierToolStripMenuItem, Me.ToolStripSeparator1, Me.ActualiserToolStripMenuItem})
        Me.ContextMenuStrip2.Name = "ContextMenuStrip2"
        Me.ContextMenuStrip2.Size = New System.Drawing.Size(209, 76)
        '
        'AddToolStripMenuItem
        '
        Me.AddToolStripMenuItem.Image = CType(resources.GetObject("AddToolStripMenuItem.Image"), System.Drawing.Image)
        Me.AddToolStripMenuItem.Name = "AddToolStripMenuItem"
        Me.AddToolStripMenuItem.Size = New System.Drawing.Size(208, 22)
        Me.AddToolStripMenuItem.Text = "Créer un nouveau dossier"
        '
        'SupprimerLeDossierToolStripMenuItem
        '
        Me.SupprimerLeDossierToolStripMenuItem.Image = CType(resources.GetObject("SupprimerLeDossierToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SupprimerLeDossierToolStripMenuItem.Name = "SupprimerLeDossierToolStripMenuItem"
        Me.SupprimerLeDossierToolStripMenuItem.Size = New System.Drawing.Size(208, 22)
        Me.SupprimerLeDossierToolStripMenuItem.Text = "Supprimer le dossier"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(205, 6)
        '
        'ActualiserToolStripMenuItem
        '
        Me.ActualiserToolStripMenuItem.Image = CType(resources.GetObject("ActualiserToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ActualiserToolStripMenuItem.Name = "ActualiserToolStripMenuItem"
        Me.ActualiserToolStripMenuItem.Size = New System.Drawing.Size(208, 22)
        Me.ActualiserToolStripMenuItem.Text = "Actualiser"
        '
        'imageList2
        '
        Me.imageList2.ImageStream = CType(resources.GetObject("imageList2.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imageList2.TransparentColor = System.Drawing.Color.Transparent
        Me.imageList2.Images.SetKeyName(0, "icons8-hdd-22.png")
        Me.imageList2.Images.SetKeyName(1, "icons8-folder-18.png")
        Me.imageList2.Images.SetKeyName(2, "icons8-folder-22 (1).png")
        Me.imageList2.Images.SetKeyName(3, "icons8-network-drive-48.png")
        Me.imageList2.Images.SetKeyName(4, "icons8-cd-48.png")
        Me.imageList2.Images.SetKeyName(5, "icons8-question-mark-48.png")
        '
        'PictureBox8
        '
        Me.PictureBox8.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox8.BackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer))
        Me.PictureBox8.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PictureBox8.Location = New System.Drawing.Point(27, 237)
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.Size = New System.Drawing.Size(499, 1)
        Me.PictureBox8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox8.TabIndex = 49
        Me.PictureBox8.TabStop = False
        '
        'contextMenuStrip1
        '
        Me.contextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.supprimerLeFichierDeLaListeToolStripMenuItem})
        Me.contextMenuStrip1.Name = "contextMenuStrip1"
        Me.contextMenuStrip1.Size = New System.Drawing.Size(271, 26)
        '
        'supprimerLeFichierDeLaListeToolStripMenuItem
        '
        Me.supprimerLeFichierDeLaListeToolStripMenuItem.Name = "supprimerLeFichierDeLaListeToolStripMenuItem"
        Me.supprimerLeFichierDeLaListeToolStripMenuItem.Size = New System.Drawing.Size(270, 22)
        Me.supprimerLeFichierDeLaListeToolStripMenuItem.Text = "Supprimer un/des fichier(s) de la liste"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.SystemColors.Control
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.ButtonAnul)
        Me.Panel1.Controls.Add(Me.ButtonPrec)
        Me.Panel1.Controls.Add(Me.ButtonSuiv)
        Me.Panel1.Location = New System.Drawing.Point(-5, 371)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(588, 100)
        Me.Panel1.TabIndex = 64
        '
        'ButtonAnul
        '
        Me.ButtonAnul.Location = New System.Drawing.Point(493, 10)
        Me.ButtonAnul.Name = "ButtonAnul"
        Me.ButtonAnul.Size = New System.Drawing.Size(75, 23)
        Me.ButtonAnul.TabIndex = 42
        Me.ButtonAnul.Text = "Fermer"
        Me.ButtonAnul.UseVisualStyleBackColor = True
        '
        'ButtonPrec
        '
        Me.ButtonPrec.Cursor = System.Windows.Forms.Cursors.Default
        Me.ButtonPrec.Enabled = False
        Me.ButtonPrec.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.ButtonPrec.Location = New System.Drawing.Point(321, 10)
        Me.ButtonPrec.Name = "ButtonPrec"
        Me.ButtonPrec.Size = New System.Drawing.Size(75, 23)
        Me.ButtonPrec.TabIndex = 22
        Me.ButtonPrec.Text = "< Précédent"
        Me.ButtonPrec.UseVisualStyleBackColor = True
        '
        'ButtonSuiv
        '
        Me.ButtonSuiv.Cursor = System.Windows.Forms.Cursors.Default
        Me.ButtonSuiv.Enabled = False
        Me.ButtonSuiv.Location = New System.Drawing.Point(402, 10)
        Me.ButtonSuiv.Name = "ButtonSuiv"
        Me.ButtonSuiv.Size = New System.Drawing.Size(75, 23)
        Me.ButtonSuiv.TabIndex = 41
        Me.ButtonSuiv.Text = "Suivant >"
        Me.ButtonSuiv.UseVisualStyleBackColor = True
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label12.Location = New System.Drawing.Point(65, 40)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(517, 25)
        Me.Label12.TabIndex = 62
        Me.Label12.Text = "Étapes : 1/3 > Ajout du/des fichier(s)"
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.SystemColors.Control
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(65, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(517, 40)
        Me.Label11.TabIndex = 61
        Me.Label11.Text = "Assistant d'ajout de fichier à la liste d'encrypatge" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Cryptouille"
        '
        'PanelAjoutFichiers
        '
        Me.PanelAjoutFichiers.Controls.Add(Me.panel2)
        Me.PanelAjoutFichiers.Controls.Add(Me.listView1)
        Me.PanelAjoutFichiers.Controls.Add(Me.Label3)
        Me.PanelAjoutFichiers.Location = New System.Drawing.Point(12, 74)
        Me.PanelAjoutFichiers.Name = "PanelAjoutFichiers"
        Me.PanelAjoutFichiers.Size = New System.Drawing.Size(552, 291)
        Me.PanelAjoutFichiers.TabIndex = 65
        '
        'panel2
        '
        Me.panel2.AllowDrop = True
        Me.panel2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.panel2.Controls.Add(Me.pictureBox6)
        Me.panel2.Controls.Add(Me.pictureBox5)
        Me.panel2.Controls.Add(Me.pictureBox4)
        Me.panel2.Controls.Add(Me.pictureBox3)
        Me.panel2.Controls.Add(Me.pictureBox2)
        Me.panel2.Controls.Add(Me.label1)
        Me.panel2.Controls.Add(Me.button1)
        Me.panel2.Location = New System.Drawing.Point(27, 185)
        Me.panel2.Name = "panel2"
        Me.panel2.Size = New System.Drawing.Size(505, 104)
        Me.panel2.TabIndex = 46
        '
        'pictureBox6
        '
        Me.pictureBox6.BackgroundImage = CType(resources.GetObject("pictureBox6.BackgroundImage"), System.Drawing.Image)
        Me.pictureBox6.Location = New System.Drawing.Point(502, -4)
        Me.pictureBox6.Name = "pictureBox6"
        Me.pictureBox6.Size = New System.Drawing.Size(3, 109)
        Me.pictureBox6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pictureBox6.TabIndex = 51
        Me.pictureBox6.TabStop = False
        '
        'pictureBox5
        '
        Me.pictureBox5.BackgroundImage = CType(resources.GetObject("pictureBox5.BackgroundImage"), System.Drawing.Image)
        Me.pictureBox5.Location = New System.Drawing.Point(0, -4)
        Me.pictureBox5.Name = "pictureBox5"
        Me.pictureBox5.Size = New System.Drawing.Size(3, 109)
        Me.pictureBox5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pictureBox5.TabIndex = 50
        Me.pictureBox5.TabStop = False
        '
        'pictureBox4
        '
        Me.pictureBox4.BackgroundImage = CType(resources.GetObject("pictureBox4.BackgroundImage"), System.Drawing.Image)
        Me.pictureBox4.Location = New System.Drawing.Point(2, 0)
        Me.pictureBox4.Name = "pictureBox4"
        Me.pictureBox4.Size = New System.Drawing.Size(500, 3)
        Me.pictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pictureBox4.TabIndex = 49
        Me.pictureBox4.TabStop = False
        '
        'pictureBox3
        '
        Me.pictureBox3.BackgroundImage = CType(resources.GetObject("pictureBox3.BackgroundImage"), System.Drawing.Image)
        Me.pictureBox3.Location = New System.Drawing.Point(-1, 101)
        Me.pictureBox3.Name = "pictureBox3"
        Me.pictureBox3.Size = New System.Drawing.Size(500, 3)
        Me.pictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pictureBox3.TabIndex = 48
        Me.pictureBox3.TabStop = False
        '
        'pictureBox2
        '
        Me.pictureBox2.Image = CType(resources.GetObject("pictureBox2.Image"), System.Drawing.Image)
        Me.pictureBox2.Location = New System.Drawing.Point(222, 9)
        Me.pictureBox2.Name = "pictureBox2"
        Me.pictureBox2.Size = New System.Drawing.Size(45, 45)
        Me.pictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pictureBox2.TabIndex = 47
        Me.pictureBox2.TabStop = False
        '
        'label1
        '
        Me.label1.AllowDrop = True
        Me.label1.AutoSize = True
        Me.label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.label1.Location = New System.Drawing.Point(182, 57)
        Me.label1.Name = "label1"
        Me.label1.Size = New System.Drawing.Size(136, 13)
        Me.label1.TabIndex = 46
        Me.label1.Text = "Déposez le/les fichier(s) ici."
        '
        'button1
        '
        Me.button1.AllowDrop = True
        Me.button1.Location = New System.Drawing.Point(168, 72)
        Me.button1.Name = "button1"
        Me.button1.Size = New System.Drawing.Size(156, 25)
        Me.button1.TabIndex = 45
        Me.button1.Text = "Ajouter un/des fichier(s)"
        Me.button1.UseVisualStyleBackColor = True
        '
        'listView1
        '
        Me.listView1.Alignment = System.Windows.Forms.ListViewAlignment.Left
        Me.listView1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.listView1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.listView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.columnHeader1})
        Me.listView1.ContextMenuStrip = Me.contextMenuStrip1
        Me.listView1.FullRowSelect = True
        Me.listView1.GridLines = True
        Me.listView1.HideSelection = False
        Me.listView1.Location = New System.Drawing.Point(27, 85)
        Me.listView1.Name = "listView1"
        Me.listView1.Size = New System.Drawing.Size(505, 94)
        Me.listView1.TabIndex = 44
        Me.listView1.TileSize = New System.Drawing.Size(1, 1)
        Me.listView1.UseCompatibleStateImageBehavior = False
        Me.listView1.View = System.Windows.Forms.View.Details
        '
        'columnHeader1
        '
        Me.columnHeader1.Text = "Fichier(s) ajouté(s) :"
        Me.columnHeader1.Width = 486
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(24, 19)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(508, 52)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = resources.GetString("Label3.Text")
        '
        'openFileDialog1
        '
        Me.openFileDialog1.FileName = "openFileDialog1"
        Me.openFileDialog1.Multiselect = True
        Me.openFileDialog1.Title = "Ajouter un/des fichiers à convertir."
        '
        'timer1
        '
        Me.timer1.Interval = 10
        '
        'timer2
        '
        Me.timer2.Interval = 10
        '
        'backgroundWorker1
        '
        Me.backgroundWorker1.WorkerReportsProgress = True
        Me.backgroundWorker1.WorkerSupportsCancellation = True
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.White
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(65, 65)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox1.TabIndex = 63
        Me.PictureBox1.TabStop = False
        '
        'ShowDisk
        '
        '
        'ShowFolders
        '
        '
        'TimerShowNotif
        '
        Me.TimerShowNotif.Interval = 1
        '
        'TimerHideNotif
        '
        Me.TimerHideNotif.Interval = 1
        '
        'OpenFileDialog2
        '
        Me.OpenFileDialog2.FileName = "openFileDialog1"
        Me.OpenFileDialog2.Multiselect = True
        Me.OpenFileDialog2.Title = "Ajouter un/des fichiers à convertir."
        '
        'FrmAddFiles
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(580, 415)
        Me.Controls.Add(Me.panel5)
        Me.Controls.Add(Me.panel3)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.PanelAjoutFichiers)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FrmAddFiles"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Ajout de fichier"
        Me.panel5.ResumeLayout(False)
        Me.panel5.PerformLayout()
        Me.panel4.ResumeLayout(False)
        Me.panel4.PerformLayout()
        Me.panel3.ResumeLayout(False)
        Me.panel3.PerformLayout()
        Me.PanelChargForder.ResumeLayout(False)
        Me.PanelChargForder.PerformLayout()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip2.ResumeLayout(False)
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.contextMenuStrip1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.PanelAjoutFichiers.ResumeLayout(False)
        Me.PanelAjoutFichiers.PerformLayout()
        Me.panel2.ResumeLayout(False)
        Me.panel2.PerformLayout()
        CType(Me.pictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Private WithEvents panel5 As Panel
    Private WithEvents panel4 As Panel
    Friend WithEvents labelF As Label
    Friend WithEvents label6 As Label
    Friend WithEvents labelFC As Label
    Friend WithEvents labelFR As Label
    Friend WithEvents labelP As Label
    Friend WithEvents ProgressBar1 As ProgressBar
    Private WithEvents label5 As Label
    Friend WithEvents panel3 As Panel
    Friend WithEvents label4 As Label
    Friend WithEvents Panel1 As Panel
    Friend WithEvents ButtonAnul As Button
    Protected WithEvents ButtonPrec As Button
    Friend WithEvents ButtonSuiv As Button
    Friend WithEvents Label12 As Label
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents Label11 As Label
    Friend WithEvents PanelAjoutFichiers As Panel
    Private WithEvents panel2 As Panel
    Private WithEvents pictureBox6 As PictureBox
    Private WithEvents pictureBox5 As PictureBox
    Private WithEvents pictureBox4 As PictureBox
    Private WithEvents pictureBox3 As PictureBox
    Private WithEvents pictureBox2 As PictureBox
    Private WithEvents label1 As Label
    Private WithEvents button1 As Button
    Friend WithEvents listView1 As ListView
    Private WithEvents columnHeader1 As ColumnHeader
    Friend WithEvents Label3 As Label
    Private WithEvents contextMenuStrip1 As ContextMenuStrip
    Private WithEvents supprimerLeFichierDeLaListeToolStripMenuItem As ToolStripMenuItem
    Private WithEvents openFileDialog1 As OpenFileDialog
    Private WithEvents timer1 As Timer
    Private WithEvents timer2 As Timer
    Private WithEvents backgroundWorker1 As System.ComponentModel.BackgroundWorker
    Friend WithEvents Label7 As Label
    Friend WithEvents TextBox2 As TextBox
    Friend WithEvents TextBox1 As TextBox
    Friend WithEvents PanelChargForder As Panel
    Friend WithEvents PictureBox10 As PictureBox
    Friend WithEvents PictureBox9 As PictureBox
    Friend WithEvents Label2 As Label
    Private WithEvents treeView1 As TreeView
    Friend WithEvents PictureBox8 As PictureBox
    Friend WithEvents ShowDisk As System.ComponentModel.BackgroundWorker
    Friend WithEvents ShowFolders As System.ComponentModel.BackgroundWorker
    Friend WithEvents TimerShowNotif As Timer
    Friend WithEvents TimerHideNotif As Timer
    Friend WithEvents ContextMenuStrip2 As ContextMenuStrip
    Friend WithEvents AddToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents SupprimerLeDossierToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As ToolStripSeparator
    Friend WithEvents ActualiserToolStripMenuItem As ToolStripMenuItem
    Private WithEvents OpenFileDialog2 As OpenFileDialog
    Private WithEvents imageList2 As ImageList
    Friend WithEvents Label8 As Label
    Friend WithEvents chkb_suppr As CheckBox
    Friend WithEvents Label9 As Label
End Class
