' Stand-in for the maker's native frame cipher (encode/decode), which can't be had.
' It pads a frame with zeros to whole 16-byte blocks and encrypts the blocks with AES-128 (ECB)
' under the fixed stand-in key Key below, so that a controller stand-in holding the same key
' can talk to the program when "加密" communication is chosen.
Imports System.Security.Cryptography

Public Class NativeMethods

    ''' <summary>
    ''' Stand-in key: the 16 ASCII bytes of "EVRILIN-FRAMEKEY".
    ''' </summary>
    Public Shared ReadOnly Key As Byte() = System.Text.Encoding.ASCII.GetBytes("EVRILIN-FRAMEKEY")

    ''' <summary>
    ''' Encrypts a plain frame (CRC included); the result is the frame padded to a multiple of 16.
    ''' </summary>
    Public Shared Function encode(ByVal data As Byte()) As Byte()
        Return Crypt(data, data.Length, True)
    End Function

    ''' <summary>
    ''' Decrypts the blocks that hold a plain frame of length bytes (length rounded up to 16, as
    ''' the callers pad the receive buffer); the first length bytes of the result are the frame.
    ''' </summary>
    Public Shared Function decode(ByVal data As Byte(), ByVal length As Integer) As Byte()
        Return Crypt(data, length, False)
    End Function

    Private Shared Function Crypt(ByVal data As Byte(), ByVal length As Integer, ByVal enc As Boolean) As Byte()
        Dim n As Integer = ((length + 15) \ 16) * 16
        Dim buf(n - 1) As Byte
        Array.Copy(data, buf, Math.Min(data.Length, n))
        Using a As Aes = Aes.Create()
            a.Key = Key
            a.Mode = CipherMode.ECB
            a.Padding = PaddingMode.None
            Using t As ICryptoTransform = If(enc, a.CreateEncryptor(), a.CreateDecryptor())
                Return t.TransformFinalBlock(buf, 0, n)
            End Using
        End Using
    End Function

End Class
