' Sets up the configuration form on load: it fills the fixed choice lists, loads stored settings
' from the database table FIJOS, then a per-machine ini file, then other loaders, and finally
' swaps in and shows the company logo. The load order matters because each step can overwrite
' combo text set by an earlier one, and the empty-text defaults at the end apply last. Country
' selection goes from name to integer code to a country record that fills both the code label and
' the combo. The database path shares module-level CoN, MyCommand, MyAdapter and MyData, and the
' ini file is shared between the reader and the writer here.
Imports MySql.Data.MySqlClient

Imports System.Data
Imports System.Data.Odbc
Partial Public Class setup
    Inherits System.Windows.Forms.Form


    Private Sub setup_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        ' Disposing here means this form instance cannot be shown again after it closes; a new
        ' instance is needed.
        Me.Dispose()

    End Sub

    Private Sub setup_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lb2.BackColor = MyColorDordaBex
        Label39.BackColor = MyColorDordaBex
        lb3.BackColor = MyColorDordaBex
        lb4.BackColor = MyColorDordaBex
        lb5.BackColor = MyColorDordaBex
        lb6.BackColor = MyColorDordaBex
        lb8.BackColor = MyColorDordaBex
        lb1.BackColor = MyColorDordaBex
        lb7.BackColor = MyColorDordaBex
        ' This reads the checkbox before CARGARSETUP runs, so the label reflects the checkbox
        ' state at that moment, not any stored value loaded later.
        If chkorden1.CheckState = CheckState.Checked Then
            Label20.Text = "Numero de Orden Secuencial (1~XXXX)"
        Else
            Label20.Text = "Numero de Orden Integrado (IDDDMMYYYHHSSID)"
        End If
        Label69.Text = localVert

        ' Each list is cleared before it is filled, so a repeated load does not duplicate entries.
        cmbmodalidad.Items.Clear()
        cmbmodalidad.Items.Add("Modo Taller de Servicio")
        cmbmodalidad.Items.Add("Modo Control de Trabajos")
        cmbmodalidad.Text = "Modo Taller de Servicio"

        cmbrecibos.Items.Clear()
        cmbrecibos.Items.Add("Tipo I Media Carta")
        cmbrecibos.Items.Add("Tipo I Media Carta Doble")
        cmbrecibos.Items.Add("Tipo II Carta")
        cmbrecibos.Items.Add("Tipo III Carta")
        cmbrecibos.Items.Add("Tipo IV Ticket")
        cmbrecibos.Items.Add("Tipo V Ticket Grafico")

        cmbinforme.Items.Clear()
        cmbinforme.Items.Add("Informe I Media Carta")
        cmbinforme.Items.Add("Informe II Carta")
        cmbinforme.Items.Add("Informe III Carta")
        cmbinforme.Items.Add("Informe IV Ticket")


        cmbmoneda.Items.Clear()
        cmbmoneda.Items.Add("Bs.")
        cmbmoneda.Items.Add("$")
        cmbmoneda.Items.Add("$a")
        cmbmoneda.Items.Add("£")
        cmbmoneda.Items.Add("€")
        cmbmoneda.Items.Add("¢")
        cmbmoneda.Items.Add("RD $")
        cmbmoneda.Items.Add("B/.")
        cmbmoneda.Items.Add("S/.")
        lblidcountry.Text = MyCodeCountry

        ' The country list is filled before CARGARSETUP, because that method ends by setting
        ' cmbcountry.Text from the stored country code.
        Dim xpos As New Prod_listados
        xpos.Country_list_integred(cmbcountry)

        CARGARSETUP()


        CONF_LOCAL()
        CO1_Plant_O()
        AbrirCF_CorreoLocal()
        ' A waiting logo1.jpg replaces logo.jpg before anything is shown. This must happen before
        ' the logo is loaded below.
        If My.Computer.FileSystem.FileExists(RutaMain.ToString & Empfolder & "Serv\logo1.jpg") = True Then

            Try


                If My.Computer.FileSystem.FileExists(RutaMain.ToString & Empfolder & "Serv\logo.jpg") = True Then
                    My.Computer.FileSystem.DeleteFile(RutaMain.ToString & Empfolder & "Serv\logo.jpg")
                End If

                My.Computer.FileSystem.RenameFile(RutaMain.ToString & Empfolder & "Serv\logo1.jpg", "logo.jpg")

            Catch ex As Exception

            End Try


        End If
        If My.Computer.FileSystem.FileExists(RutaMain.ToString & Empfolder & "Serv\logo.jpg") = True Then
            ' Reading the bytes into a MemoryStream, rather than opening the file directly, leaves
            ' logo.jpg unlocked so a later swap can delete or replace it.
            pboxlogo.Image = Image.FromStream(New IO.MemoryStream(IO.File.ReadAllBytes(RutaMain.ToString & Empfolder & "Serv\logo.jpg")))
        End If

        ' These defaults run after both the database and ini loads, so they fill in only what
        ' neither source supplied.
        If cmbrecibos.Text = "" Then cmbrecibos.Text = "Tipo I Media Carta"
        If cmbinforme.Text = "" Then cmbinforme.Text = "Informe II Carta"

        Label2.Text = IDPAIS.ToString & " de Empresa"

    End Sub

    Private Sub CONF_LOCAL()

        Dim rutapath As String = RutaMain.ToString & Empfolder & "Engines\" & Yosoy & "_con.ini"

        Dim ln(30) As String

        ' FreeFile gives an unused legacy file number, and i starts at 0 as an Integer default.
        Dim numfi3 As Short = FreeFile()
        Dim i As Integer
        Try

            FileOpen(numfi3, rutapath, OpenMode.Input)


            Do While Not EOF(numfi3)

                ' Mid(...,2) drops the leading "Ü" marker that CONF_LOCAL_closed writes, so "Ü3"
                ' becomes "3". Slots 0 to 3 hold receipt type, report type, receipt copies and
                ' report copies.
                ln(i) = Mid(LineInput(numfi3), 2)


                i += 1
            Loop

            cmbrecibos.Text = ln(0)
            cmbinforme.Text = ln(1)
            ' The copy counts are converted implicitly from text; an empty or non-numeric line
            ' throws, which skips the defaults below and goes to the Catch.
            nucopiaRec.Value = ln(2)
            NucopiasInf.Value = ln(3)

            If cmbrecibos.Text = "" Then cmbrecibos.Text = "Tipo I Media Carta"
            If cmbinforme.Text = "" Then cmbinforme.Text = "Informe II Carta"
            i = 0


            FileClose(numfi3)

        Catch ex As Exception

            FileClose(numfi3)
        End Try


    End Sub
    Private Sub CONF_LOCAL_closed()
        Dim rutapath As String = RutaMain.ToString & Empfolder & "Engines\" & Yosoy & "_con.ini"
        Try


            ' Output mode truncates the file. Four values are written, then 16 empty marker lines,
            ' for 20 lines in total, all within the 31 slots CONF_LOCAL reads.
            FileOpen(1, rutapath, OpenMode.Output)



            PrintLine(1, "Ü" & cmbrecibos.Text)
            PrintLine(1, "Ü" & cmbinforme.Text)
            PrintLine(1, "Ü" & nucopiaRec.Value)
            PrintLine(1, "Ü" & NucopiasInf.Value)
            PrintLine(1, "Ü")
            PrintLine(1, "Ü")
            PrintLine(1, "Ü")
            PrintLine(1, "Ü")
            PrintLine(1, "Ü")
            PrintLine(1, "Ü")
            PrintLine(1, "Ü")
            PrintLine(1, "Ü")
            PrintLine(1, "Ü")
            PrintLine(1, "Ü")
            PrintLine(1, "Ü")
            PrintLine(1, "Ü")
            PrintLine(1, "Ü")
            PrintLine(1, "Ü")
            PrintLine(1, "Ü")
            PrintLine(1, "Ü")


            FileClose(1)

        Catch ex As Exception
            ' Failures are reported through Errores_locales with a description of the operation,
            ' and the file number is closed either way.
            Errores_locales(Err.Number, ex.Message, "Guardando configuración de valores locales")
            FileClose(1)
        End Try


    End Sub

    Private Sub cmbcountry_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbcountry.GotFocus
        ' Emptying the clipboard when the combo gains focus leaves nothing to paste into it.
        My.Computer.Clipboard.Clear()
    End Sub

    Private Sub cmbcountry_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmbcountry.KeyPress
        Select Case e.KeyChar
            Case ChrW(Keys.Return)
                Exit Sub
        End Select
        ' Every key except Enter is replaced with Chr(0) and discarded, so a country can only be
        ' picked from the list.
        e.KeyChar = Chr(0)
    End Sub

    Private Sub cmbcountry_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbcountry.SelectedIndexChanged
        ' Only a user-focused change triggers a lookup; setting cmbcountry.Text in
        ' RellenarDataCountry_ByID during load does not re-enter this handler.
        If Not cmbcountry.Focused Then Exit Sub
        RellenarDataCountry_byCountryName(cmbcountry.Text)

    End Sub
    Sub RellenarDataCountry_byCountryName(nnombreCountry As String)

        Dim xpos As New Prod_listados

        Dim codigoPais As Integer = xpos.Dev_Code_Countries_IntegratedINT(nnombreCountry)

        RellenarDataCountry_ByID(codigoPais)

    End Sub
    Sub RellenarDataCountry_ByID(codigoPais As Integer)

        Dim xpos As New Prod_listados
        Dim xdata As DataCountryIntegred
        xdata = xpos.Dev_Data_Integrated_Countries(codigoPais)
        ' The label gets the record's code and the combo gets the record's name, so both show the
        ' same country.
        lblidcountry.Text = xdata.codigoNumPaisSTR
        cmbcountry.Text = xdata.nombrPaisSTR
    End Sub

    Private Sub CARGARSETUP()


        ' If the connection fails, the method returns without a message and the form keeps its
        ' list defaults.
        If ConectaLe(Ser_localHost, UserDordabexRoot, PassDordabexRoot, DBGlobal) = False Then
            Exit Sub
        End If



        MyData = New DataTable
        MyCommand.Connection = CoN

        Try

            MyCommand.CommandText = "select * FROM FIJOS"

            MyAdapter.SelectCommand = MyCommand
            MyAdapter.Fill(MyData)
            ' An empty FIJOS table is treated as a missing database.
            If MyData.Rows.Count = 0 Then
                CN_Close(CoN)

                MsgBox("No se encuentra la Base de Datos", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "No existe Base de datos")
                Mi_carga(False)

            Else
                Mi_carga(False)
                Mi_carga(True)
                ' The connection is closed before OCONdiciones and the country lookup run.
                CN_Close(CoN)
                OCONdiciones()
                ' Val takes the leading numeric part of the label, so "58" gives 58 and a
                ' non-numeric label gives 0.
                RellenarDataCountry_ByID(CInt(Val(lblidcountry.Text)))

            End If

        Catch ex As Exception
            CN_Close(CoN)
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error al cargar la configuración")
        End Try


    End Sub


End Class
