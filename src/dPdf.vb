' Builds three PDF reports with iTextSharp from data handed in by callers: a product listing and a
' quote, both read from a DataGridView's cells, and a service-order receipt read from one
' tab-separated string. Each report method opens an A4 document with zero margins on a FileStream
' it creates. It draws every string at absolute coordinates on the writer's direct content while
' moving a y cursor down the page, then closes the document and stream and returns True. On any
' exception inside the Try, the partly written file is deleted if it exists and False is returned.
' Company details and the logo path come from shared values outside this class, and ReplaceModo
' swaps three receipt headings when ModoTrabajo is 1.
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports System


Public Class dPdf
    Dim maxItems As Integer
    ''' <summary>
    ''' Writes a product listing of the grid passed as Obji to NombreArchivo. id1 to id7 are the x
    ''' positions in points of the seven printed columns. The first four texts are left-aligned at
    ''' their x, while price, stock and Tip are right-aligned so they end at their x.
    ''' </summary>
    Friend Function ListadosEnPDF(ByVal NombreArchivo As String, ByVal Obji As Object, ByVal ititulo As String, ByVal ititulo1 As String, ByVal iforma As Short, ByVal id1 As Short, ByVal id2 As Short, ByVal id3 As Short, ByVal id4 As Short, ByVal id5 As Short, ByVal id6 As Short, ByVal id7 As Short, ByVal id8 As Short, ByVal id9 As Short, ByVal id10 As Short, ByVal id11 As Short, ByVal ch1 As Boolean) As Boolean
        ' Margins are zero and nothing here uses the document flow: all text is drawn at absolute
        ' coordinates on the direct content, and the logo is placed with SetAbsolutePosition.
        Dim myDocument As New Document(PageSize.A4, 0, 0, 0, 0)
        Dim myWriter As PdfWriter, salida As System.IO.FileStream
        Dim content As PdfContentByte
        Dim fuenteNormal As BaseFont
        Dim posY As Integer
        Dim TotalReg As Integer ''Total de Registros por Pagina
        Dim DGV1 As System.Windows.Forms.DataGridView


        Dim Rowsel As Integer
        ' CType throws InvalidCastException for anything that is not a DataGridView. This line
        ' runs before the Try, so that exception reaches the caller instead of producing False.
        DGV1 = CType(Obji, DataGridView)
        Dim pagina As Integer = 1

        Try

            ' FileMode.Create overwrites an existing file of the same name, and FileShare.None
            ' keeps other handles off it until salida is closed.
            salida = New System.IO.FileStream(NombreArchivo, System.IO.FileMode.Create, System.IO.FileAccess.Write, System.IO.FileShare.None)
            myWriter = PdfWriter.GetInstance(myDocument, salida)
            myDocument.Open()

            content = myWriter.DirectContent

            myDocument.NewPage()

            ' Text operators sit between BeginText and EndText. This block stays open for the
            ' whole page and is closed before each page break and at the end.
            content.BeginText()


            ' TotalReg counts the rows drawn on the current page and drives the page breaks in the
            ' loop.
            TotalReg = 0
            ' posY is the current y position in points. It starts at the A4 height of 842, and each
            ' line subtracts its own spacing before drawing.
            posY = PageSize.A4.Height


            ' Only the BaseFont of this Helvetica font is kept. The size given to GetFont does not
            ' matter, because every draw sets its size through SetFontAndSize.
            fuenteNormal = FontFactory.GetFont(FontFactory.HELVETICA, 12, Font.NORMAL).BaseFont


            content.SetFontAndSize(fuenteNormal, 12)
            content.SetColorFill(iTextSharp.text.BaseColor.BLACK)
            ' The company name goes on the first line at y=822, and the logo and page number are
            ' positioned from this same y.
            posY = posY - 20
            content.ShowTextAligned(PdfContentByte.ALIGN_LEFT, NombreEmpresa.ToString, 20, posY, 0)


            ' The logo path is RutaMain, Empfolder and Serv\logo.jpg concatenated with no
            ' separator added, so any backslash between them must already be part of those values.
            ' If no file is there, the header is drawn without a logo.
            If My.Computer.FileSystem.FileExists(RutaMain.ToString & Empfolder & "Serv\logo.jpg") Then
                Dim jpg As iTextSharp.text.Image = iTextSharp.text.Image.GetInstance(RutaMain.ToString & Empfolder & "Serv\logo.jpg")
                ' The lower-left corner goes 60 points below the name line, and the image is
                ' stretched to 80 by 80 points whatever its proportions. With posY at 822 it
                ' covers y 762 to 842, the top edge of the page.
                jpg.SetAbsolutePosition(500, posY - 60)
                jpg.ScaleAbsoluteHeight(80)
                jpg.ScaleAbsoluteWidth(80)
                myDocument.Add(jpg)
            End If

            content.SetFontAndSize(fuenteNormal, 7)
            ' Right-aligned at x=490, so the page number ends just left of the logo, which starts
            ' at x=500.
            content.ShowTextAligned(PdfContentByte.ALIGN_RIGHT, "Pagina " & pagina, 490, posY, 0)

            posY = posY - 10
            content.SetFontAndSize(fuenteNormal, 7)
            content.ShowTextAligned(PdfContentByte.ALIGN_LEFT, RifEmpresa.ToString, 20, posY, 0)
            ' Today.Date is turned into text with the current culture's date format.
            content.ShowTextAligned(PdfContentByte.ALIGN_RIGHT, Today.Date, 490, posY, 0)

            posY = posY - 15
            content.SetFontAndSize(fuenteNormal, 6)
            content.ShowTextAligned(PdfContentByte.ALIGN_LEFT, DirEmpresa.ToString, 20, posY, 0)
            posY = posY - 10
            content.ShowTextAligned(PdfContentByte.ALIGN_LEFT, TelEmpresa.ToString, 20, posY, 0)
            ' After this 30-point gap the title sits at y=757, just below the logo's lower edge at
            ' 762.
            posY = posY - 30

            content.SetFontAndSize(fuenteNormal, 10)
            content.SetColorFill(iTextSharp.text.BaseColor.BLUE)
            content.ShowTextAligned(PdfContentByte.ALIGN_LEFT, "LISTADO DE PRODUCTOS ", 20, posY, 0)


            content.SetColorFill(iTextSharp.text.BaseColor.BLACK)
            posY = posY - 20
            content.SetFontAndSize(fuenteNormal, 7)

            ' The header labels use the same x values and alignments as the row cells below, so
            ' each label lines up with its column.
            content.ShowTextAligned(PdfContentByte.ALIGN_LEFT, "Codigo", id1, posY, 0)
            content.ShowTextAligned(PdfContentByte.ALIGN_LEFT, "Ref.", id2, posY, 0)
            content.ShowTextAligned(PdfContentByte.ALIGN_LEFT, "Descripción", id3, posY, 0)
            content.ShowTextAligned(PdfContentByte.ALIGN_LEFT, "Departamentos", id4, posY, 0)
            content.ShowTextAligned(PdfContentByte.ALIGN_RIGHT, "Precio", id5, posY, 0)
            content.ShowTextAligned(PdfContentByte.ALIGN_RIGHT, "Stock", id6, posY, 0)
            content.ShowTextAligned(PdfContentByte.ALIGN_RIGHT, "Tip", id7, posY, 0)

            ' With this header, the first data row on the first page lands at y=722.
            posY = posY - 15

            content.SetFontAndSize(fuenteNormal, 7)

            ' The loop bound is evaluated once, when the loop starts. With zero rows the loop body
            ' never runs, and the page has only the header and the closing lines.
            For Rowsel = 0 To DGV1.RowCount - 1

                ' Grid columns 0 to 3 are cut with Left to 15, 12, 75 and 15 characters, which
                ' limits how far each one runs toward the next column's x. The last three printed
                ' cells come from grid columns 7, 6 and 12 and are printed whole.
                content.ShowTextAligned(PdfContentByte.ALIGN_LEFT, Left(DGV1.Item(0, Rowsel).Value, 15), id1, posY, 0)

                content.ShowTextAligned(PdfContentByte.ALIGN_LEFT, Left(DGV1.Item(1, Rowsel).Value, 12), id2, posY, 0)

                content.ShowTextAligned(PdfContentByte.ALIGN_LEFT, Left(DGV1.Item(2, Rowsel).Value, 75), id3, posY, 0)

                content.ShowTextAligned(PdfContentByte.ALIGN_LEFT, Left(DGV1.Item(3, Rowsel).Value, 15), id4, posY, 0)
                'Precio
                content.ShowTextAligned(PdfContentByte.ALIGN_RIGHT, (DGV1.Item(7, Rowsel).Value), id5, posY, 0)
                'Stock
                content.ShowTextAligned(PdfContentByte.ALIGN_RIGHT, (DGV1.Item(6, Rowsel).Value), id6, posY, 0)

                'Tip
                content.ShowTextAligned(PdfContentByte.ALIGN_RIGHT, (DGV1.Item(12, Rowsel).Value), id7, posY, 0)

                ' Each row takes 10 points.
                posY = posY - 10
                ' TotalReg is tested before it is incremented, so the break follows the row drawn
                ' while it was 60, which is row 61 on the first page. After the reset to 0, the
                ' increment below makes it 1, so every later page holds 60 rows. The test also
                ' fires after the last row, which then leaves a page with only a header above the
                ' closing lines. With 61 rows on page one, the cursor reaches 722 - 610 = 112,
                ' leaving room for the two notes at 92 and 72.
                If TotalReg = 60 Then

                    posY = posY - 20
                    content.ShowTextAligned(PdfContentByte.ALIGN_LEFT, "Continua en la siguiente pagina ... ", id1, posY, 0)
                    content.ShowTextAligned(PdfContentByte.ALIGN_LEFT, "Gisin 3 - Sistemas DordaBex Versión Facturación,  Impreso el " & Today.Date, id1, posY - 20, 0)
                    ' The text block is closed before NewPage and reopened after it, so each page
                    ' gets its own balanced text block.
                    content.EndText()

                    myDocument.NewPage()
                    content.BeginText()

                    TotalReg = 0


                    ' The page number and cursor restart here. The header below repeats the first
                    ' page's layout at the same positions.
                    pagina = pagina + 1
                    posY = PageSize.A4.Height


                    content.SetFontAndSize(fuenteNormal, 12)
                    content.SetColorFill(iTextSharp.text.BaseColor.BLACK)
                    posY = posY - 20
                    content.ShowTextAligned(PdfContentByte.ALIGN_LEFT, NombreEmpresa.ToString, 20, posY, 0)


                    ' Each page gets its own logo image, read again from the file.
                    If My.Computer.FileSystem.FileExists(RutaMain.ToString & Empfolder & "Serv\logo.jpg") Then
                        Dim jpg As iTextSharp.text.Image = iTextSharp.text.Image.GetInstance(RutaMain.ToString & Empfolder & "Serv\logo.jpg")
                        jpg.SetAbsolutePosition(500, posY - 60)
                        jpg.ScaleAbsoluteHeight(80)
                        jpg.ScaleAbsoluteWidth(80)
                        myDocument.Add(jpg)
                    End If

                    content.SetFontAndSize(fuenteNormal, 7)
                    content.ShowTextAligned(PdfContentByte.ALIGN_RIGHT, "Pagina " & pagina, 490, posY, 0)
                    posY = posY - 10
                    content.SetFontAndSize(fuenteNormal, 7)
                    content.ShowTextAligned(PdfContentByte.ALIGN_LEFT, RifEmpresa.ToString, 20, posY, 0)
                    content.ShowTextAligned(PdfContentByte.ALIGN_RIGHT, Today.Date, 490, posY, 0)

                    posY = posY - 15
                    content.SetFontAndSize(fuenteNormal, 6)
                    content.ShowTextAligned(PdfContentByte.ALIGN_LEFT, DirEmpresa.ToString, 20, posY, 0)
                    posY = posY - 10
                    content.ShowTextAligned(PdfContentByte.ALIGN_LEFT, TelEmpresa.ToString, 20, posY, 0)
                    posY = posY - 30

                    content.SetFontAndSize(fuenteNormal, 10)
                    content.SetColorFill(iTextSharp.text.BaseColor.BLUE)
                    content.ShowTextAligned(PdfContentByte.ALIGN_LEFT, "LISTADO DE PRODUCTOS ", 20, posY, 0)


                    content.SetColorFill(iTextSharp.text.BaseColor.BLACK)
                    posY = posY - 20
                    content.SetFontAndSize(fuenteNormal, 7)

                    content.ShowTextAligned(PdfContentByte.ALIGN_LEFT, "Codigo", id1, posY, 0)
                    content.ShowTextAligned(PdfContentByte.ALIGN_LEFT, "Ref.", id2, posY, 0)
                    content.ShowTextAligned(PdfContentByte.ALIGN_LEFT, "Descripción", id3, posY, 0)
                    content.ShowTextAligned(PdfContentByte.ALIGN_LEFT, "Departamentos", id4, posY, 0)
                    content.ShowTextAligned(PdfContentByte.ALIGN_RIGHT, "Precio", id5, posY, 0)
                    content.ShowTextAligned(PdfContentByte.ALIGN_RIGHT, "Stock", id6, posY, 0)
                    content.ShowTextAligned(PdfContentByte.ALIGN_RIGHT, "Tip", id7, posY, 0)

                    posY = posY - 15

                    content.SetFontAndSize(fuenteNormal, 7)

                End If

                ' This count comes after the break test; see the page-break rule above.
                TotalReg = TotalReg + 1
            Next

            content.SetColorFill(iTextSharp.text.BaseColor.BLUE)
            ' The dashes are drawn 20 points below the cursor. After the 10-point step, the footer
            ' goes another 10 points below them, so neither line moves posY further.
            content.ShowTextAligned(PdfContentByte.ALIGN_LEFT, "  --------------------", id1, posY - 20, 0)


            posY = posY - 10
            content.SetColorFill(iTextSharp.text.BaseColor.BLACK)

            content.ShowTextAligned(PdfContentByte.ALIGN_LEFT, "Gisin3 - Sistemas DordaBex Versión Facturación,  Impreso el " & Today.Date, id1, posY - 20, 0)

            ' The closing order is: end the text block, flush the writer, close the document
            ' (which writes the rest of the PDF), then close the stream.
            content.EndText()
            myWriter.Flush()
            myDocument.Close()
            salida.Close()

            Return True

        Catch e As Exception
            ' The output stream is closed before the delete so the stream opened with
            ' FileShare.None is released. Otherwise the delete would find the file still in use.
            If System.IO.File.Exists(NombreArchivo) Then
                If myDocument.IsOpen Then
                    salida.Close()
                End If
                System.IO.File.Delete(NombreArchivo)
            End If
            ' No exception details leave this method; callers only see False.
            Return False
        Finally
            ' This runs on both return paths. It only clears references and closes nothing.
            content = Nothing
            myWriter = Nothing
            myDocument = Nothing
        End Try

    End Function
    ''' <summary>
    ''' Writes a quote for the grid passed as Obji. The client block comes from clinti, cii, diri,
    ''' tili and vendedor, the item rows from grid columns 0 to 5, and the totals from SubTotal and
    ''' bea. FechaEmite is printed as given on every page. The file handling, the True or False
    ''' result and the deletion on failure work as in ListadosEnPDF.
    ''' </summary>
    Friend Function PDFPresupuesto(ByVal NombreArchivo As String, ByVal det_Pago As String, ByVal Obji As Object, ByVal SubTotal As Double, _
                              ByVal MontoApagar As Double, ByVal prdes As Double, ByVal Tot_Desc As Double, ByVal prRec As Double, _
                              ByVal Tot_Recargo As Double, ByVal Cond_pago As Boolean, ByVal clinti As String, ByVal cii As String, _
                              ByVal diri As String, ByVal tili As String, ByVal FechaEmite As String, ByVal FechaVence As String, _
                              ByVal vendedor As String, ByVal Transporte As String, ByVal CajasBul As String, ByVal OtroLoco As String, _
                              ByVal Mipago As Double, ByVal mensajeNuevo As String, ByVal PedNum As Integer, _
                              ByVal b1a As Double, ByVal b2a As Double, ByVal b3a As Double, ByVal bea As Double, _
                              ByVal i1a As Double, ByVal i2a As Double, ByVal i3a As Double, Optional ByVal chupe As Boolean = False) As Boolean

        Dim myDocument As New Document(PageSize.A4, 0, 0, 0, 0)
        Dim myWriter As PdfWriter, salida As System.IO.FileStream
        Dim content As PdfContentByte
        Dim fuenteNormal As BaseFont
        Dim fuenteNegrita As BaseFont
        Dim posY As Integer
        Dim TotalReg As Integer ''Total de Registros por Pagina
        Dim DGV1 As System.Windows.Forms.DataGridView


        Dim Rowsel As Integer
        ' CType runs before the Try, so a non-grid Obji throws to the caller instead of producing
        ' False.
        DGV1 = CType(Obji, DataGridView)
        Dim pagina As Integer = 1

        Try
            salida = New System.IO.FileStream(NombreArchivo, System.IO.FileMode.Create, System.IO.FileAccess.Write, System.IO.FileShare.None)
            myWriter = PdfWriter.GetInstance(myDocument, salida)
            myDocument.Open()
            content = myWriter.DirectContent

            myDocument.NewPage()

            content.BeginText()


            TotalReg = 0
            posY = PageSize.A4.Height

            fuenteNormal = FontFactory.GetFont(FontFactory.HELVETICA, 12, Font.NORMAL).BaseFont
            ' A bold BaseFont is loaded beside the normal one and used for the title, labels and
            ' column headers.
            fuenteNegrita = FontFactory.GetFont(FontFactory.HELVETICA, 12, Font.BOLD).BaseFont

            content.SetFontAndSize(fuenteNormal, 12)
            content.SetColorFill(iTextSharp.text.BaseColor.BLACK)
            posY = posY - 20
            content.ShowTextAligned(PdfContentByte.ALIGN_LEFT, NombreEmpresa.ToString, 20, posY, 0)


            If My.Computer.FileSystem.FileExists(RutaMain.ToString & Empfolder & "Serv\logo.jpg") Then
                Dim jpg As iTextSharp.text.Image = iTextSharp.text.Image.GetInstance(RutaMain.ToString & Empfolder & "Serv\logo.jpg")
                ' Same logo placement as in the listing: 80 by 80 points, lower-left corner 60
                ' points below the name line.
                jpg.SetAbsolutePosition(500, posY - 60)
                jpg.ScaleAbsoluteHeight(80)
                jpg.ScaleAbsoluteWidth(80)
                myDocument.Add(jpg)
            End If

            content.SetFontAndSize(fuenteNormal, 7)
            posY = posY - 10
            content.ShowTextAligned(PdfContentByte.ALIGN_LEFT, RifEmpresa.ToString, 20, posY, 0)
            posY = posY - 12
            content.SetFontAndSize(fuenteNormal, 6)
            content.ShowTextAligned(PdfContentByte.ALIGN_LEFT, DirEmpresa.ToString, 20, posY, 0)

            posY = posY - 10
            content.ShowTextAligned(PdfContentByte.ALIGN_LEFT, TelEmpresa.ToString, 20, posY, 0)

            posY = posY - 20

            content.SetFontAndSize(fuenteNegrita, 14)
            content.SetColorFill(iTextSharp.text.BaseColor.BLUE)
            ' The title starts at x=100 on the same line as the date, which is right-aligned to
            ' end at x=490.
            content.ShowTextAligned(PdfContentByte.ALIGN_LEFT, "Presupuesto", 100, posY, 0)

            content.SetColorFill(iTextSharp.text.BaseColor.BLACK)

            content.SetFontAndSize(fuenteNegrita, 7)
            content.ShowTextAligned(PdfContentByte.ALIGN_RIGHT, "Fecha: " & FechaEmite, 490, posY, 0)

            posY = posY - 15
            content.ShowTextAligned(PdfContentByte.ALIGN_RIGHT, "Pagina " & pagina, 490, posY, 0)

            posY = posY - 15

            content.ShowTextAligned(PdfContentByte.ALIGN_LEFT, "Cliente:", 20, posY, 0)
            content.ShowTextAligned(PdfContentByte.ALIGN_LEFT, clinti, 80, posY, 0)

            posY = posY - 15
            ' IDPAIS supplies the label printed in front of the client's identification from cii.
            content.ShowTextAligned(PdfContentByte.ALIGN_LEFT, IDPAIS.ToString & ":", 20, posY, 0)
            content.ShowTextAligned(PdfContentByte.ALIGN_LEFT, cii, 80, posY, 0)


            ' In VB, comparing a String with Nothing treats Nothing as an empty string, so both
            ' Nothing and "" skip the phone pair. The same holds for vendedor below, and both
            ' pairs share the identification line.
            If tili <> Nothing Then
                content.ShowTextAligned(PdfContentByte.ALIGN_LEFT, "Telefono:", 150, posY, 0)
                content.ShowTextAligned(PdfContentByte.ALIGN_LEFT, tili, 210, posY, 0)
            End If


            If vendedor <> Nothing Then
                content.ShowTextAligned(PdfContentByte.ALIGN_LEFT, "Vendedor:", 350, posY, 0)
                content.ShowTextAligned(PdfContentByte.ALIGN_LEFT, vendedor, 420, posY, 0)
            End If

            posY = posY - 15
            content.ShowTextAligned(PdfContentByte.ALIGN_LEFT, "Dirección:", 20, posY, 0)
            content.ShowTextAligned(PdfContentByte.ALIGN_LEFT, diri, 80, posY, 0)

            posY = posY - 20

            ' Cantidad and the three money columns are right-aligned at 55, 450, 520 and 550, and
            ' the row cells use the same x values. Mone and IVAPAIS supply the currency text and
            ' the tax column label.
            content.SetFontAndSize(fuenteNegrita, 8)
            content.ShowTextAligned(PdfContentByte.ALIGN_RIGHT, "Cantidad", 55, posY, 0)
            content.ShowTextAligned(PdfContentByte.ALIGN_LEFT, "Codigo", 70, posY, 0)
            content.ShowTextAligned(PdfContentByte.ALIGN_LEFT, "Descripción", 140, posY, 0)
            content.ShowTextAligned(PdfContentByte.ALIGN_RIGHT, "Precio " & Mone.ToString, 450, posY, 0)
            content.ShowTextAligned(PdfContentByte.ALIGN_RIGHT, "Sub Total " & Mone.ToString, 520, posY, 0)
            content.ShowTextAligned(PdfContentByte.ALIGN_RIGHT, IVAPAIS.ToString, 550, posY, 0)
            ' With the first-page header, the first row lands at y=675.
            posY = posY - 15

            content.SetFontAndSize(fuenteNormal, 7)

            ' The bound is read once, at loop start. With zero rows nothing is drawn here, and the
            ' totals block still follows.
            For Rowsel = 0 To DGV1.RowCount - 1

                ' Grid columns 0 to 2 are cut to 15, 12 and 75 characters. Columns 3 to 5 are
                ' printed whole and right-aligned, in whatever text form the cell values convert
                ' to.
                content.ShowTextAligned(PdfContentByte.ALIGN_RIGHT, Left(DGV1.Item(0, Rowsel).Value, 15), 55, posY, 0)
                content.ShowTextAligned(PdfContentByte.ALIGN_LEFT, Left(DGV1.Item(1, Rowsel).Value, 12), 70, posY, 0)
                content.ShowTextAligned(PdfContentByte.ALIGN_LEFT, Left(DGV1.Item(2, Rowsel).Value, 75), 140, posY, 0)

                content.ShowTextAligned(PdfContentByte.ALIGN_RIGHT, (DGV1.Item(3, Rowsel).Value), 450, posY, 0)
                content.ShowTextAligned(PdfContentByte.ALIGN_RIGHT, (DGV1.Item(4, Rowsel).Value), 520, posY, 0)
                content.ShowTextAligned(PdfContentByte.ALIGN_RIGHT, (DGV1.Item(5, Rowsel).Value), 550, posY, 0)

                posY = posY - 10

                ' Same break rule as in ListadosEnPDF with 30 in place of 60. The first page holds
                ' 31 rows and each later page 30, and a page with only a header appears when the
                ' last row triggers the break.
                If TotalReg = 30 Then

                    posY = posY - 20
                    content.ShowTextAligned(PdfContentByte.ALIGN_LEFT, "Continua en la siguiente pagina ... ", 20, posY, 0)
                    content.ShowTextAligned(PdfContentByte.ALIGN_LEFT, "Gisin 3 - Sistemas DordaBex Versión Facturación,  Impreso el " & Today.Date, 20, posY - 20, 0)
                    content.EndText()

                    myDocument.NewPage()
                    content.BeginText()

                    TotalReg = 0


                    pagina = pagina + 1
                    posY = PageSize.A4.Height


                    ' Continuation pages carry only the date, page number and column headers, with
                    ' no company name, logo or client block. Their first row lands at y =
                    ' 842-20-15-20-15 = 772.
                    content.SetColorFill(iTextSharp.text.BaseColor.BLACK)
                    posY = posY - 20

                    content.SetFontAndSize(fuenteNegrita, 7)
                    content.ShowTextAligned(PdfContentByte.ALIGN_RIGHT, "Fecha: " & FechaEmite, 490, posY, 0)
                    posY = posY - 15
                    content.ShowTextAligned(PdfContentByte.ALIGN_RIGHT, "Pagina " & pagina, 490, posY, 0)
                    posY = posY - 20
                    content.SetFontAndSize(fuenteNegrita, 8)
                    content.ShowTextAligned(PdfContentByte.ALIGN_RIGHT, "Cantidad", 55, posY, 0)
                    content.ShowTextAligned(PdfContentByte.ALIGN_LEFT, "Codigo", 70, posY, 0)
                    content.ShowTextAligned(PdfContentByte.ALIGN_LEFT, "Descripción", 140, posY, 0)
                    content.ShowTextAligned(PdfContentByte.ALIGN_RIGHT, "Precio " & Mone.ToString, 450, posY, 0)
                    content.ShowTextAligned(PdfContentByte.ALIGN_RIGHT, "Sub Total " & Mone.ToString, 520, posY, 0)
                    content.ShowTextAligned(PdfContentByte.ALIGN_RIGHT, IVAPAIS.ToString, 550, posY, 0)
                    posY = posY - 15

                    content.SetFontAndSize(fuenteNormal, 7)

                End If
                TotalReg = TotalReg + 1
            Next

            ' Skips 15 points for each row the last page lacks below 30, so the totals sit lower
            ' when there are few rows. TotalReg equals the row count on the first page, or one
            ' more than the rows on a later page, because the break resets it to 0 before the
            ' increment. Example: 10 rows on page one leave posY at 675-100 = 575, and
            ' 575-(30-10)*15 = 275 is where the item count goes. With no rows it is 675-450 = 225.
            posY = posY - ((30 - TotalReg) * 15)

            ' & binds more loosely than -, so this prints the grid's RowCount minus one: with 5
            ' rows it reads Total Items 4.
            content.ShowTextAligned(PdfContentByte.ALIGN_LEFT, "Total Items " & DGV1.RowCount - 1, 20, posY, 0)

            content.SetFontAndSize(fuenteNormal, 9)
            posY = posY - 20
            content.ShowTextAligned(PdfContentByte.ALIGN_LEFT, "SUB TOTAL: ", 250, posY, 0)
            ' The #,##0.00 format gives two decimals and thousands grouping, with separators from
            ' the current culture. Under an English culture, 1234.5 prints as 1,234.50.
            content.ShowTextAligned(PdfContentByte.ALIGN_RIGHT, Format(SubTotal, "#,##0.00"), 550, posY, 0)

            posY = posY - 20
            content.ShowTextAligned(PdfContentByte.ALIGN_LEFT, "TOTAL EXENTO: ", 250, posY, 0)
            ' bea is printed as the exempt total with the same format and right edge as the
            ' subtotal.
            content.ShowTextAligned(PdfContentByte.ALIGN_RIGHT, Format(bea, "#,##0.00"), 550, posY, 0)

            posY = posY - 20

            content.EndText()
            myWriter.Flush()
            myDocument.Close()
            salida.Close()

            Return True

        Catch e As Exception
            If System.IO.File.Exists(NombreArchivo) Then
                If myDocument.IsOpen Then
                    salida.Close()
                End If
                System.IO.File.Delete(NombreArchivo)
            End If
            Return False
        Finally
            content = Nothing
            myWriter = Nothing
            myDocument = Nothing
        End Try
    End Function
    ''' <summary>
    ''' Writes a one-page service-order receipt from DETPAGO, a tab-separated record. Its fields
    ''' hold the order number, date, client, phone, equipment, serial, reported fault, component
    ''' summary and seven conditions, plus in field 16 a second client text appended after the name.
    ''' An image produced by Code128_CharacterSetB from the order number goes at the foot of the
    ''' page.
    ''' </summary>
    Friend Function PDFRecibo(ByVal NombreArchivo As String, ByVal DETPAGO As String) As Boolean
        Dim myDocument As New Document(PageSize.A4, 0, 0, 0, 0)
        Dim myWriter As PdfWriter, salida As System.IO.FileStream
        Dim content As PdfContentByte
        Dim fuenteNormal As BaseFont
        Dim fuenteNegrita As BaseFont
        Dim posY As Integer
        Dim TotalReg As Integer ''Total de Registros por Pagina
        Dim im As iTextSharp.text.Image


        Dim pagina As Integer = 1

        Dim campos() As String
        ' campos has exactly as many entries as DETPAGO has tab-separated fields. Fields 0 to 16
        ' are read below. With fewer fields the indexing throws inside the Try, the partial file
        ' is deleted and False is returned.
        campos = Split(DETPAGO, Chr(9))
        Try
            salida = New System.IO.FileStream(NombreArchivo, System.IO.FileMode.Create, System.IO.FileAccess.Write, System.IO.FileShare.None)
            myWriter = PdfWriter.GetInstance(myDocument, salida)
            myDocument.Open()
            content = myWriter.DirectContent

            myDocument.NewPage()

            content.BeginText()


            TotalReg = 0
            posY = PageSize.A4.Height

            fuenteNormal = FontFactory.GetFont(FontFactory.HELVETICA, 12, Font.NORMAL).BaseFont
            fuenteNegrita = FontFactory.GetFont(FontFactory.HELVETICA, 12, Font.BOLD).BaseFont

            content.SetFontAndSize(fuenteNegrita, 12)
            content.SetColorFill(iTextSharp.text.BaseColor.BLACK)
            posY = posY - 20
            content.ShowTextAligned(PdfContentByte.ALIGN_LEFT, NombreEmpresa.ToString, 20, posY, 0)

            If My.Computer.FileSystem.FileExists(RutaMain.ToString & Empfolder & "Serv\logo.jpg") Then
                Dim jpg As iTextSharp.text.Image = iTextSharp.text.Image.GetInstance(RutaMain.ToString & Empfolder & "Serv\logo.jpg")
                ' Here the logo is placed 70 points below the name line, lower than in the other
                ' two reports, so it covers y 752 to 832.
                jpg.SetAbsolutePosition(500, posY - 70)
                jpg.ScaleAbsoluteHeight(80)
                jpg.ScaleAbsoluteWidth(80)
                myDocument.Add(jpg)
            End If

            content.SetFontAndSize(fuenteNormal, 7)
            posY = posY - 10
            ' IDPAIS is printed as a label in front of RifEmpresa.
            content.ShowTextAligned(PdfContentByte.ALIGN_LEFT, IDPAIS.ToString & " " & RifEmpresa.ToString, 20, posY, 0)
            posY = posY - 10
            content.SetFontAndSize(fuenteNormal, 6)
            content.ShowTextAligned(PdfContentByte.ALIGN_LEFT, DirEmpresa.ToString, 20, posY, 0)

            posY = posY - 10
            content.ShowTextAligned(PdfContentByte.ALIGN_LEFT, TelEmpresa.ToString, 20, posY, 0)

            posY = posY - 20

            content.SetFontAndSize(fuenteNegrita, 14)
            content.SetColorFill(iTextSharp.text.BaseColor.BLUE)
            posY = posY - 20
            ' Val reads the leading number of field 0, and the 000000 format pads it to six
            ' digits. "42" prints as Nº 000042, and text with no leading digits gives 000000.
            content.ShowTextAligned(PdfContentByte.ALIGN_LEFT, "Orden de Servicio  Nº " & Format(Val(campos(0)), "000000"), 30, posY, 0)
            content.SetColorFill(iTextSharp.text.BaseColor.BLACK)
            posY = posY - 30
            content.SetFontAndSize(fuenteNegrita, 10)
            content.ShowTextAligned(PdfContentByte.ALIGN_LEFT, "Fecha de Orden: " & campos(1), 30, posY, 0)

            posY = posY - 20
            content.SetFontAndSize(fuenteNegrita, 10)
            content.ShowTextAligned(PdfContentByte.ALIGN_LEFT, "Cliente: ", 30, posY, 0)

            posY = posY - 20
            content.SetFontAndSize(fuenteNormal, 8)
            ' The name and field 16 are joined with a comma and cut to 100 characters.
            content.ShowTextAligned(PdfContentByte.ALIGN_LEFT, Left(campos(2) & ", " & campos(16), 100), 40, posY, 0)
            posY = posY - 15
            content.ShowTextAligned(PdfContentByte.ALIGN_LEFT, "Teléfono: " & campos(3), 40, posY, 0)

            posY = posY - 20
            content.SetFontAndSize(fuenteNegrita, 10)
            ' When ModoTrabajo is 1, ReplaceModo swaps this heading and the two section headings
            ' below for other wording.
            content.ShowTextAligned(PdfContentByte.ALIGN_LEFT, ReplaceModo("Equipo"), 30, posY, 0)
            posY = posY - 20
            content.SetFontAndSize(fuenteNormal, 8)
            content.ShowTextAligned(PdfContentByte.ALIGN_LEFT, campos(4), 40, posY, 0)

            posY = posY - 20
            content.SetFontAndSize(fuenteNegrita, 10)
            content.ShowTextAligned(PdfContentByte.ALIGN_LEFT, "Serial: ", 30, posY, 0)
            posY = posY - 20
            content.SetFontAndSize(fuenteNormal, 8)
            content.ShowTextAligned(PdfContentByte.ALIGN_LEFT, campos(5), 40, posY, 0)

            posY = posY - 20

            posY = posY - 10
            content.SetFontAndSize(fuenteNegrita, 10)
            content.ShowTextAligned(PdfContentByte.ALIGN_LEFT, ReplaceModo("Falla Reportada"), 30, posY, 0)
            posY = posY - 20
            content.SetFontAndSize(fuenteNormal, 10)
            ' Field 6 is shown on at most two lines of 125 characters. Mid returns an empty string
            ' when the text is shorter than 126 characters, so the second line is then blank, and
            ' nothing past character 250 is printed.
            content.ShowTextAligned(PdfContentByte.ALIGN_LEFT, Left(campos(6), 125), 40, posY, 0)
            posY = posY - 15
            content.ShowTextAligned(PdfContentByte.ALIGN_LEFT, Mid(campos(6), 126, 125), 40, posY, 0)

            posY = posY - 15
            content.SetFontAndSize(fuenteNegrita, 10)
            content.ShowTextAligned(PdfContentByte.ALIGN_LEFT, ReplaceModo("Resumen de Componentes, Accesorios, partes, etc."), 30, posY, 0)
            posY = posY - 15
            content.SetFontAndSize(fuenteNormal, 8)
            ' Field 7 gets three lines of 125 characters each, and a line with no text prints a *
            ' placeholder instead. Example: 200 characters give characters 1 to 125, then 126 to
            ' 200, then the placeholder.
            content.ShowTextAligned(PdfContentByte.ALIGN_LEFT, Left(campos(7), 125), 40, posY, 0)
            posY = posY - 15
            If campos(7).Length > 125 Then
                content.ShowTextAligned(PdfContentByte.ALIGN_LEFT, Mid(campos(7), 126, 125), 40, posY, 0)
            Else
                content.ShowTextAligned(PdfContentByte.ALIGN_LEFT, " * ", 40, posY, 0)

            End If
            posY = posY - 15
            If campos(7).Length > 250 Then
                content.ShowTextAligned(PdfContentByte.ALIGN_LEFT, Mid(campos(7), 251, 125), 40, posY, 0)
            Else
                content.ShowTextAligned(PdfContentByte.ALIGN_LEFT, " * ", 40, posY, 0)

            End If

            posY = posY - 20
            content.SetFontAndSize(fuenteNegrita, 7)
            content.ShowTextAligned(PdfContentByte.ALIGN_LEFT, "CONDICIONES", 30, posY, 0)

            posY = posY - 15
            content.SetFontAndSize(fuenteNormal, 7)
            ' Fields 8 to 14 become conditions 1 to 7, upper-cased with the current culture and
            ' spaced 12 points apart. Field 15 is not read.
            content.ShowTextAligned(PdfContentByte.ALIGN_LEFT, "1. " & campos(8).ToUpper, 40, posY, 0)
            posY = posY - 12
            content.ShowTextAligned(PdfContentByte.ALIGN_LEFT, "2. " & campos(9).ToUpper, 40, posY, 0)
            posY = posY - 12
            content.ShowTextAligned(PdfContentByte.ALIGN_LEFT, "3. " & campos(10).ToUpper, 40, posY, 0)
            posY = posY - 12
            content.ShowTextAligned(PdfContentByte.ALIGN_LEFT, "4. " & campos(11).ToUpper, 40, posY, 0)
            posY = posY - 12
            content.ShowTextAligned(PdfContentByte.ALIGN_LEFT, "5. " & campos(12).ToUpper, 40, posY, 0)
            posY = posY - 12
            content.ShowTextAligned(PdfContentByte.ALIGN_LEFT, "6. " & campos(13).ToUpper, 40, posY, 0)
            posY = posY - 12
            content.ShowTextAligned(PdfContentByte.ALIGN_LEFT, "7. " & campos(14).ToUpper, 40, posY, 0)

            posY = posY - 20

            content.ShowTextAligned(PdfContentByte.ALIGN_LEFT, "Firma de Cliente:_____________________________________________/////", 60, posY, 0)

            posY = posY - 15

            posY = posY - 5
            ' The company details are repeated on one line near the bottom, followed by SoftName
            ' and localVert joined together.
            content.ShowTextAligned(PdfContentByte.ALIGN_LEFT, NombreEmpresa.ToString & " - " & RifEmpresa.ToString & "  " & DirEmpresa.ToString & " - " & TelEmpresa.ToString, 40, posY, 0)
            posY = posY - 15
            content.ShowTextAligned(PdfContentByte.ALIGN_LEFT, SoftName & localVert, 40, posY, 0)

            posY = posY - 15


            posY = posY - 40
            ' Field 0 goes through Val again, so the image is built from the same number shown in
            ' the title. Generate's result is saved as JPEG into a memory stream, whose bytes
            ' become an iTextSharp image.
            Dim oCode128_CharacterSetB As New Code128_CharacterSetB
            Dim codigoJpeg As New IO.MemoryStream
            oCode128_CharacterSetB.Generate(Val(campos(0)), True).Save(codigoJpeg, Imaging.ImageFormat.Jpeg)
            im = iTextSharp.text.Image.GetInstance(codigoJpeg.ToArray())

            ' The code does not scale this image, unlike the logo. Its lower-left corner sits 20
            ' points below the cursor.
            im.SetAbsolutePosition(30, posY - 20)
            myDocument.Add(im)


            content.EndText()
            myWriter.Flush()
            myDocument.Close()
            salida.Close()

            Return True

        Catch e As Exception
            If System.IO.File.Exists(NombreArchivo) Then
                If myDocument.IsOpen Then
                    salida.Close()
                End If
                System.IO.File.Delete(NombreArchivo)
            End If
            Return False
        Finally
            content = Nothing
            myWriter = Nothing
            myDocument = Nothing
        End Try
    End Function
    ''' <summary>
    ''' Returns inam unchanged unless ModoTrabajo is 1. In that mode exactly three headings are
    ''' mapped: Equipo to Trabajo, Falla Reportada to Descripción de Trabajo, and the components
    ''' heading to Servicios Ofrecidos. Any other text comes back as given.
    ''' </summary>
    Friend Function ReplaceModo(ByVal inam As String) As String
        ReplaceModo = inam
        ' The labels below are reached only through the GoTo jumps inside this If. When
        ' ModoTrabajo is not 1, control goes straight to Exit Function with the input as the
        ' result.
        If ModoTrabajo = 1 Then
            If Not inam = "Equipo" Then GoTo iil
            ReplaceModo = "Trabajo"
        End If
        Exit Function
iil:
        ' Each label tests one heading and either sets the result and exits, or jumps on to the
        ' next test.
        If Not inam = "Falla Reportada" Then GoTo lim
        ReplaceModo = "Descripción de Trabajo"
        Exit Function
lim:
        ' Falling through all three tests leaves the result that the first assignment set to inam.
        If Not inam = "Resumen de Componentes, Accesorios, partes, etc." Then Exit Function
        ReplaceModo = "Servicios Ofrecidos"

    End Function
End Class
