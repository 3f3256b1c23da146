Imports System.IO
Imports System.Drawing
Imports System.Drawing.Printing
Imports System.Reflection
Imports WindowsApplication1.Tests.Ui
Imports Excel = Microsoft.Office.Interop.Excel
Imports Res = WindowsApplication1.My.Resources.Resource

Public Class EssaiTests

    ''' <summary>
    ''' Read again on each call, so right after Copierlesparam adds a test the asserts see the new
    ''' one.
    ''' </summary>
    Private Function Dernier() As Start.MaStructureTest
        Return Start.fichier.Mestest.Last()
    End Function

    <Fact>
    Public Sub CreerAjouteUnTestAvecLesParametresDuProtocole()
        Run(Sub()
                NouveauProjet()
                Start.TextBox16.Text = "Opérateur B"
                ' Protocol choice 2 and type choice 1 of the parameter form. The asserts show that
                ' the new test takes Start's protocol item 2, the manhole type and the operator
                ' typed into TextBox16.
                Formes.Form4.ComboBox6.SelectedIndex = 2
                Formes.Form4.ComboBox2.SelectedIndex = 1
                Formes.Form4.Copierlesparam()
                Assert.Equal(Start.ComboBox12.Items(2), Dernier().protocole)
                Assert.Equal(Res.Manhole1, Dernier().typeelement)
                Assert.Equal("Opérateur B", Dernier().Operateur)
                Assert.Equal(0.1, Dernier().pmax)
                Assert.Equal(0.085, Dernier().pmin)
                ' The stabilisation pressure lies above pmax and below its own upper bound,
                ' pstabmax.
                Assert.True(Dernier().pstab > Dernier().pmax And Dernier().pstabmax > Dernier().pstab)
                ' Creating the test leaves no test selected in the main window, which -1 marks.
                Assert.Equal(-1, Start.NumeroTestEnCours)
                ' Protocol choice 4 adds a negative-pressure test: both limits are below zero,
                ' with pmax under pmin.
                Formes.Form4.ComboBox6.SelectedIndex = 4
                Formes.Form4.Copierlesparam()
                Assert.True(Dernier().TestPnegative And Dernier().pmax < Dernier().pmin And Dernier().pmin < 0)
            End Sub)
    End Sub

    <Fact>
    Public Sub RelancerPreregleLeProtocoleEtLeType()
        Run(Sub()
                NouveauProjet()
                ' Built by the helper and given protocol item 1 and the seal type, then listed so
                ' the relaunch handler has a selected test to read.
                Dim test = NouveauTest("R9")
                test.protocole = Start.ComboBox12.Items(1)
                test.typeelement = Res.Seal1
                Start.fichier.Mestest.Add(test)
                Start.RefreshTestList()
                Appeler(Start, "RelancerLeTestToolStripMenuItem_Click")
                ' The parameter form comes back preset to the same protocol index and type text,
                ' and is shown.
                Assert.Equal(1, Formes.Form4.ComboBox6.SelectedIndex)
                Assert.Equal(Res.Seal1, Formes.Form4.ComboBox2.Text)
                Assert.True(Formes.Form4.Visible)
                ' Hidden again because Form4 is a default instance shared with the other tests.
                Formes.Form4.Hide()
            End Sub)
    End Sub

    <Fact>
    Public Sub UnTestLCMeneParLeCurseurVaJusquAuResultat()
        Run(Sub()
                ' With stabilisation, then without: either way recording keeps one sample a second.
                For Each stabilisation In {True, False}
                    NouveauProjet()
                    Formes.Form4.ComboBox6.SelectedIndex = 2
                    Formes.Form4.Copierlesparam()
                    Dernier().avecstabilisation = stabilisation
                    ' Two stabilisation samples and a three-second test keep the run short. The
                    ' timer holds 115 until stabilisation has more than two samples, then drops to
                    ' 95 for the test itself.
                    Dernier().tpsstabcalcule = 2
                    Dernier().tpscalcule = 3
                    Dim air As AirTest = Formes.AirTest
                    air.PremierAffichage = True
                    Dim premiere As Integer = 0, resultat As Integer = 0
                    Dim minuterie As New Timer With {.Interval = 100}
                    AddHandler minuterie.Tick, Sub()
                                                   ' Time of the first pressure sample, taken once;
                                                   ' with a 100 ms tick it is late by at most one
                                                   ' interval.
                                                   If Dernier().tab_pression.Count > 0 And premiere = 0 Then premiere = Environment.TickCount
                                                   If Dernier().resultat <> "" Then
                                                       If resultat = 0 Then resultat = Environment.TickCount
                                                       ' Once a result exists the slider goes to zero,
                                                       ' which lets the depressurisation table fill.
                                                       air.TrackBar1.Value = 0
                                                   ElseIf Dernier().tab_stabilisation.Count > Dernier().tpsstabcalcule Then
                                                       air.TrackBar1.Value = 95
                                                   Else
                                                       air.TrackBar1.Value = 115
                                                   End If
                                               End Sub
                    minuterie.Start()
                    Appeler(air, "AirTest_Activated")
                    minuterie.Stop()
                    Formes.Form5.PauseThreadSolenoidManagement = True
                    Assert.Equal(Res.Result1, Dernier().resultat)
                    ' Four samples one second apart span three seconds, which tpseffectif reports.
                    Assert.Equal(4, Dernier().tab_pression.Count)
                    Assert.Equal(3, Dernier().tpseffectif)
                    Assert.NotEmpty(Dernier().tab_pressurisation)
                    Assert.NotEmpty(Dernier().tab_depressurisation)
                    ' The date is written with the date format from the device form's hardware
                    ' settings.
                    Assert.Equal(Format(Now, Formes.Form5.iniHard.FormatDate), Dernier().testdate)
                    Assert.Equal(Formes.Form5.Label8.Text, Dernier().appareil)
                    ' Four samples a second apart, and the result one pass after the last.
                    Assert.InRange(resultat - premiere, 3500, 5000)
                Next
                ' The solenoid thread ends when the main window is disposed, as when the program closes.
                Start.Dispose()
                Assert.True(Formes.Form5.ThreadSolenoidManagement.Join(5000))
            End Sub)
    End Sub

    <Fact>
    Public Sub LExportEcritLesTestsDesLaLigne14DansLesUnitesDeLImport()
        Run(Sub()
                NouveauProjet()
                For Each nom In {"E1", "E2", "E3"}
                    Start.fichier.Mestest.Add(NouveauTest(nom))
                Next
                Start.fichier.Mestest(1).impregnation = True
                ' A unique temporary file, so a run never reads a workbook left by another.
                Dim chemin As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString() & ".xlsx")
                ' Each test goes on its own row from row 14, so E1 lands on row 14, E3 on row 16,
                ' and row 17 stays empty. pmax 0.1 is written as 100 in column 8, the protocol
                ' text goes in column 7, and the second test's impregnation shows as avec in
                ' column 19.
                Start.ExporterTests(chemin)
                Dim appExcel As New Excel.Application
                appExcel.Workbooks.Open(chemin)
                Dim feuille As Excel.Worksheet = appExcel.ActiveWorkbook.ActiveSheet
                Assert.Equal("E3", feuille.Cells(16, 14).Text)
                Assert.Equal(100.0, CDbl(feuille.Cells(14, 8).Value))
                Assert.Equal("avec", feuille.Cells(15, 19).Text)
                Assert.Equal(Start.ComboBox12.Items(2), feuille.Cells(14, 7).Text)
                Assert.Equal("", feuille.Cells(17, 14).Text)
                ' Closes the Excel instance this test started.
                appExcel.Quit()
            End Sub)
    End Sub

    <Fact>
    Public Sub LImportEauLitUnTestParLigneEtSauteColonneBVide()
        Run(Sub()
                Dim chemin As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString() & ".xlsx")
                Dim appExcel As New Excel.Application
                appExcel.Workbooks.Add()
                Dim feuille As Excel.Worksheet = appExcel.ActiveWorkbook.ActiveSheet
                ' Rows 14, 15 and 17 get a date in column B, a name in column 14, and 500 and 120
                ' in columns 27 and 28. Row 16 has a name but an empty column B.
                For Each ligne In {14, 15, 17}
                    feuille.Cells(ligne, 2).Value = "15/12/2026"
                    feuille.Cells(ligne, 14).Value = "C" & ligne
                    feuille.Cells(ligne, 27).Value = 500
                    feuille.Cells(ligne, 28).Value = 120
                Next
                feuille.Cells(16, 14).Value = "sans date"
                appExcel.ActiveWorkbook.SaveAs(chemin)
                appExcel.Quit()

                NouveauProjet()
                ' Row 16 is skipped for its empty column B, giving three tests. The last test
                ' takes 500 as its computed volume and protocol item 13, and Label49 shows column
                ' 28 over column 27 as 120/500.
                Start.ImporterFichierEau(chemin, 45, 13)
                Assert.Equal({"C14", "C15", "C17"}, Start.fichier.Mestest.Select(Function(t) t.nom1).ToArray())
                Assert.Equal(500, Dernier().volumecalcule)
                Assert.Equal(Start.ComboBox12.Items(13), Dernier().protocole)
                Assert.Equal("120/500", Start.Label49.Text)
                NouveauProjet()
                ' The same file read into a new project with 2 and 11 as arguments gives only two
                ' tests, so the count read depends on those two arguments.
                Start.ImporterFichierEau(chemin, 2, 11)
                Assert.Equal(2, Start.fichier.Mestest.Count)
            End Sub)
    End Sub

    <Fact>
    Public Sub LeRapportCompteSesPagesEtImprimeLaPlageChoisie()
        Run(Sub()
                NouveauProjet()
                For Each nom In {"P1", "P2", "P3"}
                    Start.fichier.Mestest.Add(NouveauTest(nom))
                    ' Each test gets a result and three pressure samples; the third test is then
                    ' given Result4 instead.
                    Start.fichier.Mestest.Last().resultat = Res.Result1
                    Start.fichier.Mestest.Last().tab_pression.AddRange({100, 99, 98})
                Next
                Start.fichier.Mestest(2).resultat = Res.Result4
                Formes.Form3.CheckBox7.Checked = True
                Dim rapport As Form2 = Formes.Form2
                For Each champ In {"currentpage", "currentpagerecap", "pageencours"}
                    ' The three private page counters are set to 1 through reflection only once.
                    ' Later prints in this test don't reset them, yet each print still gives the
                    ' expected page count.
                    GetType(Form2).GetField(champ, BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(rapport, 1)
                Next
                ' A PreviewPrintController draws pages into memory instead of sending them to a
                ' printer, and GetPreviewPageInfo returns one entry per page drawn.
                rapport.PrintDocument1.PrintController = New PreviewPrintController
                rapport.PrintDocument1.Print()
                Dim pages = CType(rapport.PrintDocument1.PrintController, PreviewPrintController).GetPreviewPageInfo()
                ' Without a plan, the three tests give five pages.
                Assert.Equal(5, pages.Length)

                ' With a plan, the annex is one more page; pages 2 to 3 give the results table and the first sheet.
                Start.Label65.Text = Path.Combine(Application.StartupPath, "logo.png")
                rapport.PrintDocument1.Print()
                Assert.Equal(6, CType(rapport.PrintDocument1.PrintController, PreviewPrintController).GetPreviewPageInfo().Length)
                ' SomePages limits output to FromPage through ToPage, numbered as in the whole
                ' report, so 2 to 3 draws two pages.
                rapport.PrintDocument1.PrinterSettings.PrintRange = PrintRange.SomePages
                rapport.PrintDocument1.PrinterSettings.FromPage = 2
                rapport.PrintDocument1.PrinterSettings.ToPage = 3
                rapport.PrintDocument1.Print()
                Assert.Equal(2, CType(rapport.PrintDocument1.PrintController, PreviewPrintController).GetPreviewPageInfo().Length)
                ' A range on the annex alone, then one on the cover alone: each prints its page, and the next print is whole.
                For Each page In {6, 1}
                    rapport.PrintDocument1.PrinterSettings.PrintRange = PrintRange.SomePages
                    rapport.PrintDocument1.PrinterSettings.FromPage = page
                    rapport.PrintDocument1.PrinterSettings.ToPage = page
                    rapport.PrintDocument1.Print()
                    Assert.Single(CType(rapport.PrintDocument1.PrintController, PreviewPrintController).GetPreviewPageInfo())
                    rapport.PrintDocument1.PrinterSettings.PrintRange = PrintRange.AllPages
                    rapport.PrintDocument1.Print()
                    Assert.Equal(6, CType(rapport.PrintDocument1.PrintController, PreviewPrintController).GetPreviewPageInfo().Length)
                Next
                ' Emptied so the plan page doesn't carry into other tests' reports.
                Start.Label65.Text = ""
            End Sub)
    End Sub

    <Fact>
    Public Sub LaBoiteAProposMontreLesInformationsDuProgramme()
        Run(Sub()
                Dim apropos As AboutBox1 = Formes.AboutBox1
                ' Called through reflection because the load handler is private; it fills the
                ' labels asserted below.
                Appeler(apropos, "AboutBox1_Load")
                Assert.Contains("étanchéité", apropos.LabelProductName.Text)
                Assert.Equal("À propos de " & apropos.LabelProductName.Text, apropos.Text)
                Assert.StartsWith("Version 1.0.0", apropos.LabelVersion.Text)
                Assert.NotEqual("", apropos.TextBoxDescription.Text)
            End Sub)
    End Sub
    <Fact>
    Public Sub UnExportReimporteParLImportPriveDonneLesMemesTests()
        Run(Sub()
                NouveauProjet()
                For Each nom In {"X1", "X2", "X3"}
                    Start.fichier.Mestest.Add(NouveauTest(nom))
                    ' All three tests get the same date and time, then the first is given another
                    ' date, so the reimport must keep each test's own date.
                    Start.fichier.Mestest.Last().testdate = "25/03/2026"
                    Start.fichier.Mestest.Last().testtime = "09:15:00"
                Next
                Start.fichier.Mestest(0).testdate = "12/03/2026"
                Start.fichier.Mestest(1).impregnation = True
                ' Stabilisation samples on the third test check that curve data also survive the
                ' round trip.
                Start.fichier.Mestest(2).tab_stabilisation.AddRange({110, 111, 112})
                Dim chemin As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString() & ".xlsx")
                Start.ExporterTests(chemin)
                NouveauProjet()
                ' Queued before the click, since the timer answers the modal dialogs the click
                ' opens: the first dialog receives LRA, the next one the workbook path.
                Repondre("LRA", chemin)
                Start.PrivateImport1ToolStripMenuItem.PerformClick()
                Assert.Equal({"X1", "X2", "X3"}, Start.fichier.Mestest.Select(Function(t) t.nom1).ToArray())
                ' Compared to six decimals because the export writes pmax and pmin scaled by 1000,
                ' and reading them back need not give the exact double.
                Assert.Equal(0.1, Start.fichier.Mestest(0).pmax, 6)
                Assert.Equal(0.085, Start.fichier.Mestest(0).pmin, 6)
                Assert.True(Start.fichier.Mestest(1).impregnation)
                Assert.Equal(Start.ComboBox12.Items(2), Start.fichier.Mestest(2).protocole)
                ' After the import, the panel shows the first test.
                Assert.Equal("X1", Start.TextBox11.Text)
                Assert.Equal({"12/03/2026", "25/03/2026"}, Start.fichier.Mestest.Take(2).Select(Function(t) t.testdate).ToArray())
                Assert.Equal("09:15:00", Start.fichier.Mestest(0).testtime)
                Assert.Equal(3, Start.fichier.Mestest(2).tab_stabilisation.Count)
            End Sub)
    End Sub
    <Fact>
    Public Sub LOptionCourbeLimiteeRamenePMaxLesMesuresAuDessus()
        Run(Sub()
                NouveauProjet()
                Start.fichier.Mestest.Add(NouveauTest("G1"))
                Dernier().tpscalcule = 2
                ' 100.5 mBar lies above pmax (100): without the option it is drawn at y 22, with it on the pmax line at y 30.
                Dernier().tab_pression.AddRange({100.5, 100.5, 100.5})
                ' Starts as Nothing; DrawGraph hands the bitmap back through this argument, which
                ' the casts below read.
                Dim courbe As Image = Nothing
                ' The option lives on the shared settings form Form3, so it is switched off again
                ' at the end for the other tests.
                Formes.Form3.CheckBox10.Checked = False
                Start.DrawGraph(courbe, 1, 0)
                ' x 300 falls inside the drawn curve, whose pixels are green.
                Assert.Equal(Color.Green.ToArgb(), CType(courbe, Bitmap).GetPixel(300, 22).ToArgb())
                Formes.Form3.CheckBox10.Checked = True
                Start.DrawGraph(courbe, 1, 0)
                Assert.NotEqual(Color.Green.ToArgb(), CType(courbe, Bitmap).GetPixel(300, 22).ToArgb())
                Assert.Equal(Color.Green.ToArgb(), CType(courbe, Bitmap).GetPixel(300, 30).ToArgb())
                Formes.Form3.CheckBox10.Checked = False
            End Sub)
    End Sub

    <Fact>
    Public Sub LePlanEtLesSignaturesSeChoisissentEtSEffacent()
        Run(Sub()
                NouveauProjet()
                Dim image As String = Path.Combine(Application.StartupPath, "logo.png")
                ' Answers the file dialog the handler opens with the logo path.
                Repondre(image)
                Appeler(Start, "ButtonSelectMapFile_Click")
                Assert.Equal(image, Start.Label65.Text)
                Repondre(image)
                ' One handler serves both signature buttons and picks the slot from its sender:
                ' with Button2 it fills Label73 and leaves Label71 empty.
                Appeler(Start, "Button1_Click", Start.Button2, EventArgs.Empty)
                Assert.Equal(image, Start.Label73.Text)
                Assert.Equal("", Start.Label71.Text)
                ' Saving copies the plan path and the second signature into the project record.
                Appeler(Start, "EnregistrerToolStripMenuItem_Click")
                Assert.Equal(image, Start.fichier.Monprojet.MapFileImagePath)
                Assert.Equal(image, Start.fichier.Monprojet.signaturefile2)
                ' Button4's handler, given Button5 as sender, clears the second signature.
                Appeler(Start, "Button4_Click", Start.Button5, EventArgs.Empty)
                Appeler(Start, "ButtonClearMapImageFilename_Click")
                Assert.Equal("", Start.Label73.Text)
                Assert.Equal("", Start.Label65.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub LeClientChoisiDansForm7RemplitLeProjet()
        Run(Sub()
                NouveauProjet()
                Dim clients As Form7 = Formes.Form7
                ' A row of name, street, an empty cell, postcode and city.
                clients.DataGridView1.Rows.Add("Commune A", "1 rue Haute", "", "75001", "Paris")
                clients.DataGridView1.CurrentCell = clients.DataGridView1.Rows(0).Cells(0)
                ' The row picked through CurrentCell is the one copied into the main window's
                ' client boxes.
                Appeler(clients, "Button1_Click")
                Assert.Equal("Commune A", Start.TextBox2.Text)
                Assert.Equal("75001", Start.TextBox5.Text)
                Assert.Equal("Paris", Start.TextBox6.Text)
            End Sub)
    End Sub
End Class
