''' <summary>
''' The new-test dialog. It stays alive, hidden, while AirTest runs, since AirTest reads its
''' choices through the default instance.
''' </summary>
Public Class Form4

    ''' <summary>
    ''' One row per ComboBox6 item, that is per item of Start.ComboBox12: pmax, pmin, pstab and
    ''' pstabmax in bar (the stabilisation band lies about 10 % above pmax; negative protocols below
    ''' zero), tpsstabcalcule and tpscalcule in seconds, then avecstabilisation, TestAir and
    ''' TestPnegative. Rows 0 to 3 follow EN 1610 (LA, LB, LC, LD).
    ''' </summary>
    Private ReadOnly Parametres(,) As Object = {
        {0.01, 0.0075, 0.011, 0.012, 300, 300, True, True, False},
        {0.05, 0.04, 0.055, 0.06, 300, 240, True, True, False},
        {0.1, 0.085, 0.11, 0.12, 300, 180, True, True, False},
        {0.2, 0.185, 0.22, 0.24, 300, 120, True, True, False},
        {-0.1, -0.085, -0.11, -0.12, 300, 180, True, True, True},
        {1.0, 0.9, 1.1, 1.2, 300, 1800, True, False, False},
        {10.0, 9.5, 11.0, 12.0, 300, 1800, True, False, False},
        {20.0, 19.0, 22.0, 24.0, 300, 1800, True, False, False},
        {0.3, 0.25, 0.33, 0.36, 300, 180, True, True, False},
        {0.5, 0.45, 0.55, 0.6, 300, 180, True, True, False},
        {-0.2, -0.185, -0.22, -0.24, 300, 180, True, True, True},
        {0.05, 0.05, 0.05, 0.05, 0, 1800, False, False, False},
        {0.4, 0.35, 0.44, 0.48, 300, 180, True, True, False},
        {0.05, 0.05, 0.05, 0.05, 0, 1800, False, False, False}}

    Public Sub New()
        InitializeComponent()
        For Each protocole As Object In Start.ComboBox12.Items
            ComboBox6.Items.Add(protocole)
        Next
        ComboBox2.Items.AddRange(New Object() {My.Resources.Resource.Canalization1, My.Resources.Resource.Manhole1, My.Resources.Resource.PipeConnection1, My.Resources.Resource.ManholeConnection1, My.Resources.Resource.Seal1, My.Resources.Resource.Other1})
        ComboBox6.SelectedIndex = 0
        ComboBox2.SelectedIndex = 0
        ComboBox1.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Appends a new test to Start.fichier.Mestest (AirTest works on the last one) with the chosen
    ''' protocol and element type, the element fields shown in Start's detail panel, and the
    ''' protocol's parameters.
    ''' </summary>
    Public Sub Copierlesparam()
        Dim enCours As Integer = Start.NumeroTestEnCours
        Start.fichier.Mestest.Add(New Start.MaStructureTest)
        ' savetestencours writes the detail panel into the new test, then the edited test is
        ' restored.
        Start.NumeroTestEnCours = Start.fichier.Mestest.Count - 1
        Start.savetestencours()
        Start.NumeroTestEnCours = enCours

        Dim ligne As Integer = ComboBox6.SelectedIndex
        With Start.fichier.Mestest(Start.fichier.Mestest.Count - 1)
            .protocole = ComboBox6.Text
            .typeelement = ComboBox2.Text
            .Commentaire = Nothing
            .Compliant = False
            .resultat = Nothing
            .pmax = Parametres(ligne, 0)
            .pmin = Parametres(ligne, 1)
            .pstab = Parametres(ligne, 2)
            .pstabmax = Parametres(ligne, 3)
            .tpsstabcalcule = Parametres(ligne, 4)
            .tpscalcule = Parametres(ligne, 5)
            .avecstabilisation = Parametres(ligne, 6)
            .TestAir = Parametres(ligne, 7)
            .TestPnegative = Parametres(ligne, 8)
        End With
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Copierlesparam()
        Me.Hide()
        AirTest.PremierAffichage = True
        AirTest.Show()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Hide()
    End Sub

    Private Sub Form4_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        If e.CloseReason = CloseReason.UserClosing Then
            e.Cancel = True
            Me.Hide()
        End If
    End Sub

    Private Sub ComboBox6_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox6.SelectedIndexChanged
        ComboBox1.Enabled = (ComboBox6.SelectedIndex = 11)
    End Sub
End Class
