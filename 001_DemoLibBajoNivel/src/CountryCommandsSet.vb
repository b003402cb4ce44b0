''' <summary>
''' Holds module-wide strings and integers that SetData fills with one set of printer command texts
''' and sample field texts, chosen by a protocol number and a printer number. Within this module
''' only SetData assigns them, so until it runs every string is empty and every integer is zero.
''' Each call overwrites the fields for the chosen combination, replacing whatever an earlier call
''' set, so the module holds a single selection for the whole program.
''' </summary>
Module CountryCommandsSet

    Public GET_FIRMWARE_VERSION As String = ""
    ''' <summary>
    ''' Set to 8 under protocol 0 and to 1 under any other protocol; MAYOR and MENOR become 3 and 4
    ''' only in the non-zero protocol branches and stay 0 under protocol 0.
    ''' </summary>
    Public NUM_CAMPO_VERSION As Integer = 0
    Public NUM_CAMPO_VERSION_MAYOR As Integer = 0
    Public NUM_CAMPO_VERSION_MENOR As Integer = 0

    Public X_REPORT As String = ""
    Public Z_REPORT As String = ""

    Public TICKET_OPEN As String = ""
    Public TICKET_ITEM As String = ""
    Public TICKET_PAYMENT As String = ""
    Public TICKET_CLOSE As String = ""

    Public TICKET_NC_OPEN As String = ""
    Public TICKET_NC_ITEM As String = ""
    Public TICKET_NC_PAYMENT As String = ""
    Public TICKET_NC_CLOSE As String = ""

    Public DNF_OPEN As String = ""
    Public DNF_ITEM As String = ""
    Public DNF_CLOSE As String = ""

    ''' <summary>
    ''' The non-empty _FIELDS strings each begin with a pipe, matching the pipe separators inside
    ''' the command strings, and hold sample descriptions and numbers for the matching command;
    ''' TICKET_OPEN, DNF_OPEN and the reports have no _FIELDS counterpart.
    ''' </summary>
    Public TICKET_ITEM_FIELDS As String = ""
    Public TICKET_PAYMENT_FIELDS As String = ""
    Public TICKET_CLOSE_FIELDS As String = ""

    Public TICKET_NC_OPEN_FIELDS As String = ""
    Public TICKET_NC_ITEM_FIELDS As String = ""
    Public TICKET_NC_PAYMENT_FIELDS As String = ""
    Public TICKET_NC_CLOSE_FIELDS As String = ""

    Public DNF_ITEM_FIELDS As String = ""
    Public DNF_CLOSE_FIELDS As String = ""


    ''' <summary>
    ''' tipoProtocolo 0 selects short symbol commands, and any other value, not only 1, takes the
    ''' Else branch. Within each branch only tipoImpresora 0 and 1 are handled, and any other
    ''' printer value assigns nothing, so the fields keep what an earlier call or the initial
    ''' defaults left. Example: SetData(2, 0) yields the same values as SetData(1, 0).
    ''' </summary>
    Public Sub SetData(ByVal tipoProtocolo As Integer, ByVal tipoImpresora As Integer)

        If tipoProtocolo = 0 Then

            ' Protocol 0, printer 0: commands are single letters or symbols, some followed by
            ' pipe-separated options as in "9|X|P", and the TICKET_NC_ commands use lower-case or
            ' different symbols from their TICKET_ counterparts.
            If (tipoImpresora = 0) Then
                GET_FIRMWARE_VERSION = "*|N"
                NUM_CAMPO_VERSION = 8
                NUM_CAMPO_VERSION_MAYOR = 0
                NUM_CAMPO_VERSION_MENOR = 0

                X_REPORT = "9|X|P"
                Z_REPORT = "9|Z"

                TICKET_OPEN = "@|C"
                TICKET_ITEM = "B"
                TICKET_PAYMENT = "D"
                TICKET_CLOSE = "E"

                TICKET_NC_OPEN = "`"
                TICKET_NC_ITEM = "b"
                TICKET_NC_PAYMENT = "d"
                TICKET_NC_CLOSE = "e"

                DNF_OPEN = "H"
                DNF_ITEM = "I"
                DNF_CLOSE = "J"

                TICKET_ITEM_FIELDS = "|item|20000|1200|2100|M|1|0|0"
                TICKET_PAYMENT_FIELDS = "|Descripcion de pago|1000|T"
                TICKET_CLOSE_FIELDS = "|T"

                ' One field in the middle of this string is the single character produced by
                ' ChrW(&H7F), joined between two literal parts.
                TICKET_NC_OPEN_FIELDS = "|M|C|A|1|P|12|I|I|(Nombre Cliente)|" + ChrW(&H7F) + "|CUIT|20111111112|N|(Domicilio Cliente)|(Capital)|(Bs.As.)|(Numero de Factura)"
                TICKET_NC_ITEM_FIELDS = "|Descripcion de item|20000|1200|2100|M|00000|00000000|Linea 1 de descripcion|||0000|000000000000000"
                TICKET_NC_PAYMENT_FIELDS = "|(Nombre del medio pago)|100|T"
                TICKET_NC_CLOSE_FIELDS = "|M|A|FINAL"

                DNF_ITEM_FIELDS = "|Texto a imprimir"
                DNF_CLOSE_FIELDS = "|T"
            End If

            ' Protocol 0, printer 1 resets every field to empty or zero, so after this call no
            ' command text is available for that combination.
            If (tipoImpresora = 1) Then
                GET_FIRMWARE_VERSION = ""
                NUM_CAMPO_VERSION = 0
                NUM_CAMPO_VERSION_MAYOR = 0
                NUM_CAMPO_VERSION_MENOR = 0

                X_REPORT = ""
                Z_REPORT = ""

                TICKET_OPEN = ""
                TICKET_ITEM = ""
                TICKET_PAYMENT = ""
                TICKET_CLOSE = ""

                TICKET_NC_OPEN = ""
                TICKET_NC_ITEM = ""
                TICKET_NC_PAYMENT = ""
                TICKET_NC_CLOSE = ""

                DNF_OPEN = ""
                DNF_ITEM = ""
                DNF_CLOSE = ""

                TICKET_ITEM_FIELDS = ""
                TICKET_PAYMENT_FIELDS = ""
                TICKET_CLOSE_FIELDS = ""

                TICKET_NC_OPEN_FIELDS = ""
                TICKET_NC_ITEM_FIELDS = ""
                TICKET_NC_PAYMENT_FIELDS = ""
                TICKET_NC_CLOSE_FIELDS = ""

                DNF_ITEM_FIELDS = ""
                DNF_CLOSE_FIELDS = ""
            End If

        Else

            ' Other protocols, printer 0: each command is two four-hex-digit groups joined by a
            ' pipe, and the TICKET_NC_ commands use first groups starting 0D, distinct from the 0A
            ' groups of the TICKET_ commands.
            If (tipoImpresora = 0) Then
                GET_FIRMWARE_VERSION = "020A|0000"
                NUM_CAMPO_VERSION = 1
                NUM_CAMPO_VERSION_MAYOR = 3
                NUM_CAMPO_VERSION_MENOR = 4

                X_REPORT = "0802|0C01"
                Z_REPORT = "0801|0C00"

                TICKET_OPEN = "0A01|0000"
                TICKET_ITEM = "0A02|0000"
                TICKET_PAYMENT = "0A05|0000"
                TICKET_CLOSE = "0A06|0013"

                TICKET_NC_OPEN = "0D01|0000"
                TICKET_NC_ITEM = "0D02|0000"
                TICKET_NC_PAYMENT = "0D05|0000"
                TICKET_NC_CLOSE = "0D06|0003"

                DNF_OPEN = "0E01|0000"
                DNF_ITEM = "0E02|0000"
                DNF_CLOSE = "0E06|0001"

                TICKET_ITEM_FIELDS = "|Linea 1 de descripcion |Linea 2 de descripcion |Linea 3 de descripcion |Linea 4 de descripcion |Descripcion ITEM|10000|120000|2100||"
                TICKET_PAYMENT_FIELDS = "|Pago extra '1|Descripcion del pago|1000"
                TICKET_CLOSE_FIELDS = "||||||"

                TICKET_NC_OPEN_FIELDS = "|Nombre Comprador '1|Nombre Comprador '2|Domicilio Comprador '1|||T|30711111111|I|||081-0005-0007777"
                TICKET_NC_ITEM_FIELDS = "|Linea 1 de descripcion |Linea 2 de descripcion |Linea 3 de descripcion |Linea 4 de descripcion |Descripcion ITEM|10000|120000|2100||"
                TICKET_NC_PAYMENT_FIELDS = "|Pago extra '1|Descripcion del pago|1000"
                TICKET_NC_CLOSE_FIELDS = "|||||||1"

                DNF_ITEM_FIELDS = "|Texto a imprimir"
                DNF_CLOSE_FIELDS = "||||||"
            End If

            ' Other protocols, printer 1: the TICKET_NC_ commands reuse the same first groups as
            ' the TICKET_ ones and differ only in the second group of the open command (4000
            ' against 0080), while Z_REPORT ends in 0000 where printer 0 uses 0C00.
            If (tipoImpresora = 1) Then
                GET_FIRMWARE_VERSION = "020A|0000"
                NUM_CAMPO_VERSION = 1
                NUM_CAMPO_VERSION_MAYOR = 3
                NUM_CAMPO_VERSION_MENOR = 4

                X_REPORT = "0802|0C01"
                Z_REPORT = "0801|0000"

                TICKET_OPEN = "0A01|0080"
                TICKET_ITEM = "0A02|0000"
                TICKET_PAYMENT = "0A05|0000"
                TICKET_CLOSE = "0A06|0013"

                TICKET_NC_OPEN = "0A01|4000"
                TICKET_NC_ITEM = "0A02|0000"
                TICKET_NC_PAYMENT = "0A05|0000"
                TICKET_NC_CLOSE = "0A06|0013"

                DNF_OPEN = "0E01|0000"
                DNF_ITEM = "0E02|0000"
                DNF_CLOSE = "0E06|0001"

                ' The item and payment samples here carry more trailing fields than the printer 0
                ' versions, so field counts differ per printer even under the same protocol.
                TICKET_ITEM_FIELDS = "|Linea 1 de descripcion |Linea 2 de descripcion |Linea 3 de descripcion |Linea 4 de descripcion |Descripcion ITEM|10000|120000|2100|||||1234567890|1|7"
                TICKET_PAYMENT_FIELDS = "|Pago extra '1|Pago extra '2|10|Otra forma de pago|Detalle de cupones|06|1000"
                TICKET_CLOSE_FIELDS = "|||||||"

                ' No sample fields are set for TICKET_NC_OPEN in this combination, unlike the
                ' other three TICKET_NC_ field strings.
                TICKET_NC_OPEN_FIELDS = ""
                TICKET_NC_ITEM_FIELDS = "|Linea 1 de descripcion |Linea 2 de descripcion |Linea 3 de descripcion |Linea 4 de descripcion |Descripcion ITEM|10000|120000|2100|||||1234567890|1|7"
                TICKET_NC_PAYMENT_FIELDS = "|Pago extra '1|Pago extra '2|10|Otra forma de pago|Detalle de cupones|06|1000"
                TICKET_NC_CLOSE_FIELDS = "|||||||"

                DNF_ITEM_FIELDS = "|Texto a imprimir"
                DNF_CLOSE_FIELDS = "||||||"
            End If

        End If


    End Sub

End Module
