''' <summary>
''' The countries the program works with, in the order of ListaPaisesbyID, and the billing data of
''' each one.
''' </summary>
Friend Class Prod_listados
    ' code, ID name, tax, short currency, date format, amount format; index as in ListaPaisesbyID.
    Private Shared ReadOnly Paises(,) As String = {
        {"32", "CUIT", "IVA", "$a", "dd/MM/yyyy", "1500,15"},
        {"152", "RUT", "IVA", "$", "dd/MM/yyyy", "1500,15"},
        {"170", "NIT", "IVA", "$", "dd/MM/yyyy", "1500,15"},
        {"188", "CED. JURIDICA", "IVA", "¢", "dd/MM/yyyy", "1500,15"},
        {"218", "RUC", "IVA", "$", "dd/MM/yyyy", "1500,15"},
        {"840", "EIN", "SALES TAX", "$", "MM/dd/yyyy", "1500.15"},
        {"484", "RFC", "IVA", "$", "dd/MM/yyyy", "1500.15"},
        {"591", "RUC", "ITBMS", "B/.", "dd/MM/yyyy", "1500.15"},
        {"604", "RUC", "IGV", "S/.", "dd/MM/yyyy", "1500.15"},
        {"862", "RIF", "IVA", "VEB", "dd/MM/yyyy", "1500,15"},
        {"214", "RNC", "ITBIS", "RD $", "dd/MM/yyyy", "1500.15"}}
    Private Const Venezuela As Integer = 9

    Friend Sub Country_list_integred(ByVal cmb As ComboBox)
        cmb.Items.Clear()
        For i As Integer = 0 To Paises.GetUpperBound(0)
            cmb.Items.Add(ListaPaisesbyID(i))
        Next
    End Sub

    ''' <summary>Numeric code of a country name; 0 when the name is not in the list.</summary>
    Friend Function Dev_Code_Countries_IntegratedINT(ByVal nombrePais As String) As Integer
        For i As Integer = 0 To Paises.GetUpperBound(0)
            If String.Equals(ListaPaisesbyID(i), Trim(nombrePais), StringComparison.OrdinalIgnoreCase) Then Return CInt(Paises(i, 0))
        Next
        Return 0
    End Function

    ''' <summary>Data of a country code; an unknown code gives Venezuela (862), the program's default.</summary>
    Friend Function Dev_Data_Integrated_Countries(ByVal codigo As Integer) As DataCountryIntegred
        Dim k As Integer = Venezuela
        For i As Integer = 0 To Paises.GetUpperBound(0)
            If CInt(Paises(i, 0)) = codigo Then k = i
        Next
        Return New DataCountryIntegred(xcodigoPais:=Paises(k, 0), xnombrePais:=ListaPaisesbyID(k), xnombreCliente:="CLIENTE",
            xnombreImpuesto:=Paises(k, 2), xmonedaCortoSimboloSTR:=Paises(k, 3), xmonedaLargoSimboloPaisSTR:=Paises(k, 3),
            xnombreIdentificaPaisRifNitSTR:=Paises(k, 1), xcodigoLargoStrPaisSTR:=Paises(k, 0), xcodigoCortoStrPaisSTR:=Paises(k, 0),
            xtituloInviceDocSTR:="FACTURA", xnombreBaseTaxSTR:="BASE IMPONIBLE", xfechaIncorrectaFormatSTR:=Paises(k, 4),
            xmontoValorFormatoIncorrectoSTR:=Paises(k, 5), xdecimalesconPunto:=(Paises(k, 5) = "1500.15"))
    End Function
End Class
