''' <summary>
''' Builds and prints the shop's documents through System.Drawing.Printing. Each print call stores a
''' tab-separated detail string in DatosImpresion and wires one PrintPage handler. The handler splits that
''' string again on every page, so the field order of the string is the contract between callers and
''' layouts.
''' </summary>
Public Class Impresiones
    ''' <summary>
    ''' Holds the tab-separated detail string of the job being printed. Each entry point empties it
    ''' with Length = 0 before appending, so no field from an earlier job survives. Every PrintPage
    ''' handler splits it again on each page event, so all pages of one job read the same values.
    ''' </summary>
    Dim DatosImpresion As New Text.StringBuilder '// contiene todos los datos de la impresión
    Const Vcmts = 37.795275591
    ''' <summary>
    ''' Table that OpenLote fills from the lot file and RecibosCartaLote reads back cell by cell
    ''' through objGrid.Item(column, row). It is never placed on a form and only carries the lot
    ''' rows from the file load to the page handler. RecibOloTE disposes it once the print or
    ''' preview dialog has returned.
    ''' </summary>
    Dim objGrid As New DataGridView
    ''' <summary>
    ''' Row index of the next lot line to draw. It is a class field rather than a local of the
    ''' handler because PrintPage runs once per page, and each page must continue where the last one
    ''' stopped. RecibosCartaLote puts it back to 0 when the list is finished, so a later copy
    ''' starts again from row 0.
    ''' </summary>
    Dim ItemsImpresos As Integer
    ''' <summary>
    ''' Index of the last lot row, set by RecibOloTE to RowCount - 1, so a RowCount of 3 gives 2.
    ''' RecibosCartaLote compares ItemsImpresos with it to end the row loop and to decide whether to
    ''' ask for another page.
    ''' </summary>
    Dim maximoTotal As Integer
    ''' <summary>
    ''' Page number printed by TituloReportes in every header. RecibOloTE, RecibO and Informetecnico
    ''' set it to 1. Only RecibosCartaLote raises it, by one each time it asks for another page.
    ''' </summary>
    Dim page1 As Integer
    ''' <summary>
    ''' Loads the lot file into objGrid and returns True only when every line was read and the file
    ''' closed. Every other path returns the default False. A Nothing or empty name leaves at once,
    ''' because comparing a String to Nothing with = is also true for "".
    ''' </summary>
    Private Function OpenLote(ByVal ArchivoName As String) As Boolean
        Dim PathTemp As String
        If ArchivoName = Nothing Then Exit Function
        ' The file is always looked up in the Engines folder under RutaMain and Empfolder, with
        ' ArchivoName appended unchanged.
        PathTemp = RutaMain.ToString & Empfolder & "Engines\"
        Try
            ' FileOpen uses the fixed file number 1 in input mode. A missing or locked file, or
            ' any error while reading, lands in the Catch. The Catch closes number 1 and returns
            ' False, so RecibOloTE prints nothing.
            FileOpen(1, PathTemp & ArchivoName, OpenMode.Input, OpenAccess.Default)
            With objGrid
                ' The columns are rebuilt on every load, giving eight columns whose names are the
                ' numbers 0 to 7 turned into text. Only their positions matter, because the page
                ' handler reads cells by column index.
                .Columns.Clear()
                .Columns.Add(0, "Serial")
                .Columns.Add(1, "Modelo")
                .Columns.Add(2, "Modelo")
                .Columns.Add(3, "Modelo")
                .Columns.Add(4, "Modelo")
                .Columns.Add(5, "Modelo")
                .Columns.Add(6, "Modelo")
                .Columns.Add(7, "Modelo")
                ' Each file line becomes one grid row. Only the first six tab fields are stored,
                ' so columns 6 and 7 stay empty and any further fields are dropped. The lot page
                ' reads columns 0 to 3 under the headings Serial, Equipo, Falla Especificada and
                ' Garantia.
                Do While Not EOF(1)
                    Dim arreglo() As String
                    ' A line with fewer than six fields makes arreglo(5) throw, and the Catch then
                    ' ends the load with False.
                    arreglo = Split(LineInput(1), vbTab)
                    .Rows.Add(arreglo(0), arreglo(1), arreglo(2), arreglo(3), arreglo(4), arreglo(5))

                Loop
            End With
            ' The file is closed here on success and again in the Catch, so file number 1 is free
            ' for the next load either way.
            FileClose(1)
            OpenLote = True
        Catch ex As Exception
            FileClose(1)
        End Try
    End Function
    ''' <summary>
    ''' Prints a lot reception list. FILANAME1 is the lot file under the Engines folder, and
    ''' DETallesTodos is the tab-separated client header. vistaPrevia = False asks for a printer and
    ''' prints; True opens a preview instead. If the file cannot be loaded, nothing is shown.
    ''' </summary>
    Function RecibOloTE(ByVal FILANAME1 As String, ByVal MYMODEL As String, ByVal DETallesTodos As String, Optional ByVal vistaPrevia As Boolean = False) As Boolean
        ' A failed load returns before any print state is touched, so no dialog appears.
        ' DatosImpresion, the counters and page1 keep the values of the previous job.
        If OpenLote(FILANAME1) = False Then Exit Function
        ' Both counters are reset before any dialog opens. RecibosCartaLote continues from
        ' ItemsImpresos and shows page1 in its header, so values left by an earlier lot would
        ' start the list part-way through and number the pages from the wrong value.
        ItemsImpresos = 0
        ' Last row index for the end test: with RowCount 3 this is 2, the index of the third row.
        maximoTotal = objGrid.RowCount - 1
        page1 = 1
        ' The detail string is replaced, not extended. RecibosCartaLote reads fields 2, 3, 4, 6
        ' and 7 of it, so DETallesTodos must split into at least eight tab fields, or the handler
        ' throws on its first page.
        DatosImpresion.Length = 0
        DatosImpresion.Append(DETallesTodos)
        Dim objPD As New Printing.PrintDocument
        ' A new PageSettings is made on each call and set as the document's defaults. The paper
        ' kind chosen below therefore stays with this local document and does not reach later
        ' jobs.
        Dim PD As New Printing.PageSettings
        Dim custompaper As Printing.PaperKind
        ' A4 is applied through PaperSize.RawKind before each printed copy and before the preview,
        ' after the document already holds PD.
        custompaper = Printing.PaperKind.A4
        If vistaPrevia = False Then
            Dim PD_diag As New PrintDialog
            Dim PD_diaResp As DialogResult
            PD_diag.UseEXDialog = True
            objPD.DefaultPageSettings = PD
            PD_diag.Document = objPD
            PD_diaResp = PD_diag.ShowDialog
            Try
                ' Any answer other than OK, such as Cancel, skips printing and goes straight to
                ' disposing the grid.
                If PD_diaResp = Windows.Forms.DialogResult.OK Then
                    Dim contvar As Integer
                    ' The loop runs ncopias1 + 1 times: 0 prints one copy and 2 prints three. Each
                    ' Print() raises PrintPage until the handler leaves HasMorePages False. At
                    ' that point the handler has set ItemsImpresos back to 0, so every copy lists
                    ' the lot from its first row.
                    For contvar = 0 To ncopias1
                        objPD.DefaultPageSettings.PaperSize.RawKind = custompaper
                        ' The handler is attached just before Print and detached right after it.
                        ' If it stayed attached, the next pass would attach it a second time. The
                        ' layout would then run twice per page event and the row counter would
                        ' advance twice as fast.
                        AddHandler objPD.PrintPage, AddressOf RecibosCartaLote
                        objPD.Print()
                        RemoveHandler objPD.PrintPage, AddressOf RecibosCartaLote
                    Next

                End If
            Catch ex As Exception
                ' The message shows the full exception text. Return False leaves the copy loop at
                ' the first copy that fails.
                MsgBox("No se puede imprimir" & ex.ToString, _
                        MsgBoxStyle.Critical, "Error de impresora")
                Return False
            End Try
        Else
            Try
                ' The preview renders pages through the same handler and the same counters as
                ' printing. The handler is not removed afterwards, but the document is local to
                ' this call, so nothing else receives its events.
                Dim MYPDPreview As New PrintPreviewDialog
                objPD.DefaultPageSettings = PD
                objPD.DefaultPageSettings.PaperSize.RawKind = custompaper
                AddHandler objPD.PrintPage, AddressOf RecibosCartaLote
                MYPDPreview.Document = objPD
                MYPDPreview.ShowDialog()
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try
        End If
        ' The grid is disposed on both the print and the preview path, after the modal dialog has
        ' returned.
        objGrid.Dispose()
    End Function
    ''' <summary>
    ''' Prints one receipt through the printer dialog, with no preview path. DETPAGO becomes the
    ''' shared detail string, and MYMODEL picks the page handler and paper by its exact text.
    ''' nsizepaper = True turns the page to landscape. Text that matches no model, including an
    ''' empty string, falls through to the two-receipt Letter layout.
    ''' </summary>
    Function RecibO(ByVal MYMODEL As String, ByVal DETPAGO As String, ByVal nsizepaper As Boolean) As Boolean
        ' Replacing the detail string first means every handler below reads DETPAGO. The receipt
        ' layouts other than the lot list read field 16, so they need at least 17 tab fields.
        DatosImpresion.Length = 0
        DatosImpresion.Append(DETPAGO)
        Dim PD As New Printing.PageSettings
        Dim PD_diag As New PrintDialog
        Dim PD_diaResp As DialogResult
        Dim papelCarta As Printing.PaperKind
        PD_diag.UseEXDialog = True
        papelCarta = Printing.PaperKind.Letter
        ' page1 is reset so the receipt header shows page 1, even after a multi-page lot list.
        page1 = 1
        Dim objPD As New Printing.PrintDocument
        ' The fresh settings are assigned before the dialog is bound, and the orientation is set
        ' before ShowDialog. Landscape or portrait is therefore fixed before the user picks a
        ' printer.
        objPD.DefaultPageSettings = PD
        PD_diag.Document = objPD
        ' nsizepaper only sets the orientation; every branch below still picks its own paper.
        If nsizepaper = True Then
            objPD.DefaultPageSettings.Landscape = True
        Else
            objPD.DefaultPageSettings.Landscape = False
        End If

        Try
            ' ShowDialog runs inside the Try here, so an error from the dialog shows the same
            ' message box as a printing error.
            PD_diaResp = PD_diag.ShowDialog
            If PD_diaResp = Windows.Forms.DialogResult.OK Then
                Dim contvar As Integer
                ' The loop runs ncopias1 + 1 passes again. Paper and handler are chosen inside the
                ' loop, so every pass repeats the same choice for the same MYMODEL.
                For contvar = 0 To ncopias1
                    ' Model names must match exactly, spaces included. "Tipo I Media Carta" still
                    ' prints on full Letter paper, and its handler draws a single receipt on that
                    ' sheet.
                    If MYMODEL = "Tipo I Media Carta" Then
                        objPD.DefaultPageSettings.PaperSize.RawKind = papelCarta
                        AddHandler objPD.PrintPage, AddressOf RecibosHojaCarta
                    ElseIf MYMODEL = "Tipo II Carta" Then
                        objPD.DefaultPageSettings.PaperSize.RawKind = papelCarta
                        AddHandler objPD.PrintPage, AddressOf RecibosHojaCarta1
                    ElseIf MYMODEL = "Tipo III Carta" Then
                        objPD.DefaultPageSettings.PaperSize.RawKind = papelCarta
                        AddHandler objPD.PrintPage, AddressOf RecibosHojaCarta2

                    ElseIf MYMODEL = "Tipo IV Ticket" Then
                        ' PaperSize measures in hundredths of an inch, so the ticket page is 3.02
                        ' by 8.69 inches. Here a whole new PaperSize is assigned instead of
                        ' changing RawKind as the Letter branches do.
                        Dim TICKET As New Printing.PaperSize("TICKET", 302, 869)
                        objPD.DefaultPageSettings.PaperSize = TICKET
                        AddHandler objPD.PrintPage, AddressOf RecibosHojaTicket
                    ElseIf MYMODEL = "Tipo V Ticket Grafico" Then
                        Dim TICKET As New Printing.PaperSize("TICKET", 302, 869)
                        objPD.DefaultPageSettings.PaperSize = TICKET
                        AddHandler objPD.PrintPage, AddressOf RecibosTicketFull
                    ElseIf MYMODEL = "Tipo Lotes" Then
                        objPD.DefaultPageSettings.PaperSize.RawKind = papelCarta
                        AddHandler objPD.PrintPage, AddressOf RecibosCartaLote

                    Else
                        ' Any other model text ends here, with Letter paper and
                        ' RecibosHojaCartaDoble, which puts two copies of the receipt on one
                        ' sheet.
                        objPD.DefaultPageSettings.PaperSize.RawKind = papelCarta
                        AddHandler objPD.PrintPage, AddressOf RecibosHojaCartaDoble

                    End If
                    ' Print raises PrintPage once per page. Every receipt handler leaves
                    ' HasMorePages False, so each copy is one page, except the lot list, which can
                    ' run to several.
                    objPD.Print()
                    ' Each pass adds its layout again, so the one just printed is taken off.
                    RemoveHandler objPD.PrintPage, AddressOf RecibosHojaCarta
                    RemoveHandler objPD.PrintPage, AddressOf RecibosHojaCarta1
                    RemoveHandler objPD.PrintPage, AddressOf RecibosHojaCarta2
                    RemoveHandler objPD.PrintPage, AddressOf RecibosHojaTicket
                    RemoveHandler objPD.PrintPage, AddressOf RecibosTicketFull
                    RemoveHandler objPD.PrintPage, AddressOf RecibosCartaLote
                    RemoveHandler objPD.PrintPage, AddressOf RecibosHojaCartaDoble
                Next
            End If
        Catch ex As Exception
            ' The message box title adds Err.Number to the exception message. Because the Try
            ' wraps the whole loop, the copies after the failing one are not printed.
            MessageBox.Show(ex.Message, _
           "Error de Impresión " & Err.Number, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Function
    ''' <summary>
    ''' Draws the Letter receipt twice on one sheet, one copy under the other. It reads the receipt
    ''' fields of DatosImpresion: 0 order number, 1 order date, 2 client, 3 phone, 4 equipment, 5 serial,
    ''' 6 reported fault, 7 component summary, 8-14 the seven conditions, and 16 shown after the
    ''' client name. The string must split into at least 17 fields, or an index throws.
    ''' </summary>
    Private Sub RecibosHojaCartaDoble(ByVal sender As Object, ByVal ev As Printing.PrintPageEventArgs)

        ''*** DATOS AL CLIENTE
        Dim corey As Single = ev.MarginBounds.Top - 70
        ' Drawing starts 70 units above the top margin, so the default 100 margin gives y 30.
        ' Labels sit at corex + 10 and values at corex + 30, which indents each value 20 past its
        ' label.
        Dim corex As Single = 20
        Dim sFormat As New StringFormat
        Dim sFormat1 As New StringFormat(StringFormatFlags.NoClip)
        Dim sFormat2 As New StringFormat(StringFormatFlags.NoClip)
        sFormat1.Alignment = StringAlignment.Center
        sFormat2.Alignment = StringAlignment.Near
        sFormat.Alignment = StringAlignment.Far

        Dim sdata() As String

        Dim ind As Integer
        ' The detail string is split on every page event. A missing field throws
        ' IndexOutOfRangeException inside PrintPage, and the exception reaches the caller's Catch
        ' through Print.
        sdata = Split(DatosImpresion.ToString, vbTab)
        ' Two passes draw the same receipt one below the other. corey is not reset between them,
        ' so the second copy starts 60 units below the gray closing rule of the first, and
        ' TituloReportes draws the full header again for it.
        For ind = 0 To 1
            corey = TituloReportes(ev, corey, corex, page1)
            corey += 10
            ' The order date and the order number are right-aligned with sFormat, so their text
            ' ends at x 650.
            ev.Graphics.DrawString("Fecha de Orden: " & sdata(1), New Font("Arial", 8, FontStyle.Regular), Brushes.Black, 650, corey, sFormat)
            corey += 20
            ' Val turns the order text into a number, and the mask pads it to six digits. "42"
            ' prints as 000042, "12abc" as 000012, and text with no leading digits as 000000.
            ev.Graphics.DrawString("Orden de Servicio  Nº " & Format(Val(sdata(0)), "000000"), New Font("Arial", 12, FontStyle.Bold), Brushes.Black, 650, corey, sFormat)
            Dim Code128 As New Code128_CharacterSetB
            ' The order barcode is drawn into a 180 by 50 box at x 610, 40 units under the order
            ' line. corey is not advanced for it, so it sits at the right while the client rows
            ' continue at the left.
            ev.Graphics.DrawImage(Code128.Generate(Val(sdata(0)), True), 610, corey + 40, 180, 50)
            ev.Graphics.DrawString("Cliente: ", New Font("Arial", 9, FontStyle.Bold), Brushes.Black, corex + 10, corey)
            corey += 20
            ' The client field and field 16 are joined and cut to 100 characters with Left;
            ' shorter text passes unchanged.
            ev.Graphics.DrawString(Microsoft.VisualBasic.Left(sdata(2) & ", " & sdata(16), 100), New Font("Arial", 8, FontStyle.Bold), Brushes.Black, corex + 30, corey)
            corey += 15
            ev.Graphics.DrawString("Teléfono: " & sdata(3), New Font("Arial", 8, FontStyle.Regular), Brushes.Black, corex + 30, corey)
            corey += 20
            ' ReplaceModo is applied twice, but the result equals one call. In work mode "Equipo"
            ' becomes "Trabajo", and "Trabajo" matches no mapping on the second pass.
            ev.Graphics.DrawString(ReplaceModo(ReplaceModo("Equipo")), New Font("Arial", 9, FontStyle.Bold), Brushes.Black, corex + 10, corey)
            corey += 20
            ev.Graphics.DrawString(sdata(4), New Font("Arial", 8, FontStyle.Bold), Brushes.Black, corex + 30, corey)
            corey += 20
            ev.Graphics.DrawString("Serial: ", New Font("Arial", 9, FontStyle.Bold), Brushes.Black, corex + 10, corey)
            ev.Graphics.DrawString(sdata(5), New Font("Arial", 10, FontStyle.Bold), Brushes.Black, 120, corey)
            corey += 20
            ev.Graphics.DrawLine(Pens.Black, corex + 10, corey, 800, corey)
            corey += 10
            ev.Graphics.DrawString(ReplaceModo("Falla Reportada"), New Font("Arial", 9, FontStyle.Bold), Brushes.Black, corex + 10, corey)
            corey += 20
            ' The reported fault gets two 125-character lines: Left takes characters 1 to 125, and
            ' Mid from 126 takes 126 to 250. Anything past 250 is not printed. Mid returns "" when
            ' the text is shorter, which leaves the second line blank.
            ev.Graphics.DrawString(Microsoft.VisualBasic.Left(sdata(6), 125), New Font("Arial", 8, FontStyle.Regular), Brushes.Black, corex + 30, corey)
            corey += 15

            ev.Graphics.DrawString(Microsoft.VisualBasic.Mid(sdata(6), 126, 125), New Font("Arial", 8, FontStyle.Regular), Brushes.Black, corex + 30, corey)
            corey += 15
            ev.Graphics.DrawString(ReplaceModo("Resumen de Componentes, Accesorios, partes, etc."), New Font("Arial", 9, FontStyle.Bold), Brushes.Black, corex + 10, corey)
            corey += 15
            ev.Graphics.DrawString(Microsoft.VisualBasic.Left(sdata(7), 125), New Font("Arial", 8, FontStyle.Regular), Brushes.Black, corex + 30, corey)
            corey += 15
            ' The component summary gets up to three lines, with " * " on each line that has no
            ' text. A 300-character summary prints characters 1-125, 126-250 and 251-300. A
            ' 100-character one prints one line followed by two asterisks.
            If (sdata(7).Length > 125) Then
                ev.Graphics.DrawString(Microsoft.VisualBasic.Mid(sdata(7), 126, 125), New Font("Arial", 8, FontStyle.Regular), Brushes.Black, corex + 30, corey)
            Else
                ev.Graphics.DrawString(" * ", New Font("Arial", 8, FontStyle.Regular), Brushes.Black, corex + 30, corey)
            End If
            corey += 15
            If (sdata(7).Length > 250) Then
                ev.Graphics.DrawString(Microsoft.VisualBasic.Mid(sdata(7), 251, 125), New Font("Arial", 8, FontStyle.Regular), Brushes.Black, corex + 30, corey)
            Else
                ev.Graphics.DrawString(" * ", New Font("Arial", 8, FontStyle.Regular), Brushes.Black, corex + 30, corey)
            End If
            corey += 20

            ev.Graphics.DrawString("CONDICIONES", New Font("Arial", 9, FontStyle.Bold), Brushes.Black, corex + 10, corey)
            corey += 15
            ' The seven conditions come from fields 8 to 14, each upper-cased and numbered 1 to 7,
            ' in 7-point text with 12-unit spacing.
            ev.Graphics.DrawString("1. " & sdata(8).ToUpper, New Font("Arial", 7, FontStyle.Regular), Brushes.Black, corex + 30, corey)
            corey += 12
            ev.Graphics.DrawString("2. " & sdata(9).ToUpper, New Font("Arial", 7, FontStyle.Regular), Brushes.Black, corex + 30, corey)
            corey += 12
            ev.Graphics.DrawString("3. " & sdata(10).ToUpper, New Font("Arial", 7, FontStyle.Regular), Brushes.Black, corex + 30, corey)
            corey += 12
            ev.Graphics.DrawString("4. " & sdata(11).ToUpper, New Font("Arial", 7, FontStyle.Regular), Brushes.Black, corex + 30, corey)
            corey += 12
            ev.Graphics.DrawString("5. " & sdata(12).ToUpper, New Font("Arial", 7, FontStyle.Regular), Brushes.Black, corex + 30, corey)
            corey += 12
            ev.Graphics.DrawString("6. " & sdata(13).ToUpper, New Font("Arial", 7, FontStyle.Regular), Brushes.Black, corex + 30, corey)
            corey += 12
            ev.Graphics.DrawString("7. " & sdata(14).ToUpper, New Font("Arial", 7, FontStyle.Regular), Brushes.Black, corex + 30, corey)
            corey += 20
            ev.Graphics.DrawString("Firma de Cliente:_____________________________________________/////", New Font("Arial", 6, FontStyle.Regular), Brushes.Black, 500, corey)
            corey += 15
            ev.Graphics.DrawLine(Pens.Black, corex + 10, corey, 800, corey)
            corey += 5
            ' The footer takes NombreEmpresa, RifEmpresa, DirEmpresa and TelEmpresa from the
            ' shared company values, not from DatosImpresion.
            ev.Graphics.DrawString(NombreEmpresa.ToString & " - " & RifEmpresa.ToString & "  " & DirEmpresa.ToString & " - " & TelEmpresa.ToString, New Font("Arial", 6, FontStyle.Regular), Brushes.Gray, corex + 10, corey)
            corey += 10
            ev.Graphics.DrawString(SoftName & localVert, New Font("Arial", 5, FontStyle.Regular), Brushes.Gray, corex + 10, corey)
            corey += 15
            ev.Graphics.DrawLine(Pens.Gray, corex + 10, corey, 800, corey)
            ' The 60-unit gap separates the first copy from the second header; after the second
            ' pass it changes nothing on the page.
            corey += 60
        Next

        ' The whole sheet is one page, so the event runs once per Print.
        ev.HasMorePages = False


    End Sub
    ''' <summary>
    ''' Draws a single Letter receipt with the same fields, fonts and positions as one pass of
    ''' RecibosHojaCartaDoble. Order, client, equipment, reported fault, component summary, seven
    ''' conditions, signature line and company footer follow the header from TituloReportes.
    ''' DatosImpresion must split into at least 17 tab fields, since field 16 is read.
    ''' </summary>
    Private Sub RecibosHojaCarta(ByVal sender As Object, ByVal ev As Printing.PrintPageEventArgs)

        ''*** DATOS AL CLIENTE
        Dim corey As Single = ev.MarginBounds.Top - 70
        Dim corex As Single = 20
        Dim sFormat As New StringFormat
        Dim sFormat1 As New StringFormat(StringFormatFlags.NoClip)
        Dim sFormat2 As New StringFormat(StringFormatFlags.NoClip)
        sFormat1.Alignment = StringAlignment.Center
        sFormat2.Alignment = StringAlignment.Near
        sFormat.Alignment = StringAlignment.Far
        ' TituloReportes draws the company header and returns the y just below it, which becomes
        ' the top of the receipt body.
        corey = TituloReportes(ev, corey, corex, page1)
        corey += 10
        Dim sdata() As String
        sdata = Split(DatosImpresion.ToString, vbTab)
        ev.Graphics.DrawString("Fecha de Orden: " & sdata(1), New Font("Arial", 8, FontStyle.Regular), Brushes.Black, 650, corey, sFormat)
        corey += 20
        ev.Graphics.DrawString("Orden de Servicio  Nº " & Format(Val(sdata(0)), "000000"), New Font("Arial", 12, FontStyle.Bold), Brushes.Black, 650, corey, sFormat)
        Dim Code128 As New Code128_CharacterSetB
        ev.Graphics.DrawImage(Code128.Generate(Val(sdata(0)), True), 610, corey + 40, 180, 50)
        ev.Graphics.DrawString("Cliente: ", New Font("Arial", 9, FontStyle.Bold), Brushes.Black, corex + 10, corey)
        corey += 20
        ev.Graphics.DrawString(Microsoft.VisualBasic.Left(sdata(2) & ", " & sdata(16), 100), New Font("Arial", 8, FontStyle.Bold), Brushes.Black, corex + 30, corey)
        corey += 15
        ev.Graphics.DrawString("Teléfono: " & sdata(3), New Font("Arial", 8, FontStyle.Regular), Brushes.Black, corex + 30, corey)
        corey += 20
        ev.Graphics.DrawString(ReplaceModo(ReplaceModo("Equipo")), New Font("Arial", 9, FontStyle.Bold), Brushes.Black, corex + 10, corey)
        corey += 20
        ev.Graphics.DrawString(sdata(4), New Font("Arial", 8, FontStyle.Bold), Brushes.Black, corex + 30, corey)
        corey += 20
        ev.Graphics.DrawString("Serial: ", New Font("Arial", 9, FontStyle.Bold), Brushes.Black, corex + 10, corey)
        ev.Graphics.DrawString(sdata(5), New Font("Arial", 10, FontStyle.Bold), Brushes.Black, 120, corey)
        corey += 20
        ev.Graphics.DrawLine(Pens.Black, corex + 10, corey, 800, corey)
        corey += 10
        ev.Graphics.DrawString(ReplaceModo("Falla Reportada"), New Font("Arial", 9, FontStyle.Bold), Brushes.Black, corex + 10, corey)
        corey += 20
        ev.Graphics.DrawString(Microsoft.VisualBasic.Left(sdata(6), 125), New Font("Arial", 8, FontStyle.Regular), Brushes.Black, corex + 30, corey)
        corey += 15

        ' This second fault line is drawn even when the text has at most 125 characters. Mid then
        ' returns an empty string, so the row stays blank rather than showing " * ".
        ev.Graphics.DrawString(Microsoft.VisualBasic.Mid(sdata(6), 126, 125), New Font("Arial", 8, FontStyle.Regular), Brushes.Black, corex + 30, corey)
        corey += 15
        ev.Graphics.DrawString(ReplaceModo("Resumen de Componentes, Accesorios, partes, etc."), New Font("Arial", 9, FontStyle.Bold), Brushes.Black, corex + 10, corey)
        corey += 15
        ev.Graphics.DrawString(Microsoft.VisualBasic.Left(sdata(7), 125), New Font("Arial", 8, FontStyle.Regular), Brushes.Black, corex + 30, corey)
        corey += 15
        ' The summary uses the same three-line split as the two-copy layout. Text over 125
        ' characters fills the second line and text over 250 the third; otherwise those lines show
        ' " * ".
        If (sdata(7).Length > 125) Then
            ev.Graphics.DrawString(Microsoft.VisualBasic.Mid(sdata(7), 126, 125), New Font("Arial", 8, FontStyle.Regular), Brushes.Black, corex + 30, corey)
        Else
            ev.Graphics.DrawString(" * ", New Font("Arial", 8, FontStyle.Regular), Brushes.Black, corex + 30, corey)
        End If
        corey += 15
        If (sdata(7).Length > 250) Then
            ev.Graphics.DrawString(Microsoft.VisualBasic.Mid(sdata(7), 251, 125), New Font("Arial", 8, FontStyle.Regular), Brushes.Black, corex + 30, corey)
        Else
            ev.Graphics.DrawString(" * ", New Font("Arial", 8, FontStyle.Regular), Brushes.Black, corex + 30, corey)
        End If
        corey += 20

        ev.Graphics.DrawString("CONDICIONES", New Font("Arial", 9, FontStyle.Bold), Brushes.Black, corex + 10, corey)
        corey += 15
        ev.Graphics.DrawString("1. " & sdata(8).ToUpper, New Font("Arial", 7, FontStyle.Regular), Brushes.Black, corex + 30, corey)
        corey += 12
        ev.Graphics.DrawString("2. " & sdata(9).ToUpper, New Font("Arial", 7, FontStyle.Regular), Brushes.Black, corex + 30, corey)
        corey += 12
        ev.Graphics.DrawString("3. " & sdata(10).ToUpper, New Font("Arial", 7, FontStyle.Regular), Brushes.Black, corex + 30, corey)
        corey += 12
        ev.Graphics.DrawString("4. " & sdata(11).ToUpper, New Font("Arial", 7, FontStyle.Regular), Brushes.Black, corex + 30, corey)
        corey += 12
        ev.Graphics.DrawString("5. " & sdata(12).ToUpper, New Font("Arial", 7, FontStyle.Regular), Brushes.Black, corex + 30, corey)
        corey += 12
        ev.Graphics.DrawString("6. " & sdata(13).ToUpper, New Font("Arial", 7, FontStyle.Regular), Brushes.Black, corex + 30, corey)
        corey += 12
        ev.Graphics.DrawString("7. " & sdata(14).ToUpper, New Font("Arial", 7, FontStyle.Regular), Brushes.Black, corex + 30, corey)
        corey += 20
        ev.Graphics.DrawString("Firma de Cliente:_____________________________________________/////", New Font("Arial", 6, FontStyle.Regular), Brushes.Black, 500, corey)
        corey += 15
        ev.Graphics.DrawLine(Pens.Black, corex + 10, corey, 800, corey)
        corey += 5
        ev.Graphics.DrawString(NombreEmpresa.ToString & " - " & RifEmpresa.ToString & "  " & DirEmpresa.ToString & " - " & TelEmpresa.ToString, New Font("Arial", 6, FontStyle.Regular), Brushes.Gray, corex + 10, corey)
        corey += 10
        ev.Graphics.DrawString(SoftName & localVert, New Font("Arial", 5, FontStyle.Regular), Brushes.Gray, corex + 10, corey)
        corey += 15
        ev.Graphics.DrawLine(Pens.Gray, corex + 10, corey, 800, corey)
        corey += 60

        ev.HasMorePages = False


    End Sub
    ''' <summary>
    ''' Letter receipt laid out in ruled sections. It shows the order number with a wide barcode,
    ''' the client with IDPAIS as the label of field 16, and the equipment with its serial and a
    ''' second barcode of the serial text. Reported fault, component summary, seven conditions, two
    ''' signature lines and the company footer follow. It reads the same field positions as
    ''' RecibosHojaCartaDoble, so it also needs at least 17 tab fields.
    ''' </summary>
    Private Sub RecibosHojaCarta1(ByVal sender As Object, ByVal ev As Printing.PrintPageEventArgs)

        ''*** DATOS AL CLIENTE
        Dim corey As Single = ev.MarginBounds.Top - 70
        Dim corex As Single = 20
        Dim sFormat As New StringFormat
        Dim sFormat1 As New StringFormat(StringFormatFlags.NoClip)
        Dim sFormat2 As New StringFormat(StringFormatFlags.NoClip)
        sFormat1.Alignment = StringAlignment.Center
        sFormat2.Alignment = StringAlignment.Near
        sFormat.Alignment = StringAlignment.Far
        corey = TituloReportes(ev, corey, corex, page1)
        corey += 10
        Dim sdata() As String
        sdata = Split(DatosImpresion.ToString, vbTab)
        ' Most section headings sit between two black rules from x 20 to 800, which is why corey
        ' advances twice around each heading.
        ev.Graphics.DrawLine(Pens.Black, 140, corey, 800, corey)
        corey += 10
        ev.Graphics.DrawString("Orden de Servicio # ", New Font("Arial", 12, FontStyle.Bold), Brushes.Black, 140, corey)
        Dim Code128 As New Code128_CharacterSetB
        ' The order barcode is drawn 300 by 50 at x 350, to the right of the title. corey then
        ' advances 25 and 10 for the date row and the padded order number beside it.
        ev.Graphics.DrawImage(Code128.Generate(Val(sdata(0)), True), 350, corey, 300, 50)
        corey += 25
        ev.Graphics.DrawString("Fecha de Orden: " & sdata(1), New Font("Arial", 10, FontStyle.Regular), Brushes.Black, 140, corey)
        corey += 10
        ev.Graphics.DrawString(Format(Val(sdata(0)), "000000"), New Font("Arial", 12, FontStyle.Bold), Brushes.Black, 350, corey)
        corey += 20
        ev.Graphics.DrawLine(Pens.Black, 20, corey, 800, corey)
        corey += 5
        ev.Graphics.DrawString("DATOS DEL CLIENTE: ", New Font("Arial", 10, FontStyle.Bold), Brushes.Black, 140, corey)
        corey += 20
        ev.Graphics.DrawLine(Pens.Black, 20, corey, 800, corey)
        corey += 20
        ev.Graphics.DrawString("CLIENTE:  " & sdata(2), New Font("Arial", 10, FontStyle.Regular), Brushes.Black, 70, corey)
        corey += 20
        ' IDPAIS supplies the label for field 16, so the text before the colon depends on that
        ' shared value.
        ev.Graphics.DrawString(IDPAIS.ToString & ": " & sdata(16), New Font("Arial", 10, FontStyle.Regular), Brushes.Black, 70, corey)
        corey += 20
        ev.Graphics.DrawString("TELEFONO:  " & sdata(3), New Font("Arial", 10, FontStyle.Regular), Brushes.Black, 70, corey)
        corey += 30
        ev.Graphics.DrawLine(Pens.Black, 20, corey, 800, corey)
        corey += 5
        ev.Graphics.DrawString("DATOS DEL EQUIPO: ", New Font("Arial", 10, FontStyle.Bold), Brushes.Black, 140, corey)
        corey += 20
        ev.Graphics.DrawLine(Pens.Black, 20, corey, 800, corey)
        corey += 20
        ev.Graphics.DrawString(sdata(4), New Font("Arial", 10, FontStyle.Bold), Brushes.Black, 70, corey)
        corey += 20
        ev.Graphics.DrawString("Serial: ", New Font("Arial", 9, FontStyle.Bold), Brushes.Black, 70, corey)
        corey += 20
        ev.Graphics.DrawString(sdata(5), New Font("Arial", 10, FontStyle.Bold), Brushes.Black, 70, corey)
        corey += 20
        ' A second barcode encodes the serial. The order barcode is given Val of field 0, but this
        ' one receives the serial text as it is. corey then advances 50, the height of the image.
        ev.Graphics.DrawImage(Code128.Generate((sdata(5)), True), 70, corey, 180, 50)
        corey += 50
        ev.Graphics.DrawLine(Pens.Black, 20, corey, 800, corey)
        corey += 5
        ev.Graphics.DrawString(ReplaceModo("Falla Reportada"), New Font("Arial", 10, FontStyle.Bold), Brushes.Black, 140, corey)
        corey += 20
        ev.Graphics.DrawLine(Pens.Black, 20, corey, 800, corey)
        corey += 30
        ' The reported fault uses the same two 125-character slices as the other Letter layouts,
        ' here at x 70 with 20-unit line spacing.
        ev.Graphics.DrawString(Microsoft.VisualBasic.Left(sdata(6), 125), New Font("Arial", 8, FontStyle.Regular), Brushes.Black, 70, corey)
        corey += 20
        ev.Graphics.DrawString(Microsoft.VisualBasic.Mid(sdata(6), 126, 125), New Font("Arial", 8, FontStyle.Regular), Brushes.Black, 70, corey)
        corey += 30
        ev.Graphics.DrawLine(Pens.Black, 20, corey, 800, corey)
        corey += 5
        ev.Graphics.DrawString("RESUMEN DE COMPONENTES ACCESORIOS, PARTES Y/O PIEZAS: ", New Font("Arial", 10, FontStyle.Bold), Brushes.Black, 140, corey)
        corey += 20
        ev.Graphics.DrawLine(Pens.Black, 20, corey, 800, corey)
        corey += 20
        ev.Graphics.DrawString(Microsoft.VisualBasic.Left(sdata(7), 125), New Font("Arial", 8, FontStyle.Regular), Brushes.Black, 70, corey)
        corey += 20
        If (sdata(7).Length > 125) Then
            ev.Graphics.DrawString(Microsoft.VisualBasic.Mid(sdata(7), 126, 125), New Font("Arial", 8, FontStyle.Regular), Brushes.Black, 70, corey)
        Else
            ev.Graphics.DrawString(" * ", New Font("Arial", 8, FontStyle.Regular), Brushes.Black, 70, corey)
        End If
        corey += 20
        If (sdata(7).Length > 250) Then
            ev.Graphics.DrawString(Microsoft.VisualBasic.Mid(sdata(7), 251, 125), New Font("Arial", 8, FontStyle.Regular), Brushes.Black, 70, corey)
        Else
            ev.Graphics.DrawString(" * ", New Font("Arial", 8, FontStyle.Regular), Brushes.Black, 70, corey)
        End If
        corey += 20

        ev.Graphics.DrawString("CONDICIONES", New Font("Arial", 9, FontStyle.Bold), Brushes.Black, 50, corey)
        corey += 15
        ' Conditions are spaced 15 units apart here, compared with 12 in the single-receipt and
        ' two-copy layouts.
        ev.Graphics.DrawString("1. " & sdata(8).ToUpper, New Font("Arial", 7, FontStyle.Regular), Brushes.Black, 70, corey)
        corey += 15
        ev.Graphics.DrawString("2. " & sdata(9).ToUpper, New Font("Arial", 7, FontStyle.Regular), Brushes.Black, 70, corey)
        corey += 15
        ev.Graphics.DrawString("3. " & sdata(10).ToUpper, New Font("Arial", 7, FontStyle.Regular), Brushes.Black, 70, corey)
        corey += 15
        ev.Graphics.DrawString("4. " & sdata(11).ToUpper, New Font("Arial", 7, FontStyle.Regular), Brushes.Black, 70, corey)
        corey += 15
        ev.Graphics.DrawString("5. " & sdata(12).ToUpper, New Font("Arial", 7, FontStyle.Regular), Brushes.Black, 70, corey)
        corey += 15
        ev.Graphics.DrawString("6. " & sdata(13).ToUpper, New Font("Arial", 7, FontStyle.Regular), Brushes.Black, 70, corey)
        corey += 15
        ev.Graphics.DrawString("7. " & sdata(14).ToUpper, New Font("Arial", 7, FontStyle.Regular), Brushes.Black, 70, corey)
        corey += 15
        ev.Graphics.DrawLine(Pens.Black, 50, corey, 800, corey)
        corey += 5
        ' A 100-unit blank band above the two signature rules leaves room to sign. The rules run
        ' from 200 to 400 and from 500 to 700, with their captions 5 units below.
        corey += 100
        ev.Graphics.DrawLine(Pens.Black, 200, corey, 400, corey)
        ev.Graphics.DrawLine(Pens.Black, 500, corey, 700, corey)
        corey += 5
        ev.Graphics.DrawString("Firma del Cliente", New Font("Arial", 8, FontStyle.Regular), Brushes.Gray, 200, corey)
        ev.Graphics.DrawString("Firma del Receptor", New Font("Arial", 8, FontStyle.Regular), Brushes.Gray, 500, corey)
        corey += 100
        ' The footer follows 100 units below the signature captions, so its height on the sheet
        ' moves with the sections above it.
        ev.Graphics.DrawString(NombreEmpresa.ToString & " - " & RifEmpresa.ToString & "  " & DirEmpresa.ToString & " - " & TelEmpresa.ToString, New Font("Arial", 7, FontStyle.Regular), Brushes.Gray, 50, corey)
        corey += 10
        ev.Graphics.DrawString(SoftName & localVert, New Font("Arial", 6, FontStyle.Regular), Brushes.Gray, 50, corey)
        corey += 15
        ev.Graphics.DrawLine(Pens.Gray, 50, corey, 800, corey)

        corey += 60

        ev.HasMorePages = False


    End Sub
    ''' <summary>
    ''' Plain Letter receipt with no rules or barcodes. The date is at the left and the order number
    ''' right-aligned on the same row. Client, IDPAIS with field 16, phone, equipment, serial,
    ''' reported fault, component summary, conditions at 20-unit spacing, stacked signature captions
    ''' and the company footer follow. It uses the same field positions as the other receipt layouts
    ''' and needs at least 17 fields.
    ''' </summary>
    Private Sub RecibosHojaCarta2(ByVal sender As Object, ByVal ev As Printing.PrintPageEventArgs)
        Dim corey As Single = ev.MarginBounds.Top - 70
        Dim corex As Single = 20
        Dim sFormat As New StringFormat
        Dim sFormat1 As New StringFormat(StringFormatFlags.NoClip)
        Dim sFormat2 As New StringFormat(StringFormatFlags.NoClip)
        sFormat1.Alignment = StringAlignment.Center
        sFormat2.Alignment = StringAlignment.Near
        sFormat.Alignment = StringAlignment.Far

        corey = TituloReportes(ev, corey, corex, page1)
        corey += 10
        Dim sdata() As String
        sdata = Split(DatosImpresion.ToString, vbTab)
        ev.Graphics.DrawString("Fecha: " & sdata(1), New Font("Arial", 8, FontStyle.Regular), Brushes.Black, 20, corey)
        ' With the Far alignment of sFormat, x 700 is where the text ends, so a longer order line
        ' grows to the left and keeps its right edge.
        ev.Graphics.DrawString("Orden de Servicio # " & Format(Val(sdata(0)), "000000"), New Font("Arial", 12, FontStyle.Bold), Brushes.Black, 700, corey, sFormat)
        corey += 30
        ev.Graphics.DrawString("DATOS DEL CLIENTE: ", New Font("Arial", 10, FontStyle.Bold), Brushes.Black, 20, corey)
        corey += 20
        ev.Graphics.DrawString("Nombre del Cliente:  " & sdata(2), New Font("Arial", 10, FontStyle.Regular), Brushes.Black, 40, corey)
        corey += 20
        ev.Graphics.DrawString(IDPAIS.ToString & ": " & sdata(16), New Font("Arial", 10, FontStyle.Regular), Brushes.Black, 40, corey)
        corey += 20
        ev.Graphics.DrawString("Teléfono:  " & sdata(3), New Font("Arial", 10, FontStyle.Regular), Brushes.Black, 40, corey)
        corey += 30
        ev.Graphics.DrawString("DATOS DEL EQUIPO: ", New Font("Arial", 10, FontStyle.Bold), Brushes.Black, 20, corey)
        corey += 20
        ev.Graphics.DrawString("Equipo:" & sdata(4), New Font("Arial", 10, FontStyle.Regular), Brushes.Black, 40, corey)
        corey += 20
        ev.Graphics.DrawString("Serial: " & sdata(5), New Font("Arial", 9, FontStyle.Regular), Brushes.Black, 70, corey)
        corey += 30
        ev.Graphics.DrawString(ReplaceModo("Falla Reportada"), New Font("Arial", 10, FontStyle.Bold), Brushes.Black, 20, corey)
        corey += 20
        ev.Graphics.DrawString(Microsoft.VisualBasic.Left(sdata(6), 125), New Font("Arial", 8, FontStyle.Regular), Brushes.Black, 40, corey)
        corey += 20
        ev.Graphics.DrawString(Microsoft.VisualBasic.Mid(sdata(6), 126, 125), New Font("Arial", 8, FontStyle.Regular), Brushes.Black, 40, corey)
        corey += 30
        ev.Graphics.DrawString("RESUMEN DE COMPONENTES ACCESORIOS, PARTES Y/O PIEZAS: ", New Font("Arial", 10, FontStyle.Bold), Brushes.Black, 20, corey)
        corey += 20
        ev.Graphics.DrawString(Microsoft.VisualBasic.Left(sdata(7), 125), New Font("Arial", 8, FontStyle.Regular), Brushes.Black, 40, corey)
        corey += 20
        If (sdata(7).Length > 125) Then
            ev.Graphics.DrawString(Microsoft.VisualBasic.Mid(sdata(7), 126, 125), New Font("Arial", 8, FontStyle.Regular), Brushes.Black, 40, corey)
        Else
            ev.Graphics.DrawString(" * ", New Font("Arial", 8, FontStyle.Regular), Brushes.Black, 40, corey)
        End If

        corey += 20
        If (sdata(7).Length > 250) Then
            ev.Graphics.DrawString(Microsoft.VisualBasic.Mid(sdata(7), 251, 125), New Font("Arial", 8, FontStyle.Regular), Brushes.Black, 40, corey)
        Else
            ev.Graphics.DrawString(" * ", New Font("Arial", 8, FontStyle.Regular), Brushes.Black, 40, corey)
        End If
        corey += 30
        ev.Graphics.DrawString("CONDICIONES", New Font("Arial", 9, FontStyle.Bold), Brushes.Black, 20, corey)
        corey += 20
        ev.Graphics.DrawString("1. " & sdata(8).ToUpper, New Font("Arial", 7, FontStyle.Regular), Brushes.Black, 40, corey)
        corey += 20
        ev.Graphics.DrawString("2. " & sdata(9).ToUpper, New Font("Arial", 7, FontStyle.Regular), Brushes.Black, 40, corey)
        corey += 20
        ev.Graphics.DrawString("3. " & sdata(10).ToUpper, New Font("Arial", 7, FontStyle.Regular), Brushes.Black, 40, corey)
        corey += 20
        ev.Graphics.DrawString("4. " & sdata(11).ToUpper, New Font("Arial", 7, FontStyle.Regular), Brushes.Black, 40, corey)
        corey += 20
        ev.Graphics.DrawString("5. " & sdata(12).ToUpper, New Font("Arial", 7, FontStyle.Regular), Brushes.Black, 40, corey)
        corey += 20
        ev.Graphics.DrawString("6. " & sdata(13).ToUpper, New Font("Arial", 7, FontStyle.Regular), Brushes.Black, 40, corey)
        corey += 20
        ev.Graphics.DrawString("7. " & sdata(14).ToUpper, New Font("Arial", 7, FontStyle.Regular), Brushes.Black, 40, corey)
        ' The 100-unit jump before the first caption and the 45-unit jump before the second leave
        ' blank space for a signature above each caption.
        corey += 100
        ev.Graphics.DrawString("Firma del Cliente", New Font("Arial", 8, FontStyle.Regular), Brushes.Gray, 40, corey)
        corey += 45
        ev.Graphics.DrawString("Firma del Receptor", New Font("Arial", 8, FontStyle.Regular), Brushes.Gray, 40, corey)
        corey += 60
        ev.Graphics.DrawString(NombreEmpresa.ToString & " - " & RifEmpresa.ToString & "  " & DirEmpresa.ToString & " - " & TelEmpresa.ToString, New Font("Arial", 7, FontStyle.Regular), Brushes.Gray, 50, corey)
        corey += 10
        ev.Graphics.DrawString(SoftName & localVert, New Font("Arial", 6, FontStyle.Regular), Brushes.Gray, 50, corey)
        corey += 15
        ev.HasMorePages = False

    End Sub
    ''' <summary>
    ''' Draws the lot reception list, one page per event. Each event draws TituloReportes with
    ''' page1, a client block from DatosImpresion fields 2, 3, 4, 6 and 7, and the column headings.
    ''' It then draws lot rows from objGrid, starting at ItemsImpresos, until the bottom margin or
    ''' the last row. It depends on RecibOloTE having loaded objGrid and set the counters, and it
    ''' updates them so the next event continues the list.
    ''' </summary>
    Private Sub RecibosCartaLote(ByVal sender As Object, ByVal ev As Printing.PrintPageEventArgs)

        Dim TITLEFONT As New Font("Arial", 12, FontStyle.Bold)
        Dim fuente As New Font("Arial", 8, FontStyle.Bold)
        Dim corey As Single = ev.MarginBounds.Top - 70
        Dim corex As Single = 20
        Dim sFormat As New StringFormat
        Dim sFormat1 As New StringFormat(StringFormatFlags.NoClip)
        Dim sFormat2 As New StringFormat(StringFormatFlags.NoClip)
        sFormat1.Alignment = StringAlignment.Center
        sFormat2.Alignment = StringAlignment.Near
        sFormat.Alignment = StringAlignment.Far
        corey = TituloReportes(ev, corey, corex, page1)
        corey += 10
        Dim sdata() As String
        sdata = Split(DatosImpresion.ToString, vbTab)

        ' The title box starts at corex and is the margin width plus 160 wide. On Letter with
        ' default margins that is 650 + 160 = 810, from x 20 to 830, and sFormat1 centers the
        ' title in it.
        Dim rect1 As New Rectangle(corex, corey, ev.MarginBounds.Width + 160, 20)
        ev.Graphics.DrawString("RECEPCION DE EQUIPOS POR LOTE", TITLEFONT, Brushes.Blue, rect1, sFormat1)
        ' Vertical steps use the font height measured with the page Graphics, so each step is in
        ' the same units as the drawing, plus a fixed gap.
        corey = corey + TITLEFONT.GetHeight(ev.Graphics) + 10
        ' The gray vertical rule at corex + 155 divides the labels, right-aligned to end at corex
        ' + 150, from the values that start at corex + 160. It is 55 units tall to cover the
        ' block's rows.
        ev.Graphics.DrawLine(Pens.Gray, corex + 155, corey, corex + 155, corey + 55)
        fuente = New Font("Arial", 8, FontStyle.Regular)
        ev.Graphics.DrawString("Nombre Cliente:", fuente, Brushes.Black, corex + 150, corey, sFormat)
        fuente = New Font("Arial", 10, FontStyle.Bold)
        ' Field 2 is drawn upper-cased beside "Nombre Cliente:". The row advances by the height of
        ' fuente, so fuente is first set to the 10-point bold font of the value it spaces.
        ev.Graphics.DrawString(sdata(2).ToUpper, New Font("Arial", 10, FontStyle.Bold), Brushes.Black, corex + 160, corey)
        corey = corey + fuente.GetHeight(ev.Graphics) + 5
        fuente = New Font("Arial", 8, FontStyle.Regular)
        ' Fields 3 and 4 share the second row. Field 3 is upper-cased after the IDPAIS label, and
        ' field 4 is drawn at corex + 510 after "Teléfono", behind a second rule at corex + 505.
        ev.Graphics.DrawString(IDPAIS.ToString & " ", fuente, Brushes.Black, corex + 150, corey, sFormat)
        fuente = New Font("Arial", 9, FontStyle.Bold)
        ev.Graphics.DrawString(sdata(3).ToUpper, New Font("Arial", 10, FontStyle.Bold), Brushes.Black, corex + 160, corey)

        ev.Graphics.DrawLine(Pens.Gray, corex + 505, corey, corex + 505, corey + 35)
        fuente = New Font("Arial", 8, FontStyle.Regular)
        ev.Graphics.DrawString("Teléfono", fuente, Brushes.Black, corex + 500, corey, sFormat)
        fuente = New Font("Arial", 10, FontStyle.Bold)
        ev.Graphics.DrawString(sdata(4), New Font("Arial", 10, FontStyle.Bold), Brushes.Black, corex + 510, corey)

        corey = corey + fuente.GetHeight(ev.Graphics) + 5
        fuente = New Font("Arial", 8, FontStyle.Regular)
        ev.Graphics.DrawString("Correo Electrónico", fuente, Brushes.Black, corex + 150, corey, sFormat)
        fuente = New Font("Arial", 9, FontStyle.Bold)
        ' The third row pairs field 6 under "Correo Electrónico" with field 7 under "Otros". Field
        ' 5 of the header string is not read by this layout.
        ev.Graphics.DrawString(sdata(6), New Font("Arial", 10, FontStyle.Bold), Brushes.Black, corex + 160, corey)

        fuente = New Font("Arial", 8, FontStyle.Regular)
        ev.Graphics.DrawString("Otros", fuente, Brushes.Black, corex + 500, corey, sFormat)
        fuente = New Font("Arial", 9, FontStyle.Bold)
        ev.Graphics.DrawString(sdata(7), New Font("Arial", 10, FontStyle.Bold), Brushes.Black, corex + 510, corey)


        corey = corey + fuente.GetHeight(ev.Graphics) + 5
        ev.Graphics.DrawLine(Pens.Gray, corex, corey, ev.MarginBounds.Width + 160, corey)
        fuente = New Font("Arial", 9, FontStyle.Bold)

        corey = corey + fuente.GetHeight(ev.Graphics)

        ' The column headings fix the x positions used by each row: serial at corex, equipment at
        ' +150, reported fault at +400 and column 3 at +650 under "Garantia". The row's fault box
        ' starts at +405.
        ev.Graphics.DrawString("Serial", fuente, Brushes.Black, corex, corey)
        ev.Graphics.DrawString("Equipo", fuente, Brushes.Black, corex + 150, corey)
        ev.Graphics.DrawString("Falla Especificada", fuente, Brushes.Black, corex + 400, corey)
        ev.Graphics.DrawString("Garantia", fuente, Brushes.Black, corex + 650, corey)

        ' The first row starts 2 units under the headings. Rows then advance by the 9-point
        ' regular font height with no extra gap.
        corey = corey + fuente.GetHeight(ev.Graphics) + 2
        fuente = New Font("Arial", 9, FontStyle.Regular)
        Dim finDePagina As Boolean
        ' Do ... Loop While tests at the end, so each page draws at least one row before checking
        ' the bottom margin.
        Do
            ' Serial and column 3 are cut to 15 characters with Left. Columns 1 and 2 are drawn in
            ' 240-wide rectangles instead, where longer text wraps at the box width.
            ev.Graphics.DrawString(Microsoft.VisualBasic.Left(objGrid.Item(0, ItemsImpresos).Value, 15), fuente, Brushes.Black, corex, corey)
            Dim rec As New Rectangle(corex + 150, corey, 240, fuente.GetHeight(ev.Graphics))
            ev.Graphics.DrawString(objGrid.Item(1, ItemsImpresos).Value, fuente, Brushes.Black, rec, sFormat2)
            Dim rec1 As New Rectangle(corex + 405, corey, 240, fuente.GetHeight(ev.Graphics))
            ev.Graphics.DrawString(objGrid.Item(2, ItemsImpresos).Value, fuente, Brushes.Black, rec1, sFormat2)
            ev.Graphics.DrawString(Microsoft.VisualBasic.Left(objGrid.Item(3, ItemsImpresos).Value, 15), fuente, Brushes.Black, corex + 650, corey)
            ' The counter advances as soon as a row is drawn. Because it is a field, it carries
            ' the position into the next page event.
            ItemsImpresos = ItemsImpresos + 1
            corey += fuente.GetHeight(ev.Graphics)

            ' The page loop stops when corey reaches the bottom margin or when every row has been
            ' drawn. With maximoTotal 2, drawing row 2 makes ItemsImpresos 3, which meets
            ' maximoTotal + 1.
            finDePagina = (corey >= ev.MarginBounds.Bottom OrElse (ItemsImpresos >= maximoTotal + 1))
        Loop While finDePagina = False
        ' Once ItemsImpresos reaches maximoTotal, the list is treated as finished. The program
        ' line with today's date is drawn, ItemsImpresos returns to 0 for the next copy, and no
        ' further page is requested. Otherwise the page ends with a continuation note and the same
        ' program line.
        If ItemsImpresos >= maximoTotal Then
            corey = corey + fuente.GetHeight(ev.Graphics)
            ev.Graphics.DrawString(SoftName & localVert & ", Impreso el " & Today.Date, fuente, Brushes.Black, corex, corey)
            ItemsImpresos = 0
            ev.HasMorePages = False
        Else
            corey = corey + fuente.GetHeight(ev.Graphics)
            ev.Graphics.DrawString("Continua en la siguiente pagina ... ", fuente, Brushes.Black, corex, corey)
            corey = corey + fuente.GetHeight(ev.Graphics)
            ev.Graphics.DrawString(SoftName & localVert & ", Impreso el " & Today.Date, fuente, Brushes.Black, corex, corey)
            ' page1 goes up before HasMorePages = True, so the next event's TituloReportes header
            ' shows the following page number. ItemsImpresos already points at the first row not
            ' yet drawn.
            page1 += 1
            ev.HasMorePages = True
        End If
    End Sub
    ''' <summary>
    ''' Narrow receipt for the ticket paper that RecibO sets to 302 by 869 hundredths of an inch.
    ''' Everything is drawn from x 0 in one column: company block, date, order number, client with
    ''' field 16, phone, equipment, serial, reported fault, component summary, conditions and two
    ''' signature captions. It reads the same field positions as the Letter receipts, so it also
    ''' needs 17 tab fields.
    ''' </summary>
    Private Sub RecibosHojaTicket(ByVal sender As Object, ByVal ev As Printing.PrintPageEventArgs)
        Dim fuente As New Font("Arial", 8, FontStyle.Bold)
        ''*** DATOS AL CLIENTE
        Dim corey As Single = ev.MarginBounds.Top - 70
        Dim sFormat As New StringFormat
        Dim sFormat1 As New StringFormat(StringFormatFlags.NoClip)
        sFormat1.Alignment = StringAlignment.Near
        sFormat.Alignment = StringAlignment.Far
        Dim sdata() As String
        sdata = Split(DatosImpresion.ToString, vbTab)

        ' corey is overwritten with a fixed 20, so the ticket ignores the top margin that the
        ' first assignment used.
        corey = 20
        ev.Graphics.DrawString(NombreEmpresa.ToString, New Font("Arial", 8, FontStyle.Bold), Brushes.Black, 0, corey)
        corey += 20
        ev.Graphics.DrawString(IDPAIS.ToString & " " & RifEmpresa.ToString, New Font("Arial", 8, FontStyle.Regular), Brushes.Black, 0, corey)
        corey += 15
        ' The address is split at 40 characters. Left takes characters 1 to 40, and only a longer
        ' address adds 41 to 80 with Mid on a second line. A 95-character address loses characters
        ' 81 to 95.
        ev.Graphics.DrawString(Microsoft.VisualBasic.Left(DirEmpresa.ToString, 40), New Font("Arial", 8, FontStyle.Regular), Brushes.Black, 0, corey)
        If DirEmpresa.Length > 40 Then
            corey += 15
            ev.Graphics.DrawString(Microsoft.VisualBasic.Mid(DirEmpresa.ToString, 41, 40), New Font("Arial", 8, FontStyle.Regular), Brushes.Black, 0, corey)
        End If
        corey += 15
        ev.Graphics.DrawString(TelEmpresa.ToString, New Font("Arial", 8, FontStyle.Regular), Brushes.Black, 0, corey)
        corey += 30
        fuente = New Font("Arial", 8, FontStyle.Regular)
        ev.Graphics.DrawString("Fecha: " & sdata(1), fuente, Brushes.Black, 0, corey)
        ' Row steps use fuente.GetHeight plus a small gap, so spacing follows the font size in
        ' use: +6 between sections and +1 within one.
        corey += fuente.GetHeight(ev.Graphics) + 6
        fuente = New Font("Arial", 8, FontStyle.Bold)
        ev.Graphics.DrawString("Orden de Servicio # " & Format(Val(sdata(0)), "000000"), fuente, Brushes.Black, 0, corey)
        corey += fuente.GetHeight(ev.Graphics) + 6
        ev.Graphics.DrawString("DATOS DEL CLIENTE: ", fuente, Brushes.Black, 0, corey)
        corey += fuente.GetHeight(ev.Graphics) + 1
        fuente = New Font("Arial", 8, FontStyle.Regular)
        ev.Graphics.DrawString("Cliente:  " & sdata(2), fuente, Brushes.Black, 0, corey)
        corey += fuente.GetHeight(ev.Graphics) + 1
        ev.Graphics.DrawString(IDPAIS.ToString & ": " & sdata(16), fuente, Brushes.Black, 0, corey)
        corey += fuente.GetHeight(ev.Graphics) + 1
        ev.Graphics.DrawString("Teléfono:  " & sdata(3), fuente, Brushes.Black, 0, corey)
        corey += fuente.GetHeight(ev.Graphics) + 6
        fuente = New Font("Arial", 8, FontStyle.Bold)
        ev.Graphics.DrawString("DATOS DEL EQUIPO: ", fuente, Brushes.Black, 0, corey)
        corey += fuente.GetHeight(ev.Graphics) + 1
        fuente = New Font("Arial", 8, FontStyle.Regular)
        ' The label and field 4 form one string. The double ReplaceModo call gives the same label
        ' as a single call.
        ev.Graphics.DrawString(ReplaceModo(ReplaceModo("Equipo")) & sdata(4), fuente, Brushes.Black, 0, corey)
        corey += fuente.GetHeight(ev.Graphics) + 1
        fuente = New Font("Arial", 10, FontStyle.Regular)
        ev.Graphics.DrawString("Serial: " & sdata(5), fuente, Brushes.Black, 0, corey)
        corey += fuente.GetHeight(ev.Graphics) + 6
        fuente = New Font("Arial", 8, FontStyle.Bold)
        ev.Graphics.DrawString(ReplaceModo("Falla Reportada"), fuente, Brushes.Black, 0, corey)
        corey += fuente.GetHeight(ev.Graphics) + 1
        fuente = New Font("Arial", 8, FontStyle.Regular)
        ' The box is the margin width plus 180 wide. On the 302-wide ticket with default 100
        ' margins, MarginBounds.Width is 102, so the box is 282 wide, inside the paper. It is 40
        ' high, and corey moves by that fixed 40 plus 6 whatever the text length.
        Dim rec As New Rectangle(0, corey, ev.MarginBounds.Width + 180, 40)
        ev.Graphics.DrawString(sdata(6), fuente, Brushes.Black, rec, sFormat1)
        corey += rec.Height + 6
        fuente = New Font("Arial", 8, FontStyle.Bold)
        ev.Graphics.DrawString("RESUMEN DE COMPONENTES: ", fuente, Brushes.Black, 0, corey)
        corey += fuente.GetHeight(ev.Graphics) + 1
        fuente = New Font("Arial", 8, FontStyle.Regular)
        Dim rec1 As New Rectangle(0, corey, ev.MarginBounds.Width + 180, 40)
        ev.Graphics.DrawString(sdata(7), fuente, Brushes.Black, rec1, sFormat1)
        corey += rec1.Height + 4
        fuente = New Font("Arial", 8, FontStyle.Bold)
        ev.Graphics.DrawString("CONDICIONES", fuente, Brushes.Black, 0, corey)
        corey += fuente.GetHeight(ev.Graphics) + 1
        Dim rec2 As New Rectangle(0, corey, ev.MarginBounds.Width + 180, 140)
        ' All seven conditions go into one 140-high box in 6-point text. They are joined with
        ' vbCrLf so each starts on its own line, and longer conditions wrap at the box width.
        ev.Graphics.DrawString("1. " & sdata(8).ToUpper & vbCrLf & "2. " & sdata(9).ToUpper & vbCrLf & "3. " & sdata(10).ToUpper & vbCrLf & "4. " & sdata(11).ToUpper & vbCrLf & "5. " & sdata(12).ToUpper & vbCrLf & "6. " & sdata(13).ToUpper & vbCrLf & "7. " & sdata(14).ToUpper, New Font("Arial", 6, FontStyle.Regular), Brushes.Black, rec2, sFormat1)
        corey += rec2.Height + 10
        ev.Graphics.DrawString("Firma del Cliente", New Font("Arial", 8, FontStyle.Regular), Brushes.Gray, 0, corey)
        corey += 40
        ev.Graphics.DrawString("Firma del Receptor", New Font("Arial", 8, FontStyle.Regular), Brushes.Gray, 0, corey)
        corey += 60
        ev.Graphics.DrawString(" - ", New Font("Arial", 6, FontStyle.Regular), Brushes.Gray, 0, corey)
        ev.Graphics.DrawString(" - ", New Font("Arial", 6, FontStyle.Regular), Brushes.Gray, 0, corey)
        corey += 15
        ev.HasMorePages = False
    End Sub
    ''' <summary>
    ''' Ticket receipt like RecibosHojaTicket with two additions: the logo file from the Serv folder
    ''' at the top when it exists, and a barcode of the order number under its line. Unlike that
    ''' layout, it keeps the margin-based starting y, so the default 100 top margin makes it begin
    ''' at y 30.
    ''' </summary>
    Private Sub RecibosTicketFull(ByVal sender As Object, ByVal ev As Printing.PrintPageEventArgs)
        Dim fuente As New Font("Arial", 8, FontStyle.Bold)
        ''*** DATOS AL CLIENTE
        Dim corey As Single = ev.MarginBounds.Top - 70
        Dim sFormat As New StringFormat
        Dim sFormat1 As New StringFormat(StringFormatFlags.NoClip)
        sFormat1.Alignment = StringAlignment.Near
        sFormat.Alignment = StringAlignment.Far
        Dim sdata() As String
        sdata = Split(DatosImpresion.ToString, vbTab)
        '''''''''####IMAGEN LOGO######
        If My.Computer.FileSystem.FileExists(RutaMain.ToString & Empfolder & "Serv\logo.jpg") Then
            ' The logo is read into bytes first and built from a memory stream. ReadAllBytes
            ' closes the file before the image exists, so the file is not held open while the page
            ' is drawn. The image is scaled to 100 by 100, and corey moves 120, leaving a 20-unit
            ' gap.
            ev.Graphics.DrawImage(Image.FromStream(New IO.MemoryStream(IO.File.ReadAllBytes(RutaMain.ToString & Empfolder & "Serv\logo.jpg"))), 0, corey, 100, 100)
            corey += 120
        End If

        ev.Graphics.DrawString(NombreEmpresa.ToString, New Font("Arial", 8, FontStyle.Bold), Brushes.Black, 0, corey)
        corey += 20
        ev.Graphics.DrawString(IDPAIS.ToString & " " & RifEmpresa.ToString, New Font("Arial", 8, FontStyle.Regular), Brushes.Black, 0, corey)
        corey += 15
        ev.Graphics.DrawString(Microsoft.VisualBasic.Left(DirEmpresa.ToString, 40), New Font("Arial", 8, FontStyle.Regular), Brushes.Black, 0, corey)
        If DirEmpresa.Length > 40 Then
            corey += 15
            ev.Graphics.DrawString(Microsoft.VisualBasic.Mid(DirEmpresa.ToString, 41, 40), New Font("Arial", 8, FontStyle.Regular), Brushes.Black, 0, corey)
        End If
        corey += 15
        ev.Graphics.DrawString(TelEmpresa.ToString, New Font("Arial", 8, FontStyle.Regular), Brushes.Black, 0, corey)
        corey += 30
        fuente = New Font("Arial", 8, FontStyle.Regular)
        ev.Graphics.DrawString("Fecha: " & sdata(1), fuente, Brushes.Black, 0, corey)
        corey += fuente.GetHeight(ev.Graphics) + 6
        fuente = New Font("Arial", 8, FontStyle.Bold)
        ev.Graphics.DrawString("Orden de Servicio # " & Format(Val(sdata(0)), "000000"), fuente, Brushes.Black, 0, corey)
        corey += fuente.GetHeight(ev.Graphics) + 1
        Dim Code128 As New Code128_CharacterSetB
        ' The barcode of Val of field 0 is drawn 180 by 50 from x 0, and corey moves 60 past it.
        ev.Graphics.DrawImage(Code128.Generate(Val(sdata(0)), True), 0, corey, 180, 50)
        corey += 60
        ev.Graphics.DrawString("DATOS DEL CLIENTE: ", fuente, Brushes.Black, 0, corey)
        corey += fuente.GetHeight(ev.Graphics) + 1
        fuente = New Font("Arial", 8, FontStyle.Regular)
        ev.Graphics.DrawString("Cliente:  " & sdata(2), fuente, Brushes.Black, 0, corey)
        corey += fuente.GetHeight(ev.Graphics) + 1
        ev.Graphics.DrawString(IDPAIS.ToString & ": " & sdata(16), fuente, Brushes.Black, 0, corey)
        corey += fuente.GetHeight(ev.Graphics) + 1
        ev.Graphics.DrawString("Teléfono:  " & sdata(3), fuente, Brushes.Black, 0, corey)
        corey += fuente.GetHeight(ev.Graphics) + 6
        fuente = New Font("Arial", 8, FontStyle.Bold)
        ev.Graphics.DrawString("DATOS DEL EQUIPO: ", fuente, Brushes.Black, 0, corey)
        corey += fuente.GetHeight(ev.Graphics) + 1
        fuente = New Font("Arial", 8, FontStyle.Regular)
        ev.Graphics.DrawString(ReplaceModo(ReplaceModo("Equipo")) & sdata(4), fuente, Brushes.Black, 0, corey)
        corey += fuente.GetHeight(ev.Graphics) + 1

        fuente = New Font("Arial", 10, FontStyle.Regular)
        ev.Graphics.DrawString("Serial: " & sdata(5), fuente, Brushes.Black, 0, corey)
        corey += fuente.GetHeight(ev.Graphics) + 6
        fuente = New Font("Arial", 8, FontStyle.Bold)
        ev.Graphics.DrawString(ReplaceModo("Falla Reportada"), fuente, Brushes.Black, 0, corey)
        corey += fuente.GetHeight(ev.Graphics) + 1
        fuente = New Font("Arial", 8, FontStyle.Regular)
        Dim rec As New Rectangle(0, corey, ev.MarginBounds.Width + 180, 40)
        ev.Graphics.DrawString(sdata(6), fuente, Brushes.Black, rec, sFormat1)
        corey += rec.Height + 6
        fuente = New Font("Arial", 8, FontStyle.Bold)
        ev.Graphics.DrawString("RESUMEN DE COMPONENTES: ", fuente, Brushes.Black, 0, corey)
        corey += fuente.GetHeight(ev.Graphics) + 1
        fuente = New Font("Arial", 8, FontStyle.Regular)
        Dim rec1 As New Rectangle(0, corey, ev.MarginBounds.Width + 180, 40)
        ev.Graphics.DrawString(sdata(7), fuente, Brushes.Black, rec1, sFormat1)
        corey += rec1.Height + 4
        fuente = New Font("Arial", 8, FontStyle.Bold)
        ev.Graphics.DrawString("CONDICIONES", fuente, Brushes.Black, 0, corey)
        corey += fuente.GetHeight(ev.Graphics) + 1
        Dim rec2 As New Rectangle(0, corey, ev.MarginBounds.Width + 180, 140)
        ev.Graphics.DrawString("1. " & sdata(8).ToUpper & vbCrLf & "2. " & sdata(9).ToUpper & vbCrLf & "3. " & sdata(10).ToUpper & vbCrLf & "4. " & sdata(11).ToUpper & vbCrLf & "5. " & sdata(12).ToUpper & vbCrLf & "6. " & sdata(13).ToUpper & vbCrLf & "7. " & sdata(14).ToUpper, New Font("Arial", 6, FontStyle.Regular), Brushes.Black, rec2, sFormat1)
        corey += rec2.Height + 10
        ev.Graphics.DrawString("Firma del Cliente", New Font("Arial", 8, FontStyle.Regular), Brushes.Gray, 0, corey)
        corey += 40
        ev.Graphics.DrawString("Firma del Receptor", New Font("Arial", 8, FontStyle.Regular), Brushes.Gray, 0, corey)
        corey += 60
        ev.Graphics.DrawString(" - ", New Font("Arial", 6, FontStyle.Regular), Brushes.Gray, 0, corey)
        ev.Graphics.DrawString(" - ", New Font("Arial", 6, FontStyle.Regular), Brushes.Gray, 0, corey)
        corey += 15
        ev.HasMorePages = False

    End Sub
    ''' <summary>
    ''' Prints a technical service report. MYMODEL picks the layout, and vistaPrevia = True opens a
    ''' preview instead of the printer dialog. No paper size is set here, so every layout, the
    ''' ticket included, uses the paper from the printer settings.
    ''' </summary>
    Function Informetecnico(ByVal MYMODEL As String, ByVal DETPAGO As String, Optional ByVal vistaPrevia As Boolean = False) As Boolean
        ' The report string replaces the previous job's detail; the report layouts read fields 0
        ' to 9.
        DatosImpresion.Length = 0
        DatosImpresion.Append(DETPAGO)
        Dim objPD As New Printing.PrintDocument
        Dim PD As New Printing.PageSettings
        ' page1 is reset so the header reads page 1; no report layout raises it.
        page1 = 1
        If vistaPrevia = False Then
            Try
                Dim PD_diag As New PrintDialog
                Dim PD_diaResp As DialogResult
                PD_diag.UseEXDialog = True
                objPD.DefaultPageSettings = PD

                PD_diag.Document = objPD
                PD_diaResp = PD_diag.ShowDialog
                If PD_diaResp = Windows.Forms.DialogResult.OK Then
                    Dim contvar As Integer
                    ' This prints ncopias2 + 1 times: ncopias2 holds the report copies.
                    For contvar = 0 To ncopias2

                        ' "Informe II Carta" and "Informe III Carta" both use Informetecnico1, and
                        ' "Informe IV Ticket" uses the ticket layout. Any other text gets the
                        ' half-letter layout InformetecnicoMedia.
                        If MYMODEL = "Informe II Carta" Then
                            AddHandler objPD.PrintPage, AddressOf Informetecnico1
                        ElseIf MYMODEL = "Informe III Carta" Then
                            AddHandler objPD.PrintPage, AddressOf Informetecnico1
                        ElseIf MYMODEL = "Informe IV Ticket" Then
                            AddHandler objPD.PrintPage, AddressOf informetecnicoticket
                        Else
                            AddHandler objPD.PrintPage, AddressOf InformetecnicoMedia

                        End If

                        ' Removing all three handlers after each Print leaves the event empty for
                        ' the next pass. RemoveHandler on a handler that is not attached has no
                        ' effect.
                        objPD.Print()
                        RemoveHandler objPD.PrintPage, AddressOf Informetecnico1
                        RemoveHandler objPD.PrintPage, AddressOf informetecnicoticket
                        RemoveHandler objPD.PrintPage, AddressOf InformetecnicoMedia
                    Next

                End If
            Catch ex As Exception
                ' The message shows the full exception text, and Return False stops the remaining
                ' copies.
                MsgBox("No se puede imprimir" & ex.ToString, _
                        MsgBoxStyle.Critical, "Error de impresora")
                Return False
            End Try
        Else
            Try
                Dim MYPDPreview As New PrintPreviewDialog
                objPD.DefaultPageSettings = PD
                ' The preview picks its handler with the same mapping as printing, so both paths
                ' use the same layout for a given MYMODEL.
                If MYMODEL = "Informe II Carta" Then
                    AddHandler objPD.PrintPage, AddressOf Informetecnico1
                ElseIf MYMODEL = "Informe III Carta" Then
                    AddHandler objPD.PrintPage, AddressOf Informetecnico1
                ElseIf MYMODEL = "Informe IV Ticket" Then
                    AddHandler objPD.PrintPage, AddressOf informetecnicoticket
                Else
                    AddHandler objPD.PrintPage, AddressOf InformetecnicoMedia
                    '"Informe I Media Carta"
                End If
                MYPDPreview.Document = objPD
                MYPDPreview.ShowDialog()
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try

        End If

    End Function
    ''' <summary>
    ''' Full-page technical report. It reads the report fields of DatosImpresion: 0 order number, 1 order
    ''' date, 2 service date, 3 warranty end, 4 equipment, 5 serial, 6 client, 7 reported fault, 8
    ''' service performed, 9 technician. The string needs at least 10 fields.
    ''' </summary>
    Private Sub Informetecnico1(ByVal sender As Object, ByVal ev As Printing.PrintPageEventArgs)
        Dim TITLEFONT As New Font("Arial", 12, FontStyle.Bold)
        Dim fuente As New Font("Arial", 8, FontStyle.Bold)

        ''*** DATOS AL CLIENTE
        Dim corey As Single = ev.MarginBounds.Top - 70
        Dim corex As Single = 20
        Dim sFormat As New StringFormat
        Dim sFormat1 As New StringFormat(StringFormatFlags.NoClip)
        Dim sFormat2 As New StringFormat(StringFormatFlags.NoClip)
        sFormat1.Alignment = StringAlignment.Center
        sFormat2.Alignment = StringAlignment.Near
        sFormat.Alignment = StringAlignment.Far
        corey = TituloReportes(ev, corey, corex, page1)
        corey += 10
        Dim sdata() As String
        sdata = Split(DatosImpresion.ToString, vbTab)
        ' The content width is the margin width plus 110. On Letter with default margins that is
        ' 650 + 110 = 760, so the boxes run from x 20 to 780.
        Dim rect1 As New Rectangle(corex, corey, ev.MarginBounds.Width + 110, 20)

        ev.Graphics.DrawString("INFORME TECNICO", TITLEFONT, Brushes.Blue, rect1, sFormat1)
        corey = corey + TITLEFONT.GetHeight(ev.Graphics) + 10

        fuente = New Font("Arial", 10, FontStyle.Regular)

        ' Form rows use two columns: each label is right-aligned to end at corex + 180, and each
        ' value starts at corex + 190, leaving a 10-unit gap.
        ev.Graphics.DrawString("Numero de Orden:", fuente, Brushes.Black, corex + 180, corey, sFormat)
        fuente = New Font("Arial", 10, FontStyle.Bold)
        ev.Graphics.DrawString(sdata(0), fuente, Brushes.Black, corex + 190, corey)
        corey = corey + fuente.GetHeight(ev.Graphics) + 2
        fuente = New Font("Arial", 10, FontStyle.Regular)

        ev.Graphics.DrawString("Fecha de Orden:", fuente, Brushes.Black, corex + 180, corey, sFormat)
        fuente = New Font("Arial", 10, FontStyle.Bold)
        ev.Graphics.DrawString(sdata(1), fuente, Brushes.Black, corex + 190, corey)
        corey = corey + fuente.GetHeight(ev.Graphics) + 2
        fuente = New Font("Arial", 10, FontStyle.Regular)

        ev.Graphics.DrawString("Cliente:", fuente, Brushes.Black, corex + 180, corey, sFormat)
        fuente = New Font("Arial", 10, FontStyle.Bold)
        ' Field 6 holds the client here, not field 2 as in the receipts, because the report string
        ' has its own field order.
        ev.Graphics.DrawString(sdata(6), fuente, Brushes.Black, corex + 190, corey)

        corey = corey + fuente.GetHeight(ev.Graphics) + 5

        ' Each section heading is a gray frame two units taller than the 12-point title, with the
        ' title centered in it.
        ev.Graphics.DrawRectangle(Pens.Gray, corex, corey, ev.MarginBounds.Width + 110, TITLEFONT.GetHeight(ev.Graphics) + 2)
        rect1 = New Rectangle(corex, corey, ev.MarginBounds.Width + 110, TITLEFONT.GetHeight(ev.Graphics))
        ev.Graphics.DrawString("DATOS DEL EQUIPO", TITLEFONT, Brushes.Black, rect1, sFormat1)

        ' Below this first frame, corey moves by the 10-point value font height plus 10. The later
        ' frames move by the title height instead.
        corey = corey + fuente.GetHeight(ev.Graphics) + 10
        fuente = New Font("Arial", 10, FontStyle.Regular)
        ev.Graphics.DrawString("Equipo:", fuente, Brushes.Black, corex + 180, corey, sFormat)
        fuente = New Font("Arial", 10, FontStyle.Bold)
        ev.Graphics.DrawString(sdata(4), fuente, Brushes.Black, corex + 190, corey)
        corey = corey + fuente.GetHeight(ev.Graphics) + 2

        fuente = New Font("Arial", 10, FontStyle.Regular)
        ev.Graphics.DrawString("Serial:", fuente, Brushes.Black, corex + 180, corey, sFormat)
        fuente = New Font("Arial", 10, FontStyle.Bold)
        ev.Graphics.DrawString(sdata(5), fuente, Brushes.Black, corex + 190, corey)
        corey = corey + fuente.GetHeight(ev.Graphics) + 2
        fuente = New Font("Arial", 10, FontStyle.Regular)
        ev.Graphics.DrawString("Fecha de Servicio:", fuente, Brushes.Black, corex + 180, corey, sFormat)
        ev.Graphics.DrawString("Garantia Hasta:", fuente, Brushes.Black, corex + 480, corey, sFormat)
        fuente = New Font("Arial", 10, FontStyle.Bold)
        ev.Graphics.DrawString(sdata(2), fuente, Brushes.Black, corex + 190, corey)
        ev.Graphics.DrawString(sdata(3), fuente, Brushes.Black, corex + 490, corey)
        corey = corey + fuente.GetHeight(ev.Graphics) + 5


        ev.Graphics.DrawRectangle(Pens.Gray, corex, corey, ev.MarginBounds.Width + 110, TITLEFONT.GetHeight(ev.Graphics) + 2)
        rect1 = New Rectangle(corex, corey, ev.MarginBounds.Width + 110, TITLEFONT.GetHeight(ev.Graphics))
        ev.Graphics.DrawString("FALLA REPORTADA", TITLEFONT, Brushes.Black, rect1, sFormat1)
        corey = corey + TITLEFONT.GetHeight(ev.Graphics) + 10
        fuente = New Font("Arial", 10, FontStyle.Regular)
        ' The fault and service texts each get a fixed 200-high box and wrap at the content width.
        ' corey then moves by the full 200 plus 5, whether or not the text fills the box.
        rect1 = New Rectangle(corex, corey, ev.MarginBounds.Width + 110, 200)
        ev.Graphics.DrawString(sdata(7), fuente, Brushes.Black, rect1, sFormat2)

        corey = corey + rect1.Height + 5


        ev.Graphics.DrawRectangle(Pens.Gray, corex, corey, ev.MarginBounds.Width + 110, TITLEFONT.GetHeight(ev.Graphics) + 2)
        rect1 = New Rectangle(corex, corey, ev.MarginBounds.Width + 110, TITLEFONT.GetHeight(ev.Graphics))
        ev.Graphics.DrawString("SERVICIO TECNICO REALIZADO", TITLEFONT, Brushes.Black, rect1, sFormat1)
        corey = corey + TITLEFONT.GetHeight(ev.Graphics) + 10
        rect1 = New Rectangle(corex, corey, ev.MarginBounds.Width + 110, 200)
        ev.Graphics.DrawString(sdata(8), fuente, Brushes.Black, rect1, sFormat2)
        corey = corey + rect1.Height + 5
        fuente = New Font("Arial", 10, FontStyle.Regular)

        ' The technician line jumps to 100 units above the bottom margin, so the footer keeps the
        ' same height on the page whatever the content above. On Letter with default margins that
        ' is y 900.
        corey = ev.MarginBounds.Bottom - 100
        ' "Entregado el" shows today's date at print time, not a date from the report string.
        ev.Graphics.DrawString("Tecnico: " & sdata(9) & "   Entregado el " & Today.Date, fuente, Brushes.Black, 70, corey)
        corey = corey + fuente.GetHeight(ev.Graphics) + 2
        ev.Graphics.DrawLine(Pens.Gray, corex, corey, ev.MarginBounds.Width + 110, corey)
        fuente = New Font("Arial", 7, FontStyle.Regular)
        ev.Graphics.DrawString(NombreEmpresa.ToString & " - " & RifEmpresa.ToString & "  " & DirEmpresa.ToString & " - " & TelEmpresa.ToString, fuente, Brushes.Gray, corex, corey)
        corey += fuente.GetHeight(ev.Graphics)
        ev.Graphics.DrawString(SoftName & " " & localVert, New Font("Arial", 6, FontStyle.Regular), Brushes.Gray, corex, corey)
        corey += fuente.GetHeight(ev.Graphics)
        ev.Graphics.DrawLine(Pens.Gray, corex, corey, ev.MarginBounds.Width + 110, corey)
        corey = corey + fuente.GetHeight(ev.Graphics) + 2


        ev.HasMorePages = False
    End Sub
    ''' <summary>
    ''' Smaller version of Informetecnico1 with 8-point text and 80-high boxes for the reported
    ''' fault and the service performed. It reads the same fields 0 to 9. Its footer follows
    ''' straight after the service box instead of being fixed near the bottom margin.
    ''' </summary>
    Private Sub InformetecnicoMedia(ByVal sender As Object, ByVal ev As Printing.PrintPageEventArgs)
        Dim TITLEFONT As New Font("Arial", 12, FontStyle.Bold)
        Dim fuente As New Font("Arial", 8, FontStyle.Bold)

        ''*** DATOS AL CLIENTE
        Dim corey As Single = ev.MarginBounds.Top - 70
        Dim corex As Single = 20
        Dim sFormat As New StringFormat
        Dim sFormat1 As New StringFormat(StringFormatFlags.NoClip)
        Dim sFormat2 As New StringFormat(StringFormatFlags.NoClip)
        sFormat1.Alignment = StringAlignment.Center
        sFormat2.Alignment = StringAlignment.Near
        sFormat.Alignment = StringAlignment.Far
        corey = TituloReportes(ev, corey, corex, page1)
        corey += 10
        Dim sdata() As String
        sdata = Split(DatosImpresion.ToString, vbTab)
        Dim rect1 As New Rectangle(corex, corey, ev.MarginBounds.Width + 110, 20)
        ev.Graphics.DrawString("INFORME TECNICO", TITLEFONT, Brushes.Blue, rect1, sFormat1)
        corey = corey + TITLEFONT.GetHeight(ev.Graphics) + 10

        fuente = New Font("Arial", 8, FontStyle.Regular)

        ev.Graphics.DrawString("Numero de Orden:", fuente, Brushes.Black, corex + 180, corey, sFormat)
        fuente = New Font("Arial", 8, FontStyle.Bold)
        ev.Graphics.DrawString(sdata(0), fuente, Brushes.Black, corex + 190, corey)
        corey = corey + fuente.GetHeight(ev.Graphics) + 2
        fuente = New Font("Arial", 8, FontStyle.Regular)

        ev.Graphics.DrawString("Fecha de Orden:", fuente, Brushes.Black, corex + 180, corey, sFormat)
        fuente = New Font("Arial", 8, FontStyle.Bold)
        ev.Graphics.DrawString(sdata(1), fuente, Brushes.Black, corex + 190, corey)
        corey = corey + fuente.GetHeight(ev.Graphics) + 2
        fuente = New Font("Arial", 8, FontStyle.Regular)

        ev.Graphics.DrawString("Cliente:", fuente, Brushes.Black, corex + 180, corey, sFormat)
        fuente = New Font("Arial", 8, FontStyle.Bold)
        ev.Graphics.DrawString(sdata(6), fuente, Brushes.Black, corex + 190, corey)

        corey = corey + fuente.GetHeight(ev.Graphics) + 5

        ev.Graphics.DrawRectangle(Pens.Gray, corex, corey, ev.MarginBounds.Width + 110, TITLEFONT.GetHeight(ev.Graphics) + 2)
        rect1 = New Rectangle(corex, corey, ev.MarginBounds.Width + 110, TITLEFONT.GetHeight(ev.Graphics))
        ev.Graphics.DrawString("DATOS DEL EQUIPO", TITLEFONT, Brushes.Black, rect1, sFormat1)

        corey = corey + fuente.GetHeight(ev.Graphics) + 10
        fuente = New Font("Arial", 8, FontStyle.Regular)
        ev.Graphics.DrawString("Equipo:", fuente, Brushes.Black, corex + 180, corey, sFormat)
        fuente = New Font("Arial", 8, FontStyle.Bold)
        ev.Graphics.DrawString(sdata(4), fuente, Brushes.Black, corex + 190, corey)
        corey = corey + fuente.GetHeight(ev.Graphics) + 2

        fuente = New Font("Arial", 8, FontStyle.Regular)
        ev.Graphics.DrawString("Serial:", fuente, Brushes.Black, corex + 180, corey, sFormat)
        fuente = New Font("Arial", 8, FontStyle.Bold)
        ev.Graphics.DrawString(sdata(5), fuente, Brushes.Black, corex + 190, corey)
        corey = corey + fuente.GetHeight(ev.Graphics) + 2
        fuente = New Font("Arial", 8, FontStyle.Regular)
        ev.Graphics.DrawString("Fecha de Servicio:", fuente, Brushes.Black, corex + 180, corey, sFormat)
        ev.Graphics.DrawString("Garantia Hasta:", fuente, Brushes.Black, corex + 480, corey, sFormat)
        fuente = New Font("Arial", 8, FontStyle.Bold)
        ev.Graphics.DrawString(sdata(2), fuente, Brushes.Black, corex + 190, corey)
        ev.Graphics.DrawString(sdata(3), fuente, Brushes.Black, corex + 490, corey)
        corey = corey + fuente.GetHeight(ev.Graphics) + 5


        ev.Graphics.DrawRectangle(Pens.Gray, corex, corey, ev.MarginBounds.Width + 110, TITLEFONT.GetHeight(ev.Graphics) + 2)
        rect1 = New Rectangle(corex, corey, ev.MarginBounds.Width + 110, TITLEFONT.GetHeight(ev.Graphics))
        ev.Graphics.DrawString("FALLA REPORTADA", TITLEFONT, Brushes.Black, rect1, sFormat1)
        corey = corey + TITLEFONT.GetHeight(ev.Graphics) + 10
        fuente = New Font("Arial", 8, FontStyle.Regular)
        ' The 80-high boxes replace the 200 of the full-page report, and corey still moves by the
        ' fixed box height plus 5.
        rect1 = New Rectangle(corex, corey, ev.MarginBounds.Width + 110, 80)
        ev.Graphics.DrawString(sdata(7), fuente, Brushes.Black, rect1, sFormat2)

        corey = corey + rect1.Height + 5


        ev.Graphics.DrawRectangle(Pens.Gray, corex, corey, ev.MarginBounds.Width + 110, TITLEFONT.GetHeight(ev.Graphics) + 2)
        rect1 = New Rectangle(corex, corey, ev.MarginBounds.Width + 110, TITLEFONT.GetHeight(ev.Graphics))
        ev.Graphics.DrawString("SERVICIO TECNICO REALIZADO", TITLEFONT, Brushes.Black, rect1, sFormat1)
        corey = corey + TITLEFONT.GetHeight(ev.Graphics) + 10
        rect1 = New Rectangle(corex, corey, ev.MarginBounds.Width + 110, 80)
        ev.Graphics.DrawString(sdata(8), fuente, Brushes.Black, rect1, sFormat2)
        corey = corey + rect1.Height + 5
        fuente = New Font("Arial", 8, FontStyle.Regular)

        ev.Graphics.DrawString("Tecnico: " & sdata(9) & "   Entregado el " & Today.Date, fuente, Brushes.Black, 70, corey)
        corey = corey + fuente.GetHeight(ev.Graphics) + 2
        ev.Graphics.DrawLine(Pens.Gray, corex, corey, ev.MarginBounds.Width + 110, corey)
        ' corey advances by this 5-point font's height after both footer lines, including the
        ' 6-point program line.
        fuente = New Font("Arial", 5, FontStyle.Regular)
        ev.Graphics.DrawString(NombreEmpresa.ToString & " - " & RifEmpresa.ToString & "  " & DirEmpresa.ToString & " - " & TelEmpresa.ToString, fuente, Brushes.Gray, corex, corey)
        corey += fuente.GetHeight(ev.Graphics)
        ev.Graphics.DrawString(SoftName & " " & localVert, New Font("Arial", 6, FontStyle.Regular), Brushes.Gray, corex, corey)
        corey += fuente.GetHeight(ev.Graphics)
        ev.Graphics.DrawLine(Pens.Gray, corex, corey, ev.MarginBounds.Width + 110, corey)
        corey = corey + fuente.GetHeight(ev.Graphics) + 2


        ev.HasMorePages = False

    End Sub
    ''' <summary>
    ''' Ticket version of the technical report, drawn from x 0 starting at a fixed y of 20. It shows
    ''' the company block, date, title and client from field 6, then the order number, order and
    ''' service dates and warranty end. Equipment, serial, reported fault, service performed and
    ''' technician follow. It reads fields 0 to 9 like the other report layouts.
    ''' </summary>
    Private Sub informetecnicoticket(ByVal sender As Object, ByVal ev As Printing.PrintPageEventArgs)
        Dim fuente As New Font("Arial", 8, FontStyle.Bold)
        Dim corey As Single = ev.MarginBounds.Top - 70
        Dim sFormat As New StringFormat
        Dim sFormat1 As New StringFormat(StringFormatFlags.NoClip)
        sFormat1.Alignment = StringAlignment.Near
        sFormat.Alignment = StringAlignment.Far
        Dim sdata() As String
        sdata = Split(DatosImpresion.ToString, vbTab)

        corey = 20
        ev.Graphics.DrawString(NombreEmpresa.ToString, New Font("Arial", 8, FontStyle.Bold), Brushes.Black, 0, corey)
        corey += 20
        ev.Graphics.DrawString(IDPAIS.ToString & " " & RifEmpresa.ToString, New Font("Arial", 8, FontStyle.Regular), Brushes.Black, 0, corey)
        corey += 15
        ev.Graphics.DrawString(Microsoft.VisualBasic.Left(DirEmpresa.ToString, 40), New Font("Arial", 8, FontStyle.Regular), Brushes.Black, 0, corey)
        If DirEmpresa.Length > 40 Then
            corey += 15
            ev.Graphics.DrawString(Microsoft.VisualBasic.Mid(DirEmpresa.ToString, 41, 40), New Font("Arial", 8, FontStyle.Regular), Brushes.Black, 0, corey)
        End If
        corey += 15
        ev.Graphics.DrawString(TelEmpresa.ToString, New Font("Arial", 8, FontStyle.Regular), Brushes.Black, 0, corey)
        corey += 30
        fuente = New Font("Arial", 8, FontStyle.Regular)
        ev.Graphics.DrawString("Fecha: " & sdata(1), fuente, Brushes.Black, 0, corey)
        corey += fuente.GetHeight(ev.Graphics) + 6
        fuente = New Font("Arial", 8, FontStyle.Bold)
        ev.Graphics.DrawString("INFORME TECNICO", fuente, Brushes.Black, 0, corey)
        corey += fuente.GetHeight(ev.Graphics) + 6
        ev.Graphics.DrawString("DATOS DEL CLIENTE: ", fuente, Brushes.Black, 0, corey)
        corey += fuente.GetHeight(ev.Graphics) + 1
        fuente = New Font("Arial", 8, FontStyle.Regular)
        ev.Graphics.DrawString("Cliente:  " & sdata(6), fuente, Brushes.Black, 0, corey)
        corey += fuente.GetHeight(ev.Graphics) + 6
        fuente = New Font("Arial", 8, FontStyle.Bold)
        ev.Graphics.DrawString("DATOS DEL EQUIPO: ", fuente, Brushes.Black, 0, corey)
        corey += fuente.GetHeight(ev.Graphics) + 1
        ' The order number is placed under the "DATOS DEL EQUIPO" heading, still in the bold font
        ' set for that heading.
        ev.Graphics.DrawString("Orden de Servicio # " & Format(Val(sdata(0)), "000000"), fuente, Brushes.Black, 0, corey)
        corey += fuente.GetHeight(ev.Graphics) + 6
        fuente = New Font("Arial", 8, FontStyle.Regular)
        ev.Graphics.DrawString("Fecha de Orden: " & sdata(1), fuente, Brushes.Black, 0, corey)
        corey += fuente.GetHeight(ev.Graphics) + 6
        ev.Graphics.DrawString("Fecha de Servicio: " & sdata(2), fuente, Brushes.Black, 0, corey)
        corey += fuente.GetHeight(ev.Graphics) + 6
        ev.Graphics.DrawString("Garantia Hasta: " & sdata(3), fuente, Brushes.Black, 0, corey)
        corey += fuente.GetHeight(ev.Graphics) + 1
        fuente = New Font("Arial", 8, FontStyle.Bold)
        ev.Graphics.DrawString(sdata(4), fuente, Brushes.Black, 0, corey)
        corey += fuente.GetHeight(ev.Graphics) + 6
        fuente = New Font("Arial", 8, FontStyle.Regular)
        ev.Graphics.DrawString("Serial: ", fuente, Brushes.Black, 0, corey)
        corey += fuente.GetHeight(ev.Graphics) + 1
        fuente = New Font("Arial", 10, FontStyle.Regular)
        ev.Graphics.DrawString(sdata(5), fuente, Brushes.Black, 0, corey)
        corey += fuente.GetHeight(ev.Graphics) + 6
        fuente = New Font("Arial", 8, FontStyle.Bold)
        ev.Graphics.DrawString(ReplaceModo("Falla Reportada"), fuente, Brushes.Black, 0, corey)
        corey += fuente.GetHeight(ev.Graphics) + 1
        fuente = New Font("Arial", 8, FontStyle.Regular)
        Dim rec As New Rectangle(0, corey, ev.MarginBounds.Width + 180, 40)
        ' The fault and service boxes are 40 high and the margin width plus 180 wide, so their
        ' width follows the paper and margins the dialog settles on.
        ev.Graphics.DrawString(sdata(7), fuente, Brushes.Black, rec, sFormat1)
        corey += rec.Height + 6
        fuente = New Font("Arial", 8, FontStyle.Bold)
        ev.Graphics.DrawString("SERVICIO REALIZADO: ", fuente, Brushes.Black, 0, corey)
        corey += fuente.GetHeight(ev.Graphics) + 1
        fuente = New Font("Arial", 8, FontStyle.Regular)
        Dim rec1 As New Rectangle(0, corey, ev.MarginBounds.Width + 180, 40)
        ev.Graphics.DrawString(sdata(8), fuente, Brushes.Black, rec1, sFormat1)
        corey += rec1.Height + 6
        fuente = New Font("Arial", 8, FontStyle.Bold)
        ev.Graphics.DrawString("Tecnico: ", fuente, Brushes.Black, 0, corey)
        corey += fuente.GetHeight(ev.Graphics) + 1
        fuente = New Font("Arial", 8, FontStyle.Regular)

        ev.Graphics.DrawString(sdata(9), fuente, Brushes.Black, 0, corey)
        corey += 50

        ev.Graphics.DrawString("Entrego por:", New Font("Arial", 8, FontStyle.Regular), Brushes.Gray, 0, corey)
        corey += 60

        ev.Graphics.DrawString(" - ", New Font("Arial", 6, FontStyle.Regular), Brushes.Gray, 0, corey)
        ev.Graphics.DrawString(" - ", New Font("Arial", 6, FontStyle.Regular), Brushes.Gray, 0, corey)
        corey += 15
        ev.HasMorePages = False
    End Sub
    ''' <summary>
    ''' Draws the common page header at corey and returns the y just below it. Its parameters and
    ''' result are Integer, so the Single y that callers pass is rounded on the way in and out. 30.0
    ''' stays 30, and a step of 21.6 from 30 gives 52. The right edge bordeDerecho is the margin
    ''' width plus 160, pulled 105 to the left when a logo is drawn.
    ''' </summary>
    Friend Function TituloReportes(ByVal ev As Printing.PrintPageEventArgs, ByVal corey As Integer, ByVal corex As Integer, ByVal lapagina As Integer) As Integer

        Dim TITLEFONT As New Font("Arial", 13, FontStyle.Bold)
        Dim Elfilename As New Font("Arial", 8, FontStyle.Bold)
        Dim sFormat As New StringFormat
        Dim sFormat1 As New StringFormat(StringFormatFlags.NoClip)
        Dim sFormat2 As New StringFormat(StringFormatFlags.NoClip)
        sFormat1.Alignment = StringAlignment.Center
        sFormat2.Alignment = StringAlignment.Near
        sFormat.Alignment = StringAlignment.Far
        Dim reduccion As Integer = 0
        Dim rupresent As String = NombreEmpresa.ToString
        Dim riforpresent As String = IDPAIS.ToString & " " & RifEmpresa.ToString
        ' When Ltrue is False, the company name and ID line are replaced by demo notices. The
        ' address, phone and logo still come from the company values.
        If Ltrue = False Then
            rupresent = "¡ESTO ES UN DEMO!"
            riforpresent = "¡Esto es una Demostración!"
        End If

        ' The logo is optional. When the file exists, it is drawn 100 by 100 at x margin width
        ' plus 60, and reduccion shortens the rule and the right column by 105. On Letter with
        ' default margins, the logo spans x 710 to 810 and the rule ends at 705 instead of 810.
        If My.Computer.FileSystem.FileExists(RutaMain.ToString & Empfolder & "Serv\logo.jpg") Then
            ev.Graphics.DrawImage(Image.FromStream(New IO.MemoryStream(IO.File.ReadAllBytes(RutaMain.ToString & Empfolder & "Serv\logo.jpg"))), ev.MarginBounds.Width + 60, corey, 100, 100)
            reduccion = 105


        End If
        ' The title line is 13-point bold dark blue at corex, which every caller passes as 20.
        ev.Graphics.DrawString(rupresent, TITLEFONT, Brushes.DarkBlue, CType(corex, Single), CType(corey, Single))
        corey = corey + TITLEFONT.GetHeight(ev.Graphics)
        ev.Graphics.DrawString(riforpresent, Elfilename, Brushes.Black, CType(corex, Single), CType(corey, Single))
        corey = corey + Elfilename.GetHeight(ev.Graphics) + 3

        ' bordeDerecho is both the end of the blue rule and the x where the right-aligned date and
        ' page number end.
        Dim bordeDerecho As Integer = ((ev.MarginBounds.Width + 160) - reduccion)
        ev.Graphics.DrawLine(Pens.Blue, corex, corey, bordeDerecho, corey)
        corey = corey + 1
        Elfilename = New Font("Arial", 6, FontStyle.Regular)
        ev.Graphics.DrawString(DirEmpresa.ToString, Elfilename, Brushes.Black, corex, corey)
        corey = corey + Elfilename.GetHeight(ev.Graphics) + 1
        ev.Graphics.DrawString("Teléfonos: " & TelEmpresa.ToString, Elfilename, Brushes.Black, corex, corey)
        Elfilename = New Font("Arial", 8, FontStyle.Regular)
        ' The date is drawn on the phone row, since corey is not advanced between the two; the
        ' page number follows on the next row.
        ev.Graphics.DrawString("Fecha: " & Today.Date, Elfilename, Brushes.Black, bordeDerecho, corey, sFormat)
        corey = corey + Elfilename.GetHeight(ev.Graphics)
        Elfilename = New Font("Arial", 9, FontStyle.Bold)
        ' lapagina is the page1 value the caller passes; only the lot list ever passes more than
        ' 1.
        ev.Graphics.DrawString("Pagina: " & lapagina, Elfilename, Brushes.Black, bordeDerecho, corey, sFormat)
        corey = corey + Elfilename.GetHeight(ev.Graphics)
        ' Callers continue their body from this y, after adding 10 to it.
        Return corey

    End Function
    ''' <summary>
    ''' Relabels three section titles when ModoTrabajo is 1: "Equipo" becomes "Trabajo", "Falla
    ''' Reportada" becomes "Descripción de Trabajo", and the component-summary title becomes
    ''' "Servicios Ofrecidos". Any other text, or any other mode, comes back unchanged. Since no
    ''' output matches an input, calling it twice gives the same result as calling it once.
    ''' </summary>
    Friend Function ReplaceModo(ByVal inam As String) As String
        Dim Elretorno As String = inam
        If ModoTrabajo = 1 Then 'trabajo
            If inam = "Equipo" Then
                Elretorno = "Trabajo"
            ElseIf inam = "Falla Reportada" Then
                Elretorno = "Descripción de Trabajo"
            ElseIf inam = "Resumen de Componentes, Accesorios, partes, etc." Then
                Elretorno = "Servicios Ofrecidos"
            End If
        End If
        Return Elretorno
    End Function
End Class
