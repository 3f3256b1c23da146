' Prints and previews a multi-page test report built from the project and test list held on the
' Start form, with layout options read from Form3. Form2_Load configures PrintDocument1, resets
' the paging fields and opens a preview dialog. Each PrintPage call then draws one page chosen by
' currentpage: a cover page with totals and signatures, recap tables of 40 tests each, one detail
' sheet per test, and an optional annex image. The Integer fields carry the position from one call
' to the next, and each place that sets HasMorePages to False also puts them back to the
' cover-page state. PrintLogo and PrintFootPage add the optional logos and footer to the pages.
Imports System.IO
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing

''' <summary>
''' Form used only to host the print preview: its Load handler shows the dialog modally and closes
''' the form when the dialog returns. The five Integer fields are the paging state. Form2_Load
''' initialises them, and successive PrintPage calls read and advance them.
''' </summary>
Public Class Form2

    ''' <summary>
    ''' 1-based number of the page being printed, in the whole-document numbering used by the
    ''' footer. It is compared with FromPage and ToPage when only a page range is printed. Case 1
    ''' sets it to 1, case 2 to 1 + currentpagerecap, and case 3 to 2 + interm + currentpagetest.
    ''' </summary>
    Private pageencours As Integer
    ''' <summary>
    ''' Total page count shown after the slash in the footer. It is rebuilt at the start of every
    ''' PrintPage call, so the zero written when a run ends is overwritten before it is used.
    ''' </summary>
    Private nbpage As Integer
    ''' <summary>
    ''' Section selector for the next page: 1 cover, 2 recap table, 3 test sheet, 4 annex. It
    ''' advances 1, 2, 3, then 4 when an annex exists, and returns to 1 when the document ends.
    ''' </summary>
    Private currentpage As Integer
    ''' <summary>
    ''' 1-based index of the next recap table page, from 1 to interm; page k lists tests (k-1)*40
    ''' through (k-1)*40+39.
    ''' </summary>
    Private currentpagerecap As Integer
    ''' <summary>
    ''' 0-based index into Start.fichier.Mestest of the next test to print as a detail sheet;
    ''' reaching the list's Count ends the sheets.
    ''' </summary>
    Private currentpagetest As Integer

    'Creation du document 
    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As PrintPageEventArgs) Handles PrintDocument1.PrintPage

        ' Runs once per page. It draws one page and sets e.HasMorePages to ask for another. Which
        ' page it draws depends only on the class fields, so the order of sections is kept through
        ' currentpage rather than a loop. Mypen and CenterStringFormat are shared by every drawing
        ' call in this run, so an alignment or format flag set for one cell stays in force until
        ' changed. The 0.01 pen width is read in the millimetre page unit set below, giving
        ' hair-thin lines.
        Dim Mypen As New Pen(Color.Black, 0.01)
        Dim CenterStringFormat As New StringFormat
        Dim RectanglePage As Rectangle
        ' Number of recap table pages once rounded up below. It stays a Double and also serves as
        ' an offset in the page-number arithmetic of the later sections.
        Dim interm As Double
        ' Per-row counters (nb...), own lengths (longueur...) and branch lengths
        ' (longueurbranche...) for the cover summary table; only case 1 fills them.
        Dim nbcanal, nbbranchecanal, nbmanhole, nbbranchemanhole, nbPipeConnection, nbbranchePipeconnection, nbManholeconnection, nbbranchemanholeconnection As Integer
        Dim nbseal, nbbrancheseal, nbother, nbbrancheother As Integer
        Dim longueurseal, longueurcanal, longueurmanhole, longueurPipeConnection, longueurmanholeconnection, longueurother As Double
        Dim longueurbranchePipeConnection, longueurbranchemanholeconnection, longueurbrancheother As Double
        Dim i, j As Integer
        ' Holds the pressure curve image drawn on a test sheet; only case 3 uses it.
        Dim imcurve As Image
        ' Set when the annex image file exists; it decides whether the last test sheet leads to
        ' page 4 or ends the document.
        Dim presentannexe As Boolean = False
        ' The page count is rebuilt on every call: one cover page, then the recap pages, then one
        ' sheet per test, plus the annex.
        nbpage = 1
        ' VB's / operator returns a Double, so the fraction survives: 85 tests give 2.125, 80 give
        ' 2.0 and 0 give 0.
        interm = Start.fichier.Mestest.Count / 40
        ' A whole quotient needs no extra page (80 tests give interm 2); otherwise the remainder
        ' gets its own page (85 tests give Int 2 + 1 = 3). In both branches interm ends as the
        ' rounded-up page count.
        If interm - Int(interm) = 0 Then
            nbpage = nbpage + Int(interm)
            interm = Int(interm)
        Else : nbpage = nbpage + Int(interm) + 1
            interm = Int(interm) + 1
        End If

        ' One detail sheet per test: 85 tests give 1 + 3 + 85 = 89 pages before any annex. With no
        ' tests the total is just the cover page.
        nbpage = nbpage + Start.fichier.Mestest.Count

        ' The annex is the image whose path is the text of Start.Label65; case 4 checks the same
        ' path again before drawing.
        If File.Exists(Start.Label65.Text) Then
            presentannexe = True
            nbpage = nbpage + 1
        End If

        ' Name shown for this job while it is printed or previewed.
        PrintDocument1.DocumentName = "SewerTest Office document"
        ' All coordinates and sizes below are millimetres from the graphics origin, which
        ' Form2_Load ties to OriginAtMargins.
        e.Graphics.PageUnit = GraphicsUnit.Millimeter
        e.Graphics.SmoothingMode = SmoothingMode.HighQuality
        ' Same portrait setting as Form2_Load. The layouts below are drawn for portrait, with x
        ' from 10 to 200 mm and y down to 285 mm.
        PrintDocument1.DefaultPageSettings.Landscape = False

        'Verifie si on imprime seulement une page
        If PrintDocument1.PrinterSettings.PrintRange = PrintRange.SomePages Then
            ' The jump happens only while pageencours is still below FromPage. That is true on the
            ' first call of a range run because the fields start at the cover page. Once the first
            ' requested page is drawn, pageencours has reached FromPage and later calls follow the
            ' normal sequence.
            If pageencours < PrintDocument1.PrinterSettings.FromPage Then
                ' Pages 2 through 1 + interm are recap tables, and recap page FromPage - 1 is
                ' selected. With interm = 3, FromPage = 3 lands on recap page 2.
                If PrintDocument1.PrinterSettings.FromPage > 1 And PrintDocument1.PrinterSettings.FromPage <= 1 + interm Then
                    currentpage = 2
                    currentpagerecap = PrintDocument1.PrinterSettings.FromPage - 1
                Else
                    ' Any later page is a test sheet whose index is FromPage minus the cover page,
                    ' the recap pages and one. With interm = 3, FromPage = 10 gives 10 - 1 - 3 - 1
                    ' = 5, the sixth test. With 85 tests, FromPage = 90 gives 85, which equals
                    ' Count.
                    currentpage = 3
                    currentpagetest = PrintDocument1.PrinterSettings.FromPage - 1 - interm - 1
                    ' The page after the last sheet is the annex.
                    If currentpagetest = Start.fichier.Mestest.Count And presentannexe Then currentpage = 4
                End If

            End If
        End If


        ' Each case draws its page and sets e.HasMorePages. It then moves currentpage on, or
        ' resets all fields when nothing follows.
        Select Case currentpage

                'Page de garde
            Case 1
                ' The cover is always page 1 of the numbering.
                pageencours = 1
                ' Centred title band across the 190 mm width, just below the 7 to 37 mm band used
                ' by PrintLogo.
                RectanglePage = New Rectangle(10, 40, 190, 5)
                CenterStringFormat.Alignment = StringAlignment.Center
                e.Graphics.DrawString(My.Resources.Resource.TitleReport1 & Start.fichier.Monprojet.numeroprojet, New Font("arial", 12, FontStyle.Bold), Brushes.Black, RectanglePage, CenterStringFormat)

                ' Client block. Each bold caption is the Text of a Start form label, so the
                ' printed captions follow whatever those labels show. Values are placed at x = 75
                ' mm, 5 mm apart.
                RectanglePage = New Rectangle(10, 50, 190, 35)
                e.Graphics.DrawRectangle(Mypen, RectanglePage)
                e.Graphics.DrawString(Start.Label2.Text & " :", New Font("arial", 10, FontStyle.Bold), Brushes.Black, 15, 55)
                e.Graphics.DrawString(Start.fichier.Monprojet.client, New Font("arial", 10, FontStyle.Regular), Brushes.Black, 75, 55)
                e.Graphics.DrawString(Start.fichier.Monprojet.adresse, New Font("arial", 10, FontStyle.Regular), Brushes.Black, 75, 60)
                e.Graphics.DrawString(Start.fichier.Monprojet.adresse2, New Font("arial", 10, FontStyle.Regular), Brushes.Black, 75, 65)
                e.Graphics.DrawString(Start.fichier.Monprojet.codepostal & " " & Start.fichier.Monprojet.ville, New Font("arial", 10, FontStyle.Regular), Brushes.Black, 75, 70)

                e.Graphics.DrawString(Start.Label59.Text & " :", New Font("arial", 10, FontStyle.Bold), Brushes.Black, 15, 77)
                e.Graphics.DrawString(Start.fichier.Monprojet.chantier, New Font("arial", 10, FontStyle.Regular), Brushes.Black, 75, 77)


                ' Second box with the project dates, purpose and the parties involved, using the
                ' same caption and value layout.
                RectanglePage = New Rectangle(10, 87, 190, 40)
                e.Graphics.DrawRectangle(Mypen, RectanglePage)
                e.Graphics.DrawString(Start.Label6.Text & "  :", New Font("arial", 10, FontStyle.Bold), Brushes.Black, 15, 91)
                e.Graphics.DrawString(Start.fichier.Monprojet.datetravaux, New Font("arial", 10, FontStyle.Regular), Brushes.Black, 75, 91)
                e.Graphics.DrawString(Start.Label7.Text & " :", New Font("arial", 10, FontStyle.Bold), Brushes.Black, 15, 96)
                e.Graphics.DrawString(Start.fichier.Monprojet.objectifcontrol, New Font("arial", 10, FontStyle.Regular), Brushes.Black, 75, 96)
                e.Graphics.DrawString(Start.Label8.Text & " :", New Font("arial", 10, FontStyle.Bold), Brushes.Black, 15, 101)
                e.Graphics.DrawString(Start.fichier.Monprojet.natureefluent, New Font("arial", 10, FontStyle.Regular), Brushes.Black, 75, 101)
                e.Graphics.DrawString(Start.Label35.Text & " :", New Font("arial", 10, FontStyle.Bold), Brushes.Black, 15, 109)
                e.Graphics.DrawString(Start.fichier.Monprojet.maitreouvrage, New Font("arial", 10, FontStyle.Regular), Brushes.Black, 75, 109)
                e.Graphics.DrawString(Start.Label42.Text & " :", New Font("arial", 10, FontStyle.Bold), Brushes.Black, 15, 114)
                e.Graphics.DrawString(Start.fichier.Monprojet.maitreoeuvre, New Font("arial", 10, FontStyle.Regular), Brushes.Black, 75, 114)
                e.Graphics.DrawString(Start.Label43.Text & " :", New Font("arial", 10, FontStyle.Bold), Brushes.Black, 15, 119)
                e.Graphics.DrawString(Start.fichier.Monprojet.entreprisetp, New Font("arial", 10, FontStyle.Regular), Brushes.Black, 75, 119)

                ' Box for the project comment, between the parties box and the summary table.
                RectanglePage = New Rectangle(10, 129, 190, 34)
                e.Graphics.DrawRectangle(Mypen, RectanglePage)

                e.Graphics.DrawString(Start.Label9.Text & " :", New Font("arial", 10, FontStyle.Bold), Brushes.Black, 15, 134)
                ' The project comment is drawn into a 120 x 25 mm rectangle, so long text wraps
                ' and is cut at the box edges.
                RectanglePage = New Rectangle(75, 134, 120, 25)
                ' Alignment is reset to Near because the shared StringFormat was left at Center by
                ' the title.
                CenterStringFormat.Alignment = StringAlignment.Near
                e.Graphics.DrawString(Start.fichier.Monprojet.Commentaire, New Font("arial", 10, FontStyle.Regular), Brushes.Black, RectanglePage, CenterStringFormat)

                ' Summary table: a 190 x 44 mm box with a 7 mm header band. Column dividers at
                ' 110, 130, 158 and 180 mm give the description, count, connection, linear length
                ' and anomaly columns.
                RectanglePage = New Rectangle(10, 165, 190, 44)
                e.Graphics.DrawRectangle(Mypen, RectanglePage)
                RectanglePage = New Rectangle(10, 165, 190, 7)
                e.Graphics.DrawRectangle(Mypen, RectanglePage)
                e.Graphics.DrawLine(Mypen, 110, 165, 110, 209)
                e.Graphics.DrawLine(Mypen, 130, 165, 130, 209)
                e.Graphics.DrawLine(Mypen, 158, 165, 158, 209)
                e.Graphics.DrawLine(Mypen, 180, 165, 180, 209)
                RectanglePage = New Rectangle(10, 167, 100, 5)
                CenterStringFormat.Alignment = StringAlignment.Center
                e.Graphics.DrawString(My.Resources.Resource.Description1, New Font("arial", 10, FontStyle.Bold), Brushes.Black, RectanglePage, CenterStringFormat)


                ' Six row labels 6 mm apart from y = 173 to 203, with a separator under each but
                ' the last. The loop below compares each test's typeelement with resource strings.
                ' The two connection rows are labelled with PipeConnection2 and
                ' ManholeConnection2, while the matching uses PipeConnection1 and
                ' ManholeConnection1.
                e.Graphics.DrawString(My.Resources.Resource.Canalization1, New Font("arial", 10, FontStyle.Regular), Brushes.Black, 15, 173)
                e.Graphics.DrawLine(Mypen, 10, 178, 200, 178)
                e.Graphics.DrawString(My.Resources.Resource.Manhole1, New Font("arial", 10, FontStyle.Regular), Brushes.Black, 15, 179)
                e.Graphics.DrawLine(Mypen, 10, 184, 200, 184)
                e.Graphics.DrawString(My.Resources.Resource.PipeConnection2, New Font("arial", 10, FontStyle.Regular), Brushes.Black, 15, 185)
                e.Graphics.DrawLine(Mypen, 10, 190, 200, 190)
                e.Graphics.DrawString(My.Resources.Resource.ManholeConnection2, New Font("arial", 10, FontStyle.Regular), Brushes.Black, 15, 191)
                e.Graphics.DrawLine(Mypen, 10, 196, 200, 196)
                e.Graphics.DrawString(My.Resources.Resource.Seal1, New Font("arial", 10, FontStyle.Regular), Brushes.Black, 15, 197)
                e.Graphics.DrawLine(Mypen, 10, 202, 200, 202)
                e.Graphics.DrawString(My.Resources.Resource.Other1, New Font("arial", 10, FontStyle.Regular), Brushes.Black, 15, 203)

                ' All totals start at zero and are local, so each cover page is tallied afresh
                ' from the current test list.
                nbcanal = 0
                nbmanhole = 0
                nbPipeConnection = 0
                nbManholeconnection = 0
                nbseal = 0
                nbother = 0
                nbbranchecanal = 0
                nbbranchemanhole = 0
                nbbranchePipeconnection = 0
                nbbranchemanholeconnection = 0
                nbbrancheseal = 0
                nbbrancheother = 0
                longueurcanal = 0.0
                longueurmanhole = 0.0
                longueurPipeConnection = 0.0
                longueurmanholeconnection = 0.0
                longueurseal = 0.0
                longueurother = 0.0
                longueurbranchePipeConnection = 0.0
                longueurbranchemanholeconnection = 0.0
                longueurbrancheother = 0.0
                Dim totalAnomaliecanalization As Integer = 0
                Dim totalAnomaliemanhole As Integer = 0
                Dim totalAnomaliePipeConnection As Integer = 0
                Dim totalAnomaliemanholeConnection As Integer = 0
                Dim totalAnomalieseal As Integer = 0
                Dim totalAnomalieother As Integer = 0

                ' One pass over all tests. A test counts in the row whose resource string equals
                ' its typeelement exactly; a test matching none of the six strings is left out of
                ' every total.
                For i = 0 To Start.fichier.Mestest.Count - 1
                    ' Pipe rows add the test's own length to the linear total. The lengths of its
                    ' tabbrch branches go into longueurseal, which is the figure printed in this
                    ' row's connection cell.
                    If Start.fichier.Mestest(i).typeelement = My.Resources.Resource.Canalization1 Then
                        nbcanal = nbcanal + 1
                        longueurcanal = longueurcanal + Start.fichier.Mestest(i).longueur
                        If Start.fichier.Mestest(i).tabbrch.Count > 0 Then
                            nbbranchecanal = nbbranchecanal + Start.fichier.Mestest(i).tabbrch.Count
                            For j = 0 To Start.fichier.Mestest(i).tabbrch.Count - 1
                                longueurseal = longueurseal + Start.fichier.Mestest(i).tabbrch(j).Longueur
                            Next
                        End If
                        ' A test counts as an anomaly when its resultat is neither Result1 nor
                        ' Result7. Compliant is not consulted; the recap table uses the same rule
                        ' for its red text.
                        If Start.fichier.Mestest(i).resultat <> My.Resources.Resource.Result1 And Start.fichier.Mestest(i).resultat <> My.Resources.Resource.Result7 Then
                            totalAnomaliecanalization = totalAnomaliecanalization + 1
                        End If
                    End If
                    ' Manholes add no length of their own, and their linear cell prints '-'. Only
                    ' their branches are counted and summed into longueurmanhole.
                    If Start.fichier.Mestest(i).typeelement = My.Resources.Resource.Manhole1 Then
                        nbmanhole = nbmanhole + 1
                        If Start.fichier.Mestest(i).tabbrch.Count > 0 Then
                            nbbranchemanhole = nbbranchemanhole + Start.fichier.Mestest(i).tabbrch.Count
                            For j = 0 To Start.fichier.Mestest(i).tabbrch.Count - 1
                                longueurmanhole = longueurmanhole + Start.fichier.Mestest(i).tabbrch(j).Longueur
                            Next
                        End If
                        If Start.fichier.Mestest(i).resultat <> My.Resources.Resource.Result1 And Start.fichier.Mestest(i).resultat <> My.Resources.Resource.Result7 Then
                            totalAnomaliemanhole = totalAnomaliemanhole + 1
                        End If
                    End If
                    ' Pipe connection rows sum their own length and their branches' lengths
                    ' separately.
                    If Start.fichier.Mestest(i).typeelement = My.Resources.Resource.PipeConnection1 Then
                        nbPipeConnection = nbPipeConnection + 1
                        longueurPipeConnection = longueurPipeConnection + Start.fichier.Mestest(i).longueur
                        If Start.fichier.Mestest(i).tabbrch.Count > 0 Then
                            nbbranchePipeconnection = nbbranchePipeconnection + Start.fichier.Mestest(i).tabbrch.Count
                            For j = 0 To Start.fichier.Mestest(i).tabbrch.Count - 1
                                longueurbranchePipeConnection = longueurbranchePipeConnection + Start.fichier.Mestest(i).tabbrch(j).Longueur
                            Next
                        End If
                        If Start.fichier.Mestest(i).resultat <> My.Resources.Resource.Result1 And Start.fichier.Mestest(i).resultat <> My.Resources.Resource.Result7 Then
                            totalAnomaliePipeConnection = totalAnomaliePipeConnection + 1
                        End If
                    End If
                    ' Manhole connection rows follow the same sums as pipe connections.
                    If Start.fichier.Mestest(i).typeelement = My.Resources.Resource.ManholeConnection1 Then
                        nbManholeconnection = nbManholeconnection + 1
                        longueurmanholeconnection = longueurmanholeconnection + Start.fichier.Mestest(i).longueur
                        If Start.fichier.Mestest(i).tabbrch.Count > 0 Then
                            nbbranchemanholeconnection = nbbranchemanholeconnection + Start.fichier.Mestest(i).tabbrch.Count
                            For j = 0 To Start.fichier.Mestest(i).tabbrch.Count - 1
                                longueurbranchemanholeconnection = longueurbranchemanholeconnection + Start.fichier.Mestest(i).tabbrch(j).Longueur
                            Next
                        End If
                        If Start.fichier.Mestest(i).resultat <> My.Resources.Resource.Result1 And Start.fichier.Mestest(i).resultat <> My.Resources.Resource.Result7 Then
                            totalAnomaliemanholeConnection = totalAnomaliemanholeConnection + 1
                        End If
                    End If
                    ' Seals are only counted; both their connection cell and their linear cell
                    ' print '-'.
                    If Start.fichier.Mestest(i).typeelement = My.Resources.Resource.Seal1 Then
                        nbseal = nbseal + 1
                        If Start.fichier.Mestest(i).resultat <> My.Resources.Resource.Result1 And Start.fichier.Mestest(i).resultat <> My.Resources.Resource.Result7 Then
                            totalAnomalieseal = totalAnomalieseal + 1
                        End If
                    End If
                    ' Other elements follow the same sums as the connection rows.
                    If Start.fichier.Mestest(i).typeelement = My.Resources.Resource.Other1 Then
                        nbother = nbother + 1
                        longueurother = longueurother + Start.fichier.Mestest(i).longueur
                        If Start.fichier.Mestest(i).tabbrch.Count > 0 Then
                            nbbrancheother = nbbrancheother + Start.fichier.Mestest(i).tabbrch.Count
                            For j = 0 To Start.fichier.Mestest(i).tabbrch.Count - 1
                                longueurbrancheother = longueurbrancheother + Start.fichier.Mestest(i).tabbrch(j).Longueur
                            Next
                        End If
                        If Start.fichier.Mestest(i).resultat <> My.Resources.Resource.Result1 And Start.fichier.Mestest(i).resultat <> My.Resources.Resource.Result7 Then
                            totalAnomalieother = totalAnomalieother + 1
                        End If
                    End If

                Next

                ' Count column header, centred over the 110 to 130 mm column.
                RectanglePage = New Rectangle(110, 167, 20, 5)
                CenterStringFormat.Alignment = StringAlignment.Center
                e.Graphics.DrawString(My.Resources.Resource.Number1, New Font("arial", 10, FontStyle.Bold), Brushes.Black, RectanglePage, CenterStringFormat)

                ' Each count is right-aligned in a 17 mm box, so the digits end 3 mm before the
                ' 130 mm divider. VB converts the Integer to text implicitly.
                RectanglePage = New Rectangle(110, 173, 17, 5)
                CenterStringFormat.Alignment = StringAlignment.Far
                e.Graphics.DrawString(nbcanal, New Font("arial", 10, FontStyle.Bold), Brushes.Black, RectanglePage, CenterStringFormat)
                RectanglePage = New Rectangle(110, 179, 17, 5)
                CenterStringFormat.Alignment = StringAlignment.Far
                e.Graphics.DrawString(nbmanhole, New Font("arial", 10, FontStyle.Bold), Brushes.Black, RectanglePage, CenterStringFormat)
                RectanglePage = New Rectangle(110, 185, 17, 5)
                CenterStringFormat.Alignment = StringAlignment.Far
                e.Graphics.DrawString(nbPipeConnection, New Font("arial", 10, FontStyle.Bold), Brushes.Black, RectanglePage, CenterStringFormat)
                RectanglePage = New Rectangle(110, 191, 17, 5)
                CenterStringFormat.Alignment = StringAlignment.Far
                e.Graphics.DrawString(nbManholeconnection, New Font("arial", 10, FontStyle.Bold), Brushes.Black, RectanglePage, CenterStringFormat)
                RectanglePage = New Rectangle(110, 197, 17, 5)
                CenterStringFormat.Alignment = StringAlignment.Far
                e.Graphics.DrawString(nbseal, New Font("arial", 10, FontStyle.Bold), Brushes.Black, RectanglePage, CenterStringFormat)
                RectanglePage = New Rectangle(110, 203, 17, 5)
                CenterStringFormat.Alignment = StringAlignment.Far
                e.Graphics.DrawString(nbother, New Font("arial", 10, FontStyle.Bold), Brushes.Black, RectanglePage, CenterStringFormat)

                RectanglePage = New Rectangle(130, 167, 30, 5)
                CenterStringFormat.Alignment = StringAlignment.Center
                e.Graphics.DrawString(My.Resources.Resource.Connection3, New Font("arial", 10, FontStyle.Bold), Brushes.Black, RectanglePage, CenterStringFormat)

                ' The connection cell shows the branch count and the summed branch length. For
                ' example, three branches of 4.00, 5.50 and 3.00 m print as 3/12.50m; #0.00 keeps
                ' two decimals and at least one integer digit.
                RectanglePage = New Rectangle(130, 173, 27, 5)
                CenterStringFormat.Alignment = StringAlignment.Far
                e.Graphics.DrawString(nbbranchecanal & "/" & Format(longueurseal, "#0.00") & "m", New Font("arial", 10, FontStyle.Bold), Brushes.Black, RectanglePage, CenterStringFormat)
                RectanglePage = New Rectangle(130, 179, 27, 5)
                CenterStringFormat.Alignment = StringAlignment.Far
                e.Graphics.DrawString(nbbranchemanhole & "/" & Format(longueurmanhole, "#0.00") & "m", New Font("arial", 10, FontStyle.Bold), Brushes.Black, RectanglePage, CenterStringFormat)
                RectanglePage = New Rectangle(130, 185, 27, 5)
                CenterStringFormat.Alignment = StringAlignment.Far
                e.Graphics.DrawString(nbbranchePipeconnection & "/" & Format(longueurbranchePipeConnection, "#0.00") & "m", New Font("arial", 10, FontStyle.Bold), Brushes.Black, RectanglePage, CenterStringFormat)
                RectanglePage = New Rectangle(130, 191, 27, 5)
                CenterStringFormat.Alignment = StringAlignment.Far
                e.Graphics.DrawString(nbbranchemanholeconnection & "/" & Format(longueurbranchemanholeconnection, "#0.00") & "m", New Font("arial", 10, FontStyle.Bold), Brushes.Black, RectanglePage, CenterStringFormat)
                RectanglePage = New Rectangle(130, 197, 27, 5)
                CenterStringFormat.Alignment = StringAlignment.Far
                e.Graphics.DrawString("-", New Font("arial", 10, FontStyle.Bold), Brushes.Black, RectanglePage, CenterStringFormat)
                RectanglePage = New Rectangle(130, 203, 27, 5)
                CenterStringFormat.Alignment = StringAlignment.Far
                e.Graphics.DrawString(nbbrancheother & "/" & Format(longueurbrancheother, "#0.00") & "m", New Font("arial", 10, FontStyle.Bold), Brushes.Black, RectanglePage, CenterStringFormat)

                RectanglePage = New Rectangle(158, 167, 22, 5)
                CenterStringFormat.Alignment = StringAlignment.Center
                e.Graphics.DrawString(My.Resources.Resource.Linear1, New Font("arial", 10, FontStyle.Bold), Brushes.Black, RectanglePage, CenterStringFormat)

                ' Linear cells show the summed own lengths of each row's elements, with '-' for
                ' manholes and seals, which have no such sum.
                RectanglePage = New Rectangle(158, 173, 20, 5)
                CenterStringFormat.Alignment = StringAlignment.Far
                e.Graphics.DrawString(Format(longueurcanal, "#0.00") & "m", New Font("arial", 10, FontStyle.Bold), Brushes.Black, RectanglePage, CenterStringFormat)
                RectanglePage = New Rectangle(158, 179, 20, 5)
                CenterStringFormat.Alignment = StringAlignment.Far
                e.Graphics.DrawString("-", New Font("arial", 10, FontStyle.Bold), Brushes.Black, RectanglePage, CenterStringFormat)
                RectanglePage = New Rectangle(158, 185, 20, 5)
                CenterStringFormat.Alignment = StringAlignment.Far
                e.Graphics.DrawString(Format(longueurPipeConnection, "#0.00") & "m", New Font("arial", 10, FontStyle.Bold), Brushes.Black, RectanglePage, CenterStringFormat)
                RectanglePage = New Rectangle(158, 191, 20, 5)
                CenterStringFormat.Alignment = StringAlignment.Far
                e.Graphics.DrawString(Format(longueurmanholeconnection, "#0.00") & "m", New Font("arial", 10, FontStyle.Bold), Brushes.Black, RectanglePage, CenterStringFormat)
                RectanglePage = New Rectangle(158, 197, 20, 5)
                CenterStringFormat.Alignment = StringAlignment.Far
                e.Graphics.DrawString("-", New Font("arial", 10, FontStyle.Bold), Brushes.Black, RectanglePage, CenterStringFormat)
                RectanglePage = New Rectangle(158, 203, 20, 5)
                CenterStringFormat.Alignment = StringAlignment.Far
                e.Graphics.DrawString(Format(longueurother, "#0.00") & "m", New Font("arial", 10, FontStyle.Bold), Brushes.Black, RectanglePage, CenterStringFormat)

                RectanglePage = New Rectangle(180, 167, 20, 5)
                CenterStringFormat.Alignment = StringAlignment.Center
                e.Graphics.DrawString(My.Resources.Resource.Anomaly1, New Font("arial", 10, FontStyle.Bold), Brushes.Black, RectanglePage, CenterStringFormat)

                ' Anomaly cells use a 27 mm box starting at 170 mm, right-aligned so the number
                ' ends at 197 mm inside the last column. A non-zero count is printed in red.
                RectanglePage = New Rectangle(170, 173, 27, 5)
                CenterStringFormat.Alignment = StringAlignment.Far
                If totalAnomaliecanalization > 0 Then
                    e.Graphics.DrawString(totalAnomaliecanalization, New Font("arial", 10, FontStyle.Bold), Brushes.Red, RectanglePage, CenterStringFormat)
                Else
                    e.Graphics.DrawString(totalAnomaliecanalization, New Font("arial", 10, FontStyle.Bold), Brushes.Black, RectanglePage, CenterStringFormat)
                End If
                RectanglePage = New Rectangle(170, 179, 27, 5)
                CenterStringFormat.Alignment = StringAlignment.Far
                If totalAnomaliemanhole > 0 Then
                    e.Graphics.DrawString(totalAnomaliemanhole, New Font("arial", 10, FontStyle.Bold), Brushes.Red, RectanglePage, CenterStringFormat)
                Else
                    e.Graphics.DrawString(totalAnomaliemanhole, New Font("arial", 10, FontStyle.Bold), Brushes.Black, RectanglePage, CenterStringFormat)
                End If
                RectanglePage = New Rectangle(170, 185, 27, 5)
                CenterStringFormat.Alignment = StringAlignment.Far
                If totalAnomaliePipeConnection > 0 Then
                    e.Graphics.DrawString(totalAnomaliePipeConnection, New Font("arial", 10, FontStyle.Bold), Brushes.Red, RectanglePage, CenterStringFormat)
                Else
                    e.Graphics.DrawString(totalAnomaliePipeConnection, New Font("arial", 10, FontStyle.Bold), Brushes.Black, RectanglePage, CenterStringFormat)
                End If
                RectanglePage = New Rectangle(170, 191, 27, 5)
                CenterStringFormat.Alignment = StringAlignment.Far
                If totalAnomaliemanholeConnection > 0 Then
                    e.Graphics.DrawString(totalAnomaliemanholeConnection, New Font("arial", 10, FontStyle.Bold), Brushes.Red, RectanglePage, CenterStringFormat)
                Else
                    e.Graphics.DrawString(totalAnomaliemanholeConnection, New Font("arial", 10, FontStyle.Bold), Brushes.Black, RectanglePage, CenterStringFormat)
                End If
                RectanglePage = New Rectangle(170, 197, 27, 5)
                CenterStringFormat.Alignment = StringAlignment.Far
                If totalAnomalieseal > 0 Then
                    e.Graphics.DrawString(totalAnomalieseal, New Font("arial", 10, FontStyle.Bold), Brushes.Red, RectanglePage, CenterStringFormat)
                Else
                    e.Graphics.DrawString(totalAnomalieseal, New Font("arial", 10, FontStyle.Bold), Brushes.Black, RectanglePage, CenterStringFormat)
                End If
                RectanglePage = New Rectangle(170, 203, 27, 5)
                CenterStringFormat.Alignment = StringAlignment.Far
                If totalAnomalieother > 0 Then
                    e.Graphics.DrawString(totalAnomalieother, New Font("arial", 10, FontStyle.Bold), Brushes.Red, RectanglePage, CenterStringFormat)
                Else
                    e.Graphics.DrawString(totalAnomalieother, New Font("arial", 10, FontStyle.Bold), Brushes.Black, RectanglePage, CenterStringFormat)
                End If

                'insertion du logo
                RectanglePage = New Rectangle(15, 210, 30, 15)
                ' logo.png must exist in the application's startup folder, because Image.FromFile
                ' throws when the file is missing. Using disposes the image after drawing, which
                ' releases the file lock FromFile holds.
                Using logo As Image = Image.FromFile(Path.Combine(Application.StartupPath, "logo.png"))
                    e.Graphics.DrawImage(logo, RectanglePage)
                End Using
                ' Two italic lines from the resources beside the logo.
                e.Graphics.DrawString(My.Resources.Resource.Advertising1, New Font("arial", 8, FontStyle.Italic), Brushes.Black, 50, 217)
                e.Graphics.DrawString(My.Resources.Resource.Advertising2, New Font("arial", 8, FontStyle.Italic), Brushes.Black, 50, 220)

                ' Up to three signature boxes, about 61 mm wide, sit side by side at y = 228. Each
                ' one appears only when its signatory name is not empty.
                If Start.fichier.Monprojet.signature1 <> "" Then

                    RectanglePage = New Rectangle(10, 228, 61, 36)
                    e.Graphics.DrawRectangle(Mypen, RectanglePage)
                    ' When its file exists, the signature image is stretched over the whole 36
                    ' mm-high box. The caption, name and date are drawn afterwards, on top of it.
                    If File.Exists(Start.fichier.Monprojet.signaturefile1) Then
                        Using signature As Image = Image.FromFile(Start.fichier.Monprojet.signaturefile1)
                            e.Graphics.DrawImage(signature, RectanglePage)
                        End Using
                    End If
                    e.Graphics.DrawString(My.Resources.Resource.Signature1, New Font("arial", 9, FontStyle.Regular), Brushes.Black, 12, 230)
                    e.Graphics.DrawString(Start.fichier.Monprojet.signature1, New Font("arial", 9, FontStyle.Regular), Brushes.Black, 12, 233)
                    ' Date line near the bottom of the box, 28 mm below the caption.
                    e.Graphics.DrawString(My.Resources.Resource.Signature0 & " " & Start.fichier.Monprojet.signaturedate1, New Font("arial", 9, FontStyle.Regular), Brushes.Black, 12, 258)
                End If
                If Start.fichier.Monprojet.signature2 <> "" Then
                    RectanglePage = New Rectangle(74, 228, 62, 36)
                    e.Graphics.DrawRectangle(Mypen, RectanglePage)
                    If File.Exists(Start.fichier.Monprojet.signaturefile2) Then
                        Using signature As Image = Image.FromFile(Start.fichier.Monprojet.signaturefile2)
                            e.Graphics.DrawImage(signature, RectanglePage)
                        End Using
                    End If
                    e.Graphics.DrawString(My.Resources.Resource.Signature2, New Font("arial", 9, FontStyle.Regular), Brushes.Black, 77, 230)
                    e.Graphics.DrawString(Start.fichier.Monprojet.signature2, New Font("arial", 9, FontStyle.Regular), Brushes.Black, 77, 233)
                    e.Graphics.DrawString(My.Resources.Resource.Signature0 & " " & Start.fichier.Monprojet.signaturedate2, New Font("arial", 9, FontStyle.Regular), Brushes.Black, 77, 258)
                End If
                If Start.fichier.Monprojet.signature3 <> "" Then
                    RectanglePage = New Rectangle(139, 228, 61, 36)
                    e.Graphics.DrawRectangle(Mypen, RectanglePage)
                    If File.Exists(Start.fichier.Monprojet.signaturefile3) Then
                        Using signature As Image = Image.FromFile(Start.fichier.Monprojet.signaturefile3)
                            e.Graphics.DrawImage(signature, RectanglePage)
                        End Using
                    End If
                    e.Graphics.DrawString(My.Resources.Resource.Signature3, New Font("arial", 9, FontStyle.Regular), Brushes.Black, 141, 230)
                    e.Graphics.DrawString(Start.fichier.Monprojet.signature3, New Font("arial", 9, FontStyle.Regular), Brushes.Black, 141, 233)
                    e.Graphics.DrawString(My.Resources.Resource.Signature0 & " " & Start.fichier.Monprojet.signaturedate3, New Font("arial", 9, FontStyle.Regular), Brushes.Black, 141, 258)

                End If

                ' Optional print-date box under the first signature slot, controlled by a Form3
                ' option. Now.Date has no time part, so only the date is joined to the caption.
                If Form3.CheckBox9.Checked Then
                    RectanglePage = New Rectangle(10, 264, 61, 5)
                    e.Graphics.DrawRectangle(Mypen, RectanglePage)
                    e.Graphics.DrawString(My.Resources.Resource.DatePrint & Now.Date, New Font("arial", 9, FontStyle.Regular), Brushes.Black, 12, 265)
                End If

                'Imprime le logo sur la page
                PrintLogo(e)

                'imprime le numero de page
                PrintFootPage(e, 1, nbpage)

                'Gere si on imprime 1 page 
                If PrintDocument1.PrinterSettings.PrintRange = PrintRange.SomePages Then
                    ' With a page range, the document stops once the page just drawn reaches
                    ' ToPage; with ToPage = 1 only the cover prints.
                    If pageencours >= PrintDocument1.PrinterSettings.ToPage Then
                        e.HasMorePages = False
                        ' Every field returns to the cover-page state, so the next run of the
                        ' document, such as printing after the preview, starts from page 1.
                        nbpage = 0
                        currentpage = 1
                        currentpagerecap = 1
                        currentpagetest = 0
                        pageencours = 1
                    Else
                        e.HasMorePages = True
                    End If
                Else
                    ' When all pages are printed, the document always continues past the cover.
                    e.HasMorePages = True
                End If
                ' Advances to the results table, unless the range ended here and reset the counters.
                If e.HasMorePages Then currentpage = currentpage + 1


            ' Recap tables list 40 tests per page. pageencours counts the cover plus this recap
            ' index, so recap page 2 is page 3.
            Case 2
                'page de resultat
                pageencours = 1 + currentpagerecap
                ' The body runs only while currentpagerecap is within 1 to interm. With no tests,
                ' interm is 0 and nothing is drawn.
                If currentpagerecap <= interm Then
                    RectanglePage = New Rectangle(10, 40, 190, 5)
                    CenterStringFormat.Alignment = StringAlignment.Center
                    e.Graphics.DrawString(My.Resources.Resource.TitleReport1 & Start.fichier.Monprojet.numeroprojet, New Font("arial", 12, FontStyle.Bold), Brushes.Black, RectanglePage, CenterStringFormat)
                    RectanglePage = New Rectangle(10, 45, 190, 5)
                    CenterStringFormat.Alignment = StringAlignment.Center
                    ' The second title line shows this recap page out of interm, for example 2/3.
                    e.Graphics.DrawString(My.Resources.Resource.TitleReport2 & Format(currentpagerecap, "#0") & "/" & Format(interm, "#0"), New Font("arial", 12, FontStyle.Bold), Brushes.Black, RectanglePage, CenterStringFormat)

                    'Dessine le Tableau
                    RectanglePage = New Rectangle(10, 55, 190, 209)
                    ' Table box from y = 55 to 264 mm with an 8 mm header band. Forty rows of 5 mm
                    ' fill the 200 mm below the header.
                    e.Graphics.DrawRectangle(Mypen, RectanglePage)
                    RectanglePage = New Rectangle(10, 55, 190, 8)
                    e.Graphics.DrawRectangle(Mypen, RectanglePage)

                    RectanglePage = New Rectangle(10, 56, 65, 5)
                    CenterStringFormat.Alignment = StringAlignment.Center
                    e.Graphics.DrawString(My.Resources.Resource.TestedElement1, New Font("arial", 10, FontStyle.Bold), Brushes.Black, RectanglePage, CenterStringFormat)
                    ' Column dividers at 70, 90, 105, 120, 135, 150 and 175 mm run the full table
                    ' height. Each header is centred in the space before the next divider.
                    e.Graphics.DrawLine(Mypen, 70, 55, 70, 264)

                    RectanglePage = New Rectangle(70, 56, 20, 6)
                    CenterStringFormat.Alignment = StringAlignment.Center
                    e.Graphics.DrawString(My.Resources.Resource.ConnectedConnection1, New Font("arial", 8, FontStyle.Bold), Brushes.Black, RectanglePage, CenterStringFormat)
                    e.Graphics.DrawLine(Mypen, 90, 55, 90, 264)

                    RectanglePage = New Rectangle(90, 57, 15, 5)
                    CenterStringFormat.Alignment = StringAlignment.Center
                    e.Graphics.DrawString(My.Resources.Resource.Linear1, New Font("arial", 8, FontStyle.Bold), Brushes.Black, RectanglePage, CenterStringFormat)
                    e.Graphics.DrawLine(Mypen, 105, 55, 105, 264)

                    RectanglePage = New Rectangle(105, 57, 15, 5)
                    CenterStringFormat.Alignment = StringAlignment.Center
                    e.Graphics.DrawString(My.Resources.Resource.Diameter1, New Font("arial", 8, FontStyle.Bold), Brushes.Black, RectanglePage, CenterStringFormat)
                    e.Graphics.DrawLine(Mypen, 120, 55, 120, 264)

                    RectanglePage = New Rectangle(120, 57, 15, 5)
                    CenterStringFormat.Alignment = StringAlignment.Center
                    e.Graphics.DrawString(My.Resources.Resource.Date1, New Font("arial", 8, FontStyle.Bold), Brushes.Black, RectanglePage, CenterStringFormat)
                    e.Graphics.DrawLine(Mypen, 135, 55, 135, 264)

                    RectanglePage = New Rectangle(135, 57, 15, 5)
                    CenterStringFormat.Alignment = StringAlignment.Center
                    ' The column whose rows show materiau takes its caption from Start.Label29, as
                    ' the detail sheet does.
                    e.Graphics.DrawString(Start.Label29.Text, New Font("arial", 8, FontStyle.Bold), Brushes.Black, RectanglePage, CenterStringFormat)
                    e.Graphics.DrawLine(Mypen, 150, 55, 150, 264)

                    RectanglePage = New Rectangle(150, 57, 25, 5)
                    CenterStringFormat.Alignment = StringAlignment.Center
                    e.Graphics.DrawString(My.Resources.Resource.Protocol1, New Font("arial", 8, FontStyle.Bold), Brushes.Black, RectanglePage, CenterStringFormat)
                    e.Graphics.DrawLine(Mypen, 175, 55, 175, 264)

                    RectanglePage = New Rectangle(175, 57, 25, 5)
                    CenterStringFormat.Alignment = StringAlignment.Center
                    e.Graphics.DrawString(My.Resources.Resource.Result0, New Font("arial", 8, FontStyle.Bold), Brushes.Black, RectanglePage, CenterStringFormat)


                    ' Index window of this page: recap page 2 covers tests 40 to 79.
                    For i = 0 + ((currentpagerecap - 1) * 40) To 0 + ((currentpagerecap - 1) * 40) + 39
                        ' The last recap page is usually partial. Indexes past the end of the list
                        ' are skipped and leave their rows empty.
                        If i < Start.fichier.Mestest.Count Then
                            Dim chaine As String
                            ' The row label is the element type followed by each non-empty name,
                            ' joined with ' - '.
                            chaine = Start.fichier.Mestest(i).typeelement
                            If Start.fichier.Mestest(i).nom1 <> "" Then
                                chaine = chaine & " - " & Start.fichier.Mestest(i).nom1
                            End If
                            If Start.fichier.Mestest(i).nom2 <> "" Then
                                chaine = chaine & " - " & Start.fichier.Mestest(i).nom2
                            End If
                            If Start.fichier.Mestest(i).nom3 <> "" Then
                                chaine = chaine & " - " & Start.fichier.Mestest(i).nom3
                            End If
                            ' Row top is 64 mm plus 5 mm per position on the page. Test 45 on
                            ' recap page 2 is position 5, so y = 89 mm.
                            RectanglePage = New Rectangle(10, 64 + ((i - ((currentpagerecap - 1) * 40)) * 5), 65, 5)
                            CenterStringFormat.Alignment = StringAlignment.Near
                            ' LineLimit shows only whole lines that fit the 5 mm height, so a long
                            ' label is cut instead of spilling into the next row. The flag stays
                            ' set on the shared StringFormat for the rest of this page.
                            CenterStringFormat.FormatFlags = StringFormatFlags.LineLimit
                            e.Graphics.DrawString(chaine, New Font("arial", 8, FontStyle.Regular), Brushes.Black, RectanglePage, CenterStringFormat)

                            RectanglePage = New Rectangle(70, 64 + ((i - ((currentpagerecap - 1) * 40)) * 5), 20, 5)
                            CenterStringFormat.Alignment = StringAlignment.Center
                            ' Number of branches of the test, from tabbrch.
                            e.Graphics.DrawString(Format(Start.fichier.Mestest(i).tabbrch.Count, "#0"), New Font("arial", 8, FontStyle.Regular), Brushes.Black, RectanglePage, CenterStringFormat)

                            ' Length right-aligned so it ends at the 105 mm divider.
                            RectanglePage = New Rectangle(85, 64 + ((i - ((currentpagerecap - 1) * 40)) * 5), 20, 5)
                            CenterStringFormat.Alignment = StringAlignment.Far
                            e.Graphics.DrawString(Format(Start.fichier.Mestest(i).longueur, "#0.00") & "m", New Font("arial", 8, FontStyle.Regular), Brushes.Black, RectanglePage, CenterStringFormat)

                            ' Diameter rounded to whole millimetres.
                            RectanglePage = New Rectangle(105, 64 + ((i - ((currentpagerecap - 1) * 40)) * 5), 15, 5)
                            CenterStringFormat.Alignment = StringAlignment.Far
                            e.Graphics.DrawString(Format(Start.fichier.Mestest(i).diametre, "#0") & "mm", New Font("arial", 8, FontStyle.Regular), Brushes.Black, RectanglePage, CenterStringFormat)

                            RectanglePage = New Rectangle(120, 64 + ((i - ((currentpagerecap - 1) * 40)) * 5), 15, 5)
                            CenterStringFormat.Alignment = StringAlignment.Center
                            CenterStringFormat.FormatFlags = StringFormatFlags.LineLimit
                            ' The date uses a 7 pt font to fit the 15 mm column.
                            e.Graphics.DrawString(Start.fichier.Mestest(i).testdate, New Font("arial", 7, FontStyle.Regular), Brushes.Black, RectanglePage, CenterStringFormat)

                            RectanglePage = New Rectangle(135, 64 + ((i - ((currentpagerecap - 1) * 40)) * 5), 15, 5)
                            CenterStringFormat.Alignment = StringAlignment.Center
                            CenterStringFormat.FormatFlags = StringFormatFlags.LineLimit
                            e.Graphics.DrawString(Start.fichier.Mestest(i).materiau, New Font("arial", 8, FontStyle.Regular), Brushes.Black, RectanglePage, CenterStringFormat)

                            RectanglePage = New Rectangle(150, 64 + ((i - ((currentpagerecap - 1) * 40)) * 5), 25, 5)
                            CenterStringFormat.Alignment = StringAlignment.Center
                            CenterStringFormat.FormatFlags = StringFormatFlags.LineLimit
                            e.Graphics.DrawString(Start.fichier.Mestest(i).protocole, New Font("arial", 8, FontStyle.Regular), Brushes.Black, RectanglePage, CenterStringFormat)

                            RectanglePage = New Rectangle(175, 64 + ((i - ((currentpagerecap - 1) * 40)) * 5), 25, 5)
                            CenterStringFormat.Alignment = StringAlignment.Center
                            CenterStringFormat.FormatFlags = StringFormatFlags.LineLimit
                            ' Anomalous results (neither Result1 nor Result7) print their own text
                            ' in red. Otherwise the cell is green and shows Result7 when Compliant
                            ' is set, else the stored resultat.
                            If Start.fichier.Mestest(i).resultat <> My.Resources.Resource.Result1 And Start.fichier.Mestest(i).resultat <> My.Resources.Resource.Result7 Then
                                e.Graphics.DrawString(Start.fichier.Mestest(i).resultat, New Font("arial", 8, FontStyle.Regular), Brushes.Red, RectanglePage, CenterStringFormat)
                            Else
                                If Start.fichier.Mestest(i).Compliant Then
                                    e.Graphics.DrawString(My.Resources.Resource.Result7, New Font("arial", 8, FontStyle.Regular), Brushes.Green, RectanglePage, CenterStringFormat)
                                Else
                                    e.Graphics.DrawString(Start.fichier.Mestest(i).resultat, New Font("arial", 8, FontStyle.Regular), Brushes.Green, RectanglePage, CenterStringFormat)
                                End If
                            End If

                            ' Separator 1 mm above each row's text; for the first row it coincides
                            ' with the bottom of the header band.
                            e.Graphics.DrawLine(Mypen, 10, 63 + ((i - ((currentpagerecap - 1) * 40)) * 5), 200, 63 + ((i - ((currentpagerecap - 1) * 40)) * 5))

                        End If
                    Next

                    'Imprime le logo sur la page
                    PrintLogo(e)

                    'imprime le numero de page
                    PrintFootPage(e, 1 + currentpagerecap, nbpage)

                    ' Advanced before the range test, so that if the range continues the next call
                    ' draws the following recap page.
                    currentpagerecap = currentpagerecap + 1

                    'Gere si on imprime 1 page 
                    If PrintDocument1.PrinterSettings.PrintRange = PrintRange.SomePages Then
                        ' Same range ending and reset as on the cover page.
                        If pageencours >= PrintDocument1.PrinterSettings.ToPage Then
                            e.HasMorePages = False
                            nbpage = 0
                            currentpage = 1
                            currentpagerecap = 1
                            currentpagetest = 0
                            pageencours = 1
                        Else
                            e.HasMorePages = True
                        End If
                    Else
                        e.HasMorePages = True
                    End If

                    ' After the last recap page the sections move on to the test sheets.
                    ' currentpagetest is still 0 unless a range jump set it.
                    If currentpagerecap > interm Then
                        currentpage = currentpage + 1
                    End If

                End If

                ' page avec les details des tests
            Case 3
                'Page de resultat
                pageencours = 1 + interm + currentpagetest + 1
                ' Draws the detail sheet for test currentpagetest. Its page number counts the
                ' cover, the interm recap pages and the sheet's 1-based position: with interm = 3,
                ' the first sheet is page 5. Drawing is skipped once the index has reached the end
                ' of the list.
                If currentpagetest < Start.fichier.Mestest.Count Then

                    Dim chaine As String
                    ' Same type-plus-names label as the recap rows, reused in the page title.
                    chaine = Start.fichier.Mestest(currentpagetest).typeelement
                    If Start.fichier.Mestest(currentpagetest).nom1 <> "" Then
                        chaine = chaine & " - " & Start.fichier.Mestest(currentpagetest).nom1
                    End If
                    If Start.fichier.Mestest(currentpagetest).nom2 <> "" Then
                        chaine = chaine & " - " & Start.fichier.Mestest(currentpagetest).nom2
                    End If
                    If Start.fichier.Mestest(currentpagetest).nom3 <> "" Then
                        chaine = chaine & " - " & Start.fichier.Mestest(currentpagetest).nom3
                    End If

                    'Titre de la page et du formulaire
                    RectanglePage = New Rectangle(10, 40, 190, 5)
                    CenterStringFormat.Alignment = StringAlignment.Center
                    e.Graphics.DrawString(My.Resources.Resource.TitleReport1 & Start.fichier.Monprojet.numeroprojet, New Font("arial", 12, FontStyle.Bold), Brushes.Black, RectanglePage, CenterStringFormat)
                    RectanglePage = New Rectangle(10, 45, 190, 5)
                    CenterStringFormat.Alignment = StringAlignment.Center
                    ' Sheet title: TitleReport3, the 1-based sheet number and the label; sheet
                    ' index 5 prints 6.
                    e.Graphics.DrawString(My.Resources.Resource.TitleReport3 & Format(currentpagetest + 1, "#0") & " : " & chaine, New Font("arial", 12, FontStyle.Bold), Brushes.Black, RectanglePage, CenterStringFormat)

                    'Dessine le bloc Company
                    RectanglePage = New Rectangle(10, 55, 190, 23)
                    ' Company block: the project parties on the left at 9 pt, and the test
                    ' equipment and result on the right from x = 120 mm.
                    e.Graphics.DrawRectangle(Mypen, RectanglePage)
                    e.Graphics.DrawString(Start.Label2.Text & " :", New Font("arial", 9, FontStyle.Bold), Brushes.Black, 15, 57)
                    e.Graphics.DrawString(Start.fichier.Monprojet.client, New Font("arial", 9, FontStyle.Regular), Brushes.Black, 60, 57)
                    e.Graphics.DrawString(Start.Label35.Text & " :", New Font("arial", 9, FontStyle.Bold), Brushes.Black, 15, 62)
                    e.Graphics.DrawString(Start.fichier.Monprojet.maitreouvrage, New Font("arial", 9, FontStyle.Regular), Brushes.Black, 60, 62)

                    e.Graphics.DrawString(Start.Label42.Text & " :", New Font("arial", 9, FontStyle.Bold), Brushes.Black, 15, 67)
                    e.Graphics.DrawString(Start.fichier.Monprojet.maitreoeuvre, New Font("arial", 9, FontStyle.Regular), Brushes.Black, 60, 67)
                    e.Graphics.DrawString(Start.Label43.Text & " :", New Font("arial", 9, FontStyle.Bold), Brushes.Black, 15, 72)
                    e.Graphics.DrawString(Start.fichier.Monprojet.entreprisetp, New Font("arial", 9, FontStyle.Regular), Brushes.Black, 60, 72)
                    e.Graphics.DrawString(My.Resources.Resource.MaterialNumber1 & " :", New Font("arial", 9, FontStyle.Bold), Brushes.Black, 120, 57)
                    e.Graphics.DrawString(Start.fichier.Mestest(currentpagetest).appareil, New Font("arial", 9, FontStyle.Regular), Brushes.Black, 160, 57)
                    e.Graphics.DrawString(My.Resources.Resource.MaterialVerification1 & " :", New Font("arial", 9, FontStyle.Bold), Brushes.Black, 120, 62)
                    e.Graphics.DrawString(Start.fichier.Mestest(currentpagetest).etalonnage, New Font("arial", 9, FontStyle.Regular), Brushes.Black, 160, 62)
                    ' The GPS caption and value are printed only when the test has gps
                    ' information.
                    If Start.fichier.Mestest(currentpagetest).gpsinfo <> "" Then
                        e.Graphics.DrawString(Start.Label58.Text, New Font("arial", 9, FontStyle.Bold), Brushes.Black, 120, 67)
                        e.Graphics.DrawString(Start.fichier.Mestest(currentpagetest).gpsinfo, New Font("arial", 9, FontStyle.Regular), Brushes.Black, 160, 67)
                    End If
                    e.Graphics.DrawString(My.Resources.Resource.Result0 & " :", New Font("arial", 9, FontStyle.Bold), Brushes.Black, 120, 72)
                    ' Compliant is checked first here and, when set, always prints Result7 in
                    ' green; only a non-compliant test goes through the anomaly rule. The recap
                    ' table applies the anomaly rule first, so a compliant test whose resultat is
                    ' an anomaly shows red there and green Result7 here.
                    If Start.fichier.Mestest(currentpagetest).Compliant Then
                        e.Graphics.DrawString(My.Resources.Resource.Result7, New Font("arial", 9, FontStyle.Bold), Brushes.Green, 160, 72)
                    Else
                        If Start.fichier.Mestest(currentpagetest).resultat <> My.Resources.Resource.Result1 And Start.fichier.Mestest(currentpagetest).resultat <> My.Resources.Resource.Result7 Then
                            e.Graphics.DrawString(Start.fichier.Mestest(currentpagetest).resultat, New Font("arial", 9, FontStyle.Bold), Brushes.Red, 160, 72)
                        Else
                            e.Graphics.DrawString(Start.fichier.Mestest(currentpagetest).resultat, New Font("arial", 9, FontStyle.Bold), Brushes.Green, 160, 72)
                        End If
                    End If

                    'Creatio du tableau avec le contenu des donnees de la page
                    RectanglePage = New Rectangle(10, 80, 190, 48)
                    ' Measurement block of 190 x 48 mm: test data on the left, site conditions on
                    ' the right from x = 100 mm.
                    e.Graphics.DrawRectangle(Mypen, RectanglePage)

                    e.Graphics.DrawString(Start.Label13.Text, New Font("arial", 9, FontStyle.Bold), Brushes.Black, 15, 82)
                    e.Graphics.DrawString(Start.fichier.Mestest(currentpagetest).testdate, New Font("arial", 9, FontStyle.Regular), Brushes.Black, 60, 82)
                    e.Graphics.DrawString(Start.Label12.Text, New Font("arial", 9, FontStyle.Bold), Brushes.Black, 15, 87)
                    e.Graphics.DrawString(Start.fichier.Mestest(currentpagetest).testtime, New Font("arial", 9, FontStyle.Regular), Brushes.Black, 60, 87)
                    ' Shape and diameter are printed only for tests without tabElementRegard rows.
                    ' Tests that have such rows list their element sizes in the table further
                    ' down.
                    If Start.fichier.Mestest(currentpagetest).tabElementRegard.Count <= 0 Then
                        e.Graphics.DrawString(Start.Label53.Text & " :", New Font("arial", 9, FontStyle.Bold), Brushes.Black, 15, 92)
                        e.Graphics.DrawString(Start.fichier.Mestest(currentpagetest).typeshape, New Font("arial", 9, FontStyle.Regular), Brushes.Black, 60, 92)
                        ' Width x height in whole millimetres appears when the shape is anything
                        ' other than the first entry of Start.ComboBox11.
                        If Start.fichier.Mestest(currentpagetest).typeshape <> Start.ComboBox11.Items(0).ToString Then
                            e.Graphics.DrawString(Format(Start.fichier.Mestest(currentpagetest).width, "#0") & "x" & Format(Start.fichier.Mestest(currentpagetest).height, "#0") & "mm", New Font("arial", 9, FontStyle.Regular), Brushes.Black, 60, 97)
                        End If
                        e.Graphics.DrawString(My.Resources.Resource.Diameter1 & " :", New Font("arial", 9, FontStyle.Bold), Brushes.Black, 15, 102)
                        e.Graphics.DrawString(Format(Start.fichier.Mestest(currentpagetest).diametre, "#0") & "mm", New Font("arial", 9, FontStyle.Regular), Brushes.Black, 60, 102)
                    End If
                    ' Element length and tested length, each with two decimals.
                    e.Graphics.DrawString(My.Resources.Resource.Length2 & " :", New Font("arial", 9, FontStyle.Bold), Brushes.Black, 15, 107)
                    e.Graphics.DrawString(Format(Start.fichier.Mestest(currentpagetest).longueur, "#0.00") & "m", New Font("arial", 9, FontStyle.Regular), Brushes.Black, 60, 107)
                    e.Graphics.DrawString(My.Resources.Resource.Length3 & " :", New Font("arial", 9, FontStyle.Bold), Brushes.Black, 15, 112)
                    e.Graphics.DrawString(Format(Start.fichier.Mestest(currentpagetest).longueurtestee, "#0.00") & "m", New Font("arial", 9, FontStyle.Regular), Brushes.Black, 60, 112)
                    e.Graphics.DrawString(Start.Label29.Text & " :", New Font("arial", 9, FontStyle.Bold), Brushes.Black, 15, 117)
                    e.Graphics.DrawString(Start.fichier.Mestest(currentpagetest).materiau, New Font("arial", 9, FontStyle.Regular), Brushes.Black, 60, 117)
                    ' The impregnation line appears only for the Concrete1 and ReinforcedConcrete1
                    ' materials. True prints Start.ComboBox3 item 1 and False prints item 0, so
                    ' the wording comes from that combo box.
                    If Start.fichier.Mestest(currentpagetest).materiau = My.Resources.Resource.Concrete1 Or Start.fichier.Mestest(currentpagetest).materiau = My.Resources.Resource.ReinforcedConcrete1 Then
                        e.Graphics.DrawString(Start.Label30.Text & " :", New Font("arial", 9, FontStyle.Bold), Brushes.Black, 15, 122)
                        If Start.fichier.Mestest(currentpagetest).impregnation Then
                            e.Graphics.DrawString(Start.ComboBox3.Items(1), New Font("arial", 9, FontStyle.Regular), Brushes.Black, 60, 122)
                        Else
                            e.Graphics.DrawString(Start.ComboBox3.Items(0), New Font("arial", 9, FontStyle.Regular), Brushes.Black, 60, 122)
                        End If
                    End If

                    ' The right column uses 8 pt and a 4 mm line step to fit eleven site fields
                    ' between y = 82 and 122 mm.
                    e.Graphics.DrawString(Start.Label36.Text & " :", New Font("arial", 8, FontStyle.Bold), Brushes.Black, 100, 82)
                    e.Graphics.DrawString(Start.fichier.Mestest(currentpagetest).Rue, New Font("arial", 8, FontStyle.Regular), Brushes.Black, 140, 82)
                    e.Graphics.DrawString(Start.Label60.Text & " :", New Font("arial", 8, FontStyle.Bold), Brushes.Black, 100, 86)
                    e.Graphics.DrawString(Start.fichier.Mestest(currentpagetest).Ville, New Font("arial", 8, FontStyle.Regular), Brushes.Black, 140, 86)
                    e.Graphics.DrawString(Start.Label34.Text & " :", New Font("arial", 8, FontStyle.Bold), Brushes.Black, 100, 90)
                    e.Graphics.DrawString(Start.fichier.Mestest(currentpagetest).Operateur, New Font("arial", 8, FontStyle.Regular), Brushes.Black, 140, 90)
                    e.Graphics.DrawString(Start.Label37.Text & " :", New Font("arial", 8, FontStyle.Bold), Brushes.Black, 100, 94)
                    e.Graphics.DrawString(Start.fichier.Mestest(currentpagetest).Meteorologie, New Font("arial", 8, FontStyle.Regular), Brushes.Black, 140, 94)
                    e.Graphics.DrawString(Start.Label38.Text & " :", New Font("arial", 8, FontStyle.Bold), Brushes.Black, 100, 98)
                    e.Graphics.DrawString(Start.fichier.Mestest(currentpagetest).Emplacement, New Font("arial", 8, FontStyle.Regular), Brushes.Black, 140, 98)
                    e.Graphics.DrawString(Start.Label39.Text & " :", New Font("arial", 8, FontStyle.Bold), Brushes.Black, 100, 102)
                    e.Graphics.DrawString(Start.fichier.Mestest(currentpagetest).EtatVoirie, New Font("arial", 8, FontStyle.Regular), Brushes.Black, 140, 102)
                    e.Graphics.DrawString(Start.Label40.Text & " :", New Font("arial", 8, FontStyle.Bold), Brushes.Black, 100, 106)
                    e.Graphics.DrawString(Start.fichier.Mestest(currentpagetest).EtatRemblai, New Font("arial", 8, FontStyle.Regular), Brushes.Black, 140, 106)
                    e.Graphics.DrawString(Start.Label41.Text & " :", New Font("arial", 8, FontStyle.Bold), Brushes.Black, 100, 110)
                    e.Graphics.DrawString(Start.fichier.Mestest(currentpagetest).NatureEffluent, New Font("arial", 8, FontStyle.Regular), Brushes.Black, 140, 110)
                    e.Graphics.DrawString(Start.Label63.Text & " :", New Font("arial", 8, FontStyle.Bold), Brushes.Black, 100, 114)
                    e.Graphics.DrawString(Start.fichier.Mestest(currentpagetest).TypeCanalisation, New Font("arial", 8, FontStyle.Regular), Brushes.Black, 140, 114)
                    e.Graphics.DrawString(Start.Label62.Text & " :", New Font("arial", 8, FontStyle.Bold), Brushes.Black, 100, 118)
                    e.Graphics.DrawString(Start.fichier.Mestest(currentpagetest).ConditionEcoulement, New Font("arial", 8, FontStyle.Regular), Brushes.Black, 140, 118)
                    e.Graphics.DrawString(Start.Label61.Text & " :", New Font("arial", 8, FontStyle.Bold), Brushes.Black, 100, 122)
                    e.Graphics.DrawString(Start.fichier.Mestest(currentpagetest).TestSousNappe, New Font("arial", 8, FontStyle.Regular), Brushes.Black, 140, 122)

                    ' Protocol block of 123 x 44 mm under the measurement block, left of the
                    ' branch table.
                    RectanglePage = New Rectangle(10, 130, 123, 44)
                    e.Graphics.DrawRectangle(Mypen, RectanglePage)
                    e.Graphics.DrawString(Start.Label14.Text, New Font("arial", 9, FontStyle.Bold), Brushes.Black, 15, 132)
                    e.Graphics.DrawString(Start.fichier.Mestest(currentpagetest).protocole, New Font("arial", 9, FontStyle.Regular), Brushes.Black, 60, 132)
                    e.Graphics.DrawString(My.Resources.Resource.TimeCalculate1 & " :", New Font("arial", 9, FontStyle.Bold), Brushes.Black, 15, 137)
                    ' Effective and calculated test times in seconds, rounded to whole numbers,
                    ' for example 95/120s.
                    e.Graphics.DrawString(Format(Start.fichier.Mestest(currentpagetest).tpseffectif, "#0") & "/" & Format(Start.fichier.Mestest(currentpagetest).tpscalcule, "#0") & "s", New Font("arial", 9, FontStyle.Regular), Brushes.Black, 60, 137)
                    If Start.fichier.Mestest(currentpagetest).avecstabilisation Then
                        e.Graphics.DrawString(My.Resources.Resource.Stabilization1 & " :", New Font("arial", 9, FontStyle.Bold), Brushes.Black, 15, 142)
                        ' The recorded stabilisation count is capped at tpsstabcalcule: 130
                        ' entries against 120 calculated read 120/120s, and 90 entries read
                        ' 90/120s.
                        If Start.fichier.Mestest(currentpagetest).tab_stabilisation.Count > Start.fichier.Mestest(currentpagetest).tpsstabcalcule Then
                            e.Graphics.DrawString(Format(Start.fichier.Mestest(currentpagetest).tpsstabcalcule, "#0") & "/" & Format(Start.fichier.Mestest(currentpagetest).tpsstabcalcule, "#0") & "s", New Font("arial", 9, FontStyle.Regular), Brushes.Black, 60, 142)
                        Else
                            e.Graphics.DrawString(Format(Start.fichier.Mestest(currentpagetest).tab_stabilisation.Count, "#0") & "/" & Format(Start.fichier.Mestest(currentpagetest).tpsstabcalcule, "#0") & "s", New Font("arial", 9, FontStyle.Regular), Brushes.Black, 60, 142)
                        End If
                        e.Graphics.DrawString(My.Resources.Resource.Stabilization2, New Font("arial", 9, FontStyle.Bold), Brushes.Black, 15, 147)
                        ' pstab is multiplied by 1000 for display with the mBar suffix; 0.0125
                        ' prints 12.5mBar.
                        e.Graphics.DrawString(Format(Start.fichier.Mestest(currentpagetest).pstab * 1000, "#0.0") & "mBar", New Font("arial", 9, FontStyle.Regular), Brushes.Black, 60, 147)
                    End If

                    ' The group is chosen by comparing the stored protocole with Start.ComboBox12
                    ' items by position, so reordering that combo box changes which values a sheet
                    ' prints. The first matching Case wins.
                    Select Case Start.fichier.Mestest(currentpagetest).protocole
                        ' These items print pmax and the drop pmax - pmin, both times 1000 with
                        ' one decimal. pmax 0.1 and pmin 0.0985 print 100.0mBar and 1.5mBar.
                        Case Start.ComboBox12.Items(0), Start.ComboBox12.Items(1), Start.ComboBox12.Items(2), Start.ComboBox12.Items(3), Start.ComboBox12.Items(5), Start.ComboBox12.Items(6), Start.ComboBox12.Items(7), Start.ComboBox12.Items(8), Start.ComboBox12.Items(9), Start.ComboBox12.Items(12)
                            e.Graphics.DrawString(My.Resources.Resource.PrintParameter1, New Font("arial", 9, FontStyle.Bold), Brushes.Black, 15, 152)
                            e.Graphics.DrawString(Format(Start.fichier.Mestest(currentpagetest).pmax * 1000, "#0.0") & "mBar", New Font("arial", 9, FontStyle.Regular), Brushes.Black, 60, 152)
                            e.Graphics.DrawString(My.Resources.Resource.PrintParameter2, New Font("arial", 9, FontStyle.Bold), Brushes.Black, 15, 157)
                            e.Graphics.DrawString(Format((Start.fichier.Mestest(currentpagetest).pmax - Start.fichier.Mestest(currentpagetest).pmin) * 1000, "#0.0") & "mBar", New Font("arial", 9, FontStyle.Regular), Brushes.Black, 60, 157)
                        ' Items 4 and 10 print pmax and the negated difference, rounded to whole
                        ' numbers. pmax -0.2 and pmin -0.15 give -(-0.05) x 1000 = 50mBar.
                        Case Start.ComboBox12.Items(4), Start.ComboBox12.Items(10)
                            e.Graphics.DrawString(My.Resources.Resource.PrintParameter1, New Font("arial", 9, FontStyle.Bold), Brushes.Black, 15, 152)
                            e.Graphics.DrawString(Format(Start.fichier.Mestest(currentpagetest).pmax * 1000, "#0") & "mBar", New Font("arial", 9, FontStyle.Regular), Brushes.Black, 60, 152)
                            e.Graphics.DrawString(My.Resources.Resource.PrintParameter5, New Font("arial", 9, FontStyle.Bold), Brushes.Black, 15, 157)
                            e.Graphics.DrawString(Format(-(Start.fichier.Mestest(currentpagetest).pmax - Start.fichier.Mestest(currentpagetest).pmin) * 1000, "#0") & "mBar", New Font("arial", 9, FontStyle.Regular), Brushes.Black, 60, 157)
                        ' Items 11 and 13 print the wetted surface in m² at y = 162, pmax at 152,
                        ' and the effective and calculated volumes in cL at 157.
                        Case Start.ComboBox12.Items(11), Start.ComboBox12.Items(13)
                            e.Graphics.DrawString(My.Resources.Resource.PrintParameter10, New Font("arial", 9, FontStyle.Bold), Brushes.Black, 15, 162)
                            e.Graphics.DrawString(Format(Start.fichier.Mestest(currentpagetest).SurfaceMouillee, "#0.00") & "m²", New Font("arial", 9, FontStyle.Regular), Brushes.Black, 60, 162)
                            e.Graphics.DrawString(My.Resources.Resource.PrintParameter1, New Font("arial", 9, FontStyle.Bold), Brushes.Black, 15, 152)
                            e.Graphics.DrawString(Format(Start.fichier.Mestest(currentpagetest).pmax * 1000, "#0") & "mBar", New Font("arial", 9, FontStyle.Regular), Brushes.Black, 60, 152)
                            e.Graphics.DrawString(My.Resources.Resource.PrintParameter9, New Font("arial", 9, FontStyle.Bold), Brushes.Black, 15, 157)
                            e.Graphics.DrawString(Format(Start.fichier.Mestest(currentpagetest).volumeeffectif, "#0") & "/" & Format(Start.fichier.Mestest(currentpagetest).volumecalcule, "#0") & "cL", New Font("arial", 9, FontStyle.Regular), Brushes.Black, 60, 157)
                        ' Any other protocol text prints the same lines as items 11 and 13.
                        Case Else
                            e.Graphics.DrawString(My.Resources.Resource.PrintParameter10, New Font("arial", 9, FontStyle.Bold), Brushes.Black, 15, 162)
                            e.Graphics.DrawString(Format(Start.fichier.Mestest(currentpagetest).SurfaceMouillee, "#0.00") & "m²", New Font("arial", 9, FontStyle.Regular), Brushes.Black, 60, 162)
                            e.Graphics.DrawString(My.Resources.Resource.PrintParameter1, New Font("arial", 9, FontStyle.Bold), Brushes.Black, 15, 152)
                            e.Graphics.DrawString(Format(Start.fichier.Mestest(currentpagetest).pmax * 1000, "#0") & "mBar", New Font("arial", 9, FontStyle.Regular), Brushes.Black, 60, 152)
                            e.Graphics.DrawString(My.Resources.Resource.PrintParameter9, New Font("arial", 9, FontStyle.Bold), Brushes.Black, 15, 157)
                            e.Graphics.DrawString(Format(Start.fichier.Mestest(currentpagetest).volumeeffectif, "#0") & "/" & Format(Start.fichier.Mestest(currentpagetest).volumecalcule, "#0") & "cL", New Font("arial", 9, FontStyle.Regular), Brushes.Black, 60, 157)
                    End Select

                    ' Final pressure caption, printed even when there is no value to show.
                    e.Graphics.DrawString(My.Resources.Resource.TestFinalPressure1 & " :", New Font("arial", 9, FontStyle.Bold), Brushes.Black, 15, 167)
                    ' The value is the last entry of tab_pression, printed as stored with one
                    ' decimal and no factor of 1000. It is left out when no pressures were
                    ' recorded.
                    If Start.fichier.Mestest(currentpagetest).tab_pression.Count > 0 Then
                        e.Graphics.DrawString(Format(Start.fichier.Mestest(currentpagetest).tab_pression(Start.fichier.Mestest(currentpagetest).tab_pression.Count - 1), "#0.0") & "mBar", New Font("arial", 9, FontStyle.Regular), Brushes.Black, 60, 167)
                    End If

                    ' The curve is drawn only when pressures exist and the protocol is not
                    ' Start.ComboBox12 item 11.
                    If Start.fichier.Mestest(currentpagetest).tab_pression.Count > 0 And Start.fichier.Mestest(currentpagetest).protocole <> Start.ComboBox12.Items(11).ToString Then
                        If Start.fichier.Mestest(currentpagetest).TestPnegative Then
                            ' TestPnegative picks Start's negative-pressure graph routine.
                            ' DrawImage uses imcurve right after, so the chosen call must assign
                            ' it.
                            Start.DrawGraphNegative(imcurve, 2, currentpagetest)
                        Else
                            Start.DrawGraph(imcurve, 2, currentpagetest)
                        End If
                        ' The curve is stretched into 120 x 60 mm under the protocol block.
                        RectanglePage = New Rectangle(10, 182, 120, 60)
                        e.Graphics.DrawImage(imcurve, RectanglePage)
                    End If


                    ' Branch table of 65 x 110 mm on the right, with a 5 mm header band and
                    ' dividers at 155, 170 and 185 mm for name, diameter, length and material.
                    RectanglePage = New Rectangle(135, 130, 65, 110)
                    e.Graphics.DrawRectangle(Mypen, RectanglePage)
                    RectanglePage = New Rectangle(135, 130, 65, 5)
                    e.Graphics.DrawRectangle(Mypen, RectanglePage)
                    e.Graphics.DrawLine(Mypen, 155, 130, 155, 240)
                    e.Graphics.DrawLine(Mypen, 170, 130, 170, 240)
                    e.Graphics.DrawLine(Mypen, 185, 130, 185, 240)

                    RectanglePage = New Rectangle(135, 131, 20, 4)
                    CenterStringFormat.Alignment = StringAlignment.Center
                    e.Graphics.DrawString(My.Resources.Resource.Connection1, New Font("arial", 8, FontStyle.Bold), Brushes.Black, RectanglePage, CenterStringFormat)
                    RectanglePage = New Rectangle(155, 131, 15, 4)
                    CenterStringFormat.Alignment = StringAlignment.Center
                    e.Graphics.DrawString(My.Resources.Resource.Diameter1, New Font("arial", 8, FontStyle.Bold), Brushes.Black, RectanglePage, CenterStringFormat)
                    RectanglePage = New Rectangle(170, 131, 15, 4)
                    CenterStringFormat.Alignment = StringAlignment.Center
                    e.Graphics.DrawString(My.Resources.Resource.Length0, New Font("arial", 8, FontStyle.Bold), Brushes.Black, RectanglePage, CenterStringFormat)
                    RectanglePage = New Rectangle(185, 131, 15, 4)
                    CenterStringFormat.Alignment = StringAlignment.Center
                    e.Graphics.DrawString(Start.Label29.Text, New Font("arial", 8, FontStyle.Bold), Brushes.Black, RectanglePage, CenterStringFormat)

                    ' Rows are 5 mm apart from y = 136. Branches beyond the row limit are not
                    ' printed.
                    For i = 0 To Start.fichier.Mestest(currentpagetest).tabbrch.Count - 1
                        If Start.fichier.Mestest(currentpagetest).tabElementRegard.Count > 0 Then
                            ' When the test also has tabElementRegard rows, whose table is drawn
                            ' from y = 181 mm in the same column, branch rows stop at 11 (i = 0 to
                            ' 10). Otherwise up to 21 rows are drawn, the last at 236 mm.
                            If i < 11 Then
                                RectanglePage = New Rectangle(135, 136 + (5 * i), 20, 4)
                                CenterStringFormat.Alignment = StringAlignment.Center
                                e.Graphics.DrawString(Start.fichier.Mestest(currentpagetest).tabbrch(i).nom, New Font("arial", 8, FontStyle.Bold), Brushes.Black, RectanglePage, CenterStringFormat)
                                RectanglePage = New Rectangle(155, 136 + (5 * i), 15, 4)
                                CenterStringFormat.Alignment = StringAlignment.Far
                                e.Graphics.DrawString(Format(Start.fichier.Mestest(currentpagetest).tabbrch(i).diametre, "#0") & "mm", New Font("arial", 8, FontStyle.Bold), Brushes.Black, RectanglePage, CenterStringFormat)
                                RectanglePage = New Rectangle(170, 136 + (5 * i), 15, 4)
                                CenterStringFormat.Alignment = StringAlignment.Far
                                e.Graphics.DrawString(Format(Start.fichier.Mestest(currentpagetest).tabbrch(i).Longueur, "#0.00") & "m", New Font("arial", 8, FontStyle.Bold), Brushes.Black, RectanglePage, CenterStringFormat)
                                RectanglePage = New Rectangle(185, 136 + (5 * i), 15, 4)
                                CenterStringFormat.Alignment = StringAlignment.Center
                                e.Graphics.DrawString(Start.fichier.Mestest(currentpagetest).tabbrch(i).Materiau, New Font("arial", 8, FontStyle.Bold), Brushes.Black, RectanglePage, CenterStringFormat)

                                ' Separator 1 mm above each row.
                                e.Graphics.DrawLine(Mypen, 135, 135 + (5 * i), 200, 135 + (5 * i))
                            End If
                        Else
                            If i < 21 Then
                                RectanglePage = New Rectangle(135, 136 + (5 * i), 20, 4)
                                CenterStringFormat.Alignment = StringAlignment.Center
                                e.Graphics.DrawString(Start.fichier.Mestest(currentpagetest).tabbrch(i).nom, New Font("arial", 8, FontStyle.Bold), Brushes.Black, RectanglePage, CenterStringFormat)
                                RectanglePage = New Rectangle(155, 136 + (5 * i), 15, 4)
                                CenterStringFormat.Alignment = StringAlignment.Far
                                e.Graphics.DrawString(Format(Start.fichier.Mestest(currentpagetest).tabbrch(i).diametre, "#0") & "mm", New Font("arial", 8, FontStyle.Bold), Brushes.Black, RectanglePage, CenterStringFormat)
                                RectanglePage = New Rectangle(170, 136 + (5 * i), 15, 4)
                                CenterStringFormat.Alignment = StringAlignment.Far
                                e.Graphics.DrawString(Format(Start.fichier.Mestest(currentpagetest).tabbrch(i).Longueur, "#0.00") & "m", New Font("arial", 8, FontStyle.Bold), Brushes.Black, RectanglePage, CenterStringFormat)
                                RectanglePage = New Rectangle(185, 136 + (5 * i), 15, 4)
                                CenterStringFormat.Alignment = StringAlignment.Center
                                e.Graphics.DrawString(Start.fichier.Mestest(currentpagetest).tabbrch(i).Materiau, New Font("arial", 8, FontStyle.Bold), Brushes.Black, RectanglePage, CenterStringFormat)

                                e.Graphics.DrawLine(Mypen, 135, 135 + (5 * i), 200, 135 + (5 * i))
                            End If
                        End If
                    Next


                    ' Element table in the lower part of the same column: type, S1 and S2 in
                    ' millimetres, and height in metres.
                    If Start.fichier.Mestest(currentpagetest).tabElementRegard.Count > 0 Then
                        RectanglePage = New Rectangle(135, 181, 65, 5)
                        e.Graphics.DrawRectangle(Mypen, RectanglePage)
                        RectanglePage = New Rectangle(135, 182, 20, 4)
                        CenterStringFormat.Alignment = StringAlignment.Center
                        e.Graphics.DrawString(My.Resources.Resource.ElementType1, New Font("arial", 8, FontStyle.Bold), Brushes.Black, RectanglePage, CenterStringFormat)
                        RectanglePage = New Rectangle(155, 182, 15, 4)
                        CenterStringFormat.Alignment = StringAlignment.Center
                        e.Graphics.DrawString(My.Resources.Resource.S1, New Font("arial", 8, FontStyle.Bold), Brushes.Black, RectanglePage, CenterStringFormat)
                        RectanglePage = New Rectangle(170, 182, 15, 4)
                        CenterStringFormat.Alignment = StringAlignment.Center
                        e.Graphics.DrawString(My.Resources.Resource.S2, New Font("arial", 8, FontStyle.Bold), Brushes.Black, RectanglePage, CenterStringFormat)
                        RectanglePage = New Rectangle(185, 182, 15, 4)
                        CenterStringFormat.Alignment = StringAlignment.Center
                        e.Graphics.DrawString(My.Resources.Resource.S3, New Font("arial", 8, FontStyle.Bold), Brushes.Black, RectanglePage, CenterStringFormat)

                        ' At most 11 element rows, 5 mm apart from y = 187.
                        For i = 0 To Start.fichier.Mestest(currentpagetest).tabElementRegard.Count - 1
                            If i < 11 Then
                                RectanglePage = New Rectangle(135, 187 + (5 * i), 20, 4)
                                CenterStringFormat.Alignment = StringAlignment.Center
                                e.Graphics.DrawString(Start.fichier.Mestest(currentpagetest).tabElementRegard(i).Type, New Font("arial", 8, FontStyle.Bold), Brushes.Black, RectanglePage, CenterStringFormat)
                                RectanglePage = New Rectangle(155, 187 + (5 * i), 15, 4)
                                CenterStringFormat.Alignment = StringAlignment.Far
                                e.Graphics.DrawString(Format(Start.fichier.Mestest(currentpagetest).tabElementRegard(i).S1, "#0") & "mm", New Font("arial", 8, FontStyle.Bold), Brushes.Black, RectanglePage, CenterStringFormat)
                                RectanglePage = New Rectangle(170, 187 + (5 * i), 15, 4)
                                CenterStringFormat.Alignment = StringAlignment.Far
                                e.Graphics.DrawString(Format(Start.fichier.Mestest(currentpagetest).tabElementRegard(i).S2, "#0") & "mm", New Font("arial", 8, FontStyle.Bold), Brushes.Black, RectanglePage, CenterStringFormat)
                                RectanglePage = New Rectangle(185, 187 + (5 * i), 15, 4)
                                CenterStringFormat.Alignment = StringAlignment.Center
                                e.Graphics.DrawString(Format(Start.fichier.Mestest(currentpagetest).tabElementRegard(i).Height, "#0.00") & "m", New Font("arial", 8, FontStyle.Bold), Brushes.Black, RectanglePage, CenterStringFormat)

                                e.Graphics.DrawLine(Mypen, 135, 186 + (5 * i), 200, 186 + (5 * i))
                            End If
                        Next
                    End If

                    'Creation du bloc comment
                    RectanglePage = New Rectangle(10, 245, 190, 20)
                    ' Comment block from 245 to 265 mm. The text box starts at x = 50 to clear the
                    ' caption, and wraps within 150 x 19 mm.
                    e.Graphics.DrawRectangle(Mypen, RectanglePage)
                    e.Graphics.DrawString(My.Resources.Resource.Comment1 & " :", New Font("arial", 9, FontStyle.Bold), Brushes.Black, 15, 247)
                    RectanglePage = New Rectangle(50, 247, 150, 19)
                    CenterStringFormat.Alignment = StringAlignment.Near
                    e.Graphics.DrawString(Start.fichier.Mestest(currentpagetest).Commentaire, New Font("arial", 9, FontStyle.Regular), Brushes.Black, RectanglePage, CenterStringFormat)

                    'Imprime le logo
                    PrintLogo(e)

                    'Imprime le numero de page
                    PrintFootPage(e, 1 + interm + currentpagetest + 1, nbpage)

                    ' Advanced before the end test, so it equals Count after the last sheet; case
                    ' 4 relies on that value for its page number.
                    currentpagetest = currentpagetest + 1

                    'forme un increment de page si le nombre total de fiche nest pas atteint
                    If currentpagetest >= Start.fichier.Mestest.Count Then
                        ' After the last sheet the page range is not consulted. Without an annex
                        ' the document ends and the fields reset; with one, the next call draws
                        ' the annex.
                        If presentannexe = False Then
                            e.HasMorePages = False
                            nbpage = 0
                            currentpage = 1
                            currentpagerecap = 1
                            currentpagetest = 0
                            pageencours = 1
                        Else
                            currentpage = 4
                            e.HasMorePages = True
                        End If
                    Else
                        ' Between sheets, a page range ends the document at ToPage; printing all
                        ' pages always continues to the next sheet.
                        If PrintDocument1.PrinterSettings.PrintRange = PrintRange.SomePages Then
                            If pageencours >= PrintDocument1.PrinterSettings.ToPage Then
                                e.HasMorePages = False
                                nbpage = 0
                                currentpage = 1
                                currentpagerecap = 1
                                currentpagetest = 0
                                pageencours = 1
                            Else
                                e.HasMorePages = True
                            End If
                        Else
                            e.HasMorePages = True
                        End If
                    End If
                End If


            ' Annex page: the image at Start.Label65's path, checked again here, is stretched over
            ' 190 x 260 mm from y = 7. PrintLogo is not called, so no logos overlap it.
            Case 4
                'Imprime l'annexe
                If File.Exists(Start.Label65.Text) Then
                    RectanglePage = New Rectangle(10, 7, 190, 260)
                    Using annexe As Image = Image.FromFile(Start.Label65.Text)
                        e.Graphics.DrawImage(annexe, RectanglePage)
                    End Using
                End If

                'imprime le numero de page
                PrintFootPage(e, 1 + interm + currentpagetest + 1, nbpage)
                ' The annex is always the last page. Its footer number 2 + interm +
                ' currentpagetest equals nbpage because currentpagetest equals Count here: 85
                ' tests with interm 3 give 90 of 90. The document then ends and every field
                ' returns to the cover-page state.
                e.HasMorePages = False
                nbpage = 0
                currentpage = 1
                currentpagerecap = 1
                currentpagetest = 0
                pageencours = 1


        End Select
    End Sub
    ''' <summary>
    ''' Draws up to two logos in the band above the page titles, each stretched to 60 x 30 mm. Each
    ''' logo needs its own Form3 check box ticked, and its path is the text of a Form3 label. A logo
    ''' whose file does not exist is skipped, and each image is disposed after drawing.
    ''' </summary>
    Private Sub PrintLogo(ByVal e As PrintPageEventArgs)
        Dim Rec As Rectangle
        If Form3.CheckBox4.Checked Then
            If File.Exists(Form3.Label1.Text) Then
                ' Left logo at the top-left corner of the drawing area.
                Rec = New Rectangle(10, 7, 60, 30)
                Using logo As Image = Image.FromFile(Form3.Label1.Text)
                    e.Graphics.DrawImage(logo, Rec)
                End Using
            End If

        End If
        If Form3.CheckBox5.Checked Then
            If File.Exists(Form3.Label2.Text) Then
                ' Right logo ends at 200 mm, the same right edge as the tables.
                Rec = New Rectangle(140, 7, 60, 30)
                Using logo As Image = Image.FromFile(Form3.Label2.Text)
                    e.Graphics.DrawImage(logo, Rec)
                End Using
            End If
        End If
    End Sub
    ''' <summary>
    ''' Draws the footer band at y = 275 to 285 mm. It has two centred lines of Form3 text and,
    ''' under a separate option, a right-aligned page number. Callers pass the page's place in the
    ''' whole-document numbering and nbpage.
    ''' </summary>
    Private Sub PrintFootPage(ByVal e As PrintPageEventArgs, ByVal pagenumero As Integer, ByVal pagetotal As Integer)
        Dim Rec As Rectangle
        Dim CenterStringFormat As New StringFormat
        ' The centred footer lines come from TextBox4 and TextBox5 and are shown only when
        ' CheckBox6 is ticked.
        If Form3.CheckBox6.Checked Then
            Rec = New Rectangle(10, 275, 190, 5)
            CenterStringFormat.Alignment = StringAlignment.Center
            e.Graphics.DrawString(Form3.TextBox4.Text, New Font("arial", 9, FontStyle.Regular), Brushes.Black, Rec, CenterStringFormat)
            Rec = New Rectangle(10, 280, 190, 5)
            CenterStringFormat.Alignment = StringAlignment.Center
            e.Graphics.DrawString(Form3.TextBox5.Text, New Font("arial", 9, FontStyle.Regular), Brushes.Black, Rec, CenterStringFormat)
        End If
        ' The page number shares the first footer line's rectangle but is right-aligned, so both
        ' can show together; pagenumero 5 with pagetotal 89 prints 5/89.
        If Form3.CheckBox7.Checked Then
            Rec = New Rectangle(10, 275, 190, 5)
            CenterStringFormat.Alignment = StringAlignment.Far
            e.Graphics.DrawString(Format(pagenumero, "#0") & "/" & Format(pagetotal, "#0"), New Font("arial", 9, FontStyle.Regular), Brushes.Black, Rec, CenterStringFormat)
        End If
    End Sub
    ''' <summary>
    ''' Prepares PrintDocument1 and the paging state, then shows the preview. The form closes itself
    ''' as soon as the modal preview dialog returns.
    ''' </summary>
    Private Sub Form2_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' With OriginAtMargins on, the drawing origin moves to the top-left margin corner, so the
        ' Top and Left margins set below shift every millimetre coordinate used in PrintPage.
        PrintDocument1.OriginAtMargins = Form3.CheckBox8.Checked
        PrintDocument1.DefaultPageSettings.Landscape = False
        ' Margins are in hundredths of an inch. The Form3 text is converted to Integer implicitly,
        ' so it must be numeric or the conversion raises InvalidCastException.
        PrintDocument1.DefaultPageSettings.Margins.Top = Form3.TextBox7.Text
        PrintDocument1.DefaultPageSettings.Margins.Left = Form3.TextBox6.Text
        ' Bottom and right margins are zero; the layout keeps its own right edge at 200 mm and its
        ' footer at 285 mm.
        PrintDocument1.DefaultPageSettings.Margins.Bottom = 0
        PrintDocument1.DefaultPageSettings.Margins.Right = 0
        ' Colour output carries the red and green result text.
        PrintDocument1.DefaultPageSettings.Color = True

        ' Start from the cover page: recap index 1, test index 0, page 1. PrintPage recomputes
        ' nbpage anyway.
        nbpage = 0
        currentpage = 1
        currentpagerecap = 1
        currentpagetest = 0
        pageencours = 1

        ' The preview dialog gets the document and is sized to the full bounds of the primary
        ' screen.
        Dim apercu As New PrintPreviewDialogSelectPrinter With {
            .Document = PrintDocument1,
            .Width = Screen.PrimaryScreen.Bounds.Width,
            .Height = Screen.PrimaryScreen.Bounds.Height
        }
        ' ShowDialog blocks until the user closes the preview, and the PrintPage handler runs
        ' while it is open. Me.Close then closes this host form.
        apercu.ShowDialog()
        Me.Close()
    End Sub
End Class
