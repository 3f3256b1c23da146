Imports System.IO
Imports System.Xml.Serialization
Imports WindowsApplication1.Tests.Ui

Public Class ProjetTests

    <Fact>
    Public Sub LaFenetreSeCreeEtLeProjetSerialiseGardeLesMesures()
        Run(Sub()
                ' Start lists 14 protocols; these tests use indexes 2, 11 and 13.
                Assert.Equal(14, Start.ComboBox12.Items.Count)
                Dim projet As New Start.MaStructure
                projet.Mestest.Add(NouveauTest("R1"))
                projet.Mestest(0).tab_pression.AddRange({100.5, 99.25})
                projet.Mestest(0).Commentaire = "ligne 1" & vbCrLf & "ligne 2"
                Dim texte As New StringWriter()
                ' A direct XmlSerializer round trip of the project type. Pressures keep their
                ' exact values, an empty stabilisation list reads back empty, and the CRLF inside
                ' the comment survives.
                Dim serialiseur As New XmlSerializer(GetType(Start.MaStructure))
                serialiseur.Serialize(texte, projet)
                Dim relu As Start.MaStructure = serialiseur.Deserialize(New StringReader(texte.ToString()))
                Assert.Equal({100.5, 99.25}, relu.Mestest(0).tab_pression.ToArray())
                Assert.Empty(relu.Mestest(0).tab_stabilisation)
                Assert.Equal("ligne 1" & vbCrLf & "ligne 2", relu.Mestest(0).Commentaire)
            End Sub)
    End Sub

    <Fact>
    Public Sub NouveauEnregistrerOuvrirRendLeProjetEtSesTests()
        Run(Sub()
                ' The returned temporary path is where saving writes and what OuvrirProjet reads
                ' back.
                Dim chemin As String = NouveauProjet()
                Start.TextBox1.Text = "P-42"
                Start.TextBox2.Text = "Ville de Test"
                ' TextBox31 is stored as the project's first signature, which is asserted after
                ' reopening.
                Start.TextBox31.Text = "M. Dupont"
                Start.fichier.Mestest.Add(NouveauTest("R1"))
                Start.fichier.Mestest(0).tab_pression.AddRange({100, 95})
                Start.fichier.Mestest.Add(NouveauTest("R2"))
                Appeler(Start, "RafraichirToolStripMenuItem_Click")
                ' Edited after the list refresh; the name comes back after reopening, so saving
                ' also writes the panel into the selected test.
                Start.TextBox11.Text = "R1 modifié"
                Appeler(Start, "EnregistrerToolStripMenuItem_Click")

                NouveauProjet()
                ' A new project empties the fields, so the values asserted after opening come from
                ' the file.
                Assert.Equal("", Start.TextBox1.Text)
                Start.OuvrirProjet(chemin)
                Assert.Equal(chemin, Start.ToolStripStatusLabel1.Text)
                Assert.Equal("P-42", Start.TextBox1.Text)
                Assert.Equal("Ville de Test", Start.TextBox2.Text)
                Assert.Equal("M. Dupont", Start.fichier.Monprojet.signature1)
                Assert.Equal(2, Start.DataTable1.Rows.Count)
                Assert.Equal("R1 modifié", Start.TextBox11.Text)
                Assert.Equal({100.0, 95.0}, Start.fichier.Mestest(0).tab_pression.ToArray())
            End Sub)
    End Sub

    <Fact>
    Public Sub FusionnerAjouteLesTestsDeLAutreProjetSansSesChamps()
        Run(Sub()
                Dim autre As String = NouveauProjet()
                Start.TextBox1.Text = "autre"
                Start.fichier.Mestest.Add(NouveauTest("B1"))
                Appeler(Start, "EnregistrerToolStripMenuItem_Click")
                NouveauProjet()
                Start.TextBox1.Text = "celui-ci"
                Start.fichier.Mestest.Add(NouveauTest("A1"))
                ' Merging appends the other file's tests after the current ones and keeps this
                ' project's own fields.
                Start.FusionnerProjet(autre)
                Assert.Equal({"A1", "B1"}, Start.fichier.Mestest.Select(Function(t) t.nom1).ToArray())
                Assert.Equal(2, Start.DataTable1.Rows.Count)
                Assert.Equal("celui-ci", Start.TextBox1.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub SavetestencoursEcritLePanneauDansLeTestEnCours()
        Run(Sub()
                NouveauProjet()
                Start.fichier.Mestest.Add(NouveauTest("R1"))
                Start.fichier.Mestest.Add(NouveauTest("R2"))
                Start.RefreshTestList()
                Start.DataGridView1.CurrentCell = Start.DataGridView1.Rows(1).Cells(0)
                ' Selects R2, so the panel belongs to the test at index 1.
                Start.DataGridView1_CellClick(Nothing, Nothing)
                Start.TextBox12.Text = "regard 7"
                ' Format uses the current culture's decimal separator, and the save reads it back
                ' as 12.5.
                Start.TextBox14.Text = Format(12.5, "#0.00")
                Start.ComboBox2.Text = Start.ComboBox2.Items(0)
                ' Item 1 of ComboBox3 is the choice the save turns into impregnation True.
                Start.ComboBox3.Text = Start.ComboBox3.Items(1)
                Start.ComboBox5.Text = Start.ComboBox5.Items(3)
                Start.savetestencours()
                With Start.fichier.Mestest(1)
                    Assert.Equal("regard 7", .nom2)
                    Assert.Equal(12.5, .longueur)
                    Assert.True(.impregnation)
                    Assert.Equal(Start.ComboBox5.Items(3), .Meteorologie)
                End With
                Assert.Null(Start.fichier.Mestest(0).nom2)
                ' With no test selected, the save writes nothing, so the earlier name stays.
                Start.NumeroTestEnCours = -1
                Start.TextBox12.Text = "ignoré"
                Start.savetestencours()
                Assert.Equal("regard 7", Start.fichier.Mestest(1).nom2)
            End Sub)
    End Sub

    <Fact>
    Public Sub LImpregnationDUnTestQuiNEstPasEnBetonNEstPasEcriteDepuisLaBoiteCachee()
        Run(Sub()
                NouveauProjet()
                Start.fichier.Mestest.Add(NouveauTest("B1"))
                ' B1 gets material item 0 with impregnation set, while P1 is PVC.
                Start.fichier.Mestest(0).materiau = Start.ComboBox2.Items(0)
                Start.fichier.Mestest(0).impregnation = True
                Start.fichier.Mestest.Add(NouveauTest("P1"))
                Start.fichier.Mestest(1).materiau = "PVC"
                Start.RefreshTestList()
                ' Loads B1 and then P1 into the panel. Saving P1 does not take impregnation from
                ' the box, so P1 stays False and B1 keeps True.
                Start.DataGridView1_CellClick(Nothing, Nothing)
                Start.DataGridView1.CurrentCell = Start.DataGridView1.Rows(1).Cells(0)
                Start.DataGridView1_CellClick(Nothing, Nothing)
                Start.savetestencours()
                Assert.True(Start.fichier.Mestest(0).impregnation)
                Assert.False(Start.fichier.Mestest(1).impregnation)
            End Sub)
    End Sub

    <Fact>
    Public Sub UnProjetSansTestNeMontrePasLesBlocsDuTest()
        Run(Sub()
                ' Shown because a control's Visible reads false while its form is hidden, and
                ' these asserts need the real visibility.
                Start.Show()
                NouveauProjet()
                Start.fichier.Mestest.Add(NouveauTest("R1"))
                Start.RefreshTestList()
                Start.DataGridView1_CellClick(Nothing, Nothing)
                Assert.True(Start.GroupBox1.Visible And Start.GroupBox2.Visible And Start.TabControl2.Visible)
                ' Removing the only test hides both group boxes and the tab control.
                Start.SupprimerTest(0)
                Assert.False(Start.GroupBox1.Visible Or Start.GroupBox2.Visible Or Start.TabControl2.Visible)
                ' Hidden again so the other tests find the default window as before.
                Start.Hide()
            End Sub)
    End Sub

    <Fact>
    Public Sub LeProtocoleVolumeMasqueLesPressions()
        Run(Sub()
                ' Protocol 11 hides Label24 and Label52 and starts Label50 with Volume. Protocol 2
                ' takes Volume out of Label50, and protocol 13 puts it back.
                Start.ComboBox12.SelectedIndex = 11
                Assert.False(Start.Label24.Visible Or Start.Label52.Visible)
                Assert.StartsWith("Volume", Start.Label50.Text)
                Start.ComboBox12.SelectedIndex = 2
                Assert.DoesNotContain("Volume", Start.Label50.Text)
                Start.ComboBox12.SelectedIndex = 13
                Assert.StartsWith("Volume", Start.Label50.Text)
            End Sub)
    End Sub
End Class
