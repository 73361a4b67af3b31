' Searches the equipos table and lists the matches in the grid db1, with captions and headers for
' either equipment or jobs depending on ModoTrabajo. On load the form builds the grid columns and
' then restores saved column widths from B1S1LI.DAT, and on closing it writes them back. The menu
' items store the field to search in lblopcionbuscar, and BuscaPorBusqueda reads it when Enter is
' pressed in TextBox1. Selecting a row copies column 3 into lblsel, and a double click, Enter or
' Button2 passes that value to serieOpcionesBUsqueda. Printing pages through the grid using
' class-level counters shared across PrintPage calls.
Imports System.Drawing.Printing

Public Class BuscaEquipos

    ''' <summary>
    ''' Index of the grid row last selected by click or key, used to read column 3 into lblsel.
    ''' </summary>
    Private slrow As Integer
    ''' <summary>
    ''' Vertical drawing position on the page being printed, reset to 20 at the start and end of
    ''' each page.
    ''' </summary>
    Private cory As Integer
    Private corx As Integer
    ''' <summary>
    ''' Print pagination state: itemsActuales counts rows on the current page, maxItems caps it,
    ''' ItemsImpresos is the next grid row to print and maximoTotal is the last row index. They live
    ''' at class level so each PrintPage call resumes where the previous page stopped.
    ''' </summary>
    Private itemsActuales As Integer
    Private maxItems As Integer
    Private ItemsImpresos As Integer
    Private maximoTotal As Integer


    ''' <summary>
    ''' Closing raises FormClosing, so the column widths are saved before the form is disposed.
    ''' </summary>
    Private Sub SalirToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SalirToolStripMenuItem.Click
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub BuscaEquipos_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Every path that closes the form passes through here, including Button3 and
        ' serieOpcionesBUsqueda, so widths are saved however the form is left.
        Local_Cierra()

    End Sub

    Private Sub BuscaEquipos_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Only the value 1 selects the job captions; any other value gets the equipment captions.
        If ModoTrabajo = 1 Then

            Me.Text = "Consulta de Trabajos"
            Label2.Text = "( 0 ) Trabajos Encontrados"
            mnumarca.Text = "Departamento"
            mnumodelo.Text = "Caracteristicas"
        Else
            Me.Text = "Busqueda de Equipos"
            Label2.Text = "( 0 ) Equipos Encontrados"
            mnumarca.Text = "Marca"
            mnumodelo.Text = "Modelo"
        End If

        Label5.Text = ""

        ' The columns must exist before Local_inicia sets the widths of columns 0 to 6.
        MiLocalConfig()
        Local_inicia()


    End Sub
    Private Sub MiLocalConfig()
        ' The grid is rebuilt from scratch, so calling this again does not duplicate columns. The
        ' integer i is converted to a string and used as the column name, giving names "0" to "9".
        db1.Columns.Clear()
        Dim i As Integer


        ' Both branches add ten columns in the same order and differ only in headers, so the row
        ' layout that BuscaPorBusqueda adds fits either mode.
        If ModoTrabajo = 0 Then
            db1.Columns.Add(i, "Tipos")
            i = i + 1
            db1.Columns.Add(i, "Modelo")
            i = i + 1
            db1.Columns.Add(i, "Marca")
            i = i + 1
            db1.Columns.Add(i, "Serial")
            i = i + 1
            ' i has already been incremented, so i - 1 is the column just added; Serial, ID
            ' Cliente and ID Equipo at indices 3 to 5 are right aligned.
            db1.Columns(i - 1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            db1.Columns.Add(i, "ID Cliente")
            i = i + 1
            db1.Columns(i - 1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            db1.Columns.Add(i, "ID Equipo ")
            i = i + 1
            db1.Columns(i - 1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            db1.Columns.Add(i, "Status")
            i = i + 1
            db1.Columns.Add(i, "Fecha Ingreso")
            i = i + 1
            db1.Columns.Add(i, "Fecha Entrega")
            i = i + 1
            db1.Columns.Add(i, "Garantía")
            i = i + 1

        Else
            db1.Columns.Add(i, "Tipos")
            i = i + 1
            db1.Columns.Add(i, "Caracteristicas")
            i = i + 1
            db1.Columns.Add(i, "Departamento")
            i = i + 1
            db1.Columns.Add(i, "Control")
            i = i + 1
            db1.Columns(i - 1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            db1.Columns.Add(i, "ID Cliente")
            i = i + 1
            db1.Columns(i - 1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            db1.Columns.Add(i, "ID Trabajo ")
            i = i + 1
            db1.Columns(i - 1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            db1.Columns.Add(i, "Status")
            i = i + 1
            db1.Columns.Add(i, "Fecha Ingreso")
            i = i + 1
            db1.Columns.Add(i, "Fecha Entrega")
            i = i + 1
            db1.Columns.Add(i, "Garantía")
            ' Here i has not been incremented yet, so Columns(i) is Garantía at index 9, hidden in
            ' job mode.
            db1.Columns(i).Visible = False

            i = i + 1

        End If


    End Sub

    Private Sub BuscaPorBusqueda(ByVal bfind As String, ByVal todos As Integer)
        If todos = 1 And bfind = "" Then Exit Sub
        ' If ConectaLe returns False, the search stops without touching the grid or labels.
        If Not ConectaLe(Ser_localHost, UserDordabexRoot, PassDordabexRoot, DBGlobal) Then
            Exit Sub
        End If

        MyData = New DataTable
        MyCommand.Connection = CoN
        Dim clausula As String = ""
        ' The field is picked by the label text. Marca and modelo are compared against the menu
        ' texts because mode 1 renames those menus to Departamento and Caracteristicas. A label
        ' matching none of these leaves clausula empty, so the select runs with no where clause.
        If todos = 1 Then
            If lblopcionbuscar.Text = "Tipo" Then
                clausula = "where etipo = @bfind order by etipo asc;"
            ElseIf lblopcionbuscar.Text = "ID Cliente" Then

                clausula = "where eidcliente = @bfind order by eidcliente asc;"
            ElseIf lblopcionbuscar.Text = "Serial" Then
                clausula = "where eserial = @bfind order by eserial asc;"
            ElseIf lblopcionbuscar.Text = mnumodelo.Text Then
                clausula = "where emodelo = @bfind order by emodelo asc;"
            ElseIf lblopcionbuscar.Text = mnumarca.Text Then
                clausula = "where emarca = @bfind order by emarca asc;"
            End If
        Else
            ' Show-all ignores the chosen field and always orders by etipo.
            clausula = " order by etipo asc;"
        End If

        MyCommand.CommandText = "select equipoid, eserial, etipo, etipoid, emarca, emarcaid, emodelo, emodeloid, eotros, eidcliente, efecha, estatus, efechaent, efechawarranty FROM equipos " & clausula
        MyCommand.Parameters.Clear()
        ' MyCommand is shared, so earlier parameters are cleared first. The search text is bound
        ' as @bfind rather than joined into the SQL string.
        MyCommand.Parameters.AddWithValue("@bfind", bfind)

        MyAdapter.SelectCommand = MyCommand
        ' enGarantia counts rows still under warranty for Label5; garan flags only the current row
        ' for coloring.
        Dim enGarantia As Integer
        Dim i As Integer
        Dim garan As Integer

        Try
            Label2.Text = Nothing
            Label5.Text = Nothing
            ' The grid and labels are cleared before filling so a new search never mixes with
            ' earlier results.
            db1.Rows.Clear()
            MyAdapter.Fill(MyData)
            ' With no rows the grid stays empty and both labels stay blank.
            If MyData.Rows.Count = 0 Then
                CN_Close(CoN)

            Else
                For i = 0 To MyData.Rows.Count - 1
                    ' A row counts for warranty only when both the delivery date and the warranty
                    ' date are present.
                    If MyData.Rows(i).Item("efechaent").ToString <> "" And MyData.Rows(i).Item("efechawarranty").ToString <> "" Then


                        ' The comparison is strict: a warranty date of tomorrow counts, and one
                        ' equal to today does not. CDate throws on text it cannot parse, and the
                        ' Catch then shows the error with the rows added so far left in the grid.
                        If Today.Date < CDate(MyData.Rows(i).Item("efechawarranty").ToString) Then
                            enGarantia = enGarantia + 1
                            garan = 1

                        End If
                    End If

                    ' Values follow the column order built in MiLocalConfig; modelo and marca are
                    ' uppercased only for display.
                    db1.Rows.Add(MyData.Rows(i).Item("etipo").ToString, MyData.Rows(i).Item("emodelo").ToString.ToUpper, _
                                 MyData.Rows(i).Item("emarca").ToString.ToUpper, MyData.Rows(i).Item("eserial").ToString, _
                                 MyData.Rows(i).Item("eidcliente").ToString, MyData.Rows(i).Item("equipoid").ToString, _
                                 MyData.Rows(i).Item("estatus").ToString, MyData.Rows(i).Item("efecha").ToString, MyData.Rows(i).Item("efechaent").ToString, MyData.Rows(i).Item("efechawarranty").ToString)
                    ' garan is reset after coloring so the next row starts uncolored.
                    If garan = 1 Then
                        ColorearLineas(db1, db1.RowCount - 1, Color.Green, Color.White)
                        garan = 0
                    End If

                Next
                ' After the For loop, i holds Rows.Count. For example, with 3 rows the loop leaves
                ' i = 3 and the label reads "( 3 )". The warranty count is shown only in equipment
                ' mode.
                If ModoTrabajo = 0 Then
                    Label2.Text = "( " & i & " ) Equipos Encontrados"
                    Label5.Text = "( " & enGarantia & " ) Equipos en garantía"
                Else
                    Label2.Text = "( " & i & " ) Trabajos Encontrados"
                End If

                CN_Close(CoN)
            End If

        Catch ex As Exception
            CN_Close(CoN)
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Error en la búsqueda")

        Finally
            CN_Close(CoN)

        End Try
    End Sub

    ''' <summary>
    ''' Passes the selected value to the equipos form according to lblllamada. With "General" this
    ''' form closes and equipos opens modally only if FindEquipo filled txtserial; otherwise this
    ''' form stays open. "Equipos" and "Trabajos" always close this form after searching, and every
    ''' other caller just closes it.
    ''' </summary>
    Private Sub serieOpcionesBUsqueda(ByVal abuscar As String)
        'Buscar por serial en las ventanas habilitadas  principales
        If Button2.Enabled = False Then Exit Sub
        If abuscar = "" Then Exit Sub
        Select Case lblllamada.Text
            Case "General"
                equipos.txtsearch.Text = abuscar
                equipos.FindEquipo(abuscar, 0)
                equipos.txtsearch.Focus()

                If equipos.txtserial.Text <> "" Then
                    Me.Close()
                    Me.Dispose()
                    equipos.ShowDialog()

                End If



            Case "Equipos", "Trabajos"
                equipos.txtsearch.Text = abuscar
                equipos.FindEquipo(abuscar, 0)
                equipos.txtsearch.Focus()
                Me.Close()
                Me.Dispose()

            Case "Clientes"
                Me.Close()
                Me.Dispose()


            Case Else
                Me.Close()
                Me.Dispose()


        End Select
    End Sub

    ''' <summary>
    ''' Chr(13) is Enter, so the search runs only on Enter and only with non-empty text.
    ''' </summary>
    Private Sub TextBox1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox1.KeyPress
        If TextBox1.Text = "" Then Exit Sub
        If e.KeyChar = Chr(13) Then

            BuscaPorBusqueda(TextBox1.Text, 1)

        End If

    End Sub

    ''' <summary>
    ''' The label takes the menu text, which differs by mode, so BuscaPorBusqueda must compare
    ''' against mnumarca.Text rather than a fixed word. Old results and text are cleared so they
    ''' never appear under a new field.
    ''' </summary>
    Private Sub mnumarca_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnumarca.Click
        lblopcionbuscar.Text = mnumarca.Text
        db1.Rows.Clear()
        Label2.Text = Nothing
        TextBox1.Text = Nothing
        TextBox1.Focus()

    End Sub

    Private Sub mnumodelo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnumodelo.Click
        lblopcionbuscar.Text = mnumodelo.Text
        Label2.Text = Nothing
        db1.Rows.Clear()
        TextBox1.Text = Nothing
        TextBox1.Focus()
    End Sub

    Private Sub MostrarTodoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MostrarTodoToolStripMenuItem.Click

        ' Passing 0 ignores whatever is typed and lists every row.
        BuscaPorBusqueda(TextBox1.Text, 0)

    End Sub

    Private Sub db1_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles db1.CellClick
        ' Column 3 holds Serial, or Control in job mode; lblsel keeps it for the open actions.
        If db1.RowCount = 0 Then Exit Sub

        slrow = db1.CurrentRow.Index
        lblsel.Text = db1.Item(3, slrow).Value

    End Sub

    Private Sub db1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles db1.DoubleClick
        ' Nothing happens until a row has been selected and lblsel filled.
        If lblsel.Text = "" Then Exit Sub
        serieOpcionesBUsqueda(lblsel.Text)

    End Sub

    Private Sub ReferenciaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReferenciaToolStripMenuItem.Click
        lblopcionbuscar.Text = "Tipo"
        Label2.Text = Nothing
        db1.Rows.Clear()
        TextBox1.Text = Nothing
        TextBox1.Focus()
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub db1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles db1.KeyPress
        If e.KeyChar = Chr(13) Then
            If lblsel.Text = "" Then Exit Sub
            serieOpcionesBUsqueda(lblsel.Text)
        End If
    End Sub

    ''' <summary>
    ''' Keeps lblsel in step with the current row when the grid is moved with the keyboard.
    ''' </summary>
    Private Sub db1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles db1.KeyDown
        If db1.Rows.Count = 0 Then Exit Sub
        slrow = db1.CurrentRow.Index
        lblsel.Text = db1.Item(3, slrow).Value
    End Sub

    Private Sub BuscaEquipos_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        Label2.Text = Nothing
        TextBox1.Focus()
    End Sub

    Private Sub ExportarToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExportarToolStripMenuItem.Click
        If db1.Rows.Count = 0 Then Exit Sub
        ' HRespA is reset first, and the export continues only if Seguro sets it to True.
        HRespA = False
        Seguro(15, "Exportar Listado de Busqueda")
        If HRespA = False Then
            Exit Sub
        End If

        Dim dlgSave As SaveFileDialog = New SaveFileDialog()


        dlgSave.Title = "Exportar Listado de Busqueda"
        dlgSave.Filter = "Archivo de Excel (*.xls) |*.xls|" & _
                         " Archivo de texto delimitado por tabulaciones (*.txt) |*.txt"

        Try
            If dlgSave.ShowDialog() = DialogResult.OK Then
                ' ExportarReporteS receives the grid, an uppercased title, the chosen file and the
                ' line break, and reports success as a Boolean. An exception from the dialog or
                ' the export ends the handler without a message.
                If Modmain.ExportarReporteS(db1, "Listado de Consultas".ToUpper, dlgSave.FileName, vbCrLf) Then
                    MsgBox("¡Exportado satisfactoriamente!", MsgBoxStyle.Information, "Exportar")
                Else
                    MsgBox("¡Imposible exportar información!", MsgBoxStyle.Exclamation, "Exportar")
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub ImprimirToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImprimirToolStripMenuItem.Click
        If db1.Rows.Count = 0 Then Exit Sub
        ' Counters are reset before each print so no state from an earlier job carries over. For
        ' example, 120 rows give maximoTotal = 119 and pages with rows 0–49, 50–99 and 100–119.
        maxItems = 50
        ItemsImpresos = 0
        maximoTotal = db1.Rows.Count - 1
        itemsActuales = 0
        imprimirRsimple(0)

    End Sub

    ''' <summary>
    ''' A new PrintDocument is made on each call, so reportesimple is attached once per document.
    ''' Print raises PrintPage again for as long as HasMorePages is True.
    ''' </summary>
    Private Sub imprimirRsimple(ByVal i As Short)
        'impresion simple con hoja A4
        Dim pagesettings As New PageSettings
        Dim pPrintDialog As New PrintDialog With {.UseEXDialog = True}

        Dim Doc = New Printing.PrintDocument

        Try
            'Seleccionar hoja papel
            Doc.DefaultPageSettings = pagesettings
            pPrintDialog.Document = Doc


            Dim dlgResult As DialogResult = pPrintDialog.ShowDialog
            If dlgResult = Windows.Forms.DialogResult.OK Then
                'Formato
                AddHandler Doc.PrintPage, AddressOf reportesimple
                Doc.Print()

            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Each page repeats the company header and the column titles, then draws up to maxItems rows.
    ''' Only columns 0 to 6 are printed, so the dates and warranty do not appear.
    ''' </summary>
    Private Sub reportesimple(ByVal sender As System.Object, ByVal ev As Printing.PrintPageEventArgs)
        ' Right-to-left drawing makes the text run leftward from its x position, so the ID Cliente
        ' values line up on their right edge at x = 500.
        Dim lef As New StringFormat With {.FormatFlags = StringFormatFlags.DirectionRightToLeft}
        cory = 20

        ev.Graphics.DrawString(NombreEmpresa.ToString, New Font("Arial", 12, FontStyle.Bold), Brushes.Blue, 20, cory)
        If My.Computer.FileSystem.FileExists(RutaMain.ToString & Empfolder & "Serv\logo.jpg") = True Then
            ' The logo bytes are read fully into memory, and the image is built from a
            ' MemoryStream rather than from the file itself.
            ev.Graphics.DrawImage(Image.FromStream(New IO.MemoryStream(IO.File.ReadAllBytes(RutaMain.ToString & Empfolder & "Serv\logo.jpg"))), 700, cory, 100, 100)
        End If
        cory = cory + 20
        ev.Graphics.DrawString(IDPAIS.ToString & " " & RifEmpresa.ToString, New Font("Arial", 8, FontStyle.Regular), Brushes.Black, 20, cory)
        cory = cory + 20
        ev.Graphics.DrawString(DirEmpresa.ToString, New Font("Arial", 7, FontStyle.Regular), Brushes.Black, 20, cory)
        cory = cory + 10
        ev.Graphics.DrawString(TelEmpresa.ToString, New Font("Arial", 7, FontStyle.Regular), Brushes.Black, 20, cory)
        cory = cory + 10
        cory = cory + 20
        ev.Graphics.DrawString("LISTADO DE TRABAJOS O EQUIPOS ", New Font("Arial", 10, FontStyle.Bold), Brushes.Black, 20, cory)
        ev.Graphics.DrawString(Today.Date.ToString, New Font("Arial", 8, FontStyle.Regular), Brushes.Black, 600, cory)
        cory = cory + 40
        ev.Graphics.DrawString(db1.Columns.Item(0).HeaderText, New Font("Arial", 7, FontStyle.Bold), Brushes.Black, 20, cory)
        ev.Graphics.DrawString(db1.Columns.Item(1).HeaderText, New Font("Arial", 7, FontStyle.Bold), Brushes.Black, 120, cory)
        ev.Graphics.DrawString(db1.Columns.Item(2).HeaderText, New Font("Arial", 7, FontStyle.Bold), Brushes.Black, 200, cory)
        ev.Graphics.DrawString(db1.Columns.Item(3).HeaderText, New Font("Arial", 7, FontStyle.Bold), Brushes.Black, 300, cory)
        '500x

        ev.Graphics.DrawString(db1.Columns.Item(4).HeaderText, New Font("Arial", 7, FontStyle.Bold), Brushes.Black, 500, cory, lef)
        ev.Graphics.DrawString(db1.Columns.Item(5).HeaderText, New Font("Arial", 7, FontStyle.Bold), Brushes.Black, 520, cory)
        ev.Graphics.DrawString(db1.Columns.Item(6).HeaderText, New Font("Arial", 7, FontStyle.Bold), Brushes.Black, 620, cory)
        cory = cory + 20
        ' The loop stops at the page limit or after the last row index, whichever comes first.
        While (itemsActuales < maxItems And ItemsImpresos <= maximoTotal)
            ' Strings.Left cuts each value to a fixed length (15, 12, 80, 10 and 10 characters) so
            ' it fits between the x positions; columns 5 and 6 are not cut.
            ev.Graphics.DrawString(Strings.Left(db1.Item(0, ItemsImpresos).Value, 15), New Font("Arial", 6, FontStyle.Regular), Brushes.Black, _
                               20, cory)
            ev.Graphics.DrawString(Strings.Left(db1.Item(1, ItemsImpresos).Value, 12), New Font("Arial", 6, FontStyle.Regular), Brushes.Black, _
                               120, cory)
            ev.Graphics.DrawString(Strings.Left(db1.Item(2, ItemsImpresos).Value, 80), New Font("Arial", 6, FontStyle.Regular), Brushes.Black, _
                               200, cory)

            ev.Graphics.DrawString(Strings.Left(db1.Item(3, ItemsImpresos).Value, 10), New Font("Arial", 6, FontStyle.Regular), Brushes.Black, _
                              300, cory)
            ev.Graphics.DrawString(Strings.Left(db1.Item(4, ItemsImpresos).Value, 10), New Font("Arial", 6, FontStyle.Regular), Brushes.Black, _
                               500, cory, lef)
            ev.Graphics.DrawString(db1.Item(5, ItemsImpresos).Value, New Font("Arial", 6, FontStyle.Regular), Brushes.Black, _
                              520, cory)
            ev.Graphics.DrawString(db1.Item(6, ItemsImpresos).Value, New Font("Arial", 6, FontStyle.Regular), Brushes.Black, _
                               620, cory)
            ItemsImpresos = ItemsImpresos + 1
            itemsActuales = itemsActuales + 1
            cory = cory + 15
        End While
        ' On the last page the counters are reset, so printing again starts at row 0, and
        ' HasMorePages False ends the job.
        If ItemsImpresos > maximoTotal Then
            ev.Graphics.DrawString(SoftName & "  Impreso el " & Today.Date, New Font("Arial", 7, FontStyle.Regular), Brushes.Black, _
                         20, 1020)

            ItemsImpresos = 0
            itemsActuales = 0
            cory = 20

            ev.HasMorePages = False
        Else
            ' ItemsImpresos is kept so the next PrintPage call continues from the following row;
            ' only the per-page count is reset.
            cory = cory + 20
            ev.Graphics.DrawString("Continua en la siguiente pagina ... ", New Font("Arial", 7, FontStyle.Regular), Brushes.Black, _
                      20, cory)
            ev.Graphics.DrawString(SoftName & "  Impreso el " & Today.Date, New Font("Arial", 7, FontStyle.Regular), Brushes.Black, _
                         20, 1020)
            itemsActuales = 0
            cory = 20

            ev.HasMorePages = True
        End If
    End Sub


    ''' <summary>
    ''' Result has 21 slots (indices 0 to 20). A file with more lines throws on the extra line, and
    ''' the Catch then applies the fixed default widths.
    ''' </summary>
    Private Sub Local_inicia()
        Dim Result() As String = New String(20) {}
        Dim st As Integer

        ' With no saved file, the widths from the designer or the defaults are left as they are.
        If My.Computer.FileSystem.FileExists(RutaLocal.ToString & "B1S1LI.DAT") = False Then
            Exit Sub
        End If


        Try
            FileOpen(1, RutaLocal.ToString & "B1S1LI.DAT", OpenMode.Input)
            Do Until EOF(1)

                Result(st) = LineInput(1)
                st = st + 1
            Loop
            ' Only the first seven widths are restored, although Local_Cierra writes one per
            ' column; Val turns each line into a number.
            db1.Columns(0).Width = Val(Result(0))
            db1.Columns(1).Width = Val(Result(1))
            db1.Columns(2).Width = Val(Result(2))
            db1.Columns(3).Width = Val(Result(3))
            db1.Columns(4).Width = Val(Result(4))
            db1.Columns(5).Width = Val(Result(5))
            db1.Columns(6).Width = Val(Result(6))
            FileClose(1)
        Catch ex As Exception
            db1.Columns(0).Width = 100
            db1.Columns(1).Width = 50
            db1.Columns(2).Width = 220
            db1.Columns(3).Width = 100
            db1.Columns(4).Width = 50
            db1.Columns(5).Width = 10
            db1.Columns(6).Width = 50

        Finally
            FileClose(1)
        End Try
    End Sub
    ''' <summary>
    ''' Overwrites B1S1LI.DAT with one width per line in column order, which is the order
    ''' Local_inicia reads back. Errors are ignored, so closing is never blocked.
    ''' </summary>
    Private Sub Local_Cierra()
        Try
            FileOpen(1, RutaLocal.ToString & "B1S1LI.DAT", OpenMode.Output)
            Dim i As Integer
            For i = 0 To db1.Columns.Count - 1


                PrintLine(1, db1.Columns(i).Width)



            Next

            FileClose(1)

        Catch ex As Exception
        Finally
            FileClose(1)
        End Try
    End Sub



    Private Sub ClienteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClienteToolStripMenuItem.Click
        lblopcionbuscar.Text = "ID Cliente"
        Label2.Text = Nothing
        db1.Rows.Clear()
        TextBox1.Text = Nothing
        TextBox1.Focus()
    End Sub

    Private Sub SerialToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SerialToolStripMenuItem.Click
        lblopcionbuscar.Text = "Serial"
        Label2.Text = Nothing
        db1.Rows.Clear()
        TextBox1.Text = Nothing
        TextBox1.Focus()
    End Sub

    ''' <summary>
    ''' The same path as a double click, and it does nothing until a row is selected.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        If lblsel.Text = "" Then Exit Sub
        serieOpcionesBUsqueda(lblsel.Text)

    End Sub
End Class
