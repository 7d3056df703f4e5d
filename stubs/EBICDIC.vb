' Stand-in for FTRLibrary.PCBank.FBWCommon.DB.EBICDIC (the maker's DB wrapper): moves an encrypted value
' between a binary field of a recordset and a variable. The callers (FM_IRS01 for 総振らくらくヘッダ.通信暗証,
' cdz_IRM for the administrator key) hold the value as the text Security.Encrypt makes, hex digits; the
' field holds the bytes those digits stand for.
Option Strict Off
Option Explicit On

Namespace Global.FTRLibrary.PCBank.FBWCommon.DB
    Public Class EBICDIC

        ''' <summary>
        ''' The field vrs_Field of the current row of vro_RS into vrs_Value: bytes as hex digits, text as it
        ''' is, Null as Null.
        ''' </summary>
        Public Shared Sub pfss_fromRSToVariant(ByVal vro_RS As Object, ByVal vrs_Field As String, ByRef vrs_Value As Object)
            Dim v As Object = vro_RS.Fields(vrs_Field).Value
            If TypeOf v Is Byte() Then
                vrs_Value = pnfs_ToHex(DirectCast(v, Byte()))
            Else
                vrs_Value = v
            End If
        End Sub

        ''' <summary>
        ''' vrs_Value, hex digits, into the field vrs_Field of the current row of vro_RS as the bytes they stand
        ''' for; Nothing, Null or "" as Null.
        ''' </summary>
        Public Shared Sub pfss_fromVariantToRS(ByVal vro_RS As Object, ByVal vrs_Field As String, ByVal vrs_Value As Object)
            If vrs_Value Is Nothing OrElse IsDBNull(vrs_Value) OrElse CStr(vrs_Value) = "" Then
                vro_RS.Fields(vrs_Field).Value = DBNull.Value
                Exit Sub
            End If
            vro_RS.Fields(vrs_Field).Value = pnfs_FromHex(CStr(vrs_Value))
        End Sub

        ''' <summary>Bytes as hex digits, two a byte (the text form Security.Encrypt gives too).</summary>
        Friend Shared Function pnfs_ToHex(ByVal vro_Bytes As Byte()) As String
            Return BitConverter.ToString(vro_Bytes).Replace("-", "")
        End Function

        ''' <summary>The bytes that hex digits stand for.</summary>
        Friend Shared Function pnfs_FromHex(ByVal vrs_Hex As String) As Byte()
            Dim bytes(vrs_Hex.Length \ 2 - 1) As Byte
            For i As Integer = 0 To bytes.Length - 1
                bytes(i) = Convert.ToByte(vrs_Hex.Substring(i * 2, 2), 16)
            Next
            Return bytes
        End Function

    End Class
End Namespace
