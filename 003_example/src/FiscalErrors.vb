''' <summary>
''' Lookup of the fiscal printer's error codes. Each code is kept as text in the form "0x" followed
''' by four hex digits, and DICT_DESCRIPTION_ERRORS maps that text to a Spanish message for the
''' operator. Friend limits use to this assembly, and every member is Shared, so nothing here needs
''' an instance.
''' </summary>
Friend Class FiscalErrors
    ''' <summary>
    ''' These are plain Shared fields, not Const or ReadOnly. Assigning one anywhere changes it for
    ''' every caller in the AppDomain, and the dictionary below keeps its own literal keys. If a
    ''' constant is renumbered, edit its dictionary key in the same change, or the two drift apart
    ''' silently.
    ''' </summary>
    Public Shared NO_ERROR As String = "0x0000"
    ''' <summary>
    ''' Codes 0x0000 to 0x0003 form a 0x00xx range that has no group comment of its own. Only
    ''' NO_ERROR's dictionary text, "Resultado exitoso", reports success, so a success test compares
    ''' a received code with NO_ERROR by exact string equality. Text that differs only in case,
    ''' padding or digit count, such as "0x0" or "0x0000 " with a trailing space, does not equal it
    ''' and would read as an error.
    ''' </summary>
    Public Shared INTERNAL_ERROR As String = "0x0001"
    Public Shared INITIALIZATION_ERROR As String = "0x0002"
    ''' <summary>
    ''' Every value here is "0x" plus exactly four hex digits, with letters in upper case, as in
    ''' "0x010A" below. DICT_DESCRIPTION_ERRORS is built without a custom comparer, so its keys
    ''' match by ordinal, case-sensitive equality, and a reply written "0x010a" or "0X010A" finds no
    ''' entry. Bring a received code into this exact form before comparing it or looking it up.
    ''' </summary>
    Public Shared INTERNAL_PROCESS_ERROR As String = "0x0003"
    ''' <summary>
    ''' The 0x01xx group: the command was refused because of the current state, document, technical
    ''' mode, jumpers or intervention mode.
    ''' </summary>
    Public Shared STATE_CONDITION_FAILS As String = "0x0101"
    ''' <summary>
    ''' Read as a number, "0x0102" is 1 × 256 + 2 = 258. The first two hex digits after the prefix,
    ''' 01, name the group, and the last two, 02, name the entry within it. Every constant in this
    ''' class splits the same way, so code that buckets errors by kind can use the characters at
    ''' zero-based positions 2 and 3 of the string as the group key.
    ''' </summary>
    Public Shared DOCUMENT_CONDITION_FAILS As String = "0x0102"
    Public Shared OUTSIDE_TECHNICAL_MODE As String = "0x0103"
    ''' <summary>
    ''' The _ON and _OFF suffixes name the jumper position that led to the refusal. The text for
    ''' 0x0104 says the command is accepted only without the service jumper, so the jumper was
    ''' fitted. 0x0105 is the reverse: the command needs the jumper and it was absent.
    ''' </summary>
    Public Shared RESET_JUMPER_ON As String = "0x0104"
    Public Shared RESET_JUMPER_OFF As String = "0x0105"
    ''' <summary>
    ''' The same pairing holds for the software-unlock jumper. 0x0106 means the command wanted that
    ''' jumper absent, and 0x0107 means it wanted the jumper present.
    ''' </summary>
    Public Shared INTERVENTION_JUMPER_ON As String = "0x0106"
    Public Shared INTERVENTION_JUMPER_OFF As String = "0x0107"
    Public Shared INVALID_SUBSTATE As String = "0x0108"
    Public Shared TOO_MUCH_INTERVENTIONS As String = "0x0109"
    ''' <summary>
    ''' 0x010A and 0x010B report the intervention mode as on or off when the command arrived.
    ''' TOO_MUCH_INTERVENTIONS, 0x0109, is described as the limit of technical interventions having
    ''' been reached.
    ''' </summary>
    Public Shared INTERVENTION_MODE_ON As String = "0x010A"
    Public Shared INVERVENTION_MODE_OFF As String = "0x010B"
    ''' <summary>
    ''' A check for a bad download sequence has two values to consider: this one and 0x0251 in
    ''' INVALID_DOWNLOAD_SEQUENCE_. Of the two, only 0x010C has a text in DICT_DESCRIPTION_ERRORS.
    ''' </summary>
    Public Shared INVALID_DOWNLOAD_SEQUENCE As String = "0x010C"
    ''' <summary>
    ''' The 0x02xx group: the received command frame or one of its fields did not pass validation,
    ''' by type, length, count, checksum or port.
    ''' </summary>
    Public Shared INVALID_COMMAND_FRAME As String = "0x0201"
    ''' <summary>
    ''' Going by its dictionary text, 0x0201 reports a frame shorter than the minimum accepted
    ''' length, while 0x0202 is a command the device does not accept. The operator sees the text,
    ''' not the field name.
    ''' </summary>
    Public Shared INVALID_COMMAND As String = "0x0202"
    Public Shared TOO_MANY_FIELDS As String = "0x0203"
    ''' <summary>
    ''' 0x0203 and 0x0204 report a field count that is too high or too low for the command. 0x0205
    ''' reports that a required, non-optional field was not supplied.
    ''' </summary>
    Public Shared TOO_FEW_FIELDS As String = "0x0204"
    Public Shared NOT_OPTIONAL_FIELD As String = "0x0205"
    Public Shared INVALID_ALPHANUMERIC_FIELD As String = "0x0206"
    Public Shared INVALID_ALPHABETIC_FIELD As String = "0x0207"
    Public Shared INVALID_NUMERIC_FIELD As String = "0x0208"
    Public Shared INVALID_BINARY_FIELD As String = "0x0209"
    Public Shared INVALID_PRINTABLE_FIELD As String = "0x020A"
    Public Shared INVALID_HEXA_FIELD As String = "0x020B"
    ''' <summary>
    ''' Each code from 0x0206 through 0x020F names the type of field whose content was invalid, such
    ''' as alphanumeric, date or boolean. The code names only the type. Nothing in the string says
    ''' which field of the frame it was, so a caller logging the error needs to add the command it
    ''' sent.
    ''' </summary>
    Public Shared INVALID_DATE_FIELD As String = "0x020C"
    Public Shared INVALID_TIME_FIELD As String = "0x020D"
    Public Shared INVALID_FISCAL_RICH_FIELD As String = "0x020E"
    Public Shared INVALID_BOOLEAN_FIELD As String = "0x020F"
    ''' <summary>
    ''' 0x0210 concerns a field's length, separately from the content checks above, so a value of
    ''' the right type still fails here if its length is refused.
    ''' </summary>
    Public Shared INVALID_FIELD_LENGTH As String = "0x0210"
    Public Shared INVALID_COMMAND_EXTENSION As String = "0x0211"
    ''' <summary>
    ''' 0x0212 refuses a barcode outright and 0x0215 a barcode that is incorrectly defined. 0x0213
    ''' and 0x0214 make the same split for print attributes, not permitted versus invalid.
    ''' </summary>
    Public Shared BARCODE_NOT_ACCEPTED As String = "0x0212"
    Public Shared ATTRIBUTES_NOT_ACCEPTED As String = "0x0213"
    Public Shared ATTRIBUTE_INVALID As String = "0x0214"
    Public Shared INVALID_BARCODE_DATA As String = "0x0215"
    ''' <summary>
    ''' Two codes deal with the word total. 0x0216 refuses a combination of it in a sent field
    ''' during validation, and TOTAL_WORD_WAS_PRINTED, 0x0A2C, reports a TOTAL line already printed
    ''' in an item.
    ''' </summary>
    Public Shared TOTAL_WORD_PRESENT As String = "0x0216"
    Public Shared INVALID_PORT As String = "0x0217"
    Public Shared INVALID_CHECKSUM As String = "0x0218"
    ''' <summary>
    ''' 0x0219 has the longest text in the table. It is returned when two optional fields that
    ''' exclude each other both arrive, and the example it gives is an item that carries both the
    ''' item code and the internal code. Send at most one of the pair.
    ''' </summary>
    Public Shared TOO_MANY_OPTIONAL_FIELDS As String = "0x0219"
    ''' <summary>
    ''' The 0x025x entries follow 0x0219 directly, so 0x021A through 0x024F are not defined here.
    ''' </summary>
    Public Shared REPORT_EVENT_DOWNLOAD_ERROR As String = "0x0250"
    ''' <summary>
    ''' The trailing underscore keeps this name apart from INVALID_DOWNLOAD_SEQUENCE, which holds a
    ''' different code, 0x010C. Both names must stay distinct for the class to compile.
    ''' </summary>
    Public Shared INVALID_DOWNLOAD_SEQUENCE_ As String = "0x0251"
    ''' <summary>
    ''' The 0x03xx group: hardware, paper, cover, display, scanner and MICR conditions reported by
    ''' the device.
    ''' </summary>
    Public Shared HARWARE_FAILS As String = "0x0301"
    Public Shared PRINTER_OFFLINE As String = "0x0302"
    Public Shared PRINTER_ERROR As String = "0x0303"
    ''' <summary>
    ''' Three codes grade the paper state by their texts. 0x0304 says the paper is not in a
    ''' condition for the requested action, 0x0305 that little paper is left, and PRINTER_PAPER_END,
    ''' 0x030F, that there is none. 0x0306 is a separate failure while loading or ejecting paper.
    ''' </summary>
    Public Shared PRINTER_PAPER_ERROR As String = "0x0304"
    Public Shared PRINTER_PAPER_NEAR_END As String = "0x0305"
    Public Shared PRINTER_PAPER_LOAD_EJECT As String = "0x0306"
    Public Shared UNSUPORTED_PRT_FEATURE As String = "0x0307"
    Public Shared DISPLAY_ERROR As String = "0x0308"
    Public Shared INVALID_SCANNING_SEQ As String = "0x0309"
    ''' <summary>
    ''' DICT_DESCRIPTION_ERRORS has no key "0x030A", because its 0x03xx entries go straight from
    ''' 0x0309 to 0x030B. Reading this code with the indexer throws KeyNotFoundException, while
    ''' TryGetValue returns False, and UNKNOWN's text is one fallback. The same holds for each
    ''' constant flagged below as having no entry.
    ''' </summary>
    Public Shared INVALID_SCAN_CROP_AREA As String = "0x030A"
    Public Shared SCANNER_NOT_READY As String = "0x030B"
    Public Shared UNSUPORTED_PRT_LOGO_QUALITY As String = "0x030C"
    ''' <summary>
    ''' 0x030D refuses a document that cannot be printed on the thermal station. 0x0307 covers an
    ''' unsupported printer feature, and 0x030C a logo resolution the device rejects.
    ''' </summary>
    Public Shared PRINTER_STATION_THERMIC As String = "0x030D"
    Public Shared PRINTER_READ_MICR_ERROR As String = "0x030E"
    Public Shared PRINTER_PAPER_END As String = "0x030F"
    Public Shared PRINTER_COVER_OPEN As String = "0x0310"
    ''' <summary>
    ''' The 0x04xx group: serial number, lock password, journal download and deletion state, digital
    ''' certificates and request files.
    ''' </summary>
    Public Shared INVALID_SERIAL_NUMBER As String = "0x0401"
    ''' <summary>
    ''' Two distinct values speak of fiscal data not being configured: 0x0402 here and
    ''' FISCAL_DATA_NO_SET, 0x0519. Comparing a reply with one of them does not catch the other.
    ''' </summary>
    Public Shared FISCAL_DATA_MUST_BE_PREVIOUSLY_SET As String = "0x0402"
    Public Shared INVALID_LOCK_PASSWORD As String = "0x0403"
    ''' <summary>
    ''' 0x0404 and 0x0405 concern the fiscal journals. The text of 0x0404 says that at least one of
    ''' two downloads, the full one or the one of type A documents, has not been done yet. The text
    ''' of 0x0405 says that journals already downloaded have not been deleted.
    ''' </summary>
    Public Shared EJ_NOT_FULL_DOWNLOADED As String = "0x0404"
    Public Shared EJ_NOT_ALL_JOURNALS_DELETED As String = "0x0405"
    ''' <summary>
    ''' Certificate codes jump from 0x0430 to 0x0436, so 0x0431 through 0x0435 have no constant.
    ''' </summary>
    Public Shared INVALID_DIGITAL_CERT_GET_SEQ As String = "0x0430"
    ''' <summary>
    ''' Certificate handling pairs a request side with a load side. 0x0430 is an invalid request
    ''' sequence and 0x0436 an invalid load sequence, while 0x0437 and 0x0438 report a failure to
    ''' create the request file or to store the certificate file.
    ''' </summary>
    Public Shared INVALID_DIGITAL_CERT_SET_SEQ As String = "0x0436"
    Public Shared CANNOT_CREATE_CSR_FILE As String = "0x0437"
    Public Shared CANNOT_STORE_CRT_FILE As String = "0x0438"
    Public Shared INTERNAL_ERROR_IN_DIGITAL_CERT As String = "0x0439"
    Public Shared INVALID_DIGITAL_CERT As String = "0x043A"
    Public Shared CANNOT_VALIDATE_DIGITAL_CERT As String = "0x043B"
    Public Shared NOT_FOUND_ROOT_DIGITAL_CERT As String = "0x043C"
    Public Shared NOT_FOUND_OTHERS_DIGITAL_CERT As String = "0x043D"
    ''' <summary>
    ''' 0x043E, 0x043F and 0x0440 report where a certificate stands in its validity window: still
    ''' valid, expired, or not yet valid. The texts of the first two name the CF certificate, while
    ''' the third speaks of a certificate in general.
    ''' </summary>
    Public Shared DIGITAL_CERT_CF_STILL_VALID As String = "0x043E"
    Public Shared DIGITAL_CERT_CF_HAS_EXPIRED As String = "0x043F"
    Public Shared DIGITAL_CERT_NOT_YET_VALID As String = "0x0440"
    ''' <summary>
    ''' Despite the field names, the texts of 0x0441 and 0x0442 speak of SAF: an invalid SAF
    ''' download sequence and a failure to create the SAF file.
    ''' </summary>
    Public Shared INVALID_FISCAL_REG_REQ_SEQUENCE As String = "0x0441"
    Public Shared CANNOT_CREATE_REQUEST_FILE As String = "0x0442"
    ''' <summary>
    ''' 0x0450 follows 0x0442, so 0x0443 through 0x044F are not defined here. 0x0452 is likewise
    ''' skipped between 0x0451 and 0x0453.
    ''' </summary>
    Public Shared XML_BAD_FORMAT As String = "0x0450"
    Public Shared UNFISCALIZATIONS_NOT_MATCH As String = "0x0451"
    ''' <summary>
    ''' 0x0453 through 0x0456 have no entry in DICT_DESCRIPTION_ERRORS, whose 0x04xx keys end at
    ''' 0x0451, so read them with TryGetValue.
    ''' </summary>
    Public Shared IMPOSSIBLE_DOWNLOAD_SBF As String = "0x0453"
    Public Shared DOWNLOAD_SBF_ERROR As String = "0x0454"
    Public Shared IMPOSSIBLE_COPY_CERT As String = "0x0455"
    Public Shared CERT_NOT_INSTALL As String = "0x0456"
    ''' <summary>
    ''' The 0x05xx group: configuration data such as date, seller, POS, tributary data, payment
    ''' types, keys, logos, display, addresses and tax rates.
    ''' </summary>
    Public Shared DATE_NOT_SET As String = "0x0501"
    Public Shared DATE_CHANGES As String = "0x0502"
    Public Shared DATE_OUT_OF_RANGE As String = "0x0503"
    Public Shared INVALID_SELLER_NAME As String = "0x0504"
    ''' <summary>
    ''' The texts of 0x0505 and 0x0506 hold bracketed alternatives such as "[caja|POS]" as literal
    ''' characters. Nothing in this class picks one of them, so showing the text as it stands shows
    ''' the brackets and the bar too. 0x0522, 0x0524, 0x0A0C and 0x0E01 carry the same kind of
    ''' brackets.
    ''' </summary>
    Public Shared INVALID_POS_NUMBER As String = "0x0505"
    Public Shared INVALID_TRIBUTARY_NUMBER As String = "0x0506"
    ''' <summary>
    ''' Going by its text, 0x0507 is about the VAT responsibility status, not an identifier number.
    ''' 0x0506 is the code whose text refers to the tax number itself.
    ''' </summary>
    Public Shared INVALID_TRIBUTARY_ID As String = "0x0507"
    Public Shared INVALID_HEADTRAIL_NUMBER As String = "0x0508"
    Public Shared TOO_MUCH_FISCALIZATIONS As String = "0x0509"
    ''' <summary>
    ''' 0x0509 through 0x050B report that the count of fiscalizations, tributary status changes or
    ''' fiscal data changes has gone past its limit.
    ''' </summary>
    Public Shared TOO_TRIBUTARY_ID_CHANGES As String = "0x050A"
    Public Shared TOO_FISCAL_DATA_CHANGES As String = "0x050B"
    Public Shared TOO_MUCH_PAYMENT_TYPES As String = "0x050C"
    ''' <summary>
    ''' Payment types show up at three stages. 0x050C to 0x050F arise while types are being defined,
    ''' PAYMENT_TYPES_UNDEFINED, 0x0805, has the text that payments are not defined, and
    ''' UNDEFINED_PAYMENT_TYPE, 0x090C, covers a type that a transaction uses without its having
    ''' been defined.
    ''' </summary>
    Public Shared ALREADY_DEFINED_PAYM_TYPE As String = "0x050D"
    Public Shared INVALID_PAYMENT_TYPE_NUMBER As String = "0x050E"
    Public Shared INVALID_PAYMENT_TYPE_DESCRP As String = "0x050F"
    Public Shared INVALID_MAX_DISC_PERCENT As String = "0x0510"
    Public Shared INVALID_KEYS As String = "0x0511"
    ''' <summary>
    ''' Digital signature keys have four error states in this table: invalid at 0x0511, not
    ''' configured at 0x0512, timed out during generation at KEYS_GENERATION_TIMEOUT, 0x0523, and
    ''' expired at KEYS_EXPIRED, 0x053F.
    ''' </summary>
    Public Shared KEYS_NOT_SET As String = "0x0512"
    Public Shared INVALID_LOGO As String = "0x0513"
    ''' <summary>
    ''' Logo problems are spread over several groups: 0x0513 and 0x0514 here, 0x030C for resolution,
    ''' 0x0525 to 0x0527 for length, position and size, and 0x0530 for a logo that cannot be
    ''' changed. A check for logo errors has to list each of these values.
    ''' </summary>
    Public Shared INVALID_LOGO_DEF_SEQ As String = "0x0514"
    Public Shared INVALID_DISPLAY_SETTING As String = "0x0515"
    Public Shared INVALID_MICR_FONT As String = "0x0516"
    Public Shared INVALID_ADDRESS_LINE As String = "0x0517"
    Public Shared SHOP_LINES_NO_SET As String = "0x0518"
    ''' <summary>
    ''' 0x0518 to 0x0522 include several not-configured codes, one each for shop lines, fiscal data,
    ''' tributary status, the standard VAT rate and the ticket-invoice limit. Each text names one
    ''' setting that was not in place when the refused command arrived.
    ''' </summary>
    Public Shared FISCAL_DATA_NO_SET As String = "0x0519"
    Public Shared INVALID_ECF_NUMBER As String = "0x051A"
    Public Shared GT_SYMBOLS_MUST_BE_DIFFERENTS As String = "0x051B"
    Public Shared INVALID_CNPJ_NUMBER As String = "0x051C"
    Public Shared INVALID_PASSWORD As String = "0x051D"
    ''' <summary>
    ''' The text of 0x051E requires the date to fall in a Z report, and CLOSURE_REQUIRED, 0x0802,
    ''' asks for a Z closure. They are distinct values, so each must be compared separately.
    ''' </summary>
    Public Shared DATE_MUST_BE_Z_REPORT As String = "0x051E"
    Public Shared SAME_CURRENCY As String = "0x051F"
    Public Shared TRIBUTARY_ID_NO_SET As String = "0x0520"
    Public Shared STAND_VAT_RATE_NO_SET As String = "0x0521"
    Public Shared TCK_INV_MAX_VAL_NO_SET As String = "0x0522"
    Public Shared KEYS_GENERATION_TIMEOUT As String = "0x0523"
    ''' <summary>
    ''' Three codes track the ticket-invoice maximum: TCK_INV_MAX_VAL_NO_SET, 0x0522, when it is not
    ''' configured, 0x0524 when the configured amount is refused, and TCK_INV_MAX_VAL_OVERFLOW,
    ''' 0x0B02, whose text says the maximum accepted value was exceeded.
    ''' </summary>
    Public Shared INVALID_TCK_INV_MAX_VALUE As String = "0x0524"
    Public Shared LOGO_INFO_LENGTH_INVALID As String = "0x0525"
    Public Shared LOGO_POSITION_INVALID As String = "0x0526"
    Public Shared LOGO_ZONE_INVALID As String = "0x0527"
    Public Shared INVALID_PROVINCE_CODE As String = "0x0528"
    Public Shared INVALID_ZIP_CODE As String = "0x0529"
    ''' <summary>
    ''' Numbering skips from 0x0529 to 0x0530. The value is hexadecimal text, so 0x052A through
    ''' 0x052F are simply not defined here.
    ''' </summary>
    Public Shared CANNOT_CHANGE_LOGO_ON_FLY As String = "0x0530"
    ''' <summary>
    ''' 0x0531 and 0x0532 refuse NFR type descriptions. NFR_NON_FISCAL_ALREADY_DEFINED and
    ''' NFR_MANAGER_REPORT_ALREADY_DEFINED, 0x0E1C and 0x0E1D, are separate values for types that
    ''' are already defined.
    ''' </summary>
    Public Shared INVALID_NFR_TYPE_DESCRP As String = "0x0531"
    Public Shared INVALID_NFR_MANAGER_REPORT_TYPE_DESCRP As String = "0x0532"
    Public Shared INVALID_RFC_NUMBER As String = "0x0533"
    Public Shared INVALID_WAY_NUMBER As String = "0x0534"
    Public Shared INVALID_WAY_DIRECTION As String = "0x0535"
    Public Shared TOO_MANY_VAT_CHANGES As String = "0x0536"
    Public Shared ALREADY_ENABLED As String = "0x0537"
    Public Shared TOO_MUCH_TCK_FREE_LINES As String = "0x0538"
    ''' <summary>
    ''' The text of 0x0539 speaks of tips, refused when ITBIS is itemized, and not of surcharges.
    ''' TIPS_NOT_ALLOWED, 0x0A30, is a separate value in the ticket group.
    ''' </summary>
    Public Shared ALLOW_SURCHARGE_NOT_ALLOWED_WITH_VAT_DISC As String = "0x0539"
    Public Shared INVALID_TICKET_CANCEL_MODE As String = "0x053A"
    ''' <summary>
    ''' The text of 0x053B says the RNC cannot be modified in fiscalized mode. A value the device
    ''' judges invalid is reported instead under 0x0506.
    ''' </summary>
    Public Shared RNC_MUST_BE_THE_SAME As String = "0x053B"
    Public Shared INVALID_SIGNATURE As String = "0x053C"
    Public Shared INVALID_MARKETER_TYPE_NUMBER As String = "0x053D"
    Public Shared VATS_MUST_BE_THE_SAME As String = "0x053E"
    Public Shared KEYS_EXPIRED As String = "0x053F"
    ''' <summary>
    ''' After 0x053F the next codes are 0x0550, 0x0555 and 0x0556. Values in between are undefined
    ''' here.
    ''' </summary>
    Public Shared EQUAL_TRIBUTARY_ID As String = "0x0550"
    ''' <summary>
    ''' 0x0550, 0x0555 and 0x0556 have no entry in DICT_DESCRIPTION_ERRORS, whose 0x05xx keys stop
    ''' at 0x053F, so only TryGetValue reads them without throwing.
    ''' </summary>
    Public Shared NOT_POSSIBLE_CONFIG_SUMMER_TIME As String = "0x0555"
    Public Shared INVALID_LINE_ACTIVITY As String = "0x0556"
    ''' <summary>
    ''' The 0x06xx group: electronic journal (EJ) memory conditions, covering full memory, internal
    ''' errors, serial number and readiness.
    ''' </summary>
    Public Shared EJ_FLASH_MEMORY_FULL As String = "0x0601"
    ''' <summary>
    ''' The texts of 0x0602 and 0x0603 repeat the EJ_FLASH and EJ_EFS names with "error interno" and
    ''' describe the cause no further. EJ_INTERNAL_ERROR, 0x0609, is a third, separate
    ''' internal-error value.
    ''' </summary>
    Public Shared EJ_FLASH_INTERNAL_ERROR As String = "0x0602"
    Public Shared EJ_EFS_INTERNAL_ERROR As String = "0x0603"
    ''' <summary>
    ''' 0x0604 and JOURNAL_PERIOD_EMPTY, 0x0807, both report an audited period with no data, and the
    ''' text of 0x0604 places the gap in transactional memory. A caller testing for an empty audit
    ''' has to compare against both.
    ''' </summary>
    Public Shared EJ_AUDIT_PERIOD_EMPTY As String = "0x0604"
    Public Shared EJ_INVALID_SERIAL_NUMBER As String = "0x0605"
    ''' <summary>
    ''' 0x0606 and 0x0607 are opposite preconditions: one needs the EJ memory ready and the other
    ''' needs it not ready. The code that comes back states the opposite of the memory's actual
    ''' state, so 0x0606 means the memory was not ready.
    ''' </summary>
    Public Shared EJ_MUST_BE_READY As String = "0x0606"
    Public Shared EJ_MUST_NOT_BE_READY As String = "0x0607"
    Public Shared EJ_SAME_SERIAL_NUMBER As String = "0x0608"
    Public Shared EJ_INTERNAL_ERROR As String = "0x0609"
    Public Shared EJ_FULL_DICTIONARY_ENTRY As String = "0x060A"
    ''' <summary>
    ''' The 0x07xx group: entry, item, EJ range and user number checks, plus the cash drawer state.
    ''' </summary>
    Public Shared INVALID_ENTRY_NUMBER As String = "0x0701"
    Public Shared INVALID_ITEM_NUMBER As String = "0x0702"
    ''' <summary>
    ''' INVALID_EJ_RANGE, 0x0703, and JOURNAL_INVALID_RANGE, 0x0808, both refuse a range, and the
    ''' text of 0x0808 calls it the audited range. Likewise, INVALID_ITEM_NUMBER, 0x0702, is
    ''' separate from TICKET_INVALID_ITEM_NUMBER, 0x0A16.
    ''' </summary>
    Public Shared INVALID_EJ_RANGE As String = "0x0703"
    Public Shared INVALID_EJ_USERNUMBER As String = "0x0704"
    Public Shared CASHDRAWER_NOT_OPENED As String = "0x0705"
    ''' <summary>
    ''' The 0x08xx group: fiscal period and journal lifecycle, covering opening, closure, download
    ''' continuation, limits and reprint lookups.
    ''' </summary>
    Public Shared PERIOD_CLOSED As String = "0x0801"
    ''' <summary>
    ''' The 0x080x texts describe the fiscal day's preconditions. 0x0801 needs an activity period
    ''' started, 0x0804 needs the fiscal day open, and 0x0802 needs a Z closure first. 0x0803 says a
    ''' full fiscal memory makes opening the day impossible.
    ''' </summary>
    Public Shared CLOSURE_REQUIRED As String = "0x0802"
    Public Shared FISCAL_MEMORY_FULL As String = "0x0803"
    Public Shared OPENING_REQUIRED As String = "0x0804"
    Public Shared PAYMENT_TYPES_UNDEFINED As String = "0x0805"
    ''' <summary>
    ''' JOURNAL_TOO_MUCH_PAYMENTS, 0x0806, counts payments used over the fiscal day, while
    ''' TOO_MUCH_PAYMENTS, 0x0906, counts them within one transaction.
    ''' </summary>
    Public Shared JOURNAL_TOO_MUCH_PAYMENTS As String = "0x0806"
    Public Shared JOURNAL_PERIOD_EMPTY As String = "0x0807"
    Public Shared JOURNAL_INVALID_RANGE As String = "0x0808"
    ''' <summary>
    ''' MORE_DATA_FOR_DOWNLOAD and NO_MORE_DATA_FOR_DOWNLOAD tell a download loop whether to ask for
    ''' another block. Treat the first as "continue", not as a failure to abort on.
    ''' </summary>
    Public Shared MORE_DATA_FOR_DOWNLOAD As String = "0x0809"
    ''' <summary>
    ''' 0x080A ends a download normally, since its text says there is no more data. Neither 0x0809
    ''' nor 0x080A equals NO_ERROR, so a loop that treats every value other than NO_ERROR as a
    ''' failure stops after the first block. For example, the replies 0x0809, 0x0809 and then 0x080A
    ''' mean ask again twice, then stop without error.
    ''' </summary>
    Public Shared NO_MORE_DATA_FOR_DOWNLOAD As String = "0x080A"
    Public Shared CANNOT_OPEN_JOURNAL_PERIOD As String = "0x080B"
    Public Shared CANNOT_CLOSE_JOURNAL_PERIOD As String = "0x080C"
    Public Shared JOURNAL_LIMIT_REACHED As String = "0x080D"
    ''' <summary>
    ''' 0x080D and 0x080E are the two outcomes of the same journal limit check, reached and not
    ''' reached. NEW_JOURNAL_NOT_PERMITTED, 0x080F, is described as the limit on the number of
    ''' fiscal days having been reached.
    ''' </summary>
    Public Shared JOURNAL_LIMIT_NOT_REACHED As String = "0x080E"
    Public Shared NEW_JOURNAL_NOT_PERMITTED As String = "0x080F"
    ''' <summary>
    ''' Reprint lookups fail in stages from 0x0810 to 0x0813: document type refused, number refused,
    ''' document not found, and document found but deleted.
    ''' </summary>
    Public Shared REPRINT_INVALID_DOC_TYPE As String = "0x0810"
    Public Shared REPRINT_INVALID_DOC_NUMBER As String = "0x0811"
    Public Shared REPRINT_DOC_NOT_FOUND As String = "0x0812"
    Public Shared REPRINT_DOC_WAS_DELETED As String = "0x0813"
    Public Shared UNSUPPORTED_DOC_TYPE As String = "0x0814"
    ''' <summary>
    ''' 0x0815 and 0x0816 report that the device is registered for normal documents or for M
    ''' documents, respectively.
    ''' </summary>
    Public Shared REGISTERED_FOR_NORMAL_DOCUMENTS As String = "0x0815"
    Public Shared REGISTERED_FOR_M_DOCUMENTS As String = "0x0816"
    ''' <summary>
    ''' 0x0817, 0x0818 and 0x0819 have no entry in DICT_DESCRIPTION_ERRORS, whose 0x08xx keys end at
    ''' 0x0816.
    ''' </summary>
    Public Shared JOURNALS_NOT_DOWNLOAD As String = "0x0817"
    Public Shared CANT_SET_TWICE_IN_JOURNAL As String = "0x0818"
    Public Shared ACTIVITY_LINE_REQUIRED As String = "0x0819"
    ''' <summary>
    ''' The 0x09xx group: limits and lookups inside a transaction, such as overflow and underflow,
    ''' counts of items, VATs, payments and donations, entries not found, and which document is
    ''' currently open.
    ''' </summary>
    Public Shared OVERFLOW As String = "0x0901"
    ''' <summary>
    ''' OVERFLOW and UNDERFLOW have the English words "Overflow" and "Underflow" as their texts,
    ''' unlike the Spanish around them.
    ''' </summary>
    Public Shared UNDERFLOW As String = "0x0902"
    Public Shared TOO_MUCH_ITEMS As String = "0x0903"
    Public Shared TOO_MUCH_VATS As String = "0x0904"
    Public Shared TOO_MUCH_DISCUPLF As String = "0x0905"
    Public Shared TOO_MUCH_PAYMENTS As String = "0x0906"
    Public Shared ITEM_NOT_FOUND As String = "0x0907"
    Public Shared PAYMENT_NOT_FOUND As String = "0x0908"
    ''' <summary>
    ''' The text of 0x0909 says the total must be greater than zero, so a negative total is refused
    ''' as well as an exact zero.
    ''' </summary>
    Public Shared TOTAL_CANNOT_BE_ZERO As String = "0x0909"
    Public Shared ONLY_ONE_INTERNAL_TAX_TYPE As String = "0x090A"
    Public Shared INTERNAL_TAX_OUT_OF_RANGE As String = "0x090B"
    Public Shared UNDEFINED_PAYMENT_TYPE As String = "0x090C"
    Public Shared TOO_MUCH_DONATIONS As String = "0x090D"
    Public Shared DONATION_NOT_FOUND As String = "0x090E"
    ''' <summary>
    ''' VAT_NOT_FOUND, 0x090F, means a rate was not found, and INVALID_VAT, 0x0910, means the rate
    ''' given is invalid. TOO_MUCH_VATS, 0x0904, counts the rates used in one transaction.
    ''' </summary>
    Public Shared VAT_NOT_FOUND As String = "0x090F"
    Public Shared INVALID_VAT As String = "0x0910"
    Public Shared TOO_MUCH_PAYMENTS_WITH_CCD As String = "0x0911"
    ''' <summary>
    ''' 0x0912 and 0x0913 are opposite checks on a CCD payment, already emitted and not emitted.
    ''' 0x0911 limits how many payments may use CCD.
    ''' </summary>
    Public Shared PAYMENT_CCD_ALREADY_EMITTED As String = "0x0912"
    Public Shared PAYMENT_CCD_NOT_EMITTED As String = "0x0913"
    Public Shared AUDIT_CRZ_OUT_OF_RANGE As String = "0x0914"
    ''' <summary>
    ''' 0x0914 refuses a CRZ audit range and 0x0915 an audit date range. Both are range checks on
    ''' the audit request, not on stored data.
    ''' </summary>
    Public Shared AUDIT_DATE_OUT_OF_RANGE As String = "0x0915"
    Public Shared UNDEFINED_ITEM_TYPE As String = "0x0916"
    Public Shared UNDEFINED_MARKETER_TYPE As String = "0x0917"
    ''' <summary>
    ''' IS_TICKET_OPENED through NO_DOCUMENT_OPENED name the open-document state. One of them can
    ''' come back when a command needs a different document, or none at all, to be open.
    ''' </summary>
    Public Shared IS_TICKET_OPENED As String = "0x0918"
    ''' <summary>
    ''' The six values from 0x0918 to 0x091D are consecutive: 0x0918 is 9 × 256 + 24 = 2328 and
    ''' 0x091D is 2333. Once parsed, a range test finds the whole open-document family. Their texts
    ''' say which document is open (ticket, NFR, CCD, cancelled CCD or manager report), and 0x091D
    ''' says that none is open.
    ''' </summary>
    Public Shared IS_NFR_OPENED As String = "0x0919"
    Public Shared IS_CCD_OPENED As String = "0x091A"
    Public Shared IS_CCD_CANCEL_OPENED As String = "0x091B"
    Public Shared IS_MANAGER_REPORT_OPENED As String = "0x091C"
    Public Shared NO_DOCUMENT_OPENED As String = "0x091D"
    ''' <summary>
    ''' 0x091E has no entry in DICT_DESCRIPTION_ERRORS, whose 0x09xx keys end at 0x091D.
    ''' </summary>
    Public Shared AUDIT_PERIOD_TOO_LONG As String = "0x091E"
    ''' <summary>
    ''' The 0x0Axx group: ordering rules within a ticket, covering what is allowed before or after
    ''' items, discounts and uplifts, payments and tips, and value checks on quantities, prices and
    ''' descriptions.
    ''' </summary>
    Public Shared NOT_ALLOWED_AFTER_DISCUPLF As String = "0x0A01"
    ''' <summary>
    ''' Every value has four digits, and '0' to '9' come before 'A' to 'F' in character order, so
    ''' ordinal string order matches numeric order. "0x0A01" sorts after "0x0901" just as 2561
    ''' follows 2305, so sorting codes as text keeps the groups in numeric sequence.
    ''' </summary>
    Public Shared NOT_ALLOWED_AFTER_PAYMENTS As String = "0x0A02"
    Public Shared INVALID_ITEM_TYPE As String = "0x0A03"
    Public Shared DESCRIPTION_LINE_EMPTY As String = "0x0A04"
    ''' <summary>
    ''' According to their texts, 0x0A05 and 0x0A06 judge the resulting quantity, which either falls
    ''' below zero or exceeds what is permitted. 0x0A07 judges the item's total price instead.
    ''' </summary>
    Public Shared ITEM_QUANTITY_UNDERFLOWS As String = "0x0A05"
    Public Shared ITEM_QUANTITY_OVERFLOWS As String = "0x0A06"
    Public Shared ITEM_TOTAL_OVERFLOWS As String = "0x0A07"
    ''' <summary>
    ''' The 0x0Axx texts describe an order within a ticket. 0x0A0F refuses a command before any
    ''' item. After discounts or surcharges on the subtotal, 0x0A01 refuses some commands, and
    ''' around the payment phase 0x0A08 refuses others before it starts while 0x0A02 refuses others
    ''' once it has started. 0x0A09 and 0x0A0A report the payment phase as unfinished or finished.
    ''' </summary>
    Public Shared NOT_ALLOWED_BEFORE_PAYMENTS As String = "0x0A08"
    Public Shared PAYMENT_PHASE_UNCOMPLETED As String = "0x0A09"
    Public Shared PAYMENT_PHASE_COMPLETED As String = "0x0A0A"
    Public Shared PAYMENT_VALUE_NOT_ALLOWED As String = "0x0A0B"
    Public Shared DISCUPLF_VALUE_NOT_ALLOWED As String = "0x0A0C"
    Public Shared DONATION_VALUE_NOT_ALLOWED As String = "0x0A0D"
    Public Shared CHANGE_NOT_BIGGER_THAN_ZERO As String = "0x0A0E"
    Public Shared NOT_ALLOWED_BEFORE_ANY_ITEM As String = "0x0A0F"
    Public Shared TOO_MUCH_DESCRIPTION As String = "0x0A10"
    ''' <summary>
    ''' From 0x0A11 through 0x0A21, and at 0x0A23, 0x0A24, 0x0A27 to 0x0A2B and 0x0A2F, the
    ''' dictionary text is the constant's own name in capitals rather than a Spanish sentence. An
    ''' operator shown that text sees the identifier.
    ''' </summary>
    Public Shared DISCUPLF_CANCEL_ONLY_CURRENT_ITEM As String = "0x0A11"
    Public Shared UNABLE_TO_CANCEL_LAST_TICKET As String = "0x0A12"
    ''' <summary>
    ''' LAST_FISCAL_TICKET_NOT_FOUND, 0x0A13, and LAST_NFR_TICKET_NOT_FOUNT, 0x0A14, split
    ''' last-ticket lookups by document kind. LAST_TICKET_NOT_FOUND, 0x0E0A, is a third value, in
    ''' the 0x0Exx group.
    ''' </summary>
    Public Shared LAST_FISCAL_TICKET_NOT_FOUND As String = "0x0A13"
    Public Shared LAST_NFR_TICKET_NOT_FOUNT As String = "0x0A14"
    Public Shared CCD_REPORT_MUST_BE_CANCELLED As String = "0x0A15"
    Public Shared TICKET_INVALID_ITEM_NUMBER As String = "0x0A16"
    Public Shared TICKET_ONLY_IN_DISCUPLF_PHASE As String = "0x0A17"
    Public Shared TICKET_ONLY_IN_SELL_PHASE As String = "0x0A18"
    Public Shared NOT_ALLOWED_IN_DISCUPLFED_ITEM As String = "0x0A19"
    ''' <summary>
    ''' 0x0A1A and 0x0A1B check the number of digits in the quantity and the unit price, while
    ''' 0x0A21 and 0x0A22 check the values themselves.
    ''' </summary>
    Public Shared INVALID_QUANTITY_DIGITS_NUMBER As String = "0x0A1A"
    Public Shared INVALID_UNITPRICE_DIGITS_NUMBER As String = "0x0A1B"
    Public Shared NO_DISCUPLF_TO_CANCEL As String = "0x0A1C"
    Public Shared NO_ITEM_AMOUNT_TO_CANCEL As String = "0x0A1D"
    Public Shared DISCUPLF_ONLY_CURRENT_ITEM As String = "0x0A1E"
    Public Shared DISCUPLF_ALREADY_DONE As String = "0x0A1F"
    Public Shared DISCUPLF_ZERO_NOT_ALLOWED As String = "0x0A20"
    Public Shared INVALID_UNITPRICE_VALUE As String = "0x0A21"
    Public Shared INVALID_QUANTITY_NUMBER As String = "0x0A22"
    Public Shared INVALID_ITEM_CODE As String = "0x0A23"
    Public Shared INVALID_DESCRIPTION As String = "0x0A24"
    Public Shared DISCUPLF_OPERATION_NOT_PERMITED As String = "0x0A25"
    ''' <summary>
    ''' 0x0A26 and 0x0A27 cover additional lines that were already printed or cannot be printed. The
    ''' consumer-line codes after them add placement rules: only at the end, or only at the
    ''' beginning.
    ''' </summary>
    Public Shared ADDITIONAL_LINES_ALREADY_PRINTED As String = "0x0A26"
    Public Shared ADDITIONAL_LINES_UNABLE_TO_PRINT As String = "0x0A27"
    Public Shared CONSUMER_LINES_ALREADY_PRINTED As String = "0x0A28"
    Public Shared CONSUMER_LINES_ONLY_AT_END As String = "0x0A29"
    Public Shared CONSUMER_LINES_ONLY_AT_BEGIN As String = "0x0A2A"
    Public Shared NOT_ALLOWED_FOR_THIS_ITEM As String = "0x0A2B"
    Public Shared TOTAL_WORD_WAS_PRINTED As String = "0x0A2C"
    Public Shared TCK_COMMENT_LINES_LIMIT_REACHED As String = "0x0A2D"
    ''' <summary>
    ''' The tip codes come in three. 0x0A2E refuses a command after a tip, 0x0A2F refuses one before
    ''' a tip, and 0x0A30 refuses tips outright.
    ''' </summary>
    Public Shared NOT_ALLOWED_AFTER_TIPS As String = "0x0A2E"
    Public Shared NOT_ALLOWED_BEFORE_TIPS As String = "0x0A2F"
    Public Shared TIPS_NOT_ALLOWED As String = "0x0A30"
    Public Shared PAYMENT_INVALID_CODE As String = "0x0A31"
    ''' <summary>
    ''' 0x0A32, 0x0A33 and 0x0A34 have no entry in DICT_DESCRIPTION_ERRORS, whose 0x0Axx keys end at
    ''' 0x0A31. OPERATION_INVALID_AFTER_PERCEPTIONS, 0x0A33, is distinct from
    ''' NOT_ALLOWED_AFTER_PERCEPTIONS, 0x0B09, which does have a text.
    ''' </summary>
    Public Shared IMPOSSIBLE_TO_APPLY_DISCUPLF As String = "0x0A32"
    Public Shared OPERATION_INVALID_AFTER_PERCEPTIONS As String = "0x0A33"
    Public Shared PERCEPTION_NOT_SUPPORT As String = "0x0A34"
    ''' <summary>
    ''' The 0x0Bxx group: customer, perception, tourist and remito checks on invoice-type tickets.
    ''' </summary>
    Public Shared INVALID_CUSTOMER_TYPE_DOC As String = "0x0B01"
    Public Shared TCK_INV_MAX_VAL_OVERFLOW As String = "0x0B02"
    Public Shared INVALID_CUSTOMER_CUIT_CUIL As String = "0x0B03"
    Public Shared INVALID_PERCEPTION_TYPE As String = "0x0B04"
    ''' <summary>
    ''' Going by its text, 0x0B05 limits the separation lines before the signature. The text of
    ''' 0x0B06 says a zero perception amount is refused.
    ''' </summary>
    Public Shared NUMBER_LINE_VALUE_NOT_ALLOWED As String = "0x0B05"
    Public Shared PERCEPTION_VALUE_NOT_ALLOWED As String = "0x0B06"
    Public Shared TOO_MUCH_PERCEPTIONS As String = "0x0B07"
    Public Shared PERCEPTION_NOT_FOUND As String = "0x0B08"
    Public Shared NOT_ALLOWED_AFTER_PERCEPTIONS As String = "0x0B09"
    Public Shared TOO_MUCH_OPERATIONS As String = "0x0B0A"
    ''' <summary>
    ''' The text of 0x0B0B says the tourist ticket invoice is accepted only in ticket-invoice B.
    ''' 0x0B0C refuses the tourist data as invalid.
    ''' </summary>
    Public Shared TCK_INV_TOURIST_NOT_ALLOWED As String = "0x0B0B"
    Public Shared TOURIST_LINE_EMPTY As String = "0x0B0C"
    Public Shared INVALID_CUSTOMER_DOC_NUMBER As String = "0x0B0D"
    ''' <summary>
    ''' INVALID_CUSTOMER_RESPONSABILITY holds the same value, "0x0B1D", as INVALID_IVA_COSTUMER
    ''' further down. Either field matches that reply, so turning a received code back into a field
    ''' name cannot tell the two apart. Neither has a dictionary entry.
    ''' </summary>
    Public Shared INVALID_CUSTOMER_RESPONSABILITY As String = "0x0B1D"
    ''' <summary>
    ''' 0x0B0E follows 0x0B0D and the remito codes start at 0x0B11, so 0x0B0F and 0x0B10 are not
    ''' defined here. The texts from 0x0B0E to 0x0B13 repeat the field names.
    ''' </summary>
    Public Shared TCK_INV_NOT_SUPPORTED As String = "0x0B0E"
    Public Shared TCK_INV_REMITO_INVALID_DOC_ID As String = "0x0B11"
    Public Shared TCK_INV_REMITO_INVALID_POS As String = "0x0B12"
    Public Shared TCK_INV_REMITO_INVALID_NUMBER As String = "0x0B13"
    ''' <summary>
    ''' The codes from OTHERS_PERCEPTION_NOT_SUPPORT through INVALID_IVA_COSTUMER, 0x0B14 to 0x0B1D,
    ''' have no entry in DICT_DESCRIPTION_ERRORS, whose 0x0Bxx keys end at 0x0B13.
    ''' </summary>
    Public Shared OTHERS_PERCEPTION_NOT_SUPPORT As String = "0x0B14"
    Public Shared OTHERS_PERCEPTION_NUMBER_INVALID As String = "0x0B16"
    ''' <summary>
    ''' Declaration order has no effect: OTHERS_PERCEPTION_MOUNT_INVALID is 0x0B15 even though it is
    ''' declared after 0x0B16, because each field is matched by its value.
    ''' </summary>
    Public Shared OTHERS_PERCEPTION_MOUNT_INVALID As String = "0x0B15"
    Public Shared OTHERS_PERCEPTION_NOT_EXIST As String = "0x0B17"
    Public Shared INVALID_CUIT_CARRIER As String = "0x0B18"
    Public Shared INVALID_COSTUMER_DOCUMENT As String = "0x0B19"
    Public Shared INVALID_CUIT_COSTUMER As String = "0x0B1A"
    Public Shared INVALID_TYPE_DOCUMENT_BENEFICIARY As String = "0x0B1B"
    Public Shared INVALID_CUIT_BENEFICIARY As String = "0x0B1C"
    Public Shared INVALID_IVA_COSTUMER As String = "0x0B1D"
    ''' <summary>
    ''' The 0x0Exx group: non-fiscal reports (NFR) and CCD payment documents, covering line and
    ''' barcode limits, phases, and entries not found.
    ''' </summary>
    Public Shared NFR_LINE_LIMIT_REACHED As String = "0x0E01"
    ''' <summary>
    ''' The "[30]" in the text of NFR_LINE_LIMIT_REACHED, 0x0E01, is literal, and nothing here fills
    ''' in a line count. 0x0E02 limits the number of barcodes in one document.
    ''' </summary>
    Public Shared NFR_TOO_MUCH_BARCODE As String = "0x0E02"
    ''' <summary>
    ''' From 0x0E03 through 0x0E1E the dictionary texts repeat the constant names. 0x0E01 and 0x0E02
    ''' are the only 0x0Exx codes with Spanish prose.
    ''' </summary>
    Public Shared NFR_NOT_ALLOWED_AFTER_ITEM_PHASE As String = "0x0E03"
    Public Shared NFR_AMOUNT_MUST_BE_NOT_ZERO As String = "0x0E04"
    Public Shared NFR_NO_DISCOUNT_TO_CANCEL As String = "0x0E05"
    Public Shared NFR_NO_UPLIFT_TO_CANCEL As String = "0x0E06"
    Public Shared NFR_MUST_BE_DISCUPLF_PHASE As String = "0x0E07"
    Public Shared NFR_MUST_BE_SELL_PHASE As String = "0x0E08"
    Public Shared NFR_INVALID_OPERATION_TYPE As String = "0x0E09"
    Public Shared LAST_TICKET_NOT_FOUND As String = "0x0E0A"
    Public Shared CCD_PAYMENT_NOT_FOUND As String = "0x0E0B"
    ''' <summary>
    ''' 0x0E0C through 0x0E0F refuse further CCD printing: a new VIA, a reprint, a new payment, or
    ''' no payment left to print.
    ''' </summary>
    Public Shared CCD_UNABLE_TO_PRINT_NEW_VIA As String = "0x0E0C"
    Public Shared CCD_UNABLE_TO_REPRINT As String = "0x0E0D"
    Public Shared CCD_UNABLE_TO_PRINT_NEW_PAY As String = "0x0E0E"
    Public Shared CCD_NO_MORE_PAY_TO_PRINT As String = "0x0E0F"
    Public Shared NFR_INVALID_ITEM As String = "0x0E10"
    Public Shared NFR_DISCUPLD_ALREADY_DONE As String = "0x0E11"
    Public Shared NFR_INVALID_DISCUPLF_VALUE As String = "0x0E12"
    Public Shared NFR_UNABLE_TO_CANCEL_ITEM As String = "0x0E13"
    Public Shared NFR_TOO_MUCH_OPERATION As String = "0x0E14"
    Public Shared NFR_OPERATION_NOT_FOUND As String = "0x0E15"
    Public Shared NFR_TOO_MUCH_REPORTS As String = "0x0E16"
    Public Shared NFR_REPORT_NOT_FOUND As String = "0x0E17"
    Public Shared NFR_COMMAND_NOT_PERMITTED As String = "0x0E18"
    Public Shared NFR_NOT_PERMITTED_WITH_SPECIAL_OPERATION As String = "0x0E19"
    Public Shared NFR_ONLY_PERMITTED_WITH_SPECIAL_OPERATION As String = "0x0E1A"
    Public Shared CCD_INVALID_INSTALLMENT_NUMBER As String = "0x0E1B"
    Public Shared NFR_NON_FISCAL_ALREADY_DEFINED As String = "0x0E1C"
    Public Shared NFR_MANAGER_REPORT_ALREADY_DEFINED As String = "0x0E1D"
    Public Shared NFR_INVALID_REPORT_NUMBER As String = "0x0E1E"
    ''' <summary>
    ''' The 0x10xx group: constants for HNFR conditions.
    ''' </summary>
    Public Shared HNFR_DRUG_MAX_DOC_QUANTITY As String = "0x1001"
    ''' <summary>
    ''' The texts of 0x1001 to 0x1008 repeat their names. Numbering then jumps to 0x1014, so 0x1009
    ''' through 0x1013 are not defined here.
    ''' </summary>
    Public Shared HNFR_SECTOR_CONDITION_FAILS As String = "0x1002"
    Public Shared HNFR_AMOUNT_INTERNAL_ERROR As String = "0x1003"
    Public Shared HNFR_PAYMENT_NOT_SUPPORTED As String = "0x1004"
    Public Shared HNFR_ITEM_TYPE_NOT_SUPPORTED As String = "0x1005"
    Public Shared HNFR_DISCUPLF_NOT_SUPPORTED As String = "0x1006"
    Public Shared HNFR_ONLY_ONE_ITEM_IN_RECEIPT_X As String = "0x1007"
    Public Shared HNFR_ITEM_QUANTITY_MUST_BE_ONE As String = "0x1008"
    ''' <summary>
    ''' 0x1014 and 0x1015 have no entry in DICT_DESCRIPTION_ERRORS, whose 0x10xx keys end at 0x1008.
    ''' </summary>
    Public Shared HNFR_OTHERS_PERCEPTIONS_NOT_SUPPORT As String = "0x1014"
    Public Shared HNFR_DATA_BENEFICIARY_INVALID As String = "0x1015"
    ''' <summary>
    ''' The 0x20xx group: memory range and address overflow, unit-of-measure, VAT rate type and
    ''' perception code checks.
    ''' </summary>
    Public Shared INVALID_MEMORY_RANGE As String = "0x2001"
    ''' <summary>
    ''' The texts of 0x2001 to 0x2004 repeat their names. 0x2005 and 0x2006 have Spanish texts, the
    ''' second about the code for the VAT condition.
    ''' </summary>
    Public Shared RAM_MEMORY_ADDRESS_OVERFLOW As String = "0x2002"
    Public Shared FISCAL_MEMORY_ADDRESS_OVERFLOW As String = "0x2003"
    Public Shared EJ_ADDRESS_OVERFLOW As String = "0x2004"
    Public Shared RESERVED_UNIT_MEASURE As String = "0x2005"
    Public Shared INVALID_VAT_RATE_TYPE As String = "0x2006"
    ''' <summary>
    ''' 0x2007, 0x2008 and 0x2009 have no entry in DICT_DESCRIPTION_ERRORS, whose 0x20xx keys end at
    ''' 0x2006.
    ''' </summary>
    Public Shared ONLY_PERMITTED_VAT_RATE_TAXED As String = "0x2007"
    Public Shared OTHERS_PERCEPTION_CODE_INVALID As String = "0x2008"
    Public Shared OTHERS_PERCEPTION_CODE_NOT_PERMITTED As String = "0x2009"
    ''' <summary>
    ''' The 0x30xx group: constants for check configuration and check printing stages.
    ''' </summary>
    Public Shared CHECK_CONFIG_NOT_REGISTED As String = "0x3001"
    ''' <summary>
    ''' All eight 0x30xx texts, from 0x3001 to 0x3008, repeat their constant names rather than
    ''' describe the check condition.
    ''' </summary>
    Public Shared CHECK_CONFIG_NOT_FOUND As String = "0x3002"
    Public Shared CHECK_VALUE_ALREADY_PRINTED As String = "0x3003"
    Public Shared CHECK_NOMINAL_ALREADY_PRINTED As String = "0x3004"
    Public Shared CHECK_LINES_ALREADY_PRINTED As String = "0x3005"
    Public Shared CHECK_VALIDATION_ALREADY_PRINTED As String = "0x3006"
    Public Shared CHECK_VALIDATION_NO_MORE_EVENTS As String = "0x3007"
    Public Shared CHECK_WAIT_PRINTING As String = "0x3008"
    ''' <summary>
    ''' The 0x70xx group: network connection and configuration, covering IP, mask, direction, DHCP
    ''' and general config.
    ''' </summary>
    Public Shared DISCONNECTED As String = "0x7001"
    ''' <summary>
    ''' None of 0x7001 to 0x7006, DISCONNECTED included, has an entry in DICT_DESCRIPTION_ERRORS, so
    ''' the whole network group must be read with TryGetValue.
    ''' </summary>
    Public Shared INVALID_IP As String = "0x7002"
    Public Shared INVALID_MASK As String = "0x7003"
    Public Shared INVALID_DIRECTION As String = "0x7004"
    Public Shared DHCP_ERROR As String = "0x7005"
    Public Shared CONFIG_ERROR As String = "0x7006"
    ''' <summary>
    ''' The 0xFFxx group: fiscal pattern, transactional memory, fiscal ID, memory switch, event
    ''' index and RTC conditions.
    ''' </summary>
    Public Shared FISCAL_PATTERN_EMPTY As String = "0xFF00"
    ''' <summary>
    ''' 0xFF00 is 255 × 256 = 65280, the lowest value in this group. The run from 0xFF00 to 0xFF04
    ''' covers the fiscal pattern: empty, not found, invalid number, in use, and write error.
    ''' </summary>
    Public Shared FISCAL_PATTERN_NO_MATCH As String = "0xFF01"
    Public Shared FISCAL_PATTERN_INVALID_NUMBER As String = "0xFF02"
    Public Shared FISCAL_PATTERN_IN_USE As String = "0xFF03"
    Public Shared FISCAL_PATTERN_WRITE_FAIL As String = "0xFF04"
    ''' <summary>
    ''' The texts of 0xFF05 to 0xFF07 speak of transactional memory: an internal error, a timeout on
    ''' read or write, and a faulty block.
    ''' </summary>
    Public Shared EJ_SOFTERROR As String = "0xFF05"
    Public Shared EJ_TIMEOUT As String = "0xFF06"
    Public Shared EJ_BLOCK_ERROR As String = "0xFF07"
    ''' <summary>
    ''' 0xFF08 to 0xFF0A have English texts, and 0xFF0B to 0xFF0D have texts that repeat their
    ''' names, so this group shows the operator a mix of Spanish, English and identifiers.
    ''' </summary>
    Public Shared FISCAL_ID_WRITE_ERROR As String = "0xFF08"
    Public Shared FISCAL_ID_VERIFY_ERROR As String = "0xFF09"
    Public Shared MEMORY_SWITCHES_VERIFY_ERROR As String = "0xFF0A"
    Public Shared EVENT_INVALID_INDEX As String = "0xFF0B"
    Public Shared EVENT_RTC_FAILURE As String = "0xFF0C"
    ''' <summary>
    ''' 0xFF0D is the last code below UNKNOWN, so 0xFF0E through 0xFFFE are not defined here. That
    ''' span holds 0xFFFE − 0xFF0E + 1 = 65534 − 65294 + 1 = 241 values.
    ''' </summary>
    Public Shared FISCAL_NO_DATA_FOUND As String = "0xFF0D"
    ''' <summary>
    ''' UNKNOWN is the highest value in the table. Its description, "Error desconocido", can serve
    ''' as the text to show when a received code has no entry of its own.
    ''' </summary>
    Public Shared UNKNOWN As String = "0xFFFF"

    ''' <summary>
    ''' This is built once, during type initialization, from the literal pairs below. The From
    ''' initializer calls Add for each pair. A repeated key throws ArgumentException at that moment,
    ''' which surfaces as TypeInitializationException on the first use of any Shared member of this
    ''' class. So one duplicate added here makes every constant unreachable, not just the new one.
    ''' </summary>
    Public Shared DICT_DESCRIPTION_ERRORS As New Dictionary(Of String, String) From {
        {"0x0000", "Resultado exitoso"},
        {"0x0001", "Error interno"},
        {"0x0002", "Error de inicialización del equipo"},
        {"0x0003", "Error de proceso interno"},
        {"0x0101", "Comando inválido para el estado actual"},
        {"0x0102", "Comando inválido para el documento actual"},
        {"0x0103", "Comando sólo aceptado en modo técnico"},
        {"0x0104", "Comando sólo aceptado sin Jumper de Servicio"},
        {"0x0105", "Comando sólo aceptado con Jumper de Servicio"},
        {"0x0106", "Comando sólo aceptado sin Jumper de Desbloqueo por Software"},
        {"0x0107", "Comando sólo aceptado con Jumper de Desbloqueo por Software"},
        {"0x0108", "Sub estado inválido"},
        {"0x0109", "Límite de intervenciones técnicas alcanzado"},
        {"0x010A", "Modo de intervención activado"},
        {"0x010B", "Modo de intervención desactivado"},
        {"0x010C", "Secuencia de descarga inválida"},
        {"0x0201", "El frame no contiene el largo mínimo aceptado"},
        {"0x0202", "Comando inválido"},
        {"0x0203", "Campos en exceso"},
        {"0x0204", "Campos en defecto"},
        {"0x0205", "Campo no opcional"},
        {"0x0206", "Campo alfanumérico inválido"},
        {"0x0207", "Campo alfabético inválido"},
        {"0x0208", "Campo numérico inválido"},
        {"0x0209", "Campo binario inválido"},
        {"0x020A", "Campo imprimible inválido"},
        {"0x020B", "Campo hexadecimal inválido"},
        {"0x020C", "Campo fecha inválido"},
        {"0x020D", "Campo hora inválido"},
        {"0x020E", "Campo fiscal rich text inválido"},
        {"0x020F", "Campo booleano inválido"},
        {"0x0210", "Largo del campo inválido"},
        {"0x0211", "Extensión del comando inválida"},
        {"0x0212", "Código de barra no permitido"},
        {"0x0213", "Atributos de impresión no permitidos"},
        {"0x0214", "Atributos de impresión inválido"},
        {"0x0215", "Código de barras incorrectamente definido"},
        {"0x0216", "Combinación de la palabra 'total' no aceptada"},
        {"0x0217", "Puerto Inválido"},
        {"0x0218", "Checksum inválido"},
        {"0x0219", "Uno de los dos campos es estrictamente opcional, nunca los dos juntos. Al enviar un ítem nunca pueden estar los dos campos,  Código del item MTX  y  Código interno"},
        {"0x0301", "Error de hardware"},
        {"0x0302", "Impresora fuera de línea"},
        {"0x0303", "Error de Impresión"},
        {"0x0304", "Problemas de papel, no se encuentra en codiciones para realizar la accion requerida"},
        {"0x0305", "Poco papel disponible"},
        {"0x0306", "Error en carga o expulsión de papel"},
        {"0x0307", "Característica de impresora no soportada"},
        {"0x0308", "Error de display"},
        {"0x0309", "Secuencia de scan inválida"},
        {"0x030B", "Scanner no preparado"},
        {"0x030C", "Resolución de logotipo de la empresa no permitida"},
        {"0x030D", "Imposible imprimir documento en estación térmica"},
        {"0x030E", "Error al obtener lectura de MICR"},
        {"0x030F", "Impresora sin papel"},
        {"0x0310", "Tapa de la impresora abierta"},
        {"0x0401", "Número de serie inválido"},
        {"0x0402", "Deben configurarse los datos de fiscalización"},
        {"0x0403", "Clave de bloqueo inválida"},
        {"0x0404", "Aun no se realizó al menos uno de los dos tipo de descargas requeridas para las jornadas fiscales. Descarga completa o descarga de documentos tipo A"},
        {"0x0405", "Las jornadas fiscales descargadas no se encuentran borradas"},
        {"0x0430", "Secuencia de solicicitud de certificado digital inválida"},
        {"0x0436", "Secuencia de carga de certificado digital inválida"},
        {"0x0437", "No se puede generar archivo CSF"},
        {"0x0438", "No se puede guardar archivo CRT"},
        {"0x0439", "Error interno en validación de certificado digital"},
        {"0x043A", "Tipo de certificado digital inválido"},
        {"0x043B", "No se puede validar el certificado digital"},
        {"0x043C", "Certificado AFIP no encontrado"},
        {"0x043D", "Cadena de certificados no encontrada"},
        {"0x043E", "Certificado Digital CF aún válido"},
        {"0x043F", "Certificado Digital CF vencido"},
        {"0x0440", "Certificado aun no es valido"},
        {"0x0441", "Secuencia de descarga SAF inválida"},
        {"0x0442", "Falla al crear archivo SAF"},
        {"0x0450", "Mal formato XML"},
        {"0x0451", "No concuerdan las bajas fiscales"},
        {"0x0501", "Fecha / Hora no configurada"},
        {"0x0502", "Error en cambio de fecha"},
        {"0x0503", "Fecha fuera de rango"},
        {"0x0504", "Nombre de vendedor inválido"},
        {"0x0505", "Número de [caja|POS] inválido"},
        {"0x0506", "[CUIT|RUT|RNC|NIT] inválido"},
        {"0x0507", "Responsabilidad frente al IVA inválida"},
        {"0x0508", "Número de línea de Encabezado/Cola inválido"},
        {"0x0509", "Demasiadas fiscalizaciones"},
        {"0x050A", "Demasiados cambios de situacion tributaria"},
        {"0x050B", "Demasiados cambios de datos de fiscalización"},
        {"0x050C", "Demasiados tipos de pagos definidos"},
        {"0x050D", "Tipo de pago definido previamente"},
        {"0x050E", "Número de pago inválido"},
        {"0x050F", "Descripción de pago inválida"},
        {"0x0510", "Máximo porcentaje de descuento inválido"},
        {"0x0511", "Claves de firma digital inválidas"},
        {"0x0512", "Claves de firma digital no configuradas"},
        {"0x0513", "Logo de usuario inválido"},
        {"0x0514", "Secuencia de definición de logos de usuario inválida"},
        {"0x0515", "Configuración de Display inválida"},
        {"0x0516", "Tipo de letra de MICR inválida"},
        {"0x0517", "Línea de dirección inválida"},
        {"0x0518", "Líneas de establecimiento no seteadas"},
        {"0x0519", "Datos fiscales no configurados"},
        {"0x051A", "Número ECF inválido"},
        {"0x051B", "Los símbolos GT deben ser diferentes"},
        {"0x051C", "Número CNJP inválido"},
        {"0x051D", "Contraseña inválida"},
        {"0x051E", "La fecha debe estar en un reporte z"},
        {"0x051F", "Igual moneda"},
        {"0x0520", "Situación tributaria no configurada"},
        {"0x0521", "Tasa de IVA estándar no configurada"},
        {"0x0522", "Límite de [tique|Factura]-factura no configurado"},
        {"0x0523", "Timeout durante la generación de claves"},
        {"0x0524", "Monto máximo de [tique|Factura]-factura no permitido"},
        {"0x0525", "Largo del logotipo de la empresa no permitido"},
        {"0x0526", "Posición del logotipo de la empresa inválido"},
        {"0x0527", "El tamaño del logotipo de la empresa excede el máximo"},
        {"0x0528", "Codigo de provincia invalido"},
        {"0x0529", "Codigo Postal invalido"},
        {"0x0530", "No se puede cambiar el logo"},
        {"0x0531", "Descripción de tipo NFR inválida"},
        {"0x0532", "Tipo de gestor NFR inválido"},
        {"0x0533", "Número RFC inválido"},
        {"0x0534", "Número WAY inválido"},
        {"0x0535", "Número WAY inválido"},
        {"0x0536", "Demasiados cambios de tasas de impuesto"},
        {"0x0537", "Ya se ha habilitado"},
        {"0x0538", "Demasiadas líneas libres para un comprobante fiscal"},
        {"0x0539", "No se permiten propinas en caso de discriminar ITBIS"},
        {"0x053A", "Modo de cancelación de ticket inválido"},
        {"0x053B", "RNC no puede ser modificado en modo fiscalizado"},
        {"0x053C", "Firma inválida"},
        {"0x053D", "Tipo de 'Marketer' inválido"},
        {"0x053E", "Las tasas deben ser las mismas"},
        {"0x053F", "Claves expiradas"},
        {"0x0601", "Memoria de transacciones llena"},
        {"0x0602", "EJ_FLASH error interno"},
        {"0x0603", "EJ_EFS error interno"},
        {"0x0604", "Periodo auditado sin datos en memoria transaccional"},
        {"0x0605", "Número de serie de memoria EJ inválido"},
        {"0x0606", "Memoria EJ debe estar lista"},
        {"0x0607", "Memoria EJ no debe estar lista"},
        {"0x0608", "Igual número de serie de la memoria EJ"},
        {"0x0609", "Error interno en la memoria EJ"},
        {"0x060A", "Entrada de diccionario llena"},
        {"0x0701", "Numero de entrada inválido"},
        {"0x0702", "Número de item inválido"},
        {"0x0703", "Rango de EJ inválido"},
        {"0x0704", "Nombre de usuario EJ inválido"},
        {"0x0705", "Cajón de Dinero no abierto"},
        {"0x0801", "Requiere período de actividades iniciado"},
        {"0x0802", "Requiere un Cierre Z"},
        {"0x0803", "Memoria fiscal llena. Imposible la apertura de la jornada fiscal"},
        {"0x0804", "Requiere jornada fiscal abierta"},
        {"0x0805", "Pagos no definidos"},
        {"0x0806", "Demasiados pagos utilizados en la jornada fiscal"},
        {"0x0807", "Periodo auditado sin datos"},
        {"0x0808", "Rango auditado inválido"},
        {"0x0809", "Restan datos por auditar"},
        {"0x080A", "No hay más datos a descargar"},
        {"0x080B", "No es posible abrir la jornada fiscal"},
        {"0x080C", "No es posible cerrar la jornada fiscal"},
        {"0x080D", "Límite de jornada alcanzado"},
        {"0x080E", "Límite de jornada no alcanzado"},
        {"0x080F", "Se alcanzo el límite de jornadas fiscales"},
        {"0x0810", "Tipo de documento para reimprimir inválido"},
        {"0x0811", "Número de documento para reimprimir inválido"},
        {"0x0812", "Documento para reimprimir no encontrado"},
        {"0x0813", "Documento para reimprimir ha sido eliminado"},
        {"0x0814", "Tipo de documento no soportado"},
        {"0x0815", "Registrado para documentos normales"},
        {"0x0816", "Registrado para documentos M"},
        {"0x0901", "Overflow"},
        {"0x0902", "Underflow"},
        {"0x0903", "Demasiados ítems involucrados en la transacción"},
        {"0x0904", "Demasiadas tasas de impuesto utilizadas"},
        {"0x0905", "Demasiados descuentos/recargos sobre subtotal involucradas en la transacción"},
        {"0x0906", "Demasiados pagos involucrados en la transacción"},
        {"0x0907", "Item no encontrado"},
        {"0x0908", "Pago no encontrado"},
        {"0x0909", "El total debe ser mayor a cero"},
        {"0x090A", "Se permite sólo un tipo de impuestos internos"},
        {"0x090B", "Impuesto interno no aceptado"},
        {"0x090C", "Tipo de pago no definido"},
        {"0x090D", "Demasiadas donaciones"},
        {"0x090E", "Donación no encontrada"},
        {"0x090F", "Tasa de IVA no encontrada"},
        {"0x0910", "Tasa de IVA inválida"},
        {"0x0911", "Demasiados pagos con CCD"},
        {"0x0912", "Pago CCD ya fue emitido"},
        {"0x0913", "Pago CCD no fue emitido"},
        {"0x0914", "Auditoría CRZ fuera de rango"},
        {"0x0915", "Fecha para auditoría fuera de rango"},
        {"0x0916", "Tipo de item no definido"},
        {"0x0917", "Tipo de MARKETER no definido"},
        {"0x0918", "Hay un ticket abierto"},
        {"0x0919", "Hay un NFR abierto"},
        {"0x091A", "Hay un CCD abierto"},
        {"0x091B", "Hay un CCD abierto cancelado"},
        {"0x091C", "Hay un Reporte de manager abierto"},
        {"0x091D", "No hay documentos abiertos"},
        {"0x0A01", "No permitido luego de descuentos/recargos sobre el subtotal"},
        {"0x0A02", "No permitido luego de iniciar la fase de pago"},
        {"0x0A03", "Tipo de ítem inválido"},
        {"0x0A04", "Línea de descripción en blanco"},
        {"0x0A05", "Cantidad resultante menor que cero"},
        {"0x0A06", "Cantidad resultante mayor a lo permitido"},
        {"0x0A07", "Precio total del ítem mayor al permitido"},
        {"0x0A08", "No permitido antes de iniciar la fase pago"},
        {"0x0A09", "Fase de pago no finalizada"},
        {"0x0A0A", "Fase de pago finalizada"},
        {"0x0A0B", "Monto de pago no permitido"},
        {"0x0A0C", "Monto de descuento[/recargo] no permitido"},
        {"0x0A0D", "Monto de donación no permitido"},
        {"0x0A0E", "Vuelto no mayor a cero"},
        {"0x0A0F", "No permitido antes de un ítem"},
        {"0x0A10", "Demasiadas descripciones extras"},
        {"0x0A11", "DISCUPLF_CANCEL_ONLY_CURRENT_ITEM"},
        {"0x0A12", "UNABLE_TO_CANCEL_LAST_TICKET"},
        {"0x0A13", "LAST_FISCAL_TICKET_NOT_FOUND"},
        {"0x0A14", "LAST_NFR_TICKET_NOT_FOUNT"},
        {"0x0A15", "CCD_REPORT_MUST_BE_CANCELLED"},
        {"0x0A16", "TICKET_INVALID_ITEM_NUMBER"},
        {"0x0A17", "TICKET_ONLY_IN_DISCUPLF_PHASE"},
        {"0x0A18", "TICKET_ONLY_IN_SELL_PHASE"},
        {"0x0A19", "NOT_ALLOWED_IN_DISCUPLFED_ITEM"},
        {"0x0A1A", "INVALID_QUANTITY_DIGITS_NUMBER"},
        {"0x0A1B", "INVALID_UNITPRICE_DIGITS_NUMBER"},
        {"0x0A1C", "NO_DISCUPLF_TO_CANCEL"},
        {"0x0A1D", "NO_ITEM_AMOUNT_TO_CANCEL"},
        {"0x0A1E", "DISCUPLF_ONLY_CURRENT_ITEM"},
        {"0x0A1F", "DISCUPLF_ALREADY_DONE"},
        {"0x0A20", "DISCUPLF_ZERO_NOT_ALLOWED"},
        {"0x0A21", "INVALID_UNITPRICE_VALUE"},
        {"0x0A22", "Cantidad inválida"},
        {"0x0A23", "INVALID_ITEM_CODE"},
        {"0x0A24", "INVALID_DESCRIPTION"},
        {"0x0A25", "Operación de descuento/recargo no permitida"},
        {"0x0A26", "Líneas de comentario fueron impresas"},
        {"0x0A27", "ADDITIONAL_LINES_UNABLE_TO_PRINT"},
        {"0x0A28", "CONSUMER_LINES_ALREADY_PRINTED"},
        {"0x0A29", "CONSUMER_LINES_ONLY_AT_END"},
        {"0x0A2A", "CONSUMER_LINES_ONLY_AT_BEGIN"},
        {"0x0A2B", "NOT_ALLOWED_FOR_THIS_ITEM"},
        {"0x0A2C", "Línea de TOTAL impresa en ítem"},
        {"0x0A2D", "Limite de líneas de comentario alcanzado"},
        {"0x0A2E", "No permitido después de una propina"},
        {"0x0A2F", "NOT_ALLOWED_BEFORE_TIPS"},
        {"0x0A30", "Propinas no permitidas"},
        {"0x0A31", "Código de tipo de pago inválido"},
        {"0x0B01", "Tipo de documento del comprador inválido"},
        {"0x0B02", "Máximo valor aceptado fue superado"},
        {"0x0B03", "CUIT/CUIL inválido"},
        {"0x0B04", "Tipo de percepción inválida"},
        {"0x0B05", "Exceso en la cantidad de líneas de separación de la firma"},
        {"0x0B06", "Monto cero de percepción no permitido"},
        {"0x0B07", "Demasiadas percepciones involucradas en la transacción"},
        {"0x0B08", "Percepción no encontrada"},
        {"0x0B09", "Operación no permitida luego de percepciones"},
        {"0x0B0A", "Exceso de operaciones dentro del documento con triplicado"},
        {"0x0B0B", "Tique factura del turista solo es aceptado en tique-factura B"},
        {"0x0B0C", "Datos del turista inválidos"},
        {"0x0B0D", "Número de documento inválido"},
        {"0x0B0E", "TCK_INV_NOT_SUPPORTED"},
        {"0x0B11", "TCK_INV_REMITO_INVALID_DOC_ID"},
        {"0x0B12", "TCK_INV_REMITO_INVALID_POS"},
        {"0x0B13", "TCK_INV_REMITO_INVALID_NUMBER"},
        {"0x0E01", "Se llegó al limite de [30] líneas"},
        {"0x0E02", "Exceso de código de barras dentro del documento"},
        {"0x0E03", "NFR_NOT_ALLOWED_AFTER_ITEM_PHASE"},
        {"0x0E04", "NFR_AMOUNT_MUST_BE_NOT_ZERO"},
        {"0x0E05", "NFR_NO_DISCOUNT_TO_CANCEL"},
        {"0x0E06", "NFR_NO_UPLIFT_TO_CANCEL"},
        {"0x0E07", "NFR_MUST_BE_DISCUPLF_PHASE"},
        {"0x0E08", "NFR_MUST_BE_SELL_PHASE"},
        {"0x0E09", "NFR_INVALID_OPERATION_TYPE"},
        {"0x0E0A", "LAST_TICKET_NOT_FOUND"},
        {"0x0E0B", "CCD_PAYMENT_NOT_FOUND"},
        {"0x0E0C", "CCD_UNABLE_TO_PRINT_NEW_VIA"},
        {"0x0E0D", "CCD_UNABLE_TO_REPRINT"},
        {"0x0E0E", "CCD_UNABLE_TO_PRINT_NEW_PAY"},
        {"0x0E0F", "CCD_NO_MORE_PAY_TO_PRINT"},
        {"0x0E10", "NFR_INVALID_ITEM"},
        {"0x0E11", "NFR_DISCUPLD_ALREADY_DONE"},
        {"0x0E12", "NFR_INVALID_DISCUPLF_VALUE"},
        {"0x0E13", "NFR_UNABLE_TO_CANCEL_ITEM"},
        {"0x0E14", "NFR_TOO_MUCH_OPERATION"},
        {"0x0E15", "NFR_OPERATION_NOT_FOUND"},
        {"0x0E16", "NFR_TOO_MUCH_REPORTS"},
        {"0x0E17", "NFR_REPORT_NOT_FOUND"},
        {"0x0E18", "NFR_COMMAND_NOT_PERMITTED"},
        {"0x0E19", "NFR_NOT_PERMITTED_WITH_SPECIAL_OPERATION"},
        {"0x0E1A", "NFR_ONLY_PERMITTED_WITH_SPECIAL_OPERATION"},
        {"0x0E1B", "CCD_INVALID_INSTALLMENT_NUMBER"},
        {"0x0E1C", "NFR_NON_FISCAL_ALREADY_DEFINED"},
        {"0x0E1D", "NFR_MANAGER_REPORT_ALREADY_DEFINED"},
        {"0x0E1E", "NFR_INVALID_REPORT_NUMBER"},
        {"0x1001", "HNFR_DRUG_MAX_DOC_QUANTITY"},
        {"0x1002", "HNFR_SECTOR_CONDITION_FAILS"},
        {"0x1003", "HNFR_AMOUNT_INTERNAL_ERROR"},
        {"0x1004", "HNFR_PAYMENT_NOT_SUPPORTED"},
        {"0x1005", "HNFR_ITEM_TYPE_NOT_SUPPORTED"},
        {"0x1006", "HNFR_DISCUPLF_NOT_SUPPORTED"},
        {"0x1007", "HNFR_ONLY_ONE_ITEM_IN_RECEIPT_X"},
        {"0x1008", "HNFR_ITEM_QUANTITY_MUST_BE_ONE"},
        {"0x2001", "INVALID_MEMORY_RANGE"},
        {"0x2002", "RAM_MEMORY_ADDRESS_OVERFLOW"},
        {"0x2003", "FISCAL_MEMORY_ADDRESS_OVERFLOW"},
        {"0x2004", "EJ_ADDRESS_OVERFLOW"},
        {"0x2005", "Codigo de unidad de medida reservado"},
        {"0x2006", "Codigo de condición frente al IVA invalido"},
        {"0x3001", "CHECK_CONFIG_NOT_REGISTED"},
        {"0x3002", "CHECK_CONFIG_NOT_FOUND"},
        {"0x3003", "CHECK_VALUE_ALREADY_PRINTED"},
        {"0x3004", "CHECK_NOMINAL_ALREADY_PRINTED"},
        {"0x3005", "CHECK_LINES_ALREADY_PRINTED"},
        {"0x3006", "CHECK_VALIDATION_ALREADY_PRINTED"},
        {"0x3007", "CHECK_VALIDATION_NO_MORE_EVENTS"},
        {"0x3008", "CHECK_WAIT_PRINTING"},
        {"0xFF00", "Pattern Fiscal vacío"},
        {"0xFF01", "Pattern Fiscal no encontrado"},
        {"0xFF02", "Número inválido de Pattern Fiscal"},
        {"0xFF03", "Pattern Fiscal en uso"},
        {"0xFF04", "Pattern Fiscal con error"},
        {"0xFF05", "Error interno en Memoria Transaccional"},
        {"0xFF06", "Error de espera en Lectura/Escritura en Memoria Transaccional"},
        {"0xFF07", "Bloque de Memoria Transaccional con error"},
        {"0xFF08", "ID Fiscal Memory invalid write"},
        {"0xFF09", "ID Fiscal Memory verification invalid"},
        {"0xFF0A", "Invalid Memory Switch Printer"},
        {"0xFF0B", "EVENT_INVALID_INDEX"},
        {"0xFF0C", "EVENT_RTC_FAILURE"},
        {"0xFF0D", "FISCAL_NO_DATA_FOUND"},
        {"0xFFFF", "Error desconocido"}
    }
End Class
