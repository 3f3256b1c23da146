' Shows one stored test at a time and keeps the grid selection and the fichier.Mestest list in
' step. When a row in DataGridView1 is clicked, savetestencours runs for the test shown so far.
' The fields of the test at the clicked row are then copied into labels, combo boxes and text
' boxes, and its pressure curve is redrawn. NumeroTestEnCours is the shared state: it holds the
' row on display, -1 meaning none, and each handler here calls savetestencours first whenever it
' is not -1. DrawGraph and DrawGraphNegative render the curve into a new bitmap, and
' refreshConnectionList fills DataTable2 from the same row.
Partial Public Class Start
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The row is read from DataGridView1.CurrentCell and never from e. That is why
    ''' RafraichirToolStripMenuItem_Click can call this handler with Nothing for both arguments.
    ''' </summary>
    Public Sub DataGridView1_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellClick
        ' Set to True when ComboBox12 does not keep the stored protocol text after assignment.
        ' That forces the duration and volume display and a blank graph further down.
        Dim protocolesel = False

        ' Nothing happens while the status label is empty. The print and refresh handlers use the
        ' same guard.
        If (ToolStripStatusLabel1.Text = "") Then Return

        'deselect last test
        If NumeroTestEnCours <> -1 Then savetestencours()


        ' Panel1 is hidden and the second grid and three toolbar buttons are enabled on every
        ' click that passes the guard. This happens before the empty-list check, so they end up
        ' enabled even when there is no test.
        Panel1.Visible = False
        DataGridView2.Enabled = True
        ToolStripButton9.Enabled = True
        ToolStripButton10.Enabled = True
        ToolStripButton11.Enabled = True

        ' With no test to show, the test blocks are hidden, as they start (Start.resx).
        If fichier.Mestest.Count <= 0 Then
            GroupBox1.Hide()
            GroupBox2.Hide()
            TabControl2.Hide()
            Return
        End If
        ' A row at or past Count returns before NumeroTestEnCours is set. For example, with 3
        ' tests, row index 3 exceeds 2, so the controls keep showing the earlier test.
        If DataGridView1.CurrentCell.RowIndex > fichier.Mestest.Count - 1 Then Return

        GroupBox1.Show()
        GroupBox2.Show()
        TabControl2.Show()

        ' Recorded here so the next click, print or refresh passes this row to savetestencours.
        NumeroTestEnCours = DataGridView1.CurrentCell.RowIndex

        Label15.Text = fichier.Mestest(DataGridView1.CurrentCell.RowIndex).appareil
        Label16.Text = fichier.Mestest(DataGridView1.CurrentCell.RowIndex).etalonnage

        Label57.Text = fichier.Mestest(DataGridView1.CurrentCell.RowIndex).gpsinfo

        Label17.Text = fichier.Mestest(DataGridView1.CurrentCell.RowIndex).testdate
        Label18.Text = fichier.Mestest(DataGridView1.CurrentCell.RowIndex).testtime
        ' The editable date and time boxes are refreshed only while they are visible.
        If TextBox29.Visible = True Then
            TextBox29.Text = Label17.Text
            TextBox30.Text = Label18.Text
        End If

        'check protocole
        ComboBox12.Text = fichier.Mestest(DataGridView1.CurrentCell.RowIndex).protocole
        ' If the combo did not take the stored text, item 11 is selected and protocolesel is set.
        ' The rest of the method then treats the test as a duration and volume test.
        If fichier.Mestest(DataGridView1.CurrentCell.RowIndex).protocole <> ComboBox12.Text Then
            ComboBox12.Text = ComboBox12.Items(11)
            protocolesel = True
        End If

        ' Runs the protocol handler whether or not setting Text raised the event, for example when
        ' two tests in a row share the same protocol and the selected index does not change.
        ComboBox12_SelectedIndexChanged(sender, e)

        ' Items 11 and 13 show durations and volumes; every other protocol shows pressures. Pressures are
        ' multiplied by 1000 for display in mB, so pmax 0.1 shows "100.0".
        If fichier.Mestest(DataGridView1.CurrentCell.RowIndex).protocole <> ComboBox12.Items(11).ToString And fichier.Mestest(DataGridView1.CurrentCell.RowIndex).protocole <> ComboBox12.Items(13).ToString And protocolesel = False Then
            Label22.Text = Format(fichier.Mestest(DataGridView1.CurrentCell.RowIndex).pmax * 1000, "#0.0")
            If fichier.Mestest(DataGridView1.CurrentCell.RowIndex).TestPnegative = True Then
                ' Negative-pressure tests show the range negated and with no decimals. With pmax
                ' -0.05 and pmin -0.02 this gives -(-50 - -20) = 30, shown as "30". A positive
                ' test with pmax 0.1 and pmin 0.09 shows "10.0".
                Label21.Text = Format(-(fichier.Mestest(DataGridView1.CurrentCell.RowIndex).pmax * 1000 - fichier.Mestest(DataGridView1.CurrentCell.RowIndex).pmin * 1000), "#0")
            Else
                Label21.Text = Format(fichier.Mestest(DataGridView1.CurrentCell.RowIndex).pmax * 1000 - fichier.Mestest(DataGridView1.CurrentCell.RowIndex).pmin * 1000, "#0.0")
            End If

            ' Shows effective over computed duration, each rounded to a whole number and joined by
            ' a slash.
            Label20.Text = Format(fichier.Mestest(DataGridView1.CurrentCell.RowIndex).tpseffectif, "#0") & "/" & Format(fichier.Mestest(DataGridView1.CurrentCell.RowIndex).tpscalcule, "#0")

            ' The stabilisation count is capped at tpsstabcalcule. With 70 samples and
            ' tpsstabcalcule 60 it shows "60/60"; with 40 samples it shows "40/60".
            If fichier.Mestest(DataGridView1.CurrentCell.RowIndex).tab_stabilisation.Count > fichier.Mestest(DataGridView1.CurrentCell.RowIndex).tpsstabcalcule Then
                Label49.Text = Format(fichier.Mestest(DataGridView1.CurrentCell.RowIndex).tpsstabcalcule, "#0") & "/" & Format(fichier.Mestest(DataGridView1.CurrentCell.RowIndex).tpsstabcalcule, "#0")
            Else
                Label49.Text = Format(fichier.Mestest(DataGridView1.CurrentCell.RowIndex).tab_stabilisation.Count, "#0") & "/" & Format(fichier.Mestest(DataGridView1.CurrentCell.RowIndex).tpsstabcalcule, "#0")
            End If

            Label51.Text = Format(fichier.Mestest(DataGridView1.CurrentCell.RowIndex).pstab * 1000, "#0.0")

        Else
            ' In this branch pmax has no decimals, and Label21 and Label51 are not written, so
            ' they keep whatever the previously shown test put there.
            Label22.Text = Format(fichier.Mestest(DataGridView1.CurrentCell.RowIndex).pmax * 1000, "#0")

            Label20.Text = Format(fichier.Mestest(DataGridView1.CurrentCell.RowIndex).tpseffectif, "#0") & "/" & Format(fichier.Mestest(DataGridView1.CurrentCell.RowIndex).tpscalcule, "#0")

            Label49.Text = Format(fichier.Mestest(DataGridView1.CurrentCell.RowIndex).volumeeffectif, "#0") & "/" & Format(fichier.Mestest(DataGridView1.CurrentCell.RowIndex).volumecalcule, "#0")

        End If

        Label56.Text = fichier.Mestest(DataGridView1.CurrentCell.RowIndex).resultat
        ' Only Result1 and Result7 show green and let the compliant box take the stored value. Any
        ' other result turns the label red and unchecks and disables the box.
        If Label56.Text = My.Resources.Resource.Result1 Or Label56.Text = My.Resources.Resource.Result7 Then
            Label56.ForeColor = Color.Green
            CheckBox_Compliant.Enabled = True
            CheckBox_Compliant.Checked = fichier.Mestest(DataGridView1.CurrentCell.RowIndex).Compliant
        Else
            CheckBox_Compliant.Enabled = False
            CheckBox_Compliant.Checked = False
            Label56.ForeColor = Color.Red
        End If

        ComboBox2.Text = fichier.Mestest(DataGridView1.CurrentCell.RowIndex).materiau

        ' The impregnation choice exists only for concrete and reinforced concrete. Item 1 stands
        ' for True and item 0 for False. ComboBox2_SelectedIndexChanged applies the same
        ' visibility rule.
        If ComboBox2.Text = My.Resources.Resource.Concrete1 Or ComboBox2.Text = My.Resources.Resource.ReinforcedConcrete1 Then
            If fichier.Mestest(DataGridView1.CurrentCell.RowIndex).impregnation = True Then
                ComboBox3.Text = ComboBox3.Items(1)
            Else
                ComboBox3.Text = ComboBox3.Items(0)
            End If

            ComboBox3.Visible = True
            Label30.Visible = True
        Else
            ComboBox3.Visible = False
            Label30.Visible = False
        End If


        TextBox16.Text = fichier.Mestest(DataGridView1.CurrentCell.RowIndex).Operateur
        TextBox17.Text = fichier.Mestest(DataGridView1.CurrentCell.RowIndex).Rue
        TextBox28.Text = fichier.Mestest(DataGridView1.CurrentCell.RowIndex).Ville

        'Forme des canalisations

        ComboBox11.Text = fichier.Mestest(DataGridView1.CurrentCell.RowIndex).typeshape

        TextBox25.Text = Format(fichier.Mestest(DataGridView1.CurrentCell.RowIndex).width, "#0")
        TextBox26.Text = Format(fichier.Mestest(DataGridView1.CurrentCell.RowIndex).height, "#0")
        TextBox9.Text = Format(fichier.Mestest(DataGridView1.CurrentCell.RowIndex).diametre, "#0")
        TextBox14.Text = Format(fichier.Mestest(DataGridView1.CurrentCell.RowIndex).longueur, "#0.00") 'longueur totale
        TextBox15.Text = Format(fichier.Mestest(DataGridView1.CurrentCell.RowIndex).longueurtestee, "#0.00") 'long a tester

        ' The tab title carries the element type and picks which name boxes and labels appear.
        ' Manhole and Other show one box, and the two connection types and Seal show more. A type
        ' matching none of the six resource strings leaves the layout of the previous test.
        TabPage3.Text = fichier.Mestest(DataGridView1.CurrentCell.RowIndex).typeelement

        If TabPage3.Text = My.Resources.Resource.Canalization1 Then
            Label26.Show()
            Label27.Show()
            Label28.Hide()
            TextBox11.Show()
            TextBox12.Show()
            TextBox13.Hide()
            Label26.Text = My.Resources.Resource.FromManhole1
            Label27.Text = My.Resources.Resource.ToManhole1
            Label28.Text = ""
        End If

        If TabPage3.Text = My.Resources.Resource.Manhole1 Then
            Label26.Show()
            Label27.Hide()
            Label28.Hide()
            TextBox11.Show()
            TextBox12.Hide()
            TextBox13.Hide()
            Label26.Text = My.Resources.Resource.Manhole1
            Label27.Text = ""
            Label28.Text = ""
        End If

        If TabPage3.Text = My.Resources.Resource.PipeConnection1 Then
            Label26.Show()
            Label27.Show()
            Label28.Show()
            TextBox11.Show()
            TextBox12.Show()
            TextBox13.Show()
            Label26.Text = My.Resources.Resource.Connection1
            Label27.Text = My.Resources.Resource.FromManhole1
            Label28.Text = My.Resources.Resource.ToManhole1
        End If

        If TabPage3.Text = My.Resources.Resource.ManholeConnection1 Then
            Label26.Show()
            Label27.Show()
            Label28.Hide()
            TextBox11.Show()
            TextBox12.Show()
            TextBox13.Hide()
            Label26.Text = My.Resources.Resource.Connection1
            Label27.Text = My.Resources.Resource.onManhole1
            Label28.Text = ""
        End If

        If TabPage3.Text = My.Resources.Resource.Seal1 Then
            Label26.Show()
            Label27.Show()
            Label28.Show()
            TextBox11.Show()
            TextBox12.Show()
            TextBox13.Show()
            Label26.Text = My.Resources.Resource.Seal1
            Label27.Text = My.Resources.Resource.FromManhole1
            Label28.Text = My.Resources.Resource.ToManhole1
        End If

        If TabPage3.Text = My.Resources.Resource.Other1 Then
            Label26.Show()
            Label27.Hide()
            Label28.Hide()
            TextBox11.Show()
            TextBox12.Hide()
            TextBox13.Hide()
            Label26.Text = My.Resources.Resource.Name1
            Label27.Text = ""
            Label28.Text = ""
        End If


        ' All three names are loaded even when their boxes are hidden, so a hidden box still holds
        ' the stored value.
        TextBox11.Text = fichier.Mestest(DataGridView1.CurrentCell.RowIndex).nom1
        TextBox12.Text = fichier.Mestest(DataGridView1.CurrentCell.RowIndex).nom2
        TextBox13.Text = fichier.Mestest(DataGridView1.CurrentCell.RowIndex).nom3


        'Display the graph

        If fichier.Mestest(DataGridView1.CurrentCell.RowIndex).tab_pression.Count > 0 And fichier.Mestest(DataGridView1.CurrentCell.RowIndex).protocole <> ComboBox12.Items(11).ToString And protocolesel = False Then
            ' A curve is drawn only when pressure samples exist, the protocol is not item 11 and
            ' no fallback happened. PictureBox2.Image is a property, so VB passes it ByRef by
            ' copying in and writing back the bitmap assigned to destination when the call
            ' returns. coef 1 gives the 600 by 300 on-screen size.
            If fichier.Mestest(DataGridView1.CurrentCell.RowIndex).TestPnegative Then
                DrawGraphNegative(PictureBox2.Image, 1, DataGridView1.CurrentCell.RowIndex)
            Else
                DrawGraph(PictureBox2.Image, 1, DataGridView1.CurrentCell.RowIndex)
            End If

        Else

            ' Otherwise a blank bitmap of the same size replaces the image. The old image is
            ' disposed first so its GDI resources are released.
            Dim bmp As New Bitmap(600, 300)
            If PictureBox2.Image IsNot Nothing Then PictureBox2.Image.Dispose()
            PictureBox2.Image = bmp
        End If

        ComboBox5.Text = fichier.Mestest(DataGridView1.CurrentCell.RowIndex).Meteorologie
        ComboBox6.Text = fichier.Mestest(DataGridView1.CurrentCell.RowIndex).Emplacement
        ComboBox7.Text = fichier.Mestest(DataGridView1.CurrentCell.RowIndex).EtatVoirie
        ComboBox8.Text = fichier.Mestest(DataGridView1.CurrentCell.RowIndex).EtatRemblai
        ComboBox9.Text = fichier.Mestest(DataGridView1.CurrentCell.RowIndex).NatureEffluent
        ComboBox13.Text = fichier.Mestest(DataGridView1.CurrentCell.RowIndex).TypeCanalisation
        ComboBox14.Text = fichier.Mestest(DataGridView1.CurrentCell.RowIndex).ConditionEcoulement
        ComboBox15.Text = fichier.Mestest(DataGridView1.CurrentCell.RowIndex).TestSousNappe

        TextBox18.Text = fichier.Mestest(DataGridView1.CurrentCell.RowIndex).Commentaire

        ' Runs last and reads the same CurrentCell row, which the range check above has already
        ' validated.
        refreshConnectionList()

    End Sub

    ''' <summary>
    ''' Rebuilds DataTable2 with one row per entry in the current test's tabbrch list: name,
    ''' diameter, length, material, and the closed state. The closed state is shown as ComboBox10
    ''' item 0 when obture is True and item 1 otherwise. It expects DataGridView1.CurrentCell to
    ''' point at an existing test.
    ''' </summary>
    Public Sub refreshConnectionList()


        ' Cleared first so connections of the previously shown test never remain.
        DataTable2.Rows.Clear()
        If fichier.Mestest(DataGridView1.CurrentCell.RowIndex).tabbrch.Count > 0 Then
            For i As Integer = 0 To fichier.Mestest(DataGridView1.CurrentCell.RowIndex).tabbrch.Count - 1

                DataTable2.Rows.Add()
                ' Each cell is written into the last row, which is the one just added.
                DataTable2.Rows(DataTable2.Rows.Count - 1).Item(0) = fichier.Mestest(DataGridView1.CurrentCell.RowIndex).tabbrch.Item(i).nom
                DataTable2.Rows(DataTable2.Rows.Count - 1).Item(1) = fichier.Mestest(DataGridView1.CurrentCell.RowIndex).tabbrch.Item(i).diametre
                DataTable2.Rows(DataTable2.Rows.Count - 1).Item(2) = fichier.Mestest(DataGridView1.CurrentCell.RowIndex).tabbrch.Item(i).Longueur
                DataTable2.Rows(DataTable2.Rows.Count - 1).Item(3) = fichier.Mestest(DataGridView1.CurrentCell.RowIndex).tabbrch.Item(i).Materiau

                If fichier.Mestest(DataGridView1.CurrentCell.RowIndex).tabbrch.Item(i).obture Then
                    DataTable2.Rows(DataTable2.Rows.Count - 1).Item(4) = ComboBox10.Items(0)
                Else
                    DataTable2.Rows(DataTable2.Rows.Count - 1).Item(4) = ComboBox10.Items(1)
                End If
            Next
        Else
            DataTable2.Rows.Clear()
        End If

    End Sub

    ''' <summary>
    ''' Draws a positive-pressure test into a new 600*coef by 300*coef bitmap and hands it to
    ''' destination. The axes meet at (20,280). A green dashed line at y=30 marks pmax, a red one at
    ''' y=270 marks pmin, and a dashed vertical at x=570 marks tpscalcule. coef multiplies the
    ''' coordinates so the same picture can be rendered larger.
    ''' </summary>
    Public Sub DrawGraph(ByRef destination As Image, ByVal coef As Integer, ByVal index As Integer)

        Dim bmp As New Bitmap(600 * coef, 300 * coef)
        Dim g As Graphics = Graphics.FromImage(bmp)
        Dim SolidPen As New Pen(Color.Red)
        Dim T As New List(Of Point)


        SolidPen.Color = Color.Black
        SolidPen.DashStyle = Drawing2D.DashStyle.Solid
        SolidPen.Width = 2 * coef

        g.DrawLine(SolidPen, 20 * coef, 280 * coef, 20 * coef, 20 * coef)
        g.DrawLine(SolidPen, 20 * coef, 20 * coef, (20 * coef) - (10 * coef), (20 * coef) + (10 * coef))
        g.DrawLine(SolidPen, 20 * coef, 20 * coef, (20 * coef) + (10 * coef), (20 * coef) + (10 * coef))

        SolidPen.Color = Color.Black
        SolidPen.DashStyle = Drawing2D.DashStyle.Solid
        SolidPen.Width = 2

        g.DrawLine(SolidPen, 20 * coef, 280 * coef, 580 * coef, 280 * coef)
        g.DrawLine(SolidPen, 580 * coef, 280 * coef, (580 * coef) - (10 * coef), (280 * coef) - (10 * coef))
        g.DrawLine(SolidPen, 580 * coef, 280 * coef, (580 * coef) - (10 * coef), (280 * coef) + (10 * coef))

        'Afficher la ligne correspondant a Pmax
        SolidPen.Color = Color.Green
        SolidPen.DashStyle = Drawing2D.DashStyle.Dash
        SolidPen.Width = 1 * coef
        g.DrawLine(SolidPen, 20 * coef, 30 * coef, 580 * coef, 30 * coef)

        SolidPen.Color = Color.Red
        SolidPen.DashStyle = Drawing2D.DashStyle.Dash
        SolidPen.Width = 1 * coef
        g.DrawLine(SolidPen, 20 * coef, 270 * coef, 580 * coef, 270 * coef)

        g.DrawString("P mB", New Font("Arial", 10 * coef, FontStyle.Bold), New SolidBrush(Color.Black), 10 * coef, 5 * coef)
        g.DrawString("T s", New Font("Arial", 10 * coef, FontStyle.Bold), New SolidBrush(Color.Black), 580 * coef, 272 * coef)
        ' The limit labels show pmax and pmin in mB rounded to one decimal, beside their dashed
        ' lines.
        g.DrawString(Math.Round(fichier.Mestest(index).pmax * 1000, 1), New Font("Arial", 8 * coef, FontStyle.Bold), New SolidBrush(Color.Green), 0 * coef, 25 * coef)
        g.DrawString(Math.Round(fichier.Mestest(index).pmin * 1000, 1), New Font("Arial", 8 * coef, FontStyle.Bold), New SolidBrush(Color.Red), 0 * coef, 265 * coef)

        SolidPen.Color = Color.Black
        SolidPen.DashStyle = Drawing2D.DashStyle.Dash
        SolidPen.Width = 1 * coef
        g.DrawLine(SolidPen, 570 * coef, 280 * coef, 570 * coef, 30 * coef)
        g.DrawString(fichier.Mestest(index).tpscalcule, New Font("Arial", 8 * coef, FontStyle.Bold), New SolidBrush(Color.Black), 565 * coef, 287 * coef)

        SolidPen.DashStyle = Drawing2D.DashStyle.Solid
        SolidPen.Width = 2 * coef

        ' The curve is green unless some sample, converted by /1000, is at or below pmin. The
        ' first such sample turns it red and ends the search. With pmin 0.09, a sample of 90 gives
        ' 0.09 <= 0.09, so the curve is red.
        SolidPen.Color = Color.Green
        If fichier.Mestest(index).tab_pression.Count > 0 Then
            For i As Integer = 0 To fichier.Mestest(index).tab_pression.Count - 1
                If (fichier.Mestest(index).tab_pression(i) / 1000) <= fichier.Mestest(index).pmin Then
                    SolidPen.Color = Color.Red
                    Exit For

                End If
            Next
        End If

        T.Clear()
        ' The pressure range scales samples onto the 240-pixel band: y = 270 - (p - pmin) * 240 /
        ' coeff and x = 20 + Fix(i * 550 / tpscalcule). With pmax 0.1, pmin 0.09 and tpscalcule
        ' 300, sample 150 at 95 mB lands at x 295, y 150.
        Dim coeff As Single = fichier.Mestest(index).pmax - fichier.Mestest(index).pmin

        For i As Integer = 0 To fichier.Mestest(index).tab_pression.Count - 1
            ' With Form3.CheckBox10 checked, samples above pmax are clamped onto the pmax line at
            ' y=30. Unchecked, they can plot above it.
            If Form3.CheckBox10.Checked = True Then
                If fichier.Mestest(index).tab_pression(i) / 1000 > fichier.Mestest(index).pmax Then
                    T.Add(New Point(20 * coef + Fix(CDec(i * ((550 * coef) / fichier.Mestest(index).tpscalcule))), 270 * coef - ((fichier.Mestest(index).pmax - fichier.Mestest(index).pmin) * ((240 * coef) / coeff))))
                Else
                    T.Add(New Point(20 * coef + Fix(CDec(i * ((550 * coef) / fichier.Mestest(index).tpscalcule))), 270 * coef - ((fichier.Mestest(index).tab_pression(i) / 1000 - fichier.Mestest(index).pmin) * ((240 * coef) / coeff))))
                End If

            Else
                T.Add(New Point(20 * coef + Fix(CDec(i * ((550 * coef) / fichier.Mestest(index).tpscalcule))), 270 * coef - ((fichier.Mestest(index).tab_pression(i) / 1000 - fichier.Mestest(index).pmin) * ((240 * coef) / coeff))))
            End If
        Next


        ' DrawLines needs at least two points, so a test with a single sample gets axes but no
        ' curve.
        If T.Count > 1 Then
            g.DrawLines(SolidPen, T.ToArray)
        End If
        ' The Graphics object is disposed and the bitmap becomes the caller's image through the
        ' ByRef parameter.
        g.Dispose()
        destination = bmp
    End Sub

    ''' <summary>
    ''' Same layout for negative-pressure tests, but with the scale flipped. The pmin label sits at
    ''' the top red line and pmax at the bottom green one, and y = 30 + (p - pmin) * 240 / coeff.
    ''' With pmax -0.05 and pmin -0.02, -20 mB maps to y 30, -35 to y 150 and -50 to y 270.
    ''' </summary>
    Public Sub DrawGraphNegative(ByRef destination As Image, ByVal coef As Integer, ByVal index As Integer)

        Dim bmp As New Bitmap(600 * coef, 300 * coef)
        Dim g As Graphics = Graphics.FromImage(bmp)
        Dim SolidPen As New Pen(Color.Red)
        Dim T As New List(Of Point)


        SolidPen.Color = Color.Black
        SolidPen.DashStyle = Drawing2D.DashStyle.Solid
        SolidPen.Width = 2 * coef

        g.DrawLine(SolidPen, 20 * coef, 280 * coef, 20 * coef, 20 * coef)
        g.DrawLine(SolidPen, 20 * coef, 20 * coef, (20 * coef) - (10 * coef), (20 * coef) + (10 * coef))
        g.DrawLine(SolidPen, 20 * coef, 20 * coef, (20 * coef) + (10 * coef), (20 * coef) + (10 * coef))

        SolidPen.Color = Color.Black
        SolidPen.DashStyle = Drawing2D.DashStyle.Solid
        SolidPen.Width = 2

        g.DrawLine(SolidPen, 20 * coef, 280 * coef, 580 * coef, 280 * coef)
        g.DrawLine(SolidPen, 580 * coef, 280 * coef, (580 * coef) - (10 * coef), (280 * coef) - (10 * coef))
        g.DrawLine(SolidPen, 580 * coef, 280 * coef, (580 * coef) - (10 * coef), (280 * coef) + (10 * coef))

        SolidPen.Color = Color.Red
        SolidPen.DashStyle = Drawing2D.DashStyle.Dash
        SolidPen.Width = 1 * coef
        g.DrawLine(SolidPen, 20 * coef, 30 * coef, 580 * coef, 30 * coef)

        SolidPen.Color = Color.Green
        SolidPen.DashStyle = Drawing2D.DashStyle.Dash
        SolidPen.Width = 1 * coef
        g.DrawLine(SolidPen, 20 * coef, 270 * coef, 580 * coef, 270 * coef)

        g.DrawString("P mB", New Font("Arial", 10 * coef, FontStyle.Bold), New SolidBrush(Color.Black), 10 * coef, 5 * coef)
        g.DrawString("T s", New Font("Arial", 10 * coef, FontStyle.Bold), New SolidBrush(Color.Black), 580 * coef, 272 * coef)
        ' These labels are not rounded, unlike DrawGraph.
        g.DrawString((fichier.Mestest(index).pmin * 1000), New Font("Arial", 8 * coef, FontStyle.Bold), New SolidBrush(Color.Red), 0 * coef, 25 * coef)
        g.DrawString((fichier.Mestest(index).pmax * 1000), New Font("Arial", 8 * coef, FontStyle.Bold), New SolidBrush(Color.Green), 0 * coef, 265 * coef)

        SolidPen.Color = Color.Black
        SolidPen.DashStyle = Drawing2D.DashStyle.Dash
        SolidPen.Width = 1 * coef
        g.DrawLine(SolidPen, 570 * coef, 280 * coef, 570 * coef, 30 * coef)
        g.DrawString(fichier.Mestest(index).tpscalcule, New Font("Arial", 8 * coef, FontStyle.Bold), New SolidBrush(Color.Black), 565 * coef, 287 * coef)

        SolidPen.DashStyle = Drawing2D.DashStyle.Solid
        SolidPen.Width = 2 * coef

        ' Red as soon as any sample is at or above pmin, the less negative limit. With pmin -0.02,
        ' a sample of -15 mB turns the curve red.
        SolidPen.Color = Color.Green
        If fichier.Mestest(index).tab_pression.Count > 0 Then
            For i As Integer = 0 To fichier.Mestest(index).tab_pression.Count - 1
                If (fichier.Mestest(index).tab_pression(i) / 1000) >= fichier.Mestest(index).pmin Then
                    SolidPen.Color = Color.Red
                    Exit For

                End If
            Next
        End If

        T.Clear()
        Dim coeff As Single = fichier.Mestest(index).pmax - fichier.Mestest(index).pmin

        For i As Integer = 0 To fichier.Mestest(index).tab_pression.Count - 1

            ' No clamping option applies here, unlike DrawGraph.
            T.Add(New Point(20 * coef + Fix(CDec(i * ((550 * coef) / fichier.Mestest(index).tpscalcule))), 30 * coef + ((fichier.Mestest(index).tab_pression(i) / 1000 - fichier.Mestest(index).pmin) * ((240 * coef) / coeff))))

        Next


        If T.Count > 1 Then
            g.DrawLines(SolidPen, T.ToArray)
        End If
        g.Dispose()

        destination = bmp
    End Sub

    ''' <summary>
    ''' Applies the impregnation visibility rule from the click handler when the material is changed
    ''' by hand.
    ''' </summary>
    Private Sub ComboBox2_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox2.SelectedIndexChanged
        If ComboBox2.Text = My.Resources.Resource.Concrete1 Or ComboBox2.Text = My.Resources.Resource.ReinforcedConcrete1 Then
            ComboBox3.Visible = True
            Label30.Visible = True
        Else
            ComboBox3.Visible = False
            Label30.Visible = False
        End If
    End Sub


    Private Sub AProposToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles AProposToolStripMenuItem.Click
        AboutBox1.Show()
    End Sub

    ''' <summary>
    ''' Print, from the menu or the toolbar button, needs an open file and at least one test. It
    ''' calls savetestencours, then runs the save handler, and only after that shows Form2.
    ''' </summary>
    Private Sub ImprimerToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ImprimerToolStripMenuItem.Click, ToolStripButton3.Click


        If ToolStripStatusLabel1.Text = "" Then Return
        If fichier.Mestest.Count <= 0 Then Return

        'deselect last test
        If NumeroTestEnCours <> -1 Then savetestencours()

        EnregistrerToolStripMenuItem_Click(sender, e)


        Form2.Show()

    End Sub


    ''' <summary>
    ''' Calls savetestencours for the current test and rebuilds the test list. It then runs the
    ''' click handler with Nothing so that whatever row is current afterwards is reloaded into the
    ''' controls.
    ''' </summary>
    Private Sub RafraichirToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RafraichirToolStripMenuItem.Click
        If ToolStripStatusLabel1.Text = "" Then Return

        'deselect last test
        If NumeroTestEnCours <> -1 Then savetestencours()

        RefreshTestList()
        DataGridView1_CellClick(Nothing, Nothing)
    End Sub

End Class
