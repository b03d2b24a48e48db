Imports System
Imports System.IO
Imports System.Security.Cryptography
Imports System.Runtime.InteropServices
Imports System.Threading

Public Class FrmMain

    'Déclaration des variables du programme
    Dim csCryptoStream As CryptoStream
    Dim strFileToEncrypt As String
    Dim strFileToDecrypt As String
    Dim strOutputEncrypt As String
    Dim strOutputDecrypt As String
    Dim fsInput As FileStream
    Dim fsOutput As FileStream

    'Déclaration des variables nécessaires pour calculer le temps d'execution
    Dim TempsDepart As Date = New Date
    Dim TempsFin As Date = New Date

    Private Enum CryptoAction
        ActionEncrypt = 1
        ActionDecrypt = 2
    End Enum
    Dim Direction As CryptoAction
    Dim ProgressValue As Integer


    <DllImport("advpack.dll", SetLastError:=True)>
    Private Shared Function IsNTAdmin(ByVal dwReserved As Integer, ByRef lpdwReserved As Integer) As Integer
    End Function

    Private Function CreateKey(ByVal strPassword As String) As Byte()

        Dim chrData() As Char = strPassword.ToCharArray
        Dim intLength As Integer
        intLength = chrData.GetUpperBound(0)

        Dim bytDataToHash(intLength) As Byte

        Dim i As Integer
        For Each chr As Char In chrData
            bytDataToHash(i) = CByte(Asc(chr))
            i += 1
        Next

        Dim SHA512 As New System.Security.Cryptography.SHA512Managed

        Dim bytResult As Byte() = SHA512.ComputeHash(bytDataToHash)

        Dim bytKey(31) As Byte
        For i = 0 To 31
            bytKey(i) = bytResult(i)
        Next

        Return bytKey

    End Function

    Private Function CreateIV(ByVal strPassword As String) As Byte()

        Dim chrData() As Char = strPassword.ToCharArray
        Dim intLength As Integer
        intLength = chrData.GetUpperBound(0)

        Dim bytDataToHash(intLength) As Byte

        Dim i As Integer
        For Each chr As Char In chrData
            bytDataToHash(i) = CByte(Asc(chr))
            i += 1
        Next

        Dim SHA512 As New System.Security.Cryptography.SHA512Managed

        Dim bytResult As Byte() = SHA512.ComputeHash(bytDataToHash)

        Dim bytIV(15) As Byte
        For i = 32 To 47
            bytIV(i - 32) = bytResult(i)
        Next

        Return bytIV

    End Function

    Private Sub ToolStripButton4_Click(sender As Object, e As EventArgs) Handles toolStripButton4.Click
        'Cela ouvre la form FrmAddFiles pour ajouter de nouveaux fichiers dans la listView (listView1)
        Dim F As New FrmAddFiles
        F.ShowDialog()
    End Sub

    Private Sub ToolStripButton3_Click(sender As Object, e As EventArgs) Handles toolStripButton3.Click
        'Les boutons "valider" et "annuler la sélection" apparaissent dans la barre d'outils
        btnV.Visible = True
        btnX.Visible = True
        listView1.CheckBoxes = True 'On affiche les cases à cocher dans la listView
    End Sub

    Private Sub BtnV_Click(sender As Object, e As EventArgs) Handles btnV.Click
        listView1.BeginUpdate() 'On met à jour la listView
        Dim i As Integer
        For i = listView1.Items.Count - 1 To 0 Step -1
            If listView1.Items(i).Checked = True Then
                listView1.Items.RemoveAt(i) 'Si un item est coché dans la listView, il est supprimé
            End If
        Next
        listView1.EndUpdate()

        'On désaffiche tout
        btnV.Visible = False
        btnX.Visible = False
        listView1.CheckBoxes = False
    End Sub

    Private Sub BtnX_Click(sender As Object, e As EventArgs) Handles btnX.Click
        'On désaffiche tout
        btnV.Visible = False
        btnX.Visible = False
        listView1.CheckBoxes = False
    End Sub

    Private Sub ToolStripButton6_Click(sender As Object, e As EventArgs) Handles ToolStripButton6.Click
        If Not EncryDecry.IsBusy Then EncryDecry.RunWorkerAsync() 'On éxécute/envoi le BackgroundWorker qui permet de Crypter/Décrypter les fichiers, s'il ne tourne pas déjà

    End Sub

    Private Sub EncryDecry_DoWork(sender As Object, e As ComponentModel.DoWorkEventArgs) Handles EncryDecry.DoWork

        'Comme le BackgroundWorker est asynchrone, cela va démarrer une autre thread qui permet de continuer l'éxécution du programme.
        Dim i As Integer = 0
        While i < listView1.Items.Count

            'On affiche l'item en cours de crypter/décrypter
            Me.Invoke(Sub() listView1.EnsureVisible(i))

            'Déclaration des variables qui contiennent l'option de l'utilisateur lors de l'ajout des fichiers dans la listView1
            Dim strFileToEncrypt As String = ""
            Dim strOutputEncrypt As String = ""
            Dim strKey As String = ""
            Dim Suppr As String = ""

            'On lance l'encryption/de l'encryption
            'On recupère, avec Me.Invoke, le contenu dans la listView1

            Me.Invoke(Sub() strFileToEncrypt = listView1.Items(i).SubItems(1).Text)
            Me.Invoke(Sub() strOutputEncrypt = listView1.Items(i).SubItems(2).Text)
            Me.Invoke(Sub() strKey = listView1.Items(i).SubItems(3).Text)
            Me.Invoke(Sub() Suppr = listView1.Items(i).SubItems(4).Text)


            'On vérifie que le fichier, qui va être traiter, contient bien l'extension ".cry"
            Direction = If(New System.IO.FileInfo(strFileToEncrypt).Extension = ".cry", CryptoAction.ActionDecrypt, CryptoAction.ActionEncrypt)

            'On change l'intitulé et icon de l'item
            'On change aussi le texte dans la barre de statut
            If Direction = CryptoAction.ActionEncrypt Then
                Me.Invoke(Sub() LabelRegStat.Text = "Encryptage (" & i + 1 & " sur " & listView1.Items.Count.ToString & ") - " & strFileToEncrypt)
                Me.Invoke(Sub() listView1.Items(i).Text = "Encryptage ...")
            Else
                Me.Invoke(Sub() LabelRegStat.Text = "Décrypage (" & i + 1 & " sur " & listView1.Items.Count.ToString & ") - " & strFileToEncrypt)
                Me.Invoke(Sub() listView1.Items(i).Text = "Décrypage ...")
            End If
            Me.Invoke(Sub() listView1.Items(i).ImageIndex = 1)


            Try

                TempsDepart = Now

                'On démarre l'encryptage/décryptage
                fsInput = New FileStream(strFileToEncrypt, FileMode.Open, FileAccess.Read)
                'Le résultat est écrit dans un fichier ".tmp", qui ne remplace la destination qu'une fois le traitement réussi
                fsOutput = New FileStream(strOutputEncrypt & ".tmp", FileMode.OpenOrCreate, FileAccess.Write)
                fsOutput.SetLength(0)

                Dim bytBuffer(4096) As Byte
                Dim lngBytesProcessed As Long = 0
                Dim lngFileLength As Long = fsInput.Length
                Dim intBytesInCurrentBlock As Integer

                Dim RMCrypto As New RijndaelManaged

                Dim bytKey() As Byte = CreateKey(strKey)
                Dim bytIV() As Byte = CreateIV(strKey)

                Select Case Direction
                    Case CryptoAction.ActionEncrypt
                        csCryptoStream = New CryptoStream(fsOutput, RMCrypto.CreateEncryptor(bytKey, bytIV), CryptoStreamMode.Write)
                    Case CryptoAction.ActionDecrypt
                        csCryptoStream = New CryptoStream(fsOutput, RMCrypto.CreateDecryptor(bytKey, bytIV), CryptoStreamMode.Write)
                End Select

                While lngBytesProcessed < lngFileLength

                    intBytesInCurrentBlock = fsInput.Read(bytBuffer, 0, 4096)
                    csCryptoStream.Write(bytBuffer, 0, intBytesInCurrentBlock)

                    lngBytesProcessed = lngBytesProcessed + intBytesInCurrentBlock

                    'On change, avec Me.Invoke, la PB2
                    Me.Invoke(Sub() PB2.Width = CInt(lngBytesProcessed / lngFileLength * Panel6.Width))

                    'On change, avec Me.Invoke, le pourcentage dans la LabelPourcent2
                    Me.Invoke(Sub() LabelPourcent2.Text = (lngBytesProcessed / lngFileLength * 100).ToString("N0") & " %")


                    'On réalise la barre de statut

                    Dim strTotalTaille As String = ""
                    Dim strTailleTraitee As String = ""

                    Dim DblTailleFichier As Double = lngFileLength / 1000000000 'On change le lngFileLength, qui est en octets, en Go
                    Dim DblTailleTraite As Double = lngBytesProcessed / 1000000000 'On change le lngBytesProcessed, qui est en octets, en Go

                    If DblTailleFichier = 0 Then
                        strTotalTaille = "0 Mo"
                    ElseIf DblTailleFichier < 1 Then 'On change le DblTailleFichier en Mo ou Ko
                        DblTailleFichier = DblTailleFichier * 1000
                        strTotalTaille = DblTailleFichier.ToString("N2") & " Mo"
                        If DblTailleFichier < 1 Then
                            DblTailleFichier = DblTailleFichier * 1000
                            strTotalTaille = DblTailleFichier.ToString("N0") & " Ko"
                        End If
                    Else
                        strTotalTaille = DblTailleFichier.ToString("N2") & " Go"
                    End If

                    If DblTailleTraite = 0 Then
                        strTailleTraitee = "0 Mo"
                    ElseIf DblTailleTraite < 1 Then 'On change le DblTailleTraite en Mo ou Ko
                        DblTailleTraite = DblTailleTraite * 1000
                        strTailleTraitee = DblTailleTraite.ToString("N2") & " Mo"
                        If DblTailleTraite < 1 Then
                            DblTailleTraite = DblTailleTraite * 1000
                            strTailleTraitee = DblTailleTraite.ToString("N0") & " Ko"
                        End If
                    Else
                        strTailleTraitee = DblTailleTraite.ToString("N2") & " Go"
                    End If

                    'On met à jour la barre de statue sur la fom principal
                    If Direction = CryptoAction.ActionEncrypt Then
                        Me.Invoke(Sub() LabelDezStat.Text = "Encryptage (" & strTailleTraitee & " sur " & strTotalTaille & ") ...")
                    Else
                        Me.Invoke(Sub() LabelDezStat.Text = "Décrypage (" & strTailleTraitee & " sur " & strTotalTaille & ") ...")
                    End If

                End While

                'On ferme csCryptoStream et les deux fichiers
                csCryptoStream.Close()
                fsInput.Close()
                fsOutput.Close()
                My.Computer.FileSystem.MoveFile(strOutputEncrypt & ".tmp", strOutputEncrypt, True)

                'Si l'utilisateur a voulu supprimer le fichier de base lors de l'ajout, on le supprime
                If Suppr = "Oui" Then
                    If Direction = CryptoAction.ActionEncrypt Then
                        Dim ToDelete As New System.IO.FileInfo(strFileToEncrypt)
                        ToDelete.Delete()
                    End If

                    If Direction = CryptoAction.ActionDecrypt Then
                        Dim ToDelete As New System.IO.FileInfo(strFileToEncrypt)
                        ToDelete.Delete()
                    End If
                End If

                'On arrête de calculer le temps d'éxécution
                TempsFin = Now

                'On met à jour la listView
                If Direction = CryptoAction.ActionEncrypt Then
                    Me.Invoke(Sub() listView1.Items(i).Text = "Encryptage - Terminé")
                    Me.Invoke(Sub() listView1.Items(i).ImageIndex = 2)
                Else
                    Me.Invoke(Sub() listView1.Items(i).Text = "Décryptage - Terminé")
                    Me.Invoke(Sub() listView1.Items(i).ImageIndex = 2)
                End If

            Catch ex As Exception When Err.Number = 53
                'Le fichier est introuvable
                Me.Invoke(Sub() listView1.Items(i).Text = "Le fichier est introuvable. " & Err.Description)
                Me.Invoke(Sub() listView1.Items(i).ImageIndex = 3)
            Catch
                'Le mot de passe est incorrect
                If fsInput IsNot Nothing Then fsInput.Close()
                If fsOutput IsNot Nothing Then fsOutput.Close()
                If Direction = CryptoAction.ActionDecrypt Then
                    Dim ToDelete As New System.IO.FileInfo(strOutputEncrypt & ".tmp")
                    ToDelete.Delete()
                    Me.Invoke(Sub() listView1.Items(i).Text = "Le mot de passe est incorrect. " & Err.Description)
                    Me.Invoke(Sub() listView1.Items(i).ImageIndex = 3)
                Else
                    Dim ToDelete As New System.IO.FileInfo(strOutputEncrypt & ".tmp")
                    ToDelete.Delete()
                    Me.Invoke(Sub() listView1.Items(i).Text = "Le fichier ne peut pas être traité. " & Err.Description)
                    Me.Invoke(Sub() listView1.Items(i).ImageIndex = 3)
                End If

            End Try

            i += 1

            'On met à jour la PB3
            Me.Invoke(Sub() PB3.Width = CInt(i / listView1.Items.Count * Panel4.Width))

            'On met à jour le pourcentage de la LabelPourcent3
            Me.Invoke(Sub() LabelPourcent3.Text = (i / listView1.Items.Count * 100).ToString("N0") & " %")

            If Direction = CryptoAction.ActionEncrypt Then
                Me.Invoke(Sub() LabelRegStat.Text = "Encryptage (" & i.ToString & " sur " & listView1.Items.Count.ToString & ") - " & strFileToEncrypt)
            Else
                Me.Invoke(Sub() LabelRegStat.Text = "Décrypage (" & i.ToString & " sur " & listView1.Items.Count.ToString & ") - " & strFileToEncrypt)
            End If

        End While

    End Sub

    Private Sub EncryDecry_RunWorkerCompleted(sender As Object, e As ComponentModel.RunWorkerCompletedEventArgs) Handles EncryDecry.RunWorkerCompleted


    End Sub

    Private Sub BackgroundWorker1_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles backgroundWorker1.DoWork

    End Sub

    Private Sub ToolStripButton2_Click(sender As Object, e As EventArgs) Handles toolStripButton2.Click

        'On démarre la form FrmGmdp si l'utilisateur est connecté en tant que administrateur ( = Le mot de passe a été entré lors de la connexion de l'utilisateur ) 

        Dim dwReserved As Integer = 0
        Dim lpdwReserved As Integer = 0

        If IsNTAdmin(dwReserved, lpdwReserved) <> 0 Then
            PasswordManager.ShowDialog()
        Else
            MsgBox("Vous devez être authentifié en tant que administrateur pour pouvoir démarrer le gestionnaire de mot de passe." & vbCrLf & "Erreur : Le programme n'a pas été éxécuté en tant qu'administrateur !", vbCritical + vbOKOnly, "Permission d'administrateur")
        End If

    End Sub

    Private Sub ToolStripButton5_Click(sender As Object, e As EventArgs) Handles toolStripButton5.Click
        'On ouvre la from FrmPara
        FrmPara.ShowDialog()

    End Sub

    Private Sub AideToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AideToolStripMenuItem.Click
        'On ouvre la form Frm_Aide
        Frm_Aide.ShowDialog()
    End Sub

    Private Sub InformationSurLeLogicielToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles InformationSurLeLogicielToolStripMenuItem.Click
        'On ouvre la form Frm_Info
        Frm_Info.ShowDialog()
    End Sub

    Private Sub SignalerUnProblèmeToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SignalerUnProblèmeToolStripMenuItem.Click
        'On ouvre la form ReportProblemForm
        ReportProblemForm.ShowDialog()
    End Sub


End Class
