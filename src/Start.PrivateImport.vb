' Imports test records from an Excel worksheet into fichier.Mestest. Three menu items share one
' handler. The import runs only when the status label has text and the typed password matches. The
' user then picks a workbook, and rows 14 to 114 of its active sheet are read. Each row with text
' in column 2 appends one MaStructureTest. savetestencours runs before any row is added, and
' RefreshTestList then DataGridView1_CellClick run after the loop, so the display reflects the
' appended entries.
Partial Public Class Start
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds the Mestest list that each import appends to; existing entries are kept, not replaced.
    ''' </summary>
    Public fichier As MaStructure
    Private Sub PrivateImport3ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrivateImport3ToolStripMenuItem.Click, PrivateImport1ToolStripMenuItem.Click, PrivateImport2ToolStripMenuItem.Click
        Dim appExcel As New Microsoft.Office.Interop.Excel.Application

        If ToolStripStatusLabel1.Text <> "" Then
            ' The comparison is case-sensitive under the default Option Compare Binary.
            If InputBox("Password ?") = "LRA" Then
                ' Clearing the name first lets an empty FileName after ShowDialog signal that no
                ' file was chosen.
                Me.OpenFileDialog3.FileName = ""
                Me.OpenFileDialog3.ShowDialog()
                If Me.OpenFileDialog3.FileName <> "" Then
                    appExcel.Workbooks.Open(OpenFileDialog3.FileName)
                Else
                    appExcel.Quit()
                    Exit Sub
                End If
                appExcel.Visible = True
                ' Only the active sheet of the opened workbook is read.
                Dim appFeuille As Microsoft.Office.Interop.Excel.Worksheet = appExcel.ActiveWorkbook.ActiveSheet
                Dim ch As Integer
                savetestencours()
                ' The bounds are inclusive, so 101 rows are scanned; a blank row is skipped rather
                ' than ending the loop.
                For ch = 14 To 114
                    If appFeuille.Cells(ch, 2).text <> "" Then
                        fichier.Mestest.Add(New MaStructureTest)
                        ' Every assignment targets the last item, which is the record just added
                        ' for this row.
                        fichier.Mestest.Item(fichier.Mestest.Count - 1).testdate = appFeuille.Cells(ch, 2).text
                        fichier.Mestest.Item(fichier.Mestest.Count - 1).testtime = appFeuille.Cells(ch, 3).text
                        fichier.Mestest.Item(fichier.Mestest.Count - 1).appareil = appFeuille.Cells(ch, 4).text
                        fichier.Mestest.Item(fichier.Mestest.Count - 1).etalonnage = appFeuille.Cells(ch, 5).text
                        fichier.Mestest.Item(fichier.Mestest.Count - 1).protocole = appFeuille.Cells(ch, 7).text
                        ' Column 8 and column 9 are divided by 1000, so a cell holding 2500 is
                        ' stored as 2.5.
                        fichier.Mestest.Item(fichier.Mestest.Count - 1).pmax = appFeuille.Cells(ch, 8).value / 1000
                        fichier.Mestest.Item(fichier.Mestest.Count - 1).pmin = appFeuille.Cells(ch, 9).value / 1000
                        fichier.Mestest.Item(fichier.Mestest.Count - 1).pstab = appFeuille.Cells(ch, 10).value
                        fichier.Mestest.Item(fichier.Mestest.Count - 1).tpscalcule = appFeuille.Cells(ch, 11).value
                        fichier.Mestest.Item(fichier.Mestest.Count - 1).tpseffectif = appFeuille.Cells(ch, 12).value
                        ' These two values are fixed for every imported row, whatever the sheet
                        ' contains.
                        fichier.Mestest.Item(fichier.Mestest.Count - 1).tpsstabcalcule = 300
                        fichier.Mestest.Item(fichier.Mestest.Count - 1).avecstabilisation = True
                        ' Column 22 only sets how many stabilisation entries exist; each one is
                        ' stored as zero.
                        If appFeuille.Cells(ch, 22).value <> 0 Then
                            Dim i As Integer

                            ' The bounds are inclusive, so a count of 3 adds three zero entries; a
                            ' count of 0 adds none.
                            For i = 1 To appFeuille.Cells(ch, 22).value
                                fichier.Mestest.Item(fichier.Mestest.Count - 1).tab_stabilisation.Add(0)
                            Next
                        End If
                        fichier.Mestest.Item(fichier.Mestest.Count - 1).typeelement = appFeuille.Cells(ch, 13).text
                        fichier.Mestest.Item(fichier.Mestest.Count - 1).nom1 = appFeuille.Cells(ch, 14).value
                        fichier.Mestest.Item(fichier.Mestest.Count - 1).nom2 = appFeuille.Cells(ch, 15).value
                        fichier.Mestest.Item(fichier.Mestest.Count - 1).typeshape = appFeuille.Cells(ch, 16).value
                        fichier.Mestest.Item(fichier.Mestest.Count - 1).diametre = appFeuille.Cells(ch, 17).value
                        fichier.Mestest.Item(fichier.Mestest.Count - 1).materiau = appFeuille.Cells(ch, 18).value
                        ' Only the exact text "avec" sets impregnation; any other value, including
                        ' a blank cell, gives False.
                        If appFeuille.Cells(ch, 19).value = "avec" Then
                            fichier.Mestest.Item(fichier.Mestest.Count - 1).impregnation = True
                        Else
                            fichier.Mestest.Item(fichier.Mestest.Count - 1).impregnation = False
                        End If
                        fichier.Mestest.Item(fichier.Mestest.Count - 1).longueur = appFeuille.Cells(ch, 20).value
                        fichier.Mestest.Item(fichier.Mestest.Count - 1).longueurtestee = appFeuille.Cells(ch, 21).value
                        fichier.Mestest.Item(fichier.Mestest.Count - 1).Operateur = appFeuille.Cells(ch, 23).value
                        fichier.Mestest.Item(fichier.Mestest.Count - 1).resultat = appFeuille.Cells(ch, 24).value
                        fichier.Mestest.Item(fichier.Mestest.Count - 1).Emplacement = appFeuille.Cells(ch, 25).value


                    End If
                Next
                RefreshTestList()
                ' The grid handler is called directly with Nothing for both sender and event
                ' arguments.
                DataGridView1_CellClick(Nothing, Nothing)
                appExcel.Quit()
                appExcel = Nothing

            End If

        End If
    End Sub
    ''' <summary>
    ''' A non-empty text on this label is required before the import will start.
    ''' </summary>
    Friend WithEvents ToolStripStatusLabel1 As ToolStripStatusLabel

End Class
