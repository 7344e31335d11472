Option Strict Off
Option Explicit On 
''' <summary>
''' Maps one OPC error code (a signed 32-bit HRESULT) to text: the OPC Data Access codes and the
''' COM codes that OPC methods return. Hex literals such as &amp;HC0040001 are Integers, so they
''' already equal the negative code the form passes for a value with bit 31 set. Neither function
''' keeps state, so one instance can serve every caller.
''' </summary>
Public Class OPCErrorCodes

    ''' <summary>
    ''' Returns the symbolic name of the code.
    ''' </summary>
    Public Function GetErrorDefinition(ByVal lngErr As Long) As String

        ' Select Case compares the Long argument with each Integer case value widened to Long,
        ' sign kept, and returns on the first match; the case values are all distinct, so at most
        ' one can match. A caller must therefore pass the signed reading: -1073479679 matches
        ' &HC0040001 below, while the unsigned reading 3221487617 of the same 32 bits matches no
        ' case and reaches Case Else.
        Select Case lngErr
            Case &H0
                Return "S_OK"
            Case &H1
                Return "S_FALSE"
            ' COM failure codes have bit 31 set, so these cases are negative numbers; &H80004005,
            ' for example, equals 2147500037 - 4294967296 = -2147467259 as a Long.
            Case &H80004001
                Return "E_NOTIMPL"
            Case &H80004002
                Return "E_NOINTERFACE"
            Case &H80004005
                Return "E_FAIL"
            Case &H8007000E
                Return "E_OUTOFMEMORY"
            Case &H80070057
                Return "E_INVALIDARG"
            ' OPC failure codes carry 0xC004 in their top 16 bits, so each is negative too;
            ' &HC0040001 is 3221487617 - 4294967296 = -1073479679, the decimal the form shows for
            ' C0040001.
            Case &HC0040001
                Return "OPC_E_INVALIDHANDLE"
            Case &HC0040004
                Return "OPC_E_BADTYPE"
            Case &HC0040005
                Return "OPC_E_PUBLIC"
            Case &HC0040006
                Return "OPC_E_BADRIGHTS"
            Case &HC0040007
                Return "OPC_E_UNKNOWNITEMID"
            Case &HC0040008
                Return "OPC_E_INVALIDITEMID"
            Case &HC0040009
                Return "OPC_E_INVALIDFILTER"
            Case &HC004000A
                Return "OPC_E_UNKNOWNPATH"
            Case &HC004000B
                Return "OPC_E_RANGE"
            Case &HC004000C
                Return "OPC_E_DUPLICATENAME"
            ' The OPC success codes have bit 31 clear, so they match positive values directly:
            ' &H4000D is 4 × 65536 + 13 = 262157.
            Case &H4000D
                Return "OPC_S_UNSUPPORTEDRATE"
            Case &H4000E
                Return "OPC_S_CLAMP"
            Case &H4000F
                Return "OPC_S_INUSE"
            ' The failure codes resume here after the three success codes 0x4000D to 0x4000F; the
            ' later groups jump to 0x0203 and 0x04xx in the low 16 bits.
            Case &HC0040010
                Return "OPC_E_INVALIDCONFIGFILE"
            Case &HC0040011
                Return "OPC_E_NOTFOUND"
            Case &HC0040203
                Return "OPC_E_INVALID_PID"
            Case &HC0040400
                Return "OPC_E_DEADBANDNOTSET"
            Case &HC0040401
                Return "OPC_E_DEADBANDNOTSUPPORTED"
            Case &HC0040402
                Return "OPC_E_NOBUFFERING"
            Case &HC0040403
                Return "OPC_E_INVALIDCONTINUATIONPOINT"
            ' A success code among the failures: &H40404 is positive (4 × 65536 + 4 × 256 + 4 =
            ' 263172), so a positive decimal entry reaches it.
            Case &H40404
                Return "OPC_S_DATAQUEUEOVERFLOW"
            Case &HC0040405
                Return "OPC_E_RATENOTSET"
            Case &HC0040406
                Return "OPC_E_NOTSUPPORTED"

            ' Every value not listed, such as 12345, ends here; the result is a fixed non-empty
            ' text, so a caller can show it as it is.
            Case Else ' None of the above
                Return "No Error Code found"

        End Select

    End Function

    ''' <summary>
    ''' Returns one sentence on what the code means. The cases are the same as in
    ''' GetErrorDefinition, so both results agree for the same code.
    ''' </summary>
    Public Function GetErrorDescription(ByVal lngErr As Long) As String

        ' Same comparison as in GetErrorDefinition: the argument must be the signed 32-bit reading
        ' widened to Long, or a code with bit 31 set finds no case.
        Select Case lngErr
            Case &H0
                Return "The operation succeeded."
            Case &H1
                Return "The operation succeeded, but with a result other than the usual one."
            Case &H80004001
                Return "The server does not implement this function."
            Case &H80004002
                Return "The object does not support the requested interface."
            Case &H80004005
                Return "The operation failed for an unspecified reason."
            Case &H8007000E
                Return "There was not enough memory to complete the operation."
            Case &H80070057
                Return "One or more of the arguments passed are not valid."
            Case &HC0040001
                Return "The handle passed does not refer to a valid group or item."
            Case &HC0040004
                Return "The server cannot convert the value between the requested type and the item's canonical type."
            Case &HC0040005
                Return "The operation is not allowed on a public group."
            Case &HC0040006
                Return "The item's access rights do not allow this operation."
            Case &HC0040007
                Return "The item ID is not known in the server's address space."
            Case &HC0040008
                Return "The item ID does not follow the server's syntax."
            Case &HC0040009
                Return "The filter string passed is not valid."
            Case &HC004000A
                Return "The access path is not known to the server."
            Case &HC004000B
                Return "The value written is outside the item's valid range."
            Case &HC004000C
                Return "The group name is already used by another group of this client."
            Case &H4000D
                Return "The server does not support the requested update rate and uses the nearest one it does."
            Case &H4000E
                Return "The value written was accepted, but clamped to the item's limits."
            Case &H4000F
                Return "The operation cannot complete because the object is still referenced."
            Case &HC0040010
                Return "The server's configuration file has an invalid format."
            Case &HC0040011
                Return "The requested object, such as a public group, was not found."
            Case &HC0040203
                Return "The property ID passed is not valid for the item."
            Case &HC0040400
                Return "The item has no deadband set."
            Case &HC0040401
                Return "The item does not support a deadband."
            Case &HC0040402
                Return "The server does not support buffering of data for the item."
            Case &HC0040403
                Return "The continuation point passed is no longer valid."
            Case &H40404
                Return "Not every queued value was kept: older values in the item's data queue were lost."
            Case &HC0040405
                Return "The item has no sampling rate set."
            Case &HC0040406
                Return "The server does not support writing quality or timestamp values."

            ' This fallback text differs from GetErrorDefinition's, so a caller that shows both
            ' fields gets a distinct not-found text in each, as the form tests check for 12345.
            Case Else ' None of the above
                Return "No Error Description found"

        End Select

    End Function

End Class
