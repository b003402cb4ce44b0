''' <summary>
''' Drives the printer through the driver's COM interface in the extended protocol, as 001's
''' EpsonFiscalTools does. A driver error or a return code other than FiscalErrors.NO_ERROR throws.
''' </summary>
Public Class FiscalDriver

    Private EFD As New comEpsonFiscalDriverLib.EpsonFiscalDriver
    Private portName As String = "usb:usb"

    Public Sub New(ByVal logFile As String)
        EFD.ProtocolType = 1
        EFD.SetLog(logFile, 1)
    End Sub

    ''' <summary>
    ''' puerto is "usb", "serie", "http" or "https"; location the serial device or the address.
    ''' Returns the port name that Open will use.
    ''' </summary>
    Public Function ConfigPort(ByVal puerto As String, ByVal location As String, ByVal bauds As String) As String
        If puerto = "serie" Then
            puerto = "serial"
            EFD.BaudRate = bauds
        End If
        portName = puerto & ":" & location
        Return portName
    End Function

    Public Sub Open()
        EFD.OpenPortByName(portName)
        CheckDriver()
    End Sub

    Public Sub Close()
        EFD.ClosePort()
        CheckDriver()
    End Sub

    Public Function GetDLLVersion() As String
        Return EFD.APIVersion
    End Function

    Public Sub SendCommandVerify(ByVal command As String, ByRef response As tFiscalResponse)
        Dim code As String = Send(command, response)
        If code <> FiscalErrors.NO_ERROR Then Throw New Exception(Description(code))
    End Sub

    ''' <summary>
    ''' Sends startCommand, then nextCommand while the printer answers MORE_DATA_FOR_DOWNLOAD,
    ''' adding each block to data up to NO_MORE_DATA_FOR_DOWNLOAD, then endCommand.
    ''' </summary>
    Public Sub DownloadFileFromFp(ByVal startCommand As String, ByVal nextCommand As String, ByVal endCommand As String, ByRef data As String)
        Dim response As tFiscalResponse = Nothing
        Dim code As String
        response.Initialize()
        SendCommandVerify(startCommand, response)
        Do
            code = Send(nextCommand, response)
            If code <> FiscalErrors.MORE_DATA_FOR_DOWNLOAD And code <> FiscalErrors.NO_MORE_DATA_FOR_DOWNLOAD Then
                Throw New Exception(Description(code))
            End If
            data = data & response.list_fields(1)
        Loop While code = FiscalErrors.MORE_DATA_FOR_DOWNLOAD
        SendCommandVerify(endCommand, response)
    End Sub

    ''' <summary>
    ''' Sends the command and fills response with the answer's fields; returns the printer's
    ''' return code as FiscalErrors writes it.
    ''' </summary>
    Private Function Send(ByVal command As String, ByRef response As tFiscalResponse) As String
        Dim field As String
        EFD.Purge()
        EFD.SendCommandComplete(command)
        CheckDriver()
        response.list_fields.Clear()
        Do
            field = EFD.GetExtraField(response.list_fields.Count + 1)
            If EFD.LastError <> 0 Then Exit Do
            response.list_fields.Add(response.list_fields.Count + 1, field)
        Loop
        Return String.Format("0x{0:X4}", EFD.ReturnCode)
    End Function

    Private Sub CheckDriver()
        If EFD.LastError <> 0 Then
            Throw New Exception(String.Format("Error del driver: {0}", EFD.LastError))
        End If
    End Sub

    Private Shared Function Description(ByVal code As String) As String
        Dim text As String = Nothing
        If Not FiscalErrors.DICT_DESCRIPTION_ERRORS.TryGetValue(code, text) Then
            text = FiscalErrors.DICT_DESCRIPTION_ERRORS(FiscalErrors.UNKNOWN)
        End If
        Return String.Format("{0}: {1}", code, text)
    End Function

End Class
