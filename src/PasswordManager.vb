Imports System.IO
Imports System.Text

''' <summary>
''' A Windows Forms form that saves the rows of ListView1 to a text file and loads them back. Saving
''' joins each row's cells with "(*2*)" and ends each row with "(*1*)". Loading splits on the same
''' two markers in the reverse order, so both methods must keep identical separators. Button2 asks
''' for confirmation before closing, while Button3 closes at once; a successful save shows Button3,
''' and deleting a row brings Button2 back.
''' </summary>
Public Class PasswordManager

    ''' <summary>
    ''' The whole file is built in memory before a single write. Example: rows (a,b) and (c,d) in
    ''' two columns give "a(*2*)b(*1*)c(*2*)d(*1*)". Returns True only when the write succeeds, and
    ''' the save menu handler relies on that.
    ''' </summary>
    Public Function SauvegarderLesDonnées(Liste As ListView, Fichier As String) As Boolean
        Dim SeparatorItem As String = "(*1*)"
        Dim SeparatorDetail As String = "(*2*)"

        Dim InfoToWrite As New StringBuilder()

        For Each Item As ListViewItem In Liste.Items
            ' Reads one cell per column, so each item needs at least as many SubItems as the list
            ' has columns.
            For i As Integer = 0 To Liste.Columns.Count - 1
                InfoToWrite.Append(Item.SubItems(i).Text)
                ' No separator follows the last cell, so splitting a row yields exactly one value
                ' per column.
                If i < Liste.Columns.Count - 1 Then InfoToWrite.Append(SeparatorDetail)
            Next
            InfoToWrite.Append(SeparatorItem)
        Next

        Try
            File.WriteAllText(Fichier, InfoToWrite.ToString())
            MessageBox.Show("Informations sauvegardées !", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return True
        Catch ex As Exception
            MessageBox.Show("Une erreur lors de l'enregistrement s'est produite !" & vbCrLf & ex.Message, "Erreur", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' If the file does not exist, the list is left as it was, yet the success message is still
    ''' shown.
    ''' </summary>
    Public Sub RechargerLesDonnées(Liste As ListView, Fichier As String)
        Dim SeparatorItem As String = "(*1*)"
        Dim SeparatorDetail As String = "(*2*)"

        Try
            If File.Exists(Fichier) Then
                Dim FileContent As String = File.ReadAllText(Fichier)
                Liste.Items.Clear() 'Le tableau n'est vidé qu'une fois le fichier lu

                ' RemoveEmptyEntries drops the empty piece that the trailing "(*1*)" leaves at the
                ' end.
                Dim ItemsArray() As String = FileContent.Split(New String() {SeparatorItem}, StringSplitOptions.RemoveEmptyEntries)

                For Each ItemString As String In ItemsArray
                    ' Pieces with no detail separator are skipped rather than added as rows.
                    If ItemString.Contains(SeparatorDetail) Then
                        ' None keeps empty cells, so every value stays in its column position.
                        Dim DetailsArray() As String = ItemString.Split(New String() {SeparatorDetail}, StringSplitOptions.None)

                        Dim NewListItem As New ListViewItem()

                        ' The first value becomes the item text (first column) and the rest are
                        ' added as subitems in order.
                        For i As Integer = 0 To DetailsArray.Length - 1
                            If i = 0 Then
                                NewListItem.Text = DetailsArray(i)
                            Else
                                NewListItem.SubItems.Add(DetailsArray(i))
                            End If
                        Next

                        Liste.Items.Add(NewListItem)
                    End If
                Next
            End If

            MessageBox.Show("Informations ouvertes !", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            MessageBox.Show("Une erreur lors de l'ouverture s'est produite !" & vbCrLf & ex.Message, "Erreur", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Dim ReponseQuit As DialogResult = MessageBox.Show("Si vous quittez le gestionnaire, les chemins et les mots de passe seront supprimer du tableau (pas du fichier) !" & vbCrLf & "Voulez-vous vraiment quitter le gestionnaire ?", "Éléments non enregistrés", MessageBoxButtons.YesNo, MessageBoxIcon.Question)

        If ReponseQuit = Windows.Forms.DialogResult.Yes Then
            Me.Close()
        Else
            Exit Sub
        End If
    End Sub

    Private Sub EnregistrerLesInformationsDuGestionnaireToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EnregistrerLesInformationsDuGestionnaireToolStripMenuItem.Click
        Using SaveFileDialog As New SaveFileDialog()
            SaveFileDialog.Filter = "Fichier texte|*.txt"
            If SaveFileDialog.ShowDialog() = DialogResult.OK Then
                ' The buttons swap only when the save returned True, so a cancelled or failed save
                ' keeps the confirming Button2.
                If SauvegarderLesDonnées(ListView1, SaveFileDialog.FileName) Then
                    Button2.Visible = False
                    Button3.Visible = True
                End If
            End If
        End Using
    End Sub

    Private Sub OuvrirUnFichierInformationToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles OuvrirUnFichierInformationToolStripMenuItem.Click
        Using OpenFileDialog As New OpenFileDialog()
            OpenFileDialog.Filter = "Texte|*.txt"
            If OpenFileDialog.ShowDialog() = DialogResult.OK Then
                RechargerLesDonnées(ListView1, OpenFileDialog.FileName)
            End If
        End Using
    End Sub

    ''' <summary>
    ''' Closes with no prompt; this button is made visible after a successful save.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Me.Close()
    End Sub

    Private Sub SupprimerLélémentSelectionnerToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SupprimerLélémentSelectionnerToolStripMenuItem.Click
        ' Only the first selected item is removed, even when several are selected.
        If ListView1.SelectedItems.Count > 0 Then
            Dim SelectedItem As ListViewItem = ListView1.SelectedItems(0)
            ListView1.Items.Remove(SelectedItem)
            'La suppression n'est pas enregistrée : la fermeture demande de nouveau confirmation
            Button2.Visible = True
            Button3.Visible = False
        End If
    End Sub
End Class
