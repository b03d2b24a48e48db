<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PasswordManager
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PasswordManager))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.SaveFileDialog = New System.Windows.Forms.SaveFileDialog()
        Me.OpenFileDialog = New System.Windows.Forms.OpenFileDialog()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.OuvrirUnFichierInformationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EnregistrerLesInformationsDuGestionnaireToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SToolStripMenuItem = New System.Windows.Forms.ToolStripSeparator()
        Me.SupprimerLélémentSelectionnerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.ListView1 = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ContextMenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(182, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Voici les mots de passe de cryptage :"
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(15, 276)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(707, 23)
        Me.Button2.TabIndex = 6
        Me.Button2.Text = "Fermer le gestionnaire"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'SaveFileDialog
        '
        Me.SaveFileDialog.DefaultExt = "txt"
        Me.SaveFileDialog.FileName = "Path1.txt"
        Me.SaveFileDialog.Title = "Selectionner l'emplacement d'enregistement des informations (1/2)"
        '
        'OpenFileDialog
        '
        Me.OpenFileDialog.DefaultExt = "txt"
        Me.OpenFileDialog.FileName = "Path1.txt"
        Me.OpenFileDialog.Filter = "Fichiers infos|*.txt*"
        Me.OpenFileDialog.Title = "Selectionner le fichier infos contenant les chemins (Path1.txt) (1/2)"
        '
        'SaveFileDialog1
        '
        Me.SaveFileDialog1.DefaultExt = "txt"
        Me.SaveFileDialog1.FileName = "Password2.txt"
        Me.SaveFileDialog1.Title = "Selectionner l'emplacement d'enregistement des informations (2/2)"
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OuvrirUnFichierInformationToolStripMenuItem, Me.EnregistrerLesInformationsDuGestionnaireToolStripMenuItem, Me.SToolStripMenuItem, Me.SupprimerLélémentSelectionnerToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(306, 76)
        '
        'OuvrirUnFichierInformationToolStripMenuItem
        '
        Me.OuvrirUnFichierInformationToolStripMenuItem.Image = CType(resources.GetObject("OuvrirUnFichierInformationToolStripMenuItem.Image"), System.Drawing.Image)
        Me.OuvrirUnFichierInformationToolStripMenuItem.Name = "OuvrirUnFichierInformationToolStripMenuItem"
        Me.OuvrirUnFichierInformationToolStripMenuItem.Size = New System.Drawing.Size(305, 22)
        Me.OuvrirUnFichierInformationToolStripMenuItem.Text = "Ouvrir les fichiers contenant les information"
        '
        'EnregistrerLesInformationsDuGestionnaireToolStripMenuItem
        '
        Me.EnregistrerLesInformationsDuGestionnaireToolStripMenuItem.Image = CType(resources.GetObject("EnregistrerLesInformationsDuGestionnaireToolStripMenuItem.Image"), System.Drawing.Image)
        Me.EnregistrerLesInformationsDuGestionnaireToolStripMenuItem.Name = "EnregistrerLesInformationsDuGestionnaireToolStripMenuItem"
        Me.EnregistrerLesInformationsDuGestionnaireToolStripMenuItem.Size = New System.Drawing.Size(305, 22)
        Me.EnregistrerLesInformationsDuGestionnaireToolStripMenuItem.Text = "Enregistrer les informations du gestionnaire"
        '
        'SToolStripMenuItem
        '
        Me.SToolStripMenuItem.Name = "SToolStripMenuItem"
        Me.SToolStripMenuItem.Size = New System.Drawing.Size(302, 6)
        '
        'SupprimerLélémentSelectionnerToolStripMenuItem
        '
        Me.SupprimerLélémentSelectionnerToolStripMenuItem.Image = CType(resources.GetObject("SupprimerLélémentSelectionnerToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SupprimerLélémentSelectionnerToolStripMenuItem.Name = "SupprimerLélémentSelectionnerToolStripMenuItem"
        Me.SupprimerLélémentSelectionnerToolStripMenuItem.Size = New System.Drawing.Size(305, 22)
        Me.SupprimerLélémentSelectionnerToolStripMenuItem.Text = "Supprimer l'élément selectionner"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.DefaultExt = "txt"
        Me.OpenFileDialog1.FileName = "Password2.txt"
        Me.OpenFileDialog1.Filter = "Fichiers infos|*.txt*"
        Me.OpenFileDialog1.Title = "Selectionner le fichier infos contenant les cmots de passes (Password2.txt) (2/2)"
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(15, 276)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(706, 23)
        Me.Button3.TabIndex = 9
        Me.Button3.Text = "Fermer le gestionnaire"
        Me.Button3.UseVisualStyleBackColor = True
        Me.Button3.Visible = False
        '
        'ListView1
        '
        Me.ListView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2})
        Me.ListView1.FullRowSelect = True
        Me.ListView1.GridLines = True
        Me.ListView1.Location = New System.Drawing.Point(15, 38)
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(706, 232)
        Me.ListView1.TabIndex = 34
        Me.ListView1.UseCompatibleStateImageBehavior = False
        Me.ListView1.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Chemin(s) :"
        Me.ColumnHeader1.Width = 435
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Mot(s) de passe :"
        Me.ColumnHeader2.Width = 266
        '
        'PasswordManager
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.ClientSize = New System.Drawing.Size(734, 306)
        Me.ContextMenuStrip = Me.ContextMenuStrip1
        Me.ControlBox = False
        Me.Controls.Add(Me.ListView1)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "PasswordManager"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Gestionnaire de mot de passe"
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label1 As Label
    Friend WithEvents Button2 As Button
    Friend WithEvents SaveFileDialog As SaveFileDialog
    Friend WithEvents OpenFileDialog As OpenFileDialog
    Friend WithEvents SaveFileDialog1 As SaveFileDialog
    Friend WithEvents ContextMenuStrip1 As ContextMenuStrip
    Friend WithEvents OuvrirUnFichierInformationToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents EnregistrerLesInformationsDuGestionnaireToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents OpenFileDialog1 As OpenFileDialog
    Friend WithEvents Button3 As Button
    Friend WithEvents ListView1 As ListView
    Friend WithEvents ColumnHeader1 As ColumnHeader
    Friend WithEvents ColumnHeader2 As ColumnHeader
    Friend WithEvents SToolStripMenuItem As ToolStripSeparator
    Friend WithEvents SupprimerLélémentSelectionnerToolStripMenuItem As ToolStripMenuItem
End Class
