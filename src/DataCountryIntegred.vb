''' <summary>
''' Holds a fixed set of country-specific text values and one flag, all filled in by a single
''' constructor and kept in public read-write properties that callers may still change afterwards.
''' </summary>
Friend Class DataCountryIntegred
    Public Property codigoNumPaisSTR As String
    Public Property nombreClienteSTR As String
    Public Property nombrPaisSTR As String
    Public Property nombreIMpuestoSTR As String
    Public Property monedaSimboloCortoPaisSTR As String
    Public Property monedaSimboloLargoPaisSTR As String
    Public Property nombreIdentificaPaisRifNitSTR As String
    Public Property codigoLargoStrPaisSTR As String
    Public Property codigoCortoStrPaisSTR As String
    Public Property tituloInviceDocSTR As String
    Public Property nombreBaseTaxSTR As String
    Public Property fechaIncorrectaFormatSTR As String
    Public Property montoValorFormatoIncorrectoSTR As String
    ''' <summary>
    ''' The only non-string member; it is taken from the last constructor argument.
    ''' </summary>
    Public Property decimalesconPunto As Boolean

    ''' <summary>
    ''' Arguments are positional and their order differs from the property order: the second is
    ''' stored in nombrPaisSTR and the third in nombreClienteSTR, so swapping them mixes the values
    ''' without any compile error, since both are String.
    ''' </summary>
    Public Sub New(xcodigoPais As String, xnombrePais As String, xnombreCliente As String,
               xnombreImpuesto As String, xmonedaCortoSimboloSTR As String,
               xmonedaLargoSimboloPaisSTR As String, xnombreIdentificaPaisRifNitSTR As String,
                   xcodigoLargoStrPaisSTR As String, xcodigoCortoStrPaisSTR As String, xtituloInviceDocSTR As String, xnombreBaseTaxSTR As String, xfechaIncorrectaFormatSTR As String, xmontoValorFormatoIncorrectoSTR As String, xdecimalesconPunto As Boolean)
        ' Each argument is copied as given, with no checks or trimming, so Nothing or empty
        ' strings reach the properties unchanged.
        codigoNumPaisSTR = xcodigoPais
        nombrPaisSTR = xnombrePais
        nombreClienteSTR = xnombreCliente
        nombreIMpuestoSTR = xnombreImpuesto
        monedaSimboloCortoPaisSTR = xmonedaCortoSimboloSTR
        monedaSimboloLargoPaisSTR = xmonedaLargoSimboloPaisSTR
        nombreIdentificaPaisRifNitSTR = xnombreIdentificaPaisRifNitSTR
        codigoLargoStrPaisSTR = xcodigoLargoStrPaisSTR
        codigoCortoStrPaisSTR = xcodigoCortoStrPaisSTR
        tituloInviceDocSTR = xtituloInviceDocSTR
        nombreBaseTaxSTR = xnombreBaseTaxSTR
        fechaIncorrectaFormatSTR = xfechaIncorrectaFormatSTR
        montoValorFormatoIncorrectoSTR = xmontoValorFormatoIncorrectoSTR
        decimalesconPunto = xdecimalesconPunto
    End Sub

End Class
