Imports System.Drawing.Printing
Public Class Tecnicos
    ''' <summary>
    ''' Grid row index recorded by db1_Click and db1_KeyDown. The context menu test and the payment
    ''' action both read it, so it always points at the row that was current at the last click or
    ''' key press.
    ''' </summary>
    Dim slrow As Integer

    ''' <summary>
    ''' Both exit paths close the form and then dispose it, so reopening it needs a new instance.
    ''' </summary>
    Private Sub SalirToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SalirToolStripMenuItem.Click
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Me.Close()
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Resets the paging state that reportesimple advances across pages. maxItems is the rows per
    ''' page, ItemsImpresos is the next grid row to print, maximoTotal is the last row index and
    ''' itemsActuales counts the rows on the current page. For 120 rows, maximoTotal is 119 and the
    ''' pages hold 50, 50 and 20 rows.
    ''' </summary>
    Private Sub EditarToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EditarToolStripMenuItem.Click
        If db1.Rows.Count = 0 Then Exit Sub
        maxItems = 50
        ItemsImpresos = 0
        maximoTotal = db1.Rows.Count - 1
        itemsActuales = 0
        imprimirRsimple(0)
    End Sub
    ''' <summary>
    ''' The PrintPage handler is attached only after the user accepts the dialog. Print then raises
    ''' reportesimple once per page until a page sets HasMorePages to False. Any exception from the
    ''' dialog or from printing is shown as a message box.
    ''' </summary>
    Private Sub imprimirRsimple(ByVal i As Int16)
        Dim pageSetup As New PageSettings
        Dim PrintOut As New PrintDialog
        PrintOut.UseEXDialog = True
        Dim PrintDoc As New PrintDocument
        Try
            PrintDoc.DefaultPageSettings = pageSetup
            PrintOut.Document = PrintDoc
            Dim dr As DialogResult = PrintOut.ShowDialog
            If dr = DialogResult.OK Then
                AddHandler PrintDoc.PrintPage, AddressOf reportesimple
                PrintDoc.Print()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Draws one page: the company header, the title, the column headers, then up to maxItems grid
    ''' rows. It continues from the shared counters, so each call resumes where the previous page
    ''' stopped.
    ''' </summary>
    Private Sub reportesimple(ByVal sender As Object, ByVal ev As System.Drawing.Printing.PrintPageEventArgs)

        Dim myformat As New StringFormat
        ' With right-to-left direction, text drawn at a point ends at that x. The order-total
        ' column is therefore right-aligned against x=500, just before the next column at 520.
        myformat.FormatFlags = StringFormatFlags.DirectionRightToLeft

        cory = 20

        ev.Graphics.DrawString(NombreEmpresa.ToString, New Font("Arial", 12, FontStyle.Bold), Brushes.Blue, 20, cory)
        ' The logo is read into memory and decoded from a MemoryStream, so the file on disk is not
        ' held open by the Image. It is drawn 100x100 at x=700 on the header line.
        If My.Computer.FileSystem.FileExists(RutaMain.ToString & Empfolder & "Serv\logo.jpg") Then
            ev.Graphics.DrawImage(Image.FromStream(New IO.MemoryStream(IO.File.ReadAllBytes(RutaMain.ToString & Empfolder & "Serv\logo.jpg"))), 700, cory, 100, 100)
        End If
        cory = cory + 20
        ev.Graphics.DrawString(IDPAIS.ToString & " " & RifEmpresa.ToString, New Font("Arial", 8, FontStyle.Regular), Brushes.Black, 20, cory)
        cory = cory + 20
        ev.Graphics.DrawString(DirEmpresa.ToString, New Font("Arial", 7, FontStyle.Regular), Brushes.Black, 20, cory)
        cory = cory + 10
        ev.Graphics.DrawString(TelEmpresa.ToString, New Font("Arial", 7, FontStyle.Regular), Brushes.Black, 20, cory)
        cory = cory + 10
        ' The two steps leave a 30-unit gap. The title lands at y=100, the column headers at y=140
        ' and the first data row at y=160.
        cory = cory + 20

        ' lbltotal1 holds the technician name that BuscaporBusquedas also uses as its technician
        ' filter.
        ev.Graphics.DrawString("LISTADO DE ORDENES POR TECNICO ( " & lbltotal1.Text & ")", New Font("Arial", 10, FontStyle.Bold), Brushes.Black, 20, cory)
        ev.Graphics.DrawString(Today.Date.ToString, New Font("Arial", 8, FontStyle.Regular), Brushes.Black, 600, cory)
        cory = cory + 40
        ' header reportre
        ev.Graphics.DrawString(db1.Columns(0).HeaderText, New Font("Arial", 7, FontStyle.Bold), Brushes.Black, 20, cory)
        ev.Graphics.DrawString(db1.Columns(1).HeaderText, New Font("Arial", 7, FontStyle.Bold), Brushes.Black, 120, cory)
        ev.Graphics.DrawString(db1.Columns(2).HeaderText, New Font("Arial", 7, FontStyle.Bold), Brushes.Black, 200, cory)
        ev.Graphics.DrawString(db1.Columns(3).HeaderText, New Font("Arial", 7, FontStyle.Bold), Brushes.Black, 300, cory)
        ev.Graphics.DrawString(db1.Columns(4).HeaderText, New Font("Arial", 7, FontStyle.Bold), Brushes.Black, 500, cory, myformat)
        ev.Graphics.DrawString(db1.Columns(5).HeaderText, New Font("Arial", 7, FontStyle.Bold), Brushes.Black, 520, cory)
        ev.Graphics.DrawString(db1.Columns(6).HeaderText, New Font("Arial", 7, FontStyle.Bold), Brushes.Black, 620, cory)

        cory = cory + 20
        Dim fntfila As New Font("Arial", 6, FontStyle.Regular)
        ' Stops when the page holds maxItems rows or every row is printed. With 50 rows per page
        ' starting at y=160 and 15 units per row, the last row is at y=895.
        While itemsActuales < maxItems And ItemsImpresos <= maximoTotal
            ' Cells are indexed column first, then row. Columns 0 to 4 are cut to 15, 12, 80, 10
            ' and 10 characters so they fit before the next column's x position. Technician and
            ' payment state are printed whole.
            ev.Graphics.DrawString(Strings.Left(db1(0, ItemsImpresos).Value, 15), fntfila, Brushes.Black, 20, cory)
            ev.Graphics.DrawString(Strings.Left(db1(1, ItemsImpresos).Value, 12), fntfila, Brushes.Black, 120, cory)
            ev.Graphics.DrawString(Strings.Left(db1(2, ItemsImpresos).Value, 80), fntfila, Brushes.Black, 200, cory)
            ev.Graphics.DrawString(Strings.Left(db1(3, ItemsImpresos).Value, 10), fntfila, Brushes.Black, 300, cory)
            ev.Graphics.DrawString(Strings.Left(db1(4, ItemsImpresos).Value, 10), fntfila, Brushes.Black, 500, cory, myformat)
            ev.Graphics.DrawString(db1(5, ItemsImpresos).Value, fntfila, Brushes.Black, 520, cory)
            ev.Graphics.DrawString(db1(6, ItemsImpresos).Value, fntfila, Brushes.Black, 620, cory)
            ItemsImpresos += 1
            itemsActuales += 1
            cory = cory + 15
        End While
        fntfila.Dispose()
        ' Once the last row is out, the counters go back to zero so a later print starts again
        ' from row 0. Otherwise ItemsImpresos keeps its value so the next page resumes there. For
        ' 120 rows, page 1 ends with ItemsImpresos=50 (not above 119, so more pages), and page 3
        ' ends at 120, which finishes the job.
        If ItemsImpresos > maximoTotal Then
            ev.Graphics.DrawString(SoftName & "  Impreso el " & Today.Date, New Font("Arial", 7, FontStyle.Regular), Brushes.Black, 20, 1020)
            ItemsImpresos = 0
            itemsActuales = 0
            cory = 20
            ev.HasMorePages = False
        Else
            ' After a full page the row position is 910, so the continuation note sits at y=930,
            ' above the footer fixed at y=1020.
            cory = cory + 20
            ev.Graphics.DrawString("Continua en la siguiente pagina ... ", New Font("Arial", 7, FontStyle.Regular), Brushes.Black, 20, cory)
            ev.Graphics.DrawString(SoftName & "  Impreso el " & Today.Date, New Font("Arial", 7, FontStyle.Regular), Brushes.Black, 20, 1020)
            itemsActuales = 0
            cory = 20
            ev.HasMorePages = True
        End If
    End Sub
    Private Sub db1_Click(sender As Object, e As EventArgs) Handles db1.Click
        If db1.Rows.Count = 0 Then Exit Sub
        ' Records the selected row for the payment menu. WinForms raises Click before MouseClick,
        ' so db1_MouseClick sees the updated index.
        slrow = db1.CurrentRow.Index
    End Sub
    Private Sub db1_KeyDown(sender As Object, e As KeyEventArgs) Handles db1.KeyDown
        If db1.Rows.Count = 0 Then Exit Sub
        slrow = db1.CurrentRow.Index
    End Sub

    Private Sub db1_MouseClick(sender As Object, e As MouseEventArgs) Handles db1.MouseClick
        If db1.Rows.Count = 0 Then Exit Sub
        ' The payment menu mc1 opens only on a left click when column 6 of the recorded row reads
        ' "Sin Pagar", the text BuscaporBusquedas writes for ccheck not equal to 1.
        If e.Button = Windows.Forms.MouseButtons.Left And db1.Item(6, slrow).Value = "Sin Pagar" Then
            mc1.Show(db1, e.Location)
        End If
    End Sub
    Private Sub DevolverToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DevolverToolStripMenuItem.Click
        If db1.Rows.Count < 1 Then Exit Sub
        ' HRespA is cleared first, so the payment goes ahead only if Seguro sets it back to True.
        HRespA = False
        Seguro(10, "Registrar Pago en Orden " & db1.Item(0, slrow).Value)
        If HRespA = False Then Exit Sub
        ' Marks the order whose code is in column 0 as paid by setting ccheck to '1'.
        If CrearVarios("UPDATE ordenes SET ccheck = '1' WHERE otempc ='" & db1.Item(0, slrow).Value & "' ;", 0) = True Then
            ' Logs time, order code, date, total, technician and payment text, separated by tabs.
            ' The grid has not been reloaded yet, so the payment column still holds its old text
            ' here.
            Hist_PagoTecnico(Today.Date, TimeOfDay & ControlChars.Tab & db1.Item(0, slrow).Value & ControlChars.Tab & db1.Item(1, slrow).Value & ControlChars.Tab & db1.Item(4, slrow).Value & ControlChars.Tab & db1.Item(5, slrow).Value & ControlChars.Tab & db1.Item(6, slrow).Value)
            MsgBox("Pago registrado en Orden (" & db1.Item(0, slrow).Value & ") Satisfactoriamente", MsgBoxStyle.Information, "Orden Guardada")
            ' Re-runs the current search with the same controls, so the grid shows the new payment
            ' state.
            BuscaporBusquedas(date1.Text, date2.Text, cmbmoving.Text, lblopcionbuscar.Text, lbltotal1.Text)
        Else
            MsgBox("¡No se pudo realizar la Orden!", MsgBoxStyle.Information, "Orden de Pago")
            Exit Sub
        End If
    End Sub

    Private Sub VerHistoricoDePagosToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles VerHistoricoDePagosToolStripMenuItem.Click
        ' With chkonly checked, the history is limited to the technician in lbltotal1. Otherwise
        ' an empty technician is passed and the title says all. The Pagados caption and label are
        ' set before AHist_tecnico runs and before the form is shown.
        If chkonly.CheckState = CheckState.Checked Then
            Pagados.Text = "Historico (" & lbltotal1.Text & ")"
            Pagados.lbltotal1.Text = lbltotal1.Text
            AHist_tecnico(Today.Date, lbltotal1.Text)
        Else
            Pagados.Text = "Historico (Todos)"
            Pagados.lbltotal1.Text = ""
            AHist_tecnico(Today.Date, "")
        End If
        Pagados.Show()
    End Sub

    Private Sub Tecnicos_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        lb2.BackColor = MyColorDordaBex
        lbltotal1.BackColor = MyColorDordaBex
        Label2.Text = ""
        InicioInforme()
    End Sub

    ''' <summary>
    ''' Fills the period list. "POR RANGO" is not offered here; it is set only by the range radio
    ''' button. Checking rb1 sets the status criterion to "Todas" through rb1_CheckedChanged.
    ''' </summary>
    Private Sub InicioInforme()
        cmbmoving.Items.Clear()
        cmbmoving.Items.Add("HOY")
        cmbmoving.Items.Add("AYER")
        cmbmoving.Items.Add("EL DIA")

        cmbmoving.Items.Add("MES ACTUAL")
        cmbmoving.Items.Add("MES ANTERIOR")
        cmbmoving.Items.Add("MES")
        cmbmoving.Items.Add("AÑO ACTUAL")
        cmbmoving.Items.Add("AÑO ANTERIOR")
        rb1.Checked = True
        seleccionar(False)
    End Sub

    Private Sub cmbmoving_GotFocus(sender As Object, e As EventArgs) Handles cmbmoving.GotFocus
        My.Computer.Clipboard.Clear()
    End Sub

    ''' <summary>
    ''' Every key except Enter is replaced by Chr(0), so typing cannot alter the text and a period
    ''' can only be picked from the list.
    ''' </summary>
    Private Sub cmbmoving_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cmbmoving.KeyPress
        Select Case e.KeyChar
            Case Microsoft.VisualBasic.ChrW(Keys.Enter)
                Exit Sub
            Case Else

        End Select
        e.KeyChar = Chr(0)
    End Sub

    ''' <summary>
    ''' Sets date1 to a day inside the chosen period, and BuscaporBusquedas later takes the month or
    ''' year part from its text. "EL DIA" and "MES" let the user pick date1, and date2 copies it.
    ''' Assigning date1.Text also raises date1_ValueChanged, which rebuilds the caption.
    ''' </summary>
    Private Sub cmbmoving_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbmoving.SelectedIndexChanged
        date1.Enabled = False
        date2.Enabled = False
        ' An empty selection falls back to "HOY" with today's date in both pickers.
        If cmbmoving.Text = "" Or cmbmoving.Text = "HOY" Then
            cmbmoving.Text = "HOY"
            date1.Text = Today.Date
            date2.Text = date1.Text
        ElseIf cmbmoving.Text = "AYER" Then
            date1.Text = DateAdd(DateInterval.Day, -1, Today.Date)
            date2.Text = date1.Text
        ElseIf cmbmoving.Text = "EL DIA" Then
            date2.Text = date1.Text
            date1.Enabled = True
            date1.Focus()
        ElseIf cmbmoving.Text = "MES ACTUAL" Then
            date1.Text = Today.Date
            date2.Text = date1.Text
        ElseIf cmbmoving.Text = "MES ANTERIOR" Then
            date1.Text = DateAdd(DateInterval.Month, -1, Today.Date)
            date2.Text = date1.Text
        ElseIf cmbmoving.Text = "MES" Then
            date2.Text = date1.Text
            date1.Enabled = True
            date1.Focus()
        ElseIf cmbmoving.Text = "AÑO ACTUAL" Then
            date1.Text = Today.Date
            date2.Text = date1.Text
        ElseIf cmbmoving.Text = "AÑO ANTERIOR" Then
            date1.Text = DateAdd(DateInterval.Year, -1, Today.Date)
            date2.Text = date1.Text
        ElseIf cmbmoving.Text = "POR RANGO" Then
            date1.Enabled = False
            date2.Enabled = False
            date1.Focus()
        End If
        seleccionar(False)
    End Sub

    ''' <summary>
    ''' Period mode: the pickers are locked and the combo drives the dates, starting at "HOY".
    ''' </summary>
    Private Sub Rbd1_CheckedChanged(sender As Object, e As EventArgs) Handles rbd1.CheckedChanged
        date1.Enabled = False
        date2.Enabled = False
        cmbmoving.Enabled = True
        cmbmoving.Text = "HOY"
        seleccionar(False)
    End Sub
    ''' <summary>
    ''' Range mode: both pickers are editable and the combo is fixed to "POR RANGO", which
    ''' BuscaporBusquedas turns into a BETWEEN filter.
    ''' </summary>
    Private Sub Rbd2_CheckedChanged(sender As Object, e As EventArgs) Handles rbd2.CheckedChanged
        date1.Enabled = True
        date2.Enabled = True
        cmbmoving.Enabled = False
        cmbmoving.Text = "POR RANGO"
        seleccionar(False)
    End Sub
    ''' <summary>
    ''' Rebuilds the caption in lblopcione from the mode, the period and the picker values. Month
    ''' names come from Dev_Mes and month or year from date1's value. sinTitulo=True drops the
    ''' "Informe de Ventas" prefix. The search button is enabled afterwards.
    ''' </summary>
    Private Sub seleccionar(Optional sinTitulo As Boolean = False)
        Dim MyFecha1 As Date
        MyFecha1 = date1.Value
        If sinTitulo = False Then
            lblopcione.Tag = "Informe de Ventas"
        Else
            lblopcione.Tag = ""
        End If
        If rbd1.Checked = True Then
            If cmbmoving.Text = "HOY" Then
                lblopcione.Text = lblopcione.Tag & " " & "De " & cmbmoving.Text & " (" & date1.Text & ")"
            ElseIf cmbmoving.Text = "AYER" Then
                lblopcione.Text = lblopcione.Tag & " " & "De " & cmbmoving.Text & " (" & date1.Text & ")"
            ElseIf cmbmoving.Text = "EL DIA" Then
                lblopcione.Text = lblopcione.Tag & " " & "D" & cmbmoving.Text & " (" & date1.Text & ")"
                ' Keeps date2 equal to date1 for single-day searches. "MES" does the same below.
                date2.Text = date1.Text
            ElseIf cmbmoving.Text = "MES ACTUAL" Then
                lblopcione.Text = lblopcione.Tag & " " & "Del Mes " & Dev_Mes(MyFecha1.Month) & " - " & MyFecha1.Year
            ElseIf cmbmoving.Text = "MES ANTERIOR" Then
                lblopcione.Text = lblopcione.Tag & " " & "Del Mes " & Dev_Mes(MyFecha1.Month) & " - " & MyFecha1.Year
            ElseIf cmbmoving.Text = "MES" Then
                lblopcione.Text = lblopcione.Tag & " " & "Del Mes " & Dev_Mes(MyFecha1.Month) & " - " & MyFecha1.Year
                date2.Text = date1.Text
            ElseIf cmbmoving.Text = "AÑO ACTUAL" Then
                lblopcione.Text = lblopcione.Tag & " " & "Del Año " & MyFecha1.Year
            ElseIf cmbmoving.Text = "AÑO ANTERIOR" Then
                lblopcione.Text = lblopcione.Tag & " " & "Del Año " & MyFecha1.Year
            End If
        Else
            lblopcione.Text = lblopcione.Tag & " Por Rango Desde (" & date1.Text & ") Hasta (" & date2.Text & ")"
        End If
        Button7.Enabled = True
    End Sub

    ''' <summary>
    ''' Enter moves focus from date1 to date2 when date2 is enabled. In date2 it moves on to the
    ''' search button.
    ''' </summary>
    Private Sub date1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles date1.KeyPress
        Select Case e.KeyChar
            Case Microsoft.VisualBasic.ChrW(Keys.Enter)
                If date2.Enabled = True Then date2.Focus()
            Case Else

        End Select
    End Sub
    Private Sub date2_KeyPress(sender As Object, e As KeyPressEventArgs) Handles date2.KeyPress
        Select Case e.KeyChar
            Case Microsoft.VisualBasic.ChrW(Keys.Enter)
                If Button7.Enabled = True Then Button7.Focus()
            Case Else

        End Select
    End Sub
    Private Sub date2_ValueChanged(sender As Object, e As EventArgs) Handles date2.ValueChanged
        seleccionar(False)
    End Sub
    Private Sub date1_ValueChanged(sender As Object, e As EventArgs) Handles date1.ValueChanged
        seleccionar(False)
    End Sub
    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        ' Searches with the current picker texts, period, status criterion and the technician name
        ' from lbltotal1.
        BuscaporBusquedas(date1.Text, date2.Text, cmbmoving.Text, lblopcionbuscar.Text, lbltotal1.Text)
    End Sub
    ''' <summary>
    ''' Builds a WHERE clause from three parts: the period (compared against ofecha as text), an
    ''' optional status filter and an optional technician filter. It then reloads db1. It returns
    ''' True only when rows were found; if ConectaLe fails it exits with the default False and an
    ''' empty grid.
    ''' </summary>
    Friend Function BuscaporBusquedas(ByVal fecha1 As String, ByVal fecha2 As String, ByVal MyOpcion1 As String, ByVal mYcriterio1 As String, ByVal tecnico As String) As Boolean
        Dim myrango As String
        ' ofecha is compared as a string, so fecha1 must use the same text layout as the stored
        ' dates.
        myrango = "ofecha ='" & fecha1 & "'"
        Dim filtroEstado As String
        If MyOpcion1 = "HOY" Or MyOpcion1 = "AYER" Or MyOpcion1 = "EL DIA" Then
            myrango = "ofecha ='" & fecha1 & "'"
        ElseIf MyOpcion1 = "MES ACTUAL" Or MyOpcion1 = "MES ANTERIOR" Or MyOpcion1 = "MES" Then
            ' When EF_fechas(fecha1) is True, month and year are matched as characters 1-2 and
            ' 7-10. Otherwise characters 4-10 are matched, which for dd/MM/yyyy text is "MM/yyyy".
            If EF_fechas(fecha1) = True Then
                myrango = "substring(ofecha,1,2)='" & Strings.Left(fecha1, 2) & "'" & "  and substring(ofecha,7,4)='" & Strings.Mid(fecha1, 7, 4) & "'"
            Else
                myrango = "substring(ofecha,4,7)='" & Strings.Mid(fecha1, 4, 7) & "'"
            End If
        ElseIf MyOpcion1 = "AÑO ACTUAL" Or MyOpcion1 = "AÑO ANTERIOR" Then
            ' Mid from character 7 takes the rest of the text, at most 11 characters. For a
            ' 10-character date that is the four-digit year.
            myrango = "substring(ofecha,7,11)='" & Mid(fecha1, 7, 11) & "'"
        ElseIf MyOpcion1 = "POR RANGO" Then
            If EF_fechas(fecha1) = True Then
                ' Both the stored dates and the two bounds are rearranged into yyyy/MM/dd text, so
                ' the string BETWEEN compares in calendar order and includes both ends. The
                ' EF_fechas branch reads the month at 1-2 and the day at 4-5; the other branch
                ' swaps them.
                myrango = " CONCAT(substring(ofecha,7,4), '/', substring(ofecha,1,2), '/', substring(ofecha,4,2)) BETWEEN " & "'" & Mid(fecha1, 7, 4) & "/" & Mid(fecha1, 1, 2) & "/" & Mid(fecha1, 4, 2) & "' and " & "'" & Mid(fecha2, 7, 4) & "/" & Mid(fecha2, 1, 2) & "/" & Mid(fecha2, 4, 2) & "'"
            Else
                myrango = " CONCAT(substring(ofecha,7,4), '/', substring(ofecha,4,2), '/', substring(ofecha,1,2)) BETWEEN " & "'" & Mid(fecha1, 7, 4) & "/" & Mid(fecha1, 4, 2) & "/" & Mid(fecha1, 1, 2) & "' and " & "'" & Mid(fecha2, 7, 4) & "/" & Mid(fecha2, 4, 2) & "/" & Mid(fecha2, 1, 2) & "'"
            End If
        Else
            ' An unknown option resets the combo to "HOY" and searches the single day in fecha1.
            cmbmoving.Text = "HOY"
            myrango = "ofecha ='" & fecha1 & "'"
        End If
        ' The keys match the texts set by the rb1 to rb5 handlers. ccheck filters payment and
        ' ostatus filters open or closed orders. Any other text adds no filter.
        Select Case mYcriterio1
            Case "Todas"
                filtroEstado = ""
            Case "Cobradas"
                filtroEstado = " and ccheck = '1'"
            Case "Por Cobrar"
                filtroEstado = " and ccheck ='0'"
            Case "Pendientes"
                filtroEstado = " and ostatus = '0'"
            Case "Terminadas"
                filtroEstado = " and ostatus = '1'"
            Case Else
                filtroEstado = ""
        End Select
        Dim filtroTecnico As String
        If chkonly.CheckState = CheckState.Checked Then
            filtroTecnico = " and otecnico ='" & tecnico & "'"
        Else
            filtroTecnico = ""
        End If
        ' The grid is cleared before connecting, so any failure below leaves it empty.
        db1.Rows.Clear()
        If ConectaLe(Ser_localHost, UserDordabexRoot, PassDordabexRoot, DBGlobal) = False Then Exit Function
        MyData = New DataTable
        MyCommand.Connection = CoN
        MyCommand.CommandText = "select otempc, ofecha, ostatus, observa, otecnico, ccheck, oclienteid, ototal FROM ordenes where " & myrango & filtroEstado & filtroTecnico & " order by ofecha asc;"
        Try
            MyAdapter.SelectCommand = MyCommand
            MyAdapter.Fill(MyData)
            If MyData.Rows.Count = 0 Then
                CN_Close(CoN)
                Label2.Text = "No se encontraron Ordenes con el parametro Solicitado"
                Return False
            End If
            Dim mystatus As String
            Dim pagado As String
            Dim i As Integer
            For i = 0 To MyData.Rows.Count - 1
                ' Val treats a missing or non-numeric value as 0, so only a 1 counts as closed or
                ' paid. "Sin Pagar" is the exact text db1_MouseClick checks.
                If Val(MyData.Rows(i)("ostatus").ToString()) = 1 Then
                    mystatus = "Cerrada"
                Else
                    mystatus = "Abierta"
                End If
                If Val(MyData.Rows(i)("ccheck").ToString()) = 1 Then
                    pagado = "Pagado"
                Else
                    pagado = "Sin Pagar"
                End If
                ' The column order here (code, date, notes, state, total, technician, payment) is
                ' the index layout that printing and the payment action rely on.
                db1.Rows.Add(MyData.Rows(i)("otempc").ToString, MyData.Rows(i)("ofecha").ToString.ToUpper, MyData.Rows(i)("observa").ToString.ToUpper, mystatus, MyData.Rows(i)("ototal").ToString, MyData.Rows(i)("otecnico").ToString, pagado)
            Next
            ' After the For loop, i is one past the last index, which equals the row count. For 3
            ' rows, i ends at 3.
            Label2.Text = "( " & i & " ) Ordenes Encontradas"
            CN_Close(CoN)
            Return True
        Catch ex As Exception
            CN_Close(CoN)
            Label2.Text = "No se pudieron buscar las Ordenes"
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error al buscar Ordenes")
            Return False
        Finally
            CN_Close(CoN)
        End Try
    End Function

    Private Sub rb1_CheckedChanged(sender As Object, e As EventArgs) Handles rb1.CheckedChanged
        ' Each status radio button writes the criterion text that BuscaporBusquedas matches in its
        ' Select Case.
        lblopcionbuscar.Text = "Todas"
    End Sub
    Private Sub rb2_CheckedChanged(sender As Object, e As EventArgs) Handles rb2.CheckedChanged
        lblopcionbuscar.Text = "Cobradas"
    End Sub
    Private Sub rb3_CheckedChanged(sender As Object, e As EventArgs) Handles rb3.CheckedChanged
        lblopcionbuscar.Text = "Por Cobrar"
    End Sub
    Private Sub rb4_CheckedChanged(sender As Object, e As EventArgs) Handles rb4.CheckedChanged
        lblopcionbuscar.Text = "Pendientes"
    End Sub
    Private Sub rb5_CheckedChanged(sender As Object, e As EventArgs) Handles rb5.CheckedChanged
        lblopcionbuscar.Text = "Terminadas"
    End Sub
    ''' <summary>
    ''' Paging state shared between EditarToolStripMenuItem_Click and the successive reportesimple
    ''' calls for one print job.
    ''' </summary>
    Private itemsActuales As Integer
    Private maxItems As Integer
    Private ItemsImpresos As Integer
    Private maximoTotal As Integer
    ''' <summary>
    ''' cory is the vertical drawing position on the page. reportesimple sets it to 20 at the start
    ''' of each page.
    ''' </summary>
    Private cory, corx As Integer
End Class
