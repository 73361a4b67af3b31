Imports System.Drawing
Imports System.Text.RegularExpressions
Imports iTextSharp.text.pdf

Public Class ImpresionTests
    ' One character per pixel column of row y: "1" black, "0" white.
    Private Function Columnas(ByVal bmp As Bitmap, ByVal y As Integer) As String
        Dim s As New System.Text.StringBuilder
        For x = 0 To bmp.Width - 1
            s.Append(If(bmp.GetPixel(x, y).R < 128, "1", "0"))
        Next
        Return s.ToString
    End Function

    <Fact>
    Public Sub GenerateDibujaCode128BConSuControl()
        Dim bmp As Bitmap = New Code128_CharacterSetB().Generate("Hola", True)
        Dim corridas = Regex.Matches(Columnas(bmp, 0).Trim("0"c), "1+|0+").Cast(Of Match)().Select(Function(m) m.Length).ToList()
        Dim modulo = corridas.Min()
        ' Start B, H, o, l, a, check (104+40*1+79*2+76*3+65*4) mod 103 = 69, stop.
        Assert.Equal("211214" & "231113" & "134111" & "221114" & "121124" & "112214" & "2331112",
                     String.Concat(corridas.Select(Function(n) (n \ modulo).ToString)))
        Assert.DoesNotContain("1", Columnas(bmp, bmp.Height - 1))
    End Sub

    <Fact>
    Public Sub PDFReciboEscribeOrdenYCliente()
        Dim archivo = Path.Combine(Path.GetTempPath(), "recibo_prueba.pdf")
        Dim campos = "123456789" & vbTab & "15/12/2026" & vbTab & "1-AQUI NOMBRE DEL CLIENTE" & vbTab & "0051-154545" & vbTab &
            "CAMIONETA" & vbTab & "12454545545" & vbTab & "OCURRE UN RUIDO AL ENCENDER" & vbTab & "Cables, " & vbTab &
            "c1" & vbTab & "c2" & vbTab & "c3" & vbTab & "c4" & vbTab & "c5" & vbTab & "c6" & vbTab & "c7" & vbTab & "" & vbTab &
            "e-12.345.678" & vbTab & "vacio1" & vbTab & "vacio2"
        Assert.True(New dPdf().PDFRecibo(archivo, campos))
        Dim lector As New PdfReader(archivo)
        Dim texto = System.Text.Encoding.GetEncoding(1252).GetString(lector.GetPageContent(1))
        Assert.Contains("(Orden de Servicio  Nº 123456789)", texto)
        Assert.Contains("(1-AQUI NOMBRE DEL CLIENTE, e-12.345.678)", texto)
        ' The barcode is the page's only image: the test folder has no logo.
        Assert.NotNull(lector.GetPageN(1).GetAsDict(PdfName.Resources).GetAsDict(PdfName.Xobject))
        lector.Close()
    End Sub

    <Fact>
    Public Sub PDFReciboConCamposIncompletosDevuelveFalseYBorraElArchivo()
        Dim archivo = Path.Combine(Path.GetTempPath(), "recibo_incompleto.pdf")
        Assert.False(New dPdf().PDFRecibo(archivo, "123" & vbTab & "15/12/2026"))
        Assert.False(File.Exists(archivo))
    End Sub

    <Fact>
    Public Sub ElLogoQueGuardaLaConfiguracionSaleEnElInforme()
        Preparar()
        Dim serv As String = RutaMain.ToString & Empfolder & "Serv\"
        My.Computer.FileSystem.CreateDirectory(serv)
        If File.Exists(serv & "logo.jpg") Then File.Delete(serv & "logo.jpg")
        Dim origen As String = Path.Combine(Path.GetTempPath(), "logo_prueba.png")
        Using rojo As New Bitmap(40, 40)
            Graphics.FromImage(rojo).Clear(Color.Red)
            rojo.Save(origen)
        End Using
        ' Saved as setup saves a chosen logo; setup's next opening puts it in place and shows it.
        Assert.True(CambiarImagePr(origen, 135, 135, serv & "logo1.jpg"))
        Using ajustes As New setup
            ajustes.Show()
            Assert.Equal(New Size(135, 135), ajustes.pboxlogo.Image.Size)
        End Using
        ' The header of the receipts and reports draws it 100 x 100 at MarginBounds.Width + 60.
        Dim pagina As New Bitmap(850, 1100)
        Using g As Graphics = Graphics.FromImage(pagina)
            Dim hoja As New Printing.PrintPageEventArgs(g, New Rectangle(100, 100, 650, 900), New Rectangle(0, 0, 850, 1100), Nothing)
            Call New Impresiones().TituloReportes(hoja, 20, 20, 1)
        End Using
        Dim centro As Color = pagina.GetPixel(760, 70)
        Assert.True(centro.R > 200 And centro.G < 60 And centro.B < 60, centro.ToString)
    End Sub
End Class
