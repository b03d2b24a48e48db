Imports System.Text
Imports System.Text.RegularExpressions

<TestFixture, Apartment(ApartmentState.STA)>
Public Class RapportTests

    Private rapport As ReportProblemForm

    <SetUp>
    Public Sub Ouvrir()
        rapport = New ReportProblemForm()
        rapport.Show()
        ' The GUID makes the title unique, so MessageRecu can pick this test's message among all
        ' those the server has saved.
        rapport.TitleTextBox.Text = "Écran figé " & Guid.NewGuid().ToString("N")
        rapport.DescriptionTextBox.Text = "Le cryptage s'arrête à 50 %."
    End Sub

    <TearDown>
    Public Sub Fermer()
        rapport.Dispose()
    End Sub

    ''' <summary>Le sujet et le corps décodés du message reçu par le serveur de remplacement pour ce titre.</summary>
    Private Function MessageRecu(titre As String) As String()
        For Each fichier In Directory.GetFiles(Environment.GetEnvironmentVariable("SMTP_MESSAGES"))
            Dim texte = File.ReadAllText(fichier)
            ' Captures the Q-encoded UTF-8 subject; \r$ is needed because the saved lines end in
            ' CRLF and Multiline $ matches only before \n.
            Dim sujet = Regex.Match(texte, "^Subject: =\?utf-8\?Q\?(.*)\?=\r$", RegexOptions.Multiline).Groups(1).Value
            ' Each =XX becomes that byte and any other character its own code: =C3=89cran gives
            ' bytes C3 89 63 72 61 6E, read as Écran.
            Dim octets = Regex.Matches(sujet, "=([0-9A-F]{2})|.").Cast(Of Match)().Select(Function(m) If(m.Groups(1).Success, Convert.ToByte(m.Groups(1).Value, 16), CByte(AscW(m.Value(0)))))
            sujet = Encoding.UTF8.GetString(octets.ToArray())
            If sujet.EndsWith(titre) Then
                ' The body starts after the first blank line: +4 skips the two CRLF pairs, and the
                ' rest is decoded as Base64.
                Dim corps = texte.Substring(texte.IndexOf(vbCrLf & vbCrLf) + 4)
                Return {sujet, Encoding.UTF8.GetString(Convert.FromBase64String(corps))}
            End If
        Next
        ' With no match, the caller's message(0) throws, failing the test.
        Return Nothing
    End Function

    <TestCase(True), TestCase(False)>
    Public Sub LeRapportEstEnvoyePuisLaFenetreSeFerme(avecSysteme As Boolean)
        rapport.infosyst.Checked = avecSysteme
        ' Armed before the click, since sending shows a modal box that blocks until answered.
        Dim vus = Repondre("Rapport envoyé", DialogResult.OK)
        rapport.SendButton.PerformClick()
        Assert.AreEqual(1, vus.Count)
        Assert.IsFalse(rapport.Visible)

        Dim message = MessageRecu(rapport.TitleTextBox.Text)
        Assert.AreEqual("Problème signalé (Cryptouille)/" & rapport.TitleTextBox.Text, message(0))
        StringAssert.Contains(vbCrLf & "Le cryptage s'arrête à 50 %." & vbCrLf, message(1))
        ' The version line appears only when system information is ticked.
        Assert.AreEqual(avecSysteme, message(1).Contains("v.logiciel - 1.0.1.0"))
    End Sub

    <Test, Category("SansSmtp")>
    Public Sub SansServeurLErreurSAfficheEtLeTexteReste()
        Dim vus = Repondre("Cryptouille", DialogResult.OK)
        rapport.SendButton.PerformClick()
        Assert.AreEqual(1, vus.Count)
        Assert.IsTrue(rapport.Visible)
        StringAssert.StartsWith("Écran figé", rapport.TitleTextBox.Text)
    End Sub

    <Test>
    Public Sub LeMenuAideOuvreSesTroisFenetres()
        Dim principale = FenetrePrincipale()
        Dim fenetres = {Tuple.Create(principale.AideToolStripMenuItem, "Aide"),
                        Tuple.Create(principale.InformationSurLeLogicielToolStripMenuItem, " Information sur le logiciel"),
                        Tuple.Create(principale.SignalerUnProblèmeToolStripMenuItem, "Signaler un problème")}
        For Each f In fenetres
            Dim vus = Repondre(f.Item2, DialogResult.Cancel)
            f.Item1.PerformClick()
            Assert.AreEqual(1, vus.Count, f.Item2)
        Next
    End Sub

End Class
