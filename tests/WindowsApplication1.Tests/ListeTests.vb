Imports WindowsApplication1.Tests.Ui

Public Class ListeTests

    ''' <summary>
    ''' Makes a new project with T1 to T3, lists them and selects the given row. CellClick is called
    ''' with Nothing for both arguments, so it takes the row from CurrentCell and loads that test
    ''' into the panel.
    ''' </summary>
    Private Sub TroisTests(ByVal selection As Integer)
        NouveauProjet()
        For Each nom In {"T1", "T2", "T3"}
            Start.fichier.Mestest.Add(NouveauTest(nom))
        Next
        Start.RefreshTestList()
        Start.DataGridView1.CurrentCell = Start.DataGridView1.Rows(selection).Cells(0)
        Start.DataGridView1_CellClick(Nothing, Nothing)
    End Sub

    Private Function Noms() As String()
        Return Start.fichier.Mestest.Select(Function(t) t.nom1).ToArray()
    End Function

    <Fact>
    Public Sub MonterEtDescendreDeplacentLeTestChoisiEtLeGardentSelectionne()
        Run(Sub()
                TroisTests(2)
                ' From row 2, two moves up bring T3 to the top, and both the selection and the
                ' panel follow it.
                Appeler(Start, "MonterToolStripMenuItem_Click")
                Appeler(Start, "MonterToolStripMenuItem_Click")
                Assert.Equal({"T3", "T1", "T2"}, Noms())
                Assert.Equal(0, Start.DataGridView1.CurrentCell.RowIndex)
                Assert.Equal("T3", Start.TextBox11.Text)
                ' At the top, a further move up changes nothing.
                Appeler(Start, "MonterToolStripMenuItem_Click")
                Assert.Equal({"T3", "T1", "T2"}, Noms())
                Appeler(Start, "DescendreToolStripMenuItem_Click")
                Assert.Equal({"T1", "T3", "T2"}, Noms())
            End Sub)
    End Sub

    <Fact>
    Public Sub RafraichirSansProjetOuvertNeFaitRien()
        Run(Sub()
                ' A separate Start that never opened a project; Using disposes it, leaving the
                ' default instance untouched.
                Using fenetre As New Start
                    Appeler(fenetre, "RafraichirToolStripMenuItem_Click")
                    Assert.Equal(0, fenetre.DataTable1.Rows.Count)
                End Using
            End Sub)
    End Sub

    <Fact>
    Public Sub SupprimerRetireLeTestEtAfficheLeSuivant()
        Run(Sub()
                TroisTests(1)
                ' Removing the selected T2 shows T3, now at index 1. Removing that last test then
                ' shows T1, the one before it.
                Start.SupprimerTest(1)
                Assert.Equal({"T1", "T3"}, Noms())
                Assert.Equal("T3", Start.TextBox11.Text)
                Start.SupprimerTest(1)
                Assert.Equal("T1", Start.TextBox11.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub UnBranchementSAjouteSeModifieEtLAnnulationNeChangeRien()
        Run(Sub()
                TroisTests(0)
                ' Adding a branch disables the branch grid until ToolStripButton12 confirms the
                ' entry.
                Appeler(Start, "ToolStripButton9_Click")
                Assert.False(Start.DataGridView2.Enabled)
                Start.TextBox22.Text = "B1"
                Start.TextBox23.Text = "160"
                Start.ComboBox10.Text = Start.ComboBox10.Items(1)
                Appeler(Start, "ToolStripButton12_Click")
                Assert.True(Start.DataGridView2.Enabled)
                Dim branchement = Start.fichier.Mestest(0).tabbrch.Single()
                Assert.Equal(160, branchement.diametre)
                Assert.False(branchement.obture)
                Assert.Equal(1, Start.DataTable2.Rows.Count)

                Start.DataGridView2.CurrentCell = Start.DataGridView2.Rows(0).Cells(0)
                ' ToolStripButton10 loads the selected branch into the boxes for editing.
                ' ToolStripButton13 cancels, so the edited name is dropped and the add button
                ' comes back.
                Appeler(Start, "ToolStripButton10_Click")
                Assert.Equal("B1", Start.TextBox22.Text)
                Start.TextBox22.Text = "B1 bis"
                Appeler(Start, "ToolStripButton13_Click")
                Assert.Equal("B1", Start.fichier.Mestest(0).tabbrch(0).nom)
                Assert.True(Start.ToolStripButton9.Enabled)

                Appeler(Start, "ToolStripButton10_Click")
                Start.TextBox22.Text = "B1 bis"
                ' Confirming an edit replaces the branch in place instead of adding a second one.
                Appeler(Start, "ToolStripButton12_Click")
                Assert.Equal("B1 bis", Start.fichier.Mestest(0).tabbrch.Single().nom)
            End Sub)
    End Sub

    <Fact>
    Public Sub CopierDansToutLeProjetCopieLaSeuleValeurDeLaBoite()
        Run(Sub()
                TroisTests(1)
                Start.ComboBox5.Text = "Pluie"
                Start.TextBox16.Text = "Opérateur A"
                ' Only ComboBox5's value spreads to every test. The operator reaches just the
                ' selected test 1, and test 0 keeps Nothing.
                Start.CopierDansToutLeProjet(Start.ComboBox5)
                Assert.All(Start.fichier.Mestest, Sub(t) Assert.Equal("Pluie", t.Meteorologie))
                Assert.Null(Start.fichier.Mestest(0).Operateur)
                Assert.Equal("Opérateur A", Start.fichier.Mestest(1).Operateur)
            End Sub)
    End Sub
End Class
