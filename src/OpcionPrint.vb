' Prints or previews chosen columns of a DataGridView as a paged table report. MadeReportPrinted
' copies the grid, titles, font sizes and per-column arrays into fields and resets the row and
' page counters. It then either shows a print dialog and prints, or opens a preview, and both
' paths attach ImprimirPagina to PrintPage. ImprimirPagina draws one page per call, resuming at
' the row held in ItemsImpresos. It asks for further pages until the row index passes maximoTotal,
' then draws the totals row and resets both counters for the next run.
Imports System.Text
Imports System.Drawing.Printing

Public Class OpcionPrint

    ''' <summary>
    ''' ItemsImpresos is the next grid row index to draw and carries over between PrintPage calls;
    ''' maximoTotal is the last row index printed, so rows 0 through maximoTotal come out, e.g. 4
    ''' gives five rows.
    ''' </summary>
    Private ItemsImpresos As Integer, maximoTotal As Integer
    ''' <summary>
    ''' Page number handed to the title routine; it starts at 1 and rises by one for each page that
    ''' continues.
    ''' </summary>
    Private PAGE1 As Integer
    Dim temprinter As New StringBuilder
    ' Creo Necesita el Grid.....
    Private Objjt As DataGridView
    Private ititulo As String
    Private ititulo1 As String
    Private nfontsize1 As Integer = 6
    Private nfontsize2 As Integer = 6
    ''' <summary>
    ''' Grid column indexes to print, in order; its upper bound sets how many columns are drawn, so
    ''' msizes, mcurrent and maligment need at least as many entries.
    ''' </summary>
    Private matrices() As Integer
    Private msizes() As Integer
    ''' <summary>
    ''' An entry of 0 draws that column near-aligned; any other value right-aligns it inside its
    ''' rectangle.
    ''' </summary>
    Private maligment() As Integer
    ''' <summary>
    ''' Step added to the running X before each column, so each offset is relative to the previous
    ''' column: starting at 20 with steps {0, 100}, columns begin at 20 and 120.
    ''' </summary>
    Private mcurrent() As Integer
    Private VerNumeroFila As Boolean = False

    ''' <summary>
    ''' Texts of the totals row drawn on the last page; mcurr_tot holds relative X steps like
    ''' mcurrent, and each text ends at its X because it is right-aligned to a point.
    ''' </summary>
    Private mtotales() As String
    Private mcurr_tot() As Integer


    ''' <summary>
    ''' Returns True when no exception occurs, including when the user cancels the print dialog; an
    ''' exception shows a message and returns False.
    ''' </summary>
    Friend Function MadeReportPrinted(ByVal Simprime As Boolean, ByVal objtt1 As DataGridView, _
                                      ByVal MaximoA As Integer, ByVal titula As String, ByVal titulb As String, _
                                      ByVal tamañoletra1 As Integer, ByVal tamañoletra2 As Integer, _
                                      ByVal ncontadorFirst As Boolean, _
                                      ByVal matrices1() As Integer, ByVal msizes1() As Integer, _
                                      ByVal mcurrent1() As Integer, ByVal maligment1() As Integer, _
                                      ByVal mtotales1() As String, ByVal mcurr_tot1() As Integer, _
                                      ByVal nletterLegal As Short, ByVal nsizepaper As Boolean) As Boolean

        Dim pgs As New Printing.PageSettings

        Dim ppvw As New PrintPreviewDialog
        Dim PrintDlg As New PrintDialog

        PrintDlg.UseEXDialog = True

        ' The counters must be reset here because ImprimirPagina continues from their values;
        ' otherwise a new report could start in mid-grid or with a wrong page number.
        Me.maximoTotal = MaximoA
        PAGE1 = 1
        ItemsImpresos = 0

        Objjt = objtt1
        ititulo = titula
        ititulo1 = titulb
        nfontsize1 = tamañoletra1
        nfontsize2 = tamañoletra2
        VerNumeroFila = ncontadorFirst
        matrices = matrices1
        msizes = msizes1
        mcurrent = mcurrent1
        maligment = maligment1
        mtotales = mtotales1
        mcurr_tot = mcurr_tot1

        Dim objImpress As New System.Drawing.Printing.PrintDocument

        objImpress.DefaultPageSettings = pgs
        PrintDlg.Document = objImpress
        ' Landscape is set on the document's page settings after they are assigned, so it applies
        ' to both the print and preview paths.
        If nsizepaper Then
            objImpress.DefaultPageSettings.Landscape = True
        Else : objImpress.DefaultPageSettings.Landscape = False
        End If

        Try

            If Simprime = True Then
                Dim result As DialogResult = PrintDlg.ShowDialog()

                If (result = DialogResult.OK) Then
                    ' The handler is attached only after OK, so a cancelled dialog draws nothing.
                    AddHandler objImpress.PrintPage, AddressOf ImprimirPagina
                    objImpress.Print()
                End If

            Else
                AddHandler objImpress.PrintPage, AddressOf ImprimirPagina

                ppvw.Document = objImpress
                ' The preview renders every page through the same handler; reaching the last page
                ' resets the counters.
                ppvw.ShowDialog()
            End If
            MadeReportPrinted = True

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error de Impresión " & Err.Number, _
                        MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            MadeReportPrinted = False
        End Try
        ppvw.Dispose()
        PrintDlg.Dispose()
        objImpress.Dispose()
    End Function

    Friend Function ImprimirPagina(ByVal sender As System.Object, ByVal ev As System.Drawing.Printing.PrintPageEventArgs) As Boolean
        Try
            Dim drwfont As New System.Drawing.Font("Arial", 12, FontStyle.Bold)
            Dim fuenteTabla As New System.Drawing.Font("Arial", 8, FontStyle.Bold)

            Dim posY As Single
            Dim posX As Single

            ' Drawing starts 70 units above the top margin; the title routine's returned Y plus 10
            ' becomes the line where the report title goes.
            posY = ev.MarginBounds.Top - 70
            posX = 20
            Dim fmtDerecha As New StringFormat()
            Dim fmtCentro As New StringFormat(StringFormatFlags.NoClip)
            Dim fmtIzquierda As New StringFormat(StringFormatFlags.NoClip)

            fmtCentro.Alignment = StringAlignment.Center
            fmtIzquierda.Alignment = StringAlignment.Near
            fmtDerecha.Alignment = StringAlignment.Far

            Dim objimpresiones As New Impresiones
            posY = objimpresiones.TituloReportes(ev, posY, posX, PAGE1) + 10

            ' Font sizes below 6 are raised before any font is built from them.
            If nfontsize1 < 6 Then nfontsize1 = 6
            If nfontsize2 < 6 Then nfontsize2 = 8

            Dim rectfinal As Rectangle
            ' The title rectangle starts at X 20 and is 160 wider than the margin area, so
            ' centring is across that wider band.
            rectfinal = New Rectangle(CInt(posX), CInt(posY),
                                      ev.MarginBounds.Width + 160, _
                                      CInt(drwfont.GetHeight(ev.Graphics)))

            ev.Graphics.DrawString(ititulo.ToUpper, drwfont, Brushes.Blue, rectfinal, fmtCentro)
            ' The subtitle is drawn only when it has more than one character, in a smaller gray
            ' font; without it a larger gap of 10 follows the title.
            If ititulo1.Length > 1 Then
                posY += drwfont.GetHeight(ev.Graphics) + 2
                drwfont.Dispose()
                drwfont = New System.Drawing.Font("Arial", 10, FontStyle.Bold)
                rectfinal = New Rectangle(CInt(posX), CInt(posY),
                                          ev.MarginBounds.Width + 160, _
                                          CInt(drwfont.GetHeight(ev.Graphics)))
                ev.Graphics.DrawString(ititulo1.ToUpper, drwfont, Brushes.DarkGray, rectfinal, fmtCentro)
                posY += drwfont.GetHeight(ev.Graphics) + 5
            Else
                posY += drwfont.GetHeight(ev.Graphics) + 10
            End If


            Dim ii As Integer
            'Obtine el Maximo de la UBOUND
            ii = UBound(matrices)

            fuenteTabla.Dispose()
            fuenteTabla = New System.Drawing.Font("Arial", nfontsize1, FontStyle.Bold)

            posX = 20
            ' With row numbers on, columns shift 10 to the right and the "#" header is
            ' right-aligned to end at X 30 in a font two points smaller.
            If VerNumeroFila = True Then
                posX = posX + 10
                Using fntnum As New System.Drawing.Font("Arial", nfontsize1 - 2, FontStyle.Regular)
                    ev.Graphics.DrawString("#", fntnum, _
                                                 Brushes.Gray, posX, (posY + 1), fmtDerecha)
                End Using
            End If

            ' The header row uses the same X steps, widths and alignments as the data rows, so
            ' headers line up over their columns.
            For col = 0 To ii

                posX += mcurrent(col)
                rectfinal = New Rectangle(CInt(posX), CInt(posY),
                                          msizes(col), _
                                          CInt(fuenteTabla.GetHeight(ev.Graphics)))

                If maligment(col) = 0 Then
                    ev.Graphics.DrawString(Objjt.Columns(matrices(col)).HeaderText, fuenteTabla, _
                                        Brushes.Black, rectfinal, fmtIzquierda)
                Else
                    ev.Graphics.DrawString(Objjt.Columns(matrices(col)).HeaderText, fuenteTabla, _
                                        Brushes.Black, rectfinal, fmtDerecha)
                End If

            Next
            posX = 20
            posY += fuenteTabla.GetHeight(ev.Graphics)

            ' A gray rule separates the headers from the rows, spanning the same width as the
            ' title band.
            ev.Graphics.DrawLine(Pens.Gray, posX, posY, ev.MarginBounds.Width + 160, posY)



            fuenteTabla.Dispose()
            fuenteTabla = New System.Drawing.Font("Arial", nfontsize1, FontStyle.Regular)

            ' This is a post-test loop, so each page draws at least one row; ItemsImpresos must
            ' stay within the grid's rows, and maximoTotal bounds it.
            Do

                posX = 20
                If VerNumeroFila = True Then
                    posX = posX + 10
                    Using fntnum As New System.Drawing.Font("Arial", nfontsize1 - 2, FontStyle.Regular)
                        ' The printed row number is one-based: grid row 0 shows as 1.
                        ev.Graphics.DrawString(ItemsImpresos + 1, fntnum, _
                                                     Brushes.Gray, posX, (posY + 1), fmtDerecha)
                    End Using
                End If

                For col = 0 To ii

                    posX += mcurrent(col)
                    rectfinal = New Rectangle(CInt(posX), CInt(posY),
                                              msizes(col), _
                                              CInt(fuenteTabla.GetHeight(ev.Graphics)))

                    If maligment(col) = 0 Then
                        ev.Graphics.DrawString(Objjt.Item(matrices(col), ItemsImpresos).Value, fuenteTabla, _
                                            Brushes.Black, rectfinal, fmtIzquierda)
                    Else
                        ev.Graphics.DrawString(Objjt.Item(matrices(col), ItemsImpresos).Value, fuenteTabla, _
                                          Brushes.Black, rectfinal, fmtDerecha)
                    End If

                Next
                ' The index advances after the whole row is drawn, and Y moves down by one line
                ' height plus 1.
                ItemsImpresos += 1
                posY += (fuenteTabla.GetHeight(ev.Graphics) + 1)

            Loop Until posY >= ev.MarginBounds.Bottom - 20 _
            OrElse Not ItemsImpresos < maximoTotal + 1

            ' The loop has passed maximoTotal, for example after drawing row index 4 when
            ' maximoTotal is 4, so this is the last page and it gets the totals.
            If Not ItemsImpresos < maximoTotal + 1 Then
                posX = 20
                ItemsImpresos = 0

                ev.Graphics.DrawLine(Pens.Gray, posX, posY, ev.MarginBounds.Width + 160, posY)
                posY += 2

                fuenteTabla.Dispose()
                fuenteTabla = New System.Drawing.Font("Arial", nfontsize2, FontStyle.Bold)
                ii = UBound(mtotales)
                For col = 0 To ii
                    ' The totals X restarts at 20 and adds the mcurr_tot steps, without the 10
                    ' shift used for row numbers.
                    posX += mcurr_tot(col)
                    ev.Graphics.DrawString(mtotales(col), fuenteTabla, _
                                            Brushes.Black, posX, posY, fmtDerecha)
                Next

                posX = 20
                posY += (fuenteTabla.GetHeight(ev.Graphics) + 2)
                posY += fuenteTabla.GetHeight(ev.Graphics)
                ' The footer sits 20 below the bottom margin, so it appears at the same height on
                ' every page whatever the row count.
                Using fntpie As New System.Drawing.Font("Arial", 6, FontStyle.Regular)
                    ev.Graphics.DrawString(SoftName & " Versión " & localVert & " Soluciones Profesionales en Software Administrativo Comercial y Especializado.  Visitenos en www.dordabex.example", fntpie, _
                                                     Brushes.Black, posX, (ev.MarginBounds.Bottom + 20))
                End Using
                ' Both counters return to their start so a repeat run of the same document, such
                ' as printing after a preview, begins at row 0 and page 1.
                ItemsImpresos = 0
                PAGE1 = 1
                ev.HasMorePages = False

            Else
                ' A row area that fills up before the last row ends the page with a continuation
                ' notice below the last drawn row.
                posX = 20
                posY += fuenteTabla.GetHeight(ev.Graphics)

                ev.Graphics.DrawString("Continua en la siguiente pagina ... ", _
                                                      fuenteTabla, _
                                                      Brushes.Black, posX, posY)
                posY += fuenteTabla.GetHeight(ev.Graphics)
                Using fntpie As New System.Drawing.Font("Arial", 6, FontStyle.Regular)
                    ev.Graphics.DrawString(SoftName & " Versión " & localVert & " Soluciones Profesionales en Software Administrativo Comercial y Especializado.  Visitenos en www.dordabex.example", fntpie, _
                                                     Brushes.Black, posX, (ev.MarginBounds.Bottom + 20))
                End Using
                PAGE1 += 1

                ' Setting HasMorePages makes the framework raise PrintPage again, which resumes
                ' from the ItemsImpresos value kept in the field.
                ev.HasMorePages = True
            End If
            drwfont.Dispose()
            fuenteTabla.Dispose()
            Return True
        Catch ex As Exception
            ' The error is shown and the job ends on this page. The counters are reset as on the
            ' last page, so a later print of the same document starts again from row 0.
            MessageBox.Show(ex.Message, "Error de Impresión " & Err.Number, _
                        MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            ItemsImpresos = 0
            PAGE1 = 1
            ev.HasMorePages = False
            Return False
        End Try
    End Function

End Class
