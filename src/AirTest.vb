''' <summary>
''' Runs one pressure test on the last record of Start.fichier.Mestest as a step machine held in
''' Etape, reading a sensor value from Form5 and switching Form5's solenoid valves. Activation fills
''' in the record and sets the slider range, then calls BoucleTestPositive, which loops on the UI
''' thread and pumps events with DoEvents until Etape becomes -2. The toolbar handlers run inside
''' that loop and change Etape, ms_to_wait or cpt5, so their effect shows on the next pass. Samples
''' are added to the record's lists, and Form5's solenoid thread is paused everywhere except step 3.
''' </summary>
Public Class AirTest
    ''' <summary>
    ''' Etape steps through -1 (start), 1 (pressurize), 2 (stabilize), 3 (come down to pmax), 4
    ''' (record), 5 (depressurize) and -2 (done). cpt5 thins sampling in steps 1, 3 and 5. Toggle
    ''' halves sampling in step 2. ms_to_wait is the pause per pass in ms. ValeurCapteur holds the
    ''' last reading in mBar.
    ''' </summary>
    Private Etape As Integer, cpt5 As Integer, ms_to_wait As Double, Toggle As Boolean, ValeurCapteur As Double
    ''' <summary>
    ''' Must be True when the window is shown. Activated does its setup only once, then clears it.
    ''' ToolStripButton1 sets it again to start a rerun.
    ''' </summary>
    Public PremierAffichage As Boolean

    Private Sub AirTest_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' Activated fires each time the window regains focus, including during DoEvents inside the
        ' running loop, so this flag stops a second loop from starting.
        If PremierAffichage Then
            PremierAffichage = False
            Etape = -1
            ' Keeps Form5's solenoid thread paused so that only this loop drives the valves until
            ' step 3 hands control to it.
            Form5.PauseThreadSolenoidManagement = True

            Me.Focus()
            ' The test being run is always the last item of Mestest, so the list must not be empty
            ' here.
            Label8.Text = Start.fichier.Mestest.item(Start.fichier.Mestest.Count - 1).protocole
            Start.fichier.Mestest.item(Start.fichier.Mestest.Count - 1).testdate = Format(Now, Form5.iniHard.FormatDate)
            Start.fichier.Mestest.item(Start.fichier.Mestest.Count - 1).testtime = Format(Now, Form5.iniHard.FormatTime)
            Start.fichier.Mestest.item(Start.fichier.Mestest.Count - 1).appareil = Form5.Label8.Text
            Start.fichier.Mestest.item(Start.fichier.Mestest.Count - 1).etalonnage = Form5.Label37.Text

            ' The slider range limits what TrackBar1_ValueChanged can write into Form5.can0 to
            ' can3, which the loop then reads as sensor values.
            If Start.fichier.Mestest.item(Start.fichier.Mestest.Count - 1).TestAir Then
                TrackBar1.Minimum = -600
                TrackBar1.Maximum = 600
                TrackBar1.SmallChange = 1
            ElseIf Form4.ComboBox6.SelectedIndex = 5 Or Form4.ComboBox6.SelectedIndex = 6 Or Form4.ComboBox6.SelectedIndex = 7 Then
                TrackBar1.Minimum = 0
                TrackBar1.Maximum = 30000
                TrackBar1.SmallChange = 100
            ElseIf Form4.ComboBox6.SelectedIndex = 11 Then
                If Form4.ComboBox1.SelectedIndex = 1 Then
                    TrackBar1.Minimum = 0
                    TrackBar1.Maximum = 100
                    TrackBar1.SmallChange = 1
                    ' Setting Value raises ValueChanged, which at once puts 34.9 into each can
                    ' value.
                    TrackBar1.Value = 35
                Else
                    TrackBar1.Minimum = 0
                    TrackBar1.Maximum = 600
                    TrackBar1.SmallChange = 1
                    TrackBar1.Value = 0
                End If

            Else
                TrackBar1.Minimum = -600
                TrackBar1.Maximum = 600
                TrackBar1.SmallChange = 1
            End If
            ' Only the listed indexes start the loop. Any other index, and index 11 in every case,
            ' leaves Etape at -1 and the window idle.
            Select Case Form4.ComboBox6.SelectedIndex
                Case 0, 1, 2, 3, 5, 6, 7, 8, 9, 12
                    BoucleTestPositive()
                Case 11
                    If Form4.ComboBox1.SelectedIndex = 0 Then

                    End If
            End Select

        End If
    End Sub

    ''' <summary>
    ''' Each pass reads the sensor, waits ms_to_wait while pumping events, then runs the code for
    ''' the current Etape, which either keeps the step or moves it on. The method returns only once
    ''' step 5 sets Etape to -2.
    ''' </summary>
    Private Sub BoucleTestPositive()
        PictureBox2.Image = Nothing
        ms_to_wait = 200
        Toggle = False
        While Etape <> -2
            ' Air tests read can0 and all others read can1. The value is taken once per pass, so
            ' every step below sees the same reading.
            If Start.fichier.Mestest.item(Start.fichier.Mestest.Count - 1).TestAir Then
                ValeurCapteur = Form5.can0
            Else
                ValeurCapteur = Form5.can1
            End If
            Label5.Text = Format(ValeurCapteur, "#0.0") + " mBar"

            ' TickCount is in milliseconds, so a ms_to_wait of 200 gives a pass about every 200 ms
            ' plus the step's own work.
            Dim WaitUntil = Environment.TickCount() + ms_to_wait
            While Environment.TickCount() < WaitUntil
                ' During recording the graph is redrawn on each 1 ms tick of the wait, once at
                ' least one sample exists.
                If Etape = 4 Then
                    If Start.fichier.Mestest.item(Start.fichier.Mestest.Count - 1).tab_pression.Count > 0 Then
                        Start.DrawGraph(PictureBox2.Image, 1, Start.fichier.Mestest.Count - 1)
                    End If
                End If

                System.Threading.Thread.Sleep(1)
                ' Toolbar clicks and slider moves are handled here, so Etape may have been changed
                ' before the step code below reads it.
                Application.DoEvents()
            End While
            'attente de stabilisation avant pressurisation
            ' des que le capteur lit la bonne pression on coupe la pompe
            If (Etape = -1) Then
                Label4.Text = My.Resources.Resource.AirTestStep0
                Label7.Text = ""
                Label6.Text = ""
                ms_to_wait = 200
                ' Starting cpt5 at 5 makes the first pressurization pass store a sample at once.
                cpt5 = 5
                Etape = 1
            ElseIf (Etape = 1) Then
                Label4.Text = My.Resources.Resource.AirTestStep1
                If Start.fichier.Mestest.item(Start.fichier.Mestest.Count - 1).avecstabilisation Then
                    Label7.Text = My.Resources.Resource.AirPressurize1 + " " + Format(Start.fichier.Mestest.item(Start.fichier.Mestest.Count - 1).pstab * 1000, "#0") + " mBar"
                Else
                    Label7.Text = My.Resources.Resource.AirPressurize1 + " " + Format(Start.fichier.Mestest.item(Start.fichier.Mestest.Count - 1).pmax * 1000, "#0") + " mBar"
                End If
                Label6.Text = ""
                ' A sample is stored when cpt5 is 5, and cpt5 is then reset to 0. It counts back
                ' up through five more passes, so one sample is kept every sixth pass, about 1.2 s
                ' at 200 ms.
                If (cpt5 = 5) Then
                    Start.fichier.Mestest.item(Start.fichier.Mestest.Count - 1).tab_pressurisation.Add(ValeurCapteur)
                    cpt5 = 0
                Else
                    cpt5 = cpt5 + 1
                End If
                If Start.fichier.Mestest.item(Start.fichier.Mestest.Count - 1).avecstabilisation Then
                    ' The reading is in mBar and the limits are in bar. For example, with pstab =
                    ' 0.05 the valve stops once the reading reaches 50 mBar.
                    If ValeurCapteur / 1000 >= Start.fichier.Mestest.item(Start.fichier.Mestest.Count - 1).pstab Then
                        Form5.ElectrovanneStop()
                        ms_to_wait = 500 'on laisse 1/2 seconde à la soupape pour se fermer complètement
                        Etape = 2
                        Toggle = False
                    Else
                        Form5.ElectrovanneAirEau()
                        ' While still below target, filling continues and the step stays 1.
                        Etape = 1
                    End If
                Else
                    If ValeurCapteur / 1000 >= Start.fichier.Mestest.item(Start.fichier.Mestest.Count - 1).pmax Then
                        Form5.ElectrovanneStop()
                        ms_to_wait = 1000 'une mesure par seconde, ce qui laisse aussi à la soupape le temps de se fermer complètement
                        Etape = 4
                        Toggle = False
                    Else
                        Form5.ElectrovanneAirEau()
                        Etape = 1
                    End If
                End If
                ' stabilisation du ballon a la pression de test
            ElseIf (Etape = 2) Then
                Label4.Text = My.Resources.Resource.AirTestStep2
                Label7.Text = My.Resources.Resource.AirMaintain1 + " " + Format(Start.fichier.Mestest.item(Start.fichier.Mestest.Count - 1).pstab * 1000, "#0") + " mBar"
                ' The progress label is capped at tpsstabcalcule/tpsstabcalcule once enough
                ' samples exist.
                If Start.fichier.Mestest.item(Start.fichier.Mestest.Count - 1).tab_stabilisation.Count < Start.fichier.Mestest.item(Start.fichier.Mestest.Count - 1).tpsstabcalcule Then
                    Label6.Text = Format(Start.fichier.Mestest.item(Start.fichier.Mestest.Count - 1).tab_stabilisation.Count, "#0") + "/" + Format(Start.fichier.Mestest.item(Start.fichier.Mestest.Count - 1).tpsstabcalcule, "#0") + "s"
                Else
                    Label6.Text = Format(Start.fichier.Mestest.item(Start.fichier.Mestest.Count - 1).tpsstabcalcule, "#0") + "/" + Format(Start.fichier.Mestest.item(Start.fichier.Mestest.Count - 1).tpsstabcalcule, "#0") + "s"
                End If
                ' Passes are 500 ms apart here and only every other pass stores a sample, so one
                ' sample is kept per second. Toggle was cleared on entry, so the first pass
                ' stores.
                If (Toggle = False) Then
                    Start.fichier.Mestest.item(Start.fichier.Mestest.Count - 1).tab_stabilisation.Add(ValeurCapteur)
                End If
                Toggle = Not (Toggle)

                ' The step holds until tpsstabcalcule + 1 samples exist. With 60, sample 61 is
                ' taken about 60 s in, and the next pass moves on.
                If Start.fichier.Mestest.item(Start.fichier.Mestest.Count - 1).tab_stabilisation.Count < Start.fichier.Mestest.item(Start.fichier.Mestest.Count - 1).tpsstabcalcule + 1 Then
                    ' The code keeps the pressure in a band. Between pstab and pstabmax the valves
                    ' stop, above pstabmax it purges, and below pstab it fills. A reading exactly
                    ' equal to either limit matches no branch and leaves the valves as they were.
                    If ValeurCapteur / 1000 > Start.fichier.Mestest.item(Start.fichier.Mestest.Count - 1).pstab And ValeurCapteur / 1000 < Start.fichier.Mestest.item(Start.fichier.Mestest.Count - 1).pstabmax Then
                        Form5.ElectrovanneStop()
                    ElseIf ValeurCapteur / 1000 > Start.fichier.Mestest.item(Start.fichier.Mestest.Count - 1).pstabmax Then
                        Form5.ElectrovannePurge()
                    ElseIf ValeurCapteur / 1000 < Start.fichier.Mestest.item(Start.fichier.Mestest.Count - 1).pstab Then
                        Form5.ElectrovanneAirEau()
                    End If
                Else
                    ' At the end of stabilization the valves stop and a stepped purge runs through
                    ' Form5. Then the solenoid thread is unpaused so it drives the valves in step
                    ' 3.
                    Form5.ElectrovanneStop()
                    ms_to_wait = 200
                    cpt5 = 0
                    Form5.ElectrovannePurgeStep(600, 200)
                    Form5.PauseThreadSolenoidManagement = False
                    'si le thread n'a pas déja été cree aupar avant... ce qui arrive si vous souhaitez recommencer un test
                    If Form5.ThreadSolenoidManagement Is Nothing Then
                        Form5.ThreadSolenoidManagement = New System.Threading.Thread(AddressOf Form5.SolenoidManagementThread)
                        Form5.ThreadSolenoidManagement.Start()
                        Form5.ThreadSolenoidManagement.Priority = System.Threading.ThreadPriority.Normal
                    End If
                    Etape = 3
                End If
                'purge de l'air entre les compartiments
            ElseIf (Etape = 3) Then
                Label4.Text = My.Resources.Resource.AirTestStep3
                Label7.Text = My.Resources.Resource.AirDepressurize1 + " " + Format(Start.fichier.Mestest.item(Start.fichier.Mestest.Count - 1).pmax * 1000, "#0") + " mBar"
                Label6.Text = ""

                ' Sampling works as in step 1, but cpt5 starts at 0 here, so the first sample
                ' comes after six passes.
                If (cpt5 = 5) Then
                    Start.fichier.Mestest.item(Start.fichier.Mestest.Count - 1).tab_descentePtest.Add(ValeurCapteur)
                    cpt5 = 0
                Else
                    cpt5 = cpt5 + 1
                End If

                ' The thread is paused before the valves are stopped, so it cannot switch them
                ' again once recording starts at pmax.
                If ValeurCapteur / 1000 <= Start.fichier.Mestest.item(Start.fichier.Mestest.Count - 1).pmax Then
                    Form5.PauseThreadSolenoidManagement = True
                    Form5.ElectrovanneStop()
                    ms_to_wait = 1000
                    Etape = 4
                End If
            ElseIf (Etape = 4) Then
                ' The valves are closed again on every recording pass, so the leak test runs with
                ' the circuit shut.
                Form5.ElectrovanneStop()
                Label4.Text = My.Resources.Resource.AirTestStep4
                Label7.Text = My.Resources.Resource.Reccording1
                If Start.fichier.Mestest.item(Start.fichier.Mestest.Count - 1).tab_pression.Count < Start.fichier.Mestest.item(Start.fichier.Mestest.Count - 1).tpscalcule Then
                    Label6.Text = Format(Start.fichier.Mestest.item(Start.fichier.Mestest.Count - 1).tab_pression.Count, "#0") + "/" + Format(Start.fichier.Mestest.item(Start.fichier.Mestest.Count - 1).tpscalcule, "#0") + "s"
                Else
                    Label6.Text = Format(Start.fichier.Mestest.item(Start.fichier.Mestest.Count - 1).tpscalcule, "#0") + "/" + Format(Start.fichier.Mestest.item(Start.fichier.Mestest.Count - 1).tpscalcule, "#0") + "s"
                End If

                ' Recording stores one sample per pass, every second. It keeps tpscalcule + 1 samples
                ' including the start one, so 180 gives 181. It fails early as soon as pressure
                ' falls to pmin or below.
                If Start.fichier.Mestest.item(Start.fichier.Mestest.Count - 1).tab_pression.Count < Start.fichier.Mestest.item(Start.fichier.Mestest.Count - 1).tpscalcule + 1 Then
                    Start.fichier.Mestest.item(Start.fichier.Mestest.Count - 1).tab_pression.Add(ValeurCapteur)
                    ' Falling to pmin ends the test early with Result4. Reaching the full count
                    ' ends it with Result1. Both paths move to step 5 with cpt5 = 5, so
                    ' depressurization stores its first sample at once.
                    If ValeurCapteur / 1000 <= Start.fichier.Mestest.item(Start.fichier.Mestest.Count - 1).pmin Then
                        Start.fichier.Mestest.item(Start.fichier.Mestest.Count - 1).resultat = My.Resources.Resource.Result4
                        Start.DrawGraph(PictureBox2.Image, 1, Start.fichier.Mestest.Count - 1)
                        Etape = 5
                        ms_to_wait = 200
                        cpt5 = 5
                    End If
                Else
                    Start.fichier.Mestest.item(Start.fichier.Mestest.Count - 1).resultat = My.Resources.Resource.Result1
                    Start.DrawGraph(PictureBox2.Image, 1, Start.fichier.Mestest.Count - 1)
                    Etape = 5
                    ms_to_wait = 200
                    cpt5 = 5
                End If
            ElseIf (Etape = 5) Then
                Label4.Text = My.Resources.Resource.AirTestStep5
                Label7.Text = My.Resources.Resource.AirDepressurize2
                Label6.Text = ""
                If (cpt5 = 5) Then
                    Start.fichier.Mestest.item(Start.fichier.Mestest.Count - 1).tab_depressurisation.Add(ValeurCapteur)
                    cpt5 = 0
                Else
                    cpt5 = cpt5 + 1
                End If
                ' The code purges on each pass until the reading is below 0.02 bar, that is 20
                ' mBar. Then it stops the valves and shows the result.
                If ValeurCapteur / 1000 < 0.02 Then
                    Form5.ElectrovanneStop()
                    Label4.Text = My.Resources.Resource.AirTestEnd1
                    Label7.Text = My.Resources.Resource.Result0 + " : " + Start.fichier.Mestest.item(Start.fichier.Mestest.Count - 1).resultat
                    Label6.Text = My.Resources.Resource.PressKeyToExit1
                    If (Start.fichier.Mestest.item(Start.fichier.Mestest.Count - 1).tab_pression.Count > 0) Then
                        ' The effective time leaves out the starting sample, so 181 samples give
                        ' 180 s.
                        Start.fichier.Mestest.item(Start.fichier.Mestest.Count - 1).tpseffectif = Start.fichier.Mestest.item(Start.fichier.Mestest.Count - 1).tab_pression.Count - 1
                    Else
                        Start.fichier.Mestest.item(Start.fichier.Mestest.Count - 1).tpseffectif = 0
                    End If
                    Etape = -2
                Else
                    Form5.ElectrovannePurge()
                End If
            End If
        End While
    End Sub

    Private Sub TrackBar1_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar1.ValueChanged
        ' Every channel gets the slider value minus 0.1. For example, 35 gives 34.9 mBar for the
        ' next loop pass.
        Form5.can0 = TrackBar1.Value - 0.1
        Form5.can1 = TrackBar1.Value - 0.1
        Form5.can2 = TrackBar1.Value - 0.1
        Form5.can3 = TrackBar1.Value - 0.1
    End Sub

    ''' <summary>
    ''' What this button does depends on the current step. Before or during pressurization it marks
    ''' the result (Result2 or Result3) and jumps to depressurization. During stabilization it ends
    ''' that step the same way its normal end does. In steps 3 and 4 it re-pauses the thread and
    ''' marks Result2. In step 5 it does nothing, so depressurization always runs to its end. Once
    ''' the test is done, it closes the window.
    ''' </summary>
    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click

        If Etape = -1 Then
            Start.fichier.Mestest.item(Start.fichier.Mestest.Count - 1).resultat = My.Resources.Resource.Result2
            Etape = 5
        ElseIf Etape = 1 Then
            Start.fichier.Mestest.item(Start.fichier.Mestest.Count - 1).resultat = My.Resources.Resource.Result3
            Etape = 5
        ElseIf Etape = 2 Then
            Form5.ElectrovanneStop()
            ms_to_wait = 200
            cpt5 = 0
            Form5.ElectrovannePurgeStep(600, 200)
            Form5.PauseThreadSolenoidManagement = False
            'si le thread n'a pas déja été cree aupar avant... ce qui arrive si vous souhaitez recommencer un test
            If Form5.ThreadSolenoidManagement Is Nothing Then
                Form5.ThreadSolenoidManagement = New System.Threading.Thread(AddressOf Form5.SolenoidManagementThread)
                Form5.ThreadSolenoidManagement.Start()
                Form5.ThreadSolenoidManagement.Priority = System.Threading.ThreadPriority.Normal
            End If
            Etape = 3
        ElseIf Etape = 3 Then
            Form5.PauseThreadSolenoidManagement = True
            Start.fichier.Mestest.item(Start.fichier.Mestest.Count - 1).resultat = My.Resources.Resource.Result2
            Etape = 5

        ElseIf (Etape = 4) Then
            Form5.PauseThreadSolenoidManagement = True
            Start.fichier.Mestest.item(Start.fichier.Mestest.Count - 1).resultat = My.Resources.Resource.Result2
            Etape = 5

        ElseIf (Etape <> 5) Then
            ' A test stopped during pressurization may be changed to Result6 after the user
            ' confirms.
            If (Start.fichier.Mestest.item(Start.fichier.Mestest.Count - 1).resultat = My.Resources.Resource.Result3) Then
                If (MsgBox("Souhaitez - vous passer ce test en ""Non testable"" ?", MsgBoxStyle.YesNo, "Résultat")) = vbYes Then
                    Start.fichier.Mestest.item(Start.fichier.Mestest.Count - 1).resultat = My.Resources.Resource.Result6
                End If
            End If
            Start.NumeroTestEnCours = -1
            Start.RefreshTestList()
            Start.DataGridView1_CellClick(Nothing, Nothing)
            ' For these three protocols, a failed test (Result4) can be rerun. The handler saves
            ' the test, copies the parameters again, and calls Activated directly. That call
            ' blocks until the new test reaches -2, and then execution continues to the lines
            ' below.
            If (Start.fichier.Mestest.item(Start.fichier.Mestest.Count - 1).protocole = "LB 50-40mBar NFEN1610") Or (Start.fichier.Mestest.item(Start.fichier.Mestest.Count - 1).protocole = "LC 100-85mBar NFEN1610") Or (Start.fichier.Mestest.item(Start.fichier.Mestest.Count - 1).protocole = "LD 200-185mBar NFEN1610") Then
                If ((Start.fichier.Mestest.item(Start.fichier.Mestest.Count - 1).resultat = My.Resources.Resource.Result4)) Then
                    If (MsgBox("Souhaitez-vous relancer ce test ""Non conforme"" ?", MsgBoxStyle.YesNo, "Avertissement")) = vbYes Then
                        Start.savetestencours()
                        Form4.Copierlesparam() 'reactualise les parametres de test puisque (recharger) le test le fichier a effacé les parametres du nouveau test matis conserve leslistes du test terminé
                        PremierAffichage = True
                        AirTest_Activated(sender, e)
                        Start.NumeroTestEnCours = -1
                        Start.RefreshTestList()
                        Start.DataGridView1_CellClick(Nothing, Nothing)
                    Else
                        Form5.PauseThreadSolenoidManagement = True
                        Me.Close()
                    End If
                End If
            End If
            Form5.PauseThreadSolenoidManagement = True
            Me.Close()
        End If
    End Sub

    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click
        ' This only applies during stabilization and when the protocol matches item 3 of
        ' ComboBox6. It rebases the limits on the current reading and keeps the gap between pmax
        ' and pmin. For example, with pmax 0.1, pmin 0.085 and a reading of 98 mBar, the new
        ' values are pmax 0.098, pmin 0.083 and pstab 0.098, and recording starts at once.
        If (Etape = 2 And Start.fichier.Mestest.item(Start.fichier.Mestest.Count - 1).protocole = Form4.ComboBox6.Items.Item(3).ToString) Then
            Dim delta As Double = Start.fichier.Mestest.item(Start.fichier.Mestest.Count - 1).pmax - Start.fichier.Mestest.item(Start.fichier.Mestest.Count - 1).pmin
            Start.fichier.Mestest.item(Start.fichier.Mestest.Count - 1).pmin = ValeurCapteur / 1000 - delta
            Start.fichier.Mestest.item(Start.fichier.Mestest.Count - 1).pmax = ValeurCapteur / 1000
            Start.fichier.Mestest.item(Start.fichier.Mestest.Count - 1).pstab = ValeurCapteur / 1000
            Form5.ElectrovanneStop()
            ms_to_wait = 1000
            Etape = 4
        End If
    End Sub

    Private Sub ToolStripButton3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripButton3.Click
        If (Etape = 3) Then
            ' MsWaitBetween is a Form5 value that this button raises in 100 ms steps, and only
            ' during step 3.
            Form5.MsWaitBetween += 100
        End If
    End Sub

    Private Sub ToolStripButton4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripButton4.Click
        If Etape = 3 Then
            ' This button never takes MsWaitBetween down to 0 or below.
            If Form5.MsWaitBetween - 100 > 0 Then
                Form5.MsWaitBetween -= 100
            End If
        End If
    End Sub

    Private Sub ToolStripButton5_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripButton5.Click
    End Sub


    Private Sub ToolStripButton5_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ToolStripButton5.MouseDown
        ' PressF5 is True only while this button is held down during step 3. MouseUp clears it.
        If Etape = 3 Then
            Form5.PressF5 = True
        Else
            Form5.PressF5 = False
        End If
    End Sub

    Private Sub ToolStripButton5_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ToolStripButton5.MouseUp
        Form5.PressF5 = False

    End Sub
End Class
