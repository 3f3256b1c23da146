Imports WindowsApplication1.Tests.Ui
Imports Res = WindowsApplication1.My.Resources.Resource

Public Class AppareilTests

    <Fact>
    Public Sub LaBandeDeStabilisationRemplitTientOuPurge()
        Run(Sub()
                NouveauProjet()
                ' Clearing the default instance makes the next read of Formes.Form5 build a new
                ' device form, so appareil and its solenoid thread belong to this test alone.
                Formes.Form5 = Nothing
                Dim appareil As Form5 = Formes.Form5
                Formes.Form4.ComboBox6.SelectedIndex = 2
                Formes.Form4.Copierlesparam()
                Dim test As Start.MaStructureTest = Start.fichier.Mestest.Last()
                ' With 100 stabilisation samples wanted and the timer stopping the test at ten,
                ' the band phase is still running for every slider value the timer sets.
                test.tpsstabcalcule = 100
                test.tpscalcule = 1

                ' The band of LC is 110 to 120 mBar: 115 holds (all closed), 125 purges, 105 fills.
                Dim commandes As New Dictionary(Of Integer, HashSet(Of String))
                Dim air As AirTest = Formes.AirTest
                Dim arrete As Boolean = False
                air.TrackBar1.Value = 115
                air.PremierAffichage = True
                Dim depuis As Integer = Environment.TickCount
                ' Moves the slider only on a real change and then restarts the settle clock, so
                ' the 1200 ms wait counts from each change.
                Dim regler = Sub(valeur As Integer)
                                 If air.TrackBar1.Value = valeur Then Return
                                 air.TrackBar1.Value = valeur
                                 depuis = Environment.TickCount
                             End Sub
                Dim minuterie As New Timer With {.Interval = 50}
                AddHandler minuterie.Tick, Sub()
                                               Dim n As Integer = test.tab_stabilisation.Count
                                               ' Sampled once the loop has acted on the reading: it reads a value, waits a pass (500 ms here), then acts.
                                               If n >= 1 And n < 10 And Environment.TickCount - depuis > 1200 Then
                                                   If Not commandes.ContainsKey(air.TrackBar1.Value) Then commandes(air.TrackBar1.Value) = New HashSet(Of String)
                                                   commandes(air.TrackBar1.Value).Add(appareil.DerniereCommande)
                                               End If
                                               ' Branches are checked in order: the result first,
                                               ' then the step-3 label, then the single stop at ten
                                               ' samples. Before the stop, samples 1 to 3 keep 115,
                                               ' samples 4 to 6 give 125 and samples 7 to 9 give
                                               ' 105. That is one slider value for each command
                                               ' asserted below.
                                               If test.resultat <> "" Then
                                                   regler(0)
                                               ElseIf air.Label4.Text = Res.AirTestStep3 Then
                                                   regler(95)
                                               ElseIf n >= 10 And Not arrete Then
                                                   ' Set before the click so that later ticks, which
                                                   ' still see ten or more samples, don't click the
                                                   ' stop button again.
                                                   arrete = True
                                                   Appeler(air, "ToolStripButton1_Click")
                                               ElseIf n >= 7 Then
                                                   regler(105)
                                               ElseIf n >= 4 Then
                                                   regler(125)
                                               End If
                                           End Sub
                minuterie.Start()
                ' The timer must tick while this call runs, since it is what drives the slider.
                ' Stopping it afterwards keeps it from acting on later tests.
                Appeler(air, "AirTest_Activated")
                minuterie.Stop()

                Assert.Equal({"EV STOP"}, commandes(115).ToArray())
                Assert.Equal({"EV PURGE"}, commandes(125).ToArray())
                Assert.Equal({"EV AIREAU"}, commandes(105).ToArray())
                Assert.Equal(Res.Result1, test.resultat)

                ' The join is bounded at five seconds, so a thread that doesn't end fails the
                ' assert instead of hanging the run.
                Start.Dispose()
                Assert.True(appareil.ThreadSolenoidManagement.Join(5000))
            End Sub)
    End Sub
End Class
