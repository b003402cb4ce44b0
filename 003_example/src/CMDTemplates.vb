''' <summary>
''' Whole commands of the extended protocol: command, extension and fields joined by "|", with the
''' values of CountryCommandsSet's extended block where it has them.
''' </summary>
Module CMDTemplates

    ''' <summary>
    ''' Each command is the command code, then the extension, then the fields, all joined by "|".
    ''' </summary>
    Public X_REPORT As String = "0802|0C01"
    Public Z_REPORT As String = "0801|0C00"

    Public TICKET_OPEN As String = "0A01|0000"
    ''' <summary>
    ''' The trailing "||" sends the last fields empty, so the field count stays fixed.
    ''' </summary>
    Public TICKET_ITEM As String = "0A02|0000|Linea 1 de descripcion |Linea 2 de descripcion |Linea 3 de descripcion |Linea 4 de descripcion |Descripcion ITEM|10000|120000|2100||"
    Public TICKET_DISCOUNT As String = "0A04|0000|Descuento|1000"
    Public TICKET_PAYMENT As String = "0A05|0000|Pago extra '1|Descripcion del pago|1000"
    ''' <summary>
    ''' A close with extension 0013 and six empty fields. TICKET_NC_CLOSE below has seven fields,
    ''' the last one set to 1.
    ''' </summary>
    Public TICKET_CLOSE As String = "0A06|0013||||||"

    ''' <summary>
    ''' Empty fields hold the places of the buyer data that is not given.
    ''' </summary>
    Public TICKET_NC_OPEN As String = "0D01|0000|Nombre Comprador '1|Nombre Comprador '2|Domicilio Comprador '1|||T|30711111111|I|||081-0005-0007777"
    Public TICKET_NC_ITEM As String = "0D02|0000|Linea 1 de descripcion |Linea 2 de descripcion |Linea 3 de descripcion |Linea 4 de descripcion |Descripcion ITEM|10000|120000|2100||"
    Public TICKET_NC_DISCOUNT As String = "0D04|0000|Descuento|1000"
    Public TICKET_NC_PAYMENT As String = "0D05|0000|Pago extra '1|Descripcion del pago|1000"
    Public TICKET_NC_CLOSE As String = "0D06|0003|||||||1"

    Public DNF_OPEN As String = "0E01|0000"
    Public DNF_ITEM As String = "0E02|0000|Texto a imprimir"
    Public DNF_BARCODE As String = "0E04|0000|Codigo de barras|7790001001054"
    Public DNF_CLOSE As String = "0E06|0001||||||"

    ' The printer's certificate, downloaded in blocks.
    Public START_DOWNLOAD As String = "0901|0000"
    Public NEXT_DOWNLOAD As String = "0902|0000"
    Public END_DOWNLOAD As String = "0903|0000"

    Public HARDWARE_REPORT As String = "020A|0000"
    ''' <summary>
    ''' Field numbers in the HARDWARE_REPORT answer where the version name, major and minor are
    ''' read.
    ''' </summary>
    Public NUM_CAMPO_VERSION As Integer = 1
    Public NUM_CAMPO_VERSION_MAYOR As Integer = 3
    Public NUM_CAMPO_VERSION_MENOR As Integer = 4

End Module
