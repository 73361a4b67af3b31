''' <summary>
''' Draws a Code 128 barcode in character set B (ASCII 32 to 127): start B, the data, the modulo-103
''' check symbol and the stop pattern, as black bars on white with a 10-module quiet zone each side.
''' </summary>
Public Class Code128_CharacterSetB
    ' Bar and space widths in modules of the symbol values 0 to 106 (104 start B, 106 stop).
    Private Shared ReadOnly Patrones() As String = {
        "212222", "222122", "222221", "121223", "121322", "131222", "122213", "122312", "132212", "221213",
        "221312", "231212", "112232", "122132", "122231", "113222", "123122", "123221", "223211", "221132",
        "221231", "213212", "223112", "312131", "311222", "321122", "321221", "312212", "322112", "322211",
        "212123", "212321", "232121", "111323", "131123", "131321", "112313", "132113", "132311", "211313",
        "231113", "231311", "112133", "112331", "132131", "113123", "113321", "133121", "313121", "211331",
        "231131", "213113", "213311", "213131", "311123", "311321", "331121", "312113", "312311", "332111",
        "314111", "221411", "431111", "111224", "111422", "121124", "121421", "141122", "141221", "112214",
        "112412", "122114", "122411", "142112", "142211", "241211", "221114", "413111", "241112", "134111",
        "111242", "121142", "121241", "114212", "124112", "124211", "411212", "421112", "421211", "212141",
        "214121", "412121", "111143", "111341", "131141", "114113", "114311", "411113", "411311", "113141",
        "114131", "311141", "411131", "211412", "211214", "211232", "2331112"}
    Private Const Modulo As Integer = 2 ' pixels per module
    Private Const Alto As Integer = 60

    ''' <summary>
    ''' Returns the barcode of Texto. When ConTexto is True the bars take the top three quarters of
    ''' the image and the bottom quarter stays white, where the callers write the readable text.
    ''' </summary>
    Public Function Generate(ByVal Texto As String, ByVal ConTexto As Boolean) As System.Drawing.Image
        Dim anchos As String = Patrones(104)
        Dim suma As Integer = 104
        For i As Integer = 0 To Texto.Length - 1
            Dim valor As Integer = AscW(Texto(i)) - 32
            anchos &= Patrones(valor)
            suma += valor * (i + 1)
        Next
        anchos &= Patrones(suma Mod 103) & Patrones(106)

        Dim modulos As Integer = 20
        For Each c As Char In anchos
            modulos += AscW(c) - 48
        Next
        Dim bmp As New Bitmap(modulos * Modulo, Alto)
        Using g As Graphics = Graphics.FromImage(bmp)
            g.Clear(Color.White)
            Dim x As Integer = 10 * Modulo
            For k As Integer = 0 To anchos.Length - 1
                Dim ancho As Integer = (AscW(anchos(k)) - 48) * Modulo
                If k Mod 2 = 0 Then g.FillRectangle(Brushes.Black, x, 0, ancho, If(ConTexto, Alto * 3 \ 4, Alto))
                x += ancho
            Next
        End Using
        Return bmp
    End Function
End Class
