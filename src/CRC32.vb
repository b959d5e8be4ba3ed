'Computes the standard CRC-32 (reflected polynomial &HEDB88320) of everything a stream holds.
Public Class CRC32
    Private crcTable(255) As UInteger                                               'Table of the CRC of every byte value

    Public Sub New()
        Dim dwCrc As UInteger
        For intByte As Integer = 0 To 255                                           'Fill the table once for this object
            dwCrc = CUInt(intByte)
            For intBit As Integer = 0 To 7
                If (dwCrc And 1UI) = 1UI Then
                    dwCrc = (dwCrc >> 1) Xor &HEDB88320UI
                Else
                    dwCrc = dwCrc >> 1
                End If
            Next
            crcTable(intByte) = dwCrc
        Next
    End Sub

    Public Function GetCrc32(ByVal stream As IO.Stream) As Integer
        Dim crc As UInteger = &HFFFFFFFFUI                                          'Initial value
        Dim buffer(8191) As Byte                                                    'Read the stream in blocks
        Dim intRead As Integer = stream.Read(buffer, 0, buffer.Length)
        Do While intRead > 0
            For intPos As Integer = 0 To intRead - 1
                crc = (crc >> 8) Xor crcTable(CInt((crc And &HFFUI) Xor buffer(intPos)))
            Next
            intRead = stream.Read(buffer, 0, buffer.Length)
        Loop
        ' The final XOR gives the standard value, returned with the same bits as an Integer.
        Return BitConverter.ToInt32(BitConverter.GetBytes(crc Xor &HFFFFFFFFUI), 0)
    End Function
End Class
