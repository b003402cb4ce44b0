''' <summary>
''' The fields of the printer's last answer, indexed by field number from 1.
''' </summary>
Public Structure tFiscalResponse
    Public list_fields As Dictionary(Of Integer, String)

    Public Sub Initialize()
        list_fields = New Dictionary(Of Integer, String)
    End Sub
End Structure
