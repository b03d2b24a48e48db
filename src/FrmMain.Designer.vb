<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FrmMain
    Inherits System.Windows.Forms.Form

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmMain))
        Me.toolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.toolStripButton4 = New System.Windows.Forms.ToolStripButton()
        Me.toolStripButton3 = New System.Windows.Forms.ToolStripButton()
        Me.toolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton6 = New System.Windows.Forms.ToolStripButton()
        Me.toolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.btnX = New System.Windows.Forms.ToolStripButton()
        Me.btnV = New System.Windows.Forms.ToolStripButton()
        Me.toolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.toolStripButton2 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.toolStripButton5 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripDropDownButton1 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.AideToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.InformationSurLeLogicielToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SignalerUnProblèmeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.backgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        Me.imageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.listView1 = New System.Windows.Forms.ListView()
        Me.columnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.columnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.columnHeader4 = New System.Windows.Forms.ColumnHeader()
        Me.columnHeader3 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader5 = New System.Windows.Forms.ColumnHeader()
        Me.LabelPourcent3 = New System.Windows.Forms.Label()
        Me.LabelPourcent2 = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.PB3 = New System.Windows.Forms.Panel()
        Me.LabelRegStat = New System.Windows.Forms.Label()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.PB2 = New System.Windows.Forms.Panel()
        Me.LabelDezStat = New System.Windows.Forms.Label()
        Me.EncryDecry = New System.ComponentModel.BackgroundWorker()
        Me.toolStrip1.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.SuspendLayout()
        '
        'toolStrip1
        '
        Me.toolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.toolStrip1.ImageScalingSize = New System.Drawing.Size(28, 28)
        Me.toolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.toolStripButton4, Me.toolStripButton3, Me.toolStripSeparator1, Me.ToolStripButton6, Me.toolStripButton1, Me.btnX, Me.btnV, Me.toolStripSeparator2, Me.toolStripButton2, Me.ToolStripSeparator3, Me.toolStripButton5, Me.ToolStripDropDownButton1})
        Me.toolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.toolStrip1.Name = "toolStrip1"
        Me.toolStrip1.Size = New System.Drawing.Size(928, 50)
        Me.toolStrip1.TabIndex = 44
        Me.toolStrip1.Text = "toolStrip1"
        '
        'toolStripButton4
        '
        Me.toolStripButton4.Image = CType(resources.GetObject("toolStripButton4.Image"), System.Drawing.Image)
        Me.toolStripButton4.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.toolStripButton4.Margin = New System.Windows.Forms.Padding(1)
        Me.toolStripButton4.Name = "toolStripButton4"
        Me.toolStripButton4.Size = New System.Drawing.Size(131, 48)
        Me.toolStripButton4.Text = "Ajouter un/des fichiers"
        Me.toolStripButton4.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'toolStripButton3
        '
        Me.toolStripButton3.Image = CType(resources.GetObject("toolStripButton3.Image"), System.Drawing.Image)
        Me.toolStripButton3.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.toolStripButton3.Margin = New System.Windows.Forms.Padding(1)
        Me.toolStripButton3.Name = "toolStripButton3"
        Me.toolStripButton3.Size = New System.Drawing.Size(147, 48)
        Me.toolStripButton3.Text = "Supprimer un/des fichiers"
        Me.toolStripButton3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'toolStripSeparator1
        '
        Me.toolStripSeparator1.Margin = New System.Windows.Forms.Padding(1)
        Me.toolStripSeparator1.Name = "toolStripSeparator1"
        Me.toolStripSeparator1.Size = New System.Drawing.Size(6, 48)
        '
        'ToolStripButton6
        '
        Me.ToolStripButton6.Image = CType(resources.GetObject("ToolStripButton6.Image"), System.Drawing.Image)
        Me.ToolStripButton6.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton6.Margin = New System.Windows.Forms.Padding(1)
        Me.ToolStripButton6.Name = "ToolStripButton6"
        Me.ToolStripButton6.Size = New System.Drawing.Size(106, 48)
        Me.ToolStripButton6.Text = "Crypter/Décrypter"
        Me.ToolStripButton6.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'toolStripButton1
        '
        Me.toolStripButton1.Enabled = False
        Me.toolStripButton1.Image = CType(resources.GetObject("toolStripButton1.Image"), System.Drawing.Image)
        Me.toolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.toolStripButton1.Margin = New System.Windows.Forms.Padding(1)
        Me.toolStripButton1.Name = "toolStripButton1"
        Me.toolStripButton1.Size = New System.Drawing.Size(47, 48)
        Me.toolStripButton1.Text = "Arrêter"
        Me.toolStripButton1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'btnX
        '
        Me.btnX.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.btnX.Image = CType(resources.GetObject("btnX.Image"), System.Drawing.Image)
        Me.btnX.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnX.Name = "btnX"
        Me.btnX.Size = New System.Drawing.Size(53, 47)
        Me.btnX.Text = "Annuler"
        Me.btnX.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnX.Visible = False
        '
        'btnV
        '
        Me.btnV.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.btnV.Image = CType(resources.GetObject("btnV.Image"), System.Drawing.Image)
        Me.btnV.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnV.Name = "btnV"
        Me.btnV.Size = New System.Drawing.Size(46, 47)
        Me.btnV.Text = "Valider"
        Me.btnV.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnV.Visible = False
        '
        'toolStripSeparator2
        '
        Me.toolStripSeparator2.Name = "toolStripSeparator2"
        Me.toolStripSeparator2.Size = New System.Drawing.Size(6, 50)
        '
        'toolStripButton2
        '
        Me.toolStripButton2.Image = CType(resources.GetObject("toolStripButton2.Image"), System.Drawing.Image)
        Me.toolStripButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.toolStripButton2.Margin = New System.Windows.Forms.Padding(1)
        Me.toolStripButton2.Name = "toolStripButton2"
        Me.toolStripButton2.Size = New System.Drawing.Size(166, 48)
        Me.toolStripButton2.Text = "Gestionnaire de mot de passe"
        Me.toolStripButton2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 50)
        '
        'toolStripButton5
        '
        Me.toolStripButton5.Enabled = False
        Me.toolStripButton5.Image = CType(resources.GetObject("toolStripButton5.Image"), System.Drawing.Image)
        Me.toolStripButton5.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.toolStripButton5.Name = "toolStripButton5"
        Me.toolStripButton5.Size = New System.Drawing.Size(70, 47)
        Me.toolStripButton5.Text = "Paramètres"
        Me.toolStripButton5.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripDropDownButton1
        '
        Me.ToolStripDropDownButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripDropDownButton1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AideToolStripMenuItem, Me.InformationSurLeLogicielToolStripMenuItem, Me.SignalerUnProblèmeToolStripMenuItem})
        Me.ToolStripDropDownButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripDropDownButton1.Name = "ToolStripDropDownButton1"
        Me.ToolStripDropDownButton1.Size = New System.Drawing.Size(29, 47)
        Me.ToolStripDropDownButton1.Text = "?"
        '
        'AideToolStripMenuItem
        '
        Me.AideToolStripMenuItem.Name = "AideToolStripMenuItem"
        Me.AideToolStripMenuItem.Size = New System.Drawing.Size(231, 22)
        Me.AideToolStripMenuItem.Text = "Aide"
        '
        'InformationSurLeLogicielToolStripMenuItem
        '
        Me.InformationSurLeLogicielToolStripMenuItem.Name = "InformationSurLeLogicielToolStripMenuItem"
        Me.InformationSurLeLogicielToolStripMenuItem.Size = New System.Drawing.Size(231, 22)
        Me.InformationSurLeLogicielToolStripMenuItem.Text = "Information sur le logiciel"
        '
        'SignalerUnProblèmeToolStripMenuItem
        '
        Me.SignalerUnProblèmeToolStripMenuItem.Name = "SignalerUnProblèmeToolStripMenuItem"
        Me.SignalerUnProblèmeToolStripMenuItem.Size = New System.Drawing.Size(231, 22)
        Me.SignalerUnProblèmeToolStripMenuItem.Text = "Signaler un problème"
        '
        'backgroundWorker1
        '
        Me.backgroundWorker1.WorkerReportsProgress = True
        Me.backgroundWorker1.WorkerSupportsCancellation = True
        '
        'imageList1
        '
        Me.imageList1.ImageStream = CType(resources.GetObject("imageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.imageList1.Images.SetKeyName(0, "icons8-clock-26.png")
        Me.imageList1.Images.SetKeyName(1, "icons8-synchronize-24.png")
        Me.imageList1.Images.SetKeyName(2, "icons8-checkmark-48.png")
        Me.imageList1.Images.SetKeyName(3, "icons8-delete-48.png")
        '
        'listView1
        '
        Me.listView1.Alignment = System.Windows.Forms.ListViewAlignment.Left
        Me.listView1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.listView1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.listView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.columnHeader2, Me.columnHeader1, Me.columnHeader4, Me.columnHeader3, Me.ColumnHeader5})
        Me.listView1.FullRowSelect = True
        Me.listView1.GridLines = True
        Me.listView1.HideSelection = False
        Me.listView1.Location = New System.Drawing.Point(0, 50)
        Me.listView1.MultiSelect = False
        Me.listView1.Name = "listView1"
        Me.listView1.Size = New System.Drawing.Size(928, 386)
        Me.listView1.SmallImageList = Me.imageList1
        Me.listView1.TabIndex = 45
        Me.listView1.TileSize = New System.Drawing.Size(1, 1)
        Me.listView1.UseCompatibleStateImageBehavior = False
        Me.listView1.View = System.Windows.Forms.View.Details
        '
        'columnHeader2
        '
        Me.columnHeader2.Text = "Statut :"
        Me.columnHeader2.Width = 150
        '
        'columnHeader1
        '
        Me.columnHeader1.Text = "Fichier cible :"
        Me.columnHeader1.Width = 300
        '
        'columnHeader4
        '
        Me.columnHeader4.Text = "Fichier de destination :"
        Me.columnHeader4.Width = 280
        '
        'columnHeader3
        '
        Me.columnHeader3.Text = "Mot de passe :"
        Me.columnHeader3.Width = 96
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "Suppr. fichier :"
        Me.ColumnHeader5.Width = 80
        '
        'LabelPourcent3
        '
        Me.LabelPourcent3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelPourcent3.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelPourcent3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.LabelPourcent3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelPourcent3.Location = New System.Drawing.Point(883, 482)
        Me.LabelPourcent3.Name = "LabelPourcent3"
        Me.LabelPourcent3.Size = New System.Drawing.Size(45, 18)
        Me.LabelPourcent3.TabIndex = 54
        Me.LabelPourcent3.Text = "0 %"
        '
        'LabelPourcent2
        '
        Me.LabelPourcent2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelPourcent2.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelPourcent2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.LabelPourcent2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelPourcent2.Location = New System.Drawing.Point(883, 447)
        Me.LabelPourcent2.Name = "LabelPourcent2"
        Me.LabelPourcent2.Size = New System.Drawing.Size(46, 18)
        Me.LabelPourcent2.TabIndex = 53
        Me.LabelPourcent2.Text = "0 %"
        '
        'Panel4
        '
        Me.Panel4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel4.BackColor = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.PB3)
        Me.Panel4.Location = New System.Drawing.Point(15, 484)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(865, 10)
        Me.Panel4.TabIndex = 48
        '
        'PB3
        '
        Me.PB3.BackColor = System.Drawing.SystemColors.Highlight
        Me.PB3.Location = New System.Drawing.Point(-1, -1)
        Me.PB3.Name = "PB3"
        Me.PB3.Size = New System.Drawing.Size(1, 10)
        Me.PB3.TabIndex = 37
        '
        'LabelRegStat
        '
        Me.LabelRegStat.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LabelRegStat.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelRegStat.ForeColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.LabelRegStat.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelRegStat.Location = New System.Drawing.Point(12, 495)
        Me.LabelRegStat.Name = "LabelRegStat"
        Me.LabelRegStat.Size = New System.Drawing.Size(868, 26)
        Me.LabelRegStat.TabIndex = 47
        Me.LabelRegStat.Text = "En attente ..."
        '
        'Panel6
        '
        Me.Panel6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel6.BackColor = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.Panel6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel6.Controls.Add(Me.PB2)
        Me.Panel6.Location = New System.Drawing.Point(15, 449)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(865, 10)
        Me.Panel6.TabIndex = 39
        '
        'PB2
        '
        Me.PB2.BackColor = System.Drawing.SystemColors.Highlight
        Me.PB2.Location = New System.Drawing.Point(-1, -1)
        Me.PB2.Name = "PB2"
        Me.PB2.Size = New System.Drawing.Size(1, 10)
        Me.PB2.TabIndex = 37
        '
        'LabelDezStat
        '
        Me.LabelDezStat.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LabelDezStat.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelDezStat.ForeColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.LabelDezStat.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelDezStat.Location = New System.Drawing.Point(12, 462)
        Me.LabelDezStat.Name = "LabelDezStat"
        Me.LabelDezStat.Size = New System.Drawing.Size(868, 18)
        Me.LabelDezStat.TabIndex = 38
        Me.LabelDezStat.Text = "En attente ..."
        '
        'EncryDecry
        '
        '
        'FrmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(928, 530)
        Me.Controls.Add(Me.LabelDezStat)
        Me.Controls.Add(Me.LabelPourcent3)
        Me.Controls.Add(Me.toolStrip1)
        Me.Controls.Add(Me.LabelPourcent2)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.LabelRegStat)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.listView1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FrmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Cryptouille"
        Me.toolStrip1.ResumeLayout(False)
        Me.toolStrip1.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Private WithEvents toolStrip1 As ToolStrip
    Private WithEvents toolStripButton4 As ToolStripButton
    Private WithEvents toolStripButton3 As ToolStripButton
    Private WithEvents toolStripSeparator1 As ToolStripSeparator
    Private WithEvents toolStripButton2 As ToolStripButton
    Private WithEvents toolStripButton1 As ToolStripButton
    Private WithEvents btnX As ToolStripButton
    Private WithEvents btnV As ToolStripButton
    Private WithEvents toolStripSeparator2 As ToolStripSeparator
    Private WithEvents toolStripButton5 As ToolStripButton
    Private WithEvents backgroundWorker1 As System.ComponentModel.BackgroundWorker
    Private WithEvents imageList1 As System.Windows.Forms.ImageList
    Friend WithEvents listView1 As System.Windows.Forms.ListView
    Private WithEvents columnHeader2 As System.Windows.Forms.ColumnHeader
    Private WithEvents columnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents columnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents columnHeader3 As Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As Windows.Forms.ColumnHeader
    Private WithEvents ToolStripButton6 As Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator3 As Windows.Forms.ToolStripSeparator
    Friend WithEvents LabelDezStat As Windows.Forms.Label
    Friend WithEvents LabelPourcent3 As Windows.Forms.Label
    Friend WithEvents LabelPourcent2 As Windows.Forms.Label
    Friend WithEvents Panel4 As Windows.Forms.Panel
    Friend WithEvents PB3 As Windows.Forms.Panel
    Friend WithEvents LabelRegStat As Windows.Forms.Label
    Friend WithEvents Panel6 As Windows.Forms.Panel
    Friend WithEvents PB2 As Windows.Forms.Panel
    Friend WithEvents EncryDecry As ComponentModel.BackgroundWorker
    Friend WithEvents ToolStripDropDownButton1 As Windows.Forms.ToolStripDropDownButton
    Friend WithEvents AideToolStripMenuItem As Windows.Forms.ToolStripMenuItem
    Friend WithEvents InformationSurLeLogicielToolStripMenuItem As Windows.Forms.ToolStripMenuItem
    Friend WithEvents SignalerUnProblèmeToolStripMenuItem As Windows.Forms.ToolStripMenuItem
End Class
